' Fills the member detail control's point, call and test-result lists, and runs the member's
' delete, point-reset and memo-save stored procedures. The point and call loaders, every delete
' routine and the memo save share one command object (cmdSQL). The two list loaders also share the
' adapter (da) and the table (dtDataTable), so each call resets the command's parameters before
' running. Each loader first fetches rows under a wait cursor, then rebuilds its list in a
' separate render pass. Each writer opens strConn, reads a scalar result and maps it to True or
' False. Event handlers here set up the date ranges on load, track unsaved memo edits, and reload
' lists after dialogs or date changes.
Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    '==================================================================================
    '회원 정보의 포인트 조회
    '==================================================================================
    Private Sub fnUpdateList_MemberPoint(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        Dim intGroupIdx = -1
        ' Loaders do nothing until the Load handler has set this flag, so date-picker events
        ' raised while the control is still being built do not hit the database.
        If isFormLoadComplete = False Then Exit Sub

        ' With no member selected, the list is emptied and no query runs, so stale rows from a
        ' previous member are not left visible.
        If intMemberIdx = 0 Then
            lvListItem.Items.Clear()
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        Try
            Cursor = Cursors.WaitCursor

            'SQL Command SET
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_Point_SELECT"

            With cmdSQL.Parameters
                .Clear()
                ' The parameter list is cleared first because cmdSQL is reused by every query and
                ' write in this class, and leftover parameters would otherwise be sent too.
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Char).Value = intMemberIdx
                .Add("@StartDate", SqlDbType.DateTime).Value = dtpPoint.fnGetStartDate
                .Add("@EndDate", SqlDbType.DateTime).Value = dtpPoint.fnGetEndDate
            End With

            'SQL Adapter SET
            da.SelectCommand = cmdSQL
            'DataTable Clear
            dtDataTable.Clear()
            ' The table is cleared before Fill so rows from the previous query are not merged into
            ' this member's result.
            da.Fill(dtDataTable)
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
        '2. 출력영역
        Try
            ' The render pass runs even if the query above threw, and it lists whatever
            ' dtDataTable holds at that point. BeginUpdate and EndUpdate in Finally stop the list
            ' from repainting once per added row.
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                Dim drListItem As DataRow
                Dim li As ListViewItem

                For Each drListItem In dtDataTable.Rows
                    ' Column 0 is the registration date. Image 0 is only a placeholder here,
                    ' because ImageIndex is set below from the sign of the points.
                    li = lvListItem.Items.Add(fnFormatDate(drListItem("RegDate"), DF.DateFormat.NormalB4), 0)
                    ' Turned off so that each sub-item's own ForeColor is used instead of the
                    ' row's style.
                    li.UseItemStyleForSubItems = False
                    ' The Tag stores the row's PointIdx, which is the key fnDeletePoint takes.
                    li.Tag = drListItem("PointIdx")
                    ' A value of 0 counts as earned (적립, red, image 0), and only negative values
                    ' show as deducted (차감, blue, image 1). For example, -500 appears as 차감 with
                    ' the amount run through fnFormatComma.
                    If drListItem("MemberPoint") >= 0 Then
                        li.SubItems.Add("적립").ForeColor = Color.Red
                        li.ImageIndex = 0
                    Else
                        li.SubItems.Add("차감").ForeColor = Color.Blue
                        li.ImageIndex = 1
                    End If
                    li.SubItems.Add(fnFormatComma(drListItem("MemberPoint")))
                    li.SubItems.Add(drListItem("EtcMemo"))
                    li = Nothing
                Next

            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvListItem.EndUpdate()
            Cursor = Cursors.Default
        End Try

    End Sub


    '==================================================================================
    Private Sub fnUpdateList_CallList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        Dim intGroupIdx = -1
        If isFormLoadComplete = False Then Exit Sub

        If intMemberIdx = 0 Then
            lvListItem.Items.Clear()
            Exit Sub
        End If

        ' Same fetch-then-render shape as the point list, but the dates come from dtpCall and a
        ' Keyword parameter is also sent.
        Cursor = Cursors.WaitCursor
        Try
            Cursor = Cursors.WaitCursor

            'SQL Command SET
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_Call_SELECT_FOR_MemberList"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Char).Value = intMemberIdx
                .Add("@StartDate", SqlDbType.DateTime).Value = dtpCall.fnGetStartDate
                .Add("@EndDate", SqlDbType.DateTime).Value = dtpCall.fnGetEndDate
                .Add("@Keyword", SqlDbType.VarChar).Value = ""
            End With

            'SQL Adapter SET
            da.SelectCommand = cmdSQL
            'DataTable Clear
            dtDataTable.Clear()
            da.Fill(dtDataTable)
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

        '2. 출력영역
        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                Dim drListItem As DataRow
                Dim li As ListViewItem
                Dim iCallState As Integer
                For Each drListItem In dtDataTable.Rows
                    ' The icon index follows a fixed order: a missed call is 2, otherwise a
                    ' received call is 0 and anything else is 1. A missed inbound call therefore
                    ' gets 2, because AbsentTF is tested first.
                    iCallState = 0
                    If drListItem("AbsentTF") Then
                        iCallState = 2
                    ElseIf drListItem("InbounsTF") Then
                        iCallState = 0
                    Else
                        iCallState = 1
                    End If
                    li = lvListItem.Items.Add(fnFormatDate(drListItem("RegDate"), DF.DateFormat.NormalDate), iCallState)
                    li.UseItemStyleForSubItems = False
                    li.Tag = drListItem("CallIdx")
                    li.SubItems.Add(fnFormatPhoneNumber(drListItem("SenderNumber").ToString))
                    li.SubItems.Add(drListItem("CallTitle").ToString)

                    ' Missed calls show 부재중 in red in the time column instead of a duration, so
                    ' that column holds either text or a CallTime value.
                    If drListItem("AbsentTF") = True Then
                        li.SubItems.Add("부재중").ForeColor = Color.Red
                    Else
                        li.SubItems.Add(drListItem("CallTime").ToString)
                    End If

                    li.SubItems.Add(fnFormatPhoneNumber(drListItem("ReceiverLine").ToString))
                    ' The direction column reads InbounsTF again. True shows 수신 in blue and False
                    ' shows 발신 in red, which is the opposite colouring from the missed-call text.
                    li.SubItems.Add(IIf(drListItem("InbounsTF"), "수신", "발신")).forecolor = IIf(drListItem("InbounsTF"), Color.Blue, Color.Red)


                    li = Nothing
                Next

            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvListItem.EndUpdate()
            Cursor = Cursors.Default
        End Try

    End Sub

    '==================================================================================
    Private Sub fnUpdateList_WmTest(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        Dim intGroupIdx = -1
        If isFormLoadComplete = False Then Exit Sub

        If intMemberIdx = 0 Then
            lvListItem.Items.Clear()
            Exit Sub
        End If

        ' This loader uses the fnGetExecProcSELECT helper rather than cmdSQL and da. Its result
        ' replaces the shared dtDataTable reference, and the cursor is reset in the render pass's
        ' Finally.
        Cursor = Cursors.WaitCursor

        'SQL Command SET
        dtDataTable = fnGetExecProcSELECT(Me.Text, "SP_WiseMentor_TestResult_SELECT_FOR_Member", _
                                          New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY),
                                          New SqlClient.SqlParameter("@MemberIdx", intMemberIdx))

        '2. 출력영역
        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                Dim drListItem As DataRow
                Dim li As ListViewItem


                For Each drListItem In dtDataTable.Rows
                    li = lvListItem.Items.Add(fnFormatDate(drListItem("RegDate")), 0)
                    li.UseItemStyleForSubItems = False
                    ' The Tag bundles four columns: the test index (forced to Integer), the
                    ' completion flag, WmPayId and wmTestKey. Code reading the selected row gets
                    ' all four values without another query.
                    li.Tag = New NControlLibrary3.CodeItems(CInt(drListItem("WmTestIdx")), drListItem("TestCompliteTF"), drListItem("WmPayId"), drListItem("wmTestKey"))

                    li.SubItems.Add(drListItem("WmTestName"))

                    ' The memo goes through fnFormatEnterReplace before display, so line breaks in
                    ' EtcMemo are handled by that helper rather than shown raw.
                    li.SubItems.Add(fnFormatEnterReplace(drListItem("EtcMemo")))
                    ' Incomplete tests still get an empty sub-item, which keeps later columns in
                    ' line across rows.
                    If drListItem("TestCompliteTF") Then
                        li.SubItems.Add("완료").ForeColor = Color.Green
                    Else
                        li.SubItems.Add("")
                    End If

                    li = Nothing
                Next

            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvListItem.EndUpdate()
            Cursor = Cursors.Default
        End Try

    End Sub

    '==================================================================================
    Private Function fnDeleteSubject(ByVal intMemberSubjctIdx As Integer) As Boolean
        ' intReturn starts at 0, so if the call throws, the exception is reported once and the
        ' function returns False without a second report from the Select below.
        Dim intReturn As Integer = 0
        Dim blnReturnValue As Boolean = False

        Try
            Cursor = Cursors.WaitCursor
            'SQL Command SET
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_Subject_DELETE"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
                .Add("@MemberSubjectIdx", SqlDbType.Int).Value = intMemberSubjctIdx
            End With

            ' The connection is opened just before the scalar call and closed in Finally, whether
            ' or not the call threw.
            strConn.Open()
            'SQL FIRE!!!
            intReturn = cmdSQL.ExecuteScalar

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
            strConn.Close()
        End Try

        ' Result mapping shared by the writers in this class: a positive value is success, 0 is a
        ' silent failure, and any other value is reported together with the procedure name and the
        ' code.
        Select Case intReturn
            Case Is > 0
                blnReturnValue = True

            Case 0
                '실패.

            Case Else
                fnErrorReport(Text, cmdSQL.CommandText, intReturn, "")

        End Select

        Return blnReturnValue
    End Function

    '==================================================================================
    Private Function fnDeleteCounsel(ByVal intCounselIdx As Integer) As Boolean
        ' Same pattern as fnDeleteSubject, but only the company key and the counsel index are
        ' sent, with no member index.
        Dim intReturn As Integer = 0
        Dim blnReturnValue As Boolean = False

        Try
            Cursor = Cursors.WaitCursor
            'SQL Command SET
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_Counsel_DELETE"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@CounselIdx", SqlDbType.Int).Value = intCounselIdx
            End With

            strConn.Open()
            'SQL FIRE!!!
            intReturn = cmdSQL.ExecuteScalar

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
            strConn.Close()
        End Try

        Select Case intReturn
            Case Is > 0
                blnReturnValue = True

            Case 0
                '실패.

            Case Else
                fnErrorReport(Text, cmdSQL.CommandText, intReturn, "")

        End Select

        Return blnReturnValue
    End Function

    '==================================================================================
    Private Function fnDeletePoint(ByVal intPointIdx As Integer) As Boolean
        ' Removes one point entry, identified by the PointIdx stored in the point list's Tag, for
        ' the current member.
        Dim intReturn As Integer = 0
        Dim blnReturnValue As Boolean = False

        Try
            Cursor = Cursors.WaitCursor
            'SQL Command SET
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_Point_DELETE"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
                .Add("@PointIdx", SqlDbType.Int).Value = intPointIdx
            End With

            strConn.Open()
            'SQL FIRE!!!
            intReturn = cmdSQL.ExecuteScalar

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
            strConn.Close()
        End Try

        Select Case intReturn
            Case Is > 0
                blnReturnValue = True

            Case 0
                '실패.

            Case Else
                fnErrorReport(Text, cmdSQL.CommandText, intReturn, "")

        End Select

        Return blnReturnValue
    End Function

    '==================================================================================
    Private Function fnDeletePointInit() As Boolean
        ' Runs an INSERT procedure for the current member. The result mapping differs from the
        ' delete routines here: -100 is an expected case rather than an error.
        Dim intReturn As Integer = 0
        Dim blnReturnValue As Boolean = False

        Try
            Cursor = Cursors.WaitCursor
            'SQL Command SET
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_Point_INSERT_FOR_Init"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
            End With

            strConn.Open()
            'SQL FIRE!!!
            intReturn = cmdSQL.ExecuteScalar

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
            strConn.Close()
        End Try

        Select Case intReturn
            Case Is > 0
                blnReturnValue = True

            ' -100 shows an informational message (no points to reset) and returns False without
            ' an error report. Other non-positive codes, including 0, go to fnErrorReport.
            Case -100
                fnMessageBox(DF.MessageType.Comment, "초기화할 포인트가 없습니다.")


            Case Else
                fnErrorReport(Text, cmdSQL.CommandText, intReturn, "")

        End Select

        Return blnReturnValue
    End Function

    '==================================================================================
    Public Function fnMemoUpdateQuestion() As Boolean
        Dim blnReturnValue As Boolean = True
        ' The status label is the unsaved-changes flag. Typing sets it and a successful save
        ' clears it. With no member or an empty label there is no prompt, and the result is True.
        If intMemberIdx > 0 And lblMemoEditStatus.Text.Length > 0 Then

            If fnMessageBox(DF.MessageType.Question, "수정된 메모를 저장하시겠습니까?") = True Then
                If fnUpdateMemo(txtEtcMemo.Text) Then
                    lblMemoEditStatus.Text = ""
                Else
                    blnReturnValue = False
                End If
            Else
                ' Declining returns False. Accepting returns True only when the save succeeds.
                blnReturnValue = False
            End If
        End If

        Return blnReturnValue
    End Function

    Private Function fnUpdateMemo(ByVal strMemo As String) As Boolean
        ' Saves the memo text for the current member. Both the Ctrl+S handler and
        ' fnMemoUpdateQuestion call this, and each clears the edit-status label only when it
        ' returns True.
        Dim intReturn As Integer = 0
        Dim blnReturnValue As Boolean = False

        Try
            Cursor = Cursors.WaitCursor
            'SQL Command SET
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_Info_UPDATE_FOR_EtcMemo"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
                .Add("@EtcMemo", SqlDbType.VarChar).Value = strMemo
            End With

            strConn.Open()
            'SQL FIRE!!!
            intReturn = cmdSQL.ExecuteScalar

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
            strConn.Close()
        End Try

        Select Case intReturn
            Case Is > 0
                blnReturnValue = True

            Case 0
                '실패.

            Case Else
                fnErrorReport(Text, cmdSQL.CommandText, intReturn, "")

        End Select

        Return blnReturnValue
    End Function

    '=== 예약SMS 삭제 ====================================================================
    Private Function fnDeleteReserveSms(ByVal intTR_NUM As Integer, ByVal strMsgDiv As String) As Boolean
        Dim blnReturnValue As Boolean = False
        Dim intReturn As Integer = 0

        Try
            Cursor = Cursors.WaitCursor

            ' The message type picks the procedure. SMS goes to SP_SMS_DELETE, while LMS and MMS
            ' share SP_MMS_DELETE, and only MMS sends MmsTF as True. For example, "LMS" calls
            ' SP_MMS_DELETE with MmsTF False.
            If strMsgDiv = "SMS" Then
                intReturn = fnGetExecProcScalar("SP_SMS_DELETE",
                                                New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY),
                                                New SqlClient.SqlParameter("@TR_NUM", intTR_NUM))

            ElseIf strMsgDiv = "LMS" Or strMsgDiv = "MMS" Then
                intReturn = fnGetExecProcScalar("SP_MMS_DELETE",
                                                New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY),
                                                New SqlClient.SqlParameter("@TR_NUM", intTR_NUM),
                                                New SqlClient.SqlParameter("@MmsTF", IIf(strMsgDiv = "MMS", True, False)))
            Else
                fnMessageBox(DF.MessageType.Err, "삭제할 메시지의 형식을 알수 없습니다.")
                ' This early Return still passes through Finally, so the cursor is restored here
                ' too.
                Return False
            End If

            Select Case intReturn
                Case Is > 0

                    blnReturnValue = True

                Case 0
                    '실패.
                Case Else
                    ' The failing procedure's name is rebuilt from the message type because this
                    ' path does not use cmdSQL, whose CommandText could hold an unrelated earlier
                    ' query.
                    fnErrorReport(Text, If(strMsgDiv = "SMS", "SP_SMS_DELETE", "SP_MMS_DELETE"), intReturn, "")
            End Select

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

        Return blnReturnValue
    End Function

    '=== FormLoad
    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Setting this first lets the list loaders run. Before Load, they return at once.
            isFormLoadComplete = True

            ' Every tab page's Tag starts at 0. The attendance and SMS date handlers set their
            ' page's Tag back to this value before refreshing.
            TabPage1.Tag = 0
            TabPage2.Tag = 0
            TabPage3.Tag = 0
            TabPage4.Tag = 0
            TabPage5.Tag = 0
            TabPage6.Tag = 0
            TabPage7.Tag = 0

            ' The point and call lists open on a range starting twelve months before the current
            ' time.
            dtpPoint.fnSetStartDate = Now.AddMonths(-12)
            dtpCall.fnSetStartDate = Now.AddMonths(-12)


        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub

    '==================================================================================
    Private Sub rdoAttendViewDivCalendar_CheckedChanged(sender As Object, e As EventArgs) Handles rdoAttendViewDivList.CheckedChanged, rdoAttendViewDivCalendar.CheckedChanged
        ' Both radio buttons share this handler, and switching fires it for the button being
        ' unchecked and for the one being checked. Hiding both panels and then showing the checked
        ' one gives the same end state either way.
        pnlAttendCalendar.Visible = False
        pnAttendView.Visible = False

        If rdoAttendViewDivCalendar.Checked Then
            pnlAttendCalendar.Visible = True
        ElseIf rdoAttendViewDivList.Checked Then
            pnAttendView.Visible = True
        End If
    End Sub

    '==================================================================================
    Private Sub dtpPoint_DateValueChanged() Handles dtpPoint.DateValueChanged
        ' Only the point list is reloaded when its date range changes. It goes through the
        ' isFormLoadComplete and member checks inside the loader.
        fnUpdateList_MemberPoint(lvPoint)
    End Sub

    '==================================================================================
    Private Sub txtEtcMemo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEtcMemo.KeyDown
        ' With no member loaded, the key is marked handled and nothing is saved or flagged.
        If intMemberIdx <= 0 Then
            e.Handled = True
            Exit Sub
        End If
        ' Ctrl+S saves immediately. On success it shows the modify message, writes a work-log
        ' entry with the memo text, and clears the unsaved flag. A failed save leaves the flag
        ' set.
        If e.Control And e.KeyCode = Keys.S Then
            If fnUpdateMemo(txtEtcMemo.Text) Then
                Call fnShowMsg(MessageList.MsgModify)
                Call fnAddWorking(strMeText, WorkingLogDiv.Update, "메모수정", txtEtcMemo.Text)
                lblMemoEditStatus.Text = ""
            End If
        Else
            ' Every other key, including arrows and Ctrl alone, sets the status text.
            ' fnMemoUpdateQuestion treats that text as an unsaved-changes flag.
            lblMemoEditStatus.Text = "수정중...저장을 위해서는 (Ctrl+S)하세요."
        End If
    End Sub

    '==================================================================================
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Changing tabs refreshes through fnUpdateAll with the current member rather than calling
        ' one loader directly.
        Call fnUpdateAll(intMemberIdx)
    End Sub

    '==================================================================================
    Private Sub dtpAttend_DateValueChanged() Handles dtpAttend.DateValueChanged
        ' The attendance page's Tag is set back to 0 before fnUpdateAll runs, matching the value
        ' Load gives every page.
        TabPage3.Tag = 0
        Call fnUpdateAll(intMemberIdx)
    End Sub


    '==================================================================================
    Private Sub dtpSms_DateValueChanged() Handles dtpSms.DateValueChanged
        ' Same reset-then-refresh order as the attendance date handler, applied to the SMS page.
        TabPage5.Tag = 0
        fnUpdateAll(intMemberIdx)
    End Sub

    '==================================================================================
    Private Sub btnSubjectPayment_Click(sender As Object, e As EventArgs) Handles btnSubjectPayment.Click
        If intMemberIdx = 0 Then Exit Sub

        ' Exactly one subject row must be selected, otherwise the helper rejects the action. The
        ' row's Tag is then handed to the payment dialog.
        If lvSubject.vcValidListSelect(DF.ValidListItem.OnlyOne, "수업") = False Then
            Exit Sub
        End If

        Dim frmChild = New frmMemberSubjectPay(intMemberIdx, lvSubject.SelectedItems.Item(0).Tag)
        ' The subject list is reloaded only when the dialog returns OK, so cancelling leaves the
        ' list as it was.
        If frmChild.ShowDialog = DialogResult.OK Then
            fnUpdateList_Subject(lvSubject)
        End If

    End Sub


    '==================================================================================
    Private Sub lvSubject_DoubleClick(sender As Object, e As EventArgs) Handles lvSubject.DoubleClick, btnSubjectModify.Click
        ' Double-clicking a subject and clicking the modify button share this path. Both need one
        ' selected row, and the list reloads only after OK.
        If intMemberIdx = 0 Then Exit Sub

        If lvSubject.vcValidListSelect(DF.ValidListItem.OnlyOne, "수업") = False Then
            Exit Sub
        End If

        Dim frmChild = New frmMemberSubjectReg(intMemberIdx, lvSubject.SelectedItems.Item(0).Tag, 0)
        If frmChild.ShowDialog = DialogResult.OK Then
            fnUpdateList_Subject(lvSubject)
        End If

    End Sub


    '==================================================================================
    Private Sub lvCounsel_DoubleClick(sender As Object, e As EventArgs) Handles lvCounsel.DoubleClick, btnCounselModify.Click
        If intMemberIdx = 0 Then Exit Sub

        If lvCounsel.vcValidListSelect(DF.ValidListItem.OnlyOne, "상담") = False Then
            Exit Sub
        End If

        ' The counsel dialog receives 0 and the selected row's Tag. The counsel list is reloaded
        ' only when the dialog returns OK.
        Dim frmChild = New frmMemberCounselReg(0, lvCounsel.SelectedItems.Item(0).Tag)
        If frmChild.ShowDialog = DialogResult.OK Then
            fnUpdateList_Counsel(lvCounsel)
        End If

    End Sub

    '==================================================================================
    Private Sub lvAttend_DoubleClick(sender As Object, e As EventArgs) Handles lvAttend.DoubleClick

    End Sub

End Class
