' Runs a card-terminal cancellation dialog. On load it opens the terminal asynchronously with this
' form's handle and, if that succeeds, replaces the form's window procedure so terminal messages
' reach WindowProc; it also reads the original payment row from the database. Pressing OK
' optionally collects a cash-receipt identity number, then sends a request to the terminal. The
' terminal answers through messages 1224 and 1225, which KsNetProcess turns into signature points,
' status updates and a final result. A successful result prints the cancellation slips and closes
' the dialog with OK, and closing the form closes the terminal and unhooks if hooked.
Imports System.Runtime.InteropServices
Imports NControlLibrary3

Public Class frmKsNetCancel
    Inherits frm1ShowDialogParent
#Region " 변수 "
    Private intMemberIdx As Integer = 0 '학생등록번호
    Private intTranIdx As Integer = 0   '거래번호
    ''' <summary>
    ''' Passed ByRef to KsNet_Payment_Result and KsNetWrite, and its fields are printed on the slips
    ''' by KsNetPrint_Cancel.
    ''' </summary>
    Private kdData As FUNC_KSNET.KsData '거래 데이타
    ''' <summary>
    ''' This value and the other payment fields below are filled by sbUpdateKsNet_Info from the
    ''' stored payment row and then passed to KsNetWrite when the terminal starts the cancellation.
    ''' </summary>
    Private strResultCode As String = "" '승인번호
    Private strRegDate As String = ""   '승인일자 
    Private intPrice As Integer = 0     '결재금액
    Private strMonthInstall As String = String.Empty '할부개월
    Private strTranDiv As String = String.Empty '거래구분
    Private strCashNumber As String = String.Empty '주민번호
    ''' <summary>
    ''' Set to False when the signature panel opens (status 57) and to True once the signature
    ''' bitmap is saved (status 58); KsNetPrint_Cancel uses it to choose between the saved image and
    ''' a blank signing area.
    ''' </summary>
    Private isSign As Boolean = False '전표서명

    ''' <summary>
    ''' -4 is the standard Win32 index for a window's procedure, used by Hook and Unhook.
    ''' </summary>
    Const GWL_WNDPROC As Short = -4   'System Constants More negative => available for subclassing
    Dim IsHooked As Boolean '후킹
    ''' <summary>
    ''' Holds the procedure that was active before Hook; WindowProc forwards every message to it,
    ''' and Unhook puts it back.
    ''' </summary>
    Dim lpPrevWndProc As Integer '현 프로세스
#End Region
    Sub New(ByVal InMemberIdx As Integer, ByVal InTranIdx As Integer)
        InitializeComponent()
        intMemberIdx = InMemberIdx
        intTranIdx = InTranIdx
    End Sub
#Region " 폼 컨트롤 "
    Private Sub frmKsNetCancel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try '-----------------------------------------
            ' The terminal is opened only when the feature flag and the model setting are both
            ' True; otherwise no hook is installed and the OK button keeps its designer state.
            If My.Settings.VARS_KSNET_USE_TF = True Then
                Select Case My.Settings.VARS_KSNET_MODEL
                    Case True
                        CATSerialPort(My.Settings.VARS_KSNET_PORT, My.Settings.VARS_KSNET_SPEED)
                        Select Case CATAsyncOpen(Me.Handle.ToInt32) '--------------- CATAsyncOpen

                            Case 0 ' CAT_ASYNC_SUCCESS				//	0	정상적으로 Open
                                ' Hooking happens only after a successful open, so WindowProc is
                                ' in place before the user can press OK and start terminal
                                ' traffic.
                                Hook()
                                txtKsNetNotice.Text = "[확인] 버튼을 누르시고, 단말기에서 진행하세요."
                                btnOK.Visible = True

                            ' Nothing is done here, so the form stays open without a hook and
                            ' without a visible OK button.
                            Case -1247 ' CAT_ASYNC_COM_OPEN_ERROR	//	COM Port opne error(다른 프로그램이 Serial Port auto 실행 중). Status 확인
                                ' 가능 시 timer 이용 자동처리로 open을 재시도 해 주세요.

                        End Select
                End Select
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try '-----------------------------------------

        ' Runs even when opening the terminal failed or threw, so the payment details are always
        ' shown.
        sbUpdateKsNet_Info()
    End Sub

    Private Sub frmKsNetCancel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' CATAsyncClose is called on every close; the window procedure is restored only if Hook
        ' succeeded, because Unhook with no saved procedure would install an invalid one.
        Call CATAsyncClose()
        If IsHooked Then Call Unhook()
    End Sub

#End Region

