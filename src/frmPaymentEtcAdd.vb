''' <summary>
''' Dialog that collects a name and an amount for an extra payment item, optionally prefilled by the
''' second constructor; callers read both through fnGetPriceTitle and fnGetPrice once btnOK_Click
''' has checked that neither field is empty.
''' </summary>
Public Class frmPaymentEtcAdd

    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.

    End Sub

    Public Sub New(ByVal inEtcName As String, ByVal inPrice As Integer)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        Me.txtEtcName.Text = inEtcName
        Me.txtPrice.SetMoneyValue = CStr(inPrice)
    End Sub

    Public Function fnGetPriceTitle() As String
        Return txtEtcName.Text
    End Function

    Public Function fnGetPrice() As Integer
        Return CInt(Me.txtPrice.MoneyValue)
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtEtcName.Text.Length = 0 Then
            MsgBox("기타 항목명을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtEtcName.Focus()
            Return
        End If
        ' A non-empty MoneyValue here gives the CInt in fnGetPrice some text to convert.
        If txtPrice.MoneyValue.Length = 0 Then
            MsgBox("금액을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtPrice.Focus()
            Return
        End If

        ' Setting DialogResult closes a form shown with ShowDialog and returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

End Class
