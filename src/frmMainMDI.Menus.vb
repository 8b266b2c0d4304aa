' Handles the menus, toolbar and timer of the main MDI window. Most menu items build a child form
' and pass it, with this window, to DF.fnAddUniqueForm; configuration items instead show a modal
' dialog and act only when it returns OK. mnuMessageSend_Click runs a whole text-message batch
' itself: it reads recipients, text and options from frmSmsSend, runs one stored procedure per
' recipient over a single open connection, counts the result codes, then shows and logs the
' totals. Timer1_Tick does clock-driven work, and the two logout paths close every child form
' before ending the session and running login again.
Imports System.Data.SqlClient
Imports System.Web
Imports NControlLibrary3

Partial Public Class frmMainMDI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Names areas of program data. In this file only Sms is used, passed to fnUpdateAllForm after
    ''' a manual text batch.
    ''' </summary>
    Public Enum UpdateFlage
        All = 0
        Member = 1
        Payment = 2
        Counsel = 3
        Sms = 4
        Attend = 5
        License = 6
        Subject = 7
        MemberSubject = 8
        PhoneCall = 9
    End Enum

    ''' <summary>
    ''' Delegate types for handlers that take a single message string.
    ''' </summary>
    Public Delegate Sub lfnReceiveShowDeleTemp(ByVal strMessage As String)
    Public Delegate Sub lfnReceiveTCP_ShowDele(ByVal strMessage As String)

#Region "Function"
    ''' <summary>
    ''' Logs the user out without ending the process when possible. It asks for confirmation first,
    ''' so a No answer leaves every form untouched.
    ''' </summary>
    Private Sub CallLogOut()
        If fnMessageBox(DF.MessageType.YesNoType, "로그아웃하시겠습니까?") = False Then Exit Sub

        Try
            ' Child windows are closed before the main window is hidden, so none stays open under
            ' a session that is ending.
            For Each frm As Form In Me.MdiChildren
                frm.Close()
            Next

            Me.Visible = False
            ' Login runs again only if fnLoProgramEnd reports success; on False the main window
            ' stays hidden.
            If fnLoProgramEnd(False) = True Then
                ' If the new login does not succeed, the window closes and End stops the whole
                ' process at once.
                If fnLoginProcessMain() = False Then
                    Me.Close()
                    End
                End If
            End If
        Catch ex As Exception
            ' Any exception in the close, end or login sequence is reported with this window's
            ' title and then swallowed.
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
#End Region

#Region "Menu Click Event"

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click, btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reached from both the menu item and the toolbar button. Like most handlers below, it creates
    ''' a fresh child form each time and leaves it to DF.fnAddUniqueForm, together with this window.
    ''' </summary>
    Private Sub mnuMemberInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberInfo.Click, btnMember.Click
        ' This child form is given the main window in its constructor, as are the daily, monthly
        ' and timetable attendance forms below.
        Dim mdiChildFrm As New frmMemberInfo(Me)
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuMemberList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberList.Click
        Dim mdiChildFrm As New frmMemberList
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuMemberAlbum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberAlbum.Click
        Dim mdiChildFrm As New frmMemberAlbum
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuMemberPaydayList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberPaydayList.Click
        Dim mdiChildFrm As New frmMemberPaydayList
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuMemberWizementor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim mdiChildFrm As New frmWmResultList
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuMemberRfCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberRfCard.Click
        Dim mdiChildFrm As New frmMemberAttendCardList
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuMemberSmsDeline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberSmsDeline.Click
        Dim mdiChildFrm As New frmMemberSmsDenyList
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuMemberLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberLeave.Click
        Dim mdiChildFrm As New frmOverMemberInfo
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuMemberCounsel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberCounsel.Click
        Dim mdiChildFrm As New frmCounselManager
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuMemberSmsList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberSmsList.Click, btnSmsList.Click
        Dim mdiChildFrm As New frmSmsList
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuMemberLmsList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberLmsList.Click
        Dim mdiChildFrm As New frmSmsListLMS
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuMessageSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMessageSend.Click
        ' The connection and command are built before the dialog opens, but the connection is
        ' opened only after the user confirms with OK.
        Dim mConn As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString)
        Dim mCmd As SqlClient.SqlCommand = mConn.CreateCommand
        Dim mSendDate As DateTime

        ' Counters for the whole batch; they feed both the result message and the work log after
        ' the loop.
        Dim LastSendCount As Integer = 0
        Dim DeneyCount As Integer = 0
        Dim SuccCount As Integer = 0
        Dim strRealSendMsg As String = ""
        Dim ResultCode As Integer = 0
        Dim isEndBySmsCount As Boolean = False : Dim IsPause As Boolean = False

        ' Only an OK result starts the send; any other result leaves the method without touching
        ' the database.
        Dim mFrm As New frmSmsSend(False)
        If mFrm.ShowDialog = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            mSendDate = mFrm.fnGetSendDate
            With mCmd
                .CommandType = CommandType.StoredProcedure
                ' The command is set up once for the batch; per recipient, only @TR_PHONE and
                ' @TR_MSG are overwritten, so every other parameter keeps the value read from the
                ' dialog here.
                .CommandText = "SP_SEND_SMS_FOR_Direct_INVITO" : .Parameters.Clear()
                .Parameters.Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Parameters.Add("@UserIdx", SqlDbType.Int).Value = VAR_USER_Idx
                .Parameters.Add("@SendDiv", SqlDbType.VarChar).Value = "수동"
                ' Phone and message start empty and are filled for each recipient inside the loop.
                .Parameters.Add("@TR_PHONE", SqlDbType.VarChar).Value = ""
                .Parameters.Add("@TR_CALLBACK", SqlDbType.VarChar).Value = mFrm.fnGetSenderNumber
                .Parameters.Add("@TR_MSG", SqlDbType.VarChar).Value = ""
                .Parameters.Add("@ReserveTF", SqlDbType.Bit).Value = mFrm.chkReserveTF.Checked
                .Parameters.Add("@TR_SENDDATE", SqlDbType.DateTime).Value = mSendDate
                .Parameters.Add("@MMS_TF", SqlDbType.Bit).Value = mFrm.chkMmsTF.Checked
                .Parameters.Add("@FILE_PATH1", SqlDbType.VarChar).Value = mFrm.GetFilePath
                Try
                    ' One connection serves every recipient and is closed in Finally, even if a
                    ' send throws part way.
                    mConn.Open()
                    ' Only checked rows are sent. Each row's Tag is used as that recipient's phone
                    ' number.
                    For Each item As ListViewItem In mFrm.lvMember.CheckedItems
                        ' The dialog text is read again for each recipient, and the overflow
                        ' buffer is cleared, so one recipient's trimming or split never carries
                        ' into the next.
                        Dim EditMsg As String = mFrm.fnGetMsgText : strRealSendMsg = ""
                        If mFrm.chkMmsTF.Checked = True Then
                            ' MMS path: drops one character at a time from the end until the text
                            ' is at most 2000 bytes in the default encoding, so an MMS is cut and
                            ' never split.
                            Do While True
                                If System.Text.Encoding.Default.GetByteCount(EditMsg) <= 2000 Then Exit Do

                                EditMsg = EditMsg.Substring(0, EditMsg.Length - 1)
                            Loop

                        ElseIf mFrm.chkSplitTF.Checked = True Then
                            ' With splitting on, a text of 80 bytes or less goes as one message.
                            If System.Text.Encoding.Default.GetByteCount(EditMsg) <= 80 Then

                            Else
                                ' Split path: walks the characters while counting an estimated
                                ' length. Example: 50 characters outside printable ASCII count 2
                                ' each, so the first 40 (80 counted) go to strSplit and the last
                                ' 10 go to strRealSendMsg for a second message.
                                Dim strSplit As String = "" : Dim intContentLenght As Integer = 0
                                For Each strMsg As String In EditMsg.ToCharArray
                                    ' The check uses the count before the current character is
                                    ' added. After 79 printable ASCII characters, a following
                                    ' two-unit character still joins the first part, which then
                                    ' counts 81.
                                    If intContentLenght < 80 Then
                                        strSplit &= strMsg
                                    Else
                                        strRealSendMsg &= strMsg
                                    End If

                                    ' Printable ASCII (codes 32 to 126) counts as 1. Every other
                                    ' character counts as 2, an estimate of its encoded width.
                                    If Asc(strMsg) <= 126 And Asc(strMsg) >= 32 Then
                                        intContentLenght += 1
                                    Else
                                        intContentLenght += 2
                                    End If
                                Next
                                ' The first message carries only the leading part; the rest waits
                                ' in strRealSendMsg.
                                EditMsg = strSplit
                            End If
                        Else
                            ' Plain SMS without splitting: cut from the end until the text fits in
                            ' 80 bytes of the default encoding, and drop the rest.
                            Do While True
                                If System.Text.Encoding.Default.GetByteCount(EditMsg) <= 80 Then Exit Do
                                EditMsg = EditMsg.Substring(0, EditMsg.Length - 1)
                            Loop
                        End If

                        With mCmd
                            ' The scalar result of the stored procedure is taken as that send's
                            ' status code.
                            .Parameters("@TR_PHONE").Value = item.Tag
                            .Parameters("@TR_MSG").Value = EditMsg
                            ResultCode = .ExecuteScalar
                        End With

                        ' A second message is sent only when the split produced overflow. Its
                        ' status then replaces the first one in ResultCode, so the second send
                        ' decides how this recipient is counted.
                        If strRealSendMsg.Length > 0 Then
                            With mCmd
                                .Parameters("@TR_PHONE").Value = item.Tag
                                .Parameters("@TR_MSG").Value = strRealSendMsg
                                ResultCode = .ExecuteScalar
                            End With
                        End If


                        ' Any positive code counts as a success. -101 stops the whole batch. -102
                        ' and -1001 count as refusals and also as failures. Every other code
                        ' counts only as a failure.
                        Select Case ResultCode
                            Case Is > 0 : SuccCount += 1
                            ' Exit For leaves the remaining checked recipients unsent. The flag
                            ' picks the different message shown below.
                            Case -101 : isEndBySmsCount = True : Exit For
                            Case -102, -1001 : DeneyCount += 1 : LastSendCount += 1
                            Case Else : LastSendCount += 1
                        End Select
                    Next
                Catch ex As Exception
                    ' An exception ends the loop early, but the counts gathered so far are still
                    ' shown, logged and refreshed below.
                    FUNC_REPORT.fnErrorReport(Text, ex)
                Finally
                    mConn.Close()
                End Try

                ' Example: 8 successes, 2 failures of which 1 was refused gives "8, 2, (1)" in the
                ' message. An extra hint line is added only when the failure count is above 0.
                If isEndBySmsCount = False Then
                    mdCommonFunction.fnShowMsg(SuccCount & "건 성공, " & LastSendCount & _
                        "건 실패(수신거부:" & DeneyCount & "건)." & _
                        IIf(LastSendCount > 0, vbNewLine & "광고SMS수신거부이거나 휴대폰번호에 오류가 있으면 전송에 실패 할 수 있습니다.", ""), 2)
                Else
                    mdCommonFunction.fnShowMsg("남은 SMS가 부족하여 발송이 중지되었습니다." & vbNewLine & SuccCount & _
                        "건 성공, " & LastSendCount & "건 실패(수신거부:" & DeneyCount & "건).", 2)
                End If
                ' The work log records the success and failure counts and the send date. A
                ' reservation marker is added before the date when the reserve box was checked.
                FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "SMS개별전송(" & SuccCount & "건 성공  " & LastSendCount & _
                    "건 실패)" & IIf(mFrm.chkReserveTF.Checked = True, "-예약" & mSendDate.ToString("(yy-MM-dd HH:mm)"), mSendDate.ToString("(yy-MM-dd HH:mm)")))

                ' Runs after every confirmed batch, even one cut short by an exception or by -101.
                Call fnUpdateAllForm(UpdateFlage.Sms)
                ' The wait cursor set before the loop is restored only here, after reporting.
                Me.Cursor = Cursors.Default
            End With
        End If
    End Sub

    Private Sub mnuMemberCallList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberCallList.Click
        Dim mdiChildFrm As New frmMessageCallList
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuAttendTimeList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAttendTimeList.Click, btnAttendListByTime.Click
        Dim mdiChildFrm As New frmAttendByTime
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuAttendDaliyList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAttendDaliyList.Click
        Dim mdiChildFrm As New frmAttendDaliy(Me)
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuAttendMonthList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAttendMonthList.Click
        Dim mdiChildFrm As New frmAttendMemberMonthly(Me)
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuAttendTimeTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAttendTimeTable.Click, btnAttendTimeTable.Click
        Dim mdiChildFrm As New frmAttendAttendBook(Me)
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuAttendStandTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAttendStandTime.Click
        Dim mdiChildFrm As New frmAttendRuleTime
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    ''' <summary>
    ''' Reached from the menu item and the toolbar button. The background is reset only when the
    ''' dialog returns OK.
    ''' </summary>
    Private Sub mnuCfgRegInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCfgRegInfo.Click, btnCfg.Click
        Dim mFrm As New frmCfgRegInfo
        If mFrm.ShowDialog = DialogResult.OK Then
            fnSetBackground()
        End If
    End Sub

    Private Sub mnuCfgBasic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCfgBasic.Click, btnCfgBasic.Click
        Dim mFrm As New frmCfgBasic
        If mFrm.ShowDialog = DialogResult.OK Then

        End If
    End Sub

    Private Sub mnuCfgSchoolGradeUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCfgSchoolGradeUp.Click
        Dim mFrm As New frmCfgSchoolGradeUp
        If mFrm.ShowDialog = DialogResult.OK Then

        End If
    End Sub

    Private Sub mnuMemberStatusUncollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberStatusUncollect.Click
        Dim mFrm As New frmUncollectStatus
        DF.fnAddUniqueForm(Me, mFrm)
    End Sub

    Private Sub mnuMemberPayList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberStatusPayList.Click
        Dim mdiChildFrm As New frmMemberPayList
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuMemberStatusNewReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberStatusNewReg.Click
        Dim mFrm As New frmMemberStatusNew
        DF.fnAddUniqueForm(Me, mFrm)
    End Sub

    Private Sub mnuMemberStatusSubjectMember_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberStatusForClassDetail.Click
        Dim mFrm As New frmMemberStatusForClassDetail
        DF.fnAddUniqueForm(Me, mFrm)
    End Sub

    Private Sub mnuPayInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPayInfo.Click
        Dim mFrm As New frmPayInfo
        If mFrm.ShowDialog = DialogResult.OK Then

        End If
    End Sub

    Private Sub mnuPayBilling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPayBilling.Click
        Dim mFrm As New frmPayBillingList
        DF.fnAddUniqueForm(Me, mFrm)
    End Sub

    Private Sub mnuCfgSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCfgSms.Click
        Dim mFrm As New frmCfgSms
        If mFrm.ShowDialog = DialogResult.OK Then

        End If
    End Sub

    Private Sub mnuCfgSmsCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaySmsCharge.Click
        Dim mFrm As New frmCfgSmsChargeList : DF.fnAddUniqueForm(Me, mFrm)
    End Sub

    Private Sub mnuCfgGoodsBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPayGoodsBuy.Click
        Dim mFrm As New frmCfgGoodsBuyList : DF.fnAddUniqueForm(Me, mFrm)
    End Sub

    Private Sub mnuCfgTaxList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPayTaxList.Click
        Dim mFrm As New frmProductTaxList : DF.fnAddUniqueForm(Me, mFrm)
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ' Copies the item's checked state to the strip's visibility and to a user setting, so the
        ' two always match after a click.
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
        My.Settings.SET_MAINFORM_IS_TOOLBAR = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
        My.Settings.SET_MAINFORM_IS_STATUSBAR = StatusBarToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' Same pattern as the toolbar and status bar toggles, applied to the attendance list panel.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowAttendList.Click
        UcMdiAttendListPanel1.Visible = mnuWindowAttendList.Checked

        My.Settings.SET_MAINFORM_IS_ATTENDTOOL = mnuWindowAttendList.Checked
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        Dim frm As Form

        ' Closes every open child window; the main window stays open.
        For Each frm In Me.MdiChildren
            frm.Close()
        Next frm
    End Sub

    Private Sub mnuHelpManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpManual.Click
        MsgBox("매뉴얼 리뉴얼중입니다." & vbNewLine & "궁금하신 사항은 고객센터(☏ 1500-0000)로 연락주세요.", vbInformation)
    End Sub

    Private Sub mnuOnlineSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOnlineSupport.Click
        DF.fnViewWebPage("http://helpu.kr/vendor")
    End Sub

    Private Sub mnuHelpUrlTalnemex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpUrlTalnemex.Click
        DF.fnViewWebPage("http://www.vendor.example")
    End Sub

    Private Sub mnuHelpUrlNgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpUrlNgram.Click
        DF.fnViewWebPage("http://www.ngram.example")
    End Sub

    Private Sub mnuHelpUrlRaldeLin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DF.fnViewWebPage("http://www.product-site.example")
    End Sub

    Private Sub btnHomepage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHomepage.Click
        DF.fnViewWebPage("http://www.product-site.example")
    End Sub

    Private Sub mnuHelpInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpInfo.Click
        Dim mfrm As New frmHelpProgramInfo
        mfrm.ShowDialog()
    End Sub

    Private Sub mnuHelpError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpError.Click
        fnErrorReportByUser("메인MDI")
    End Sub

    Private Sub mnuHelpErrorList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpErrorList.Click
        Dim mdiChildFrm As New NControlLibrary3.frmJobRequestList("RALDELIN", False, VAR_USER_NAME, VAR_USER_ID)
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub

    Private Sub mnuAdminChangeLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdminChangeLogin.Click
        ' Switching login is refused while the attendance manager is running, and nothing is
        ' closed in that case.
        If VAR_IS_ATTEND_MANAGER_RUN = True Then
            fnMessageBox(DF.MessageType.OKOnly, "출입메니져를 종료후 실행하세요.") : Exit Sub
        End If

        ' Open child windows are closed before the login dialog, so none keeps working under the
        ' previous user.
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next

        Dim mLoginFrm As New frmMainLoginSuper
        If mLoginFrm.ShowDialog = DialogResult.OK Then
            ' The flags are set before lfnLoProgramLogin runs. If that call returns False, the
            ' method exits with them already set and the menu and label unchanged.
            VAR_IS_SUPER_ADMIN = True : VAR_IS_GUEST = False
            If lfnLoProgramLogin() = False Then Exit Sub
            ' The admin menu is shown only when all four conditions hold at once; otherwise it is
            ' hidden.
            mnuAdmin.Visible = (VAR_USER_ID = "Admin" And VAR_USER_Idx = 1 And VAR_IS_ADMIN = True And VAR_COMPANY_KEY = "AA053ad001")
            ' The red label and suffix mark the session as the super administrator mode.
            lblUser.Text = VAR_USER_ID & "(슈퍼관리자모드)" : lblUser.ForeColor = Color.Red
        End If
    End Sub

#End Region

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Shows the current time on every tick as a 12-hour clock with an AM/PM marker.
        lblStatus3.Text = Now.ToString("yyyy-MM-dd tt hh:mm:ss")

        ' Refreshes the SMS balance only on a tick that lands exactly on minute 0 and second 0.
        ' Example: at 13:00:00 this runs, and the absence check below also runs on the same tick.
        If Now.Minute = 0 And Now.Second = 0 Then
            lblSmsCount.Text = "SMS머니: " & fnGetReimaindSms()
        End If

        ' Once a day, on a tick that lands exactly at 00:05:00, the user status is refreshed. A
        ' status code of "UB" then ends the session.
        If Now.Hour = 0 And Now.Minute = 5 And Now.Second = 0 Then
            Call fnUpdate_UserStatus()
            If VAR_COMPANY_STATUS = "UB" Then
                MsgBox("이용권 기간 만료되어, 프로그램을 종료합니다." & vbNewLine & "사용을 위해서 고객센터로 연락주세요.", vbInformation)
                Try
                    ' Same sequence as CallLogOut, but with no confirmation prompt, since the
                    ' message box above only informs.
                    For Each frm As Form In Me.MdiChildren
                        frm.Close()
                    Next

                    Me.Visible = False
                    If fnLoProgramEnd(False) = True Then
                        If fnLoginProcessMain() = False Then
                            Me.Close()
                            End
                        End If
                    End If
                Catch ex As Exception
                    FUNC_REPORT.fnErrorReport(Me.Text, ex)
                End Try
            End If
        End If

        ' Absence text messages are sent only when the setting is on and the session is neither a
        ' guest nor the super administrator.
        If VARS_CONFIG.VAR_IS_AbsentSmsUseTF = True And VAR_IS_GUEST = False And VAR_IS_SUPER_ADMIN = False Then
            ' Limits the attempt to ticks that land on second 0 of a minute.
            If Now.Second = 0 Then
                Dim result As Boolean = fnSendSmsAbsent()
                If result = True Then
                    ' The balance and the attendance panel are refreshed only when fnSendSmsAbsent
                    ' returns True.
                    lblSmsCount.Text = "SMS머니: " & fnGetReimaindSms()
                    UcMdiAttendListPanel1.fnUpdateList_MemberAttend("")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each toolbar button swaps to its hover image on mouse enter and back to its normal image on
    ''' mouse leave.
    ''' </summary>
    Private Sub btnAttendManager_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendManager.MouseEnter
        btnAttendManager.Image = My.Resources.Menu_0_Over
    End Sub

    Private Sub btnAttendManager_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendManager.MouseLeave
        btnAttendManager.Image = My.Resources.Menu_0
    End Sub

    Private Sub btnMember_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMember.MouseEnter
        btnMember.Image = My.Resources.Menu_1_Over
    End Sub

    Private Sub btnMember_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMember.MouseLeave
        btnMember.Image = My.Resources.Menu_1
    End Sub

    Private Sub btnSmsList_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSmsList.MouseEnter
        btnSmsList.Image = My.Resources.Menu_2_Over
    End Sub

    Private Sub btnSmsList_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSmsList.MouseLeave
        btnSmsList.Image = My.Resources.Menu_2
    End Sub

    Private Sub btnAttendListByTime_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendListByTime.MouseEnter
        btnAttendListByTime.Image = My.Resources.Menu_3_Over
    End Sub

    Private Sub btnAttendListByTime_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendListByTime.MouseLeave
        btnAttendListByTime.Image = My.Resources.Menu_3
    End Sub

    Private Sub btnAttendTimeTable_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendTimeTable.MouseEnter
        btnAttendTimeTable.Image = My.Resources.Menu_4_Over
    End Sub

    Private Sub btnAttendTimeTable_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendTimeTable.MouseLeave
        btnAttendTimeTable.Image = My.Resources.Menu_4
    End Sub

    Private Sub btnCfg_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCfg.MouseEnter
        btnCfg.Image = My.Resources.Menu_5_Over
    End Sub

    Private Sub btnCfg_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCfg.MouseLeave
        btnCfg.Image = My.Resources.Menu_5
    End Sub

    Private Sub btnCfgBasic_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCfgBasic.MouseEnter
        btnCfgBasic.Image = My.Resources.Menu_6_Over
    End Sub

    Private Sub btnCfgBasic_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCfgBasic.MouseLeave
        btnCfgBasic.Image = My.Resources.Menu_6
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.Image = My.Resources.Menu_8_Over
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.Image = My.Resources.Menu_8
    End Sub

    Private Sub mnuMemberKsNetPayList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMemberKsNetPayList.Click
        Dim mdiChildFrm As New frmKsNetManager
        DF.fnAddUniqueForm(Me, mdiChildFrm)
    End Sub
End Class
