' Shows a filterable list of academy members per subject enrollment and runs batch actions on the
' rows the user ticks. fnUpdateList runs a stored procedure with the current filter combos into
' the shared dtDataTable, then rebuilds lvList and stores a CLAS_MEMBER in each row's Tag. The
' edit, payment, attendance, SMS, print and Excel handlers read that Tag or the list itself.
' Loading fills every combo first and only then sets isFormLoadComplete, which fnUpdateList
' requires. The subject checklist's handlers keep the value-0 entry exclusive so the row filter
' can treat it as "all subjects".
Imports NControlLibrary3
Imports NControlLibrary3.DF
Public Class frmMemberList

#Region "전역변수"
    ''' <summary>
    ''' Set from the SET_CFG_JUMINSHOW setting when the form loads.
    ''' </summary>
    Dim blnJuminShowTF As Boolean = False
#End Region

    ''' <summary>
    ''' Queries members with the filter combos, then rebuilds lvList. A row is kept only if a
    ''' checked subject entry matches it. Query errors are reported, and the list is still rebuilt
    ''' from whatever dtDataTable holds.
    ''' </summary>
    Private Sub fnUpdateList(ByVal lvListItem As VistaControls.VistaList)

        'form 로드중엔 실행안함
        If isFormLoadComplete = False Then Exit Sub

        Dim nListidx As Integer = -1

        ' Reused for every row and overwritten at the start of each row's use.
        Dim _Parents As String = ""
        Dim _School As String = ""

        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Cursor = Cursors.WaitCursor
            With Me.cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_SELECT_FOR_MemberList_List"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberStatus", SqlDbType.VarChar).Value = DF.fnComboData(cboMemberStatusDiv)
                    .Add("@SubjectStatus", SqlDbType.VarChar).Value = DF.fnComboData(cboSubjectStatus)
                    .Add("@SubjectIdx", SqlDbType.Int).Value = fnComboData(cboSubject)
                    .Add("@TeacherIdx", SqlDbType.Int).Value = fnComboData(cboTeacher)
                    .Add("@ClassRoomIdx", SqlDbType.Int).Value = fnComboData(cboClassRoom)
                    .Add("@MemberGradeIdx", SqlDbType.Int).Value = fnComboData(cboGrade)

                    .Add("@SchoolDiv", SqlDbType.VarChar).Value = fnComboData(cboSchoolDiv)
                    .Add("@SchoolGrade", SqlDbType.TinyInt).Value = fnComboData(cboSchoolGrade)

                    .Add("@Keyword", SqlDbType.VarChar).Value = txtSearchKeyword.Text
                End With
                ' The shared dtDataTable is cleared before filling, so rows from the previous
                ' search don't accumulate.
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

            ' True when the first checked subject entry has value 0. That entry stands for all
            ' subjects, so every row passes the filter.
            Dim blnSubjectAll As Boolean = False

            If dtDataTable.Rows.Count > 0 Then


                ' CheckedItems is in index order, so the value-0 entry at index 0 wins whenever it
                ' is checked.
                If cboSubject_chk.CheckedItems.Count > 0 Then
                    If cboSubject_chk.CheckedItems.Item(0).value = 0 Then blnSubjectAll = True
                End If

                For Each drMember As DataRow In dtDataTable.Rows

                    ' A row is added once for each checked entry that accepts it. The value-0
                    ' entry is kept exclusive by cboSubject_chk_ItemCheck, so in the all case each
                    ' row is added once.
                    For intItem As Integer = 0 To cboSubject_chk.Items.Count - 1


                        ' Empty branches mean "accept". Either the all entry is checked, or this
                        ' checked entry's value equals the row's SubjectIdx; any other entry skips
                        ' to the next one.
                        If cboSubject_chk.GetItemChecked(intItem) AndAlso (blnSubjectAll <> False) Then

                        ElseIf cboSubject_chk.GetItemChecked(intItem) AndAlso cboSubject_chk.Items(intItem).value = drMember("SubjectIdx") Then

                        Else
                            Continue For
                        End If


                        Dim lvi As ListViewItem = lvListItem.Items.Add(drMember("SchoolID"), CParentImgList_ListView_SubItems.All)
                        lvi.UseItemStyleForSubItems = False
                        lvi.ImageIndex = CParentImgList_ListView_SubItems.All
                        ' The Tag carries the member and this row's MemberSubjectIdx. The modify
                        ' and pay handlers read it back through CLAS_MEMBER.fnTypeCast.
                        lvi.Tag = New CLAS_MEMBER(drMember, CType(drMember("MemberSubjectIdx"), Integer))
                        lvi.SubItems.Add(drMember("MemberName").ToString)
                        ' ColorNumber is stored as one packed ARGB integer, which FromArgb unpacks
                        ' into the status text colour.
                        lvi.SubItems.Add(drMember("StatusText").ToString).ForeColor = Color.FromArgb(CInt(drMember("ColorNumber")))
                        lvi.SubItems.Add(drMember("NickName").ToString)
                        lvi.SubItems.Add(drMember("GradeName").ToString)

                        lvi.SubItems.Add(DF.fnFormatPhoneNumber(drMember("MobileC").ToString, True))
                        lvi.SubItems.Add(DF.fnFormatPhoneNumber(drMember("MobileP").ToString, True))

                        _Parents = drMember("MotherName").ToString
                        ' The slash is added only when both names are present. Mother "Kim" and
                        ' father "Lee" give "Kim/Lee"; with only the father set, the result is
                        ' "Lee".
                        _Parents &= IIf(_Parents.Length > 0 And drMember("FatherName").ToString.Length > 0, "/", "") & drMember("FatherName").ToString
                        lvi.SubItems.Add(_Parents)

                        lvi.SubItems.Add(drMember("SchoolName").ToString & " " & drMember("SchoolDivText").ToString)
                        ' The values are compared as strings, so an empty value or "0" drops the
                        ' part. Grade 3, class 0, number 12 gives "3학년 12번 ".
                        _School = IIf(drMember("SchoolGrade").ToString > "0", drMember("SchoolGrade").ToString & "학년 ", "")
                        _School &= IIf(drMember("SchoolClass").ToString > "0", drMember("SchoolClass").ToString & "반 ", "")
                        _School &= IIf(drMember("SchoolNumber").ToString > "0", drMember("SchoolNumber").ToString & "번 ", "")

                        lvi.SubItems.Add(_School)
                        lvi.SubItems.Add(drMember("Subject").ToString).ForeColor = Color.FromArgb(CInt(drMember("SubjectColor")))
                        lvi.SubItems.Add(drMember("Teacher").ToString)
                        lvi.SubItems.Add(drMember("ClassRoom").ToString)
                        ' A null PayDateTF marks the enrollment as not registered.
                        If drMember("PayDateTF") Is DBNull.Value Then
                            lvi.SubItems.Add("미등록")
                        Else

                            If drMember("PayDateTF") = True Then                                'YES NO
                                ' The end date is cut to midnight before comparing with Now, so it
                                ' turns red on its own day. An EndDate of today at 15:00 becomes
                                ' today 00:00, which is earlier than Now, so it shows red.
                                lvi.SubItems.Add(DF.fnFormatDate(CDate(drMember("EndDate")), CType(1, DF.DateFormat))).ForeColor = IIf(CDate(CDate(drMember("EndDate")).ToShortDateString) < Now, Color.Red, Color.Black)
                            Else
                                ' In monthly mode the cell reads the billing day and turns red
                                ' when that day number equals today's day of month.
                                lvi.SubItems.Add("매월 " & drMember("MonthlyDay") & "일").ForeColor = IIf(drMember("MonthlyDay") = Now.Day, Color.Red, Color.Black)
                            End If
                        End If

                        ' A birthday made only of spaces counts as empty.
                        If drMember("BirthDay").ToString.Replace(" ", "").Length = 0 Then
                            lvi.SubItems.Add("")
                        Else
                            ' The "+" or "-" prefix follows the BrithSunTF flag.
                            lvi.SubItems.Add(IIf(drMember("BrithSunTF") = True, "+", "-") & drMember("BirthDay").ToString)
                        End If

                        lvi.SubItems.Add(drMember("Address1").ToString & " " & drMember("Address2").ToString)

                        lvi.SubItems.Add(drMember("EtcMemo").ToString)
                    Next
                Next

            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            lvListItem.EndUpdate()

            Me.Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' Refreshes the list only for the update kinds that can change member, payment, license,
    ''' subject or enrollment data.
    ''' </summary>
    Public Overrides Sub fnFormUpdate(ByVal intUpdateItem As frmMainMDI.UpdateFlage)
        MyBase.fnFormUpdate(intUpdateItem)
        Select Case intUpdateItem
            Case frmMainMDI.UpdateFlage.Member, frmMainMDI.UpdateFlage.Payment, frmMainMDI.UpdateFlage.License, frmMainMDI.UpdateFlage.Subject, frmMainMDI.UpdateFlage.MemberSubject
                fnUpdateList(lvList)
        End Select
    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Read once at load.
        blnJuminShowTF = My.Settings.SET_CFG_JUMINSHOW

        Call mdCommonFunction.fnSetComboMemberSubjectStatus(Me.cboSubjectStatus, True)
        Call mdCommonFunction.fnSetComboMemberStatusDiv(Me.cboMemberStatusDiv, True)

        Call mdCommonFunction.fnSetComboSubject(Me.cboSubject, True)
        Call mdCommonFunction.fnSetComboTeacher(Me.cboTeacher, True)
        Call mdCommonFunction.fnSetComboClassRoom(Me.cboClassRoom, True)
        Call mdCommonFunction.fnSetComboMemberGrade(Me.cboGrade, True)

        Call mdCommonFunction.fnSetComboSchoolGrade(Me.cboSchoolGrade, True)
        Call mdCommonFunction.fnSetComboSchoolDiv(Me.cboSchoolDiv, True)

        Call mdCommonFunction.fnSetComboSubject_CheckedCombo(cboSubject_chk)
        ' Starts with the first subject entry checked so the first search has a subject filter.
        cboSubject_chk.SetItemChecked(0, True)


        ' Set only after every combo is filled, so fnUpdateList runs once with complete filters.
        isFormLoadComplete = True
        '검색항목 초기화
        Try
            Call fnUpdateList(lvList)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stops the checklist from being closed with nothing checked by re-checking the first entry.
    ''' </summary>
    Private Sub cboSubject_chk_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSubject_chk.DropDownClosed
        If cboSubject_chk.CheckedItems.Count = 0 Then cboSubject_chk.SetItemChecked(0, True)
        ' Only reached if re-checking the first entry still left nothing checked; the text then
        ' prompts for a choice.
        If cboSubject_chk.CheckedItems.Count = 0 Then cboSubject_chk.Text = "수업을 선택해 주세요."
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the state changes, so CheckedItems still lacks the item being
    ''' checked. Unchecking is ignored; checking enforces mutual exclusion.
    ''' </summary>
    Private Sub cboSubject_chk_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles cboSubject_chk.ItemCheck
        If e.NewValue = CheckState.Unchecked Then
            Exit Sub
        End If

        Try
            If cboSubject_chk.CheckedItems.Count > 0 Then
                ' Checking the value-0 entry clears entries 1 onward. Checking any other entry
                ' clears entry 0. The filter in fnUpdateList relies on this.
                If CType(CType(sender, CheckedListBox).Items(e.Index), Object).value = 0 Then
                    For intItem As Integer = 1 To cboSubject_chk.Items.Count - 1
                        If cboSubject_chk.GetItemChecked(intItem) Then cboSubject_chk.SetItemCheckState(intItem, CheckState.Unchecked)
                    Next
                Else
                    If cboSubject_chk.GetItemChecked(0) Then cboSubject_chk.SetItemChecked(0, False)
                End If
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Search and Refresh share this handler and both re-run the query with the current filters.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click, btnRefresh.Click
        Call fnUpdateList(lvList)
    End Sub

    Private Sub btmMemberModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmMemberModify.Click

        ' Needs a selected row, whose Tag supplies the member index for the edit dialog.
        If lvList.vcValidListSelect(ValidListItem.Selected, "학생") = False Then Exit Sub

        Dim frmMemberReg As New frmMemberReg(CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prMemberIdx)
        ' The list is reloaded only when the dialog returns OK; the dialog is disposed either way.
        If frmMemberReg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call fnUpdateList(lvList)
        End If
        frmMemberReg.Dispose()
    End Sub


    Private Sub lvList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvList.DoubleClick
        Call btmMemberModify_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Extends the period of every checked enrollment with the values chosen in the batch payment
    ''' dialog. It counts the rows the procedure reports as changed.
    ''' </summary>
    Private Sub btnPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPay.Click

        If lvList.vcValidListSelect(ValidListItem.Checked, "수업") = False Then Exit Sub

        Dim strMemberName As String = ""

        ' The summary is used as the dialog caption text and in the work log. One to three names
        ' are joined with commas. With 5 checked it reads the first name, then " 외 4명".
        Select Case lvList.CheckedItems.Count
            Case 1
                strMemberName = CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(0).Tag).prMemberName
            Case 2
                strMemberName = CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(0).Tag).prMemberName & "," & CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(1).Tag).prMemberName
            Case 3
                strMemberName = CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(0).Tag).prMemberName & "," & CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(1).Tag).prMemberName & "," & CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(2).Tag).prMemberName
            Case Else
                strMemberName = CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(0).Tag).prMemberName & " 외 " & lvList.CheckedItems.Count - 1 & "명"
        End Select

        Dim frmMemberSubjectPayBach As New frmMemberSubjectPayBach(strMemberName)

        Dim intAffectedRow As Integer = 0
        Dim intSuccessCount As Integer = 0
        If frmMemberSubjectPayBach.ShowDialog = Windows.Forms.DialogResult.OK Then

            Try
                Me.Cursor = Cursors.WaitCursor
                With Me.cmdSQL
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "SP_Member_Subject_UPDATE_FOR_Pay"
                    With .Parameters
                        .Clear()
                        .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                        ' Both index parameters start at 0 and are overwritten for each checked
                        ' row below.
                        .Add("@Memberidx", SqlDbType.Int).Value = 0
                        .Add("@MemberSubjectidx", SqlDbType.Int).Value = 0
                        .Add("@EndDate", SqlDbType.DateTime).Value = frmMemberSubjectPayBach.fnGetPayDate
                        .Add("@MonthModeTF", SqlDbType.Bit).Value = frmMemberSubjectPayBach.fnGetMonthModeTF
                        .Add("@AddMonth", SqlDbType.Int).Value = frmMemberSubjectPayBach.fnGetMonth
                        .Add("@PayDateTF", SqlDbType.Bit).Value = Not frmMemberSubjectPayBach.fnGetPayDayTF
                        .Add("@MonthlyDay", SqlDbType.Int).Value = frmMemberSubjectPayBach.fnGetMonthlyDay

                    End With
                    ' The connection is opened once for the whole batch and closed in Finally,
                    ' even when a row fails.
                    strConn.Open()

                    ' Only the two index values change per row; the dialog values stay fixed for
                    ' the batch.
                    For Each _lvi As ListViewItem In lvList.CheckedItems
                        With cmdSQL
                            .Parameters("@MemberIdx").Value = CLAS_MEMBER.fnTypeCast(_lvi.Tag).prMemberIdx
                            .Parameters("@MemberSubjectidx").Value = CLAS_MEMBER.fnTypeCast(_lvi.Tag).prIdx1
                            ' The scalar result is taken as a changed-row count. Rows returning 0
                            ' or less are not counted.
                            intAffectedRow = .ExecuteScalar
                            If intAffectedRow > 0 Then
                                intSuccessCount += 1
                            End If
                        End With
                    Next
                End With
            Catch ex As Exception
                ' An exception ends the loop. Rows updated before it still count toward
                ' intSuccessCount.
                FUNC_REPORT.fnErrorReport(Me.Text, ex)
            Finally
                Me.Cursor = Cursors.Default : strConn.Close()
            End Try

            If intSuccessCount > 0 Then
                ' The log text records either the month count or the fixed end date, depending on
                ' which mode the dialog returned.
                FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Insert, "학생 수업 기간연장:" & strMemberName & IIf(frmMemberSubjectPayBach.fnGetMonthModeTF = True, frmMemberSubjectPayBach.fnGetMonth & "개월", DF.fnFormatDate(frmMemberSubjectPayBach.fnGetPayDate)))
                mdCommonFunction.fnShowMsg("학생 수업 기간연장", 2)
                Call fnUpdateList(lvList)
            Else
                mdCommonFunction.fnShowMsg("오류가 발생하였습니다.", 2)
            End If
        End If
        frmMemberSubjectPayBach.Dispose()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try

            ' Prints the current lvList contents as they are shown.
            Dim DFLPin = New DF_LIST_PRINT(Me.Text, "", Now, True, "학원관리", lvList, 20)

            DFLPin.sbPrintDocument()

            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 출력")


        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        DF.fnExcelOutput(lvList, Me.Text)
        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub

    Private Sub btnAttend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttend.Click
        ' Needs checked rows. fnMemberAttendList returns the number marked, -1 on cancel, or 0
        ' when none were marked.
        If lvList.vcValidListSelect(ValidListItem.Checked, "학생") = False Then Exit Sub
        Dim intResult As Integer
        intResult = FUNC_MEMBER.fnMemberAttendList(lvList)

        If intResult > 0 Then
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Insert, "학생 출석 체크:" & CStr(intResult) & "명")
            mdCommonFunction.fnShowMsg("학생 출석 체크:" & CStr(intResult) & "명", 2)
        ElseIf intResult = -1 Then
            mdCommonFunction.fnShowMsg("사용자가 취소하였습니다.", 2)
        Else
            mdCommonFunction.fnShowMsg("출석 체크된 학생이 없습니다.", 2)
        End If

    End Sub

    Private Sub btnSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSms.Click
        ' Sends SMS using the rows of lvList.
        mdCommonFunction.fnSendSMSList_ForMember(Me, lvList)
    End Sub

    Private Sub cb_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cb_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
End Class
