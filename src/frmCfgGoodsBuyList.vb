' Shows a company's purchases of add-on equipment for a chosen period and lets the user act on one
' purchase: pay for it, view its payment slip, or view its delivery tracking. lfnUpdateList runs a
' stored procedure into the shared dtDataTable through the shared cmdSQL, da and strConn, then
' rebuilds the list from that table. fnButten reuses the same command, adapter and table to load
' one purchase by the index kept in a list item's Tag. Every query path first checks
' isFormLoadComplete, which the Load handler sets only after the filter controls are filled.
Imports NControlLibrary3

Public Class frmCfgGoodsBuyList

    '------------------------------------------------------------------------------------
    ' 특정기간 가맹점 부가장비 구매 내역 리스트 업데이트 
    '------------------------------------------------------------------------------------
    Private Sub lfnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        ' Filter controls raise change events while the form is still loading; this guard stops
        ' those events from querying before the combos hold valid values.
        If Me.isFormLoadComplete = False Then Exit Sub
        Dim intSelectedIndex = -1
        Dim intStoreKey = 0
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Cursor = Cursors.WaitCursor
            With Me.cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_Buy_SELECT_FOR_List"
                With .Parameters
                    .Clear()
                    ' The date range comes from the picker's start and end dates, and the two
                    ' combo selections filter by payment method and paid state.
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@StartDate", SqlDbType.DateTime).Value = Me.dtpDate.fnGetStartDate
                    .Add("@EndDate", SqlDbType.DateTime).Value = Me.dtpDate.fnGetEndDate
                    .Add("@PayMethodDiv", SqlDbType.VarChar).Value = NControlLibrary3.DF.fnComboData(cboMothod)
                    .Add("@PayedTF", SqlDbType.Int).Value = NControlLibrary3.DF.fnComboData(cboPayedTF)
                End With
                Me.da.SelectCommand = cmdSQL
                ' The table is cleared before the connection opens, so if Open or Fill throws, the
                ' list-building step below finds no rows and leaves the list empty instead of
                ' showing stale rows.
                Me.dtDataTable.Clear()
                Me.strConn.Open()
                Me.da.Fill(Me.dtDataTable)
            End With
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            ' Closing in Finally releases the connection even when Fill fails; the second Try
            ' below still runs after a failure.
            Me.strConn.Close()
        End Try
        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()
            If Me.dtDataTable.Rows.Count > 0 Then
                For Each dtRow As DataRow In Me.dtDataTable.Rows
                    ' Skips a row whose BuyIdx equals intStoreKey.
                    If intStoreKey = dtRow("BuyIdx") Then Continue For
                    ' The item text is the registration date, and the image index starts at 0, so
                    ' a status not matched below keeps image 0.
                    With lvListItem.Items.Add(NControlLibrary3.DF.fnFormatDate(CDate(dtRow("RegDate")), 4), 0)
                        .UseItemStyleForSubItems = False
                        ' Maps purchase status to an icon: A, B and C give 0, D and E give 1, F
                        ' and H give 2.
                        Select Case dtRow("BuyStatus").ToString
                            Case "A", "B", "C"
                                .ImageIndex = 0
                            Case "D", "E"
                                .ImageIndex = 1
                            Case "F", "H"
                                .ImageIndex = 2
                        End Select
                        ' The purchase index stored in Tag is what the pay, slip and delivery
                        ' buttons later pass to fnButten.
                        .Tag = dtRow("BuyIdx")
                        '구분
                        .SubItems.Add(dtRow("SellDivText").ToString).ForeColor = System.Drawing.Color.FromArgb(dtRow("ColorNumber"))
                        '상품명
                        .SubItems.Add(dtRow("GoodsTitle").ToString)
                        '총 금액
                        .SubItems.Add(NControlLibrary3.DF.fnFormatComma(CInt(dtRow("GoodsPrice")) * CInt(dtRow("BuyCount"))))
                        '입금여부
                        .SubItems.Add(IIf(dtRow("PayedTF") = True, "입금완료", "미입금")).ForeColor = IIf(dtRow("PayedTF") = True, Color.Blue, Color.Red)
                        '결제방법 
                        .SubItems.Add(dtRow("PayMethod").ToString)
                        '발송일
                        If dtRow("Logise").ToString.Length > 0 Then
                            .SubItems.Add(NControlLibrary3.DF.fnFormatDate(CDate(dtRow("SendDate")), 4))
                            .SubItems.Add(dtRow("Logise").ToString + " " + dtRow("LogiseNumber").ToString)
                        Else
                            .SubItems.Add("")
                            .SubItems.Add("")
                        End If
                        ' Remembers the row whose key matches the list's current key, so the
                        ' selection survives a refresh.
                        If dtRow("BuyIdx").ToString = lvListItem.vcCurrentListItemKey Then intSelectedIndex = .Index
                    End With
                Next
            End If
            lvListItem.EndUpdate()
            ' If the previously selected purchase is no longer in the results, the index stays -1.
            lvListItem.vcSelectedIndex = intSelectedIndex
        Catch ex As Exception
            lvListItem.EndUpdate()
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    '------------------------------------------------------------------------------------
    ' 지불 흐름 제어 과정 // 
    '------------------------------------------------------------------------------------
    Private Function fnButten(ByVal intBuyIdx As Integer, ByVal strDiv As String) As Boolean
        ' Opens a browser page or a tracking view for one purchase. strDiv chooses the action: A
        ' for payment, B for the payment slip, C for delivery. A cancelled purchase or missing
        ' data only shows a message.
        If Me.isFormLoadComplete = False Then Return False
        Dim PayedTF As Boolean = True
        Dim DeliverTF As Boolean = True
        Dim PayMethod As String = ""
        Dim PayWay As String = ""
        Dim CreditNum As String = ""
        Dim Logise As String = ""
        Dim LogiseNumber As String = ""
        Dim BuyStatus As String = ""
        Dim TrueF As Boolean = False
        Dim strUrl As String = ""

        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Cursor = Cursors.WaitCursor
            With Me.cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_Buy_SELECT_FOR_PayList_Btn"
                With .Parameters
                    .Clear()
                    .Add("@BuyIdx", SqlDbType.Int).Value = intBuyIdx
                End With
                Me.da.SelectCommand = cmdSQL
                ' This reuses the table that also backs the list. After this call the table holds
                ' this purchase's rows, not the list rows.
                Me.dtDataTable.Clear()
                Me.strConn.Open()
                Me.da.Fill(Me.dtDataTable)
            End With
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            Me.strConn.Close()
        End Try
        Try
            If Me.dtDataTable.Rows.Count > 0 Then
                ' If the procedure returns several rows, the last row's values win. Fields read
                ' without ToString throw on database nulls, and the outer Catch reports that.
                For Each cRows As DataRow In Me.dtDataTable.Rows
                    PayMethod = cRows("PayMethodDiv")
                    PayedTF = cRows("PayedTF")
                    DeliverTF = cRows("DeliverTF")
                    Logise = cRows("Logise")
                    LogiseNumber = cRows("LogiseNumber")
                    CreditNum = cRows("CreditNum").ToString
                    BuyStatus = cRows("BuyStatus").ToString
                Next
                ' Status H marks a cancelled purchase. Every action stops here with an information
                ' message, before strDiv is looked at.
                If BuyStatus = "H" Then
                    Call mdCommonFunction.fnMessageBox(DF.MessageType.Information, "취소된 정보입니다.")
                    Exit Function
                End If
                Select Case strDiv
                    Case "A" '결제
                        If PayedTF = False Then
                            ' Stored method A is sent to the payment page as C; any other method
                            ' is sent as O.
                            PayWay = IIf(PayMethod = "A", "C", "O")
                            ' Only the payment request page is opened here; the payment itself
                            ' happens in that page.
                            strUrl = "http://www.payment.example/PayService/PG/PayReq.asp?AdminCode=" + VAR_COMPANY_KEY + "&Idx=" + CStr(intBuyIdx) + "&PayDiv=I&PayMethod=" + PayWay
                            '일단 결제창만 띄우다가 결제가 진행됨.
                        Else
                            Call mdCommonFunction.fnMessageBox(DF.MessageType.Information, "이미 결제된 정보입니다.")
                        End If
                    Case "B" '전표
                        ' A slip needs both a paid purchase and a transaction number. Method A
                        ' builds a card receipt address, B builds a bank receipt address, and any
                        ' other method leaves strUrl empty, so nothing opens.
                        If PayedTF = False Or CreditNum.Length = 0 Then
                            Call mdCommonFunction.fnMessageBox(DF.MessageType.Information, "결제정보가 없습니다.")
                            Exit Function
                        Else
                            If PayMethod = "A" Then
                                strUrl = "http://pgweb.lgdacom.net/MpFlowCtrl?eventDiv1=search&eventDiv2=getReceipt&SYSTEM=NEW&TRANSACTIONID=" + CreditNum
                            ElseIf PayMethod = "B" Then
                                strUrl = "https://pgweb.dacom.net/MpFlowCtrl/MpFlowCtrl?eventDiv1=search&eventDiv2=getBankReceipt&trxid=" + CreditNum + "&SYSTEM=NEW"
                            End If
                        End If
                    Case "C" '배송정보
                        If DeliverTF = False Or LogiseNumber.Length = 0 Then
                            Call mdCommonFunction.fnMessageBox(DF.MessageType.Information, "배송정보가 없습니다.")
                            Exit Function
                        Else
                            ' Delivery info is shown through the library's tracking viewer and
                            ' sets no URL, so the web page step below is skipped for C.
                            NControlLibrary3.DF.fnViewLogisInfo(Logise, LogiseNumber)
                        End If
                End Select
                ' The length test tells whether a branch built an address. An empty strUrl means a
                ' message was shown or nothing applied.
                If strUrl.Length > 5 Then
                    NControlLibrary3.DF.fnViewWebPage(strUrl)
                    TrueF = True
                End If
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    '------------------------------------------------------------------------------------
    ' 폼 로드 // 
    '------------------------------------------------------------------------------------
    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos and the default start date are set before isFormLoadComplete becomes True, so
        ' change events raised here are ignored. The first load then happens once, explicitly.
        Call NControlLibrary3.DF.fnSetComboPayTF(cboPayedTF, True)
        Call NControlLibrary3.DF.fnSetComboPayWay(cboMothod, True, False)
        ' The default range starts three months before now.
        dtpDate.fnSetStartDate = Now.AddMonths(-3)
        Me.isFormLoadComplete = True
        Try
            Call Me.lfnUpdateList(Me.lvList)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    '------------------------------------------------------------------------------------
    ' 특정기간 날짜 변경 콤보박스 값을 바꾸었을 때 // 
    '------------------------------------------------------------------------------------
    Private Sub dtpDate_DateValueChanged() Handles dtpDate.DateValueChanged
        Call Me.lfnUpdateList(Me.lvList)
    End Sub
    '------------------------------------------------------------------------------------
    ' 조회버튼 클릭시 // 
    '------------------------------------------------------------------------------------
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click, btnRefresh.Click
        Call Me.lfnUpdateList(Me.lvList)
    End Sub
    '------------------------------------------------------------------------------------
    ' 부가장비 구매 클릭시 //  프로덕트
    '------------------------------------------------------------------------------------
    Private Sub btnReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg.Click
        ' The list is reloaded only when the order and payment dialogs both finish with OK.
        If fnCallProductOrder() Then Call Me.lfnUpdateList(Me.lvList)
    End Sub
    ''' <summary>
    ''' Runs two modal dialogs in sequence. The order form collects items, and the payment form is
    ''' built with the order's delivery price. Each order row is copied into the payment form.
    ''' Returns True only if the payment dialog returns OK.
    ''' </summary>
    Function fnCallProductOrder() As Boolean
        fnCallProductOrder = False

        Try
            Using FRM As New frmProductOrderAdd
            If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
                Using PFRM As New frmProductOrderPayment(FRM.fnGetDeliverPrice)

                Dim intIdx1 As Integer = 0
                Dim intIdx2 As Integer = 0
                Dim intIdx3 As Integer = 0
                Dim intIdx4 As Integer = 0
                Dim strIdx As String = ""
                For Each lItem As ListViewItem In FRM.lvOrder.Items
                    Try
                        ' Each row's Tag is cast to a member object whose fields feed the payment
                        ' row. prIdx3 goes into the second argument and prIdx2 into the third.
                        intIdx1 = CLAS_MEMBER.fnTypeCast(lItem.Tag).prIdx1
                        strIdx = lItem.SubItems(0).Text
                        intIdx2 = CLAS_MEMBER.fnTypeCast(lItem.Tag).prIdx3
                        intIdx3 = CLAS_MEMBER.fnTypeCast(lItem.Tag).prIdx2
                        intIdx4 = CLAS_MEMBER.fnTypeCast(lItem.Tag).prIdx4

                        Call PFRM.fnListItemAdd(intIdx1, strIdx, intIdx2, intIdx3, intIdx4)
                    Catch ex As Exception
                        FUNC_REPORT.fnErrorReport("FUNC_INTERFACE:fnCallProductOrder", ex)
                    End Try
                Next

                If PFRM.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Returning inside both Using blocks still disposes both forms.
                    Return True
                End If
                End Using
            End If
            End Using
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport("FUNC_INTERFACE:fnCallProductOrder", ex)
        End Try
    End Function
    '------------------------------------------------------------------------------------
    ' 구매 신청 취소 클릭시 // 
    '------------------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Guest users get the guest-mode message and no action.
        If VAR_IS_GUEST Then
            Call mdCommonFunction.fnMessageBox(DF.MessageType.GuestMode, "")
            Exit Sub
        End If
        ' Requires a valid selection in the list before going on.
        If Me.lvList.vcValidListSelect(DF.ValidListItem.ChkItemCount, "상품") = False Then Exit Sub
    End Sub
    '------------------------------------------------------------------------------------
    ' 구매 신청 결제 클릭시 // 
    '------------------------------------------------------------------------------------
    Private Sub btnPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPay.Click
        If VAR_IS_GUEST Then
            Call mdCommonFunction.fnMessageBox(DF.MessageType.GuestMode, "")
            Exit Sub
        End If
        If Me.lvList.vcValidListSelect(DF.ValidListItem.ChkItemCount, "상품") = False Then Exit Sub
        ' The Tag set when the list was filled holds the purchase index, converted back to Integer
        ' for the lookup.
        Call fnButten(CInt(Me.lvList.SelectedItems(0).Tag), "A")
    End Sub
    '------------------------------------------------------------------------------------
    ' 전표조회 클릭시 // 
    '------------------------------------------------------------------------------------
    Private Sub btnPaper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaper.Click
        If VAR_IS_GUEST Then
            Call mdCommonFunction.fnMessageBox(DF.MessageType.GuestMode, "")
            Exit Sub
        End If
        If Me.lvList.vcValidListSelect(DF.ValidListItem.ChkItemCount, "상품") = False Then Exit Sub
        ' The same lookup as payment, but with B, which opens the payment slip when the purchase
        ' is paid and has a transaction number.
        Call fnButten(CInt(Me.lvList.SelectedItems(0).Tag), "B")
    End Sub
    '------------------------------------------------------------------------------------
    ' 배송정보 클릭시 // 
    '------------------------------------------------------------------------------------
    Private Sub btnDeliverInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeliverInfo.Click
        If VAR_IS_GUEST Then
            Call mdCommonFunction.fnMessageBox(DF.MessageType.GuestMode, "")
            Exit Sub
        End If
        If Me.lvList.vcValidListSelect(DF.ValidListItem.ChkItemCount, "상품") = False Then Exit Sub
        ' With C, only the tracking viewer is opened, and only when delivery is flagged and a
        ' tracking number exists.
        Call fnButten(CInt(Me.lvList.SelectedItems(0).Tag), "C")
    End Sub
    '------------------------------------------------------------------------------------
    ' 반버튼클릭 출력 클릭시 // 
    '------------------------------------------------------------------------------------
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            ' Prints the current list contents under the form's title, then records the print in
            ' the work log.
            Dim clsPrint As New DF_LIST_PRINT(Me.Text, "", Now, True, "에듀하이UP", Me.lvList, 20)
            clsPrint.sbPrintDocument()
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 출력")
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    '------------------------------------------------------------------------------------
    ' 반버튼클릭 엑셀 클릭시 //
    '------------------------------------------------------------------------------------
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exports the list as shown to Excel and logs the export under the form's title.
        NControlLibrary3.DF.fnExcelOutput(Me.lvList, Me.Text)
        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub
End Class
