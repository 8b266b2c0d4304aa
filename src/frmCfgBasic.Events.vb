' Runs a settings dialog for a company's basic lookup lists: subjects, teachers, classrooms,
' attendance times, member grades, points, discounts and cards. Each list sits on its own panel,
' and a menu list picks which panel is shown. Button and double-click handlers either open an edit
' dialog or call a private helper that runs a stored procedure through the shared cmdSQL command
' and strConn connection, scoped by VAR_COMPANY_KEY. When the dialog returns OK or the helper
' returns True, the matching lfnUpdateList_ routine reloads that list. List selection handlers
' keep each list's vcCurrentListItemKey in step with the Tag of its selected row.
Partial Public Class frmCfgBasic
    Inherits frm1ShowDialogParent

#Region " < 변수선언부 > "

#End Region

#Region " < 사용자 함수 > "

    ''' <summary>
    ''' Deletes one classroom by its index through a stored procedure and returns True only when the
    ''' scalar result is positive. A caught exception leaves iRtn at 0, so it returns False exactly
    ''' like a plain zero result, after fnErrorReport has logged the exception.
    ''' </summary>
    Private Function lfnDeleteClassRoom(ByVal intClassRoomIdx As Integer) As Boolean
        Dim isTransfer As Boolean = False
        Dim iRtn As Integer = 0

        Try
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_ClassRoom_DELETE" ''< 강의실 DELETE

                With .Parameters
                    ' cmdSQL is shared by every helper in this form, so its parameters are cleared
                    ' first; otherwise ones left from an earlier call, such as @UpTF from an order
                    ' change, would be sent along with this one.
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@Idx", SqlDbType.Int).Value = intClassRoomIdx
                End With

                ' The connection is opened only right before execution, and the Finally block
                ' closes it whether or not the call throws.
                strConn.Open()
                ' ExecuteScalar yields the first column of the first row, which is converted into
                ' the Integer result code.
                iRtn = .ExecuteScalar
            End With

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            ' The cursor is reset here on both success and failure; the order-change helpers below
            ' leave the cursor alone.
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        ' Worked cases: a result of 1 returns True; 0 returns False with no message; -1 returns
        ' False and also reports the procedure name and code through fnErrorReport.
        Select Case iRtn
            Case Is > 0
                isTransfer = True
            Case Is = 0
                ''< 강의실 삭제 실패
            Case Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, iRtn, "")
        End Select

        Return isTransfer
    End Function

    ''' <summary>
    ''' Deletes one member grade by index, using the same open, execute, close and result-code
    ''' pattern as lfnDeleteClassRoom; True only for a positive result.
    ''' </summary>
    Private Function lfnDeleteGrade(ByVal intGradeIdx As Integer) As Boolean
        Dim isTransfer As Boolean = False
        Dim iRtn As Integer = 0

        Try
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_MemberGrade_DELETE" ''< 등급 DELETE

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@Idx", SqlDbType.Int).Value = intGradeIdx
                End With

                strConn.Open()
                iRtn = .ExecuteScalar
            End With

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        ' Zero, including the 0 left after a caught exception, returns False silently; negative
        ' codes are reported.
        Select Case iRtn
            Case Is > 0
                isTransfer = True
            Case Is = 0
                ''< 등급 삭제 실패
            Case Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, iRtn, "")
        End Select

        Return isTransfer
    End Function

    ''' <summary>
    ''' Deletes one attendance-time entry by index with the same pattern; True only for a positive
    ''' result code.
    ''' </summary>
    Private Function lfnDeleteAttendTime(ByVal intAttendTimeIdx As Integer) As Boolean
        Dim isTransfer As Boolean = False
        Dim iRtn As Integer = 0

        Try
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_AttendTime_DELETE" ''< 출입시간 DELETE

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@Idx", SqlDbType.Int).Value = intAttendTimeIdx
                End With

                strConn.Open()
                iRtn = .ExecuteScalar
            End With

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        ' Same mapping as the other deletes: positive is success, zero is a silent failure,
        ' negative is reported.
        Select Case iRtn
            Case Is > 0
                isTransfer = True
            Case Is = 0
                ''< 출입시간 삭제 실패
            Case Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, iRtn, "")
        End Select

        Return isTransfer
    End Function

    ''' <summary>
    ''' Deletes one discount by index. Unlike the classroom, grade and attendance-time deletes, a
    ''' success here also shows a message and writes a work-log entry itself, so callers need not do
    ''' either.
    ''' </summary>
    Private Function lfnDeleteDiscount(ByVal intDiscountIdx As Integer) As Boolean
        Dim isTransfer As Boolean = False
        Dim iRtn As Integer = 0

        Try
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_COMPANY_DISCOUNT_DELETE" ''< DELETE

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@Idx", SqlDbType.Int).Value = intDiscountIdx
                End With

                strConn.Open()
                iRtn = .ExecuteScalar
            End With

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        Select Case iRtn
            Case Is > 0
                isTransfer = True
                ' The message is picked by the form's isInsert flag through IIf: MsgNewAdd when it
                ' is True, MsgRemove otherwise.
                fnShowMsg(IIf(isInsert, MessageList.MsgNewAdd, MessageList.MsgRemove))
                ' The work-log entry records a Delete with the label "할인 삭제" and the deleted
                ' index.
                fnAddWorking(Me.Text, WorkingLogDiv.Delete, "할인 삭제", intDiscountIdx)
            ' A zero result returns False with neither a message nor an error report.
            Case Is = 0
            Case Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, iRtn, "")
        End Select

        Return isTransfer
    End Function

    ''' <summary>
    ''' Deletes one card by index; on success it shows the isInsert-chosen message and logs "신용카드
    ''' 삭제" with the index, like lfnDeleteDiscount.
    ''' </summary>
    Private Function lfnDeleteCard(ByVal intCardIdx As Integer) As Boolean
        Dim isTransfer As Boolean = False
        Dim iRtn As Integer = 0

        Try
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_COMPANY_CARD_DELETE" ''< DELETE

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@Idx", SqlDbType.Int).Value = intCardIdx
                End With

                strConn.Open()
                iRtn = .ExecuteScalar
            End With

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        ' Positive means deleted and logged, zero is a silent False, and any other code is
        ' reported.
        Select Case iRtn
            Case Is > 0
                isTransfer = True
                fnShowMsg(IIf(isInsert, MessageList.MsgNewAdd, MessageList.MsgRemove))
                fnAddWorking(Me.Text, WorkingLogDiv.Delete, "신용카드 삭제", intCardIdx)
            Case Is = 0
            Case Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, iRtn, "")
        End Select

        Return isTransfer
    End Function


    ''' <summary>
    ''' Moves one classroom a single step in display order: isUpTF True moves it up and False moves
    ''' it down, sent as a bit. Only a positive result returns True, and the callers reload the list
    ''' only then.
    ''' </summary>
    Private Function lfnChangeOrderClass(ByVal intClassRoomIdx As Integer, ByVal isUpTF As Boolean) As Boolean
        Dim isTransfer As Boolean = False
        Dim iRtn As Integer = 0

        Try
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_ClassRoom_UPDATE_FOR_Order"  '< 강의실 OREDRBY

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@ClassRoomIdx", SqlDbType.Int).Value = intClassRoomIdx
                    .Add("@UpTF", SqlDbType.Bit).Value = isUpTF
                End With

                strConn.Open()
                iRtn = .ExecuteScalar
            End With

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
        End Try

        ' Here 0 is not a silent case: a caught exception leaves iRtn at 0, which falls to Case
        ' Else, so a failure is reported twice (once for the exception, once with code 0).
        Select Case iRtn
            Case Is > 0
                isTransfer = True
            ' -100 is the only non-positive code that returns False without any error report.
            Case Is = -100
            Case Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, iRtn, "")
        End Select

        Return isTransfer
    End Function

    ''' <summary>
    ''' Moves one subject a step up or down with the same parameters and result mapping as
    ''' lfnChangeOrderClass.
    ''' </summary>
    Private Function lfnChangeOrderSubject(ByVal intSubjectIdx As Integer, ByVal isUpTF As Boolean) As Boolean
        Dim isTransfer As Boolean = False
        Dim iRtn As Integer = 0

        Try
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_Subject_UPDATE_FOR_Order"  '< 수업 OREDRBY

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@SubjectIdx", SqlDbType.Int).Value = intSubjectIdx
                    .Add("@UpTF", SqlDbType.Bit).Value = isUpTF
                End With

                strConn.Open()
                iRtn = .ExecuteScalar
            End With

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
        End Try

        ' Positive means moved; -100 is a quiet False; anything else, including 0 after an
        ' exception, is reported.
        Select Case iRtn
            Case Is > 0
                isTransfer = True
            Case Is = -100
            Case Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, iRtn, "")
        End Select

        Return isTransfer
    End Function

    ''' <summary>
    ''' Moves one member grade a step up or down; same result mapping as the other order helpers.
    ''' </summary>
    Private Function lfnChangeOrderGrade(ByVal intGradeIdx As Integer, ByVal isUpTF As Boolean) As Boolean
        Dim isTransfer As Boolean = False
        Dim iRtn As Integer = 0

        Try
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_MemberGrade_UPDATE_For_Order"  '< 등급 OREDRBY

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@GradeIdx", SqlDbType.Int).Value = intGradeIdx
                    .Add("@UpTF", SqlDbType.Bit).Value = isUpTF
                End With

                strConn.Open()
                iRtn = .ExecuteScalar
            End With

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
        End Try

        ' Only positive returns True, and only -100 fails without a report.
        Select Case iRtn
            Case Is > 0
                isTransfer = True
            Case Is = -100
            Case Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, iRtn, "")
        End Select

        Return isTransfer
    End Function

