' Lets the user pick a service plan and place a purchase order for it. On load it lists fee rows
' from a stored procedure, and each row's Tag carries the service index and its day count.
' Selecting a row sets intSeriviceIdx and shows the price and the new end date, which is the
' stored billing date plus that day count. On OK, fnServiceInsert records the order and keeps the
' returned index in intPayIdx. Then pay ways A, B and E open a web payment page with that index,
' while C sends a deposit-guide SMS, and both paths end by logging and returning OK.
Imports System.Data.SqlClient

Public Class frmPayBillingAdd

    ''' <summary>
    ''' The first "|"-separated part of fnUpdate_BillingInfo, converted implicitly to a Date; the
    ''' selection handler adds plan days to it.
    ''' </summary>
    Private dtBillingDate As Date
    ''' <summary>
    ''' 0 means no plan is selected, and btnOK_Click refuses to continue then.
    ''' </summary>
    Private intSeriviceIdx As Integer = 0
    ''' <summary>
    ''' Order index from the last successful fnServiceInsert, sent to the payment page as Idx.
    ''' </summary>
    Private intPayIdx As Integer = 0
    Private intDetailIdx As Integer = 0
    Private dt As DataTable
    Private strPayWay As String = "A"
    Private intProductPriceSum As Integer = 0

    Private Sub frmAcademyBillingAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtName.Text = VAR_USER_NAME

        fnSetComboTalnemexBackAccout(cboBank, False)
        ' fnUpdate_BillingInfo is split three times here; part 0 is the date and part 1 the day
        ' count shown in brackets.
        dtBillingDate = fnUpdate_BillingInfo.Split("|")(0)
        txtBillingDate.Text = "~" & fnUpdate_BillingInfo.Split("|")(0) & "(" & fnUpdate_BillingInfo.Split("|")(1) & "일)"

        Update_Product()
    End Sub

    Private Sub Update_Product()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Expects the columns ServiceName, ServiceIdx, ServiceDay, ServiceFee_DisCount and
            ' DisCount in each row.
            dt = fnGetExecProcSELECT("PJ_RaldeLinDB..SP_UP_ADMIN_SERVICE_FEE_SELECT", New SqlClient.SqlParameter("@NewUser", 1))
            lvService.BeginUpdate()
            lvService.Items.Clear()

            If dt.Rows.Count > 0 Then

                For Each dr As DataRow In dt.Rows

                    With lvService.Items.Add(dr.Item("ServiceName").ToString, 0)

                        ' The selection handler reads prIdx1 as the service index and prIdx2 as
                        ' the day count to add to dtBillingDate.
                        .Tag = New CLAS_MEMBER(CInt(dr.Item("ServiceIdx")), CInt(dr.Item("ServiceDay")), 0)
                        .SubItems.Add(fnFormatComma(dr.Item("ServiceDay")) & "일")
                        ' This is SubItems(2), whose comma-formatted text is read back as the plan
                        ' price on selection.
                        .SubItems.Add(fnFormatComma(dr.Item("ServiceFee_DisCount")))
                        ' The text is the same in both branches; only discounted rows turn blue.
                        If dr.Item("DisCount") = 0 Then
                            .SubItems.Add(dr.Item("DisCount") & "%")
                            .ForeColor = Color.Black
                        Else
                            .SubItems.Add(dr.Item("DisCount") & "%")
                            .ForeColor = Color.Blue
                        End If

                    End With

                Next

            End If

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            ' EndUpdate sits in Finally so the list resumes drawing even after an error.
            lvService.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub lvProduct_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvService.SelectedIndexChanged

        If lvService.SelectedItems.Count = 0 Then
            intSeriviceIdx = 0
            txtNewBillingDate.Text = ""
            txtServiceName.Text = ""
            txtServicePrice.SetMoneyValue = 0
        Else
            intSeriviceIdx = CLAS_MEMBER.fnTypeCast(lvService.SelectedItems(0).Tag).prIdx1
            ' For example, a 30-day plan shows the billing date plus 30 days.
            txtNewBillingDate.Text = "※ " & dtBillingDate.AddDays(CLAS_MEMBER.fnTypeCast(lvService.SelectedItems(0).Tag).prIdx2).ToString("yyyy년 MM월 dd일") & "까지 이용"
            txtServiceName.Text = lvService.SelectedItems(0).Text
            ' This price is what fnServiceInsert stores and what the SMS quotes.
            txtServicePrice.SetMoneyValue = lvService.SelectedItems(0).SubItems(2).Text
        End If
    End Sub

    Private Sub rdoPayDivCredit_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoPayDivCredit.CheckedChanged, rdoPayDivOnline.CheckedChanged, rdoPayDivSelBank.CheckedChanged, rdoPayDivSelMobile.CheckedChanged
        ' The checked button's Tag is the pay-way code that btnOK_Click and fnServiceInsert use
        ' (none yet while the designer checks the card button: strPayWay starts at its "A").
        With CType(sender, RadioButton)
            If .Checked AndAlso .Tag IsNot Nothing Then strPayWay = .Tag
        End With
        If rdoPayDivOnline.Checked Then
            pnBank.Visible = True
        Else
            pnBank.Visible = False
        End If
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click

        If intSeriviceIdx = 0 Then
            MsgBox("결제할 상품을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The order is inserted before the guest check, so a guest gets an order row but no
        ' payment step and no OK result.
        If fnServiceInsert() Then
            If VAR_IS_GUEST Then
                DF.fnMessageBox(MessageType.GuestBlock_Common, "", "에듀하이UP")
                Exit Sub
            End If

            ' Disabled to block double submission; it is re-enabled if the user answers No or once
            ' the flow finishes.
            btnOK.Enabled = False
            Dim sPayMethod As String = ""
            Dim strs As String = ""

            Select Case strPayWay
                Case "A", "B", "E"
                    If MsgBox("결제 페이지로 이동합니다." & vbNewLine & "계속 하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                        btnOK.Enabled = True
                        Exit Sub
                    End If

                    ' Maps the local pay way to the payment page's method code: A to C, B to O, E
                    ' to P.
                    If strPayWay = "A" Then
                        sPayMethod = "C"
                    ElseIf strPayWay = "B" Then
                        sPayMethod = "O"
                    ElseIf strPayWay = "E" Then
                        sPayMethod = "P"
                    End If

                    strs = "http://www.service.example/WebService/PG/PayReq.asp"
                    fnViewWebPage(strs, New CodeItems("AdminCode", VAR_COMPANY_KEY), _
                                        New CodeItems("Idx", intPayIdx), _
                                        New CodeItems("PayDiv", "HB"), _
                                        New CodeItems("PayMethod", sPayMethod))

                Case "C"

                    ' The SMS quotes the price, the bank combo text and lblNgramBank, which
                    ' cboBank_SelectedIndexChanged fills.
                    fnSmsSend_Ngram(strConn, VAR_COMPANY_KEY, VAR_USER_MOBILE, "070-1234-5678", "[에듀하이UP] 이용권 구매 입금안내 (금액:" & fnFormatComma(txtServicePrice.MoneyValue) & "/" & _
                                            cboBank.Text & "/" & lblNgramBank.Text & ")")

                    DF.fnMessageBox(MessageType.Information, "구매 신청이 완료되었습니다." & vbNewLine & "(7일이내 입금 미확인시 자동으로 신청 취소됩니다.)", "에듀하이UP")

            End Select

            Call fnAddWorking(Me.Text, WorkingLogDiv.Insert, "이용권 구매신청:" & txtServiceName.Text)

            ' For a modal form, setting DialogResult closes it and reports OK to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            btnOK.Enabled = True
        End If

    End Sub

    Private Function fnServiceInsert() As Boolean

        Dim intAns As Integer = 0

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The scalar is the new order index; if an exception is raised, intAns stays 0 and the
            ' function returns False.
            intAns = fnGetExecProcScalar("PJ_RaldeLinDB..SP_UP_ADMIN_SERVICE_FEE_ORDER_INSERT", _
                                                     New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                                     New SqlClient.SqlParameter("@ServiceIdx", intSeriviceIdx), _
                                                     New SqlClient.SqlParameter("@PayMethod", strPayWay), _
                                                     New SqlClient.SqlParameter("@Price", txtServicePrice.MoneyValue), _
                                                     New SqlClient.SqlParameter("@BankAccount", fnComboData(cboBank)), _
                                                     New SqlClient.SqlParameter("@PayName", txtName.Text))

            ' Only a positive result updates intPayIdx, but any non-zero value still counts as
            ' success below.
            If intAns > 0 Then
                intPayIdx = intAns
            End If


        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return (intAns <> 0)
    End Function

    Private Sub cboBank_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboBank.SelectedIndexChanged
        ' Shows the combo's second data value, which also goes into the deposit SMS.
        lblNgramBank.Text = fnComboData2(cboBank)
    End Sub
End Class
