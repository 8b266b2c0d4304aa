Imports System.Data.SqlClient
Imports NControlLibrary3

Partial Public Class frmMainMDI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Logs in each row of lvInterNetCidNumberLGPre through the control at the same position: rows
    ''' 0 to 3 map to AxLGUBaseOpenApi1 to 4, and any row past index 3 matches no Case and is
    ''' skipped. Each row's Tag is converted by CodeItems.fnCtypeCodeItems. CodeData and CodeData2
    ''' go to LoginServer, and CodeData3 labels the status text. A True return only means the
    ''' request went out; the real outcome arrives later through SendLoginResultEvent.
    ''' </summary>
    Private Sub LGPre_LoginAll()
        Dim LoginRet As Boolean = True

        Try

            For i As Integer = 0 To lvInterNetCidNumberLGPre.Items.Count - 1

                Select Case i
                    Case 0
                        ' Items(i) and Items(0) are the same row here, because this branch runs
                        ' only when i is 0. The third LoginServer argument is always an empty
                        ' string.
                        LoginRet = AxLGUBaseOpenApi1.LoginServer(CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(i).Tag).CodeData, CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(0).Tag).CodeData2, String.Empty)

                        If Not LoginRet Then
                            fnUpdateStatus(CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(i).Tag).CodeData3 & " 알수없는 이유로 로그인에 실패하였습니다.", False)
                        ElseIf LoginRet = True Then
                            fnUpdateStatus(CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(i).Tag).CodeData3 & " 로그인 요청을 요청하였습니다.", True)
                        End If

                    Case 1
                        LoginRet = AxLGUBaseOpenApi2.LoginServer(CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(i).Tag).CodeData, CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(1).Tag).CodeData2, String.Empty)

                        If Not LoginRet Then
                            fnUpdateStatus(CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(i).Tag).CodeData3 & " 알수없는 이유로 로그인에 실패하였습니다.", False)
                        ElseIf LoginRet = True Then
                            fnUpdateStatus(CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(i).Tag).CodeData3 & " 로그인 요청을 요청하였습니다.", True)
                        End If

                    Case 2
                        LoginRet = AxLGUBaseOpenApi3.LoginServer(CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(i).Tag).CodeData, CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(2).Tag).CodeData2, String.Empty)

                        If Not LoginRet Then
                            fnUpdateStatus(CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(i).Tag).CodeData3 & " 알수없는 이유로 로그인에 실패하였습니다.", False)
                        ElseIf LoginRet = True Then
                            fnUpdateStatus(CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(i).Tag).CodeData3 & " 로그인 요청을 요청하였습니다.", True)
                        End If

                    Case 3
                        LoginRet = AxLGUBaseOpenApi4.LoginServer(CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(i).Tag).CodeData, CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(3).Tag).CodeData2, String.Empty)

                        If Not LoginRet Then
                            fnUpdateStatus(CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(i).Tag).CodeData3 & " 알수없는 이유로 로그인에 실패하였습니다.", False)
                        ElseIf LoginRet = True Then
                            fnUpdateStatus(CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(i).Tag).CodeData3 & " 로그인 요청을 요청하였습니다.", True)
                        End If

                End Select

            Next


        Catch ex As Exception
            ' An exception on any row, such as a Tag the converter rejects, leaves the loop, so
            ' rows after it get no login request.
            fnErrorReport(Me.Text, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Disconnects the controls for rows 0 to 3 in list order, posts one logout message per row and
    ''' refreshes the phone list once after the loop. With an empty list nothing is disconnected,
    ''' but LGPre_Update_PhoneList still runs.
    ''' </summary>
    Private Sub LGPre_LogOutAll()

        Try
            For i As Integer = 0 To lvInterNetCidNumberLGPre.Items.Count - 1

                Select Case i
                    Case 0
                        AxLGUBaseOpenApi1.DisconnectServer()
                    Case 1
                        AxLGUBaseOpenApi2.DisconnectServer()
                    Case 2
                        AxLGUBaseOpenApi3.DisconnectServer()
                    Case 3
                        AxLGUBaseOpenApi4.DisconnectServer()
                End Select
                ' Runs for every row, including rows past index 3, whose control is not
                ' disconnected by the Select above.
                fnUpdateStatus("[CID]" & CodeItems.fnCtypeCodeItems(lvInterNetCidNumberLGPre.Items(i).Tag).CodeData & " 로그아웃(LG고급형)", False)

            Next

            ' Skipped when the loop throws, because control then jumps straight to the Catch.
            LGPre_Update_PhoneList()

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        End Try

    End Sub

