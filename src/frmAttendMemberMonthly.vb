' Lists members matching the status, subject, teacher and grade combos and the keyword. For the
' selected member, it shows a grid with one row for each day of the month chosen in dtpDate.
' Selecting a member runs lfnUpdateList_Attend_Init, which reads the member's weekly schedule,
' builds the day rows and counts scheduled days in intDay. It then calls lfnUpdateList_Attend,
' which fills the grid with the actual attendance records and counts attended days in
' intAttendCount. All loaders reuse the shared cmdSQL, da, dtDataTable and strConn, so each clears
' the parameters and the table before refilling. isFormLoadComplete blocks every loader until Load
' has filled the combos.
Imports NControlLibrary3
Imports NControlLibrary3.DF
Imports NControlLibrary3.VistaControls
Imports RaldeLin.mdGlobalVars
Imports RaldeLin.mdCommonFunction
Imports System.Data.SqlClient

Public Class frmAttendMemberMonthly
    '초기화
    Dim intDay As Integer = 0
    ''' <summary>
    ''' Number of days with a recorded arrival after absences are subtracted. It is reset by
    ''' lfnUpdateList_Attend and shown as the numerator of the label.
    ''' </summary>
    Dim intAttendCount As Integer = 0

    ''' <summary>
    ''' MDI parent passed to the constructor, used after a bulk attendance check to refresh its
    ''' attendance panel.
    ''' </summary>
    Private frmMain As frmMainMDI
    ''' <summary>
    ''' Rebuilds the member list from the SP result and reselects the member whose key the list
    ''' remembered.
    ''' </summary>
    Private Sub lfnUpdateList(ByVal lvListItem As VistaList)
        If isFormLoadComplete = False Then Exit Sub

        Dim intSelectIndex As Integer = -1
        Dim intMemberIdx As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        Dim dtrw As DataRow
        Try
            Me.Cursor = Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure

                .CommandText = "SP_Member_SELECT_FOR_MemberList_List"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberStatus", SqlDbType.VarChar).Value = fnComboData(cboMemberStatusDiv)
                    .Add("@SubjectIdx", SqlDbType.Int).Value = fnComboData(cboSubject)
                    .Add("@TeacherIdx", SqlDbType.Int).Value = fnComboData(cboTeacher)
                    .Add("@MemberGradeIdx", SqlDbType.Int).Value = fnComboData(cboGrade)
                    .Add("@Keyword", SqlDbType.VarChar).Value = txtSearchKeyword.Text
                End With

            End With

            da.SelectCommand = cmdSQL

            ' The table is shared with the attendance loaders, so it must be emptied or the
            ' previous query's rows would be mixed in.
            dtDataTable.Clear()
            strConn.Open()

            da.Fill(dtDataTable)

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()
            If dtDataTable.Rows.Count > 0 Then
                For Each dtrw In dtDataTable.Rows
                    ' Only consecutive rows are compared, so repeated rows for one member collapse
                    ' into one item when they arrive adjacent. For example, MemberIdx 5, 5, 7
                    ' gives two items.
                    If intMemberIdx <> dtrw("MemberIdx") Then
                        intMemberIdx = dtrw("MemberIdx")
                        With lvListItem.Items.Add(dtrw("SchoolID"), 0)
                            .UseItemStyleForSubItems = False
                            .ImageIndex = 0
                            ' The Tag holds the member object, which lvList_SelectedIndexChanged
                            ' reads back to get prMemberIdx.
                            .Tag = New CLAS_MEMBER(dtrw, dtrw("MemberIdx"))
                            .SubItems.Add(dtrw("MemberName").ToString)
                            .SubItems.Add(dtrw("NickName").ToString)
                            .SubItems.Add(fnFormatPhoneNumber(dtrw("MobileC").ToString, True))
                            .SubItems.Add(fnFormatPhoneNumber(dtrw("MobileP").ToString, True))
                            .SubItems.Add(dtrw("MotherName").ToString & "/" & dtrw("FatherName").ToString)
                            .SubItems.Add(dtrw("SchoolName").ToString & " " & dtrw("SchoolDivText").ToString)
                            .SubItems.Add(dtrw("Subject").ToString)
                            .SubItems.Add(dtrw("Teacher").ToString)
                            .SubItems.Add(dtrw("ClassRoom").ToString)
                            ' Stays -1 if the previously selected member is no longer in the
                            ' results, which leaves nothing selected.
                            If dtrw("MemberIdx").ToString = lvListItem.vcCurrentListItemKey Then intSelectIndex = .Index
                        End With
                    End If
                Next
            End If

            lvListItem.EndUpdate()
            '//이전 선택 세팅
            lvListItem.vcSelectedIndex = intSelectIndex
        Catch ex As Exception
            lvListItem.EndUpdate()
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds the day rows for the month with each day's scheduled times, then fills in actual
    ''' records for the member.
    ''' </summary>
    Private Sub lfnUpdateList_Attend_Init(ByVal intMemberIdx As Integer,ByVal lvListItem As VistaList)
        If isFormLoadComplete = False Then Exit Sub

        Dim intSelectIndex As Integer = -1
        ' Seven slots indexed by the schedule's WeekNumber. The lookup below uses Weekday(...) -
        ' 1, so slot 0 is Sunday. An empty slot means no schedule on that weekday.
        Dim strTimeEnter() = {"", "", "", "", "", "", ""}
        Dim strTimeOut() = {"", "", "", "", "", "", ""}
        Me.Cursor = Cursors.WaitCursor
        intDay = 0
        ' With member 0, as on form load, the arrays stay empty, so the grid shows bare days and
        ' intDay stays 0.
        If intMemberIdx <> 0 Then
            Dim dtrw As DataRow
            Try
                Me.Cursor = Cursors.WaitCursor
                With cmdSQL
                    .CommandType = CommandType.StoredProcedure

                    .CommandText = "SP_Member_WeekAttendTime_SELECT_FOR_Modify"
                    With .Parameters
                        .Clear()
                        .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                        .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
                    End With
                End With
                da.SelectCommand = cmdSQL
                dtDataTable.Clear()
                strConn.Open()
                da.Fill(dtDataTable)
                If dtDataTable.Rows.Count > 0 Then
                    For Each dtrw In dtDataTable.Rows
                        ' A weekday marked not attending gets a marker text as its arrival and an
                        ' empty leave time, so it does not count toward intDay.
                        If dtrw("AttendTF") = True Then
                            strTimeEnter(CType(dtrw("WeekNumber"), Integer)) = dtrw("TimeEnter")
                            strTimeOut(CType(dtrw("WeekNumber"), Integer)) = dtrw("TimeOut")
                        Else
                            strTimeEnter(CType(dtrw("WeekNumber"), Integer)) = "미등원"
                            strTimeOut(CType(dtrw("WeekNumber"), Integer)) = ""
                        End If
                    Next
                End If
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            Finally
                Me.Cursor = Cursors.Default
                strConn.Close()
            End Try
        End If

        Try
            Dim strWeekday As String = ""
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()
            '리스트 일수 생성
            For i As Integer = 1 To dtpDate.fnGetEndDate().Day
                With lvListItem.Items.Add(i & "일", 0)
                    .UseItemStyleForSubItems = False
                    .ImageIndex = 0
                    .Tag = i
                    ' The date is rebuilt as a "yyyy-MM-" prefix plus the day number, for example
                    ' the prefix plus "7" for the 7th, then parsed.
                    strWeekday = fnFormatDateWeekday(CType(dtpDate.fnGetEndDate.ToString("yyyy-MM-") & i, Date), FormatWeek.comInitialWeekDay)
                    ' Saturday is drawn in blue and Sunday in red.
                    .SubItems.Add(strWeekday).ForeColor = IIf(strWeekday = "토", Color.Blue, IIf(strWeekday = "일", Color.Red, Color.Black))
                    ' Column layout: 1 weekday, 2 scheduled arrival, 3 actual arrival, 4 arrival
                    ' status, 5 scheduled leave, 6 actual leave, 7 leave status, 8 memo.
                    .SubItems.Add(strTimeEnter(Weekday(dtpDate.fnGetEndDate.ToString("yyyy-MM-") & i) - 1))
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add(strTimeOut(Weekday(dtpDate.fnGetEndDate.ToString("yyyy-MM-") & i) - 1))
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                    ' A member scheduled Monday and Wednesday, in a month with 4 Mondays and 5
                    ' Wednesdays, gets an intDay of 9.
                    If strTimeOut(Weekday(dtpDate.fnGetEndDate.ToString("yyyy-MM-") & i) - 1).Length > 0 Then intDay += 1
                End With
            Next

            lvListItem.EndUpdate()
        Catch ex As Exception
            lvListItem.EndUpdate()
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        ' Must run after the rows exist, because records are placed by row index.
        lfnUpdateList_Attend(intMemberIdx,lvListItem)
    End Sub

    ''' <summary>
    ''' Places each attendance record in the row for its day and recomputes intAttendCount.
    ''' </summary>
    Private Sub lfnUpdateList_Attend(ByVal intMemberIdx As Integer,ByVal lvListItem As VistaList)
        If isFormLoadComplete = False Then Exit Sub
        ' With no member, the grid keeps only the schedule, and the label is not updated.
        If intMemberIdx = 0 Then Exit Sub
        Dim intSelectIndex As Integer = -1
        Me.Cursor = Cursors.WaitCursor
        intAttendCount = 0

        Try
            Me.Cursor = Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure

                .CommandText = "SP_UP_Member_Attend_SELECT_FOR_MonthlyAttend"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
                    ' The range comes from the same dtpDate as the rows, so record days fall
                    ' within the built rows.
                    .Add("@StartDate", SqlDbType.DateTime).Value = dtpDate.fnGetStartDate
                    .Add("@EndDate", SqlDbType.DateTime).Value = dtpDate.fnGetEndDate
                End With
            End With
            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            da.Fill(dtDataTable)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Dim dtrw As DataRow
        Try
            lvListItem.BeginUpdate()
            If dtDataTable.Rows.Count > 0 Then
                For Each dtrw In dtDataTable.Rows
                    ' The row is found from the record's RegDay, as its day of month minus 1.
                    With lvListItem.Items(CType(dtrw("RegDay"), Date).Day - 1)
                        ' Arrival codes count a day only on its first arrival, and later ones just
                        ' overwrite the time. An absence subtracts one if an arrival was already
                        ' shown. For example, A then E on one day nets 0. The result depends on
                        ' the SP's row order.
                        Select Case dtrw("AttendDiv")
                            Case "A", "B" '등원
                                If .SubItems(3).Text.Length = 0 Then intAttendCount += 1
                                .SubItems(3).Text = fnFormatDate(dtrw("RegDate"), DateFormat.comFullHanFormat)
                                .SubItems(4).Text = dtrw("StatusText").ToString
                            Case "C", "D" '귀가
                                .SubItems(6).Text = fnFormatDate(dtrw("RegDate"), DateFormat.comFullHanFormat)
                                .SubItems(7).Text = dtrw("StatusText").ToString
                            Case "E" '결석
                                If .SubItems(3).Text.Length > 0 Then intAttendCount -= 1
                                .SubItems(3).Text = "" '등원한 경우 삭제 하고
                                .SubItems(4).Text = dtrw("StatusText").ToString
                        End Select
                        ' Memos build up across all records of the same day, each followed by a
                        ' space.
                        .SubItems(8).Text &= dtrw("EtcMemo").ToString & " " '메모
                    End With
                Next
            End If

            lvListItem.EndUpdate()
            ' Shows attended days over scheduled days, for example 8/9.
            lblStatus3.Text = "출석일수:" & intAttendCount & "/" & intDay & "일"
        Catch ex As Exception
            lvListItem.EndUpdate()
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the MDI parent for the later refresh after attendance checks.
    ''' </summary>
    Sub New(ByVal InfrmMain As frmMainMDI)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        Me.frmMain = InfrmMain

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub
    ''' <summary>
    ''' The flag is set only after the combos are filled, because every loader exits early while it
    ''' is false. The grid is then built empty with member 0.
    ''' </summary>
    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        fnSetComboMemberStatusDiv(cboMemberStatusDiv, True)
        fnSetComboSubject(cboSubject, True)
        fnSetComboTeacher(cboTeacher, True)
        fnSetComboMemberGrade(cboGrade, True)
        isFormLoadComplete = True
        Try
            lfnUpdateList(lvList)
            lfnUpdateList_Attend_Init(0,lvAttend)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub txtSearchKeyword_KeyEnter() Handles txtSearchKeyword.KeyEnter

        lfnUpdateList(lvList)
    End Sub

    ''' <summary>
    ''' When the selection clears, the remembered key is reset so the next rebuild selects nothing,
    ''' and the grid keeps its last content.
    ''' </summary>
    Private Sub lvList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvList.SelectedIndexChanged
        If DirectCast(sender, ListView).SelectedItems.Count = 0 Then
            DirectCast(sender, VistaList).vcCurrentListItemKey = ""
            Exit Sub
        End If
        lfnUpdateList_Attend_Init(CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prMemberIdx,lvAttend)
    End Sub

    ''' <summary>
    ''' Search and Refresh both reload the member list with the current filters.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click, btnRefresh.Click
        lfnUpdateList(lvList)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            ' Prints the attendance grid, titled with the month of dtpDate.
            Dim lpPrint As New DF_LIST_PRINT(Me.Text, dtpDate.fnGetStartDate.ToString("yyyy 년 MM월"), Now(), False, "샘플학원", lvAttend,31,7.0)
            lpPrint.sbPrintDocument()
            Call fnAddWorking(Me.Text, WorkingLogDiv.Run, "리스트 출력")
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exports the attendance grid, not the member list, then logs the action.
        Call fnExcelOutput(lvAttend, Me.Text)
        Call fnAddWorking(Me.Text, WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub

    Private Sub btnAttend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttend.Click
        ' fnMemberAttendList returns the number checked, -1 when the user cancels, and 0 when
        ' nobody was checked.
        If lvList.vcValidListSelect(ValidListItem.Delete, "학생") = False Then Exit Sub
        Dim intCount As Integer = fnMemberAttendList(lvList)
        If intCount > 0 Then
            ' The main window's attendance panel is refreshed only when at least one member was
            ' checked.
            Call fnAddWorking(Me.Text, WorkingLogDiv.Insert, "학생 출석 체크:" & intCount & "명")
            Call fnShowMsg("학생 출석 체크:" & intCount & "명", 2)
            '출석 체크 리스트 업데이트
            frmMain.UcMdiAttendListPanel1.fnUpdateList_MemberAttend("")
        ElseIf intCount = -1 Then
            Call fnShowMsg("사용자가 취소하였습니다.", 2)
        Else
            Call fnShowMsg("출석 체크된 학생이 없습니다.", 2)
        End If
    End Sub

    Private Sub btnSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSms.Click
        ' Sends SMS to members from lvList.
        Call fnSendSMSList_ForMember(Me, lvList)
    End Sub
End Class
