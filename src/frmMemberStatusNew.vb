' Shows a filterable list of members returned by a stored procedure, filtered by subject, teacher,
' classroom, school division, a date range and a keyword. Every search path (load, the search
' button, Enter in the keyword box, refresh, a date change and a combo change) goes through
' Update_NewMember, which rebuilds the whole list. The load handler fills the combos before it
' sets isFormLoadComplete, so the combo change handler skips the queries that filling the combos
' would trigger. Each list item carries a CLAS_MEMBER in its Tag, which the edit path reads to
' open the registration form.
Imports NControlLibrary3

Public Class frmMemberStatusNew

    Private dt As New DataTable

    ''' <summary>
    ''' The combos must be filled before Update_NewMember runs, because the query reads their
    ''' current values as filter parameters.
    ''' </summary>
    Private Sub frmMemberStatusNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnSetComboSubject(cboSubject, True)
        fnSetComboTeacher(cboTeacher, True)
        fnSetComboClassRoom(cboClassRoom, True)
        fnSetComboSchoolDiv(cboSchoolDiv, True) '//학교 구분
        Update_NewMember()

        Me.isFormLoadComplete = True
    End Sub

    Private Sub Update_NewMember()
        Dim intSubjectIdx As Integer = -1
        Dim strTeacherIdx As String = ""
        Dim strClassRoomIdx As String = ""
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Replaces dt with the procedure's result, using the combo values from fnComboData,
            ' the date picker's start and end dates, and the keyword text as filters.
            dt = mdCommonFunction.fnGetExecProcSELECT("PJ_RaldeLinDB..SP_UP_MEMBER_SELECT_FOR_MEMBERLIST_NEWMEMBER", _
                                                 New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                                 New SqlClient.SqlParameter("@SubjectIdx", fnComboData(cboSubject)), _
                                                 New SqlClient.SqlParameter("@TeacherIdx", fnComboData(cboTeacher)), _
                                                 New SqlClient.SqlParameter("@ClassRoomIdx", fnComboData(cboClassRoom)), _
                                                 New SqlClient.SqlParameter("@SchoolDiv", fnComboData(cboSchoolDiv)), _
                                                 New SqlClient.SqlParameter("@StartDate", Me.dtpDate.fnGetStartDate), _
                                                 New SqlClient.SqlParameter("@EndDate", Me.dtpDate.fnGetEndDate), _
                                                 New SqlClient.SqlParameter("@Keyword", Me.txtSearchKeyword.Text))

            ' BeginUpdate stops repainting while every item is cleared and re-added, and the
            ' Finally block always calls EndUpdate, even when the query throws.
            Me.lvList.BeginUpdate()
            Me.lvList.Items.Clear()

            If Me.dt.Rows.Count > 0 Then
                For Each r As DataRow In Me.dt.Rows
                    With Me.lvList.Items.Add(r.Item("SchoolID"), 0)
                        ' Without this, each subitem takes the item's style, and the ForeColor set
                        ' on the subject column below would not show.
                        .UseItemStyleForSubItems = False
                        .ImageIndex = 0
                        ' Call_MemberModify reads prMemberIdx from this CLAS_MEMBER, which is
                        ' built from the row and its MemberSubjectIdx.
                        .Tag = New CLAS_MEMBER(r, r.Item("MemberSubjectIdx"))
                        .SubItems.Add(r.Item("MemberName").ToString)
                        .SubItems.Add(r.Item("NickName").ToString)
                        .SubItems.Add(r.Item("SchoolName").ToString & " " & r.Item("SchoolDivText").ToString)
                        ' SubjectColor is read as an ARGB integer and tints only the subject
                        ' column.
                        .SubItems.Add(r.Item("Subject").ToString).ForeColor = Color.FromArgb(r.Item("SubjectColor"))
                        .SubItems.Add(r.Item("Teacher").ToString)
                        .SubItems.Add(r.Item("ClassRoom").ToString)
                        .SubItems.Add(CDate(r.Item("MemberRegDate")).ToShortDateString)

                    End With
                Next
            End If

        Catch ex As Exception
            ' Errors are reported, not rethrown. A failed query leaves the previous items in place
            ' because Clear has not run yet, and a failure inside the loop leaves a partial list.
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.lvList.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Update_NewMember()
    End Sub

    Private Sub txtSearchKeyword_KeyEnter() Handles txtSearchKeyword.KeyEnter
        Update_NewMember()
    End Sub


    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Update_NewMember()
    End Sub

    Private Sub btnMemberModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemberModify.Click
        Call_MemberModify()
    End Sub
    Private Sub lvList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvList.DoubleClick
        Call_MemberModify()
    End Sub

    Private Sub Call_MemberModify()
        ' Exits unless the selection passes vcValidListSelect. The list reloads only when the edit
        ' form returns OK.
        If Not Me.lvList.vcValidListSelect(DF.ValidListItem.YES, "학생") Then Exit Sub
        Dim f1 As New frmMemberReg(CLAS_MEMBER.fnTypeCast(Me.lvList.SelectedItems(0).Tag).prMemberIdx)
        If f1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Update_NewMember()
        End If
    End Sub

   
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        fnExcelOutput(Me.lvList, Me.Text)
        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub

     Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles btnPrint.Click
        Try
            ' Prints the list with the form title and the current time as header text. The work
            ' log entry is written only if printing does not throw.
            Dim dfListPrint As New NControlLibrary3.DF_LIST_PRINT(Me.Text, "", Now.ToString, True, "학원관리", Me.lvList, 20)
            dfListPrint.sbPrintDocument()
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 출력")
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

     Private Sub dtpDate_DateValueChanged() Handles dtpDate.DateValueChanged
        Update_NewMember()
     End Sub

     Private Sub cboSubject_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClassRoom.SelectedIndexChanged, cboSubject.SelectedIndexChanged, cboTeacher.SelectedIndexChanged, cboSchoolDiv.SelectedIndexChanged
         ' The flag skips the queries fired while the load handler fills these combos. The date
         ' picker handler has no such check.
         If Me.isFormLoadComplete Then Update_NewMember()
     End Sub

End Class