#End Region

#Region " < Control Event 처리 > "

    ''' <summary>
    ''' Lays out the dialog, picks the first menu entry and loads the form's data.
    ''' </summary>
    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Item 3 (출입시간설정) stays: subjects' timetables (frmSubjectTimeTable) are chosen from it.

        Me.Size = New Drawing.Size(708, 430)
        ' Called after the fixed size is set, so it works from that size.
        fnScaleClientSize(Me)
        ' All eight panels are placed at the same point and overlap; lvMenu_SelectedIndexChanged
        ' decides which one is visible.
        Me.pnAttendTime.Location = New Point(160, 8)
        Me.pnClassRoom.Location = New Point(160, 8)
        Me.pnGrade.Location = New Point(160, 8)
        Me.pnSubject.Location = New Point(160, 8)
        Me.pnTeacher.Location = New Point(160, 8)
        Me.pnPoint.Location = New Point(160, 8)
        Me.pnlDiscount.Location = New Point(160, 8)
        Me.pnlCard.Location = New Point(160, 8)
        ' 선생님 계정은 등록 가능한 아이디 수(VAR_ID_COUNT)가 있을 때만 부여한다
        Me.btnLoginID.Visible = (VARS_CONFIG.VAR_ID_COUNT > 0)
        ' Selecting the first menu item raises lvMenu_SelectedIndexChanged, which makes that
        ' item's panel the one shown at start.
        Me.lvMenu.Items(0).Selected = True
        Try
            ' The flag is set before lfnUpdateInfo runs, so it is already True during that call
            ' and stays True even if the call throws.
            isFormLoadComplete = True
            Call lfnUpdateInfo()

        Catch ex As Exception
            ' A failure while loading is reported, and the form stays open.
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

#Region " < ListView Event > "

    ''' <summary>
    ''' One handler serves six lists; sender is cast to the list that raised the event.
    ''' </summary>
    Private Sub lvSubject_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lvSubject.SelectedIndexChanged, lvGrade.SelectedIndexChanged, lvAttendTime.SelectedIndexChanged,
                lvClassRoom.SelectedIndexChanged, lvTeacher.SelectedIndexChanged, lvPoint.SelectedIndexChanged
        ' Deselecting raises this event with no selected items; exiting here keeps the key of the
        ' last selected row instead of clearing it.
        If CType(sender, NControlLibrary3.VistaControls.VistaList).SelectedItems.Count = 0 Then Exit Sub
        ' The row's Tag is stored as a string key; ucTimetable_Click reads this key instead of the
        ' selection.
        CType(sender, NControlLibrary3.VistaControls.VistaList).vcCurrentListItemKey = _
                    CType(sender, NControlLibrary3.VistaControls.VistaList).SelectedItems(0).Tag.ToString()
    End Sub

    ''' <summary>
    ''' Same key tracking as the shared handler above, for the discount list.
    ''' </summary>
    Private Sub lvDiscount_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvDiscount.SelectedIndexChanged
        If CType(sender, NControlLibrary3.VistaControls.VistaList).SelectedItems.Count = 0 Then Exit Sub
        CType(sender, NControlLibrary3.VistaControls.VistaList).vcCurrentListItemKey = _
                    CType(sender, NControlLibrary3.VistaControls.VistaList).SelectedItems(0).Tag.ToString()
    End Sub

    ''' <summary>
    ''' Same key tracking for the card list.
    ''' </summary>
    Private Sub lvCard_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCard.SelectedIndexChanged

        If CType(sender, NControlLibrary3.VistaControls.VistaList).SelectedItems.Count = 0 Then Exit Sub
        CType(sender, NControlLibrary3.VistaControls.VistaList).vcCurrentListItemKey = _
                    CType(sender, NControlLibrary3.VistaControls.VistaList).SelectedItems(0).Tag.ToString()
    End Sub

