' Lists the company's SMS charge requests for a date range and three filters, and opens the
' payment request page or receipt page for a selected request. lfnUpdateList and fnButten share
' the cmdSQL command, the da adapter and the dtDataTable table. Each clears the parameters and the
' table before filling, so after fnButten runs the table no longer holds the list rows. The Load
' handler fills the filter combos and sets the start date before setting isFormLoadComplete, and
' both query methods do nothing until that flag is set. The pay, receipt and modify buttons act on
' the Tag of the selected list item, while register and modify open frmCfgSmsChargeReg and reload
' only when it returns OK.
Imports NControlLibrary3
Imports NControlLibrary3.VistaControls
Imports NControlLibrary3.DF
Imports System.Data.SqlClient

Public Class frmCfgSmsChargeList

    Private Sub lfnUpdateList(ByVal lvListItem As VistaList)
        ' Skips work until Load has finished setup, so a DateValueChanged raised while Load sets
        ' the start date runs no query.
        If Not isFormLoadComplete Then Exit Sub

        Dim intNewSelectedIndex As Integer = -1

        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_SmsCharge_SELECT_FOR_List"
                With .Parameters
                    .Clear()
                    ' Filter values come from the date picker range and the selected entries of
                    ' the three combos, read through fnComboData.
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@StartDate", SqlDbType.DateTime).Value = dtpDate.fnGetStartDate
                    .Add("@EndDate", SqlDbType.DateTime).Value = dtpDate.fnGetEndDate
                    .Add("@PayMethodDiv", SqlDbType.VarChar).Value = fnComboData(cboMothod)
                    .Add("@PayedTF", SqlDbType.Int).Value = fnComboData(cboPayedTF)
                    .Add("@ChargeTF", SqlDbType.Int).Value = fnComboData(cboChargeTF)
                End With
            End With

            da.SelectCommand = cmdSQL
            ' Clearing first keeps rows from an earlier query, whether the list or fnButten, out
            ' of this result.
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default

        End Try

        ' The list is rebuilt even when the query failed, from whatever rows the table then holds.
        Try

            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then

                For Each dr As DataRow In dtDataTable.Rows
                    ' The image index 0 passed here stays for any BuyStatus other than A, G or H;
                    ' the Select below overrides it for those three.
                    With lvListItem.Items.Add(fnFormatDate(CDate(dr("RegDate")), DateFormat.Hyphen), 0)
                        ' Must be False, or the per-subitem ForeColor set below is ignored and the
                        ' item's own style is used.
                        .UseItemStyleForSubItems = False
                        Select Case dr("BuyStatus").ToString()
                            Case "A"
                                .ImageIndex = 0
                            Case "G"
                                .ImageIndex = 1
                            Case "H"
                                .ImageIndex = 2
                        End Select
                        ' The Tag carries SmsChargeIdx, which the pay, receipt and modify buttons
                        ' read back with CInt.
                        .Tag = dr("SmsChargeIdx")
                        ' ColorNumber is read as a packed ARGB integer.
                        .SubItems.Add(dr("SellDivText").ToString).ForeColor = Color.FromArgb(CInt(dr("ColorNumber")))
                        .SubItems.Add(fnFormatComma(dr("PriceTotal").ToString()))
                        ' Flags rows where the credited points differ from the total price:
                        ' PriceTotal 10000 with ChargePoint 11000 shows blue, equal values show
                        ' black.
                        .SubItems.Add(fnFormatComma(dr("ChargePoint").ToString())).ForeColor = IIf(dr("PriceTotal") <> dr("ChargePoint"), Color.Blue, Color.Black)
                        .SubItems.Add(dr("PayMethod").ToString)
                        ' Uncharged requests get an empty charge date cell, so every row has the
                        ' same number of columns.
                        If dr("ChargeTF") = True Then
                            .SubItems.Add(fnFormatDate(dr("ChargeDate")))
                        Else
                            .SubItems.Add("")
                        End If

                        ' Remembers the row matching the previously selected key so the selection
                        ' survives a reload; if no row matches, the index stays -1.
                        If dr("SmsChargeIdx").ToString() = lvListItem.vcCurrentListItemKey Then
                            intNewSelectedIndex = .Index
                        End If

                    End With

                Next
            End If

            lvListItem.EndUpdate()
            lvListItem.vcSelectedIndex = intNewSelectedIndex '변수에 Default Index 전달
        Catch ex As Exception
            ' EndUpdate here as well, so a failure partway through the loop does not leave the
            ' list in update mode.
            lvListItem.EndUpdate()
            fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Reads one charge request and, by strDiv, builds the payment request address (A) or the
    ''' receipt address (B); C builds nothing. A message is shown instead when the request is
    ''' cancelled, already paid, or lacks payment info.
    ''' </summary>
    Private Function fnButten(ByVal intSmsChargeIdx As Integer, ByVal strDiv As String) As Boolean

        If Not isFormLoadComplete Then Exit Function

        Dim blnGoEnd As Boolean
        Dim blnActionTF As Boolean = True

        Dim strPayMethod As String = ""
        Dim strPayCode As String = ""
        Dim strKey As String = ""
        Dim strStatus As String = ""
        Dim strLinkUrl As String = ""

        Me.Cursor = Cursors.WaitCursor

        Try

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_SmsCharge_SELECT_FOR_PayList_Btn"
                With .Parameters
                    .Clear()
                    .Add("@SmsChargeIdx", SqlDbType.Int).Value = intSmsChargeIdx
                End With
            End With

            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default

        End Try

        Try

            If dtDataTable.Rows.Count > 0 Then

                ' If several rows come back, only the last row's values are kept.
                For Each dr As DataRow In dtDataTable.Rows
                    strPayMethod = dr("PayMethodDiv")
                    blnActionTF = dr("PayedTF")
                    strKey = dr("CreditNum").ToString()
                    strStatus = dr("BuyStatus").ToString
                Next

                ' A cancelled request, status H, the same code that gets image 2 in the list,
                ' stops every action.
                If strStatus = "H" Then
                    fnMessageBox(MessageType.Information, "취소된 정보입니다.")
                Else

                    Select Case strDiv
                        Case "A" '-- 결제창 열기 
                            If Not blnActionTF Then
                                '결제요청 웹경로
                                Select Case strPayMethod
                                    ' Maps the stored pay method to the code sent to the payment
                                    ' page: A gives C, B gives O, E gives P. Any other method
                                    ' leaves the code empty, but the address is still built.
                                    Case "A"
                                        strPayCode = "C"
                                    Case "B"
                                        strPayCode = "O"
                                    Case "E"
                                        strPayCode = "P"
                                End Select

                                strLinkUrl = "http://www.payservice.example/PayService/PG/PayReq.asp?AdminCode=" + VAR_COMPANY_KEY + "&Idx=" + CStr(intSmsChargeIdx) + "&PayDiv=H&PayMethod=" + strPayCode

                            Else
                                '결제된 건
                                fnMessageBox(MessageType.Information, "이미 결제된 정보입니다.")

                            End If

                        Case "B" '-- 전표출력 
                            ' A receipt needs a paid request and a non-empty CreditNum; missing
                            ' either one shows the message.
                            If Not blnActionTF Or strKey.Length = 0 Then
                                fnMessageBox(MessageType.Information, "결제정보가 없습니다.")
                            Else
                                Select Case strPayMethod
                                    Case "A"
                                        ' For method A, CreditNum is passed as the transaction id.
                                        strLinkUrl = "http://pgweb.lgdacom.net/MpFlowCtrl?eventDiv1=search&eventDiv2=getReceipt&SYSTEM=NEW&TRANSACTIONID=" + strKey
                                    Case "B"
                                        ' Mid takes characters 3 to 5 of the company key, so
                                        ' "AB123XY" gives "123", which is combined with the
                                        ' request index to form the order id.
                                        strLinkUrl = "http://pg.dacom.net/transfer/cashreceipt.jsp?orderid=SMS_" + Mid(VAR_COMPANY_KEY, 3, 3) + "_" + CStr(intSmsChargeIdx) + "&mid=YOUR_MERCHANT_ID&servicetype=SC0030"
                                End Select
                            End If

                        Case "C" '[#계산서발행]

                    End Select

                    ' Every branch that only shows a message leaves strLinkUrl empty, so a page
                    ' opens only when an address was built.
                    If strLinkUrl.Length > 5 Then
                        Call fnViewWebPage(strLinkUrl)
                        blnGoEnd = True
                    End If

                End If


            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default

        End Try



    End Function

    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '콤보박스
        fnSetComboPayTF(cboPayedTF, True)
        fnSetComboSmsChargeTF(cboChargeTF, True)
        fnSetComboPayWay(cboMothod, True, False)

        ' The default range starts three months before now.
        dtpDate.fnSetStartDate = Now().AddMonths(-3)

        ' Set only after the combos and start date are in place, which releases the guard in
        ' lfnUpdateList and fnButten.
        isFormLoadComplete = True

        Try
            Call lfnUpdateList(lvList)

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each date range change reloads the list with the current combo filters.
    ''' </summary>
    Private Sub dtpDate_DateValueChanged() Handles dtpDate.DateValueChanged

        Call lfnUpdateList(lvList)

    End Sub

    ''' <summary>
    ''' Search and refresh share this handler.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click, btnRefresh.Click

        lfnUpdateList(lvList)

    End Sub

    Private Sub btnReg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReg.Click

        Dim intIdx As Integer = 0

        Try

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_SmsCharge_SELECT_FOR_Uncharge"
                .Parameters.Clear()
                .Parameters.Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
            End With

            ' The connection is opened here because ExecuteScalar, unlike the adapter's Fill,
            ' needs an open connection; Finally closes it even on failure.
            strConn.Open()

            ' Returns the index of an unpaid request if one exists; an empty result converts to 0.
            intIdx = cmdSQL.ExecuteScalar()

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)

        Finally
            strConn.Close()

        End Try

        ' Declining the prompt passes 0 to the registration form instead of the existing index.
        If intIdx > 0 Then
            If Not fnMessageBox(MessageType.Question, "입금되지 않은 신청내역이 있습니다. 기존 정보를 불러 오시겠습니까?") Then
                intIdx = 0
            End If
        End If

        Dim frm As New frmCfgSmsChargeReg(intIdx)

        If frm.ShowDialog() = DialogResult.OK Then
            Call lfnUpdateList(lvList)
        End If


    End Sub

    Private Sub btnPay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPay.Click

        If VAR_IS_GUEST Then
            fnMessageBox(MessageType.Error, "")
            Exit Sub
        End If

        ' Exits unless vcValidListSelect returns True, because SelectedItems(0) below assumes a
        ' selection.
        If Not (lvList.vcValidListSelect(ValidListItem.ISSelectedlistitem, "상품")) Then
            Exit Sub
        End If

        ' "A" makes fnButten open the payment request page.
        fnButten(CInt(lvList.SelectedItems(0).Tag), "A")

    End Sub

    Private Sub btnPaper_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPaper.Click

        If VAR_IS_GUEST Then
            fnMessageBox(MessageType.Error, "")
            Exit Sub
        End If

        If Not (lvList.vcValidListSelect(ValidListItem.ISSelectedlistitem, "상품")) Then
            Exit Sub
        End If

        ' "B" makes fnButten open the receipt page.
        fnButten(CInt(lvList.SelectedItems(0).Tag), "B")

    End Sub

    ''' <summary>
    ''' Double-clicking a row opens the same edit dialog as the modify button.
    ''' </summary>
    Private Sub btnModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModify.Click, lvList.DoubleClick

        If Not (lvList.vcValidListSelect(ValidListItem.ISSelectedlistitem)) Then
            Exit Sub
        End If

        Dim frm As New frmCfgSmsChargeReg(CInt(lvList.SelectedItems(0).Tag))

        If frm.ShowDialog() = DialogResult.OK Then
            Call lfnUpdateList(lvList)
        End If

    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Try
            Dim vcPrint As New DF_LIST_PRINT( _
                 Me.Text, _
                 "", _
                 CStr(Now()), _
                 True, _
                 "에듀하이UP", lvList, 20)

            vcPrint.sbPrintDocument()

            ' The log entry is written only if printing returns without an exception.
            fnAddWorking(Me.Text, WorkingLogDiv.Run, "리스트 출력")

        Catch ex As Exception

            fnErrorReport(Me.Text, ex)

        End Try


    End Sub

    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcel.Click

        '리스트 엑셀 출력
        Call fnExcelOutput(lvList, Me.Text)
        ' The export is logged after fnExcelOutput returns.
        Call fnAddWorking(Me.Text, WorkingLogDiv.Run, "리스트 엑셀출력")

    End Sub

End Class