#Region "이벤트 처리"

    ''' <summary>
    ''' One handler serves all four controls and never looks at sender, so a network error on any
    ''' line triggers the same full status refresh.
    ''' </summary>
    Private Sub AxLGUBaseOpenApi1_SendNetworkErrorEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxLGUBaseOpenApi1.SendNetworkErrorEvent, AxLGUBaseOpenApi2.SendNetworkErrorEvent, AxLGUBaseOpenApi3.SendNetworkErrorEvent, AxLGUBaseOpenApi4.SendNetworkErrorEvent
        LGPre_Update_Phone_Status_Refresh()

    End Sub

    ''' <summary>
    ''' The login result is a "|"-separated list of KEY:value fields. Each field starting with
    ''' CALLERID, EXTEN or STATUS overwrites its variable, so a repeated key keeps the last value.
    ''' Example: "CALLERID:111|EXTEN:22|STATUS:1" gives strCid "111", strExten "22" and intStatus 1.
    ''' </summary>
    Private Sub AxLGUBaseOpenApi1_SendLoginResultEvent(ByVal sender As Object, ByVal e As AxLGUBASEOPENAPILib._DLGUBaseOpenApiEvents_SendLoginResultEventEvent) Handles AxLGUBaseOpenApi1.SendLoginResultEvent, AxLGUBaseOpenApi2.SendLoginResultEvent, AxLGUBaseOpenApi3.SendLoginResultEvent, AxLGUBaseOpenApi4.SendLoginResultEvent

        Dim strLoginRet As String
        Dim strCid As String = String.Empty
        Dim strExten As String = String.Empty
        ' With no STATUS field, intStatus stays 0, which matches no Case below, so nothing is
        ' reported and no row changes.
        Dim intStatus As Integer = 0

        Try

            For Each strLogEvnt As String In e.bstrLoginResult.Split("|")
                strLoginRet = strLogEvnt
                If strLoginRet.StartsWith("CALLERID") Then
                    ' Split(":")(1) keeps only the text between the first and second colon. A
                    ' matching field with no colon throws and is reported with the raw result
                    ' string.
                    strCid = strLoginRet.Split(":")(1).Trim
                End If
                If strLoginRet.StartsWith("EXTEN") Then
                    strExten = strLoginRet.Split(":")(1).Trim
                End If
                If strLoginRet.StartsWith("STATUS") Then
                    ' The trimmed text is converted to Integer implicitly; non-numeric text throws
                    ' into the Catch.
                    intStatus = strLoginRet.Split(":")(1).Trim
                End If

            Next

            '--------------------------------------------------------------------------------
            '1	로그인 성공	 
            '-1	로그인 실패	 
            '-2	비밀번호를 다시 한번 확인 하시기 바랍니다.	웹상에서 변경 
            '--------------------------------------------------------------------------------

            Select Case intStatus
                ' Any status of 1 or more counts as success. The row for strCid is marked logged
                ' in together with its extension.
                Case Is >= 1
                    fnUpdateStatus(Convert070NumberToOriginalNumber(strCid) & " 로그인 되었습니다.", False)
                    LGPre_Update_Phone_Status(strCid, True, strExten)
                Case -1
                    ' IndexOf must be greater than 0, so the marker counts only after the first
                    ' character. This branch reports the message but leaves the row's phone status
                    ' as it is.
                    If e.bstrLoginResult.IndexOf("ANOTHER_LOGINED") > 0 Then
                        fnUpdateStatus("다른곳에서 로그인하였습니다.", False)
                    Else
                        fnUpdateStatus(Convert070NumberToOriginalNumber(strCid) & " 알수없는 이유로 로그인에 실패하였습니다.", False)
                        LGPre_Update_Phone_Status(strCid, False, String.Empty)
                    End If
                Case -2
                    fnUpdateStatus(Convert070NumberToOriginalNumber(strCid) & " 비밀번호를 확인하세요.", False)
                    LGPre_Update_Phone_Status(strCid, False, String.Empty)

            End Select

        Catch ex As Exception
            fnErrorReport(Me.Text, ex, e.bstrLoginResult)

        End Try
    End Sub

    ''' <summary>
    ''' Parses the "|"-separated ring fields ISDIAL, CALLERID, AGENT and INEXTEN the same way as the
    ''' login result. ISDIAL is converted to Boolean implicitly, which accepts "True", "False" or
    ''' numeric text; anything else throws and is reported with the raw ring string.
    ''' </summary>
    Private Sub AxLGUBaseOpenApi1_SendRingEvent(ByVal sender As Object, ByVal e As AxLGUBASEOPENAPILib._DLGUBaseOpenApiEvents_SendRingEventEvent) Handles AxLGUBaseOpenApi1.SendRingEvent, AxLGUBaseOpenApi2.SendRingEvent, AxLGUBaseOpenApi3.SendRingEvent, AxLGUBaseOpenApi4.SendRingEvent

        Dim isOutbound As Boolean = False
        Dim strCallerID As String = String.Empty
        Dim strAgent As String = String.Empty
        Dim strInexten As String = String.Empty
        Dim strEname As String

        Try

            For Each strLogEvnt As String In e.bstrRingEvent.Split("|")
                strEname = strLogEvnt
                If strEname.StartsWith("ISDIAL") Then
                    isOutbound = strEname.Split(":")(1).Trim
                End If
                If strEname.StartsWith("CALLERID") Then
                    strCallerID = strEname.Split(":")(1).Trim
                End If
                If strEname.StartsWith("AGENT") Then
                    strAgent = strEname.Split(":")(1).Trim
                End If
                If strEname.StartsWith("INEXTEN") Then
                    strInexten = strEname.Split(":")(1).Trim
                End If
            Next

            If isOutbound Then
                ' For an outgoing call the receiving line comes from the row whose column 3 equals
                ' AGENT, replacing INEXTEN. If no row matches, strInexten becomes empty.
                strInexten = GetReceiverNumberByExternID(strAgent)
            End If

            ' Passes state 1, with direction 1 for an outgoing call and 2 for an incoming one.
            fnInternetPhoneStatDisplay(Convert070NumberToOriginalNumber(strInexten), strCallerID, 1, IIf(isOutbound, 1, 2))


        Catch ex As Exception
            fnErrorReport(Me.Text, ex, e.bstrRingEvent)

        End Try

    End Sub

    ''' <summary>
    ''' Reads fields by position, not by key. The value of field 5 picks the layout: when it is
    ''' "null", the line comes from field 3 and the caller from field 4; otherwise the two are
    ''' swapped. Example: "a:x|b:y|c:z|d:L|e:C|f:null" gives line "L" and caller "C". A list with
    ''' fewer than six fields throws and is reported with the raw string.
    ''' </summary>
    Private Sub AxLGUBaseOpenApi1_SendChannelListEvent(ByVal sender As Object, ByVal e As AxLGUBASEOPENAPILib._DLGUBaseOpenApiEvents_SendChannelListEventEvent) Handles AxLGUBaseOpenApi1.SendChannelListEvent, AxLGUBaseOpenApi2.SendChannelListEvent, AxLGUBaseOpenApi3.SendChannelListEvent, AxLGUBaseOpenApi4.SendChannelListEvent

        Dim isOutbound As Boolean = False
        Dim strLine As String = String.Empty
        Dim strCallerID As String = String.Empty

        Try

            isOutbound = e.bstrChannelList.Split("|")(5).Split(":")(1).Trim = "null"

            If isOutbound Then
                strLine = e.bstrChannelList.Split("|")(3).Split(":")(1).Trim
                strCallerID = e.bstrChannelList.Split("|")(4).Split(":")(1).Trim
            Else
                strLine = e.bstrChannelList.Split("|")(4).Split(":")(1).Trim
                strCallerID = e.bstrChannelList.Split("|")(3).Split(":")(1).Trim
            End If


            ' State 2 and direction 2 are passed whichever layout was chosen.
            fnInternetPhoneStatDisplay(Convert070NumberToOriginalNumber(strLine), strCallerID, 2, 2)

        Catch ex As Exception
            fnErrorReport(Me.Text, ex, e.bstrChannelList)

        End Try

    End Sub

    Private Sub AxLGUBaseOpenApi1_SendChannelOutEvent(ByVal sender As Object, ByVal e As AxLGUBASEOPENAPILib._DLGUBaseOpenApiEvents_SendChannelOutEventEvent) Handles AxLGUBaseOpenApi1.SendChannelOutEvent, AxLGUBaseOpenApi2.SendChannelOutEvent, AxLGUBaseOpenApi3.SendChannelOutEvent, AxLGUBaseOpenApi4.SendChannelOutEvent

        Dim inExten As String = String.Empty
        Dim chaLine As String = String.Empty

        Try

            ' Takes eight characters starting at index 4 of the untrimmed value of field 1.
            ' Example: value "ABCD12345678xy" gives "12345678". A value shorter than twelve
            ' characters throws ArgumentOutOfRangeException into the Catch.
            chaLine = e.bstrChannelOut.Split("|")(1).Split(":")(1).Substring(4, 8)

            ' An id that matches no row yields an empty string, which
            ' Convert070NumberToOriginalNumber returns unchanged.
            inExten = GetReceiverNumberByExternID(chaLine)

            ' State 5 with direction 1 and no caller id.
            fnInternetPhoneStatDisplay(Convert070NumberToOriginalNumber(inExten), String.Empty, 5, 1)

        Catch ex As Exception
            fnErrorReport(Me.Text, ex, e.bstrChannelOut)
        End Try

    End Sub

    ''' <summary>
    ''' Searches the rows in order and returns column 0 of the first row whose column 3 text equals
    ''' the id exactly (case-sensitive, untrimmed), with hyphens removed. Example: column 0
    ''' "12-34-56" gives "123456". Returns an empty string when no row matches, or when a row has
    ''' too few subitems and the search throws.
    ''' </summary>
    Private Function GetReceiverNumberByExternID(ByVal strExternID As String) As String

        Dim strLgPhone As String = String.Empty

        Try

            For Each lvOrg As ListViewItem In lvInterNetCidNumberLGPre.Items
                If lvOrg.SubItems(3).Text = strExternID Then
                    strLgPhone = lvOrg.SubItems(0).Text.Replace("-", "")
                    Exit For
                End If
            Next

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        End Try

        Return strLgPhone
    End Function

