' Lets staff collect fees for one member. It loads the member's subjects into a grouped check list
' (unpaid amounts, next month's fee, other items, discounts), keeps the three money boxes in step
' with the checked rows, and writes each checked row through a stored procedure. Each row's Tag is
' a CodeItems: CodeData2 holds the amount, and CodeData3 packs "PayDateTF|start|end|monthly day".
' The edit dialog rewrites that string and fnSave splits it back apart. When the card terminal is
' enabled in settings, the form subclasses its own window so terminal messages reach WindowProc,
' and OK only starts a terminal request; the save then happens in KsNetProcess once an approval
' reply arrives.
Imports System.Runtime.InteropServices
Imports NControlLibrary3

Public Class frmMemberPay
    Dim intMemberIdx As Integer = 0


    'KSNet 결제 작업 중 CashReceipt 을 사용할 경우
    Dim crData As FUNC_CASHTAX.CashReceiptData
    ''' <summary>
    ''' Parsed terminal approval, filled by KsNet_Payment_Result. fnSave later reads the card name
    ''' from it, and the slip printer receives it.
    ''' </summary>
    Dim kdData As FUNC_KSNET.KsData
    ''' <summary>
    ''' Becomes True only after a terminal approval succeeds. fnSave then takes the card name from
    ''' kdData instead of the card combo.
    ''' </summary>
    Dim blnKsNetPaymentTF As Boolean = False

