' Two jobs are handled here: marking members absent automatically from a stored-procedure result,
' and tracking calls from two caller-ID services. For the first service, the form handle and the
' message numbers 1109 and 1110 are passed to Login, and WindowProc matches those numbers.
' WindowProc decodes each ASCII message, splits it on tabs and hands call events to
' fnInternetPhoneStatDisplay. That method keeps one open call per receiver number in dtPhoneCall.
' Status text reaches the UI thread through fnUpdateStatus. For the second service, login state is
' kept in arrLogin as "index|phone|state" strings, and the list view rows are matched to those
' strings by position.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Imports NControlLibrary3
Imports NControlLibrary3.DF
Imports NControlLibrary3.UF
Imports NControlLibrary3.CF
Imports NControlLibrary3.VistaControls

Partial Public Class frmMainMDI
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Returns False at once for guest or super-admin sessions, or when absent SMS is turned off.
    ''' Otherwise it loads the rows for VAR_COMPANY_KEY and passes each row's MemberIdx and
    ''' MemberSubjectIdx to fnMemberAttend with code "E" and the current time. It returns True only
    ''' if at least one row was processed.
    ''' </summary>
    Private Function fnSendSmsAbsent() As Boolean

        If VAR_IS_GUEST Or VAR_IS_SUPER_ADMIN Or VAR_IS_AbsentSmsUseTF = False Then
            Return False
        End If

        Dim cmd As SqlCommand
        Dim adpt As SqlDataAdapter
        Dim dtsRead As DataTable

        Dim blnReturn As Boolean = False
        Dim intReturn As Integer = 0
        dtsRead = New DataTable
        adpt = New SqlDataAdapter()

        Dim cn As New SqlConnection(ConnectionString())
        cmd = cn.CreateCommand
        Try
            Me.Cursor = Cursors.WaitCursor
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "SP_UP_MEMBER_ABSENT_SELECT_FOR_SMS"

            With cmd.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
            End With
            adpt.SelectCommand = cmd
            dtsRead.Rows.Clear()
            adpt.Fill(dtsRead)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        ' This is a separate Try, so a failed load is reported and leaves the table empty, and the
        ' loop is then skipped. An exception from one row stops the remaining rows and leaves the
        ' result False.
        Try
            If dtsRead.Rows.Count > 0 Then
                For Each dr As DataRow In dtsRead.Rows
                    fnMemberAttend(dr.Item("MemberIdx"), dr.Item("MemberSubjectIdx"), 0, Now, "E", "자동결석처리", True, True)
                Next
                blnReturn = True
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
        Return blnReturn

    End Function

    ''' <summary>
    ''' The popup is shown non-modally near the bottom-right corner of the primary screen's working
    ''' area. For example, a 1920x1040 working area places it at (1655, 895).
    ''' </summary>
    Public Sub fnSetMemberAttendPopup(ByVal intMemberIdx As Integer, ByVal strMemberName As String, ByVal strAttendDiv As String, ByVal blnSmsTF As Boolean)
        With New frmMainAttendAlert(Me, intMemberIdx, strMemberName, strAttendDiv, blnSmsTF)
            .Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - 265, Screen.PrimaryScreen.WorkingArea.Height - 145)
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Each MDI child is cast to frm1MdiChildeParent. A child of another type throws on the cast;
    ''' that error is reported and the loop moves on to the next child. Afterwards, only the Attend
    ''' flag refreshes the attend list panel, using an empty argument; the Sms case does nothing.
    ''' </summary>
    Public Sub fnUpdateAllForm(ByVal intFlag As UpdateFlage)

        For Each fm As Form In Me.MdiChildren
            Try
                CType(fm, frm1MdiChildeParent).fnFormUpdate(intFlag)
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            End Try
        Next
        Select Case intFlag
            Case UpdateFlage.Attend
                Me.UcMdiAttendListPanel1.fnUpdateList_MemberAttend("")
            Case UpdateFlage.Sms
        End Select
    End Sub


    ''' <summary>
    ''' Stores the SubWndProc delegate before subclassing, then fills lvInterNetCidNumber.
    ''' fnInternetCidLogin exits while that list is empty, so this must run before login.
    ''' </summary>
    Private Sub btnInternetphoneInit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestInternetphoneInit.Click

        tempdwNewLong = AddressOf SubWndProc
        fnInternetCidSubClass()
        Call fnUpdateList_FOR_VoipList(lvInterNetCidNumber)
    End Sub


    Private Sub btnInternetphoneLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestInternetphoneLogin.Click
        fnInternetCidLogin()
    End Sub


    Private Sub btnLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestLogout.Click
        fnInternetCidLogOut()
    End Sub

    ''' <summary>
    ''' The integer arguments become the strings "1" and "2". They therefore follow the
    ''' incoming-call branch, which saves a call unless the receiver already has an entry.
    ''' </summary>
    Private Sub btnTestPopup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestPopup.Click
        fnInternetPhoneStatDisplay("0212345678", txtPhone.fnGetOnlyNumber, 1, 2)
    End Sub


    ''' <summary>
    ''' A nonzero mWndProcOrg means the window is already subclassed, so repeated clicks do not
    ''' replace the procedure again. The previous procedure is kept because WindowProc forwards
    ''' every message to it. The second SetWindowLong stores the SubWndProc address at index -21,
    ''' which is GWL_USERDATA in Win32.
    ''' </summary>
    Private Sub fnInternetCidSubClass()

        If mWndProcOrg <> 0 Then
            Exit Sub
        End If

        mWndProcOrg = SetWindowLong(Me.Handle, GWL_WNDPROC, tempdwNewLong)
        mHWndSubClassed = Me.Handle.ToInt32
        SetWindowLong(Me.Handle, -21, AddressOf SubWndProc)

    End Sub

    Private Sub fnInternetCidLogin()
        ' Once intCidLoginFailCount passes 10, no further logins are attempted. WindowProc raises
        ' that count on each error message and each server logout.
        If lvInterNetCidNumber.Items.Count = 0 Or intCidLoginFailCount > 10 Then Exit Sub
        Dim ldwReturn As Short
        Dim liItem As ListViewItem
        For Each liItem In lvInterNetCidNumber.Items
            ldwReturn = Login(ServerIp, 2208, Me.Handle.ToInt32, 1109, 1110, CodeItems.fnCtypeCodeItems(liItem.Tag).CodeData, CodeItems.fnCtypeCodeItems(liItem.Tag).CodeData2)
            ' A positive return marks the row with a blue "○". The flag and the status label below
            ' are set even if every row failed.
            If ldwReturn > 0 Then
                liItem.SubItems(1).Text = "○"
                liItem.SubItems(1).ForeColor = Color.Blue
            End If

        Next
        blnInternetCIDLoginTF_SS = True
        lblStatusCID.Text = "CID" + "동작 중" + " - 현대HCN"
        lblStatusCID.Image = ImageList1.Images(0)

    End Sub


    ''' <summary>
    ''' Only rows marked "○" turn into a red "X"; other rows keep their text.
    ''' </summary>
    Private Sub fnInternetCidLogOut()

        LogoutAll()
        Dim liItem As ListViewItem
        For Each liItem In lvInterNetCidNumber.Items
            If liItem.SubItems(1).Text = "○" Then
                liItem.SubItems(1).Text = "X"
                liItem.SubItems(1).ForeColor = Color.Red
            End If
        Next
        blnInternetCIDLoginTF_SS = False
        lblStatusCID.Text = "CID" + " Off Line - 사용하지 않음"
        lblStatusCID.Image = ImageList1.Images(1)

    End Sub

    ''' <summary>
    ''' Only messages 1109 and 1110 addressed to this window are read. In both, lParam points to a
    ''' text buffer and wParam is its length. Every message, handled or not, ends at label 100 and
    ''' is passed to the original window procedure, so the form keeps its normal behaviour.
    ''' </summary>
    Friend Function WindowProc(ByVal hWnd As Integer, ByVal uMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Dim lstrMessage As String
        Dim lbytArray(4096) As Byte
        Dim lobjAsciiEncoder As New System.Text.ASCIIEncoding
        Dim arrStr() As String
        Dim ldwReturn As Short
        lstrMessage = New String(" ", 4096)

        Try
            If (uMsg = 1110 And hWnd = Me.Handle.ToInt32) Then   ''처리못한 필드 & 응답 전문 읽어와서 처리 후 다시 로그인 
                ' Len(lstrMessage) - 1 copies 4095 bytes into a 4097-byte array. Left then keeps
                ' the first wParam characters; for example, wParam 30 keeps 30 characters.
                Marshal.Copy(lParam, lbytArray, 0, Len(lstrMessage) - 1)
                lstrMessage = lobjAsciiEncoder.GetString(lbytArray)
                lstrMessage = Strings.Left(lstrMessage, wParam)

                arrStr = lstrMessage.Split(vbTab)

                fnUpdateStatus("[Error]" + fnFormatDate(Now, DateFormat.yyyyMMddHHmmss) + "  " + lstrMessage, False)

                blnInternetCIDLoginTF_SS = False


                ' The error path logs the text with a timestamp, logs out and logs back in, then
                ' counts one failure. GoTo 100 skips the 1109 check and goes straight to
                ' forwarding.
                fnInternetCidLogOut()
                fnInternetCidLogin()

                intCidLoginFailCount += 1

                GoTo 100


            End If
            If (uMsg = 1109 And hWnd = Me.Handle.ToInt32) Then
                Marshal.Copy(lParam, lbytArray, 0, Len(lstrMessage) - 1)
                lstrMessage = lobjAsciiEncoder.GetString(lbytArray)
                lstrMessage = Strings.Left(lstrMessage, wParam)
                arrStr = lstrMessage.Split(vbTab)
                ' The checks are case-insensitive because the text is lowered first. A text
                ' containing "forcelogoutd" also contains "logout", so it takes the nested branch:
                ' it logs out all numbers and logs without a timestamp. Other logouts log with
                ' timestamps. Both cases clear the flag and count a failure, but the list marks
                ' are not changed.
                If InStr(lstrMessage.ToLower, "logout") > 0 Then
                    If InStr(lstrMessage.ToLower, "forcelogoutd") > 0 Then
                        ldwReturn = LogoutAll()
                        fnUpdateStatus("다른곳에서 로그인하였습니다.", False)
                    Else
                        fnUpdateStatus("[서버가 로그아웃 시켰습니다.]" + lstrMessage, True)
                        fnUpdateStatus("서버가 로그아웃 시켰습니다.재시작하세요.", True)
                    End If

                    blnInternetCIDLoginTF_SS = False
                    intCidLoginFailCount += 1

                ElseIf InStr(lstrMessage.ToLower, "login ok") > 0 Then

                    fnUpdateStatus("[CID]" + lstrMessage, True)
                    blnInternetCIDLoginTF_SS = True

                ElseIf UBound(arrStr) = 5 Then
                    If arrStr(1) = "C" Then
                        fnInternetPhoneStatDisplay((arrStr(0).Replace("[", "")).Replace("]", ""), arrStr(2), arrStr(3), arrStr(4))
                        callId = arrStr(5)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Exceptions are shown in a message box, and the message is still forwarded
            ' afterwards.
            MsgBox(ex.Message + vbCrLf + ex.StackTrace)
        End Try
100:
        WindowProc = CallWindowProc(mWndProcOrg, hWnd, uMsg, wParam, lParam)
    End Function


    Private Sub fnInternetPhoneStatDisplay(ByVal strReceiver As String, ByVal strPhoneNumber As String, ByVal stat As String, ByVal personality As String)

        Call fnInternetPhoneStatDisplay(strReceiver, strPhoneNumber, stat, personality, "")
    End Sub
    ''' <summary>
    ''' dtPhoneCall entries hold the save key in TextData, the phone in CodeData, and the answer
    ''' time in CodeData2 ("00:00" until answered). CodeData3 holds the receiver for incoming calls
    ''' and the call id for outgoing ones. Stats 0, 3, 4 and 6 change nothing.
    ''' </summary>
    Private Sub fnInternetPhoneStatDisplay(ByVal strReceiver As String, ByVal strPhoneNumber As String, ByVal stat As String, ByVal personality As String, ByVal strCallID As String)

        Dim intSaveKey As Integer = 0

        Dim intCallOutTime As Integer = 0
        Dim dtsCallEndTime As TimeSpan

        ' Every event is logged with a timestamp, including the contents of any existing entry for
        ' the receiver.
        If dtPhoneCall.ContainsKey(strReceiver) Then
            fnUpdateStatus("<TempLog>Rcv:" + strReceiver + "/Tel:" + strPhoneNumber + "/stat:" + stat + "/pers:" + personality + "********** Idx:" + CodeItems.fnCtypeCodeItems(dtPhoneCall.Item(strReceiver)).TextData + "/Tel:" + CodeItems.fnCtypeCodeItems(dtPhoneCall.Item(strReceiver)).CodeData + "/Time:" + CodeItems.fnCtypeCodeItems(dtPhoneCall.Item(strReceiver)).CodeData2 + "/Rcv:" + CodeItems.fnCtypeCodeItems(dtPhoneCall.Item(strReceiver)).CodeData3, True)
        Else
            fnUpdateStatus("<TempLog>Rcv:" + strReceiver + "/Tel:" + strPhoneNumber + "/stat:" + stat + "/pers:" + personality + "********** new Insert", True)
        End If
        Try

            Select Case stat
                Case "0"
                Case "1"    ''수신이면 
                    ' Personality "2" is an incoming call. A receiver that already has an entry is
                    ' ignored. Otherwise the call is saved and recorded, and lfnReceiveTCP gets
                    ' "key;00", for example "57;00".
                    If personality = "2" Then
                        If dtPhoneCall.ContainsKey(strReceiver) Then
                            Exit Sub
                        End If

                        intSaveKey = fnSaveCall(strPhoneNumber, strReceiver, True)
                        dtPhoneCall.Add(strReceiver, New CodeItems(intSaveKey, strPhoneNumber, "00:00", strReceiver))
                        fnUpdateStatus("전화 수신(" + strPhoneNumber + ")", False)
                        lfnReceiveTCP(CStr(intSaveKey) + ";" + "00")
                    Else
                        ' An outgoing event is skipped only when the existing entry for the
                        ' receiver holds the same call id.
                        If dtPhoneCall.ContainsKey(strReceiver) Then
                            If CodeItems.fnCtypeCodeItems(dtPhoneCall.Item(strReceiver)).CodeData3 = strCallID Then
                                Exit Sub
                            End If
                        End If
                        intSaveKey = fnSaveCall(strPhoneNumber, strReceiver, False)
                        dtPhoneCall.Add(strReceiver, New CodeItems(intSaveKey, strPhoneNumber, "00:00", strCallID))
                        fnUpdateStatus("전화 발신(" + strPhoneNumber + ")", False)
                    End If
                Case "2"
                    ' Stat "2" stamps the answer time, which later tells an answered call apart
                    ' from a missed one.
                    If dtPhoneCall.ContainsKey(strReceiver) Then
                        CodeItems.fnCtypeCodeItems(dtPhoneCall.Item(strReceiver)).CodeData2 = Now
                    End If
                Case "3"
                Case "4"
                Case "5"
                    ' Stat "5" removes the entry. If the call was answered, the duration is
                    ' formatted as two-digit hours:minutes:seconds; for example, 65 seconds gives
                    ' "00:01:05", and it goes to fnCenterCallEnd. If it was never answered,
                    ' fnCenterCallAbsent is called instead. A save key of 0 or less skips both
                    ' calls.
                    If dtPhoneCall.ContainsKey(strReceiver) Then
                        If CodeItems.fnCtypeCodeItems(dtPhoneCall.Item(strReceiver)).CodeData2 <> "00:00" Then
                            dtsCallEndTime = Now.Subtract(CType(CodeItems.fnCtypeCodeItems(dtPhoneCall.Item(strReceiver)).CodeData2, DateTime))
                            intSaveKey = CodeItems.fnCtypeCodeItems(dtPhoneCall.Item(strReceiver)).TextData
                            Call dtPhoneCall.Remove(strReceiver)
                            If intSaveKey > 0 Then
                                Call fnCenterCallEnd(intSaveKey, Strings.Right("00" + CStr(dtsCallEndTime.Hours), 2) + ":" + Strings.Right("00" + CStr(dtsCallEndTime.Minutes), 2) + ":" + Strings.Right("00" + CStr(dtsCallEndTime.Seconds), 2))
                            End If
                        Else
                            intSaveKey = CodeItems.fnCtypeCodeItems(dtPhoneCall.Item(strReceiver)).TextData
                            Call dtPhoneCall.Remove(strReceiver)
                            If intSaveKey > 0 Then
                                Call fnCenterCallAbsent(intSaveKey)
                            End If
                        End If
                    End If

                    ' The status is reset after every stat "5", even when the receiver had no
                    ' entry.
                    fnUpdateStatus("CID동작 중", False)
                Case "6"
            End Select
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub fnUpdateStatus(ByVal statusMessage As String)
        fnUpdateStatus(statusMessage, False)
    End Sub
    ''' <summary>
    ''' The escaped slash keeps a literal "/" whatever the culture's date separator is. "hh" is the
    ''' 12-hour clock.
    ''' </summary>
    Private Sub fnUpdateStatus(ByVal statusMessage As String, ByVal blnTestTF As Boolean)

        If blnTestTF Then
            lfnReceiveShowTempString(Now.ToString("[MM\/dd hh:mm:ss]") + statusMessage)
        Else
            lfnReceiveShowTempString(statusMessage)
        End If

    End Sub

    Private Sub lfnReceiveShowTempString(ByVal strMessage As String)
        ' Invoke runs the update on the UI thread and blocks until it is done, so callers on other
        ' threads can use this.
        Me.Invoke(New lfnReceiveShowDeleTemp(AddressOf lfnReceiveShowRealTemp), strMessage)
    End Sub
    Private Sub lfnReceiveShowRealTemp(ByVal strMessage As String)


        Try
            Me.txtMessage.AppendText(strMessage + vbNewLine)
            ' Every message also replaces the status label, which overwrites the text set by login
            ' or logout.
            lblStatusCID.Text = "CID" + " On Line-" + strMessage
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try


    End Sub

    Private Sub LGSC_LoginAll()
        Dim li As ListViewItem
        Dim intRTNcode As Integer

        ' Nothing is attempted if the connection fails. Result codes 0, 1 and 2 each map to a
        ' message, and other codes are silent.
        If ConnectLGSC() = False Then
            Exit Sub
        End If
        Try
            For Each li In lvInterNetCidNumberLGPre.Items
                intRTNcode = LGSC_Login(CodeItems.fnCtypeCodeItems(li.Tag).CodeData)
                Select Case intRTNcode
                    Case 0
                        fnUpdateStatus("[CID]" + CodeItems.fnCtypeCodeItems(li.Tag).CodeData + " TimeOver!(LG U+)")
                    Case 1
                        fnUpdateStatus("[CID]" + CodeItems.fnCtypeCodeItems(li.Tag).CodeData + " Login OK!(LG U+)")
                    Case 2
                        fnUpdateStatus("[CID]" + CodeItems.fnCtypeCodeItems(li.Tag).CodeData + " UnknownID or IncorrectPassword(LG U+)")
                End Select
            Next
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

        LGSC_Update_Phone_List()
    End Sub

    ''' <summary>
    ''' ConnectPhaseLGSC starts the login. Then the third field of this number's arrLogin entry is
    ''' polled while it is "0". After more than 10 seconds, the loop stops and the field, still 0,
    ''' is returned and reported as a time-out. An unknown number returns False, which becomes 0.
    ''' </summary>
    Private Function LGSC_Login(ByVal strPhoneNumber As String) As Integer
        'LG U+

        Dim StartTime As DateTime
        Dim intArrayIndex As Integer = 0

        Dim intReturn As Integer = 0

        Try
            Call ConnectPhaseLGSC(strPhoneNumber)
            Me.Cursor = Cursors.WaitCursor
            intArrayIndex = GetArrayIndex(strPhoneNumber)
            If intArrayIndex = -1 Then
                MsgBox("등록되지 않은 전화번호를 연결시도 하였습니다.", MsgBoxStyle.Exclamation)
                Return False
            End If
            StartTime = Now
            Do While arrLogin(intArrayIndex).ToString.Split("|")(2) = "0"
                If DateDiff(DateInterval.Second, StartTime, Now) > 10 Then
                    Exit Do
                End If
            Loop
            intReturn = arrLogin(intArrayIndex).ToString.Split("|")(2)

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return intReturn
    End Function

    ''' <summary>
    ''' Returns the first field of the entry whose second field equals the number. It returns -1
    ''' when nothing matches or parsing throws.
    ''' </summary>
    Private Function GetArrayIndex(ByVal strPhoneNumber As String) As Integer
        Try
            For Each strItem As String In arrLogin
                If strItem.Split("|")(1) = strPhoneNumber Then
                    Return CInt(strItem.Split("|")(0))
                End If
            Next
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
        Return -1
    End Function

    ''' <summary>
    ''' List row i is paired with arrLogin(i). A logout is sent only for state "1". Every row is
    ''' then marked with a red "X", and its entry is rewritten as "i|phone|0", for example "2|P|0",
    ''' which resets the state LGSC_Login polls.
    ''' </summary>
    Private Sub LGSC_LoginOutAll()
        'LG U+
        Dim intIndex As Integer
        Try
            For intIndex = 0 To lvInterNetCidNumberLGPre.Items.Count - 1
                If arrLogin(intIndex).ToString.Split("|")(2) = "1" Then
                    If LGSC_LogOut(CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(intIndex).Tag).CodeData) Then
                        fnUpdateStatus("[CID]" + CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(intIndex).Tag).CodeData + " Logout OK!(LG U+)")
                    End If
                End If
                With lvInterNetCidNumberLGPre.Items(intIndex).SubItems(1)
                    .Text = "X"
                    .ForeColor = Color.Red
                End With
                arrLogin(intIndex) = intIndex.ToString + "|" + CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(intIndex).Tag).CodeData + "|0"
            Next
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when the connection fails. After that it returns True even if building or
    ''' sending the unRegister XML threw, because the error is reported instead. The phone number is
    ''' the user id and ProductName the applicationId.
    ''' </summary>
    Private Function LGSC_LogOut(ByVal strPhoneNumber As String) As Boolean
        If ConnectLGSC() = False Then
            Return False
        End If
        Dim lstrMessage As String = String.Empty
        Try
            'LG U+

            lstrMessage = "<?xml version=""1.0"" encoding=""UTF-8""?>" +
                    "<BroadsoftDocument protocol=""CAP"" version=""17.0"">" +
                    "<command commandType=""unRegister"">" +
                    "<commandData>" +
                    "<user userLogoutReason=""ClientLogout"" userType=""CallClient"" id=""" + strPhoneNumber + """>" +
                    "<applicationId>" + Me.ProductName + "</applicationId>" +
                    "</user>" +
                    "</commandData>" +
                    "</command>" +
                    "</BroadsoftDocument>"

            SendData(lstrMessage)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
        Return True
    End Function


End Class
