' Modal dialog that shows a price item's division, title and current amount, lets the user enter a
' new amount, and closes with OK so the caller can read the entered value through fnGetAfterPrice.
Imports NControlLibrary3
Imports NControlLibrary3.DF

Public Class frmMemberSecedeUncollectModify
    Inherits frm1ShowDialogParent

#Region " 변수 선언 "
    ''' <summary>
    ''' These fields hold the constructor arguments until Load copies them into the text boxes.
    ''' </summary>
    Dim strPriceDiv As String = ""
    Dim strPriceTitle As String = ""
    Dim intPrice As Integer = 0
#End Region

    Public Sub New( _
        ByVal InPriceDiv As String, _
        ByVal InPriceTitle As String, _
        ByVal InPrice As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        strPriceDiv = InPriceDiv
        strPriceTitle = InPriceTitle
        intPrice = InPrice
    End Sub

    Private Sub frmMemberSecedeUncollectModify_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles MyBase.Load

        txtPriceDiv.Text = strPriceDiv
        txtPriceTitle.Text = strPriceTitle
        txtBeforePrice.Text = fnFormatComma(intPrice) & "원"
        txtAfterPrice.SetMoneyValue = intPrice

    End Sub

    Public Function fnGetAfterPrice() As Integer
        ' The entry box starts at the current amount.
        Return txtAfterPrice.MoneyValue
    End Function


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' If the amount is unchanged, the user is asked to confirm; answering No returns without
        ' setting DialogResult, so the dialog stays open.
        If intPrice = txtAfterPrice.MoneyValue Then
            If MsgBox("금액을 변경하지 않았습니다." & vbCrLf & _
                        "그래도 계속 하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then Return
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
