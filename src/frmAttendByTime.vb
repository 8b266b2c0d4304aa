' Shows a filterable list of member attendance records and lets the user delete, check in, print,
' export or text the listed members. Every refresh goes through lfnUpdateList, which passes the
' filter controls' values to a stored procedure and rebuilds the list from the returned table. The
' load handler fills the filter combo boxes first and then raises isFormLoadComplete, which
' lfnUpdateList checks before querying. Each list item's Tag holds a CLAS_MEMBER built from its
' row, and the delete handler reads its keys from that Tag.
Imports NControlLibrary3

Public Class frmAttendByTime

    ''' <summary>
    ''' Runs the attendance query and then rebuilds the given list in two separate Try blocks, using
    ''' the shared command, adapter, table and connection objects.
    ''' </summary>
    Private Sub lfnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        ' Any call made before the Load handler sets this flag returns without querying, so the
        ' filters are never read while they are still empty.
        If isFormLoadComplete = False Then Exit Sub

        Dim intSelectIndex As Integer = -1
        Me.Cursor = Cursors.WaitCursor
        Dim dRow As DataRow

        Try
            Me.Cursor = Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_UP_MEMBER_ATTEND_SELECT_FOR_LIST"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberStatus", SqlDbType.VarChar).Value = DF.fnComboData(cboMemberStatusDiv)
                    .Add("@SubjectIdx", SqlDbType.Int).Value = DF.fnComboData(cboSubject)
                    .Add("@TeacherIdx", SqlDbType.Int).Value = DF.fnComboData(cboTeacher)
                    .Add("@AttendDiv", SqlDbType.VarChar).Value = DF.fnComboData(cboAttendDiv)
                    .Add("@StartDate", SqlDbType.DateTime).Value = dtpDate.fnGetStartDate
                    .Add("@EndDate", SqlDbType.DateTime).Value = dtpDate.fnGetEndDate
                    .Add("@Keyword", SqlDbType.VarChar).Value = txtSearchKeyword.Text
                End With
            End With

            da.SelectCommand = cmdSQL
            ' Clearing before the fill keeps rows from piling up across refreshes. If opening or
            ' filling then fails, the error is reported and the second block rebuilds the list
            ' from the emptied table.
            dtDataTable.Clear()
            strConn.Open()
            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            ' The connection is closed in Finally, so it is closed even when the fill throws.
            strConn.Close()
        End Try

        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()
            If dtDataTable.Rows.Count > 0 Then
                For Each dRow In dtDataTable.Rows
                    With lvListItem.Items.Add(dRow.Item("SchoolID"), 0)
                        .UseItemStyleForSubItems = False                                                                                '전체 : False / 부분 True
                        .ImageIndex = 0
                        ' The delete handler later reads prMemberIdx, prIdx1 and prIdx2 from this
                        ' object to delete the selected record.
                        .Tag = New CLAS_MEMBER(dRow, CInt(dRow.Item("MemberSubjectIdx")), CInt(dRow.Item("AttendIdx")))                 '사용할 클래스가 있으면 생성자로 적용
                        .SubItems.Add(dRow.Item("MemberName").ToString)
                        ' A row with no subject name gets a gray placeholder label instead of an
                        ' empty cell.
                        If dRow.Item("SubjectName").ToString.Length = 0 Then
                            .SubItems.Add("학생 단위 출석 체크").ForeColor = Color.Gray
                        Else
                            .SubItems.Add(dRow.Item("SubjectName").ToString)
                        End If

                        .SubItems.Add(dRow.Item("NickName").ToString)
                        .SubItems.Add(DF.fnFormatPhoneNumber(dRow.Item("MobileC").ToString, True))
                        .SubItems.Add(DF.fnFormatPhoneNumber(dRow.Item("MobileP").ToString, True))
                        .SubItems.Add(dRow.Item("SchoolName").ToString & " " & dRow.Item("SchoolDivText").ToString)
                        .SubItems.Add(dRow.Item("SchoolGrade").ToString)
                        .SubItems.Add(dRow.Item("SchoolClass").ToString)
                        .SubItems.Add(dRow.Item("SchoolNumber").ToString)
                        ' When dtpDate reports its default term the registration time uses the
                        ' short format; otherwise it uses the full format.
                        If dtpDate.SetViewDefaultTerm = False Then
                            .SubItems.Add(DF.fnFormatDate(dRow.Item("RegDate").ToString, DF.DateFormat.FullTimeString))
                        Else
                            .SubItems.Add(DF.fnFormatDate(dRow.Item("RegDate").ToString, DF.DateFormat.ShortTimeString))
                        End If

                        ' The status code sets both the text color and the row icon: A is green
                        ' with image 0, B and C are orange with images 1 and 2, D is blue with 3,
                        ' and E is red with 4. Any other code adds no status cell, so the way text
                        ' that follows moves into the status column.
                        Select Case dRow.Item("AttendDiv").ToString
                            Case "A"
                                .SubItems.Add(dRow.Item("StatusText").ToString).ForeColor = Color.Green
                                .ImageIndex = 0
                            Case "B"
                                .SubItems.Add(dRow.Item("StatusText").ToString).ForeColor = Color.Orange
                                .ImageIndex = 1
                            Case "C"
                                .SubItems.Add(dRow.Item("StatusText").ToString).ForeColor = Color.Orange
                                .ImageIndex = 2
                            Case "D"
                                .SubItems.Add(dRow.Item("StatusText").ToString).ForeColor = Color.Blue
                                .ImageIndex = 3
                            Case "E"
                                .SubItems.Add(dRow.Item("StatusText").ToString).ForeColor = Color.Red
                                .ImageIndex = 4
                        End Select

                        ' Codes C and F get blue and green text; every other code still adds a
                        ' cell, in the default color.
                        Select Case dRow.Item("AttendWay").ToString
                            Case "C"    '바코드 리더기에 의해서 입력되는 방법
                                .SubItems.Add(dRow.Item("WayText").ToString).ForeColor = Color.Blue

                            Case "F"
                                .SubItems.Add(dRow.Item("WayText").ToString).ForeColor = Color.Green
                            Case Else
                                .SubItems.Add(dRow.Item("WayText").ToString)
                        End Select


                        ' Keeps the previous selection across refreshes by matching the row's
                        ' member and attendance keys, joined as text, against the list's
                        ' remembered key. For example, MemberIdx 12 and AttendIdx 345 give
                        ' "12345". If no row matches, intSelectIndex stays -1.
                        If dRow.Item("MemberIdx").ToString & dRow.Item("AttendIdx").ToString = lvListItem.vcCurrentListItemKey Then intSelectIndex = .Index


                    End With
                Next
            End If
            ' The update must be ended before the selection is restored. The catch below ends it
            ' as well, so the list does not stay frozen after an error.
            lvListItem.EndUpdate()
            lvListItem.vcSelectedIndex = intSelectIndex

        Catch ex As Exception
            lvListItem.EndUpdate()
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnSetComboMemberStatusDiv(cboMemberStatusDiv, True)      '전체 선택 포함 콤보박스 채우기
        fnSetComboSubject(cboSubject, True)
        fnSetComboTeacher(cboTeacher, True)
        fnSetComboAttendDiv(cboAttendDiv, True)

        ' The flag is set only after all four combos are filled, so the first query reads
        ' populated filters.
        isFormLoadComplete = True
        Try
            lfnUpdateList(lvList)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub txtSearchKeyword_KeyEnter() Handles txtSearchKeyword.KeyEnter
        lfnUpdateList(lvList)
    End Sub

    Private Sub dtpDate_DateValueChanged() Handles dtpDate.DateValueChanged
        lfnUpdateList(lvList)
    End Sub

    ''' <summary>
    ''' The search and refresh buttons both run the same query with the current filter values.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click, btnRefresh.Click
        lfnUpdateList(lvList)
    End Sub

    Private Sub btmAttendDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmAttendDelete.Click
        ' A selection and a delete confirmation are both required. Only the first selected item is
        ' deleted, and the list is reloaded only when the delete succeeds.
        If lvList.vcValidListSelect(DF.ValidListItem.Should, "학생") = False Then Exit Sub
        If Not fnMessageBox(DF.MessageType.DeleteConfirm, "") Then Exit Sub

        Dim objItem As CLAS_MEMBER = CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag)
        If FUNC_MEMBER.fnAttendDelete(objItem.prMemberIdx, objItem.prIdx1, objItem.prIdx2) = True Then
            fnShowMsg(MessageList.MsgRemove)
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Delete, "출석삭제")
            lfnUpdateList(lvList)
        End If
        objItem = Nothing
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Try
            ' The printout is built from the list exactly as it is currently shown, with the form
            ' title and the current time.
            Dim objPrint As New NControlLibrary3.DF_LIST_PRINT(Me.Text, "", Now, True, "스마트학원", lvList, 20)
            objPrint.sbPrintDocument()
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, Me.Text)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' The Excel export also uses the list as it is currently shown, not the data table.
        Call DF.fnExcelOutput(lvList, Me.Text)
        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, Me.Text)
    End Sub

    Private Sub btnAttend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttend.Click
        ' fnMemberAttendList returns the number of members it checked in, -1 when the user
        ' cancels, and anything else leads to the "none checked" message. Only a positive count is
        ' logged and causes a reload.
        If lvList.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Must, "학생") = False Then Exit Sub
        Dim r As Integer = 0

        r = FUNC_MEMBER.fnMemberAttendList(lvList)
        If r > 0 Then
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Insert, "학생 출석 체크:" & r & "명")
            fnShowMsg("학생 출석 체크:" & r & "명", 2)
            lfnUpdateList(lvList)
        ElseIf r = -1 Then
            fnShowMsg("사용자가 취소하였습니다.", 2)
        Else
            fnShowMsg("출석 체크된 학생이 없습니다.", 2)
        End If
    End Sub

    Private Sub btnSms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSms.Click
        Call fnSendSMSList_ForMember(Me, lvList)
    End Sub
End Class
