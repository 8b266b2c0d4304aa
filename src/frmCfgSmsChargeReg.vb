' Dialog for creating or reopening an SMS charge request: the user builds a charge amount, picks
' one of four payment methods and submits. On load, a nonzero index from the constructor switches
' it into edit mode, and lfnUpdateInfo fills and possibly locks the controls. On OK,
' lfnDataVelidate checks the input and lfnSave stores it through a stored procedure. The method
' then either opens a payment web page or sends a bank account SMS. Shared state (intIdx,
' isInsert, strPayWay, intSmsGoodsIdx) links these steps, so save must run before the payment
' branch reads intIdx and strPayWay.
Imports NControlLibrary3

Public Class frmCfgSmsChargeReg
    Inherits frm1ShowDialogParent

    ''' <summary>
    ''' Set from the loaded record; if either this or isChargeTF is True, lfnUpdateInfo locks every
    ''' editable control and the OK button.
    ''' </summary>
    Private isPayedTF As Boolean = False
    Private isChargeTF As Boolean = False
    ''' <summary>
    ''' A value of 0 makes lfnDataVelidate reject the request; it starts at 1 and is only replaced
    ''' by the loaded record.
    ''' </summary>
    Private intSmsGoodsIdx As Integer = 1
    ''' <summary>
    ''' One-letter payment method code matching the PayMethodDiv column: A credit, B SelBank, C
    ''' Online, E SelMobile; lfnSave refreshes it from the radios and btnOK branches on it.
    ''' </summary>
    Private strPayWay As String = "A"