#Region " 사용자 정의 함수 "
    Private Sub sbUpdateKsNet_Info()
        Try
            ' Fetches the payment identified by the transaction number and company key. If several
            ' rows return, each overwrites the fields, so the last row wins; no row leaves the
            ' defaults, such as a price of 0.
            dt = fnGetExecProcSELECT("SP_Member_Pay_KSNET_SELECT", _
            New SqlClient.SqlParameter("@Idx", intTranIdx), _
            New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY))
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    txtResultCode.Text = dr("ResultCode")
                    txtRegDate.Text = dr("RegDate").ToString()
                    txtPrice.Text = DF.fnFormatComma(dr("Price")) & "원"

                    strResultCode = dr("ResultCode")
                    ' The terminal expects the original approval date as a two-digit year followed
                    ' by month and day, six characters in all.
                    strRegDate = CDate(dr("RegDate")).ToString("yyMMdd")
                    intPrice = dr("Price")
                    strMonthInstall = dr("MonthInstall")
                    strTranDiv = dr("TranDiv")
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    Public Sub KsNetPrint_Cancel(ByVal InSignTF As Boolean)
        Try
            Dim nTotalLen As Integer = 43
            Dim strLine As String = ""
            Dim intSpaceSize As Integer = 0 '스페이스 사이즈
            Dim strCPName As String = String.Empty '회사이름
            Dim strCPAddr As String = String.Empty '회사주소
            Dim eKs As System.Text.Encoding = System.Text.Encoding.Default

            ' Replaces the stored code with a printable label, so after this call strTranDiv no
            ' longer holds "A1" or "C1".
            Select Case strTranDiv
                Case "A1", "a1"
                    strTranDiv = "신용거래"
                Case "C1", "c1"
                    strTranDiv = "현금거래"
            End Select

            ' Copy 0 (customer) is always printed; copy 1 (merchant) and copy 2 (card) are printed
            ' only when their settings are True, each ending with a paper cut.
            For k = 0 To 2
                If k = 0 Or (k = 1 And VARS_KSNET_FOR_ACADEMY_TF = True) _
                    Or (k = 2 And VARS_KSNET_FOR_CARD_TF = True) _
                Then
                    strCPName = VAR_COMPANY_NAME
                    strCPAddr = VAR_COMPANY_ADDRESS

                    Select Case k
                        Case 0
                            CATAsyncPrintString("[고객용 영수증]", 1)
                        Case 1
                            CATAsyncPrintString("[가맹점용 영수증]", 1)
                        Case 2
                            CATAsyncPrintString("[카드사용 영수증]", 1)

                    End Select
                    CATAsyncPrintString(strCPName, 15)
                    Call CATAsyncPrintLineFeed(1)
                    strLine = "사업자번호: " & VAR_COMPANY_NUMBER & "대표: " & VAR_COMPANY_NAME
                    ' Pads by byte count in the default encoding, so a double-byte Korean
                    ' character takes two of the 43 columns. For example, a 38-byte line gets 5
                    ' spaces; a line over 43 bytes gets none.
                    intSpaceSize = nTotalLen - eKs.GetBytes(strLine).GetLength(0)
                    If intSpaceSize < 0 Then intSpaceSize = 0
                    CATAsyncPrintString("사업자번호: " & VAR_COMPANY_NUMBER & StrDup(intSpaceSize, " ") & "대표: " & VAR_COMPANY_NAME, 1)
                    CATAsyncPrintString(strCPAddr, 1)
                    CATAsyncPrintString("TEL : " & VAR_COMPANY_TEL, 1)
                    CATAsyncPrintString(StrDup(nTotalLen, "="), 1)
                    Call CATAsyncPrintLineFeed(1)
                    CATAsyncPrintString("[신용카드취소전표]", 1)
                    CATAsyncPrintString("거 래 유 형: " & strTranDiv & " 승인 취소", 1)
                    CATAsyncPrintString("거 래 번 호: " & kdData.TranIdx, 1)
                    CATAsyncPrintString("카드 발급사: " & kdData.CardCompanyName, 1)
                    CATAsyncPrintString("카드 매입사: " & kdData.BuyCompanyName, 1)
                    CATAsyncPrintString("카 드 번 호: " & kdData.CreditCardNumber, 1)
                    CATAsyncPrintString("승 인 번 호: " & kdData.ResultCode, 1)
                    CATAsyncPrintString("승 인 일 시: " & kdData.RegDate.ToString(), 1)
                    CATAsyncPrintString("할       부: ", 1)
                    CATAsyncPrintString("승 인 금 액: " & DF.fnFormatComma(CStr(intPrice)) & "원", 1)
                    ' Only the merchant copy carries the signature block and the closing message.
                    If k = 1 Then
                        CATAsyncPrintString(StrDup(nTotalLen, "="), 1)
                        Call CATAsyncPrintLineFeed(1)
                        If InSignTF = True Then
                            CATAsyncPrintString("[전자서명]", 1)
                            CATAsyncPrintString("거래 VAN: KSNET", 1)
                            ' The image is the one saved by KsNetProcess on status 58; if it is
                            ' missing, a warning is shown and printing continues without it.
                            If System.IO.File.Exists(Application.StartupPath & "\TempImg\Sign.bmp") Then
                                CATAsyncPrintImage(Application.StartupPath & "\TempImg\Sign.bmp", 3, 2)
                            Else
                                MsgBox("전자 서명 이미지 파일 없음", vbExclamation)
                            End If
                        Else
                            CATAsyncPrintString("[서명]", 1)
                            CATAsyncPrintLineFeed(4)
                        End If
                        CATAsyncPrintLineFeed(1)
                        CATAsyncPrintString(StrDup(nTotalLen, "="), 1)
                        CATAsyncPrintString(VARS_KSNET_MESSAGE, 1)
                    End If
                    CATAsyncPrintPaperCut()
                End If
            Next
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' A cash cancellation may need the customer's identity number. If the receipt dialog is
        ' not confirmed, strCashNumber stays empty.
        If strTranDiv = "C1" Or strTranDiv = "c1" Then
            If VARS_KSNET_CASHRECEIPT_TYPE = True Then
                Dim frm As New frmCashReceiptAdd(intMemberIdx)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    strCashNumber = frm.fnGetIdentityNumber
                End If
            End If
        End If

        Call KsNet_Payment()
    End Sub

