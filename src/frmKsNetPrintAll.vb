' Prints card sales slips in a batch on a KSNET terminal for each checked row of a ListView handed
' to the constructor. On load, the terminal link is opened through CATSerialPort and CATAsyncOpen
' when the settings enable it, and closing the form always calls CATAsyncClose. btnOK_Click runs a
' stored-procedure query per checked item and keeps the transaction fields of its last row in
' kdData. It then sends the item to KsNetPrint for approval codes or to KsNetPrintCancel for
' cancel codes. Both print methods pad each line to 43 bytes and send it with CATAsync calls,
' cutting the paper after each copy whose checkbox is ticked.
Imports System.Text
Public Class frmKsNetPrintAll
    '/////////////////////////////////////////////////////////////////////////////////////////////////
    '/////////////////////////////////////////////////////////////////////////////////////////////////
    Dim lvData As New ListView
    ''' <summary>
    ''' Holds the transaction number, result code, date and card company names of the current item.
    ''' btnOK_Click fills it before each print call and both print methods read it, so the print
    ''' methods depend on that call order.
    ''' </summary>
    Dim kdData As KsData


    ''' <summary>
    ''' Keeps a reference to the caller's ListView, so the checked items read later reflect its
    ''' state at that moment.
    ''' </summary>
    Public Sub New(ByVal InData As ListView)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        lvData = InData

    End Sub

    Private Sub frmKsNetPrintAll_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            ' The terminal is opened only when the KSNET flag is on and the model setting is True;
            ' with either setting off, no port or session is opened here.
            If My.Settings.VARS_KSNET_USE_TF = True Then
                Select Case My.Settings.VARS_KSNET_MODEL
                    Case True
                        CATSerialPort(My.Settings.VARS_KSNET_PORT, My.Settings.VARS_KSNET_SPEED)
                        ' The form's window handle is passed to the async session. Return codes 0
                        ' and -1247 are accepted silently; any other value is reported through
                        ' fnErrorReport, but the form still opens.
                        Dim intReturn As Integer = CATAsyncOpen(Me.Handle.ToInt32())
                        Select Case intReturn
                            Case 0, -1247
                            Case Else
                                fnErrorReport(Me.Text, New Exception("CATAsyncOpen: " & intReturn))
                        End Select
                End Select
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

        ' Kept in its own Try so a terminal error above still shows the count, e.g. three checked
        ' rows show 3건.
        Try
            txtPrintCount.Text = lvData.CheckedItems.Count & "건"
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub frmKsNetPrintAll_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Runs on every close, also when the settings skipped CATAsyncOpen or it returned an
        ' error.
        CATAsyncClose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Answering No exits before any query or printing.
        Dim SendPORing As MsgBoxResult = MsgBox("전표를 일괄 출력하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If SendPORing = MsgBoxResult.No Then Exit Sub

        Try

            Dim PrevInfo As New CLAS_MEMBER
            Dim DivCode As String = String.Empty
            ' Items are handled one by one in CheckedItems order. A query exception ends the loop
            ' for the remaining items and skips setting DialogResult.
            For Each Item As ListViewItem In lvData.CheckedItems
                ' The Tag of each item is turned into a CLAS_MEMBER; prIdx1 keys the query, while
                ' prCode1 and prIdx4 are passed on as card number and installment months.
                PrevInfo = fnGetCsData(Item.Tag)
                DivCode = String.Empty
                dt = fnGetExecProcSELECT("SP_Member_Pay_KSNET_SELECT", New SqlClient.SqlParameter("@Idx", PrevInfo.prIdx1), New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY))
                If dt.Rows.Count > 0 Then
                    For Each dr As DataRow In dt.Rows
                        ' Only the last row's TranDiv and approval data survive this loop. DivCode
                        ' is cleared for each item, so an item whose query returns no rows prints nothing.
                        DivCode = dr.Item("TranDiv")
                        kdData.TranIdx = dr.Item("TranIdx") : kdData.ResultCode = dr.Item("ResultCode") : kdData.RegDate = dr.Item("RegDate")
                        kdData.CardCompanyName = dr.Item("CardCompanyName") : kdData.BuyCompanyName = dr.Item("BuyCompanyName")
                    Next
                End If
                ' The TranDiv code decides the slip: A1 or C1 print an approval and B1 a
                ' cancellation, in either letter case. Any other code, or none, prints nothing for
                ' this item.
                Select Case DivCode
                    '승인
                    Case "A1", "a1", "C1", "c1"
                        ' The same procedure is run again with the same parameters, and its rows
                        ' become the price lines of the approval slip.
                        dt = fnGetExecProcSELECT("SP_Member_Pay_KSNET_SELECT", New SqlClient.SqlParameter("@Idx", PrevInfo.prIdx1), New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY))
                        If dt.Rows.Count > 0 Then
                            KsNetPrint(PrevInfo.prCode1, PrevInfo.prIdx4, dt)
                        End If
                    Case "B1", "b1"
                        ' The cancel slip gets the rows of the first query as they are and sums
                        ' their Price column.
                        KsNetPrintCancel(PrevInfo.prCode1, PrevInfo.prIdx4, dt)

                End Select

            Next

            ' Set only when the loop ends without an exception. Print errors are caught inside the
            ' print methods, so a failed slip does not stop the batch.
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the approval slip for one item as up to three copies. Each copy has a header, one
    ''' line per InDt row, the totals and a card block filled from kdData, and ends with a paper
    ''' cut.
    ''' </summary>
    Public Sub KsNetPrint(ByVal InCreditCardNumber As String, ByVal InMonthInstall As Integer, ByVal InDt As DataTable)
        Dim LineLong As Integer
        Dim PrintMsg As String
        Dim Blank As Integer
        Dim SumPrice As Integer
        Dim DisCountPrice As Integer
        Dim PayPrice As Integer
        Dim CompanyName_DaePyo As String
        Dim CompanyAddress As String
        Dim i As Integer
        Dim bytes As Encoding
        Try
            ' Line width is 43 bytes. Padding is measured with Encoding.Default, so under a
            ' double-byte code page each Hangul character takes two columns.
            LineLong = 43
            PrintMsg = ""
            Blank = 0
            SumPrice = 0
            DisCountPrice = 0
            PayPrice = 0
            CompanyName_DaePyo = String.Empty
            CompanyAddress = String.Empty
            bytes = Encoding.Default

            ' Index 0, 1 and 2 are the customer, merchant and card company copies, each printed
            ' only if its checkbox is ticked.
            For i = 0 To 2
                If (i = 0 And chkForMemberTF.Checked) Or (i = 1 And chkForAcademyTF.Checked) Or (i = 2 And chkForCardTF.Checked) Then
                    CompanyName_DaePyo = VAR_COMPANY_NAME
                    CompanyAddress = VAR_COMPANY_ADDRESS
                    ' Totals are reset for each copy because the price rows are summed again
                    ' inside it.
                    SumPrice = 0
                    DisCountPrice = 0
                    PayPrice = 0
                    Select Case i
                        Case 0
                            Dim PrintMsg1 As String = "[고객용 영수증]"
                            CATAsyncPrintString(PrintMsg1)
                        Case 1
                            Dim PrintMsg1 As String = "[가맹점용 영수증]"
                            CATAsyncPrintString(PrintMsg1)
                        Case 2
                            Dim PrintMsg1 As String = "[카드사용 영수증]"
                            CATAsyncPrintString(PrintMsg1)
                    End Select
                    CATAsyncPrintString(CompanyName_DaePyo, 15)
                    CATAsyncPrintLineFeed()
                    PrintMsg = "사업자번호: " & VAR_COMPANY_NUMBER & "대표: " & VAR_COMPANY_NAME
                    ' Blank is the room left on a 43-byte line and is filled with spaces between
                    ' the two parts, which right-aligns the second part. When the text is already
                    ' over 43 bytes, Blank is negative and StrDup raises an exception, which the
                    ' Catch below reports and which ends this slip.
                    Blank = LineLong - bytes.GetBytes(PrintMsg).GetLength(0)
                    Dim PrintMsg3 As String = "사업자번호: " & VAR_COMPANY_NUMBER & StrDup(Blank, " ") & "대표: " & VAR_COMPANY_NAME
                    CATAsyncPrintString(PrintMsg3)
                    CATAsyncPrintString(CompanyAddress)
                    Dim PrintMsg2 As String = "TEL : " & VAR_COMPANY_TEL
                    CATAsyncPrintString(PrintMsg2)
                    Dim PrintMsg4 As String = StrDup(LineLong, "=")
                    CATAsyncPrintString(PrintMsg4)

                    Dim Title As String
                    For Each dr As DataRow In InDt.Rows
                        Title = dr.Item("PriceTitle")
                        Dim Amount As String = NControlLibrary3.DF.fnFormatComma(dr.Item("PricePayment"))
                        ' This limit counts bytes, not characters. When the title plus the
                        ' formatted amount is over 40 bytes, the title is cut until title and
                        ' amount fit in 36 bytes and "..." is added. For example, with amount
                        ' "150,000" (7 bytes) and a plain ASCII title, the title keeps 29 characters.
                        If bytes.GetBytes(Title & Amount).GetLength(0) > 40 Then
                            ' The Length check stops the loop at an empty title when the amount
                            ' alone is over 36 bytes.
                            Do While Title.Length > 0 AndAlso bytes.GetBytes(Title & Amount).GetLength(0) > 36
                                Title = Title.Substring(0, Title.Length - 1)
                            Loop
                            Title = Title & "..."
                        End If
                        ' PrintMsg is built without padding only to measure its byte length; the
                        ' line actually printed is PrintMsg5.
                        PrintMsg = "-" & Title & NControlLibrary3.DF.fnFormatComma(dr.Item("PricePayment")) & "원"
                        Blank = LineLong - bytes.GetBytes(PrintMsg).GetLength(0)
                        Dim PrintMsg5 As String = "-" & Title & StrDup(Blank, " ") & NControlLibrary3.DF.fnFormatComma(dr.Item("PricePayment")) & "원"
                        CATAsyncPrintString(PrintMsg5)
                        ' SumPrice is the gross amount: a row paying 90,000 with a 10,000 discount
                        ' adds 100,000 to SumPrice, 10,000 to DisCountPrice and 90,000 to
                        ' PayPrice.
                        SumPrice += dr.Item("PricePayment") + dr.Item("PriceDiscount")
                        DisCountPrice += dr.Item("PriceDiscount")
                        PayPrice += dr.Item("PricePayment")

                    Next
                    Dim PrintMsg6 As String = StrDup(LineLong, "-")
                    CATAsyncPrintString(PrintMsg6)
                    PrintMsg = "합계금액: " & NControlLibrary3.DF.fnFormatComma(SumPrice) & "원"
                    ' Under a double-byte code page, 합계금액: 150,000원 takes 8+2+7+2 = 19 bytes, so
                    ' Blank is 24 and the amount ends at column 43.
                    Blank = LineLong - bytes.GetBytes(PrintMsg).GetLength(0)
                    Dim PrintMsg7 As String = "합계금액: " & StrDup(Blank, " ") & NControlLibrary3.DF.fnFormatComma(SumPrice) & "원"
                    CATAsyncPrintString(PrintMsg7)
                    PrintMsg = "할인금액: " & NControlLibrary3.DF.fnFormatComma(DisCountPrice) & "원"
                    Blank = LineLong - bytes.GetBytes(PrintMsg).GetLength(0)
                    Dim PrintMsg8 As String = "할인금액: " & StrDup(Blank, " ") & NControlLibrary3.DF.fnFormatComma(DisCountPrice) & "원"
                    CATAsyncPrintString(PrintMsg8)
                    Dim PrintMsg9 As String = StrDup(LineLong, "-")
                    CATAsyncPrintString(PrintMsg9)
                    PrintMsg = "결제금액: " & NControlLibrary3.DF.fnFormatComma(PayPrice) & "원"
                    Blank = LineLong - bytes.GetBytes(PrintMsg).GetLength(0)
                    Dim PrintMsg10 As String = "결제금액: " & StrDup(Blank, " ") & NControlLibrary3.DF.fnFormatComma(PayPrice) & "원"
                    CATAsyncPrintString(PrintMsg10, 5)
                    Dim PrintMsg11 As String = StrDup(LineLong, "=")
                    CATAsyncPrintString(PrintMsg11)


                    CATAsyncPrintLineFeed()
                    Dim PrintMsg12 As String = "[신용카드매출전표]"
                    CATAsyncPrintString(PrintMsg12)
                    Dim PrintMsg13 As String = "거 래 유 형: 신용거래 승인"
                    CATAsyncPrintString(PrintMsg13)
                    ' The card block comes from kdData as set by btnOK_Click for the current item;
                    ' the approval amount shown below is PayPrice, the total after discount.
                    Dim PrintMsg14 As String = "거 래 번 호: " & kdData.TranIdx
                    CATAsyncPrintString(PrintMsg14)
                    Dim PrintMsg15 As String = "카드 발급사: " & kdData.CardCompanyName
                    CATAsyncPrintString(PrintMsg15)
                    Dim PrintMsg16 As String = "카드 매입사: " & kdData.BuyCompanyName
                    CATAsyncPrintString(PrintMsg16)
                    Dim PrintMsg17 As String = "카 드 번 호: " & InCreditCardNumber
                    CATAsyncPrintString(PrintMsg17)
                    Dim PrintMsg18 As String = "승 인 번 호: " & kdData.ResultCode
                    CATAsyncPrintString(PrintMsg18)
                    Dim PrintMsg19 As String = "승 인 일 시: " & kdData.RegDate.ToString()
                    CATAsyncPrintString(PrintMsg19)
                    ' 0 prints the lump-sum label; any other value prints the month count, e.g. 3
                    ' gives 3개월.
                    Dim PrintMsg20 As String = "할       부: " & IIf(InMonthInstall = 0, "일시불", InMonthInstall & "개월")
                    CATAsyncPrintString(PrintMsg20)
                    Dim PrintMsg21 As String = "승 인 금 액: " & NControlLibrary3.DF.fnFormatComma(PayPrice) & "원"
                    CATAsyncPrintString(PrintMsg21)

                    ' Only the customer copy gets the signature block and the VARS_KSNET_MESSAGE
                    ' text.
                    If i = 0 Then
                        Dim PrintMsg22 As String = "================================================"
                        CATAsyncPrintString(PrintMsg22)
                        CATAsyncPrintLineFeed()
                        Dim PrintMsg23 As String = "[전자서명]"
                        CATAsyncPrintString(PrintMsg23)
                        Dim PrintMsg24 As String = "거래 VAN: KSNET"
                        CATAsyncPrintString(PrintMsg24)
                        CATAsyncPrintLineFeed()

                        Dim PrintMsg25 As String = "================================================"
                        CATAsyncPrintString(PrintMsg25)
                        CATAsyncPrintString(VARS_KSNET_MESSAGE)
                    End If

                    ' Two line feeds and then a cut end each copy, so every ticked copy comes out
                    ' as a separate slip.
                    CATAsyncPrintLineFeed(2)
                    CATAsyncPrintPaperCut()


                End If
            Next

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Prints the cancellation slip for one item with the same copy loop, header and padding as
    ''' KsNetPrint. It lists no price lines, only one cancel total summed from the Price column of
    ''' InDt, and the card block comes from kdData.
    ''' </summary>
    Public Sub KsNetPrintCancel(ByVal InCreditCardNumber As String, ByVal InMonthInstall As Integer, ByVal InDt As DataTable)

        Dim LineLong As Integer
        Dim PrintMsg As String
        Dim Blank As Integer
        Dim SumPrice As Integer
        Dim DisCountPrice As Integer
        Dim PayPrice As Integer
        Dim CompanyName_DaePyo As String
        Dim CompanyAddress As String
        Dim i As Integer
        Dim bytes As Encoding
        Try
            LineLong = 43
            PrintMsg = ""
            Blank = 0
            SumPrice = 0
            DisCountPrice = 0
            PayPrice = 0
            CompanyName_DaePyo = String.Empty
            CompanyAddress = String.Empty
            bytes = Encoding.Default

            For i = 0 To 2
                If (i = 0 And chkForMemberTF.Checked) Or (i = 1 And chkForAcademyTF.Checked) Or (i = 2 And chkForCardTF.Checked) Then
                    CompanyName_DaePyo = VAR_COMPANY_NAME
                    CompanyAddress = VAR_COMPANY_ADDRESS
                    ' Only SumPrice is reset per copy; it is rebuilt from every row of InDt inside
                    ' each copy.
                    SumPrice = 0
                    Select Case i
                        Case 0
                            Dim PrintMsg1 As String = "[고객용 영수증]"
                            CATAsyncPrintString(PrintMsg1)
                        Case 1
                            Dim PrintMsg1 As String = "[가맹점용 영수증]"
                            CATAsyncPrintString(PrintMsg1)
                        Case 2
                            Dim PrintMsg1 As String = "[카드사용 영수증]"
                            CATAsyncPrintString(PrintMsg1)
                    End Select
                    CATAsyncPrintString(CompanyName_DaePyo, 15)
                    CATAsyncPrintLineFeed()
                    PrintMsg = "사업자번호: " & VAR_COMPANY_NUMBER & "대표: " & VAR_COMPANY_NAME
                    Blank = LineLong - bytes.GetBytes(PrintMsg).GetLength(0)
                    Dim PrintMsg3 As String = "사업자번호: " & VAR_COMPANY_NUMBER & StrDup(Blank, " ") & "대표: " & VAR_COMPANY_NAME
                    CATAsyncPrintString(PrintMsg3)
                    CATAsyncPrintString(CompanyAddress)
                    Dim PrintMsg2 As String = "TEL : " & VAR_COMPANY_TEL
                    CATAsyncPrintString(PrintMsg2)
                    Dim PrintMsg4 As String = StrDup(LineLong, "=")
                    CATAsyncPrintString(PrintMsg4)


                    For Each dr As DataRow In InDt.Rows

                        ' The rows are only added up here. For example, rows of 30,000 and 20,000
                        ' print a cancel total of 50,000.
                        SumPrice += dr.Item("Price")
                    Next
                    Dim PrintMsg6 As String = StrDup(LineLong, "-")
                    CATAsyncPrintString(PrintMsg6)
                    PrintMsg = "취소금액: " & NControlLibrary3.DF.fnFormatComma(SumPrice) & "원"
                    ' The same 43-byte padding rule as the approval slip applies, including the
                    ' exception when the text is longer than the line.
                    Blank = LineLong - bytes.GetBytes(PrintMsg).GetLength(0)
                    Dim PrintMsg7 As String = "취소금액: " & StrDup(Blank, " ") & NControlLibrary3.DF.fnFormatComma(SumPrice) & "원"
                    CATAsyncPrintString(PrintMsg7)

                    CATAsyncPrintLineFeed()
                    Dim PrintMsg12 As String = "[신용카드매출전표]"
                    CATAsyncPrintString(PrintMsg12)
                    Dim PrintMsg13 As String = "거 래 유 형: 신용거래 취소"
                    CATAsyncPrintString(PrintMsg13)
                    Dim PrintMsg14 As String = "거 래 번 호: " & kdData.TranIdx
                    CATAsyncPrintString(PrintMsg14)
                    ' Unlike the approval slip, the cancel slip also prints the merchant number
                    ' from VARS_KSNET_DPTCODE.
                    Dim PrintMsg14_1 As String = "가맹점 번호: " & VARS_KSNET_DPTCODE
                    CATAsyncPrintString(PrintMsg14_1)
                    Dim PrintMsg15 As String = "카드 발급사: " & kdData.CardCompanyName
                    CATAsyncPrintString(PrintMsg15)
                    Dim PrintMsg16 As String = "카드 매입사: " & kdData.BuyCompanyName
                    CATAsyncPrintString(PrintMsg16)
                    Dim PrintMsg17 As String = "카 드 번 호: " & InCreditCardNumber
                    CATAsyncPrintString(PrintMsg17)
                    Dim PrintMsg18 As String = "승 인 번 호: " & kdData.ResultCode
                    CATAsyncPrintString(PrintMsg18)
                    Dim PrintMsg19 As String = "승 인 일 시: " & kdData.RegDate.ToString()

                    CATAsyncPrintString(PrintMsg19)
                    Dim PrintMsg20 As String = "할       부: " & IIf(InMonthInstall = 0, "일시불", InMonthInstall & "개월")
                    CATAsyncPrintString(PrintMsg20)
                    ' The approval amount line shows the cancel total, the same SumPrice printed
                    ' above.
                    Dim PrintMsg21 As String = "승 인 금 액: " & NControlLibrary3.DF.fnFormatComma(SumPrice) & "원"
                    CATAsyncPrintString(PrintMsg21)


                    ' As on the approval slip, the signature block and message go only on the
                    ' customer copy.
                    If i = 0 Then
                        Dim PrintMsg22 As String = "================================================"
                        CATAsyncPrintString(PrintMsg22)
                        CATAsyncPrintLineFeed()
                        Dim PrintMsg23 As String = "[전자서명]"
                        CATAsyncPrintString(PrintMsg23)
                        Dim PrintMsg24 As String = "거래 VAN: KSNET"
                        CATAsyncPrintString(PrintMsg24)
                        CATAsyncPrintLineFeed()

                        Dim PrintMsg25 As String = "================================================"
                        CATAsyncPrintString(PrintMsg25)
                        CATAsyncPrintString(VARS_KSNET_MESSAGE)
                    End If

                    CATAsyncPrintLineFeed(2)
                    CATAsyncPrintPaperCut()


                End If
            Next

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub


End Class