#End Region

    ''' <summary>
    ''' Reverse lookup that compares each row's column 0, with hyphens removed, to the input and
    ''' returns that row's column 1 with hyphens removed. Example: column 0 "12-34" and column 1
    ''' "5-6" map input "1234" to "56".
    ''' </summary>
    Private Function Convert070NumberToOriginalNumber(ByVal str070Number As String) As String

        Dim strRet As String = String.Empty

        Try

            For Each lvOrg As ListViewItem In lvInterNetCidNumberLGPre.Items
                If lvOrg.SubItems(0).Text.Replace("-", "") = str070Number Then
                    strRet = lvOrg.SubItems(1).Text.Replace("-", "")
                    Exit For
                End If
            Next

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        End Try

        ' Falls back to the input when no row matched, when the matched row's column 1 is blank,
        ' or when the search threw. So "999" with no match returns "999".
        If strRet.Length = 0 Then strRet = str070Number

        Return strRet
    End Function

    Private Sub lfnReceiveTCP(ByVal strMessage As String)
        ' Invoke runs lfnReceiveTcpReal on the form's UI thread and blocks the calling thread
        ' until it returns, so the alert form is created on the thread that owns this form.
        Me.Invoke(New lfnReceiveTCP_ShowDele(AddressOf lfnReceiveTcpReal), strMessage)
    End Sub

    Private Sub lfnReceiveTcpReal(ByVal strMessage As String)
        Dim intNewCallIdx As Integer
        Dim temp_frmMainAlert As frmMainCallAlert
        Try
            ' The first ";"-separated field must be an integer call index. Example: "57;..." opens
            ' an alert for call 57. "0;..." or a negative index is reported together with the
            ' whole message, and non-numeric text throws into the Catch.
            intNewCallIdx = CType(strMessage.Split(";")(0), Integer)
            If intNewCallIdx > 0 Then
                temp_frmMainAlert = New frmMainCallAlert(Me, intNewCallIdx)
                ' Places the alert at the bottom-right of the primary working area with a 2-pixel
                ' margin. Example: a 1920x1040 area and a 300x120 alert give (1618, 918).
                temp_frmMainAlert.Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - temp_frmMainAlert.Width - 2, _
                                                        Screen.PrimaryScreen.WorkingArea.Height - temp_frmMainAlert.Height - 2)
                temp_frmMainAlert.Show()
            Else
                fnErrorReport(Me.Text, "lfnReceiveTcpReal", strMessage, "")
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the form without a modal wait. Setting Owner keeps it above this form and closes it
    ''' together with this form.
    ''' </summary>
    Public Sub fnPopupCall(ByVal intIdx As Integer)
        Dim frmTemp As New frmMessageCallReg(Me, intIdx)
        frmTemp.Owner = Me
        frmTemp.Show()
    End Sub

    ''' <summary>
    ''' Inserts a call record through the stored procedure and reads the first column of the first
    ''' row through ExecuteScalar. A positive value is returned as the call index. Anything else
    ''' returns -1 and reports the procedure name and value. If Open or the execute throws, isSaveOK
    ''' stays 0, so both the exception and the zero result are reported.
    ''' </summary>
    Public Function fnSaveCall(ByVal strPhoneNumber As String, ByVal strReceiver As String, ByVal blnInbounsTF As Boolean) As Integer
        Dim connTemp As New SqlConnection(ConnectionString)
        Dim commTemp As SqlCommand = connTemp.CreateCommand
        Dim intRet As Integer = -1
        Dim isSaveOK As Integer = 0
        Try
            '--------------------------------------------------------------------------------
            commTemp.CommandType = CommandType.StoredProcedure
            commTemp.CommandText = "SP_Company_Call_INSERT"
            With commTemp.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@SenderNumber", SqlDbType.VarChar).Value = strPhoneNumber
                .Add("@ReceiverLine", SqlDbType.VarChar).Value = strReceiver
                .Add("@inbounsTF", SqlDbType.Bit).Value = blnInbounsTF
            End With
            connTemp.Open()
            isSaveOK = CType(commTemp.ExecuteScalar, Integer)
        Catch exp As Exception
            fnErrorReport(Me.Text, exp)
        Finally
            ' Runs whether or not Open succeeded; closing a connection that never opened does
            ' nothing.
            connTemp.Close()
        End Try

        Select Case isSaveOK
            Case Is > 0
                intRet = isSaveOK
            Case Else
                fnErrorReport(Me.Text, commTemp.CommandText, CStr(isSaveOK), "")
        End Select

        Return intRet
    End Function

    ''' <summary>
    ''' Same pattern as fnSaveCall for marking a call ended with its time text. The failure report
    ''' also carries the call index.
    ''' </summary>
    Public Function fnCenterCallEnd(ByVal intIdx As Integer, ByVal strCallTime As String) As Integer
        Dim connTemp As New SqlConnection(ConnectionString)
        Dim commTemp As SqlCommand = connTemp.CreateCommand
        Dim intRet As Integer = -1
        Dim isSaveOK As Integer = 0
        Try
            '--------------------------------------------------------------------------------
            commTemp.CommandType = CommandType.StoredProcedure
            commTemp.CommandText = "SP_Company_Call_UPDATE_CallEnd"
            With commTemp.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@CallIdx", SqlDbType.Int).Value = intIdx
                .Add("@CallTime", SqlDbType.VarChar).Value = strCallTime
            End With
            connTemp.Open()
            isSaveOK = CType(commTemp.ExecuteScalar, Integer)
        Catch exp As Exception
            fnErrorReport(Me.Text, exp)
        Finally
            connTemp.Close()
        End Try

        Select Case isSaveOK
            Case Is > 0
                intRet = isSaveOK
            Case Else
                fnErrorReport(Me.Text, commTemp.CommandText, CStr(isSaveOK), CStr(intIdx))
        End Select

        Return intRet
    End Function

    ''' <summary>
    ''' Same pattern as fnCenterCallEnd for marking call intIdx as absent. It returns the positive
    ''' scalar result or -1.
    ''' </summary>
    Public Function fnCenterCallAbsent(ByVal intIdx As Integer) As Integer
        Dim connTemp As New SqlConnection(ConnectionString)
        Dim commTemp As SqlCommand = connTemp.CreateCommand
        Dim intRet As Integer = -1
        Dim isSaveOK As Integer = 0
        Try
            '--------------------------------------------------------------------------------
            commTemp.CommandType = CommandType.StoredProcedure
            commTemp.CommandText = "SP_Company_Call_UPDATE_Absent"
            With commTemp.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@CallIdx", SqlDbType.Int).Value = intIdx
            End With
            connTemp.Open()
            isSaveOK = CType(commTemp.ExecuteScalar, Integer)
        Catch exp As Exception
            fnErrorReport(Me.Text, exp)
        Finally
            connTemp.Close()
        End Try

        Select Case isSaveOK
            Case Is > 0
                intRet = isSaveOK
            Case Else
                fnErrorReport(Me.Text, commTemp.CommandText, CStr(isSaveOK), CStr(intIdx))
        End Select

        Return intRet
    End Function


    '＃백그라운드 설정 사용
    Private Sub fnSetBackground()

        Try
            '　：백그라운드 초기값 설정
            Dim imageFilePath As String = My.Application.Info.DirectoryPath & "\Background\background.png"

            '＃초기화
            If My.Settings.SET_CFG_Background.Length = 0 Then
                ' An empty setting clears any image currently shown.
                Me.BackgroundImage = Nothing
            Else
                ' The bytes are read through IO: Mono's GDI+ opens a file by itself, without MONO_IOMAP's \ paths.
                If System.IO.File.Exists(My.Settings.SET_CFG_Background) Then
                    Me.BackgroundImage = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(My.Settings.SET_CFG_Background)))
                Else
                    ' When the configured file is missing, the bundled default is loaded. If that
                    ' file is missing as well, ReadAllBytes throws and the previous background
                    ' stays.
                    Me.BackgroundImage = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(imageFilePath)))
                End If


            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Locking ignores strPwd. Unlocking needs DF.fnReturnMD5 of strPwd to equal VAR_USER_PWD;
    ''' otherwise it returns False and changes nothing. While locked, pnLock is shown and the menu,
    ''' toolbar and attendance panel are disabled.
    ''' </summary>
    Private Function fnLock(ByVal blnLock As Boolean, ByVal strPwd As String) As Boolean

        If blnLock = False AndAlso VAR_USER_PWD <> DF.fnReturnMD5(strPwd) Then Return False
        pnLock.Visible = blnLock
        MenuStrip.Enabled = Not blnLock
        ToolStrip.Enabled = Not blnLock
        UcMdiAttendListPanel1.Enabled = Not blnLock

        Return True
    End Function

    Private Sub frmMainMdi_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Before loading completes, closing goes ahead with no shutdown step. After that, a False
        ' result from fnLoProgramEnd(True) cancels the close.
        If isFormLoadComplete = False Then Return
        If fnLoProgramEnd(True) = False Then e.Cancel = True
    End Sub

    Private Sub frmMainMdi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Admin rights are reset before login, so they come only from what the login process sets.
        VAR_IS_ADMIN = False


        Try

            Dim frmTempLoad As New frmMainStart
            frmTempLoad.Show()
            dbconnServer = "}~{y{xywuztrupornljkingfgdcbb`c^]``Z`[WYZTWWQWSNOOKQNHHJELGB"
            frmTempLoad.Close()

            If fnLoginProcessMain() = False Then
                ' End stops the process at once, so nothing after a failed login runs.
                Me.Close()
                End
            End If

            ' An expired status only shows a notice; loading goes on.
            If VAR_COMPANY_STATUS = "UE" Then
                MsgBox("이용권이 만료되었습니다. 계속해서 클래스온을 이용하기 위해서는 이용권 구매를 해주세요.", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
            Me.Close()
            End

        End Try
    End Sub

    Private Sub mnuFileChagePWD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFileChagePWD.Click
        Dim frmChagePwd As New frmFileChangePWD(VAR_USER_Idx, False)

        ' No action follows either dialog result; all work happens inside the dialog.
        If frmChagePwd.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub

    Private Sub mnuFileAttendManager_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFileAttendManager.Click, btnAttendManager.Click
        Dim tempForm As frmMainAttendManager

        ' Returns without opening a window while VAR_IS_ATTEND_MANAGER_RUN is True.
        If VAR_IS_ATTEND_MANAGER_RUN = True Then Return

        tempForm = New frmMainAttendManager(Me)
        tempForm.Show()
    End Sub

    Private Sub mnuFileJobList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFileJobList.Click
        Dim frmJobList As frmFileJobList

        frmJobList = New frmFileJobList
        DF.fnAddUniqueForm(Me, frmJobList)
    End Sub

    Private Sub mnuFileEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPayEnd.Click
        Dim frmEnd As New frmFileUserEnd


        ' After confirmation the form is hidden and the shutdown step runs with False. A new login
        ' then follows; if it fails, the process ends.
        If frmEnd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                Me.Visible = False
                If fnLoProgramEnd(False) = True Then
                    If fnLoginProcessMain() = False Then
                        Me.Close()
                        End
                    End If
                End If

            Catch ex As Exception
                fnErrorReport(Me.Text, ex)

            End Try

        End If

    End Sub

    Private Sub mnuFileLock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFileLock.Click
        txtUserID.Text = VAR_USER_ID
        txtUserPWD.Focus()
        ' Passing an empty password is fine, because fnLock checks the password only when
        ' unlocking.
        fnLock(True, "")

    End Sub

    Private Sub btnUnLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnLock.Click
        ' The password box is cleared only after a successful unlock; a failure keeps the text and
        ' returns focus to it.
        If fnLock(False, txtUserPWD.Text) = True Then
            txtUserPWD.Text = ""
        Else
            DF.fnShowMsg("비밀번호를 확인하세요.", 2)
            txtUserPWD.Focus()
        End If
    End Sub

    Private Sub txtUserPWD_KeyEnter() Handles txtUserPWD.KeyEnter
        ' Enter in the password box follows the button's path; the handler never reads its sender
        ' or event arguments.
        btnUnLock_Click(Nothing, Nothing)
    End Sub

    Private Sub mnuFileLogout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFileLogout.Click
        ' The menu item and btnLogOut both route to CallLogOut.
        CallLogOut()
    End Sub

    Private Sub btnLogOut_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogOut.Click
        CallLogOut()

    End Sub

End Class
