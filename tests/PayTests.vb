Imports System.Reflection
Imports System.Runtime.InteropServices
Imports RaldeLin

''' <summary>
''' Every test starts with LoginGuest and creates its own member with NewMember; each test but the
''' terminal-parsing one drives the payment forms inside a DialogCloser, and asserts read back
''' through Subject and Payments. The KSNET tests switch shared settings on and reset only
''' FUNC_KSNET's flags afterwards.
''' </summary>
Public Class PayTests
    ''' <summary>The answer the terminal would post to the window (the stand-in queues it: no user32 hook under mono).</summary>
    <DllImport("ksnetcomm.dll")>
    Private Shared Function CATAsyncPending(ByVal buf As Byte(), ByVal size As Integer) As Integer
    End Function

    ''' <summary>A member with one class (next pay period ends today) made through the program's own calls.</summary>
    Private Shared Function NewMember(ByVal name As String, ByVal price As Integer) As Integer
        ' The new member's index is the first cell of the procedure's first result row; an empty
        ' result throws here rather than later.
        Dim idx As Integer = CInt(Query("SP_Member_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", 0, "@MemberName", name, "@MobileP", "01098765432").Rows(0)(0))
        ' The class is registered to run from a month ago up to today, so the period it pays for
        ' starts tomorrow: after one payment the first test expects EndDate to be
        ' Today.AddMonths(1).
        Assert.True(FUNC_MEMBER.fnMember_SubjectReg(idx, price, Today.AddMonths(-1), Today, "", "A", 0, 0, 0))
        Return idx
    End Function

    ''' <summary>
    ''' Only the first row is read, which is unambiguous because NewMember registers exactly one
    ''' class; the tests read UncollectMoney, EndDate and MonthlyDay from it.
    ''' </summary>
    Private Shared Function Subject(ByVal member As Integer) As DataRow
        Return Query("SP_UP_MEMBER_SUBJECT_SELECT_FOR_PAY", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", member).Rows(0)
    End Function

    ''' <summary>
    ''' The keyword is matched against payment rows, so callers pass the member name they created to
    ''' see only that member's payments.
    ''' </summary>
    Private Shared Function Payments(ByVal name As String) As DataTable
        Return Query("SP_Member_Pay_SELECT_FOR_PayList_Total", "@CompanyKey", VAR_COMPANY_KEY, "@Keyword", name)
    End Function

    ''' <summary>Hands each queued terminal answer to the form's handler, as its window procedure would.</summary>
    Private Shared Sub Pump(ByVal handle As Action(Of Integer, Byte()))
        ' The 256-byte buffer is reused for every answer; a return of zero or less means nothing
        ' is queued and ends the loop at once.
        Dim buf(255) As Byte, n As Integer = CATAsyncPending(buf, 256)
        Do While n > 0
            ' Each answer is copied into an array of exactly n bytes, because buf is overwritten
            ' by the next CATAsyncPending call while the handler may keep what it was given.
            Dim data(n - 1) As Byte
            Array.Copy(buf, data, n)
            handle(n, data)
            n = CATAsyncPending(buf, 256)
        Loop
    End Sub

    ''' <summary>
    ''' The form is shown and returned undisposed, so callers can check its DialogResult or pump
    ''' terminal answers into it; dialogs it raises on OK are answered by the caller's DialogCloser.
    ''' </summary>
    Private Shared Function Pay(ByVal member As Integer, ByVal paymentDiv As String, ByVal closer As DialogCloser, Optional ByVal before As Action(Of frmMemberPay) = Nothing) As frmMemberPay
        Dim frm As New frmMemberPay(member)
        frm.Show()
        ' The payment division is picked by its code: the tests use "A" for 현금, "B" for 카드 and "C"
        ' for 계좌이체, as their PaymentDivText asserts show.
        NControlLibrary3.DF.fnSetComboIdx(frm.cboPaymentDiv, paymentDiv)
        ' The last entry is the class's line for the coming period; unpaid entries are listed
        ' before it (see PartialTransferLeavesReceivableUntilPaid), so checking the last one pays
        ' only the new period.
        frm.lvPayment.Items(frm.lvPayment.Items.Count - 1).Checked = True
        ' The optional steps run after the line is checked and before OK, so they can add items,
        ' edit amounts or apply discounts to the same form.
        If before IsNot Nothing Then before(frm)
        frm.btnOK.PerformClick()
        Return frm
    End Function

    <Fact>
    Public Sub CashPaymentWithOtherItemAndDiscountRecordsEachLine()
        LoginGuest()
        ' A 10% discount program named "형제할인10" is registered so the discount dialog below has an
        ' entry to pick by name.
        Query("SP_DISCOUNTPROGRAM_INSERT_UPDATE", "@Idx", 0, "@CompanyKey", VAR_COMPANY_KEY, "@ProgramName", "형제할인10", "@RateType", True, "@DiscountRate", 10, "@ThousandCutTF", False, "@UseTF", True)
        Dim m As Integer = NewMember("수납현금", 100000)
        Using closer As New DialogCloser()
            ' Two dialogs are answered: the extra-item form gets a name and a formatted price, and
            ' the discount picker checks only the named program; any other form is left unhandled
            ' by returning False.
            closer.OnDialog = Function(f)
                                  If TypeOf f Is frmPaymentEtcAdd Then
                                      CType(f, frmPaymentEtcAdd).txtEtcName.Text = "교재비" : CType(f, frmPaymentEtcAdd).txtPrice.Text = "25,000"
                                      CType(f, frmPaymentEtcAdd).btnOK.PerformClick() : Return True
                                  ElseIf TypeOf f Is frmMemberPayDiscountSelect Then
                                      For Each it As ListViewItem In CType(f, frmMemberPayDiscountSelect).lvDiscount.Items
                                          ' Every item is assigned, so discounts checked by
                                          ' default or left from earlier runs are cleared and
                                          ' exactly one applies.
                                          it.Checked = (it.Text = "형제할인10")
                                      Next
                                      CType(f, frmMemberPayDiscountSelect).btnOK.PerformClick() : Return True
                                  End If
                                  Return False
                              End Function
            Dim frm As frmMemberPay = Pay(m, "A", closer, Sub(p)
                                                              ' This opens frmPaymentEtcAdd, which the handler
                                                              ' above fills with 교재비 at 25,000.
                                                              p.btnEtcAdd.PerformClick()
                                                              ' modifying the item keeps its title; it comes back unchecked
                                                              p.lvPayment.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "교재비").Selected = True
                                                              p.btnItemModify.PerformClick()
                                                              p.lvPayment.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "교재비").Checked = True
                                                              ' This opens frmMemberPayDiscountSelect; with both
                                                              ' lines checked the total is 100,000 + 25,000 =
                                                              ' 125,000 and the discount is 12,500.
                                                              p.btnAllDiscount.PerformClick()
                                                              ' 10% of 125,000 before earlier discounts
                                                              Assert.Equal("125,000", p.txtTotal.Text)
                                                              Assert.Equal("-12,500", p.txtDiscountPrice.Text)
                                                              Assert.Equal("112,500", p.txtPayPrice.Text)
                                                          End Sub)
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
        Dim rows = Payments("수납현금")
        ' Three rows are the class, 교재비 and the discount, whose sum 100,000 + 25,000 − 12,500 =
        ' 112,500 equals the amount paid, so the discount is stored as its own negative line.
        Assert.Equal(3, rows.Rows.Count)
        Assert.Equal(112500, rows.Rows.Cast(Of DataRow)().Sum(Function(r) CInt(r("PayMoney"))))
        Assert.All(rows.Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal("현금", r("PaymentDivText")))
        Assert.Contains(rows.Rows.Cast(Of DataRow)(), Function(r) r("PayTitle").ToString() = "교재비")
        ' Paying the period that started after today's end date moves EndDate one month on.
        Assert.Equal(Today.AddMonths(1), CDate(Subject(m)("EndDate")))
    End Sub

    <Fact>
    Public Sub PartialTransferLeavesReceivableUntilPaid()
        LoginGuest()
        Dim m As Integer = NewMember("수납이체", 100000)
        Using closer As New DialogCloser()
            ' Only frmMemberPayItem is answered: the class line is lowered from 100,000 to 70,000
            ' so part of it stays unpaid.
            closer.OnDialog = Function(f)
                                  If Not TypeOf f Is frmMemberPayItem Then Return False
                                  CType(f, frmMemberPayItem).txtPrice.Text = "70,000"
                                  CType(f, frmMemberPayItem).btnOK.PerformClick() : Return True
                              End Function
            Pay(m, "C", closer, Sub(p)
                                    p.lvPayment.Items(0).Selected = True
                                    p.btnItemModify.PerformClick()
                                End Sub)
        End Using
        ' 100,000 due − 70,000 paid by transfer leaves 30,000 as the receivable.
        Assert.Equal(30000, CInt(Subject(m)("UncollectMoney")))
        Using closer As New DialogCloser(), frm As New frmUncollectStatus()
            frm.Show()
            ' Column 1 of the uncollected list holds the member name; Single throws if the name is
            ' missing or listed twice.
            Dim row = frm.lvMember.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = "수납이체")
            Assert.Contains(row.SubItems.Cast(Of ListViewItem.ListViewSubItem), Function(s) s.Text = "30,000")
            Press(frm.btnExcel)
            Press(frm.btnPrint)
            row.Selected = True
            Press(frm.btnUncollectMemoModify)
            ' The closer records the dialog's type name in brackets, which shows the memo dialog
            ' was opened for the selected row.
            Assert.Contains("[frmUncollectMemoModify]", closer.AllText)
            ' the unpaid entry comes first in the pay screen; paying it clears the receivable
            Dim pay As New frmMemberPay(m)
            pay.Show()
            Assert.Equal("A", pay.lvPayment.Items(0).Group.Name)
            ' 130,000 is the 30,000 receivable plus the next period's 100,000.
            Assert.Equal("130,000", pay.txtTotal.Text)
            ' Only the receivable line at index 0 is checked, so this payment is 30,000 and the
            ' new period stays unpaid.
            pay.lvPayment.Items(0).Checked = True
            pay.btnOK.PerformClick()
            ' After a refresh the member disappears from the list because the receivable is now 0.
            Press(frm.btnRefresh)
            Assert.DoesNotContain(frm.lvMember.Items.Cast(Of ListViewItem), Function(i) i.SubItems(1).Text = "수납이체")
        End Using
        Assert.Equal(0, CInt(Subject(m)("UncollectMoney")))
        ' The earlier 70,000 transfer stays recorded under 계좌이체 alongside the later payment.
        Assert.Contains(Payments("수납이체").Rows.Cast(Of DataRow)(), Function(r) r("PaymentDivText").ToString = "계좌이체" AndAlso CInt(r("PayMoney")) = 70000)
    End Sub

    <Fact>
    Public Sub EmptyAmountsAreRefused()
        LoginGuest()
        Dim m As Integer = NewMember("수납빈금액", 50000)
        Using closer As New DialogCloser()
            Using etc As New frmPaymentEtcAdd()
                ' An empty price must be refused with DialogResult left at None, so the dialog
                ' does not close.
                etc.Show() : etc.txtEtcName.Text = "교재비" : etc.txtPrice.Text = ""
                etc.btnOK.PerformClick()
                Assert.Equal(DialogResult.None, etc.DialogResult)
            End Using
            Using frm As New frmMemberPay(m)
                frm.Show()
                ' Checking and then unchecking leaves no line selected, so the all-discount step
                ' and OK work on a total of 0 and OK must refuse.
                frm.lvPayment.Items(0).Checked = True
                frm.lvPayment.Items(0).Checked = False
                frm.btnAllDiscount.PerformClick()
                frm.btnOK.PerformClick()
                Assert.Equal(DialogResult.None, frm.DialogResult)
            End Using
            Assert.Contains("금액을 입력하여 주세요.", closer.AllText)
            Assert.Contains("납부할 금액이 0원", closer.AllText)
            ' Neither refusal may write a payment row.
            Assert.Equal(0, Payments("수납빈금액").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PayListModifiesAndDeletesAPayment()
        LoginGuest()
        Dim m As Integer = NewMember("수납수정", 80000)
        Using closer As New DialogCloser()
            ' The whole 80,000 is paid in cash, so the pay list starts with one row and no
            ' receivable.
            Pay(m, "A", closer)
            Using frm As New frmMemberPayList()
                frm.Show()
                frm.txtSearchKeyword.Text = "수납수정"
                frm.btnSearch.PerformClick()
                frm.btnExcel.Visible = True : Press(frm.btnExcel)
                Assert.Equal(1, frm.lvList.Items.Count)
                frm.lvList.Items(0).Selected = True
                closer.OnDialog = Function(f)
                                      If Not TypeOf f Is frmMemberPayModify Then Return False
                                      Dim md = CType(f, frmMemberPayModify)
                                      Assert.Equal("80,000", md.txtPayMoney.Text)
                                      md.txtPayMoney.Text = "60,000" : md.btnOK.PerformClick() : Return True
                                  End Function
                Press(frm.btnModify)
                ' Column 10 of the pay list shows the paid amount.
                Assert.Equal("60,000", frm.lvList.Items(0).SubItems(10).Text)
                ' Lowering the payment to 60,000 leaves 80,000 − 60,000 = 20,000 owed.
                Assert.Equal(20000, CInt(Subject(m)("UncollectMoney")))
                frm.lvList.Items(0).Selected = True
                Press(frm.btnDel)
                Assert.Equal(0, frm.lvList.Items.Count)
                ' Deleting the payment puts the full 80,000 back as owed.
                Assert.Equal(80000, CInt(Subject(m)("UncollectMoney")))
            End Using
            ' The form is opened directly with index 1 and code "A" only to check that an empty
            ' amount is refused with a message.
            Using md As New frmMemberPayModify(1, "A")
                md.Show() : md.txtPayMoney.Text = "" : md.btnOK.PerformClick()
                Assert.Contains("수납 금액을 입력하여 주세요.", closer.AllText)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SubjectPayDayShowsInPaydayList()
        LoginGuest()
        Dim m As Integer = NewMember("수납납부일", 90000)
        Using closer As New DialogCloser(), lst As New frmMemberPaydayList()
            lst.Show()
            Dim row = lst.lvList.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = "수납납부일")
            row.Selected = True
            closer.OnDialog = Function(f)
                                  If Not TypeOf f Is frmMemberSubjectPay Then Return False
                                  Dim sp = CType(f, frmMemberSubjectPay)
                                  ' The pay-day option is set to the 25th of each month through
                                  ' the combo's item value.
                                  sp.rdoPayday.Checked = True
                                  NControlLibrary3.DF.fnSetComboIdx(sp.cboMonthlyDay, "25")
                                  sp.btnOK.PerformClick() : Return True
                              End Function
            Press(lst.btnSubjectPayment)
            ' The row is looked up again because the list is reloaded after the dialog, and the
            ' earlier reference may show old values.
            row = lst.lvList.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = "수납납부일")
            Assert.Contains(row.SubItems.Cast(Of ListViewItem.ListViewSubItem), Function(s) s.Text = "매월 25일")
            Assert.Equal(25, CInt(Subject(m)("MonthlyDay")))
        End Using
    End Sub

    <Fact>
    Public Sub CashReceiptIsIssuedWithACashPayment()
        LoginGuest()
        Dim m As Integer = NewMember("수납영수증", 60000)
        ' KSNET is switched on, with VARS_KSNET_MODEL set to False and cash receipts enabled, so
        ' paying with chkCashReceipt checked opens frmCashReceiptAdd.
        RaldeLin.My.MySettings.Default.VARS_KSNET_USE_TF = True : RaldeLin.My.MySettings.Default.VARS_KSNET_MODEL = False : FUNC_KSNET.VARS_KSNET_CASHRECEIPT_TYPE = True
        Try
            Using closer As New DialogCloser()
                closer.OnDialog = Function(f)
                                      If Not TypeOf f Is frmCashReceiptAdd Then Return False
                                      Dim c = CType(f, frmCashReceiptAdd)
                                      ' The number is listed with dashes, so they are removed
                                      ' before it is compared with the mobile number NewMember
                                      ' stored.
                                      Assert.Equal("01098765432", c.lvNumber.Items(0).SubItems(2).Text.Replace("-", ""))
                                      c.lvNumber.Items(0).Selected = True
                                      ' Setting DialogResult closes the modal dialog with the
                                      ' first number selected, without pressing its OK button.
                                      c.DialogResult = DialogResult.OK : Return True
                                  End Function
                Dim frm = Pay(m, "A", closer, Sub(p) p.chkCashReceipt.Checked = True)
                Assert.Equal(DialogResult.OK, frm.DialogResult)
                Assert.DoesNotContain("현금영수증 발행에 실패", closer.AllText)
            End Using
        Finally
            ' The shared cash-receipt flag is reset even if an assertion fails, so later tests do
            ' not issue receipts.
            FUNC_KSNET.VARS_KSNET_CASHRECEIPT_TYPE = False
        End Try
        Assert.Equal(60000, CInt(Payments("수납영수증").Rows(0)("PayMoney")))
    End Sub

    <Fact>
    Public Sub CardPaymentThroughTheTerminalIsListedAndCancelled()
        LoginGuest()
        Dim m As Integer = NewMember("수납카드", 70000)
        ' With VARS_KSNET_MODEL set to True, the card payment goes through the terminal and
        ' confirms the amount in frmCreditCheck, which the handler approves.
        RaldeLin.My.MySettings.Default.VARS_KSNET_USE_TF = True : RaldeLin.My.MySettings.Default.VARS_KSNET_MODEL = True : FUNC_KSNET.VARS_KSNET_CREDITCHECK_TYPE = "A"
        Using closer As New DialogCloser()
            closer.OnDialog = Function(f)
                                  If Not TypeOf f Is frmCreditCheck Then Return False
                                  CType(f, frmCreditCheck).btnOK.PerformClick() : Return True
                              End Function
            ' a refused approval (over the terminal's limit) gives the screen back, cancel included
            Dim refused = Pay(NewMember("수납한도", 2000000), "B", closer)
            ' The queued terminal answers are handed to the form's handler with the
            ' WM_KSNET_CAT_ATTACH message, as its window procedure would do.
            Pump(Sub(n, d) refused.KsNetProcess(WM_KSNET_CAT_ATTACH, n, d))
            Assert.Contains("승인이 거절되었습니다", closer.AllText)
            ' After the refusal both OK and Cancel must be enabled again, so the user can retry or
            ' leave.
            Assert.True(refused.btnCancel.Enabled AndAlso refused.btnOK.Enabled)
            refused.Close()
            Dim receipt As String = IO.Path.GetTempFileName()
            ' The receipt output goes to this temporary file while KSNET_PRINTER is set, so its
            ' text can be checked.
            Environment.SetEnvironmentVariable("KSNET_PRINTER", receipt)
            Dim frm = Pay(m, "B", closer)
            Pump(Sub(n, d) frm.KsNetProcess(WM_KSNET_CAT_ATTACH, n, d))
            Pump(Sub(n, d) frm.KsNetProcess(WM_KSNET_CAT_ATTACH, n, d))
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Contains("거 래 유 형: 신용거래승인", IO.File.ReadAllText(receipt))
            ' The file is emptied so the checks after the print-all step see only that step's
            ' output.
            IO.File.WriteAllText(receipt, "")
            frm.Close()
            Using mgr As New frmKsNetManager()
                mgr.Show()
                Dim row = mgr.lvList.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = "수납카드")
                Assert.Contains(row.SubItems.Cast(Of ListViewItem.ListViewSubItem), Function(s) s.Text = "신용승인")
                Assert.Contains(row.SubItems.Cast(Of ListViewItem.ListViewSubItem), Function(s) s.Text = "비씨카드")
                row.Checked = True
                Using prn As New frmKsNetPrintAll(mgr.lvList)
                    prn.Show() : prn.btnOK.PerformClick()
                End Using
                Assert.Contains("영수증]", IO.File.ReadAllText(receipt))
                Assert.Contains("결제금액:", IO.File.ReadAllText(receipt))
                Assert.Contains("카드 발급사: 비씨카드", IO.File.ReadAllText(receipt))
                Environment.SetEnvironmentVariable("KSNET_PRINTER", Nothing)
                ' The cancel form is given the member and the approval index taken from the list
                ' row's tag data.
                Dim cancel As New frmKsNetCancel(m, CInt(fnGetCsData(row.Tag).prIdx1))
                cancel.Show()
                cancel.btnOK.PerformClick()
                Pump(Sub(n, d) cancel.KsNetProcess(WM_KSNET_CAT_ATTACH, n, d))
                Pump(Sub(n, d) cancel.KsNetProcess(WM_KSNET_CAT_ATTACH, n, d))
                Assert.Equal(DialogResult.OK, cancel.DialogResult)
                cancel.Close()
                Press(mgr.btnRefresh)
                ' After a refresh, a 신용취소 row for the member must appear next to the original
                ' approval.
                Assert.Contains(mgr.lvList.Items.Cast(Of ListViewItem), Function(i) i.SubItems(1).Text = "수납카드" AndAlso i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Any(Function(s) s.Text = "신용취소"))
            End Using
        End Using
        Assert.Equal("카드", Payments("수납카드").Rows(0)("PaymentDivText"))
    End Sub

    <Fact>
    Public Sub TerminalAnswersAreParsedAndRefusalsExplained()
        LoginGuest()
        ' The credit-check type is set to "C" for this test and set back to "A" at the end.
        FUNC_KSNET.VARS_KSNET_CREDITCHECK_TYPE = "C"
        Dim kd As FUNC_KSNET.KsData
        Dim m As Integer = NewMember("수납단말", 10000)
        Using closer As New DialogCloser()
            ' CATAsyncOpen must return 0 before KsNetWrite is used; CATAsyncClose at the end
            ' closes the connection again.
            Assert.Equal(0, CATAsyncOpen(0))
            Dim answer As String = Nothing
            ' Answers of 8 bytes or fewer are ignored; longer ones are decoded with code page 949
            ' and keep only the latest in answer.
            Dim collect = Sub(n As Integer, d As Byte()) If n > 8 Then answer = Text.Encoding.GetEncoding(949).GetString(d)
            ' 2,000,000 is refused with code 7003, whose text the closer must have shown.
            Assert.True(KsNetWrite(kd, "a1", m, 2000000))
            Pump(collect)
            Assert.False(KsNet_Payment_Result(answer, kd))
            Assert.Equal("7003", kd.ErrorCode)
            Assert.Contains("[7003] 한도초과", closer.AllText)
            ' 33,000 is approved, and the parsed card issuer, acquirer, installment "0" and
            ' 8-character result code are checked.
            Assert.True(KsNetWrite(kd, "a1", m, 33000))
            Pump(collect)
            Assert.True(KsNet_Payment_Result(answer, kd))
            Assert.Equal("비씨카드", kd.CardCompanyName)
            Assert.Equal("국민카드", kd.BuyCompanyName)
            Assert.Equal("0", kd.MonthInstall)
            Assert.Equal(8, kd.ResultCode.Length)
            ' The first 40 characters of a valid answer are rejected as a communication error.
            Assert.False(KsNet_Payment_Result(answer.Substring(0, 40), kd))
            Assert.Contains("통신 오류", closer.AllText)
            CATAsyncClose()
        End Using
        FUNC_KSNET.VARS_KSNET_CREDITCHECK_TYPE = "A"
    End Sub

    <Fact>
    Public Sub UncollectMemoAndPromisedDateAreShownAgainPerMember()
        LoginGuest()
        ' Two members are made so that the memos can be shown to be kept per member.
        Dim a As Integer = NewMember("미납메모갑", 50000), b As Integer = NewMember("미납메모을", 50000)
        ' Setting UncollectMoney directly to 20,000 for both puts them on the uncollected list
        ' without going through a payment.
        Sql("UPDATE ""Member_Subject"" SET ""UncollectMoney"" = 20000 WHERE ""MemberIdx"" IN (" & a & ", " & b & ")")
        Using closer As New DialogCloser(), frm As New frmUncollectStatus()
            frm.Show()
            ' opens 미납 메모 for the member's row, returns what it shows, then saves text and date (none: 예정일 없음)
            Dim memo = Function(name As String, text As String, day As Date?) As String
                           Dim shown As String = Nothing
                           closer.OnDialog = Function(f)
                                                 Dim d = CType(f, frmUncollectMemoModify)
                                                 shown = d.txtMemo.Text & "|" & If(d.chkPayPlan.Checked, "", d.dtpPayPlanDate.Value.ToString("yyyy-MM-dd"))
                                                 d.txtMemo.Text = text : d.chkPayPlan.Checked = Not day.HasValue
                                                 If day.HasValue Then d.dtpPayPlanDate.Value = day.Value
                                                 d.btnOK.PerformClick() : Return True
                                             End Function
                           frm.lvMember.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = name).Selected = True
                           Press(frm.btnUncollectMemoModify)
                           Return shown
                       End Function
            ' A first opening shows "|", meaning no memo and no promised date yet.
            Assert.Equal("|", memo("미납메모갑", "25일 입금 약속", Today.AddDays(7)))
            Assert.Equal("|", memo("미납메모을", "월말 입금", Today.AddDays(14)))
            ' Reopening shows each member's own saved text and date, then saves the same text with
            ' no date.
            Assert.Equal("25일 입금 약속|" & Today.AddDays(7).ToString("yyyy-MM-dd"), memo("미납메모갑", "25일 입금 약속", Nothing))
            Assert.Equal("월말 입금|" & Today.AddDays(14).ToString("yyyy-MM-dd"), memo("미납메모을", "월말 입금", Nothing))
            ' The date cleared by the previous save is shown as empty, while the text is kept.
            Assert.Equal("25일 입금 약속|", memo("미납메모갑", "", Nothing))
        End Using
    End Sub
End Class
