Imports NControlLibrary3

''' <summary>
''' 수납 내역 수정. code "A"는 수강료(Member_Pay), "C"/"D"는 기타/할인(Member_Pay_Etc) 내역이다.
''' </summary>
Public Class frmMemberPayModify
    Dim intPayIdx As Integer = 0
    Dim strItemDiv As String = "A"

    Public Sub New(ByVal idx As Integer, ByVal code As String)
        ' Windows Form 디자이너에 필요한 호출입니다.
        InitializeComponent()
        intPayIdx = idx
        strItemDiv = code
        isInsert = False
    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call fnSetComboPaymentDiv(Me.cboPaymentDiv, False)

            dtDataTable = mdCommonFunction.fnGetExecProcSELECT(Me.Text, "SP_Member_Pay_SELECT", _
                New System.Data.SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                New System.Data.SqlClient.SqlParameter("@PayIdx", intPayIdx), _
                New System.Data.SqlClient.SqlParameter("@ItemDiv", strItemDiv))

            If dtDataTable.Rows.Count > 0 Then
                For Each Row As DataRow In dtDataTable.Rows
                    Me.UcMemberNamePanel1.SetMemberCode = Row("MemberIdx").ToString
                    txtPayTitle.Text = Row("PayTitle").ToString
                    dtpPayDate.Value = CType(Row("PayDate"), Date)
                    txtPayMoney.SetMoneyValue = Row("PayMoney")
                    DF.fnSetComboIdx(cboPaymentDiv, Row("PaymentDiv").ToString)
                    txtMemo.Text = Row("EtcMemo").ToString
                Next
            Else
                fnErrorReport(Me.Text, "SP_Member_Pay_SELECT", CStr(intPayIdx), "결과 없음")
            End If

            isFormLoadComplete = True
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Function fnDataVelidate() As Boolean
        If txtPayMoney.MoneyValue.Length = 0 OrElse Val(txtPayMoney.MoneyValue) = 0 Then
            MsgBox("수납 금액을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtPayMoney.Focus()
            Return False
        End If
        Return True
    End Function

    Private Function fnSave() As Boolean
        Dim intReturn As Integer = 0
        Try
            Me.Cursor = Cursors.WaitCursor
            intReturn = mdCommonFunction.fnGetExecProcScalar(Me.Text, "SP_Member_Pay_UPDATE", _
                New System.Data.SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                New System.Data.SqlClient.SqlParameter("@PayIdx", intPayIdx), _
                New System.Data.SqlClient.SqlParameter("@ItemDiv", strItemDiv), _
                New System.Data.SqlClient.SqlParameter("@PayTitle", txtPayTitle.Text), _
                New System.Data.SqlClient.SqlParameter("@PayDate", dtpPayDate.Value), _
                New System.Data.SqlClient.SqlParameter("@PayMoney", CInt(Val(txtPayMoney.MoneyValue))), _
                New System.Data.SqlClient.SqlParameter("@PaymentDiv", DF.fnComboData(cboPaymentDiv)), _
                New System.Data.SqlClient.SqlParameter("@EtcMemo", txtMemo.Text))
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Select Case intReturn
            Case Is > 0
                Return True
            Case 0
            Case Else
                fnErrorReport(Me.Text, "fnSave", CType(intReturn, String), "")
        End Select
        Return False
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        btnOK.Enabled = False
        If fnDataVelidate() AndAlso fnSave() Then
            DF.fnShowMsg(DF.MessageList.MsgModify)
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "수납 수정:" & txtPayTitle.Text & " " & NControlLibrary3.DF.fnFormatComma(txtPayMoney.MoneyValue) & "원")
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
        btnOK.Enabled = True
    End Sub

End Class
