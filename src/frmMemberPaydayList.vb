' Lists member subject rows with their payment day, filtered by combo boxes and a keyword, and
' launches edit, graduation, payment, print, Excel and SMS actions from the list. The Load handler
' fills the combos and sets isFormLoadComplete before the first fetch. lfnUpdateList runs a stored
' procedure into dtDataTable and rebuilds the ListView, storing a CLAS_MEMBER in each item's Tag.
' Action handlers read that Tag for the member and subject keys and store their concatenation in
' vcCurrentListItemKey. They then reload, so the same row is selected again.
Imports NControlLibrary3

Public Class frmMemberPaydayList
    Inherits RaldeLin.frm1MdiChildeParent

    ''' <summary> 데이터 출력 </summary>
    Private Sub lfnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        ' The query parameters are read from the combos, so nothing is fetched until the Load
        ' handler has filled them and set this flag.
        If Me.isFormLoadComplete = False Then Return

        Dim intRowIndex As Integer = -1
        Dim member_address As String = ""


        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor
            Me.cmdSQL.CommandType = CommandType.StoredProcedure
            Me.cmdSQL.CommandText = "SP_Member_SELECT_FOR_MemberPaydayList_List"
            With Me.cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberStatus", SqlDbType.VarChar).Value = ""
                .Add("@SubjectStatus", SqlDbType.VarChar).Value = NControlLibrary3.DF.fnComboData(cboSubjectStatus)
                .Add("@SubjectIdx", SqlDbType.Int).Value = NControlLibrary3.DF.fnComboData(cboSubject)
                .Add("@TeacherIdx", SqlDbType.Int).Value = NControlLibrary3.DF.fnComboData(cboTeacher)
                .Add("@ClassRoomIdx", SqlDbType.Int).Value = NControlLibrary3.DF.fnComboData(cboClass)
                .Add("@MemberGradeIdx", SqlDbType.Int).Value = NControlLibrary3.DF.fnComboData(cboGrade)
                .Add("@PayDay", SqlDbType.Int).Value = NControlLibrary3.DF.fnComboData(cboPayday)
                .Add("@Keyword", SqlDbType.VarChar).Value = txtSearchKeyword.Text
            End With
            Me.da.SelectCommand = cmdSQL

            ' Rows are cleared just before opening the connection. If the query fails, the error
            ' is reported and the rebuild below still runs on whatever dtDataTable holds.
            Me.dtDataTable.Clear()
            Me.strConn.Open()
            Me.da.Fill(dtDataTable)

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            Me.strConn.Close()
        End Try

        Try
            With lvListItem
                .BeginUpdate()
                .Items.Clear()

                If dtDataTable.Rows.Count > 0 Then

                    For Each dtRow As DataRow In dtDataTable.Rows

                        Dim lvItem As ListViewItem
                        lvItem = .Items.Add(CStr(dtRow("SchoolID")), 0)

                        ' This must be False for the per-subitem ForeColor values set below to
                        ' show. Otherwise every subitem takes the item's own style.
                        lvItem.UseItemStyleForSubItems = False
                        lvItem.ImageIndex = 0

                        ' The button handlers later recover prMemberIdx and prIdx1 from this Tag
                        ' through CLAS_MEMBER.fnTypeCast.
                        lvItem.Tag = New CLAS_MEMBER(dtRow, dtRow("MemberSubjectIdx"))

                        ' ColorNumber and SubjectColor are treated as packed ARGB integers.
                        lvItem.SubItems.Add(dtRow("MemberName").ToString).ForeColor = Color.FromArgb(dtRow("ColorNumber"))
                        lvItem.SubItems.Add(dtRow("NickName").ToString)
                        lvItem.SubItems.Add(dtRow("Subject").ToString)
                        lvItem.SubItems.Add(dtRow("SubjectStatusText").ToString).ForeColor = Color.FromArgb(dtRow("SubjectColor"))

                        ' A row has either a fixed end date or a recurring day of the month. Both
                        ' are written into column 5, which is the column the list is sorted by
                        ' after the loop.
                        If dtRow("PayDateTF") = True Then
                            With lvItem.SubItems.Add(DF.fnFormatDate(dtRow("EndDate"), CType(1, DF.DateFormat)))
                                ' The time part is dropped before comparing with Now. An EndDate
                                ' falling on the current day becomes that day's midnight, which is
                                ' earlier than Now, so it is already shown in red.
                                .ForeColor = CType(IIf(CDate(CDate(dtRow("EndDate")).ToShortDateString) < Now, Color.Red, Color.Black), Color)
                            End With
                        Else
                            ' In monthly mode only an exact match with today's day of month turns
                            ' red. MonthlyDay 15 is red on the 15th and black on every other day.
                            lvItem.SubItems.Add("매월 " & dtRow("MonthlyDay") & "일").ForeColor = IIf(dtRow("MonthlyDay") = Now.Day, Color.Red, Color.Black)
                        End If

                        lvItem.SubItems.Add(DF.fnFormatComma(dtRow("Price")))

                        member_address = dtRow("MotherName").ToString
                        ' The slash is added only when both names are non-empty. Mother "A" with
                        ' father "B" gives "A/B", while "" with "B" gives "B".
                        member_address &= IIf(member_address.Length > 0 And dtRow("FatherName").ToString.Length > 0, "/", "") & dtRow("FatherName").ToString
                        lvItem.SubItems.Add(member_address)
                        lvItem.SubItems.Add(dtRow("Teacher").ToString)
                        lvItem.SubItems.Add(dtRow("ClassRoom").ToString)
                        ' vcCurrentListItemKey is set by the action handlers before they reload.
                        ' The row whose MemberIdx and MemberSubjectIdx concatenate to the same
                        ' text is selected again.
                        If dtRow("MemberIdx").ToString & dtRow("MemberSubjectIdx").ToString = lvListItem.vcCurrentListItemKey Then
                            lvItem.Selected = True
                        End If

                    Next

                End If

                .EndUpdate()
                .vcSortByColumnIndex(5)

            End With
        Catch ex As Exception
            ' EndUpdate is repeated here so that a failure during the rebuild does not leave the
            ' list with painting suspended.
            lvListItem.EndUpdate()
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub


    Private Sub frmLoad_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        RaldeLin.mdCommonFunction.fnSetComboMemberSubjectStatus(cboSubjectStatus, True)
        ' Both the status default here and the payday default at 116 must already be set before
        ' the first fetch, because they become stored procedure parameters.
        NControlLibrary3.DF.fnSetComboIdx(cboSubjectStatus, "A")
        RaldeLin.mdCommonFunction.fnSetComboMemberStatusDiv(cboMemberStatusDiv, True)
        RaldeLin.mdCommonFunction.fnSetComboSubject(cboSubject, True)
        RaldeLin.mdCommonFunction.fnSetComboTeacher(cboTeacher, True)
        RaldeLin.mdCommonFunction.fnSetComboClassRoom(cboClass, True)
        RaldeLin.mdCommonFunction.fnSetComboMemberGrade(cboGrade, True)
        NControlLibrary3.DF.fnSetComboDay(cboPayday, True)
        NControlLibrary3.DF.fnSetComboIdx(cboPayday, "0")

        ' Setting the flag only after all combos are filled lets the list load exactly once, with
        ' the defaults in place.
        Me.isFormLoadComplete = True

        Try
            Call lfnUpdateList(Me.lvList)
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Search and Refresh share one handler, so both reload with the current filters.
    ''' </summary>
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click, btnRefresh.Click

        Call lfnUpdateList(Me.lvList)

    End Sub

    Private Sub btmMemberModify_Click(sender As Object, e As System.EventArgs) Handles btmMemberModify.Click

        If lvList.vcValidListSelect(Nothing, "수업") = False Then Return

        Dim dlg As New frmMemberSubjectReg(CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prMemberIdx, CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prIdx1, 0)
        ' The key is saved before the dialog opens. The list is reloaded only when the dialog
        ' returns OK.
        lvList.vcCurrentListItemKey = CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prMemberIdx & CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prIdx1
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call lfnUpdateList(Me.lvList)
        End If

    End Sub

    Private Sub btnMemberEnd_Click(sender As Object, e As System.EventArgs) Handles btnMemberEnd.Click

        If lvList.vcValidListSelect(Nothing, "학생") = False Then Return

        ' The confirmation says every class of the student is ended and the student's status is
        ' changed to ended. A refusal returns before anything is changed.
        If mdCommonFunction.fnMessageBox(CType(12, DF.MessageType), "졸업처리 하시겠습니까?" & Chr(13) & Chr(10) & "모든 수업은 종료되며 학생의 상태도 종료로 변경됩니다.") = False Then Return

        ' Now is passed as the graduation time. The message, the work log entry and the reload
        ' happen only when fnMemberEnd returns True.
        If FUNC_MEMBER.fnMemberEnd(CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prMemberIdx, Now) = True Then
            lvList.vcCurrentListItemKey = CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prMemberIdx & CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prIdx1
            mdCommonFunction.fnShowMsg("학생 졸업:" & CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prMemberName)
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "학생 졸업:" & CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prMemberName)
            Call lfnUpdateList(Me.lvList)
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking a row opens the same payment dialog as the button.
    ''' </summary>
    Private Sub btnSubjectPayment_Click(sender As Object, e As System.EventArgs) Handles btnSubjectPayment.Click, lvList.DoubleClick

        If lvList.vcValidListSelect(Nothing, "학생") = False Then Return


        Dim dlg As New frmMemberSubjectPay(CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prMemberIdx, CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prIdx1)

        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Unlike the modify handler, the key is stored only after OK. This is still before the
            ' reload that uses it.
            lvList.vcCurrentListItemKey = CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prMemberIdx & CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prIdx1
            Call lfnUpdateList(Me.lvList)
        End If

    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        Try

            ' The printout takes the form title as its heading and the current ListView contents
            ' as its data. The columns, order and filtering match what is on screen.
            Dim Print As New NControlLibrary3.DF_LIST_PRINT(Me.Text, "", Now, True, "에듀하이UP", Me.lvList, 20)
            Print.sbPrintDocument()

            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, Me.Text)

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnExcel.Click
        DF.fnExcelOutput(Me.lvList, Me.Text)
        ' The export is logged as a Run entry under the form title, the same way printing is.
        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, Me.Text)
    End Sub

    Private Sub btnSms_Click(sender As System.Object, e As System.EventArgs) Handles btnSms.Click
        ' The current ListView and this form are passed on, so the members in the list as it
        ' stands are the ones offered for SMS.
        mdCommonFunction.fnSendSMSList_ForMember(Me, lvList)

    End Sub
End Class
