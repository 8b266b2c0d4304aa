''' <summary>
''' Lists the academy's courses and, for the course picked, the members enrolled in it, with filters
''' for teacher, classroom, grade, enrolment status and an optional registration date range. On load
''' the filter combos are filled first, then the course list. Picking a course stores its key and
''' name in the form's fields and loads the member grid. Refresh, print and Excel export then reuse
''' that stored key and name and the rows already shown. Both list loaders assign their query result
''' to the same dtDataTable variable.
''' </summary>
Public Class frmMemberStatusForClassDetail

    ''' <summary>
    ''' Set only when a course is selected. Until then it keeps the Integer default of 0, so Refresh
    ''' before any selection queries with course index 0.
    ''' </summary>
    Private intSubjectIdx As Integer                '조회하려는 수업 키값
    ''' <summary>
    ''' Used only in the print title. It stays empty until a course is selected.
    ''' </summary>
    Private strSubjectName As String = String.Empty '조회하려는 수업명

    Private Sub frmMemberStatusForClassDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos must be filled before any member query, because UpdateList_Member reads their
        ' current selections as query parameters.
        fnSetComboTeacher(cboTeacher, True)
        fnSetComboClassRoom(cboClass, True)
        fnSetComboMemberGrade(cboGrade, True)
        fnSetComboMemberSubjectStatus(cboMemberSubjectStatus, True)

        ' Only the course list is loaded on open. The member grid stays empty until a course is
        ' selected or Refresh is clicked.
        Call UpdateList_Subject()
    End Sub

    ''' <summary>
    ''' 수업관리 리스트업트
    ''' </summary>
    Private Sub UpdateList_Subject()
        Dim dr As DataRow
        Dim li As ListViewItem

        Try
            'IDX 체크
            Dim SelectedIDX As Integer = -1

            ' The wait cursor is restored in the Finally block, so it also returns after a failed
            ' query.
            Cursor = Cursors.WaitCursor

            '데이터셋
            dtDataTable = fnGetExecProcSELECT("SP_COMPANY_SUBJECT_SELECT", New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY))

            '리스트업
            lvSubject.BeginUpdate()
            lvSubject.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each dr In dtDataTable.Rows
                    li = lvSubject.Items.Add(dr("Subject"), 0)
                    li.UseItemStyleForSubItems = False
                    ' The Tag keeps the course key. lvSubject_SelectedIndexChanged reads it back
                    ' through CodeItems.fnCtype to drive the member query.
                    li.Tag = New NControlLibrary3.CodeItems(dr("SubjectIdx"), "")
                    li.ImageIndex = 0

                    '이전 선택 Item 선택
                    If lvSubject.vcCurrentListItemKey = dr("SubjectIdx").ToString Then
                        ' Highlights the course whose key was stored on the last selection, so a
                        ' reloaded list keeps the user's choice visible.
                        li.Selected = True
                    End If
                Next
            End If

        Catch ex As Exception
            ' On an exception the error is reported and the list keeps whatever rows were added
            ' before the failure.
            fnErrorReport(Me.Text, ex)
        Finally
            lvSubject.EndUpdate()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Runs one stored-procedure query that combines the given course index with every filter
    ''' control's current value.
    ''' </summary>
    Private Sub UpdateList_Member(ByVal intSubjectIdx As Integer)
        Dim dr As DataRow
        Dim li As ListViewItem

        Try
            Cursor = Cursors.WaitCursor

            '데이터셋
            dtDataTable = fnGetExecProcSELECT("SP_UP_MEMBER_SUBJECT_SELECT_FOR_SUBJECT", _
                                              New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                              New SqlClient.SqlParameter("@SubjectIdx", intSubjectIdx), _
                                              New SqlClient.SqlParameter("@TeacherIdx", NControlLibrary3.DF.fnComboData(cboTeacher)), _
                                              New SqlClient.SqlParameter("@ClassRoomIdx", NControlLibrary3.DF.fnComboData(cboClass)), _
                                              New SqlClient.SqlParameter("@GradeIdx", NControlLibrary3.DF.fnCodeCurrentCode(cboGrade)), _
                                              New SqlClient.SqlParameter("@MemberSubjectStatus", NControlLibrary3.DF.fnCodeCurrentValue(cboMemberSubjectStatus, NControlLibrary3.DF.ComboValueType.Int)), _
                                              New SqlClient.SqlParameter("@RegDateTF", chkRegDate.Checked), _
                                              New SqlClient.SqlParameter("@StartDate", dtpRegDate.fnGetStartDate), _
                                              New SqlClient.SqlParameter("@EndDate", dtpRegDate.fnGetEndDate))
            '리스트업
            lvMember.BeginUpdate()
            lvMember.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each dr In dtDataTable.Rows
                    ' SchoolID becomes the first column. The whole row is wrapped in CLAS_MEMBER
                    ' and kept in the Tag.
                    li = lvMember.Items.Add(dr("SchoolID").ToString, 0)
                    li.UseItemStyleForSubItems = False
                    li.Tag = New CLAS_MEMBER(dr)
                    li.ImageIndex = 0

                    '학번
                    '이름
                    li.SubItems.Add(dr("MemberName"))

                    '재원 여부
                    fnListviewItemAddMemberStatus(dr("MemberStatus"), li.SubItems)
                    '별칭
                    li.SubItems.Add(dr("NickName"))
                    '학년
                    li.SubItems.Add(dr("GradeName"))
                    '원생 전화번호
                    li.SubItems.Add(NControlLibrary3.DF.fnFormatPhoneNumber(dr("MobileC"), True))
                    '부모 전화번호
                    li.SubItems.Add(NControlLibrary3.DF.fnFormatPhoneNumber(dr("MobileP"), True))

                    '수업명 진행상태및 수업 시작일

                    If dr("SubjectIdx") > 0 Then
                        '수업명
                        li.SubItems.Add(dr("Subject"))

                        '상태에 따른 색갈 변경하여 나타냄
                        If dr("SubjectStatusText") = "정상" Then

                            ' The status "정상" is shown in green with the registration date, and
                            ' the end-date column is left blank.
                            li.SubItems.Add(dr("SubjectStatusText").ToString).ForeColor = Color.Green

                            li.SubItems.Add(NControlLibrary3.DF.fnFormatDate(CDate(dr("RegDate"))))

                            '종료일 없음
                            li.SubItems.Add("")

                        ElseIf dr("SubjectStatusText") = "연기" Then

                            ' The status "연기" is shown in orange and, like the normal status, gets
                            ' no end date.
                            li.SubItems.Add(dr("SubjectStatusText").ToString).ForeColor = Color.Orange

                            li.SubItems.Add(NControlLibrary3.DF.fnFormatDate(CDate(dr("RegDate"))))

                            '종료일 없음
                            li.SubItems.Add("")

                        Else

                            ' Any other status text is shown in red. It is the only branch that
                            ' fills the end-date column, and only when EndDate is not DBNull.
                            li.SubItems.Add(dr("SubjectStatusText").ToString).ForeColor = Color.Red

                            li.SubItems.Add(NControlLibrary3.DF.fnFormatDate(CDate(dr("RegDate"))))

                            '종료일
                            If IsDBNull(dr("EndDate")) Then
                                li.SubItems.Add("")
                            Else
                                li.SubItems.Add(NControlLibrary3.DF.fnFormatDate(CDate(dr("EndDate"))))
                            End If

                        End If
                    Else
                        ' Rows whose course index is not above 0 get four blank cells for course,
                        ' status, start and end. This keeps every row at the same column count.
                        li.SubItems.Add("")
                        li.SubItems.Add("")
                        li.SubItems.Add("")
                        li.SubItems.Add("")
                    End If
                Next
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvMember.EndUpdate()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Re-runs the member query with the last selected course, picking up any filter changes.
        ' Changing a filter does not reload the grid by itself.
        Call UpdateList_Member(intSubjectIdx)
    End Sub

    Private Sub btnExcelOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exports the member grid exactly as displayed, then writes a work-log entry.
        Call NControlLibrary3.DF.fnExcelOutput(lvMember, Me.Text)

        '작업로그
        Call fnAddWorking(Me.Text, WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        '인쇄하기 위한 수업 선택 체크 
        If lvSubject.SelectedItems.Count = 0 Then
            ' Printing needs a selected course because the print title is built from
            ' strSubjectName.
            MsgBox("출력할 수업을 선택하여주세요.", MsgBoxStyle.Information)
        Else
            Try
                ' The title becomes the form text followed by the course name in parentheses. The
                ' member grid is what gets printed.
                Dim pt As New NControlLibrary3.DF_LIST_PRINT(Me.Text & "(" & strSubjectName & ")", _
                                                             "", _
                                                             Now, True, "샘플학원관리", Me.lvMember, 20)
                pt.sbPrintDocument()
                '작업로그
                Call fnAddWorking(Me.Text, WorkingLogDiv.Run, "리스트 출력")

            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub

    Private Sub lvSubject_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvSubject.SelectedIndexChanged

        If lvSubject.SelectedItems.Count = 0 Then
            ' ListView also raises this event when the old item is deselected, with no selection
            ' yet. This guard ignores that intermediate call.
            Exit Sub
        End If

        '조회된 수업명.
        strSubjectName = lvSubject.SelectedItems(0).Text
        ' Stored so the next UpdateList_Subject can reselect this course after reloading the list.
        lvSubject.vcCurrentListItemKey = NControlLibrary3.CodeItems.fnCtype(lvSubject).CodeAString
        ' The stored key string is converted implicitly to Integer and kept for Refresh.
        intSubjectIdx = NControlLibrary3.CodeItems.fnCtype(lvSubject).CodeAString

        UpdateList_Member(intSubjectIdx)
    End Sub

    Private Sub chkRegDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRegDate.CheckedChanged
        ' The date picker is usable only while the box is checked. The checkbox state is sent as
        ' @RegDateTF together with the picker's start and end dates.
        dtpRegDate.Enabled = chkRegDate.Checked
    End Sub

End Class