#Region " 초기화 "

    ''' <summary>
    ''' Reads the record for intIdx into dtDataTable and copies its columns into the controls. If
    ''' the row has already been paid or charged, it disables editing so the request cannot be
    ''' resubmitted.
    ''' </summary>
    Private Sub lfnUpdateInfo()

        Dim dr As DataRow
        Try
            Me.Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_SmsCharge_SELECT_FOR_Modify"
            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@SmsChargeIdx", SqlDbType.Int).Value = intIdx
            End With
            da.SelectCommand = cmdSQL
            ' Clearing first keeps rows from an earlier fill from being mixed into this result.
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Try
            If dtDataTable.Rows.Count > 0 Then
                ' Every row overwrites the same controls, so with several rows the last one wins.
                For Each dr In dtDataTable.Rows
                    txtChargePrice.SetMoneyValue = CStr(dr("ChargePoint"))
                    txtPaymentPrice.SetMoneyValue = CStr(dr("PriceTotal"))
                    rdoPayDivCredit.Checked = (dr("PayMethodDiv") = "A")
                    rdoPayDivSelBank.Checked = (dr("PayMethodDiv") = "B")
                    rdoPayDivOnline.Checked = (dr("PayMethodDiv") = "C")
                    rdoPayDivSelMobile.Checked = (dr("PayMethodDiv") = "E")
                    txtName.Text = dr("PayName").ToString
                    txtJumin.fnSetJuminValue = dr("Jumin").ToString
                    DF.fnSetComboIdx(cboBank, CStr(dr("BankAccountIdx")))
                    isPayedTF = CBool(dr("PayedTF"))
                    isChargeTF = CBool(dr("ChargeTF"))
                    intSmsGoodsIdx = CInt(dr("SmsGoodsIdx"))
                    lvSms.Enabled = Not isPayedTF And Not isChargeTF
                    pnPayWay.Enabled = Not isPayedTF And Not isChargeTF
                    pnJumin.Enabled = Not isPayedTF And Not isChargeTF
                    txtName.Enabled = Not isPayedTF And Not isChargeTF
                    pnBank.Enabled = Not isPayedTF And Not isChargeTF
                    btnOK.Enabled = Not isPayedTF And Not isChargeTF
                Next
            Else
                ' An empty result only logs an error; the controls keep their defaults and stay
                ' enabled.
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, CStr(intIdx), "결과 없음")
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Saves the request and returns True only when the procedure returns a positive index, which
    ''' then replaces intIdx. A result of 0 fails silently. A negative result is logged, and an
    ''' exception leaves NewIdx at 0 after being reported.
    ''' </summary>
    Private Function lfnSave() As Boolean
        Dim NewIdx As Integer
        Dim Result As Boolean = False
        NewIdx = 0

        Try
            Me.Cursor = Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_SmsCharge_INSERT"

            ' If no radio is checked, strPayWay keeps its previous value, initially "A".
            If rdoPayDivCredit.Checked Then
                strPayWay = "A"
            End If
            If rdoPayDivSelBank.Checked Then
                strPayWay = "B"
            End If
            If rdoPayDivOnline.Checked Then
                strPayWay = "C"
            End If
            If rdoPayDivSelMobile.Checked Then
                strPayWay = "E"
            End If
            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@SmsChargeidx", SqlDbType.Int).Value = intIdx
                .Add("@SmsGoodsIdx", SqlDbType.Int).Value = intSmsGoodsIdx
                .Add("@PayMethodDiv", SqlDbType.VarChar).Value = strPayWay
                .Add("@CreditNum", SqlDbType.VarChar).Value = ""
                .Add("@Jumin", SqlDbType.VarChar).Value = txtJumin.fnGetJuminValue14
                ' The payment and charge amounts are sent separately; the quick-add buttons keep
                ' payment at charge × 1.1.
                .Add("@PriceTotal", SqlDbType.Int).Value = txtPaymentPrice.MoneyValue
                .Add("@ChargePoint", SqlDbType.Int).Value = txtChargePrice.MoneyValue
                .Add("@BankAccountIdx", SqlDbType.Int).Value = DF.fnComboData(cboBank)
                .Add("@PayName", SqlDbType.VarChar).Value = txtName.Text
            End With
            ' The connection is opened only around ExecuteScalar and closed in Finally even when
            ' the call throws.
            strConn.Open()
            NewIdx = CInt(cmdSQL.ExecuteScalar)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        Select Case NewIdx
            Case Is > 0
                Result = True
                intIdx = NewIdx
            Case 0
            Case Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, CStr(NewIdx), "")
        End Select

        Return Result

    End Function

    ''' <summary>
    ''' Checks run in order and stop at the first failure, with a message box and focus on the
    ''' offending field.
    ''' </summary>
    Private Function lfnDataVelidate() As Boolean
        Dim Result As Boolean = True

        If intSmsGoodsIdx = 0 Then
            fnMessageBox(DF.MessageType.Action, "상품을 선택하세요.")
            Return False
        End If

        ' Credit, mobile and SelBank need at least 10000. Online only meets the general 1000
        ' floor, so 5000 passes with Online but fails with credit.
        If rdoPayDivCredit.Checked OrElse rdoPayDivSelMobile.Checked OrElse rdoPayDivSelBank.Checked Then
            If txtChargePrice.MoneyValue < 10000 Then
                fnMessageBox(DF.MessageType.Action, "전자결제(신용카드, 실시간 자동이체, 휴대전화)시 최소 결제 금액은 10,000원입니다.")
                txtChargePrice.Focus()
                Return False
            End If
        End If

        If txtChargePrice.MoneyValue < 1000 Then
            fnMessageBox(DF.MessageType.Action, "최소 충전 금액은 1,000원입니다.")
            txtChargePrice.Focus()
            Return False
        End If

        Result = DF.fnValidTextBox(txtChargePrice, "상품")
        If Result = False Then Return False

        ' SelBank also needs a payer name and a valid resident number from txtJumin; Online and
        ' SelMobile need only the name, and credit needs neither.
        If rdoPayDivSelBank.Checked Then
            Result = DF.fnValidTextBox(txtName, "입금자명")
            If Result = False Then Return False
            Result = txtJumin.fnGetValidNumberTF
            If Result = False Then
                fnMessageBox(DF.MessageType.Action, "주민등록번호를 확인해주세요.(법인통장은 실시간계좌이체가 불가능합니다.)")
                Return False
            End If
        End If
        If rdoPayDivOnline.Checked Then
            Result = DF.fnValidTextBox(txtName, "입금자명")
            If Result = False Then Return False
        End If
        If rdoPayDivSelMobile.Checked Then
            Result = DF.fnValidTextBox(txtName, "입금자명")
            If Result = False Then Return False
        End If

        Return Result
    End Function

    ''' <summary>
    ''' Index 0 means a new request; any other index reopens that record for editing.
    ''' </summary>
    Public Sub New()
        Me.New(0)
    End Sub
    Public Sub New(ByVal inIdx As Integer)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        intIdx = inIdx
        isInsert = (inIdx = 0)
    End Sub

    ''' <summary>
    ''' Fills the user fields, remaining SMS balance and bank list before loading the record, so the
    ''' stored BankAccountIdx can be selected in an already filled combo.
    ''' </summary>
    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtUserID.Text = VAR_USER_ID
            txtName.Text = VAR_USER_NAME
            txtSmsMoney.Text = mdCommonFunction.fnGetReimaindSms
            mdCommonFunction.fnSetComboTalnemexBackAccout(cboBank, False)
            isFormLoadComplete = True
            If isInsert = False Then
                lfnUpdateInfo()
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' One handler serves all four radios. The bank panel shows for the radio tagged "C" and the
    ''' resident number panel for the one tagged "B", judged by the Tag of whichever radio raised
    ''' the event.
    ''' </summary>
    Private Sub rdoWayCard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPayDivCredit.CheckedChanged, rdoPayDivSelMobile.CheckedChanged, rdoPayDivSelBank.CheckedChanged, rdoPayDivOnline.CheckedChanged
        pnBank.Visible = (sender.tag = "C")
        pnJumin.Visible = (sender.tag = "B")
    End Sub

    Private Sub cboBank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBank.SelectedIndexChanged
        If cboBank.SelectedIndex < 0 Then Exit Sub
        ' The label holds the selected item's second data value, which btnOK puts into the SMS
        ' text for the "C" method.
        lblNgramBank.Text = CStr(DF.fnComboData2(cboBank))
    End Sub


    Private Sub btn10Man_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn10Man.Click
        txtChargePrice.SetMoneyValue = CStr(txtChargePrice.MoneyValue + 100000)
        ' Payment is recomputed from the new charge; for example, 0 + 100000 gives charge 100000
        ' and payment 110000.
        txtPaymentPrice.SetMoneyValue = CStr(txtChargePrice.MoneyValue * 1.1)
    End Sub

    Private Sub btn1Man_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1Man.Click
        txtChargePrice.SetMoneyValue = CStr(txtChargePrice.MoneyValue + 10000)
        ' For example, 20000 + 10000 gives charge 30000 and payment 33000.
        txtPaymentPrice.SetMoneyValue = CStr(txtChargePrice.MoneyValue * 1.1)
    End Sub

    Private Sub btn1Chun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1Chun.Click
        txtChargePrice.SetMoneyValue = CStr(txtChargePrice.MoneyValue + 1000)
        ' For example, 0 + 1000 gives charge 1000 and payment 1100.
        txtPaymentPrice.SetMoneyValue = CStr(txtChargePrice.MoneyValue * 1.1)
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        txtChargePrice.SetMoneyValue = CStr(0)
        txtPaymentPrice.SetMoneyValue = CStr(0)
    End Sub

    ''' <summary>
    ''' Picks a notice text by charge tier: 30000–59999, 60000–89999 and 90000 or more each get
    ''' their own line, and anything below 30000 clears it.
    ''' </summary>
    Private Sub Update_BillingDate()
        If txtChargePrice.MoneyValue >= 30000 AndAlso txtChargePrice.MoneyValue < 60000 Then
            txtBillingDate.Text = "※ 1개월 무료 이용"
        ElseIf txtChargePrice.MoneyValue >= 60000 AndAlso txtChargePrice.MoneyValue < 90000 Then
            txtBillingDate.Text = "※ 2개월 무료 이용"
        ElseIf txtChargePrice.MoneyValue >= 90000 Then
            txtBillingDate.Text = "※ 3개월 무료 이용"
        Else
            txtBillingDate.Text = String.Empty
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim Result As Boolean
        Dim url As String = ""
        Dim tmpstr As String = ""

        ' Guest sessions get a message and never reach validation or save.
        If VAR_IS_GUEST Then
            fnMessageBox(DF.MessageType.NotUsed, "")
            Exit Sub
        End If

        ' The button stays disabled while validating and saving, so a second click cannot start
        ' another save; it is re-enabled on every exit path.
        btnOK.Enabled = False
        Result = lfnDataVelidate()
        If Result = False Then
            btnOK.Enabled = True
            Exit Sub
        End If

        If lfnSave() Then
            ' strPayWay here is the value lfnSave just derived from the radios, and intIdx now
            ' holds the saved index used in the payment page address.
            Select Case strPayWay
                Case "A", "B", "E"

                    ' Maps the stored method to the payment page's code: A to C, B to O and E to
                    ' P.
                    Select Case strPayWay
                        Case "A"
                            tmpstr = "C"
                        Case "B"
                            tmpstr = "O"
                        Case "E"
                            tmpstr = "P"
                    End Select
                    url = "http://pay.service.example/Service/PG/PayReq.asp?AdminCode=" & VAR_COMPANY_KEY & "&Idx=" & intIdx & "&PayDiv=H&PayMethod=" & tmpstr
                    DF.fnViewWebPage(url)

                Case "C"
                    ' The account notice SMS is sent only for a new request, not when an existing
                    ' one is resaved.
                    If isInsert Then
                        DF.fnSmsSend_Ngram(strConn, VAR_COMPANY_KEY, VAR_USER_MOBILE, "0000-0000", "[알림]SMS충전신청 입금계좌안내 " & cboBank.Text & " " & lblNgramBank.Text & " """ & txtPaymentPrice.Text & """원 감사합니다.")
                    End If
                    fnMessageBox(DF.MessageType.Insert, "SMS 충전 신청이 완료되었습니다." & vbCrLf & "(7일이내 입금 미확인시 자동으로 신청 취소됩니다.)")
            End Select

            ' Logs an Insert or Update entry depending on the mode chosen at construction, then
            ' sets DialogResult so the dialog closes with OK.
            FUNC_REPORT.fnAddWorking(Me.Text, CType(IIf(isInsert, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update), FUNC_REPORT.WorkingLogDiv), "SMS충전신청:" & txtChargePrice.Text)
            Me.DialogResult = DialogResult.OK

        End If
        btnOK.Enabled = True
    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        DF.fnViewWebPage("http://www.service.example/doc/info05.html")
    End Sub
End Class
