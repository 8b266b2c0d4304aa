' Lists a company's service-fee billing orders in a list view, filtered by payment status, payment
' method and a date range, and lets the user start payment or open a receipt for the selected
' order. Update_Billing runs the select procedure and rebuilds the list. The filter controls, the
' refresh button and a successful add dialog all call it again. Selecting a row copies its billing
' index, method code, transaction number and paid flag into form fields. The payment and receipt
' buttons read those fields, and an empty selection resets them so both buttons refuse to act.
Imports System.Data.SqlClient
Imports NControlLibrary3
Public Class frmPayBillingList
    Private dt As DataTable
    ''' <summary>
    ''' 결제 번호
    ''' </summary>
    ''' <remarks></remarks>
    Private intBillingIdx As Integer = 0
    ''' <summary>
    ''' 납부 방식
    ''' </summary>
    ''' <remarks></remarks>
    Private strPayMethod As String = ""
    ''' <summary>
    ''' 거래번호
    ''' </summary>
    ''' <remarks></remarks>
    Private strCreditNum As String = ""
    ''' <summary>
    ''' Mirrors the selected row's image index: true only when that index is 0, which Update_Billing
    ''' sets for rows that have a PayDate.
    ''' </summary>
    Private isPayed As Boolean = False

    Private Sub frmPayBillingList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The selected index itself is sent as @PayStatus, so the order of these three items fixes
        ' the values 0, 1 and 2 the procedure receives.
        Me.cboPayStatus.Items.Add("결제 상태")
        Me.cboPayStatus.Items.Add("입금대기")
        Me.cboPayStatus.Items.Add("결제완료")
        Me.cboPayStatus.SelectedIndex = 0

        DF.fnSetComboPayWay(Me.cboPayMethod, True, True)

        ' The list is filled before isFormLoadComplete is set, so the SelectedIndexChanged raised
        ' by setting SelectedIndex above does not start a second load.
        Update_Billing()
        Me.isFormLoadComplete = True
    End Sub
    ''' <summary>
    ''' 결제 내역 보여주기
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Update_Billing()
        Try
            Me.dt = fnGetExecProcSELECT("PJ_RaldeLinDB..SP_UP_ADMIN_SERVICE_FEE_ORDER_SELECT", _
                New SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                New SqlParameter("@PayStatus", Me.cboPayStatus.SelectedIndex), _
                New SqlParameter("@PayMethod", DF.fnComboData(Me.cboPayMethod)), _
                New SqlParameter("@StartDate", Me.dtpDate.fnGetStartDate), _
                New SqlParameter("@EndDate", Me.dtpDate.fnGetEndDate))
            With Me.lvList
                Dim dr As DataRow
                .BeginUpdate()
                .Items.Clear()
                Dim lvItem As ListViewItem
                ' An empty result leaves the list cleared.
                If Me.dt.Rows.Count > 0 Then
                    For Each dr In Me.dt.Rows
                        lvItem = .Items.Add(CDate(dr.Item("RegDate")).ToString("yyyy-MM-dd"), 0)
                        ' Must be off, or the per-cell ForeColor set on the status and method
                        ' cells below is ignored.
                        lvItem.UseItemStyleForSubItems = False
                        ' The tag carries BillingIdx, PayMethod and CreditNum;
                        ' lvList_SelectedIndexChanged reads them back as prIdx1, prCode1 and
                        ' prCode2.
                        lvItem.Tag = New CLAS_MEMBER(dr.Item("BillingIdx"), 0, 0, dr.Item("PayMethod"), dr.Item("CreditNum"))
                        ' A null PayDate is what marks an order unpaid. Image index 1 means unpaid
                        ' and 0 means paid, and the selection handler turns that index into
                        ' isPayed.
                        If IsDBNull(dr.Item("PayDate")) = True Then
                            lvItem.SubItems.Add("입금대기").ForeColor = Color.Blue
                            lvItem.ImageIndex = 1
                        Else
                            lvItem.SubItems.Add("결제완료").ForeColor = Color.Green
                            lvItem.ImageIndex = 0
                        End If
                        lvItem.SubItems.Add(dr.Item("ServiceName"))
                        lvItem.SubItems.Add(DF.fnFormatComma(dr.Item("Price")))
                        ' Each method code becomes a label. Any code other than A, B, C or E still
                        ' gets an empty cell, so later columns stay aligned.
                        Select Case dr("PayMethod").ToString
                            Case "A"
                                lvItem.SubItems.Add("신용카드").ForeColor = Color.Red
                            Case "B"
                                lvItem.SubItems.Add("실시간계좌").ForeColor = Color.Red
                            Case "C"
                                lvItem.SubItems.Add("무통장입금").ForeColor = Color.Blue
                            Case "E"
                                lvItem.SubItems.Add("휴대전화").ForeColor = Color.Red
                            Case Else
                                lvItem.SubItems.Add("")
                        End Select
                        lvItem.SubItems.Add(dr.Item("PayName"))
                        lvItem.SubItems.Add(dr.Item("BankTitle"))
                        ' Unpaid rows get a blank paid-date cell, keeping the column count equal
                        ' on every row.
                        If IsDBNull(dr.Item("PayDate")) = True Then
                            lvItem.SubItems.Add("")
                        Else
                            lvItem.SubItems.Add(CDate(dr.Item("PayDate")).ToString("yyyy-MM-dd HH:mm"))
                        End If
                        lvItem = Nothing
                    Next
                End If
            End With
            ' The result of fnUpdate_BillingInfo is split on '|'. The first part follows "~" and
            ' the second is shown as a day count, so "end|30" would display "~end(30일)".
            frmMainMDI.lblBillingDate.Text = "~" & fnUpdate_BillingInfo.Split("|"c)(0) & _
                                           "(" & fnUpdate_BillingInfo.Split("|"c)(1) & "일)"
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            ' Ending the update in Finally lets the list view repaint even when the query or a row
            ' conversion throws.
            Me.lvList.EndUpdate()
        End Try
    End Sub

    Private Sub lvList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvList.SelectedIndexChanged
        ' With no selection, every field goes back to its default, so the payment and receipt
        ' buttons stop at their "select an item" check.
        If Me.lvList.SelectedItems.Count = 0 Then
            Me.intBillingIdx = 0
            Me.strCreditNum = ""
            Me.strPayMethod = ""
            Me.isPayed = False
            Exit Sub
        End If
        Me.intBillingIdx = CLAS_MEMBER.fnTypeCast(Me.lvList.SelectedItems(0).Tag).prIdx1
        Me.strPayMethod = CLAS_MEMBER.fnTypeCast(Me.lvList.SelectedItems(0).Tag).prCode1
        Me.strCreditNum = CLAS_MEMBER.fnTypeCast(Me.lvList.SelectedItems(0).Tag).prCode2
        ' Paid status is read from the image index set during the load, not from the row data.
        Me.isPayed = IIf(Me.lvList.SelectedItems(0).ImageIndex = 0, True, False)
    End Sub

    ''' <summary>
    ''' This handler reloads on every date change, with no load-complete check.
    ''' </summary>
    Private Sub dtpDate_DateValueChanged() Handles dtpDate.DateValueChanged
        Update_Billing()
    End Sub
    Private Sub cboPayStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayStatus.SelectedIndexChanged
        If Me.isFormLoadComplete Then
            Update_Billing()
        End If
    End Sub

    Private Sub cboPayMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMethod.SelectedIndexChanged
        If Me.isFormLoadComplete Then
            Update_Billing()
        End If
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Update_Billing()
    End Sub

    Private Sub btnBillingAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBillingAdd.Click
        Dim f As New frmPayBillingAdd
        If f.ShowDialog = DialogResult.OK Then
            Update_Billing()
        End If
    End Sub

    Private Sub btnBillingPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBillingPayment.Click
        ' The checks run in order: guest login, then a selection, then an already-paid order, and
        ' each one exits before any page opens.
        If VAR_IS_GUEST = True Then
            DF.fnMessageBox(DF.MessageType.errGuestLoginUnableCommand, "", "에듀하이UP")
            Exit Sub
        End If
        If Me.intBillingIdx = 0 Then
            MsgBox("결제 항목을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Me.isPayed Then
            MsgBox("이미 결제된 항목입니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim myWebURL As String = ""
        ' The web request always sends PayMethod "C" and PayDiv "HB", whatever method code the
        ' selected row holds.
        Dim strPayDiv As String = "C"
        myWebURL = "http://www.learnsite.example/SiteService/PG/PayReq.asp"
        DF.fnViewWebPage(myWebURL, New CodeItems("AdminCode", VAR_COMPANY_KEY), _
                                   New CodeItems("Idx", Me.intBillingIdx), _
                                   New CodeItems("PayDiv", "HB"), _
                                   New CodeItems("PayMethod", strPayDiv))
        ' The list is reloaded as soon as the page call returns.
        Update_Billing()
    End Sub

    Private Sub btnBillingReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBillingReceipt.Click
        If VAR_IS_GUEST = True Then
            DF.fnMessageBox(DF.MessageType.errGuestLoginUnableCommand, "", "에듀하이UP")
            Exit Sub
        End If
        If Me.intBillingIdx = 0 Then
            MsgBox("결제 항목을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim myWebUrl As String = ""
        ' A builds a card receipt request and B a bank-transfer receipt request, each keyed by the
        ' transaction number. Every other code, including C and E, leaves the URL empty.
        Select Case Me.strPayMethod
            Case "A" '신용카드 
                myWebUrl = "http://pgweb.lgdacom.net/MpFlowCtrl?eventDiv1=search&eventDiv2=getReceipt&SYSTEM=NEW&TRANSACTIONID=" & Me.strCreditNum
            Case "B" '실시간계좌 (가상계좌 X)
                myWebUrl = "https://pgweb.dacom.net/MpFlowCtrl/MpFlowCtrl?eventDiv1=search&eventDiv2=getBankReceipt&trxid=" & Me.strCreditNum & "&SYSTEM=NEW"
            Case Else
                myWebUrl = ""
        End Select
        ' Both the URL and the transaction number must be non-empty, so an A or B order without a
        ' CreditNum still gets the message.
        If myWebUrl.Length > 0 And Me.strCreditNum.Length > 0 Then
            DF.fnViewWebPage(myWebUrl)
        Else
            MsgBox("결제 정보를 확인할수 없습니다.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exports the list view as currently filtered and logs the action under the form title.
        DF.fnExcelOutput(Me.lvList, Me.Text)
        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            ' Prints the current list under the form title, stamped with the current time as text,
            ' and logs the action only after printing succeeds.
            With New DF_LIST_PRINT(Me.Text, "", CStr(Now), True, "에듀하이UP", Me.lvList, 20)
                .sbPrintDocument()
            End With
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 출력")
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
End Class
