Imports NControlLibrary3

''' <summary>
''' 이모티콘 문자 선택: frmSmsSend의 이모티콘 버튼이 띄우며, 고른 문자는 GetSmsMessage로 돌려준다.
''' </summary>
Public Class frmSmsEmoticon
    Inherits frm1ShowDialogParent

    Private strMessage As String = ""

    Public Sub New()
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
    End Sub

    Public Function GetSmsMessage() As String
        Return strMessage
    End Function

    Private Sub frmSmsEmoticon_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strEmoticon() As String = {"(^_^)/ 안녕하세요~", "♡(*^^*)♡ 사랑합니다", "(^o^)/ 축하합니다!", _
                                       "(ㅠ_ㅠ) 보고싶어요", "(-_-)zzZ 푹 쉬세요", "☆*:.｡. o(≧▽≦)o .｡.:*☆", _
                                       "(｀・ω・´) 화이팅!", "ヽ(^o^)ノ 신나는 방학!", "(*^-^)/♬ 생일 축하해요", _
                                       "m(_ _)m 감사합니다", "(^-^)ゞ 수고하셨습니다", "★합격을 축하합니다★"}
        lvEmoticon.BeginUpdate()
        lvEmoticon.Items.Clear()
        For Each strItem As String In strEmoticon
            lvEmoticon.Items.Add(strItem, 0)
        Next
        lvEmoticon.EndUpdate()
    End Sub

    Private Sub lvEmoticon_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvEmoticon.DoubleClick
        btnOK.PerformClick()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If lvEmoticon.vcValidListSelect(DF.ValidListItem.SingleItem, "이모티콘") = False Then Exit Sub

        strMessage = lvEmoticon.SelectedItems(0).Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
