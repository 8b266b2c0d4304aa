Imports NControlLibrary3

''' <summary>
''' MMS 이미지 선택: frmSmsSend의 MMS 버튼이 띄운다. 그림은 frmSmsSend의 imgMMS와 같은 목록(같은
''' 순서, 같은 이름)이라 GetIdx는 그 목록의 번호, GetImageFileName은 "MMS\Image\이름"으로 세 번째
''' 조각이 imgMMS의 키가 되어 frmSmsMMSDetail이 그림을 다시 찾는다.
''' </summary>
Public Class frmMmsImage
    Inherits frm1ShowDialogParent

    Private intImageIdx As Integer = -1
    Private strFileName As String = ""

    Public Sub New(ByVal icon As Icon)
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        If icon IsNot Nothing Then Me.Icon = icon
    End Sub

    Public Function GetIdx() As Integer
        Return intImageIdx
    End Function
    Public Function GetImageFileName() As String
        Return strFileName
    End Function

    Private Sub frmMmsImage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' frmSmsSend의 그림 목록을 그대로 쓴다.
            Using frmSend As New frmSmsSend(False)
                For intCount As Integer = 0 To frmSend.imgMMS.Images.Count - 1
                    imgMMS.Images.Add(frmSend.imgMMS.Images.Keys(intCount), frmSend.imgMMS.Images(intCount))
                Next
            End Using
            lvImage.BeginUpdate()
            lvImage.Items.Clear()
            For intCount As Integer = 0 To imgMMS.Images.Count - 1
                lvImage.Items.Add(IO.Path.GetFileNameWithoutExtension(imgMMS.Images.Keys(intCount)), intCount).Tag = imgMMS.Images.Keys(intCount)
            Next
            lvImage.EndUpdate()
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub lvImage_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvImage.DoubleClick
        btnOK.PerformClick()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If lvImage.vcValidListSelect(DF.ValidListItem.SingleItem, "이미지") = False Then Exit Sub

        intImageIdx = lvImage.SelectedItems(0).Index
        strFileName = "MMS\Image\" & lvImage.SelectedItems(0).Tag.ToString
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