#Region "접촉장치, 창 후킹코드"
    'Constants for Windows API calls
    Private Const GWL_WNDPROC As Short = (-4)

    'Variables for window hooking
    Private IsHooked As Boolean
    ''' <summary>
    ''' Previous window procedure returned when hooking. Every message is forwarded to it, and
    ''' Unhook puts it back; IsHooked guards both so this value is not overwritten by WindowProc
    ''' itself.
    ''' </summary>
    Dim lpPrevWndProc As Integer
#End Region
    ''' <summary>
    ''' True once a signature bitmap has been saved during the current approval. It is reset when
    ''' the terminal asks for a signature and passed to the slip printer.
    ''' </summary>
    Dim isSign As Boolean = False


    ''' <summary>
    ''' Reloads the member's subjects and rebuilds the four groups. A row with UncollectMoney above
    ''' zero yields a group A item for the period ending at EndDate. A row whose status is "A" also
    ''' yields a group B item for the month after EndDate, so one row can appear twice. CodeObject
    ''' carries the status and whether the item is an unpaid balance. Items are added without
    ''' setting Checked, so they start unchecked.
    ''' </summary>
    Private Sub fnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        Dim intColorNumber As Integer = -1
        ' Sum of every listed amount, unpaid plus next-month prices. For example, 30,000 unpaid
        ' and a 100,000 fee give 130,000; fnUpdateMoney later replaces it with the checked sum.
        Dim intPriceTotal As Integer = 0

        Me.Cursor = Cursors.WaitCursor
        dtDataTable = mdCommonFunction.fnGetExecProcSELECT(Me.Text, "SP_UP_MEMBER_SUBJECT_SELECT_FOR_PAY", _
            New System.Data.SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
            New System.Data.SqlClient.SqlParameter("@MemberIdx", intMemberIdx))

        Try
            ' Repainting is suspended while the list is rebuilt. EndUpdate sits in Finally so a
            ' failed row does not leave the list frozen.
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()


            ' Group keys A to D are what fnSave, the edit handler and the add buttons test. The
            ' captions read unpaid amount, next month's fee, other items and discount.
            lvListItem.Groups.Clear()
            lvListItem.Groups.Add("A", "미납금  ")
            lvListItem.Groups.Add("B", "다음달 수강료  ")
            lvListItem.Groups.Add("C", "기타 항목  ")
            lvListItem.Groups.Add("D", "할인  ")

            If dtDataTable.Rows.Count > 0 Then
                Dim Row As DataRow
                For Each Row In dtDataTable.Rows
                    ' Unpaid balance: the period runs from one day after the date one month before
                    ' EndDate, up to EndDate. An EndDate on the 31st therefore gives a start on
                    ' the 1st of the same month. CodeObject(1) True marks the item as unpaid for
                    ' @UncollectMoneyTF.
                    If Row("UncollectMoney") > 0 Then
                        With lvListItem.Items.Add(Row("Subject"), 0)
                            .UseItemStyleForSubItems = False
                            .Group = lvListItem.Groups("A")
                            ' Dates are joined with & in the current culture's short form and
                            ' parsed back with CType in fnSave and the edit handler, so the packed
                            ' string must be read under the same culture.
                            .Tag = New NControlLibrary3.CodeItems(Row("MemberSubjectIdx"), Row("Subject"), Row("UncollectMoney"), Row("PayDateTF") & "|" & CType(Row("EndDate"), Date).AddMonths(-1).AddDays(1) & "|" & CType(Row("EndDate"), Date) & "|" & Row("MonthlyDay"), New Object() {Row("SubjectStatus").ToString, True})
                            ' ColorNumber is an ARGB integer for the status text.
                            ' UseItemStyleForSubItems is False so per-cell colours show.
                            .SubItems.Add(Row("StatusText")).ForeColor = Color.FromArgb(CInt(Row("ColorNumber")))
                            ' The date cells stay blank for unpaid items but are still added and
                            ' named. This keeps column positions and sub-item keys the same as in
                            ' group B.
                            .SubItems.Add("").Name = "StartDate"
                            .SubItems.Add("").Name = "EndDate"
                            .SubItems.Add("").Name = "NextPayDate"
                            ' Both the Price column and the last column show the unpaid amount for
                            ' this group.
                            .SubItems.Add(NControlLibrary3.DF.fnFormatComma(Row("UncollectMoney"))).Name = "Price"
                            .SubItems.Add(NControlLibrary3.DF.fnFormatComma(Row("UncollectMoney"))).ForeColor = Color.Red
                            intPriceTotal += Row("UncollectMoney")

                            ' Status "B" marks an ended subject and switches the row to image 1.
                            If Row("SubjectStatus") = "B" Then
                                .ImageIndex = 1
                            End If
                        End With
                    End If
                    ' Next month's fee is offered only for status "A" subjects. Start is the day
                    ' after EndDate, end is EndDate plus one month, and CodeObject(1) is False so
                    ' the row is saved as a regular fee.
                    If Row("SubjectStatus").ToString = "A" Then
                        With lvListItem.Items.Add(Row("Subject"), 0)
                            .UseItemStyleForSubItems = False
                            .Group = lvListItem.Groups("B")
                            .Tag = New NControlLibrary3.CodeItems(Row("MemberSubjectIdx"), Row("Subject"), Row("Price"), Row("PayDateTF") & "|" & CType(Row("EndDate"), Date).AddDays(1) & "|" & CType(Row("EndDate"), Date).AddMonths(1) & "|" & Row("MonthlyDay"), New Object() {Row("SubjectStatus").ToString, False})
                            .SubItems.Add(Row("StatusText")).ForeColor = Color.FromArgb(CInt(Row("ColorNumber")))

                            .SubItems.Add(NControlLibrary3.DF.fnFormatDate(CType(Row("EndDate"), Date).AddDays(1))).Name = "StartDate"
                            .SubItems.Add(NControlLibrary3.DF.fnFormatDate(CType(Row("EndDate"), Date).AddMonths(1))).Name = "EndDate"

                            ' With PayDateTF set, the next pay date is the new end date; otherwise
                            ' the cell reads "every month, day N" from MonthlyDay.
                            If CType(Row("PayDateTF"), Boolean) Then
                                .SubItems.Add(NControlLibrary3.DF.fnFormatDate(CType(Row("EndDate"), Date).AddMonths(1))).Name = "NextPayDate"
                            Else
                                .SubItems.Add("매달 " & Row("MonthlyDay") & "일").Name = "NextPayDate"
                            End If


                            .SubItems.Add(NControlLibrary3.DF.fnFormatComma(Row("Price"))).Name = "Price"
                            ' The last column shows any balance still owed, red when above zero.
                            .SubItems.Add(NControlLibrary3.DF.fnFormatComma(Row("UncollectMoney"))).ForeColor = IIf(Row("UncollectMoney") > 0, Color.Red, Color.Black)
                            ' Only Price is added here, so a row with an unpaid balance
                            ' contributes both its balance (group A) and its fee (group B).
                            intPriceTotal += Row("Price")

                            If Row("SubjectStatus") = "B" Then
                                '종료 수업
                                .ImageIndex = 1

                                .SubItems("StartDate").Text = ""
                                .SubItems("EndDate").Text = ""
                                .SubItems("NextPayDate").Text = ""

                            End If
                        End With
                    End If
                Next

                ' Set only when rows exist, so an empty result leaves the previous total in place.
                txtTotal.SetMoneyValue = intPriceTotal
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvListItem.EndUpdate()

            Me.Cursor = Cursors.Default
        End Try


    End Sub

    Private Function fnSave() As Boolean
        Dim blnReturn As Boolean = False
        ' Overwritten by each call, so only the last row's result decides the outcome below. It
        ' stays 0 if nothing is checked or the first call throws.
        Dim intReturn As Integer = 0
        Dim CardName As String = String.Empty

        ' A card name is sent only for payment type "B"; otherwise it stays empty.
        If CType(DF.fnComboData(cboPaymentDiv), String) = "B" Then
            ' After a terminal approval, the card name comes from the approval reply rather than
            ' from the combo the user picked.
            If blnKsNetPaymentTF Then
                CardName = kdData.CardDbName
            Else
                CardName = cboCreditCard.Text
            End If
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            For Each Item As ListViewItem In lvPayment.CheckedItems
                Select Case Item.Group.Name
                    Case "A", "B"
                        ' CodeData3 fields are 0 = PayDateTF, 1 = start, 2 = end and 3 = monthly
                        ' day. This is the order written by fnUpdateList and by the edit handler.
                        intReturn = mdCommonFunction.fnGetExecProcScalar(Me.Text, "SP_UP_MEMBER_PAY_INSERT_TEST", _
                                                                        New System.Data.SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                                                        New System.Data.SqlClient.SqlParameter("@PayIdx", intIdx), _
                                                                        New System.Data.SqlClient.SqlParameter("@MemberIdx", intMemberIdx), _
                                                                        New System.Data.SqlClient.SqlParameter("@MemberSubjectIdx", NControlLibrary3.CodeItems.fnCtype(Item.Tag).CodeAString), _
                                                                        New System.Data.SqlClient.SqlParameter("@PayTitle", NControlLibrary3.CodeItems.fnCtype(Item.Tag).CodeData), _
                                                                        New System.Data.SqlClient.SqlParameter("@EtcMemo", Me.txtMemo.Text), _
                                                                        New System.Data.SqlClient.SqlParameter("@PayDate", Me.dtpDate.Value), _
                                                                        New System.Data.SqlClient.SqlParameter("@StartDate", CType(CType(Item.Tag, NControlLibrary3.CodeItems).CodeData3.Split("|")(1), Date)), _
                                                                        New System.Data.SqlClient.SqlParameter("@EndDate", CType(CType(Item.Tag, NControlLibrary3.CodeItems).CodeData3.Split("|")(2), Date)), _
                                                                        New System.Data.SqlClient.SqlParameter("@PayMoney", NControlLibrary3.CodeItems.fnCtype(Item.Tag).CodeData2), _
                                                                        New System.Data.SqlClient.SqlParameter("@PayDateTF", CType(Item.Tag, NControlLibrary3.CodeItems).CodeData3.Split("|")(0)), _
                                                                       New System.Data.SqlClient.SqlParameter("@PaymentDiv", DF.fnComboData(Me.cboPaymentDiv)), _
                                                                       New System.Data.SqlClient.SqlParameter("@MonthlyDay", CType(Item.Tag, NControlLibrary3.CodeItems).CodeData3.Split("|")(3)), _
                                                                       New System.Data.SqlClient.SqlParameter("@UncollectMoneyTF", NControlLibrary3.CodeItems.fnCtype(Item.Tag).CodeObject(1)), _
                                                                       New System.Data.SqlClient.SqlParameter("@CashReceipt", chkCashReceipt.Checked), _
                                                                       New System.Data.SqlClient.SqlParameter("@CardName", CardName))

                    ' Other items and discounts carry no period: their CodeData3 is empty, and
                    ' only amount, title and group key are sent. Discounts reach the procedure as
                    ' negative amounts.
                    Case "C", "D"
                        intReturn = mdCommonFunction.fnGetExecProcScalar(Me.Text, "SP_UP_MEMBER_PAY_ETC_INSERT", _
                                                                        New System.Data.SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                                                        New System.Data.SqlClient.SqlParameter("@PayIdx", intIdx), _
                                                                        New System.Data.SqlClient.SqlParameter("@PayDate", Me.dtpDate.Value), _
                                                                        New System.Data.SqlClient.SqlParameter("@PayMoney", NControlLibrary3.CodeItems.fnCtype(Item.Tag).CodeData2), _
                                                                        New System.Data.SqlClient.SqlParameter("@MemberIdx", intMemberIdx), _
                                                                        New System.Data.SqlClient.SqlParameter("@PayTitle", NControlLibrary3.CodeItems.fnCtype(Item.Tag).CodeData), _
                                                                        New System.Data.SqlClient.SqlParameter("@EtcMemo", Me.txtMemo.Text), _
                                                                        New System.Data.SqlClient.SqlParameter("@ItemDiv", Item.Group.Name), _
                                                                        New System.Data.SqlClient.SqlParameter("@PaymentDiv", DF.fnComboData(Me.cboPaymentDiv)), _
                                                                        New System.Data.SqlClient.SqlParameter("@CashReceipt", chkCashReceipt.Checked), _
                                                                        New System.Data.SqlClient.SqlParameter("@CardName", CardName))
                End Select
            Next

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try


        ' A positive result counts as success, zero as a silent failure, and any negative value is
        ' reported with the code as text.
        Select Case intReturn
            Case 0
            Case Is > 0
                blnReturn = True
                ' A receipt is published only after the save succeeded and only if the dialog
                ' supplied an identity number; Len gives 0 for an unset string. The published
                ' amount is txtTotal, which fnUpdateMoney fills with the checked non-negative
                ' amounts.
                If chkCashReceipt.Checked Then
                    If Len(crData.IdentityNumber) > 0 Then
                        crData.MemberIdx = intMemberIdx
                        crData.Price = txtTotal.MoneyValue
                        ' A failed publish only warns; the payment stays saved and the method
                        ' still returns True.
                        If Not FUNC_CASHTAX.fnPublishCashTax(crData) Then
                            MsgBox("국세청 인터넷 현금영수증 발행에 실패하였습니다.", MsgBoxStyle.Exclamation)
                        End If
                    End If

                End If
            Case Else
                fnErrorReport(Me.Text, "fnSave", CType(intReturn, String), "")
        End Select

        Return blnReturn
    End Function

    ''' <summary>
    ''' Recomputes the three money boxes from the checked rows, treating amounts below zero as
    ''' discounts. Checked rows of 100,000 and 30,000 plus a -13,000 discount give total 130,000,
    ''' discount -13,000 and payable 117,000.
    ''' </summary>
    Private Sub fnUpdateMoney()
        Dim intTotal As Integer = 0
        Dim intDiscountTotal As Integer = 0
        Try
            For Each Item As ListViewItem In lvPayment.CheckedItems
                ' CodeData2 is held as text and converted by VB's late-bound comparison and CType.
                If NControlLibrary3.CodeItems.fnCtype(Item.Tag).CodeData2 < 0 Then
                    intDiscountTotal += CType(NControlLibrary3.CodeItems.fnCtype(Item.Tag).CodeData2, Double)
                Else
                    intTotal += CType(NControlLibrary3.CodeItems.fnCtype(Item.Tag).CodeData2, Double)
                End If
            Next
            txtTotal.SetMoneyValue = intTotal
            txtPayPrice.SetMoneyValue = intTotal + intDiscountTotal
            txtDiscountPrice.SetMoneyValue = intDiscountTotal
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Blocks saving when the list is empty with a no-data message. Otherwise it defers to
    ''' vcValidListSelect in checked mode, labelled for tuition fees.
    ''' </summary>
    Private Function fnDataVelidate() As Boolean
        Dim blnReturn As Boolean = True
        If Me.lvPayment.Items.Count = 0 Then
            mdCommonFunction.fnMessageBox(DF.MessageType.MsgNoInformation, "수납가능한 자료가 없습니다.")
            Return False
        End If

        blnReturn = Me.lvPayment.vcValidListSelect(DF.ValidListItem.ltChecked, "수강료")
        If Not blnReturn Then Return False

        Return blnReturn
    End Function

    ''' <summary>
    ''' The member index must be set before Load, which reads it to fill the list. isInsert True
    ''' makes the work log record an insert.
    ''' </summary>
    Public Sub New(ByVal inMemberIdx As Integer)
        ' Windows Form 디자이너에 필요한 호출입니다.
        InitializeComponent()
        intMemberIdx = inMemberIdx

        isInsert = True
    End Sub


    ''' <summary>
    ''' Order matters here. The payment combo is filled and set while isFormLoadComplete is still
    ''' False, so the receipt handler ignores events raised meanwhile. Then the member panel and
    ''' list are filled. With the terminal enabled in settings, the serial port is configured and an
    ''' asynchronous session is opened against this window's handle.
    ''' </summary>
    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call fnSetComboPaymentDiv(Me.cboPaymentDiv, False)
            ' Selecting an entry raises SelectedIndexChanged, which sets the card and receipt
            ' controls for that payment type before the form shows.
            Me.cboPaymentDiv.SelectedIndex = 1
            isFormLoadComplete = True
            Me.UcMemberNamePanel1.SetMemberCode = intMemberIdx

            fnUpdateList(Me.lvPayment)

            ' Terminal setup has its own Try, so a terminal failure is reported without undoing
            ' the loaded list.
            Try
                If My.Settings.VARS_KSNET_USE_TF Then
                    If My.Settings.VARS_KSNET_MODEL Then
                        FUNC_KSNET.CATSerialPort(My.Settings.VARS_KSNET_PORT, My.Settings.VARS_KSNET_SPEED)
                        Dim hWnd As IntPtr = Me.Handle
                        ' Terminal data is delivered as window messages to the handle passed here,
                        ' which is why the form subclasses itself.
                        Dim RC As Integer = FUNC_KSNET.CATAsyncOpen(hWnd.ToInt32)
                        Select Case RC
                            ' Only a 0 result shows the card-ready label and hooks the window. Any
                            ' other code leaves the window unhooked, so terminal messages never
                            ' reach WindowProc.
                            Case 0 'SUCCESS
                                lblCreditAble.Visible = True
                                Me.Hook()
                            Case -1247
                            Case Else
                        End Select
                    End If
                End If
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            End Try

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Also handles the modify button, and exactly one row must be selected. Group C rows are
    ''' edited by reopening the other-item dialog and replacing the row. Every other row opens the
    ''' subject payment dialog and updates its Tag and cells in place. Both paths end with
    ''' fnUpdateMoney.
    ''' </summary>
    Private Sub lvPayment_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvPayment.DoubleClick, btnItemModify.Click
        If Not lvPayment.vcValidListSelect(DF.ValidListItem.ltSelect, "수업") Then Exit Sub

        If Me.lvPayment.SelectedItems(0).Group.Name = "C" Then


            '기타
            Try
                ' SubItems(5) is the Price cell, holding the comma-formatted amount shown in the
                ' list.
                Dim frmAdd As New frmPaymentEtcAdd(Me.lvPayment.SelectedItems(0).SubItems(0).Text, CType(Me.lvPayment.SelectedItems(0).SubItems(5).Text, Integer))
                If frmAdd.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        ' The old row is removed and a new one is added at the end of group C
                        ' instead of being edited in place. Checked is not set on the new row, so
                        ' it starts unchecked.
                        Me.lvPayment.SelectedItems(0).Remove()
                        Me.lvPayment.BeginUpdate()
                        With Me.lvPayment.Items.Add(frmAdd.fnGetPriceTitle, 2)
                            .UseItemStyleForSubItems = False
                            .Group = Me.lvPayment.Groups("C")
                            ' Same Tag layout as btnEtcAdd: id 0, title, price as text, no period,
                            ' and CodeObject {"", True}.
                            .Tag = New NControlLibrary3.CodeItems(CType(0, Integer), frmAdd.fnGetPriceTitle, CType(frmAdd.fnGetPrice, String), "", New Object() {"", True})
                            .SubItems.Add("")
                            .SubItems.Add("")
                            .SubItems.Add("")
                            .SubItems.Add("")
                            .SubItems.Add(NControlLibrary3.DF.fnFormatComma(frmAdd.fnGetPrice))
                            .SubItems.Add("")
                        End With
                    Catch ex As Exception
                        fnErrorReport(Me.Text, ex)
                    Finally
                        Me.lvPayment.EndUpdate()
                    End Try
                    fnUpdateMoney()
                End If
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            End Try
        Else
            '수업..

            Try
                With NControlLibrary3.CodeItems.fnCtype(lvPayment)
                    ' The dialog receives title, amount, start, end, PayDateTF and pay day, taken
                    ' from packed fields 1, 2, 0 and 3.
                    Dim frmModify As New frmMemberPayItem(CType(.CodeData, String), CType(.CodeData2, Integer), CType(.CodeData3.Split("|")(1), Date), CType(.CodeData3.Split("|")(2), Date), CType(.CodeData3.Split("|")(0), Boolean), CType(.CodeData3.Split("|")(3), Integer))
                    ' Rows whose status is not "A" get the subject panel disabled, so only the
                    ' amount can change.
                    If (CType(.CodeObject(0), Object).ToString <> "A") Then
                        frmModify.pnSubjectInfo.Enabled = False
                        mdCommonFunction.fnMessageBox(DF.MessageType.MsgNoInformation, "종료된 수업은 수납금액만 수정할 수 있습니다.")
                    End If

                    If frmModify.ShowDialog = Windows.Forms.DialogResult.OK Then
                        .CodeData2 = CStr(frmModify.fnGetPrice)
                        ' Rebuilt in the same PayDateTF|start|end|day order that fnSave splits.
                        .CodeData3 = CType(frmModify.fnGetDateTF, String) & "|" & CType(frmModify.fnGetStart, String) & "|" & CType(frmModify.fnGetEnd, String) & "|" & CType(frmModify.fnGetPayDay, String)

                        Me.lvPayment.SelectedItems(0).SubItems("StartDate").Text = NControlLibrary3.DF.fnFormatDate(frmModify.fnGetStart)
                        ' Sub-item keys match without regard to case, so "Enddate" and
                        ' "nextpaydate" find the cells named in fnUpdateList.
                        Me.lvPayment.SelectedItems(0).SubItems("Enddate").Text = NControlLibrary3.DF.fnFormatDate(frmModify.fnGetEnd)

                        If frmModify.fnGetDateTF Then
                            ' With PayDateTF set, the next pay date equals the new end date,
                            ' matching fnUpdateList.
                            Me.lvPayment.SelectedItems(0).SubItems("nextpaydate").Text = NControlLibrary3.DF.fnFormatDate(frmModify.fnGetEnd)
                        Else
                            Me.lvPayment.SelectedItems(0).SubItems("nextpaydate").Text = "매달 " & frmModify.fnGetPayDay & "일"
                        End If

                        Me.lvPayment.SelectedItems(0).SubItems("Price").Text = NControlLibrary3.DF.fnFormatComma(frmModify.fnGetPrice)

                        fnUpdateMoney()

                    End If
                End With

            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Keeps the money boxes in step whenever the checked count changes.
    ''' </summary>
    Private Sub lvPayment_CheckedCountChange(ByVal CheckedCount As Integer) Handles lvPayment.CheckedCountChange
        fnUpdateMoney()
    End Sub

    ''' <summary>
    ''' Type "A" shows the cash-receipt option and hides the card list. Any other type reloads the
    ''' card list, then clears and hides the receipt option so fnSave sends the receipt flag as
    ''' False.
    ''' </summary>
    Private Sub cboPaymentDiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPaymentDiv.SelectedIndexChanged
        Select Case CType(DF.fnComboData(cboPaymentDiv), String)
            Case "A"

                Me.cboCreditCard.Visible = False
                Me.chkCashReceipt.Visible = True
                Me.chkCashReceipt.Enabled = True
            Case Else
                cboCreditCard.Items.Clear()
                fnSetAutoComboCompanyCreditCard(cboCreditCard, False)
                Me.cboCreditCard.Visible = True
                Me.cboCreditCard.Enabled = True

                ' Unchecking here raises the receipt handler, which acts only when the box becomes
                ' checked.
                Me.chkCashReceipt.Checked = False
                Me.chkCashReceipt.Visible = False
                Me.chkCashReceipt.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Acts only after load, and only when the box becomes checked with the terminal enabled. In
    ''' the receipt-dialog mode it copies the identity number and approval date and time into crData
    ''' and shows the number. It also locks the payment type so the receipt stays tied to a cash
    ''' payment. If the dialog is cancelled, the box stays checked and crData keeps its previous
    ''' contents.
    ''' </summary>
    Private Sub chkCashReceipt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCashReceipt.CheckedChanged

        ' Skips events raised while the form loads and while fnInitCashReceiptData sets the box
        ' from code.
        If Not isFormLoadComplete Then Exit Sub

        If chkCashReceipt.Checked Then
            If My.Settings.VARS_KSNET_USE_TF Then
                If FUNC_KSNET.VARS_KSNET_CASHRECEIPT_TYPE Then
                    '현금영수증 발행 창
                    Dim frmShow As New frmCashReceiptAdd(intMemberIdx)
                    If frmShow.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Me.txtCashReceiptNum.Visible = True
                        Me.txtCashReceiptNum.Text = frmShow.fnGetIdentityNumber
                        crData.IdentityNumber = frmShow.fnGetIdentityNumber
                        crData.AccountDate = frmShow.fnGetAccountDate
                        crData.AccountTime = frmShow.fnGetAccountTime
                        crData.SendSmsTF = False
                        crData.OriginalNum = String.Empty
                        crData.OriginalDate = String.Empty
                        cboPaymentDiv.Enabled = False
                    End If
                Else
                    If My.Settings.VARS_KSNET_MODEL Then


                    End If

                End If
            End If
        End If
    End Sub

    Private Sub fnInitCashReceiptData()
        Me.txtCashReceiptNum.Visible = False
        Me.txtCashReceiptNum.Text = String.Empty
        crData.IdentityNumber = String.Empty
        crData.AccountDate = String.Empty
        crData.AccountTime = String.Empty
        crData.SendSmsTF = False
        Me.cboPaymentDiv.Enabled = True

        If VAR_CASHRECEIPT_USE_TF Then
            ' Lowered around the assignment so that checking the box here does not reopen the
            ' receipt dialog.
            isFormLoadComplete = False

            If MsgBox("국세청 인터넷 현금영수증 발급을 취소하였습니다." & Chr(13) & Chr(10) & "현금영수증을 발급한것으로 표시를 하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Me.chkCashReceipt.Checked = True
            Else
                Me.chkCashReceipt.Checked = False
            End If
            isFormLoadComplete = True
        End If

    End Sub

    ''' <summary>
    ''' The button stays disabled for the whole handler to stop a double submit. With the terminal
    ''' enabled, a card payment or a cash payment with a receipt only starts a terminal request, and
    ''' saving waits for KsNetProcess. All other cases save at once, show a notice, log the total
    ''' and close the dialog with OK.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        btnOK.Enabled = False
        '수납데이터 체크
        If Not fnDataVelidate() Then
            btnOK.Enabled = True
            Exit Sub
        End If

        If My.Settings.VARS_KSNET_USE_TF Then
            If My.Settings.VARS_KSNET_MODEL Then
                '카드처리
                If CType(DF.fnComboData(Me.cboPaymentDiv), String) = "B" OrElse chkCashReceipt.Checked Then
                    ' Returns right away. The button is re-enabled below and disabled again when
                    ' the terminal reports that approval has begun.
                    Me.KsNet_Payment()
                Else
                    If fnSave() Then
                        DF.fnShowMsg("수납처리가 완료 되었습니다.")
                        '임시로 추가함.
                        FUNC_REPORT.fnAddWorking(Me.Text, IIf(isInsert, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update), "수강료:" & NControlLibrary3.DF.fnFormatComma(txtTotal.MoneyValue) & "원")
                        Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    End If
                End If
            Else
                If fnSave() Then
                    DF.fnShowMsg("수납처리가 완료 되었습니다.")
                    '임시로 추가함.
                    FUNC_REPORT.fnAddWorking(Me.Text, IIf(isInsert, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update), "수강료:" & NControlLibrary3.DF.fnFormatComma(txtTotal.MoneyValue) & "원")
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            End If
        Else
            If fnSave() Then
                DF.fnShowMsg("수납처리가 완료 되었습니다.")
                '임시로 추가함.
                FUNC_REPORT.fnAddWorking(Me.Text, IIf(isInsert, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update), "수강료:" & NControlLibrary3.DF.fnFormatComma(txtTotal.MoneyValue) & "원")
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End If

        btnOK.Enabled = True
    End Sub

    ''' <summary>
    ''' Adds a checked other-charge row in group C with the dialog's title and amount, then
    ''' recomputes the totals. fnUpdateMoney sits in Finally, so the totals refresh even if building
    ''' the row fails.
    ''' </summary>
    Private Sub btnEtcAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEtcAdd.Click
        Try
            Dim frmAdd As New frmPaymentEtcAdd
            If frmAdd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    lvPayment.BeginUpdate()
                    With Me.lvPayment.Items.Add(frmAdd.fnGetPriceTitle, 2)
                        .UseItemStyleForSubItems = False
                        .Group = Me.lvPayment.Groups("C")
                        ' CodeData3 is empty because group C rows go to the other-items procedure,
                        ' which needs no period.
                        .Tag = New NControlLibrary3.CodeItems(CType(0, Integer), frmAdd.fnGetPriceTitle, CType(frmAdd.fnGetPrice, String), "", New Object() {"", True})
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add(NControlLibrary3.DF.fnFormatComma(frmAdd.fnGetPrice))
                        .SubItems.Add("")
                        .Checked = True
                    End With
                Catch ex As Exception
                    fnErrorReport(Me.Text, ex)
                Finally
                    lvPayment.EndUpdate()
                    fnUpdateMoney()
                End Try
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Needs a non-zero total first, because the discount is computed from it. The dialog's
    ''' discount for the current total is stored negated, so fnUpdateMoney counts it as a discount.
    ''' For example, a 100,000 total with a 10,000 discount adds -10,000, and payable becomes
    ''' 90,000. txtTotal excludes negative rows, so a second discount is also computed on the
    ''' undiscounted total.
    ''' </summary>
    Private Sub btnAllDiscount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAllDiscount.Click
        If CType(txtTotal.MoneyValue, Double) = 0 Then MsgBox("납부할 금액이 0원 입니다. 항목을 선택하여 주세요.", MsgBoxStyle.Exclamation) : Exit Sub

        Try
            Dim frmAdd As New frmMemberPayDiscountSelect
            If frmAdd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    lvPayment.BeginUpdate()
                    With Me.lvPayment.Items.Add(frmAdd.fnGetDiscountProgram, 2)
                        .UseItemStyleForSubItems = False
                        .Group = Me.lvPayment.Groups("D")
                        .Tag = New NControlLibrary3.CodeItems(CType(0, Integer), frmAdd.fnGetDiscountProgram, CType(frmAdd.fnGetDiscountPrice(txtTotal.MoneyValue) * -1, String), "", New Object() {"", True})
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add(NControlLibrary3.DF.fnFormatComma(frmAdd.fnGetDiscountPrice(txtTotal.MoneyValue) * -1)).ForeColor = Color.Blue
                        .SubItems.Add("")
                        .Checked = True
                    End With
                Catch ex As Exception
                    fnErrorReport(Me.Text, ex)
                Finally
                    lvPayment.EndUpdate()
                    fnUpdateMoney()
                End Try
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

#Region "KSNet_Payment 부분"

    ''' <summary>
    ''' Only starts the terminal transaction by sending command 5. The outcome arrives later as
    ''' window messages handled by WindowProc and KsNetProcess.
    ''' </summary>
    Private Sub KsNet_Payment()
        Try
            FUNC_KSNET.WriteToCAT(5)

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try


    End Sub

#Region "Hook, UnHook, Callback and Window Procedure"
    ''' <summary>
    ''' Subclasses the form: SetWindow installs WindowProc as the window procedure and returns the
    ''' previous one. The delegate is held in tempdwNewLong rather than in a local variable, so it
    ''' stays referenced while native code calls it.
    ''' </summary>
    Public Sub Hook()
        'Module for hooking a window
        If IsHooked Then Exit Sub
        ' The IsHooked check above prevents a second hook from recording WindowProc as its own
        ' predecessor.
        tempdwNewLong = AddressOf WindowProc
        lpPrevWndProc = SetWindow(Me.Handle.ToInt32, GWL_WNDPROC, tempdwNewLong)
        IsHooked = True
    End Sub

    ''' <summary>
    ''' Restores the saved procedure. It must run while the handle still exists, which is why
    ''' FormClosing calls it.
    ''' </summary>
    Public Sub Unhook()
        'Module for unhooking a window
        Dim lReturnValue As Integer
        If Not IsHooked Then Exit Sub
        lReturnValue = SetWindow(Me.Handle.ToInt32, GWL_WNDPROC, lpPrevWndProc)
        IsHooked = False
    End Sub

    ''' <summary>
    ''' Receives every message while hooked. For the two terminal messages, wParam is the byte count
    ''' and lParam the address of the data, which is copied into a managed array before KsNetProcess
    ''' runs. Every message is then passed to the saved procedure, so the form keeps its normal
    ''' behaviour.
    ''' </summary>
    Public Function WindowProc(ByVal hw As Integer, ByVal uMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        'Module for the Window procedure
        Dim length As Integer
        Dim readData() As Byte = Nothing

        If uMsg = WM_KSNET_SYSTEM_ATTACH Or uMsg = WM_KSNET_CAT_ATTACH Then
            'read data
            length = wParam
            If length >= 0 Then
                ' A zero length gives an empty array; a null address leaves a zero-filled array of
                ' the given length.
                ReDim readData(length - 1)
                If lParam <> 0 Then
                    Marshal.Copy(New IntPtr(lParam), readData, 0, wParam)
                End If
            End If
            'process
            KsNetProcess(uMsg, length, readData)
        End If


        WindowProc = CallWindow(lpPrevWndProc, hw, uMsg, wParam, lParam)
    End Function
#End Region

    ''' <summary>
    ''' Handles one terminal message, where the packet length selects the meaning. Six bytes with
    ''' the signature marker carry pad size, eight bytes carry a status byte at index 5 that drives
    ''' the on-screen steps, and longer packets are the approval reply. Any case that leaves
    ''' bReturnValue False unlocks the form and hides the payment panel. True leaves the current UI
    ''' state as it is.
    ''' </summary>
    Public Sub KsNetProcess(ByVal uMsg As Integer, ByVal readLength As Integer, ByRef readData() As Byte)
        Dim bReturn As Boolean = True

        Try
            Dim stage As Byte
            Dim bReturnValue As Boolean = True
            Dim x, y As Integer
            Select Case uMsg
                Case WM_KSNET_SYSTEM_ATTACH
                Case WM_KSNET_CAT_ATTACH
                    Dim strPaymentType As String = String.Empty

                    ' The terminal's pad dimensions are forwarded to the signature control.
                    If readLength = 6 And readData(1) = 177 Then
                        'terminal size
                        x = readData(2)
                        y = readData(3)
                        UcKsNet_Sign1.AddSignXY(x, y)
                    ElseIf readLength = 8 Then
                        '1. 단말기상태
                        stage = CType(readData(5), Byte)

                        ' Each status value is one step of the terminal dialogue.
                        Select Case (stage)
                            Case FN_WORKING_CANCEL
                                '결제취소
                                MsgBox("결제가 취소되었습니다. 다시 결제를 진행하세요.", MsgBoxStyle.Exclamation)
                                bReturnValue = False
                            ' Approval beginning: lists, details and buttons are locked while the
                            ' request is outstanding. The request uses "a1" for payment type "B"
                            ' and "c1" otherwise, along with the payable amount after discounts
                            ' and the receipt identity number.
                            Case FN_IC_CONFIRM
                                '승인 중.
                                pnlPayList.Enabled = False
                                pnlPayInfo.Enabled = False
                                btnOK.Enabled = False
                                btnCancel.Enabled = False
                                pnlKsNetPayment.Visible = True
                                Select Case DF.fnComboData(cboPaymentDiv)
                                    Case "B"
                                        strPaymentType = "a1"
                                    Case Else
                                        strPaymentType = "c1"
                                End Select

                                ' If the request cannot be written, the form is unlocked here.
                                ' bReturnValue remains True, so the shared unlock below does not
                                ' run again.
                                If Not FUNC_KSNET.KsNetWrite(kdData, strPaymentType, intMemberIdx, txtPayPrice.MoneyValue, crData.IdentityNumber, "", 0, "      ") Then
                                    pnlPayList.Enabled = True
                                    pnlPayInfo.Enabled = True
                                    btnOK.Enabled = True
                                    btnCancel.Enabled = True
                                    pnlKsNetPayment.Visible = False
                                End If

                                bReturnValue = True
                            Case FN_IC_PICKUP
                                MsgBox("신용카드 단말기에 IC카드를 제거후 진행하세요.", MsgBoxStyle.Exclamation)
                                bReturnValue = False
                            Case FN_WAIT_CARD
                                txtKsNetNotice.Text = "잠시만 기다리세요."
                            Case FN_CARD_READ
                                Select Case DF.fnComboData(cboPaymentDiv)
                                    Case "B"
                                        txtKsNetNotice.Text = "신용카드 단말기에서 결제를 진행하세요."
                                    Case Else
                                        txtKsNetNotice.Text = "잠시만 기다리세요."
                                End Select

                            Case FN_INPUT_HALBU
                            Case FN_SELECT_HALBU
                            Case FN_SELECT_COMPLETE
                            Case FN_INPUT_PASSWORD
                            Case FN_INPUT_BIRTH
                            Case FN_WAIT_SIGN
                                txtKsNetNotice.Text = "고객에게 사인을 요청하세요!"
                                Me.isSign = False

                                ' The panel grows to show the signature pad and shrinks back to
                                ' its compact height once the signature is captured.
                                pnlKsNetPayment.Size = New Size(340, 196)
                                pnlSign.Visible = True
                            Case FN_GETSIGN_CONTINUE

                                ' Saves the signature bitmap under the application folder; isSign
                                ' then tells the slip printer that a signature exists.
                                Me.UcKsNet_Sign1.SaveTo1BitBitmap(Application.StartupPath & "\TempImg\Sign.bmp")
                                Me.isSign = True
                                pnlKsNetPayment.Size = New Size(340, 52)
                                pnlSign.Visible = False
                            ' Fallback, key, server, timeout and other failures all unlock the
                            ' form for another try.
                            Case FN_WORKING_FALLBACK
                                bReturnValue = False
                            Case RF_NO_KEY
                                bReturnValue = False
                            Case RF_ANOTHER_SERVER
                                bReturnValue = False
                            Case RF_TIMEOUT, RF_OTHER_FAIL
                                bReturnValue = False
                            Case RF_REQUESTCODE_COMPLETE
                                '처리중.
                            Case FN_UI_WAIT, FN_WAIT_ANOTHERKEY, FN_UI_COMPLETE
                                '아무런 작업하지 않음..
                            Case Else
                                bReturnValue = False
                        End Select
                    ElseIf readLength > 8 Then
                        '2.승인데이터수신후 처리.

                        If (readData(5) = 90 Or readData(5) = 122) Then '"Z", "z" 거래 완료 이후.
                        Else
                            WriteToCAT(48) '서명 완료 전송
                        End If

                        ' The raw reply is decoded with code page 949 and parsed into kdData; the
                        ' parse result selects the branch below.
                        bReturn = KsNet_Payment_Result(System.Text.Encoding.GetEncoding(949).GetString(readData), kdData)


                        ' A failed card payment saves nothing and unlocks the screen. A failed
                        ' cash-receipt approval clears the receipt data and then saves the payment
                        ' without a receipt number.
                        If bReturn = False Then
                            'IC카드 및 RF카드 승인실패 이후 수기결제로 진행
                            Select Case DF.fnComboData(cboPaymentDiv)
                                ' A card failure unlocks the form through bReturnValue and saves
                                ' nothing.
                                Case "B"
                                    bReturnValue = False
                                Case Else
                                    '승인 실패
                                    fnInitCashReceiptData()

                                    If fnSave() Then
                                        DF.fnShowMsg("수납처리가 완료 되었습니다.")
                                        '임시로 추가함.
                                        FUNC_REPORT.fnAddWorking(Me.Text, IIf(isInsert, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update), "수강료:" & NControlLibrary3.DF.fnFormatComma(txtTotal.MoneyValue) & "원")
                                        Me.DialogResult = System.Windows.Forms.DialogResult.OK
                                    End If
                            End Select
                        ElseIf bReturn = True Then
                            ' Set before fnSave so the saved card name comes from the approval
                            ' rather than from the combo.
                            blnKsNetPaymentTF = True
                            '승인 성공
                            Call FUNC_KSNET.KsNetPrint(lvPayment, UcMemberNamePanel1.fnGetClassNum, UcMemberNamePanel1.fnGetMemberName, txtTotal.MoneyValue, txtDiscountPrice.MoneyValue, txtPayPrice.MoneyValue, kdData, isSign)
                            If fnSave() Then
                                DF.fnShowMsg("수납처리가 완료 되었습니다.")
                                '임시로 추가함.
                                FUNC_REPORT.fnAddWorking(Me.Text, IIf(isInsert, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update), "수강료:" & NControlLibrary3.DF.fnFormatComma(txtTotal.MoneyValue) & "원")
                                ' Closing with OK ends the dialog; bReturnValue stays True, so the
                                ' locked controls are not restored first.
                                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                            End If
                        End If


                    Else
                        ' Any other packet length counts as a failure and unlocks the form.
                        bReturnValue = False
                    End If

            End Select

            ' Shared exit: False re-enables the locked panels and buttons and hides the payment
            ' panel.
            If bReturnValue = False Then
                pnlPayList.Enabled = True
                pnlPayInfo.Enabled = True
                btnOK.Enabled = True
                btnCancel.Enabled = True
                pnlKsNetPayment.Visible = False
                Exit Sub
            ElseIf bReturnValue = True Then

                Exit Sub
            End If
        Catch ex As Exception
            fnErrorReport("unKsNet_Sign::SaveTo1BitBitmap", ex)
        End Try

    End Sub


#End Region


    ''' <summary>
    ''' Closes the terminal session. Then, when the terminal is configured, it restores the original
    ''' window procedure while the handle still exists; Unhook does nothing if the window was never
    ''' hooked.
    ''' </summary>
    Private Sub frmMemberPay_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            FUNC_KSNET.CATAsyncClose()
            If My.Settings.VARS_KSNET_USE_TF Then
                If My.Settings.VARS_KSNET_MODEL Then
                    Unhook()
                End If
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try


    End Sub

End Class
