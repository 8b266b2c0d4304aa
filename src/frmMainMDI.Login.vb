' Runs the main form's login sequence and its shutdown. fnLoginProcessMain shows the login dialog
' and checks the user index and company key. It then calls lfnLoProgramLogin, which loads company
' data and restores the saved window layout, and lfnPermition, which sets menu visibility. After
' that it starts the timer, runs the optional startup windows and checks, and logs in the VoIP
' phone lines. fnLoProgramEnd undoes this: it logs out the phone lines, clears the session
' globals, stops the timer and saves the window layout to My.Settings. isFormLoadComplete is set
' during login and cleared at shutdown.
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.SqlClient

Imports NControlLibrary3

Partial Public Class frmMainMDI
    Inherits System.Windows.Forms.Form

#Region " 변수 선언부 "

    Private Shared obj As New Object

#End Region

    ''' <summary>
    ''' 최초 폼이 로드 되면 로그인 창이 호출 됩니다.
    ''' </summary>
    ''' <remarks></remarks>
    Private Function fnLoginProcessMain() As Boolean
        ' Every failed check returns False directly. returnValue only becomes True once all
        ' startup steps after the permission check have run.
        Dim returnValue As Boolean = False

        Try
            '-----------------------------------------------------
            '일반 로그인 진행
            Using LoginChk As New frmMainLogin
            ' Returning from inside the Using block still disposes the dialog. Cancelling the
            ' login therefore ends the process with False and the dialog is disposed.
            If (LoginChk.ShowDialog() <> DialogResult.OK) Then Return False  'Login OK 상태가 아니면 Return False
            End Using
            If (VAR_USER_Idx = 0) Then
                Return False
            End If
            '-----------------------------------------------------

            If VAR_COMPANY_KEY = "" Then
                Return False
            End If

            '프로그램 기초 실행
            If lfnLoProgramLogin() = False Then
                Return False
            Else
                If lfnPermition() = False Then
                    Return False
                Else
                    Me.Visible = True
                    Me.Activate()
                    ' This must be set before fnUpdateList_FOR_VoipList runs further down. That
                    ' method returns without filling the list while the flag is False.
                    isFormLoadComplete = True

                    Timer1.Start()
                End If

                ' The poll, notice and popup checks are each in their own Try. A failure in one is
                ' reported but does not stop login or the later steps.
                Try
                    If DF_POLL.fnNewPollCheck(VAR_DEF_ProgramCode, VAR_USER_ID, True, False) > 0 Then
                    End If
                Catch ex As Exception
                    fnErrorReport(Me.Text, ex)
                Finally
                End Try

                '배경화면 설정
                fnSetBackground()

                '공지알림창
                Try
                    DF_NOTICE.fnNewNoticeCheck_XML("RaldeLin", "")
                Catch ex As Exception
                    fnErrorReport(Me.Text, ex)
                Finally
                End Try

                '팝업알림창
                Try
                    DF_NOTICE.fnNewPopupCheck_XML("RALDELIN", "")
                Catch ex As Exception
                    fnErrorReport(Me.Text, ex)
                Finally
                End Try

                '원생출결에서 결석처리/SMS자동발송 X
                If My.Settings.SET_CFG_AttendManager_Skin_Idx = 5 Then
                    ' Stored skin values 5 and 6 are remapped to 8 and 7. This happens before any
                    ' attendance window can be opened below.
                    My.Settings.SET_CFG_AttendManager_Skin_Idx = 8
                End If
                If My.Settings.SET_CFG_AttendManager_Skin_Idx = 6 Then
                    My.Settings.SET_CFG_AttendManager_Skin_Idx = 7
                End If
                '------------------------------------------------------------------------------------

                '프로그램 시작과 함께 원생정보창 자동 띄우기
                If My.Settings.SET_CFG_START_MemberInfo = True Then
                    ' The menu handlers are called with Nothing for sender and e, just as a menu
                    ' click would call them.
                    mnuMemberInfo_Click(Nothing, Nothing)
                End If

                '프로그램 시작과 함께 출결조회창 자동 띄우기
                If My.Settings.SET_CFG_START_Attend = True Then
                    mnuFileAttendManager_Click(Nothing, Nothing)
                End If

                '원생출결리스트 업데이트(처음한번 시작만)
                Me.UcMdiAttendListPanel1.fnUpdateList_MemberAttend("")


                ' This is set before the phone-line steps. If one of those throws, the outer Catch
                ' sets it back to False, so the form is shown but login reports failure.
                returnValue = True



                ' The delegate is created before fnInternetCidSubClass, which is called next.
                tempdwNewLong = New WindowProcDelegate(AddressOf SubWndProc)

                '아이피전화
                fnInternetCidSubClass()

                '아이피전화번호목록 업데이트
                fnUpdateList_FOR_VoipList(lvInterNetCidNumber)
                fnInternetCidLogin()


                LGPre_Update_PhoneList()
                LGPre_LoginAll()

            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
            returnValue = False
        End Try

        Return returnValue
    End Function

    Private Sub fnUpdateList_FOR_VoipList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        ' The method does nothing until login has set isFormLoadComplete, so an early call leaves
        ' the list untouched.
        If (Not isFormLoadComplete) Then Return

        Dim dbConn As SqlConnection = New SqlConnection(ConnectionString)
        Dim dbCommand As SqlCommand = dbConn.CreateCommand()
        Dim dataAdapter As SqlDataAdapter = New SqlDataAdapter
        Dim dt As DataTable = New DataTable
        Dim lsMsg As String
        Dim lnCode As Integer = -1

        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Cursor = Cursors.WaitCursor

            '-------------------------------------------------------------------------------------
            dbCommand.CommandType = CommandType.StoredProcedure
            dbCommand.CommandText = "SP_Company_Cfg_Voip_SELECT_FOR_List"

            With dbCommand.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
            End With
            dataAdapter.SelectCommand = dbCommand
            dt.Clear()
            dbConn.Open()
            ' If the query throws, dt stays empty. The second block then still clears the list and
            ' leaves it empty.
            dataAdapter.Fill(dt)
            '-------------------------------------------------------------------------------------

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            dbConn.Close()
        End Try


        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If (dt.Rows.Count > 0) Then
                '-------------------------------------------------------------------------------------
                For Each row As DataRow In dt.Rows()
                    ' Only rows whose ServiceProvider is "SS" get a list item. Other providers are
                    ' skipped.
                    If row("ServiceProvider") = "SS" Then
                        With lvListItem.Items.Add(row("PhoneNumber"), 0)
                            .UseItemStyleForSubItems = False
                            .ImageIndex = 0
                            ' The Tag keeps the line's index, its number and its decrypted
                            ' password for later use by the phone-line code.
                            .Tag = New NControlLibrary3.CodeItems(row("VoipIdx"), row("PhoneNumber"), DF.fnReturnDecrypt(row("PhonePwd"), "TALNEMEX"))
                            .SubItems.Add("X")

                        End With
                    End If
                Next
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            ' The cursor is reset here as well as after the query, so it is restored whichever
            ' block ends last.
            Me.Cursor = Cursors.Default
            lvListItem.EndUpdate()
        End Try

    End Sub

    Private Function lfnLoProgramLogin() As Boolean
        Dim returnValue As Boolean = False

        Dim dbConn As SqlConnection = New SqlConnection(ConnectionString)
        Dim dbCommand As SqlCommand = dbConn.CreateCommand()
        Dim dataAdapter As SqlDataAdapter = New SqlDataAdapter
        Dim dt As DataTable = New DataTable

        Try
            Me.Cursor = Cursors.WaitCursor

            '-------------------------------------------------------------------------------------
            dbCommand.CommandType = CommandType.StoredProcedure
            dbCommand.CommandText = "SP_Company_Info_SELECT_FOR_Login"

            With dbCommand.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
            End With
            dataAdapter.SelectCommand = dbCommand
            dt.Clear()
            ' Fill opens and closes the closed connection by itself. If the query fails, the error
            ' is reported and the layout setup below still runs, with dt empty.
            dataAdapter.Fill(dt)
            '-------------------------------------------------------------------------------------
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try


        Try
            '화면기본설정 적용
            If My.Settings.SET_MAINFORM_SIZE.Width < 800 Or My.Settings.SET_MAINFORM_SIZE.Height < 600 Then
                Me.Size = New System.Drawing.Size(800, 600)
            Else
                Me.Size = My.Settings.SET_MAINFORM_SIZE
            End If

            ' If either coordinate is negative, the form moves to (0,0). For example, (-5, 120)
            ' becomes (0,0).
            If My.Settings.SET_MAINFORM_LOCATION.X < 0 Or My.Settings.SET_MAINFORM_LOCATION.Y < 0 Then
                Me.Location = New System.Drawing.Point(0, 0)
            Else
                Me.Location = My.Settings.SET_MAINFORM_LOCATION
            End If

            '윈도우창 상태값 변환 대입 (해당 Enum: System.Windows.Form.FormWindowState.normal/minimized/maximized)
            If My.Settings.SET_MAINFORM_WINDOW_STATUS = 1 Then
                ' FormWindowState.Minimized has the value 1, so a saved minimized state starts the
                ' form maximized. 0 (Normal) and 2 (Maximized) are used as stored.
                Me.WindowState = FormWindowState.Maximized
            Else
                Me.WindowState = My.Settings.SET_MAINFORM_WINDOW_STATUS
            End If

            '툴바출력
            Me.ToolStrip.Visible = My.Settings.SET_MAINFORM_IS_TOOLBAR
            Me.ToolBarToolStripMenuItem.Checked = My.Settings.SET_MAINFORM_IS_TOOLBAR
            '상태바출력
            Me.StatusStrip.Visible = My.Settings.SET_MAINFORM_IS_STATUSBAR
            Me.StatusBarToolStripMenuItem.Checked = My.Settings.SET_MAINFORM_IS_STATUSBAR
            '원생출결리스트출력
            Me.UcMdiAttendListPanel1.Visible = My.Settings.SET_MAINFORM_IS_ATTENDTOOL
            Me.mnuWindowAttendList.Checked = My.Settings.SET_MAINFORM_IS_ATTENDTOOL

            '로그인사용자
            Me.lblUser.Text = VAR_USER_ID & "(" & VAR_USER_NAME & ")"
            Me.lblUser.ForeColor = Color.Black

            '문자매니저 잔여건수 가져오기
            Me.lblSmsCount.Text = "SMS머니: " & fnGetReimaindSms()
            ' fnUpdate_BillingInfo returns text split on "|". Field 0 and field 1 are shown as
            ' "~field0(field1일)". Both fields must be present, or indexing field 1 throws and the
            ' Catch returns False.
            Me.lblBillingDate.Text = "~" & fnUpdate_BillingInfo().Split("|"c)(0) & "(" & fnUpdate_BillingInfo().Split("|"c)(1) & "일)"
            Me.UcMdiAttendListPanel1.sbUpdateBillDate("~" & fnUpdate_BillingInfo().Split("|"c)(0) & "(" & fnUpdate_BillingInfo().Split("|"c)(1) & "일)")

            Me.mnuHelpError.Visible = VAR_IS_ADMIN
            Me.mnuHelpErrorList.Visible = VAR_IS_ADMIN

            VAR_FINGERDB_PATH = My.Settings.SET_CFG_Attend_FngerDB_Path
            If System.IO.File.Exists(VAR_FINGERDB_PATH) = False Then
                ' If the configured fingerprint database file does not exist, the relative default
                ' path is used and written back to the setting.
                VAR_FINGERDB_PATH = ".\data\FingerDB.mdb"
                My.Settings.SET_CFG_Attend_FngerDB_Path = VAR_FINGERDB_PATH
            End If
            '----------------------------------------------------------

            If (dt.Rows.Count > 0) Then
                '-------------------------------------------------------------------------------------
                For Each row As DataRow In dt.Rows()
                    '자동결석처리: SET_CFG_AutoAbsent(X), 원생출결리스트(O)
                    VAR_IS_AbsentSmsUseTF = (row("AbsentSmsUseTF") Or My.Settings.SET_CFG_AutoAbsent) And My.Settings.SET_CFG_AutoSendSms_MainPC
                    VAR_COMPANY_TEL = row("Tel")
                Next
            End If

            ' This returns True even when the company query failed, as long as the layout steps
            ' succeeded.
            returnValue = True

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
            returnValue = False
        End Try

        Return returnValue
    End Function

    Private Function lfnPermition() As Boolean
        Dim returnValue As Boolean = False

        Try
            ' All four conditions must hold for the admin menu to be visible. Any other user
            ' leaves it hidden.
            mnuAdmin.Visible = VAR_USER_ID = "Admin" And VAR_USER_Idx = 1 And VAR_IS_ADMIN = True And VAR_COMPANY_KEY = "AA053ad001"

            returnValue = True
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
            returnValue = False
        End Try

        Return returnValue
    End Function

    Private Function fnLoProgramEnd(ByVal isMessageTF As Boolean) As Boolean

        ' Passing False skips both confirmation prompts. This is for shutdowns that must not wait
        ' on the user.
        If isMessageTF Then
            If pnLock.Visible Then  '잠김상태종료의 경우
                ' When the lock panel is showing, exit is refused unless the message box returns
                ' True. Focus then goes to the password box so the user can unlock.
                If Not fnMessageBox(DF.MessageType.Issue, "잠금 해제하세요.") Then
                    txtUserPWD.Focus()
                    Return False
                End If
            Else
                If Not fnMessageBox(DF.MessageType.[Exit], "") Then Return False
            End If
        End If

        ' The phone-line logouts run only on the PC configured for caller ID. This matches where
        ' the login step connected them.
        If My.Settings.SET_CFG_CidPC Then
            fnInternetCidLogOut()
            LGSC_LoginOutAll()
        End If

        fnAddWorking(Me.Text, WorkingLogDiv.Run, "프로그램 종료")


        ' Clearing these session globals leaves the same values fnLoginProcessMain rejects, so a
        ' new login is required.
        VAR_USER_Idx = 0
        VAR_COMPANY_KEY = ""

        Timer1.Stop()

        '프로그램 크기와 위치저장
        If Not Me.WindowState = FormWindowState.Minimized Then
            My.Settings.SET_MAINFORM_WINDOW_STATUS = Me.WindowState
            My.Settings.SET_MAINFORM_SIZE = Me.Size
            My.Settings.SET_MAINFORM_LOCATION = Me.Location
        End If

        My.Settings.SET_IS_UPDATE = True
        ' Logout and the other ends that stop the program with End skip the save on exit: saved here.
        My.Settings.Save()

        '로그인완료여부
        isFormLoadComplete = False

        ' Reaching this point means shutdown went ahead. Only a refused confirmation returns False
        ' earlier.
        fnLoProgramEnd = True
    End Function
End Class
