' Payment dialog for a card payment that shows the amount it was built with and lets the user pick
' lump-sum or a 2–12 month installment plan. The load handler fills the month list and allows
' installments only from 50,000 won up. After the dialog closes with OK, the caller reads the
' chosen term from fnGetMonthInstall.
Imports NControlLibrary3.DF
Imports NControlLibrary3.VistaControls
Imports NControlLibrary3

Public Class frmCreditCheck
    Private intPrice As Integer = 0

    Public Sub New(ByVal InPrice As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intPrice = InPrice

    End Sub

    ''' <summary>
    ''' Gives 0 for lump-sum; otherwise gives the code of the selected month item, for example 3 for
    ''' "3개월".
    ''' </summary>
    Public Function fnGetMonthInstall() As Integer
        Dim intInstall As Integer = 0

        If rdoOneMonth.Checked Then
            intInstall = 0
        Else
            intInstall = fnCodeCurrentCode(cboMultiMonth)
        End If

        Return intInstall
    End Function

    Private Sub frmCreditCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '할부기간 데이터 설정
        cboMultiMonth.Items.Clear()
        cboMultiMonth.Items.Add(New CodeItems("2개월", "2"))
        cboMultiMonth.Items.Add(New CodeItems("3개월", "3"))
        cboMultiMonth.Items.Add(New CodeItems("4개월", "4"))
        cboMultiMonth.Items.Add(New CodeItems("5개월", "5"))
        cboMultiMonth.Items.Add(New CodeItems("6개월", "6"))
        cboMultiMonth.Items.Add(New CodeItems("7개월", "7"))
        cboMultiMonth.Items.Add(New CodeItems("8개월", "8"))
        cboMultiMonth.Items.Add(New CodeItems("9개월", "9"))
        cboMultiMonth.Items.Add(New CodeItems("10개월", "10"))
        cboMultiMonth.Items.Add(New CodeItems("11개월", "11"))
        cboMultiMonth.Items.Add(New CodeItems("12개월", "12"))
        ' Preselects the first item, so choosing installments without touching the list gives 2.
        cboMultiMonth.SelectedIndex = 0

        '결제금액 설정
        txtPrice.Text = fnFormatComma(intPrice) & "원"

        ' Installments are blocked below 50,000 won: 49,000 disables the option and 50,000 enables
        ' it.
        If intPrice < 50000 Then
            rdoMultiMonth.Enabled = False
        Else
            rdoMultiMonth.Enabled = True
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler. If neither is checked, the list keeps its current
    ''' enabled state.
    ''' </summary>
    Private Sub rdoOneMonth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoOneMonth.CheckedChanged, rdoMultiMonth.CheckedChanged
        If rdoOneMonth.Checked Then
            cboMultiMonth.Enabled = False
        ElseIf rdoMultiMonth.Checked Then
            cboMultiMonth.Enabled = True
        End If
    End Sub
End Class
