' Shows a monthly attendance sheet with one list row per student, and lets the user print it,
' export it to Excel, record attendance or send SMS from it. Every refresh goes through
' fnUpdateList, which first loads the filtered students into rows with 31 blank day columns and a
' count column, then loads attendance records and writes marks into those columns. The load
' handler fills the filter combos before setting isFormLoadComplete, and fnUpdateList does nothing
' until that flag is set. The main MDI form passed to the constructor is kept so that a successful
' attendance check can refresh its attendance panel.
Imports NControlLibrary3

Public Class frmAttendAttendBook
    Inherits frm1MdiChildeParent

    Private intDay As Integer = 0
    Private intAttendCount As Integer = 0

    '학생 리스트
    Private Sub fnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        ' Blocks refreshes fired while the form is still loading, for example by combo changes
        ' during setup.
        If Not isFormLoadComplete Then Exit Sub

        '초기 변수 설정
        Dim dataRow As DataRow 'excute find data
        ' Stays -1, meaning no row is selected, unless the previously selected member is present
        ' in the new result.
        Dim mvarIndex As Integer = -1

        Cursor = Cursors.WaitCursor

        'select dt
        Try
            Cursor = Cursors.WaitCursor
            ' Loads the member list using the current combo filters and keyword, passing the
            ' picker's end date as @StartDate. If this fails, the error is reported and the sub
            ' exits with the list left as it was.
            Me.dtDataTable = mdCommonFunction.fnGetExecProcSELECT(Me.Text, _
                                                "SP_MEMBER_ATTEND_SELECT_FOR_ATTENDTABLE_MEMBERLIST", _
                                                New SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                                                              New System.Data.SqlClient.SqlParameter("@MemberStatus", DF.fnComboData(cboMemberStatusDiv)), _
                                                                              New System.Data.SqlClient.SqlParameter("@SubjectIdx", DF.fnComboData(cboSubject)), _
                                                                              New System.Data.SqlClient.SqlParameter("@TeacherIdx", DF.fnComboData(cboTeacher)), _
                                                                              New System.Data.SqlClient.SqlParameter("@MemberGradeIdx", 0), _
                                                                              New System.Data.SqlClient.SqlParameter("@StartDate", dtpDate.fnGetEndDate), _
                                                                              New System.Data.SqlClient.SqlParameter("@Keyword", txtSearchKeyword.Text), _
                                                                              New System.Data.SqlClient.SqlParameter("@MemberSubjectStatus", chkMemberSubjectStatus.Checked)})
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
            Exit Sub
        Finally
            Cursor = Cursors.Default
        End Try
        '----------------------------------------------
        Dim intDay As Integer = 0
        ' Holds the MemberIdx of the last row added, so repeated result rows for the same member
        ' are skipped.
        Dim nDayTag As Integer = 0
        Dim nAttendCnt As Integer = 0
        Dim mColor As Color = Color.White '전체 달 비교 Tag
        'Get 학생리스트
        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()
            Me.Cursor = Cursors.WaitCursor
            ' Only rows that follow each other are merged, so this depends on the procedure
            ' returning each member's rows together.
            If Me.dtDataTable.Rows.Count > 0 Then
                '학생 리스트 작성 
                For Each dataRow In Me.dtDataTable.Rows
                    '중복 리스트 제거
                    If Not nDayTag = dataRow("MemberIdx") Then
                        '학생정보 기록
                        nDayTag = dataRow("MemberIdx")
                        nAttendCnt = 0
                        ' Column layout: item text is SchoolID, subitems 1 to 4 are name,
                        ' nickname, student phone and parent phone, subitems 5 to 35 are days 1 to
                        ' 31 (day d sits at 4 + d), and subitem 36 is the attendance count. The
                        ' CLAS_MEMBER in Tag is read back by the attendance merge below.
                        With lvListItem.Items.Add(dataRow("SchoolID"), 0)
                            .UseItemStyleForSubItems = False
                            .ImageIndex = 0
                            .Tag = New CLAS_MEMBER(dataRow, dataRow("MemberIdx"))
                            .SubItems.Add(dataRow("MemberName").ToString) '학생이름
                            .SubItems.Add(dataRow("NickName").ToString) '별칭
                            .SubItems.Add(DF.fnFormatPhoneNumber(dataRow("MobileC").ToString, True)) '학생 휴대폰
                            .SubItems.Add(DF.fnFormatPhoneNumber(dataRow("MobileP").ToString, True)) '학부모 휴대폰
                            '출석달 전체 Date
                            For intDay = 1 To 31
                                ' Builds a date string from the end date's year and month. For a
                                ' day past the month's end, such as 30 in a 28-day month, IsDate
                                ' fails and the cell stays white. The cell is still added, so
                                ' every row keeps 31 day columns.
                                If IsDate(dtpDate.fnGetEndDate.ToString("yyyy-MM-") & CStr(intDay)) Then
                                    ' With the default first day of the week, Weekday returns 1
                                    ' for Sunday and 7 for Saturday, so weekends get their own
                                    ' background colors.
                                    Select Case Weekday(CDate(dtpDate.fnGetEndDate.ToString("yyyy-MM-") & CStr(intDay)))
                                        Case 1
                                            mColor = Color.LavenderBlush
                                        Case 7
                                            mColor = Color.AliceBlue
                                        Case Else
                                            mColor = Color.White
                                    End Select
                                Else
                                    mColor = Color.White
                                End If
                                .SubItems.Add("").BackColor = mColor '날짜
                            Next
                            .SubItems.Add("0") '출석일수
                            ' 선택 아이템일 경우
                            If dataRow.Item("MemberIdx").ToString = lvListItem.vcCurrentListItemKey Then mvarIndex = .Index
                        End With
                    End If
                Next
            End If
            ' The selection is restored after EndUpdate; it is set to -1 when the earlier member
            ' is no longer listed.
            lvListItem.EndUpdate()
            lvListItem.vcSelectedIndex = mvarIndex
            '-----------------------------------------------------------------------------------------
        Catch ex As Exception
            ' The list may be only partly filled here; the attendance step below still runs over
            ' whatever rows exist.
            lvListItem.EndUpdate()
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex, VAR_COMPANY_KEY & "/" & dtpDate.fnGetStartDate & "/" & dtpDate.fnGetEndDate)
        Finally
            Cursor = Cursors.Default
        End Try

        '출석일수...
        Try
            Cursor = Cursors.WaitCursor
            lvListItem.BeginUpdate()
            ' Attendance records are fetched for the full start-to-end range of the picker, using
            ' the same filters as the member list.
            Me.dtDataTable = mdCommonFunction.fnGetExecProcSELECT(Me.Text, _
                                                                  "SP_UP_MEMBER_ATTEND_SELECT_FOR_ATTENDTABLE_ATTEND", _
                                                                  New SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                                                                                New System.Data.SqlClient.SqlParameter("@MemberStatus", DF.fnComboData(cboMemberStatusDiv)), _
                                                                                                New System.Data.SqlClient.SqlParameter("@SubjectIdx", DF.fnComboData(cboSubject)), _
                                                                                                New System.Data.SqlClient.SqlParameter("@TeacherIdx", DF.fnComboData(cboTeacher)), _
                                                                                                New System.Data.SqlClient.SqlParameter("@MemberGradeIdx", 0), _
                                                                                                New System.Data.SqlClient.SqlParameter("@StartDate", dtpDate.fnGetStartDate), _
                                                                                                New System.Data.SqlClient.SqlParameter("@EndDate", dtpDate.fnGetEndDate), _
                                                                                                New System.Data.SqlClient.SqlParameter("@Keyword", txtSearchKeyword.Text)})
            Dim i As Integer = 0
            Dim j As Integer = 0
            '------------------------------------------------------
            nDayTag = 0
            ' Walks the list and the records together as a merge: i is never reset, so both must
            ' be sorted ascending by MemberIdx. For list members 3 and 5 and records for members
            ' 3, 3, 4 and 5, member 3 takes the first two records, the record for member 4 is
            ' skipped, and member 5 takes the last one.
            For j = 0 To lvListItem.Items.Count - 1
                While i < Me.dtDataTable.Rows.Count
                    If CLAS_MEMBER.fnTypeCast(lvListItem.Items(j).Tag).prMemberIdx = Me.dtDataTable.Rows(i).Item("MemberIdx") Then
                        With lvListItem.Items(j)
                            If IsDate(Me.dtDataTable.Rows(i).Item("RegDate")) Then
                                '출석결과가 0 이면  카운트
                                If .SubItems(4 + CDate(Me.dtDataTable.Rows(i).Item("RegDate")).Day).Text.Length = 0 Then
                                    .SubItems(36).Text = CStr(CInt(.SubItems(36).Text) + 1)
                                End If
                                '출석결과가 이면 체크
                                If .SubItems(4 + CDate(Me.dtDataTable.Rows(i).Item("RegDate")).Day).Text.Length = 0 Then
                                    ' Codes A, B and E are drawn as ○, △ and ×. Any other code
                                    ' leaves the cell blank.
                                    Select Case Me.dtDataTable.Rows(i).Item("AttendDiv")
                                        Case "A"
                                            .SubItems(4 + CDate(Me.dtDataTable.Rows(i).Item("RegDate")).Day).Text = "○"
                                        Case "B"
                                            .SubItems(4 + CDate(Me.dtDataTable.Rows(i).Item("RegDate")).Day).Text = "△"
                                        Case "E"
                                            .SubItems(4 + CDate(Me.dtDataTable.Rows(i).Item("RegDate")).Day).Text = "×"
                                    End Select
                                End If
                            End If
                        End With
                        i += 1
                    ElseIf CLAS_MEMBER.fnTypeCast(lvListItem.Items(j).Tag).prMemberIdx > Me.dtDataTable.Rows(i).Item("MemberIdx") Then
                        i += 1
                    Else
                        ' This record belongs to a later list row, so the loop moves on to the
                        ' next row and keeps i where it is.
                        Exit While
                    End If
                End While
            Next
            '-----------------------------------------------------------------------------------------
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            lvListItem.EndUpdate()
            Cursor = Cursors.Default
        End Try


    End Sub

    Public Sub New(ByVal InfrmMain As frmMainMDI)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' Kept so that btnAttend_Click can refresh the main form's attendance panel.
        frmMain = InfrmMain
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub

    Private frmMain As frmMainMDI

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combos are filled while isFormLoadComplete is still False, so any change events they
        ' raise do not start a query.
        Call mdCommonFunction.fnSetComboMemberStatusDiv(Me.cboMemberStatusDiv, True)
        Call mdCommonFunction.fnSetComboSubject(Me.cboSubject, True)
        Call mdCommonFunction.fnSetComboTeacher(Me.cboTeacher, True)

        isFormLoadComplete = True
        Try
            'Search click 가 너무 자주 호출 되는경향
            Call fnUpdateList(lvList)
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub txtSearchKeyword_KeyEnter() Handles txtSearchKeyword.KeyEnter
        Call fnUpdateList(lvList)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click, btnRefresh.Click
        Call fnUpdateList(lvList)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim PrintProvider As DF_LIST_PRINT
        Try
            '인쇄 작업
            PrintProvider = New DF_LIST_PRINT(Me.Text, dtpDate.fnGetStartDate.ToString("yyyy 년 MM월"), Now, True, "에듀하이UP", Me.lvList, 20, 4.0F)
            Call PrintProvider.sbPrintDocument()
            Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, Me.Text)
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exports the list as currently shown, then logs a Run entry.
        Call NControlLibrary3.DF.fnExcelOutput(lvList, Me.Text)
        Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, Me.Text)
    End Sub

    Private Sub btnAttend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttend.Click
        '체크포인트-------------------------------------------------------------------
        If Not lvList.vcValidListSelect(DF.ValidListItem.Single, "학생") Then Exit Sub

        '출석 체크
        Dim attendcnt As Integer = FUNC_MEMBER.fnMemberAttendList(Me.lvList)
        ' FUNC_MEMBER.fnMemberAttendList returns the number of students marked, -1 if the user
        ' cancelled, and any other value means nobody was marked.
        If attendcnt > 0 Then
            Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Insert, "학생 출석 체크:" & CStr(attendcnt) & "명")
            Call mdCommonFunction.fnShowMsg("학생 출석 체크:" & CStr(attendcnt) & "명", 2)
            ' Refreshes the main window's attendance panel, then reloads this sheet so the new
            ' marks and counts appear.
            frmMain.UcMdiAttendListPanel1.fnUpdateList_MemberAttend("")
            Call fnUpdateList(lvList)
        ElseIf attendcnt = -1 Then
            Call mdCommonFunction.fnShowMsg("사용자가 취소하였습니다.", 2)
        Else
            Call mdCommonFunction.fnShowMsg("출석 체크된 학생이 없습니다.", 2)
        End If
    End Sub

    Private Sub btnSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSms.Click
        ' Hands this form and the student list to the shared SMS routine.
        Call mdCommonFunction.fnSendSMSList_ForMember(Me, lvList)
    End Sub

End Class