#End Region

    ''' <summary>
    ''' Shows only the panel whose name matches the Tag of the selected menu item.
    ''' </summary>
    Private Sub lvMenu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvMenu.SelectedIndexChanged
        ' With nothing selected, the panel shown before stays visible.
        If lvMenu.SelectedItems.Count = 0 Then Exit Sub

        ' Each panel is visible only when the Tag matches its string exactly; a Tag that matches
        ' none of the eight strings hides every panel.
        Me.pnAttendTime.Visible = (lvMenu.SelectedItems(0).Tag = "AttendTime")
        Me.pnClassRoom.Visible = (lvMenu.SelectedItems(0).Tag = "ClassRoom")
        Me.pnGrade.Visible = (lvMenu.SelectedItems(0).Tag = "Grade")
        Me.pnSubject.Visible = (lvMenu.SelectedItems(0).Tag = "Subject")
        Me.pnTeacher.Visible = (lvMenu.SelectedItems(0).Tag = "Teacher")
        Me.pnPoint.Visible = (lvMenu.SelectedItems(0).Tag = "Point")
        Me.pnlDiscount.Visible = (lvMenu.SelectedItems(0).Tag = "Discount")
        Me.pnlCard.Visible = (lvMenu.SelectedItems(0).Tag = "Card")
    End Sub

#Region " < Button Click Event > "

    ''< 수업
    Private Sub btnSubjectUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectUP.Click
        ' vcValidListSelect checks for a selection, using the label for its message; a False
        ' result stops the handler.
        If lvSubject.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "수업") = False Then Exit Sub
        ' The row's Tag is passed as the subject index, and the list is reloaded only when the
        ' move succeeded.
        If lfnChangeOrderSubject(lvSubject.SelectedItems(0).Tag, True) Then Call lfnUpdateList_Subject(Me.lvSubject)
    End Sub

    Private Sub btnSubjectDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectDown.Click
        If lvSubject.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "수업") = False Then Exit Sub
        If lfnChangeOrderSubject(lvSubject.SelectedItems(0).Tag, False) Then Call lfnUpdateList_Subject(Me.lvSubject)
    End Sub

    ''' <summary>
    ''' The add path passes 0 to the dialog, where the modify path passes the selected row's Tag.
    ''' </summary>
    Private Sub btnSubjectAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectAdd.Click
        Dim newForm As New frmCfgBasicSubject(0)

        ' The list is reloaded only when the dialog closes with OK, so a cancelled edit leaves it
        ' as it was.
        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call lfnUpdateList_Subject(Me.lvSubject)
        End If
    End Sub

    ''' <summary>
    ''' Also runs on double-click of the subject list.
    ''' </summary>
    Private Sub btnSubjectModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectModify.Click, lvSubject.DoubleClick
        If lvSubject.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "수업") = False Then Exit Sub

        Dim newForm As New frmCfgBasicSubject(lvSubject.SelectedItems(0).Tag)

        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call lfnUpdateList_Subject(Me.lvSubject)
        End If
    End Sub

    ''' <summary>
    ''' Two gates must both pass: a row must be selected and the delete prompt confirmed.
    ''' </summary>
    Private Sub btnSubjectDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectDel.Click
        If lvSubject.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "수업") = False Then Exit Sub
        If fnMessageBox(NControlLibrary3.DF.MessageType.Delete, "") = False Then Exit Sub

        ' The list is reloaded only when lfnDeleteSubject returns True.
        If lfnDeleteSubject(lvSubject.SelectedItems(0).Tag) Then Call lfnUpdateList_Subject(Me.lvSubject)
    End Sub

    ''' <summary>
    ''' Opens the timetable dialog for the selected subject.
    ''' </summary>
    Private Sub ucTimetable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimetable.Click
        ' Checks the selection itself with a message box instead of using vcValidListSelect.
        If lvSubject.SelectedItems.Count = 0 Then
            MsgBox("시간표를 변경할 수업을 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Try
                ' The key comes from vcCurrentListItemKey, set by lvSubject_SelectedIndexChanged,
                ' not from SelectedItems directly.
                Dim dlg As New frmSubjectTimeTable(lvSubject.vcCurrentListItemKey)

                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Call lfnUpdateList_Subject(Me.lvSubject)
                End If

            Catch ex As Exception
                ' A failure creating or showing the dialog is reported, and the list stays as it
                ' was.
                fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub

    ''< 선생님
    Private Sub btnTeacherAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeacherAdd.Click
        ' Add path: passes 0 and reloads the teacher list only on OK.
        Dim newForm As New frmCfgBasicTeacher(0)

        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call lfnUpdateList_Teacher(Me.lvTeacher)
        End If
    End Sub

    ''' <summary>
    ''' Also runs on double-click; the selected row's Tag goes to the dialog.
    ''' </summary>
    Private Sub btnTeacherModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeacherModify.Click, lvTeacher.DoubleClick
        If lvTeacher.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "선생님") = False Then Exit Sub

        Dim newForm As New frmCfgBasicTeacher(lvTeacher.SelectedItems(0).Tag)

        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call lfnUpdateList_Teacher(Me.lvTeacher)
        End If
    End Sub

    ''' <summary>
    ''' Confirmation is asked only after a row is selected; reload happens only when
    ''' lfnDeleteTeacher returns True.
    ''' </summary>
    Private Sub btnTeacherDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeacherDel.Click
        If lvTeacher.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "선생님") = False Then Exit Sub
        If fnMessageBox(NControlLibrary3.DF.MessageType.Delete, "") = False Then Exit Sub

        If lfnDeleteTeacher(lvTeacher.SelectedItems(0).Tag) Then Call lfnUpdateList_Teacher(Me.lvTeacher)
    End Sub

    ''' <summary>
    ''' Opens the login-ID dialog for the selected teacher, within the VAR_ID_COUNT limit.
    ''' </summary>
    Private Sub btnLoginID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoginID.Click
        If lvTeacher.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "선생님") = False Then Exit Sub
        With lvTeacher.SelectedItems(0)
            ' Rows whose second column reads "○" are counted against VAR_ID_COUNT. Example with a
            ' limit of 3 and three marked rows: choosing an unmarked teacher is blocked with the
            ' message, while choosing a marked one still opens the dialog, because the first test
            ' fails.
            If .SubItems(1).Text <> "○" AndAlso lvTeacher.Items.Cast(Of ListViewItem).Count(Function(i) i.SubItems(1).Text = "○") >= VARS_CONFIG.VAR_ID_COUNT Then
                MsgBox("등록 가능한 아이디 수(" & VARS_CONFIG.VAR_ID_COUNT & "개)를 모두 사용하였습니다.", MsgBoxStyle.Exclamation) : Exit Sub
            End If
            ' The dialog receives the row's Tag, the teacher's name text and the current mark from
            ' the second column.
            Dim newForm As New frmCfgBasicID(.Tag, .Text, .SubItems(1).Text)
            ' A reload after OK refreshes the marks, so the next count check uses the new state.
            If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then Call lfnUpdateList_Teacher(Me.lvTeacher)
        End With
    End Sub

    '< 강의실
    Private Sub btnClassUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClassUp.Click
        ' Moves the selected classroom up; the list is reloaded only if lfnChangeOrderClass
        ' returns True.
        If lvClassRoom.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "수업") = False Then Exit Sub
        If lfnChangeOrderClass(lvClassRoom.SelectedItems(0).Tag, True) Then Call lfnUpdateList_ClassRoom(Me.lvClassRoom)
    End Sub

    Private Sub btnClassDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClassDown.Click
        ' Same as moving up, but it passes False to move the classroom down.
        If lvClassRoom.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "수업") = False Then Exit Sub
        If lfnChangeOrderClass(lvClassRoom.SelectedItems(0).Tag, False) Then Call lfnUpdateList_ClassRoom(Me.lvClassRoom)
    End Sub

    ''' <summary>
    ''' Add path for classrooms: passes 0 and reloads on OK.
    ''' </summary>
    Private Sub btnClassRoomAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClassRoomAdd.Click
        Dim newForm As New frmCfgBasicClassRoom(0)

        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call lfnUpdateList_ClassRoom(Me.lvClassRoom)
        End If
    End Sub

    ''' <summary>
    ''' Also runs on double-click of the classroom list.
    ''' </summary>
    Private Sub btnClassRoomModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClassRoomModify.Click, lvClassRoom.DoubleClick
        If lvClassRoom.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "강의실") = False Then Exit Sub

        Dim newForm As New frmCfgBasicClassRoom(lvClassRoom.SelectedItems(0).Tag)

        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call lfnUpdateList_ClassRoom(Me.lvClassRoom)
        End If
    End Sub

    ''' <summary>
    ''' Selection check, then confirmation, then delete; the list is reloaded only on a True result.
    ''' </summary>
    Private Sub btnClassRoomDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClassRoomDel.Click
        If lvClassRoom.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "강의실") = False Then Exit Sub
        If fnMessageBox(NControlLibrary3.DF.MessageType.Delete, "") = False Then Exit Sub

        If lfnDeleteClassRoom(lvClassRoom.SelectedItems(0).Tag) Then Call lfnUpdateList_ClassRoom(Me.lvClassRoom)
    End Sub

    ''< 출입시간
    Private Sub btnAttendTimeAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendTimeAdd.Click
        ' Add path for attendance times: passes 0 and reloads on OK.
        Dim newForm As New frmCfgBasicAttendTime(0)

        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call lfnUpdateList_AttendTime(Me.lvAttendTime)
        End If
    End Sub

    ''' <summary>
    ''' Also runs on double-click; passes the selected row's Tag to the dialog.
    ''' </summary>
    Private Sub btnAttendTimeModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendTimeModify.Click, lvAttendTime.DoubleClick
        If lvAttendTime.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "출입시간") = False Then Exit Sub

        Dim newForm As New frmCfgBasicAttendTime(lvAttendTime.SelectedItems(0).Tag)

        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call lfnUpdateList_AttendTime(Me.lvAttendTime)
        End If
    End Sub

    ''' <summary>
    ''' Same selection, confirm and delete-then-reload gates as the other delete buttons.
    ''' </summary>
    Private Sub btnAttendTimeDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendTimeDel.Click
        If lvAttendTime.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "출입시간") = False Then Exit Sub
        If fnMessageBox(NControlLibrary3.DF.MessageType.Delete, "") = False Then Exit Sub

        If lfnDeleteAttendTime(lvAttendTime.SelectedItems(0).Tag) Then Call lfnUpdateList_AttendTime(Me.lvAttendTime)
    End Sub

    ''< 등급
    Private Sub btnGradeUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGradeUp.Click
        ' Moves the selected grade up; reload follows only a successful move.
        If lvGrade.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "등급") = False Then Exit Sub
        If lfnChangeOrderGrade(lvGrade.SelectedItems(0).Tag, True) Then Call lfnUpdateList_Grade(Me.lvGrade)
    End Sub

    ''' <summary>
    ''' Moves the selected grade down by passing False.
    ''' </summary>
    Private Sub btnGradeDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGradeDown.Click
        If lvGrade.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "등급") = False Then Exit Sub
        If lfnChangeOrderGrade(lvGrade.SelectedItems(0).Tag, False) Then Call lfnUpdateList_Grade(Me.lvGrade)
    End Sub

    ''' <summary>
    ''' Add path for grades: passes 0 and reloads on OK.
    ''' </summary>
    Private Sub btnGradeAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGradeAdd.Click
        Dim newForm As New frmCfgBasicGrade(0)

        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call lfnUpdateList_Grade(Me.lvGrade)
        End If
    End Sub

    ''' <summary>
    ''' Also runs on double-click of the grade list.
    ''' </summary>
    Private Sub btnGradeModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGradeModify.Click, lvGrade.DoubleClick
        If lvGrade.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "등급") = False Then Exit Sub

        Dim newForm As New frmCfgBasicGrade(lvGrade.SelectedItems(0).Tag)

        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call lfnUpdateList_Grade(Me.lvGrade)
        End If
    End Sub

    ''' <summary>
    ''' Selection check, then confirmation; lfnDeleteGrade must return True before the list reloads.
    ''' </summary>
    Private Sub btnGradeDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGradeDel.Click
        If lvGrade.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "등급") = False Then Exit Sub
        If fnMessageBox(NControlLibrary3.DF.MessageType.Delete, "") = False Then Exit Sub

        If lfnDeleteGrade(lvGrade.SelectedItems(0).Tag) Then Call lfnUpdateList_Grade(Me.lvGrade)
    End Sub

    ''' <summary>
    ''' Edits the selected point entry, on button click or double-click, and reloads the point list
    ''' only when the dialog returns OK.
    ''' </summary>
    Private Sub btnPointModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPointModify.Click, lvPoint.DoubleClick
        If lvPoint.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Select, "포인트구분") = False Then Exit Sub

        Dim newForm As New frmCfgBasicPoint(lvPoint.SelectedItems(0).Tag)

        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call lfnUpdateList_Point(Me.lvPoint)
        End If
    End Sub

#End Region

#End Region

End Class
