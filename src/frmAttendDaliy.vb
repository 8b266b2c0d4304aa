' Shows a daily attendance list for members in a list view and reports entry, leave and absence
' counts for the chosen date range and filters. fnUpdateList is the refresh path used by every
' event handler on the form. It runs a stored procedure with the combo, date and keyword filters,
' fills the shared dtDataTable, then rebuilds lvList from it and recounts. fnUpdateList1 builds
' the same eleven columns by merging one row per attendance event into one line per member. The
' attendance buttons refresh both the main window's attendance panel and this list after a
' successful check.
Imports NControlLibrary3

Public Class frmAttendDaliy
    ''' <summary>
    ''' Main MDI window passed to the constructor; the attendance buttons use it to refresh its
    ''' attendance panel after a check.
    ''' </summary>
    Dim frmMain As frmMainMDI

    ''' <summary>
    ''' Rebuilds the given list from a query that returns one row per member (or per member and
    ''' subject) with entry and leave already joined. Columns end up as 0 SchoolID, 1 name, 2
    ''' subject, 3 classroom, 4 teacher, 5 scheduled entry, 6 entry time, 7 entry status, 8
    ''' scheduled leave, 9 leave time, 10 leave status; the counting loop below depends on these
    ''' positions.
    ''' </summary>
    Private Sub fnUpdateList(ByVal lvListItem As VistaControls.VistaList)

        ' Returns at once until the Load handler has filled the filter combos, so no query runs
        ' with empty filters.
        If isFormLoadComplete = False Then Exit Sub

        Dim iSelectIndex As Integer = -1
        Dim iMemberIDX As Integer = 0
        Dim iMemberSubjectIdx As Integer = 0
        Dim iCntEnter As Integer = 0
        Dim iCntOut As Integer = 0
        Dim iCntNo As Integer = 0


        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor

            With cmdSQL
                .CommandType = CommandType.StoredProcedure

                ' The global class-check setting picks which procedure runs; both get the same
                ' parameter list.
                If VARS_ATTEND_CHECK_CLASS_TF = True Then
                    .CommandText = "SP_UP_MEMBER_ATTEND_SELECT_FOR_LISTDAILY_CLASS"
                Else
                    .CommandText = "SP_UP_MEMBER_ATTEND_SELECT_FOR_LISTDAILY_MEMBER"
                End If

                With .Parameters
                    ' Parameters are cleared first because cmdSQL is shared, so values from an
                    ' earlier call would otherwise remain.
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberStatus", SqlDbType.VarChar).Value = DF.fnComboData(cboMemberStatusDiv)
                    .Add("@SubjectIdx", SqlDbType.Int).Value = DF.fnComboData(cboSubject)
                    .Add("@TeacherIdx", SqlDbType.Int).Value = DF.fnComboData(cboTeacher)
                    .Add("@ClassRoomIdx", SqlDbType.Int).Value = DF.fnComboData(cboClassRoom)
                    ' The picker supplies both ends of the range, so a single day is sent as a
                    ' start and end on that day.
                    .Add("@StartDate", SqlDbType.DateTime).Value = dtpDate.fnGetStartDate
                    .Add("@EndDate", SqlDbType.DateTime).Value = dtpDate.fnGetEndDate

                    .Add("@Keyword", SqlDbType.VarChar).Value = txtSearchKeyword.Text
                End With

                da.SelectCommand = cmdSQL
                ' The table is cleared before Fill so rows from the previous search do not pile
                ' up; if the query fails before this point, the old rows stay and are shown again
                ' below.
                dtDataTable.Clear()
                da.Fill(dtDataTable)
            End With
        Catch ex As Exception
            ' Errors are reported rather than raised, so the list rebuild below still runs.
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try


        Try
            ' BeginUpdate stops the control from repainting for each added row; the Finally below
            ' always pairs it with EndUpdate.
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each dRow As DataRow In dtDataTable.Rows

                    ' The Tag keeps the data row and its MemberSubjectIdx so the attendance
                    ' buttons can read the selected member back.
                    With lvListItem.Items.Add(CStr(dRow("SchoolID")), 0)
                        ' Off so that the per-column ForeColor values set below are drawn instead
                        ' of the item's single color.
                        .UseItemStyleForSubItems = False
                        .ImageIndex = 0
                        .Tag = New CLAS_MEMBER(dRow, dRow("MemberSubjectIdx"))

                        .SubItems.Add(dRow("MemberName").ToString)

                        ' A blank subject means attendance is tracked per student rather than per
                        ' class, so a gray placeholder is shown instead.
                        If dRow("Subject").ToString.Length = 0 Then
                            .SubItems.Add("학생 단위 출석 체크").ForeColor = Color.Gray
                        Else
                            .SubItems.Add(dRow("Subject").ToString)
                        End If

                        .SubItems.Add(dRow("ClassRoom").ToString)
                        .SubItems.Add(dRow("Teacher").ToString)

                        ' When AttendTF is false the member has no schedule for the day, so both
                        ' scheduled-time columns show a red x.
                        If Not dRow("AttendTF") Then
                            .SubItems.Add("x").ForeColor = Color.Red
                        Else
                            .SubItems.Add(dRow("TimeEnter").ToString)
                        End If

                        ' The registered time is formatted only when it parses as a date; a null
                        ' becomes an empty string, which fails IsDate and leaves the cell blank.
                        If IsDate(dRow("RegDateEnter").ToString) Then
                            ' The color comes from the row's integer ARGB value, so each status
                            ' can have its own color.
                            .SubItems.Add(DF.fnFormatDate(CDate(dRow("RegDateEnter").ToString), DF.DateFormat.YYYYMMddHHmmss)).ForeColor = Color.FromArgb(dRow("ColorNumberEnter"))
                        Else
                            .SubItems.Add("")
                        End If

                        .SubItems.Add(dRow("StatusTextEnter").ToString)

                        If Not dRow("AttendTF") Then
                            .SubItems.Add("x").ForeColor = Color.Red
                        Else
                            .SubItems.Add(dRow("TimeOut").ToString)
                        End If

                        If IsDate(dRow("RegDateOut").ToString) Then
                            .SubItems.Add(DF.fnFormatDate(dRow("RegDateOut"), DF.DateFormat.YYYYMMddHHmmss)).ForeColor = Color.FromArgb(dRow("ColorNumberOut"))
                        Else
                            .SubItems.Add("")
                        End If

                        .SubItems.Add(dRow("StatusTextOut").ToString)

                    End With

                Next
            End If


            ' Counts are taken from the built items, not from the table: a non-empty column 6
            ' counts as entered and a non-empty column 9 as left. Column 7 must equal the absence
            ' text exactly. For example, one row with entry only, one with entry and leave, and
            ' one marked absent give 출석:2, 귀가:1, 결석:1.
            For Each lvItem As ListViewItem In lvListItem.Items

                If lvItem.SubItems(6).Text.Length > 0 Then
                    iCntEnter = iCntEnter + 1
                End If

                If lvItem.SubItems(9).Text.Length > 0 Then
                    iCntOut = iCntOut + 1
                End If

                If lvItem.SubItems(7).Text = "결석" Then
                    iCntNo = iCntNo + 1
                End If


            Next

            lblStatus4.Text = "출석:" & DF.fnFormatComma(iCntEnter) & "명"
            lblStatus5.Text = "귀가:" & DF.fnFormatComma(iCntOut) & "명"
            lblStatus6.Text = "결석:" & DF.fnFormatComma(iCntNo) & "명"

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            lvListItem.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same eleven columns from a procedure that returns one row per attendance event.
    ''' Rows for one member are merged into one item, but only when they are consecutive. A member
    ''' whose rows are not adjacent gets a second line.
    ''' </summary>
    Private Sub fnUpdateList1(ByVal lvListItem As VistaControls.VistaList)

        If isFormLoadComplete = False Then Exit Sub

        ' iMemberIDX and iMemberSubjectIdx hold the keys of the last item added, and each row is
        ' compared with them.
        Dim iSelectIndex As Integer = -1
        Dim iMemberIDX As Integer = 0
        Dim iMemberSubjectIdx As Integer = 0
        Dim iCntEnter As Integer = 0
        Dim iCntOut As Integer = 0
        Dim iCntNo As Integer = 0


        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_UP_MEMBER_ATTEND_SELECT_FOR_LISTDALIY"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberStatus", SqlDbType.VarChar).Value = DF.fnComboData(cboMemberStatusDiv)
                    .Add("@SubjectIdx", SqlDbType.Int).Value = DF.fnComboData(cboSubject)
                    .Add("@TeacherIdx", SqlDbType.Int).Value = DF.fnComboData(cboTeacher)
                    .Add("@ClassRoomIdx", SqlDbType.Int).Value = DF.fnComboData(cboClassRoom)
                    .Add("@StartDate", SqlDbType.DateTime).Value = dtpDate.fnGetStartDate
                    .Add("@EndDate", SqlDbType.DateTime).Value = dtpDate.fnGetEndDate

                    .Add("@Keyword", SqlDbType.VarChar).Value = txtSearchKeyword.Text
                End With

                da.SelectCommand = cmdSQL
                dtDataTable.Clear()
                da.Fill(dtDataTable)
            End With

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try


        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each dRow As DataRow In dtDataTable.Rows

                    ' In class mode a line is keyed by member and subject, so one member can have
                    ' a line per subject. Otherwise only MemberIdx is compared, and all of a
                    ' member's rows fold into the line built from the first row.
                    If VARS_ATTEND_CHECK_CLASS_TF = True Then


                        '반 적용 모드
                        If iMemberIDX = dRow("MemberIdx") AndAlso dRow("MemberSubjectIdx") = iMemberSubjectIdx Then
                            '같은 회원

                            With lvListItem.Items(lvListItem.Items.Count - 1)

                                ' AttendDiv A or B fills the entry time and status, and C or D
                                ' fills the leave time and status. E writes its status into the
                                ' entry-status column, which the absence count reads. A later row
                                ' overwrites an earlier one of the same kind.
                                Select Case dRow("AttendDiv").ToString
                                    Case "A", "B"   'AttendDivEnter
                                        .SubItems(6).Text = DF.fnFormatDate(dRow("RegDate"), DF.DateFormat.YYYYMMddHHmmss)
                                        .SubItems(7).Text = dRow("StatusText").ToString
                                        .SubItems(7).ForeColor = Color.FromArgb(dRow("ColorNumber").ToString)
                                    Case "C", "D"   'AttendDivOut
                                        .SubItems(9).Text = DF.fnFormatDate(dRow("RegDate"), DF.DateFormat.YYYYMMddHHmmss)
                                        .SubItems(10).Text = dRow("StatusText").ToString
                                        .SubItems(10).ForeColor = Color.FromArgb(dRow("ColorNumber").ToString)
                                    Case "E"        'AttendDivNo
                                        .SubItems(7).Text = dRow("StatusText").ToString
                                End Select
                            End With

                        Else
                            '다른 회원 생성
                            iMemberIDX = dRow("MemberIdx")
                            ' Remember the keys of this new item so the following rows can be
                            ' matched against it.
                            iMemberSubjectIdx = dRow("MemberSubjectIdx")

                            With lvListItem.Items.Add(CStr(dRow("SchoolID")), 0)
                                .UseItemStyleForSubItems = False
                                .ImageIndex = 0
                                ' Only the first row's AttendIdx goes into the Tag; rows merged
                                ' into this item later do not change it.
                                .Tag = New CLAS_MEMBER(dRow, dRow("MemberSubjectIdx"), dRow("AttendIdx"))
                                .SubItems.Add(dRow("MemberName").ToString)
                                .SubItems.Add(dRow("Subject").ToString)
                                .SubItems.Add(dRow("ClassRoom").ToString)
                                .SubItems.Add(dRow("Teacher").ToString)

                                If dRow("TimeEnter").ToString = "" Then
                                    .SubItems.Add("x").ForeColor = Color.Red
                                Else
                                    .SubItems.Add(dRow("TimeEnter").ToString)
                                End If

                                ' Columns 6, 7, 9 and 10 start empty so the Select Case below, or
                                ' a later merged row, can fill them by index.
                                .SubItems.Add("").ForeColor = Color.Green
                                .SubItems.Add("")

                                If dRow("TimeOut").ToString = "" Then
                                    .SubItems.Add("x").ForeColor = Color.Red
                                Else
                                    .SubItems.Add(dRow("TimeOut").ToString)
                                End If

                                .SubItems.Add("").ForeColor = Color.Red
                                .SubItems.Add("")

                                Select Case dRow("AttendDiv").ToString
                                    Case "A", "B"   'AttendDivEnter
                                        .SubItems(6).Text = DF.fnFormatDate(dRow("RegDate"), DF.DateFormat.YYYYMMddHHmmss)
                                        .SubItems(7).Text = dRow("StatusText").ToString
                                        .SubItems(7).ForeColor = Color.FromArgb(dRow("ColorNumber").ToString)
                                        ' The icon reflects only the first row of the group: 0 or
                                        ' 1 for entry codes, 2 or 3 for leave, 4 for E. Merged
                                        ' rows change text but not the icon.
                                        .ImageIndex = IIf(dRow("AttendDiv") = "A", 0, 1)

                                    Case "C", "D"   'AttendDivOut
                                        .SubItems(9).Text = DF.fnFormatDate(dRow("RegDate"), DF.DateFormat.YYYYMMddHHmmss)
                                        .SubItems(10).Text = dRow("StatusText").ToString
                                        .SubItems(10).ForeColor = Color.FromArgb(dRow("ColorNumber").ToString)
                                        .ImageIndex = IIf(dRow("AttendDiv") = "C", 2, 3)
                                    Case "E"        'AttendDivNo
                                        .SubItems(7).Text = dRow("StatusText").ToString
                                        .ImageIndex = 4

                                End Select
                            End With
                        End If
                    Else


                        '반 미적용 모드
                        If iMemberIDX = dRow("MemberIdx") Then
                            '같은 회원

                            With lvListItem.Items(lvListItem.Items.Count - 1)

                                Select Case dRow("AttendDiv").ToString
                                    Case "A", "B"   'AttendDivEnter
                                        .SubItems(6).Text = DF.fnFormatDate(dRow("RegDate"), DF.DateFormat.YYYYMMddHHmmss)
                                        .SubItems(7).Text = dRow("StatusText").ToString
                                        .SubItems(7).ForeColor = Color.FromArgb(dRow("ColorNumber").ToString)
                                    Case "C", "D"   'AttendDivOut
                                        .SubItems(9).Text = DF.fnFormatDate(dRow("RegDate"), DF.DateFormat.YYYYMMddHHmmss)
                                        .SubItems(10).Text = dRow("StatusText").ToString
                                        .SubItems(10).ForeColor = Color.FromArgb(dRow("ColorNumber").ToString)
                                    Case "E"        'AttendDivNo
                                        .SubItems(7).Text = dRow("StatusText").ToString
                                End Select
                            End With
                        Else
                            '다른 회원 생성
                            iMemberIDX = dRow("MemberIdx")
                            iMemberSubjectIdx = dRow("MemberSubjectIdx")

                            With lvListItem.Items.Add(CStr(dRow("SchoolID")), 0)
                                .UseItemStyleForSubItems = False
                                .ImageIndex = 0
                                .Tag = New CLAS_MEMBER(dRow, dRow("MemberSubjectIdx"), dRow("AttendIdx"))
                                .SubItems.Add(dRow("MemberName").ToString)
                                .SubItems.Add(dRow("Subject").ToString)
                                .SubItems.Add(dRow("ClassRoom").ToString)
                                .SubItems.Add(dRow("Teacher").ToString)

                                If dRow("TimeEnter").ToString = "" Then
                                    .SubItems.Add("x").ForeColor = Color.Red
                                Else
                                    .SubItems.Add(dRow("TimeEnter").ToString)
                                End If
                                .SubItems.Add("").ForeColor = Color.Green
                                .SubItems.Add("")
                                If dRow("TimeOut").ToString = "" Then
                                    .SubItems.Add("x").ForeColor = Color.Red
                                Else
                                    .SubItems.Add(dRow("TimeOut").ToString)
                                End If
                                .SubItems.Add("").ForeColor = Color.Red
                                .SubItems.Add("")

                                Select Case dRow("AttendDiv").ToString
                                    Case "A", "B"   'AttendDivEnter
                                        .SubItems(6).Text = DF.fnFormatDate(dRow("RegDate"), DF.DateFormat.YYYYMMddHHmmss)
                                        .SubItems(7).Text = dRow("StatusText").ToString
                                        .SubItems(7).ForeColor = Color.FromArgb(dRow("ColorNumber").ToString)
                                        .ImageIndex = IIf(dRow("AttendDiv") = "A", 0, 1)

                                    Case "C", "D"   'AttendDivOut
                                        .SubItems(9).Text = DF.fnFormatDate(dRow("RegDate"), DF.DateFormat.YYYYMMddHHmmss)
                                        .SubItems(10).Text = dRow("StatusText").ToString
                                        .SubItems(10).ForeColor = Color.FromArgb(dRow("ColorNumber").ToString)
                                        .ImageIndex = IIf(dRow("AttendDiv") = "C", 2, 3)
                                    Case "E"        'AttendDivNo
                                        .SubItems(7).Text = dRow("StatusText").ToString
                                        .ImageIndex = 4

                                End Select
                            End With
                        End If
                    End If

                Next
            End If


            ' Same counting as in fnUpdateList, so the status labels mean the same whichever
            ' builder filled the list.
            For Each lvItem As ListViewItem In lvListItem.Items

                If lvItem.SubItems(6).Text.Length > 0 Then
                    iCntEnter = iCntEnter + 1
                End If

                If lvItem.SubItems(9).Text.Length > 0 Then
                    iCntOut = iCntOut + 1
                End If

                If lvItem.SubItems(7).Text = "결석" Then
                    iCntNo = iCntNo + 1
                End If


            Next

            lblStatus4.Text = "출석:" & DF.fnFormatComma(iCntEnter) & "명"
            lblStatus5.Text = "귀가:" & DF.fnFormatComma(iCntOut) & "명"
            lblStatus6.Text = "결석:" & DF.fnFormatComma(iCntNo) & "명"

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            lvListItem.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The designer call must come first so the controls exist before the form is used.
    ''' </summary>
    Public Sub New(InfrmMain As frmMainMDI)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        frmMain = InfrmMain
    End Sub

    ''' <summary>
    ''' The four filter combos are filled before the flag is set, so fnUpdateList stays inactive
    ''' until the filters have values.
    ''' </summary>
    Private Sub frmLoad_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call fnSetComboMemberStatusDiv(Me.cboMemberStatusDiv, True)

        Call fnSetComboSubject(Me.cboSubject, True)

        Call fnSetComboTeacher(Me.cboTeacher, True)
        Call fnSetComboClassRoom(Me.cboClassRoom, True)


        isFormLoadComplete = True

        Try
            ' First load of the list once the filters are ready.
            Call fnUpdateList(Me.lvList)
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in the keyword box reruns the search with the current text.
    ''' </summary>
    Private Sub txtSearchKeyword_KeyEnter() Handles txtSearchKeyword.KeyEnter
        Call fnUpdateList(Me.lvList)
    End Sub

    
    ''' <summary>
    ''' Changing the date range reloads the list at once.
    ''' </summary>
    Private Sub dtpDate_DateValueChanged() Handles dtpDate.DateValueChanged
        Call fnUpdateList(Me.lvList)    '리스트 바인딩
    End Sub

    ''' <summary>
    ''' Search and Refresh share one handler because both just rerun the query with the current
    ''' filters.
    ''' </summary>
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click, _
         btnRefresh.Click
        '검색버튼 클릭
        Call fnUpdateList(Me.lvList)    '리스트 바인딩
    End Sub

    ''' <summary>
    ''' Prints the list view's current contents with the form title as heading, then logs the
    ''' action; a failure in either step is reported and nothing is logged.
    ''' </summary>
    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click

        Try
            Dim pd As New DF_LIST_PRINT(Me.Text, "", Now(), True, VAR_DEF_ProgramTitle, Me.lvList, 20)

            pd.sbPrintDocument()

            Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 출력")
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Exports exactly what the list shows, including any placeholder x marks and the status
    ''' colors' text.
    ''' </summary>
    Private Sub btnExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnExcel.Click
        '문서를 엑셀 파일로
        Call DF.fnExcelOutput(Me.lvList, Me.Text)
        ' Logged after the export call returns.
        Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub

    Private Sub btnAttend_Click(sender As System.Object, e As System.EventArgs) Handles btnAttend.Click
        ' Needs exactly one selected student; a zero result ends the handler before any dialog
        ' opens.
        If lvList.vcValidListSelect(DF.ValidListItem.One, "학생") = 0 Then Exit Sub
        ' The member index and the second index held in the selected item's Tag are passed to the
        ' single-member check dialog.
        Dim frmMember As New frmMemberAttendCheck(CLAS_MEMBER.fnTypeCast(lvList).prMemberIdx, CLAS_MEMBER.fnTypeCast(lvList).prIdx1)

        ' Refreshes happen only on OK, so cancelling the dialog leaves both the main panel and
        ' this list as they were.
        If frmMember.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call frmMain.UcMdiAttendListPanel1.fnUpdateList_MemberAttend("")
            Call fnUpdateList(Me.lvList)
        End If
    End Sub

    ''' <summary>
    ''' Checks attendance for every selected student in one batch.
    ''' </summary>
    Private Sub btnAttendList_Click(sender As System.Object, e As System.EventArgs) Handles btnAttendList.Click
        If lvList.vcValidListSelect(DF.ValidListItem.Multi, "학생") = 0 Then Exit Sub
        Dim intCount As Integer
        ' The returned count drives the outcome: above zero means that many were checked, -1 means
        ' the user cancelled, and anything else means none were checked. For example, 3 checked
        ' students log and show 학생 출석 체크:3명.
        intCount = FUNC_MEMBER.fnMemberAttendList(Me.lvList)

        If intCount > 0 Then
            Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Insert, "학생 출석 체크:" & intCount & "명")
            Call mdCommonFunction.fnShowMsg("학생 출석 체크:" & intCount & "명", 2)

            ' The main window's panel is refreshed before this list, as in the single-member path.
            Call frmMain.UcMdiAttendListPanel1.fnUpdateList_MemberAttend("")
            Call fnUpdateList(Me.lvList)

        ElseIf intCount = -1 Then
            Call mdCommonFunction.fnShowMsg("사용자가 취소하였습니다.", 2)
        Else
            Call mdCommonFunction.fnShowMsg("출석 체크된 학생이 없습니다.", 2)
        End If
    End Sub

    ''' <summary>
    ''' Passes this form and the list so the SMS routine can work from the listed members.
    ''' </summary>
    Private Sub btnSms_Click(sender As System.Object, e As System.EventArgs) Handles btnSms.Click
        Call mdCommonFunction.fnSendSMSList_ForMember(Me, lvList)
    End Sub

End Class
