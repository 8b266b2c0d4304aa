' Runs card and cash-receipt payments through a serial card terminal driven by a native DLL, and
' keeps a matching transaction row in the database. KsNetWrite clears the caller's KsData, asks
' for installments when needed, inserts a provisional row through sbKsNetInsert, and writes a
' framed request whose original-serial field is the value that insert returns.
' KsNet_Payment_Result later takes the terminal's reply text, fills the same KsData, and either
' updates the row or logs the error text and deletes the row. KsNetPrint prints receipts from that
' filled KsData, and the public VARS_KSNET_* fields are shared settings read by these methods.
Imports NControlLibrary3

Module FUNC_KSNET
    Public KS_IP As String = "210.181.28.137"
    Public KS_TEST_IP As String = "210.181.28.116"
    Public KS_PORT As Integer = 9531
    Public VARS_KSNET_DPTCODE As String = ""
    ''' <summary>
    ''' Free text printed at the very end of the merchant copy only, after the signature block.
    ''' </summary>
    Public VARS_KSNET_MESSAGE As String = String.Empty
    ''' <summary>
    ''' Installment prompt rule in KsNetWrite for A1 sales: "A" always opens the installment dialog,
    ''' "B" opens it only when the price is 50,000 or more, and any other value never does, leaving
    ''' a lump-sum "00" request.
    ''' </summary>
    Public VARS_KSNET_CREDITCHECK_TYPE As String = "A"
    ''' <summary>
    ''' When True, KsNetPrint adds the merchant copy (pass i = 1), which is also the only copy that
    ''' carries the signature block and VARS_KSNET_MESSAGE.
    ''' </summary>
    Public VARS_KSNET_FOR_ACADEMY_TF As Boolean = False
    ''' <summary>
    ''' When True, KsNetPrint adds the card-company copy (pass i = 2); the customer copy is printed
    ''' regardless of both flags.
    ''' </summary>
    Public VARS_KSNET_FOR_CARD_TF As Boolean = False
    Public VARS_KSNET_CASHRECEIPT_TYPE As Boolean = False

    Private Const GWL_WNDPROC As Short = (-4)
    Private IsHooked As Boolean
    Private lpPrevWndProc As Integer
    Public tempdwNewLong As WindowProc

    ''' <summary>
    ''' Has the Win32 window-procedure shape so a managed method can be handed to the SetWindow
    ''' overload that takes a delegate.
    ''' </summary>
    Public Delegate Function WindowProc(ByVal hwnd As Integer, ByVal uMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    Public Enum KsTranDiv
        Credit = 1
        CashReceipt = 2
    End Enum

    ''' <summary>
    ''' Carries one transaction through its life: KsNetWrite resets it, KsNet_Payment_Result fills
    ''' it from the reply, sbKsNetUpdate or sbKsNetDelete send it to the database, and KsNetPrint
    ''' reads it for the slip. TranData keeps the whole reply text, whose positions KsNetPrint reads
    ''' again.
    ''' </summary>
    Public Structure KsData
        Public TranData As String
        Public Length As Integer
        Public TranIdx As String
        Public Status As Boolean
        Public ResultCode As String
        Public ErrorCode As String
        Public ErrorMessage As String
        Public RegDate As Date
        Public CardCompanyCode As String
        Public CardCompanyName As String
        Public CardDbName As String
        Public BuyCompanyCode As String
        Public BuyCompanyName As String
        Public BuyDbName As String
        Public KsNetIdx As Integer
        Public CreditCardNumber As String
        Public MonthInstall As String
    End Structure

    ''' <summary>
    ''' Request/response pair written by fnSetKsNetErrorText; on a refusal KsNet_Payment_Result puts
    ''' the serial number in ReqText and the full reply in ResText.
    ''' </summary>
    Public Structure KsrData
        Public ReqText As String
        Public ResText As String
    End Structure

    ' CAT 카드리더기와의 연동 함수
    Public Declare Function CATLogPath Lib "ksnetcomm.dll" (ByVal Path As String) As Integer
    Public Declare Function CATLogDeletion Lib "ksnetcomm.dll" (ByVal days As Integer) As Integer
    Public Declare Function CATSerialPort Lib "ksnetcomm.dll" (ByVal portNumber As Integer, ByVal portBaudrate As Integer) As Integer
    Public Declare Function CATAsyncOpen Lib "ksnetcomm.dll" (ByVal window As Integer) As Integer
    Public Declare Function CATAsyncClose Lib "ksnetcomm.dll" () As Integer
    ''' <summary>
    ''' ByRef Byte passes the address of the element given, so callers pass element 0 of the frame
    ''' and writeLength tells the DLL how many bytes follow from there. KsNetWrite treats only 0 as
    ''' success, while WriteToCAT returns the raw value.
    ''' </summary>
    Public Declare Function CATAsyncWrite Lib "ksnetcomm.dll" (ByRef writeData As Byte, ByVal writeLength As Integer) As Integer
    Public Declare Function CATWriteRead Lib "ksnetcomm.dll" (ByRef readData As Byte, ByRef writeData As Byte, ByVal writeLength As Integer) As Integer
    Public Declare Function CATAsyncPrintImage Lib "ksnetcomm.dll" (ByVal Path As String, ByVal xCnt As Integer, ByVal expandFlag As Integer) As Integer
    Public Declare Function CATAsyncPrintLineFeed Lib "ksnetcomm.dll" (Optional ByVal feedCnt As Integer = 1) As Integer
    Public Declare Function CATAsyncPrintPaperCut Lib "ksnetcomm.dll" () As Integer
    Public Declare Function CATAsyncPrintBarCode Lib "ksnetcomm.dll" (ByVal printNumber As String) As Integer
    ''' <summary>
    ''' LPStr marshaling converts the string to the system ANSI code page, the same encoding
    ''' KsNetPrint uses to measure widths; nFlag is passed straight through (KsNetPrint uses 1 for
    ''' normal lines, 15 for the company name and 5 for the paid total).
    ''' </summary>
    Public Declare Function CATAsyncPrintString Lib "ksnetcomm.dll" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal printData As String, Optional ByVal nFlag As Integer = 0) As Integer

    Public Declare Function CallWindow Lib "user32" Alias "CallWindowProcA" (ByVal lpPrevWndFunc As Integer, ByVal hwnd As Integer, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    ''' <summary>
    ''' Two overloads of one entry point: this one takes a raw integer such as a saved previous
    ''' procedure, the next takes a WindowProc delegate that the marshaler turns into a native
    ''' function pointer.
    ''' </summary>
    Public Declare Function SetWindow Lib "user32" Alias "SetWindowLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    Public Declare Function SetWindow Lib "user32" Alias "SetWindowLongA" (ByVal hwnd As Int32, ByVal nIndex As Int32, ByVal dwNewLong As WindowProc) As Int32

    Public Declare Function RequestApproval Lib "KSNet_ADSL" (ByVal strIpAddr As String, ByVal intPort As Integer, ByVal intMedia As Integer, ByVal strRequestMsg As String, ByVal intRequestLen As Integer, ByVal strRecvMsg As String, ByVal intReadTimeOut As Integer, ByVal intConnectOption As Integer) As Integer


    ''' <summary>
    ''' Sends one sale request to the terminal and reports only whether the write was accepted; the
    ''' approval itself arrives later as reply text for KsNet_Payment_Result. Returns True only when
    ''' CATAsyncWrite returns 0; after a reported exception control leaves the Try and the Boolean
    ''' default False is returned. Codes matching none of the cases below go out with the caller's
    ''' CashNumber and blank trader fields.
    ''' </summary>
    Public Function KsNetWrite(ByRef kdData As KsData,
                               ByVal strKsNetCode As String,
                               ByVal MemberIdx As Integer,
                               ByVal intPrice As Integer,
                               Optional ByVal CashNumber As String = "",
                               Optional ByVal ResultCode As String = "",
                               Optional ByVal MonthInsatall As Integer = 0,
                               Optional ByVal RegDate As String = "      ") As Boolean
        Dim strResult As String = String.Empty

        '할부 개월수
        Dim intRSeq As Integer = 0

        '거래일련번호
        Dim ReturnPayIdx As Integer = 0

        '결과코드
        Dim strResultCode As String = String.Empty

        '승인여부
        Dim TranStatus As Boolean = False

        '거래구분
        Dim strTranDiv As String = " "

        Dim strTranDiv1 As String = " "

        '신용거래 ResultCode 12자리에 맞춰주기
        Dim strCreditResultCode As String = ResultCode.PadRight(12, " "c)

        Try
            ' Clears the caller's structure first so values from an earlier transaction do not
            ' reach the insert below or the later reply parsing; KsNetIdx, CreditCardNumber and
            ' MonthInstall are not reset here.
            With kdData
                .TranData = String.Empty
                .Length = 0
                .TranIdx = String.Empty
                .Status = False
                .ResultCode = String.Empty
                .ErrorCode = String.Empty
                .ErrorMessage = String.Empty
                .RegDate = Now()
                .CardCompanyCode = String.Empty
                .CardCompanyName = String.Empty
                .CardDbName = String.Empty
                .BuyCompanyCode = String.Empty
                .BuyCompanyName = String.Empty
                .BuyDbName = String.Empty
            End With

            Select Case strKsNetCode
                Case "A1", "a1"
                    '일반신용
                    If VARS_KSNET_CREDITCHECK_TYPE = "A" Or (VARS_KSNET_CREDITCHECK_TYPE = "B" And intPrice >= 50000) Then
                        Dim objCreditCheck As frmCreditCheck = New frmCreditCheck(intPrice)
                        If objCreditCheck.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            intRSeq = objCreditCheck.fnGetMonthInstall()
                        End If
                        objCreditCheck.Dispose()

                    End If

                    ' Credit requests carry no receipt-purpose field, so the frame text ends right
                    ' after the 4-digit serial.
                    CashNumber = String.Empty

                Case "C1", "c1"
                    '현금영수증소득공제
                    strTranDiv = "1"

                    ' A Nothing number becomes empty and the field is omitted; otherwise it is
                    ' padded to 11 characters, while a longer value is sent whole.
                    If IsNothing(CashNumber) Then
                        CashNumber = String.Empty
                    Else
                        CashNumber = CashNumber.PadRight(11, " "c)
                    End If

                Case "B1", "b1"
                    '신용할부
                    intRSeq = MonthInsatall

                    CashNumber = String.Empty

                Case "D1", "d1"
                    '현금영수증지출증빙
                    strTranDiv = "1"
                    ' D1 differs from C1 only in this second trader flag being "1"; both
                    ' cash-receipt codes set the first flag.
                    strTranDiv1 = "1"

                    If IsNothing(CashNumber) Then
                        CashNumber = String.Empty
                    Else
                        CashNumber = CashNumber.PadRight(11, " "c)
                    End If
            End Select

            '거래임시번호생성
            ReturnPayIdx = sbKsNetInsert(MemberIdx, kdData, intPrice, String.Empty, strKsNetCode, intRSeq)

            strResult = String.Concat(strResult, strKsNetCode)                  '거래구분
            strResult = String.Concat(strResult, intRSeq.ToString.PadLeft(2, "0"c))  '할부기간
            strResult = String.Concat(strResult, strTranDiv)                    '거래자구분
            strResult = String.Concat(strResult, strTranDiv1)                   '거래자구분 1

            ' Total and taxable amounts are both the full price, while service charge and VAT are
            ' fixed zeros; for intPrice = 15000 each amount field reads "000015000".
            strResult = String.Concat(strResult, intPrice.ToString.PadLeft(9, "0"c))     '거래총금액
            strResult = String.Concat(strResult, "000000000")                            '봉사료
            strResult = String.Concat(strResult, intPrice.ToString.PadLeft(9, "0"c))     '과세금액
            strResult = String.Concat(strResult, "000000000")                            '부가가치세
            ' RegDate defaults to six spaces, so a caller that passes nothing keeps the field
            ' width without a date.
            strResult = String.Concat(strResult, RegDate)                        '거래일자

            strResult = String.Concat(strResult, strCreditResultCode)                   '원거래승인번호
            strResult = String.Concat(strResult, ReturnPayIdx.ToString.PadLeft(4, "0"c)) '원거래일련번호

            strResult = String.Concat(strResult, CashNumber)                            '영수증발행용도
            ' Prefixes the body length plus one as four digits. Worked example, A1 credit with
            ' defaults: 2+2+1+1+4×9+6+12+4 = 64 body characters and no cash number, so the prefix
            ' is "0065" and the text is 68 characters.
            strResult = CStr((strResult.Length) + 1).PadLeft(4, "0"c) & strResult

            ' Code page 949 turns each character into bytes; digits and spaces take one byte each,
            ' so the byte count matches the length prefix as long as the caller's strings hold
            ' only single-byte characters.
            Dim tmpSendString As Byte() = Text.Encoding.GetEncoding(949).GetBytes(strResult)
            ' New Byte(n + 2) allocates n + 3 bytes: STX, the n text bytes, ETX and one check
            ' byte; for the 68-byte example that is 71 bytes.
            Dim tmpBytes As Byte() = New Byte(tmpSendString.Length + 2) {}

            tmpBytes(0) = &H2
            Array.Copy(tmpSendString, 0, tmpBytes, 1, tmpSendString.Length)
            tmpBytes(tmpBytes.Length - 2) = &H3

            Dim xor_value As Byte = 0
            ' The check byte is the XOR of everything after STX up to and including ETX, indexes 1
            ' through Length - 2; STX itself is excluded.
            For i As Integer = 1 To (tmpBytes.Length - 2)
                xor_value = xor_value Xor tmpBytes(i)
            Next

            tmpBytes(tmpBytes.Length - 1) = xor_value

            Dim tmpReturn As Integer = CATAsyncWrite(tmpBytes(0), tmpBytes.Length)

            Select Case tmpReturn
                Case 0
                    Return True
                Case Else
                    Return False
            End Select

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport("FUNC_KSNET_2017:KsNetWrite", ex)
        End Try
    End Function

    ''' <summary>
    ''' Sends a one-byte command in a fixed 8-byte frame: STX, a four-byte length field, the
    ''' command, ETX and an XOR check byte, framed the same way as in KsNetWrite. The raw
    ''' CATAsyncWrite result is returned to the caller.
    ''' </summary>
    Public Function WriteToCAT(ByVal cmd As Byte) As Integer
        Dim i As Int16
        Dim XorVal As Byte
        Dim Byte8(7) As Byte

        Byte8(0) = &H2
        Byte8(1) = &H30
        Byte8(2) = &H30
        Byte8(3) = &H30
        Byte8(4) = &H32
        Byte8(5) = cmd
        Byte8(6) = &H3
        XorVal = 0
        ' XOR covers indexes 1 to 6, the length field, command and ETX, matching the rule in
        ' KsNetWrite; STX at index 0 is left out.
        For i = 1 To 6
            XorVal = XorVal Xor Byte8(i)
        Next
        Byte8(7) = XorVal
        Dim Result As Integer
        Result = CATAsyncWrite(Byte8(0), 8)
        If (Result >= 0) Then
            Select Case cmd
                Case &H5, &H30, &H10
            End Select
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Inserts the provisional transaction row and returns the stored procedure's scalar result,
    ''' which KsNetWrite sends as the original serial number; after a reported exception 0 is
    ''' returned. When KsNetWrite calls it, kdData has just been cleared, so TranIdx, result and
    ''' company fields are empty strings.
    ''' </summary>
    Public Function sbKsNetInsert(ByVal iMemberIdx As Integer, kdData As KsData, ByVal intPrice As Integer, InCreditCardNumber As String, ByVal InTranDiv As String, ByVal InMonthInstall As Integer) As Integer
        Dim cnt As Integer = 0

        Try
            Dim sQuery As String = "SP_Member_Pay_KSNET_INSERT"
            ' New SqlParameter(12) creates 13 slots, indexes 0 through 12, one for each parameter
            ' set below.
            Dim params() As SqlClient.SqlParameter = New SqlClient.SqlParameter(12) {}
            params(0) = New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY)
            params(1) = New SqlClient.SqlParameter("@MemberIdx", iMemberIdx)
            params(2) = New SqlClient.SqlParameter("@TranIdx", kdData.TranIdx)
            params(3) = New SqlClient.SqlParameter("@CreditCardNum", InCreditCardNumber)
            params(4) = New SqlClient.SqlParameter("@TranDiv", InTranDiv)
            params(5) = New SqlClient.SqlParameter("@MonthInstall", InMonthInstall)
            params(6) = New SqlClient.SqlParameter("@Price", intPrice)
            params(7) = New SqlClient.SqlParameter("@ResultCode", kdData.ResultCode)
            params(8) = New SqlClient.SqlParameter("@ErrorCode", kdData.ErrorCode)
            params(9) = New SqlClient.SqlParameter("@CardCompanyCode", kdData.CardCompanyCode)
            params(10) = New SqlClient.SqlParameter("@CardCompanyName", kdData.CardCompanyName)
            params(11) = New SqlClient.SqlParameter("@BuyCompanyCode", kdData.BuyCompanyCode)
            params(12) = New SqlClient.SqlParameter("@BuyCompanyName", kdData.BuyCompanyName)

            cnt = fnGetExecProcScalar(sQuery, params)

            Dim tmpIdx As Integer = cnt

            kdData.KsNetIdx = tmpIdx

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport("FUNC_KSNET:sbKsNetInsert", ex)
        End Try

        Return cnt
    End Function


    ''' <summary>
    ''' Writes the approved reply's fields onto the existing row; KsNet_Payment_Result calls it only
    ''' when the status character is "O", after the company names have been looked up. Returns the
    ''' scalar result, or 0 after a reported exception.
    ''' </summary>
    Public Function sbKsNetUpdate(kdData As KsData) As Integer
        Dim cnt As Integer = 0
        Try
            Dim sQuery As String = "SP_Member_PAY_KSNET_UPDATE"
            Dim params() As SqlClient.SqlParameter = New SqlClient.SqlParameter(9) {}
            params(0) = New SqlClient.SqlParameter("@Idx", kdData.TranIdx)
            params(1) = New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY)
            params(2) = New SqlClient.SqlParameter("@TranIdx", kdData.TranIdx)
            params(3) = New SqlClient.SqlParameter("@CreditCardNum", kdData.CreditCardNumber)
            params(4) = New SqlClient.SqlParameter("@ResultCode", kdData.ResultCode)
            params(5) = New SqlClient.SqlParameter("@ErrorCode", kdData.ErrorCode)
            params(6) = New SqlClient.SqlParameter("@CardCompanyCode", kdData.CardCompanyCode)
            params(7) = New SqlClient.SqlParameter("@CardCompanyName", kdData.CardCompanyName)
            params(8) = New SqlClient.SqlParameter("@BuyCompanyCode", kdData.BuyCompanyCode)
            params(9) = New SqlClient.SqlParameter("@BuyCompanyName", kdData.BuyCompanyName)

            cnt = fnGetExecProcScalar(sQuery, params)

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport("FUNC_KSNET:sbKsNetUpdate", ex)
        End Try

        Return cnt
    End Function

    ''' <summary>
    ''' Removes the provisional row after a refusal, matched by the reply's serial number and the
    ''' company key; returns the scalar result, or 0 after a reported exception.
    ''' </summary>
    Public Function sbKsNetDelete(kdData As KsData) As Integer
        Dim cnt As Integer = 0
        Try
            Dim sQuery As String = "SP_Member_PAY_KSNET_DELETE"
            Dim params() As SqlClient.SqlParameter = New SqlClient.SqlParameter(1) {}
            params(0) = New SqlClient.SqlParameter("@Idx", kdData.TranIdx)
            params(1) = New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY)

            cnt = fnGetExecProcScalar(sQuery, params)

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport("FUNC_KSNET:sbKsNetDelete", ex)
        End Try

        Return cnt
    End Function

    ''' <summary>
    ''' Stores a request/response text pair; the scalar result is discarded and failures are only
    ''' reported, so a failed log does not interrupt the refusal path in KsNet_Payment_Result.
    ''' </summary>
    Public Sub fnSetKsNetErrorText(ByVal strResult As KsrData)
        Try
            Dim sQuery As String = "SP_Member_Pay_KSNET_ERROR_INSERT"
            Dim params() As SqlClient.SqlParameter = New SqlClient.SqlParameter(2) {}
            params(0) = New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY)
            params(1) = New SqlClient.SqlParameter("@ReqText", strResult.ReqText)
            params(2) = New SqlClient.SqlParameter("@ResText", strResult.ResText)
            fnGetExecProcScalar(sQuery, params)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport("FUNC_KSNET:fnSetKsNetErrorText", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the descriptive text for a response code; if several rows come back the last one
    ''' read wins, and with no rows or on an exception the result is an empty string. The connection
    ''' is closed in Finally whether or not the query succeeds.
    ''' </summary>
    Private Function fnGetKsNetErrorResponse(ByVal ResCode As String) As String
        Dim conn As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString())
        Dim comm As SqlClient.SqlCommand = conn.CreateCommand

        Dim datareader As SqlClient.SqlDataReader
        Dim ResText As String = ""

        Try
            conn.Open()
            comm.CommandType = CommandType.StoredProcedure

            comm.CommandText = "Velsaza..SP_3000_KSNET_RESPONSE_DEFINE_SELECT"

            With comm.Parameters
                .Clear()
                .Add("@ResCode", SqlDbType.Char).Value = ResCode
            End With

            datareader = comm.ExecuteReader()
            If datareader.HasRows Then
                While datareader.Read()
                    ResText = datareader("ResText")
                End While
            End If
            datareader.Close()
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport("FUNC_KSNET:fnGetKsNetErrorResponse", ex)
        Finally
            conn.Close()
        End Try

        Return ResText
    End Function

    ''' <summary>
    ''' Same pattern as fnGetKsNetErrorResponse, mapping a two-character card code to its company
    ''' name; KsNet_Payment_Result uses it for both the issuer and the acquirer code, and an unknown
    ''' code yields an empty name.
    ''' </summary>
    Public Function fnGetKsNetCardCompany(ByVal CompanyCode As String) As String
        Dim conn As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString())
        Dim comm As SqlClient.SqlCommand = conn.CreateCommand

        Dim datareader As SqlClient.SqlDataReader
        Dim CompanyName As String = ""

        Try
            conn.Open()
            comm.CommandType = CommandType.StoredProcedure

            comm.CommandText = "Velsaza..SP_3000_KSNET_CARD_DEFINE_SELECT"

            With comm.Parameters
                .Clear()
                .Add("@CardCode", SqlDbType.Char).Value = CompanyCode
            End With

            datareader = comm.ExecuteReader()
            If datareader.HasRows Then
                While datareader.Read()
                    CompanyName = datareader("CompanyName")
                End While
            End If
            datareader.Close()
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport("FUNC_KSNET:fnGetKsNetCardCompany", ex)
        Finally
            conn.Close()
        End Try

        Return CompanyName
    End Function

    ''' <summary>
    ''' Prints up to three receipt copies on the terminal printer. Pass 0 is the customer copy and
    ''' always printed, pass 1 the merchant copy, pass 2 the card-company copy, each ending with a
    ''' paper cut. Item lines come from lvList's checked items, using sub-item 0 as the name and
    ''' sub-item 5 as the price text.
    ''' </summary>
    Public Sub KsNetPrint(lvList As ListView, ClassNum As String, MemberName As String, SumPrice As Integer, DiscountPrice As Integer, PayPrice As Integer, kdData As KsData, InSignTF As Boolean)
        Try
            Dim LinePrintLen As Integer = 42, LeftBlankLen As Integer = 0
            Dim FirstLine As String = "", PrintName As String = ""
            Dim strTranName As String = String.Empty, strPrintAddr As String = String.Empty
            Dim strPrintTel As String = String.Empty
            ' Right alignment below counts bytes in this encoding, so a character that encodes to
            ' two bytes takes two of the 42 columns; each label plus value has to fit in 42 bytes.
            Dim enc As System.Text.Encoding = System.Text.Encoding.Default
            '결제구분: 응답전문의 거래구분(STX와 길이 4자리 다음 2자리)
            Select Case Mid(kdData.TranData, 6, 2)
                ' B1 and D1 replies match neither case, leaving the type name empty on the slip.
                Case "A1", "a1"
                    '신용거래
                    strTranName = "신용거래"
                Case "C1", "c1"
                    '현금거래
                    strTranName = "현금거래"
            End Select

            For i As Integer = 0 To 2
                If i = 0 Or (i = 1 And VARS_KSNET_FOR_ACADEMY_TF) Or (i = 2 And VARS_KSNET_FOR_CARD_TF) Then
                    strPrintTel = VAR_COMPANY_NAME
                    strPrintAddr = VAR_COMPANY_ADDRESS

                    Select Case i
                        Case 0
                            CATAsyncPrintString("[고객용 영수증]", 1)
                        Case 1
                            CATAsyncPrintString("[가맹점용 영수증]", 1)
                        Case 2
                            CATAsyncPrintString("[카드사용 영수증]", 1)
                    End Select
                    CATAsyncPrintString(strPrintTel, 15)
                    CATAsyncPrintLineFeed(1)

                    ' FirstLine is only measured: the printed line puts the computed spaces
                    ' between the number and the representative name so the name ends at column
                    ' 42.
                    FirstLine = "사업자번호: " & VAR_COMPANY_NUMBER & "대표: " & VAR_USER_NAME

                    LeftBlankLen = LinePrintLen - enc.GetBytes(FirstLine).GetLength(0)
                    CATAsyncPrintString("사업자번호: " & VAR_COMPANY_NUMBER & StrDup(LeftBlankLen, " ") & "대표: " & VAR_USER_NAME, 1) ' 대표 및 사업자 번호

                    CATAsyncPrintString(strPrintAddr, 1) '주소

                    CATAsyncPrintString("TEL : " & VAR_COMPANY_TEL, 1) ' Phone

                    CATAsyncPrintString(StrDup(LinePrintLen, "="), 1)

                    CATAsyncPrintString(ClassNum & "     " & MemberName, 1)

                    CATAsyncPrintString(StrDup(LinePrintLen, "="), 1) '한라인

                    '강좌명 및 이용금액
                    For Each item As ListViewItem In lvList.CheckedItems
                        ' The line is first built without padding just to measure it, then rebuilt
                        ' with the gap; a 30-byte unpadded line gets 12 spaces after the name.
                        PrintName = "-" & item.SubItems(0).Text & item.SubItems(5).Text & "원"
                        LeftBlankLen = LinePrintLen - enc.GetBytes(PrintName).GetLength(0)
                        PrintName = "-" & item.SubItems(0).Text & StrDup(LeftBlankLen, " ") & item.SubItems(5).Text & "원"
                        CATAsyncPrintString(PrintName, 1)
                    Next

                    CATAsyncPrintString(StrDup(LinePrintLen, "-"), 1) '한라인

                    ' On a system whose default code page is 949, the label with its colon and
                    ' space is 10 bytes and the currency word 2, so a six-character formatted
                    ' amount gives 18 bytes and 24 spaces of padding.
                    PrintName = "합계금액: " & DF.fnFormatComma(SumPrice.ToString) & "원"
                    LeftBlankLen = LinePrintLen - enc.GetBytes(PrintName).GetLength(0)
                    CATAsyncPrintString("합계금액: " & StrDup(LeftBlankLen, " ") & DF.fnFormatComma(SumPrice.ToString) & "원", 1)

                    PrintName = "할인금액: " & DF.fnFormatComma(DiscountPrice.ToString) & "원"
                    LeftBlankLen = LinePrintLen - enc.GetBytes(PrintName).GetLength(0)
                    CATAsyncPrintString("할인금액: " & StrDup(LeftBlankLen, " ") & DF.fnFormatComma(DiscountPrice.ToString) & "원", 1)

                    CATAsyncPrintString(StrDup(LinePrintLen, "-"), 1) '한라인

                    PrintName = "결제금액: " & DF.fnFormatComma(PayPrice.ToString) & "원"
                    LeftBlankLen = LinePrintLen - enc.GetBytes(PrintName).GetLength(0)
                    CATAsyncPrintString("결제금액: " & StrDup(LeftBlankLen, " ") & DF.fnFormatComma(PayPrice.ToString) & "원", 5) ' 전체 금액

                    CATAsyncPrintString(StrDup(LinePrintLen, "="), 1)

                    CATAsyncPrintLineFeed(1)

                    CATAsyncPrintString("[신용카드매출전표]", 1)

                    CATAsyncPrintString("거 래 유 형: " & strTranName & "승인", 1)
                    CATAsyncPrintString("거 래 번 호: " & kdData.TranIdx, 1)
                    CATAsyncPrintString("카드 발급사: " & kdData.CardCompanyName, 1)
                    CATAsyncPrintString("카드 매입사: " & kdData.BuyCompanyName, 1)
                    CATAsyncPrintString("카 드 번 호: " & kdData.CreditCardNumber, 1)
                    CATAsyncPrintString("승 인 번 호: " & kdData.ResultCode, 1)
                    CATAsyncPrintString("승 인 일 시: " & kdData.RegDate.ToString, 1)
                    ' MonthInstall is the string set by KsNet_Payment_Result, "0" for a lump sum,
                    ' so an installment field of "00" prints the lump-sum wording and "03" prints
                    ' 3 months.
                    CATAsyncPrintString("할       부: " & IIf(kdData.MonthInstall = "0", "일시불", kdData.MonthInstall & "개월"), 1)
                    CATAsyncPrintString("승 인 금 액: " & DF.fnFormatComma(PayPrice.ToString) & "원", 1)

                    CATAsyncPrintLineFeed(1)

                    ' Only the merchant copy gets the signature section and the trailing
                    ' VARS_KSNET_MESSAGE line.
                    If i = 1 Then
                        CATAsyncPrintString(StrDup(LinePrintLen, "="), 1)

                        CATAsyncPrintLineFeed(1)

                        If InSignTF = True Then
                            CATAsyncPrintString("[전자서명]", 1)
                            CATAsyncPrintString("거래 VAN: KSNET", 1)
                            ' With InSignTF set, the signature image is read from TempImg\Sign.bmp
                            ' under the startup folder; if it is missing a message box appears and
                            ' the copy continues without it. Without InSignTF four blank lines are
                            ' left for a handwritten signature.
                            If System.IO.File.Exists(Application.StartupPath & "\TempImg\Sign.bmp") Then
                                CATAsyncPrintImage(Application.StartupPath & "\TempImg\Sign.bmp", 3, 2)
                            Else
                                MsgBox("전자 서명 이미지 파일 없음", MsgBoxStyle.Exclamation)
                            End If
                        Else
                            CATAsyncPrintString("[서명]", 1)
                            CATAsyncPrintLineFeed(4)
                        End If
                        CATAsyncPrintLineFeed(1)

                        CATAsyncPrintString(StrDup(LinePrintLen, "="), 1)

                        CATAsyncPrintString(VARS_KSNET_MESSAGE, 1)
                    End If

                    CATAsyncPrintPaperCut()
                End If
            Next
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport("FUNC_KSNET_2017::sbKsNetPrint", ex)
        End Try
    End Sub
    ' Window messages and progress codes of the KSNET terminal's DLL (its native stand-in in
    ' stubs/native uses the same values).
    Public Const WM_KSNET_SYSTEM_ATTACH As Integer = &H400 + 200
    ''' <summary>
    ''' &amp;H400 is the Win32 WM_USER base, so these two IDs sit 200 and 201 above it, inside the
    ''' application-defined message range.
    ''' </summary>
    Public Const WM_KSNET_CAT_ATTACH As Integer = &H400 + 201
    Public Const FN_WORKING_CANCEL As Integer = &H10, FN_IC_CONFIRM As Integer = &H6, FN_IC_PICKUP As Integer = &H15, FN_WAIT_CARD As Integer = &H31
    Public Const FN_CARD_READ As Integer = &H33, FN_INPUT_HALBU As Integer = &H40, FN_SELECT_HALBU As Integer = &H41, FN_SELECT_COMPLETE As Integer = &H42
    Public Const FN_INPUT_PASSWORD As Integer = &H43, FN_INPUT_BIRTH As Integer = &H44, FN_WAIT_SIGN As Integer = 57, FN_GETSIGN_CONTINUE As Integer = 58
    Public Const FN_WORKING_FALLBACK As Integer = 88, FN_UI_WAIT As Integer = &H3B, FN_WAIT_ANOTHERKEY As Integer = &H3C, FN_UI_COMPLETE As Integer = &H3D
    Public Const RF_NO_KEY As Integer = 89, RF_ANOTHER_SERVER As Integer = 121, RF_TIMEOUT As Integer = 73, RF_OTHER_FAIL As Integer = 105, RF_REQUESTCODE_COMPLETE As Integer = &H32
    Public Const TX_COMM_ERR As Byte = 251, TX_TIME_IN As Byte = 252, TX_TIME_OUT As Byte = 253, TX_ESC As Byte = 254

    ''' <summary>
    ''' 단말기 응답전문을 kdData에 옮기고 승인여부를 반환한다. 전문(STX부터): 길이(4) 거래구분(2)
    ''' 승인여부(1, O/X) 일련번호(4) 응답코드(4) 승인번호(12) 승인일시(12, yyMMddHHmmss) 발급사(2)
    ''' 매입사(2) 카드번호(16) 할부(2) 금액(9) ETX. 승인이면 거래내역을 갱신하고, 거절이면 응답코드의
    ''' 설명을 보여주고 기록한 뒤 임시 거래내역을 지운다.
    ''' </summary>
    Public Function KsNet_Payment_Result(ByVal strData As String, ByRef kdData As KsData) As Boolean
        Dim rData As KsrData
        Try
            ' The 71-character minimum covers STX through the last amount digit at index 70;
            ' shorter text sets ErrorCode "9999", shows its description and returns False without
            ' touching the database.
            If strData.Length < 71 Then
                kdData.ErrorCode = "9999"
                kdData.ErrorMessage = fnGetKsNetErrorResponse(kdData.ErrorCode)
                MsgBox("단말기 응답을 읽을 수 없습니다." & vbCrLf & kdData.ErrorMessage, MsgBoxStyle.Exclamation)
                Return False
            End If
            With kdData
                .TranData = strData
                .Length = strData.Length
                ' Indexes are zero-based: 0 is STX, 1 to 4 the length, 5 and 6 the trade code, so
                ' the status is index 7 and the serial starts at 8.
                .TranIdx = strData.Substring(8, 4)
                .Status = (strData.Substring(7, 1) = "O")
                .ErrorCode = strData.Substring(12, 4)
                If .Status Then
                    .ResultCode = strData.Substring(16, 12).Trim
                    ' ParseExact with a Nothing provider uses the current culture; a malformed
                    ' date throws and lands in the Catch, which returns False without updating or
                    ' deleting the row.
                    .RegDate = Date.ParseExact(strData.Substring(28, 12), "yyMMddHHmmss", Nothing)
                    .CardCompanyCode = strData.Substring(40, 2).Trim
                    .BuyCompanyCode = strData.Substring(42, 2).Trim
                    .CreditCardNumber = strData.Substring(44, 16).Trim
                    ' CInt throws on non-digit text, sending the reply to the Catch; otherwise
                    ' leading zeros are dropped.
                    .MonthInstall = CInt(strData.Substring(60, 2)).ToString
                    ' Blank codes skip the lookup, leaving whatever name the structure already
                    ' held, which is empty after KsNetWrite's reset.
                    If .CardCompanyCode.Length > 0 Then .CardCompanyName = fnGetKsNetCardCompany(.CardCompanyCode)
                    If .BuyCompanyCode.Length > 0 Then .BuyCompanyName = fnGetKsNetCardCompany(.BuyCompanyCode)
                    .CardDbName = .CardCompanyName
                    .BuyDbName = .BuyCompanyName
                    sbKsNetUpdate(kdData)
                Else
                    .ErrorMessage = fnGetKsNetErrorResponse(.ErrorCode)
                    ' The refusal is logged before the provisional row is deleted, with the serial
                    ' number as the request text and the whole reply as the response.
                    rData.ReqText = .TranIdx
                    rData.ResText = strData
                    fnSetKsNetErrorText(rData)
                    sbKsNetDelete(kdData)
                    MsgBox("승인이 거절되었습니다." & vbCrLf & "[" & .ErrorCode & "] " & .ErrorMessage, MsgBoxStyle.Exclamation)
                End If
            End With
            ' Status is True only when index 7 of the reply is the letter O, so the caller gets
            ' False for every refusal.
            Return kdData.Status
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport("FUNC_KSNET:KsNet_Payment_Result", ex)
            Return False
        End Try
    End Function

End Module