#Region " KSNet Extra Function "
    Private Sub KsNet_Payment()
        Try
            Call WriteToCAT(5)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

#Region " Window procedure for hook "
    Public Sub Hook()
        If (IsHooked = True) Then  'Just in case...
            Exit Sub
        End If
        ' The delegate is kept in tempdwNewLong so that native code keeps a live reference to it
        ' while the hook is installed.
        tempdwNewLong = New FUNC_KSNET.WindowProc(AddressOf WindowProc)
        ' Returns the old procedure, which must be saved so that WindowProc can forward messages
        ' and Unhook can restore it.
        lpPrevWndProc = SetWindow(Me.Handle.ToInt32(), GWL_WNDPROC, tempdwNewLong)
        IsHooked = True
    End Sub
    Public Sub Unhook()
        Dim temp As Integer
        If (IsHooked = False) Then
            Exit Sub
        End If
        temp = SetWindow(Me.Handle.ToInt32(), GWL_WNDPROC, lpPrevWndProc)
        IsHooked = False
    End Sub
    Public Function WindowProc(ByVal hw As Integer, ByVal uMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Dim rsltCopy() As Byte = Nothing    '복사해 올 데이터 배열
        Dim FuncRet As Integer = 0      '인터페이스 함수 리턴값
        Dim sLength As Integer = 0      '리드한 데이터의 길이

        ' Both terminal messages carry the data length in wParam and a pointer to the bytes in
        ' lParam. A zero length gives an empty array, and a null pointer leaves the bytes zeroed.
        If uMsg = 1224 Or uMsg = 1225 Then                     '인터페이스창에 문자열 전송(AddString)*
            sLength = wParam                             '보낼 문자열 길이를 변수에 저장
            If sLength >= 0 Then
                ReDim rsltCopy(sLength - 1)                                    '보낼 문자열 길이만큼 복사할 배열 크기 변경
                If lParam <> 0 Then Marshal.Copy(CType(lParam, IntPtr), rsltCopy, 0, wParam)  '수신버퍼 영역 복사
            End If
            Call KsNetProcess(uMsg, sLength, rsltCopy)                     '인터페이스에 복사해 옴
        End If
        ' Every message, including the terminal's, is passed on to the original procedure so the
        ' form keeps working normally.
        FuncRet = CallWindow(lpPrevWndProc, hw, uMsg, wParam, lParam) ' Pass to original windows procedure

        Return FuncRet
    End Function
    Public Sub KsNetProcess(ByVal uMsg As Integer, ByVal readLength As Integer, ByRef readData() As Byte)
        Try

            Dim Result As Boolean = True
            Dim by As Byte
            Dim TranDiv As String = String.Empty
            ' Message 1224 is accepted but does nothing; Result stays True, so the form state is
            ' left unchanged.
            If uMsg = 1224 Then


            ElseIf uMsg = 1225 Then
                ' A 6-byte packet whose second byte is &HB1 is one signature point; bytes 2 and 3
                ' give X and Y, each in the range 0 to 255.
                If readLength = 6 And readData(1) = &HB1S Then

                    Dim X As Short = CShort(readData(2))
                    Dim Y As Short = CShort(readData(3))
                    UcKsNet_Sign1.AddSignXY(X, Y)

                ElseIf readLength = 8 Then
                    by = CByte(readData(5))
                    Select Case by
                        Case 16 ' 실패
                            ' Status 상태 표시 "거래 failed"
                            MsgBox("결제가 취소되었습니다. 다시 결제를 진행하세요.", vbExclamation)
                            Result = False
                        Case 6
                            txtKsNetNotice.Text = "단말기에서 거래취소가 진행중입니다."
                            btnOK.Enabled = False
                            btnCancel.Enabled = False
                            ' Maps the original transaction code to its cancellation code. Any
                            ' other code leaves TranDiv empty.
                            Select Case strTranDiv
                                Case "A1", "a1"
                                    TranDiv = "b1"
                                Case "C1", "c1"
                                    TranDiv = "d1"
                            End Select
                            ' An empty MonthInstall is sent as 0. CInt throws on a non-numeric
                            ' MonthInstall. The Catch below reports it, and the buttons stay disabled.
                            Call KsNetWrite(kdData, TranDiv, intMemberIdx, intPrice, strCashNumber, strResultCode, If(String.IsNullOrEmpty(strMonthInstall), 0, CInt(strMonthInstall)), strRegDate)
                            Result = True

                        Case &H15   'client open 했는데 IC카드가 남아있는 경우
                            MsgBox("신용카드 단말기에 IC카드를 제거후 진행하세요.", vbExclamation)
                            Result = False
                        Case &H31   'SB2
                            txtKsNetNotice.Text = "잠시만 기다리세요."

                        Case &H32   'ack
                        Case &H34	'	취소 가능한 거래건이 존재하지 않습니다.
                            Result = False
                        Case &H35	'	취소 가능한 거래건이 존재하지 않습니다.
                            Result = False
                        Case &H36
                            Result = False
                        Case &H37	'	취소 가능한 거래건이 존재하지 않습니다.
                            Result = False
                        Case 57
                            txtKsNetNotice.Text = "고객에게 사인을 요청하세요!"
                            isSign = False
                            pnlSign.Visible = True

                        Case 58
                            UcKsNet_Sign1.SaveTo1BitBitmap(Application.StartupPath & "\TempImg\Sign.bmp")
                            isSign = True

                            pnlSign.Visible = False
                        Case 88
                            Result = False
                        Case 89
                            Result = False
                        Case 121
                            Result = False
                        Case 73
                            Result = False
                        Case 105
                            Result = False
                        Case &H5A
                            Result = False
                        Case &H7A
                            Result = False

                        Case TX_COMM_ERR, TX_TIME_IN, TX_TIME_OUT, TX_ESC
                            Result = False
                        Case Else
                            Result = False
                    End Select
                ElseIf readLength > 8 Then
                    If readData(5) = 90 Or readData(5) = 122 Then
                        '
                    Else
                        Call WriteToCAT(48)
                    End If
                    Dim strRes As Boolean = KsNet_Payment_Result(System.Text.Encoding.GetEncoding(949).GetString(readData), kdData)
                    If strRes = False Then '실패

                        txtKsNetNotice.Text = "[확인] 버튼을 누르시고, 단말기에서 진행하세요."
                        btnOK.Enabled = True
                        btnCancel.Enabled = True
                        Exit Sub
                    ElseIf strRes = True Then '성공
                        Call KsNetPrint_Cancel(isSign)
                        ' Setting DialogResult closes the modal form, which triggers FormClosing
                        ' and therefore the close and unhook.
                        Me.DialogResult = System.Windows.Forms.DialogResult.OK
                        Exit Sub
                    End If
                Else
                    ' Packets of 1 to 5 bytes, 7 bytes, or 6 bytes without the &HB1 marker are
                    ' treated as failures and reset the form.
                    Result = False
                End If
            End If
            ' Result is False only for failure paths, which re-enable OK and Cancel so the user
            ' can restart from the terminal.
            If Result = False Then
                txtKsNetNotice.Text = "[확인] 버튼을 누르시고, 단말기에서 진행하세요."
                btnOK.Enabled = True
                btnCancel.Enabled = True
                Exit Sub
            ElseIf Result = True Then
                Exit Sub

            End If
        Catch ex As Exception
            fnErrorReport("unKsNet_Sign::KsNetProcess", ex)
        End Try
    End Sub
#End Region

#End Region

#End Region

End Class
