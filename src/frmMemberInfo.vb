' Runs a student list and detail screen. fnUpdateList either loads students from the stored
' procedure into the list view or, in list-only mode, finds the next already-loaded row that
' matches the keyword. Picking a row sets the member on UcMemberInfoBase1, and its evMemberChange
' event passes that member on to UcMemberInfoDetail1. The toolbar handlers act on the checked rows
' when there are any and otherwise on the header's member, then reload the list or refresh the
' detail tabs. blnListEventTF is shared by the key and selection handlers so that keyboard
' browsing loads the detail only once per key release.
Imports NControlLibrary3

Public Class frmMemberInfo
    Inherits frm1MdiChildeParent
    ''' <summary>
    ''' While False, lvList_SelectedIndexChanged ignores selection changes; it is set False on
    ''' KeyDown and True again on KeyUp.
    ''' </summary>
    Private blnListEventTF As Boolean = True

    ''' <summary>
    ''' Main MDI window passed to the constructor; btnAttend_Click uses it to refresh the main
    ''' attendance panel.
    ''' </summary>
    Private frmMain As frmMainMDI
    ''' <summary>
    ''' 리스트 업데이트
    ''' </summary>
    Private Sub fnUpdateList(ByVal lvListItem As VistaControls.VistaList)
        ' The combos are still empty during load, so any call before frmLoad_Load sets
        ' isFormLoadComplete does nothing.
        If isFormLoadComplete = False Then
            Exit Sub
        End If

        ' Index of the row to reselect after a reload; it stays -1 when the previously current
        ' member is not in the new result.
        Dim intSelectIndex As Integer = -1

        'chkListOlny
        If chkListOlny.Checked = True Then
            Try
                ' Search starts on the row after the current selection and wraps around, so
                ' pressing Enter again moves to the next match; e.g. with 5 rows and row 4
                ' selected, (4 + 1) Mod 5 = 0 starts again at the top.
                Dim intListSelectedIndex As Integer = 0

                If lvListItem.SelectedItems.Count > 0 Then
                    intListSelectedIndex = (lvListItem.SelectedItems(0).Index + 1) Mod lvListItem.Items.Count
                End If

                ' With MultiSelect off, selecting the matched row drops the previous selection, so
                ' only the hit stays highlighted.
                lvListItem.MultiSelect = False

                For i As Integer = intListSelectedIndex To lvList.Items.Count - 1
                    With lvListItem.Items(i)

                        ' A row matches when the keyword appears in any of the six member fields
                        ' held in its Tag; InStr returns 0 when the text is not found.
                        If InStr(CLAS_MEMBER.fnTypeCast(.Tag).prMemberName, txtSearchKeyword.Text) > 0 Or
                            InStr(CLAS_MEMBER.fnTypeCast(.Tag).prMemberNickName, txtSearchKeyword.Text) > 0 Or
                            InStr(CLAS_MEMBER.fnTypeCast(.Tag).prParentMobile, txtSearchKeyword.Text) > 0 Or
                            InStr(CLAS_MEMBER.fnTypeCast(.Tag).prMemberMobile, txtSearchKeyword.Text) > 0 Or
                            InStr(CLAS_MEMBER.fnTypeCast(.Tag).prSchoolID, txtSearchKeyword.Text) > 0 Or
                            InStr(CLAS_MEMBER.fnTypeCast(.Tag).prParentName, txtSearchKeyword.Text) > 0 Then

                            .Selected = True
                            .EnsureVisible()
                            .Focused = True
                            Exit For
                        End If

                        ' On reaching the last row after starting mid-list, i is set to -1 so that
                        ' Next brings it to 0 for a second pass from the top. intListSelectedIndex
                        ' becomes 0 so that pass ends at the bottom instead of wrapping again. For
                        ' example, starting at row 3 of 5 scans 3, 4, then 0 through 4.
                        If intListSelectedIndex > 0 And i = lvList.Items.Count - 1 Then
                            intListSelectedIndex = 0
                            i = -1
                        End If

                    End With
                Next

                ' Restored in Finally as well, so an exception during the search cannot leave the
                ' list in single-select mode.
                lvListItem.MultiSelect = True
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            Finally
                lvListItem.MultiSelect = True
            End Try


            ' List-only mode never goes to the database.
            Exit Sub
        End If
   

        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Cursor = Cursors.WaitCursor

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_SELECT_For_MemberInfo_List"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberStatus", SqlDbType.VarChar).Value = fnComboData(cboMemberStatusDiv)

                    ' ButtonType2 is 19 only while the search panel is expanded (see
                    ' btnSearchPanelOpenClose_Click), so subject, teacher and keyword filters are
                    ' sent only when the user can see them.
                    If btnSearchPanelOpenClose.ButtonType2 = 19 Then
                        .Add("@SubjectIdx", SqlDbType.Int).Value = fnComboData(cboSubject)
                        .Add("@TeacherIdx", SqlDbType.Int).Value = fnComboData(cboTeacher)
                        .Add("@Keyword", SqlDbType.VarChar).Value = txtSearchKeyword.Text
                    End If
                End With
            End With

            da.SelectCommand = cmdSQL
            ' The table is cleared before Fill so that rows from an earlier search do not pile up;
            ' if Fill fails, the list below is still rebuilt from whatever the table holds.
            dtDataTable.Clear()
            da.Fill(dtDataTable)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Dim dr As DataRow

        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each dr In dtDataTable.Rows
                    Dim lvItem As ListViewItem
                    ' The first column shows SchoolID, and image 0 is the default until the status
                    ' switch below picks another.
                    lvItem = lvListItem.Items.Add(dr.Item("SchoolID"), 0)

                    ' Needed so the ForeColor set on the name sub-item is actually drawn instead
                    ' of the row's style.
                    lvItem.UseItemStyleForSubItems = False
                    lvItem.ImageIndex = 0

                    ' The CLAS_MEMBER in Tag is what the search, the selection handler and the
                    ' bulk actions read the member's fields from.
                    lvItem.Tag = New CLAS_MEMBER(dr, dr.Item("MemberIdx"))
                    ' ColorNumber is read as a packed ARGB integer that colours only the name
                    ' column.
                    lvItem.SubItems.Add(dr.Item("MemberName").ToString()).ForeColor = System.Drawing.Color.FromArgb(dr.Item("ColorNumber"))
                    lvItem.SubItems.Add(dr.Item("NickName").ToString())
                    lvItem.SubItems.Add(dr.Item("GradeName").ToString())

                    ' ManTF picks one of two icon sets: True gives 0, 2, 1 for statuses A, B, C,
                    ' and False gives 4, 6, 5; any other status keeps image 0.
                    If CBool(dr.Item("ManTF")) Then
                        Select Case dr.Item("MemberStatus")
                            Case "A"
                                lvItem.ImageIndex = 0
                            Case "B"
                                lvItem.ImageIndex = 2
                            Case "C"
                                lvItem.ImageIndex = 1
                        End Select
                    Else
                        Select Case dr.Item("MemberStatus")
                            Case "A"
                                lvItem.ImageIndex = 4
                            Case "B"
                                lvItem.ImageIndex = 6
                            Case "C"
                                lvItem.ImageIndex = 5
                        End Select
                    End If

                    ' Remembers the row whose MemberIdx equals the list's stored current key, so
                    ' the user's place survives a reload.
                    If dr.Item("MemberIdx").ToString = lvListItem.vcCurrentListItemKey Then
                        intSelectIndex = lvItem.Index
                    End If
                    lvItem = Nothing
                Next
            End If

            lvListItem.EndUpdate()
            ' Setting vcSelectedIndex after EndUpdate reselects that row, or passes -1 when it is
            ' gone.
            lvListItem.vcSelectedIndex = intSelectIndex

        Catch ex As Exception
            ' EndUpdate is repeated here so that a bad row does not leave the list frozen in
            ' BeginUpdate.
            lvListItem.EndUpdate()
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' 멤버 정보 디테일 업데이트
    ''' </summary>
    Private Sub fnUpdateMemberInfo(ByVal MemberIdx As Integer)
        ' The header raises evMemberChange, which brings the detail tabs along.
        UcMemberInfoBase1.fnGetMemberIdx = MemberIdx

    End Sub

    ''' <summary>
    ''' The header's member changed (from the list or its own search): the detail tabs follow.
    ''' </summary>
    Private Sub UcMemberInfoBase1_evMemberChange(sender As Object, e As EventArgs, intMemberIdx As Integer) Handles UcMemberInfoBase1.evMemberChange
        ' Runs against the member still loaded in the detail control, before it is switched to the
        ' new one, so a pending memo is dealt with for the right student.
        UcMemberInfoDetail1.fnMemoUpdateQuestion()

        UcMemberInfoDetail1.fnGetMemberIdx = intMemberIdx
    End Sub

    ''' <summary>
    ''' The designer's InitializeComponent must run before any control is touched; the main form
    ''' reference is kept for later use.
    ''' </summary>
    Public Sub New(InfrmMain As frmMainMDI)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        frmMain = InfrmMain

    End Sub

    ''' <summary>
    ''' The same memo prompt as on a member change, so closing the window does not silently drop an
    ''' unsaved memo.
    ''' </summary>
    Private Sub frmMemberInfo_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UcMemberInfoDetail1.fnMemoUpdateQuestion()

    End Sub

    ''' <summary>
    ''' Combos are filled and the status filter defaults to "A" before the first load, because
    ''' fnUpdateList reads them as query parameters.
    ''' </summary>
    Private Sub frmLoad_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        fnSetComboMemberStatusDiv(cboMemberStatusDiv, True)
        fnSetComboIdx(cboMemberStatusDiv, "A")
        lvList.ContextMenuStrip = ContextMenuStrip1

        fnSetComboSubject(cboSubject, True)
        fnSetComboTeacher(cboTeacher, True)

        UcMemberInfoDetail1.fnSetVisibleForNormal()

        ' Must be set before the first fnUpdateList call, or that call would return at once.
        isFormLoadComplete = True

        Try
            Call fnUpdateList(lvList)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enter in the keyword box either jumps to the next match (list-only mode) or reloads from the
    ''' database with the keyword.
    ''' </summary>
    Private Sub txtSearchKeyword_KeyEnter() Handles txtSearchKeyword.KeyEnter
        Call fnUpdateList(lvList)
    End Sub

    ''' <summary>
    ''' Toggles ButtonType2 between 18 (collapsed, 48 px high) and 19 (expanded, 176 px);
    ''' fnUpdateList reads 19 to decide whether to send the extra filters.
    ''' </summary>
    Private Sub btnSearchPanelOpenClose_Click(sender As Object, e As System.EventArgs) Handles btnSearchPanelOpenClose.Click
        If btnSearchPanelOpenClose.ButtonType2 = 18 Then
            btnSearchPanelOpenClose.ButtonType2 = 19

            pnlSearch.Size = New Size(208, 176)
        Else
            btnSearchPanelOpenClose.ButtonType2 = 18
            pnlSearch.Size = New Size(208, 48)
        End If

    End Sub

    ''' <summary>
    ''' Wired to btnRefresh: leaves list-only mode and clears the keyword so the reload brings back
    ''' the unfiltered list.
    ''' </summary>
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        chkListOlny.Checked = False

        txtSearchKeyword.Text = ""
        Call fnUpdateList(lvList)
    End Sub

    ''' <summary>
    ''' Wired to btnSearch: reloads with the current filters and keyword left as they are.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        Call fnUpdateList(lvList)
    End Sub

    ''' <summary>
    ''' Index 0 opens the registration form for a new student; after OK, the subject and
    ''' attendance-time dialogs run in turn for the new member, and their results do not change what
    ''' follows.
    ''' </summary>
    Private Sub btnMemberReg_Click(sender As System.Object, e As System.EventArgs) Handles btnMemberReg.Click
        Dim frm As New frmMemberReg(0)

        If frm.ShowDialog() = DialogResult.OK Then
            Dim frmMemberSubjectReg As New frmMemberSubjectReg(frm.fnMemberIdx, 0, 0)
            Dim frmMemberAttendTime As New frmMemberAttendTime(frm.fnMemberIdx)

            If frmMemberSubjectReg.ShowDialog = DialogResult.OK Then
            End If

            If frmMemberAttendTime.ShowDialog = DialogResult.OK Then
            End If

            Call fnUpdateList(lvList)
            ' Moves the header and detail tabs onto the newly registered student.
            Call fnUpdateMemberInfo(frm.fnMemberIdx)
        End If
    End Sub


    ''' <summary>
    ''' Also handles double-clicking a list row; the edit works on the header's member, which the
    ''' selection handler has just set.
    ''' </summary>
    Private Sub btmMemberModify_Click(sender As System.Object, e As System.EventArgs) Handles btmMemberModify.Click, lvList.DoubleClick
        If UcMemberInfoBase1.fnGetMemberIdx <= 0 Then
            fnMessageBox(11, "학생을 선택(색반전)하세요.")
            Exit Sub
        End If

        Dim frm As New frmMemberReg(UcMemberInfoBase1.fnGetMemberIdx)

        If frm.ShowDialog() = DialogResult.OK Then
            Call fnUpdateList(lvList)
        End If
    End Sub

    Private Sub btnAttriCheckAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAttriCheckAdd.Click
        If UcMemberInfoBase1.fnGetMemberIdx <= 0 Then
            fnMessageBox(11, "학생을 선택(색반전)하세요.")
            Exit Sub
        End If

        Try
            Dim frmWmTestSelect As New frmWmTestSelect(UcMemberInfoBase1.fnGetMemberIdx)
            frmWmTestSelect.ShowDialog()
            ' The detail tabs are refreshed whatever the test dialog returned.
            UcMemberInfoDetail1.fnUpdateAll(UcMemberInfoBase1.fnGetMemberIdx)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub btnMemberEnd_Click(sender As System.Object, e As System.EventArgs) Handles btnMemberEnd.Click
        ' Checked rows take priority over the highlighted member. The prompt names the first
        ' checked student plus the rest, e.g. 3 checked rows give the first name and "2" others.
        If lvList.CheckedItems.Count > 0 Then
            If Not fnMessageBox(12, "체크된 " & lvList.CheckedItems(0).SubItems(1).Text & "학생 외" & lvList.CheckedItems.Count - 1 & "명을 졸업처리 하시겠습니까?" & Chr(13) + Chr(10) & "모든 수업은 종료되며 학생의 상태도 종료로 변경됩니다.") Then Exit Sub
            Try
                For Each lvItem As ListViewItem In lvList.CheckedItems
                    If fnMemberEnd(CLAS_MEMBER.fnTypeCast(lvItem.Tag).prMemberIdx, Now) = True Then
                        fnShowMsg("학생 졸업:" & CLAS_MEMBER.fnTypeCast(lvItem.Tag).prMemberName)
                        fnAddWorking(Me.Text, WorkingLogDiv.Update, "학생 졸업:" & CLAS_MEMBER.fnTypeCast(lvItem.Tag).prMemberName)
                    End If
                Next
                ' The list is reloaded once after the whole batch rather than per student.
                fnUpdateList(lvList)
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            Finally

            End Try
        Else
            If UcMemberInfoBase1.fnGetMemberIdx <= 0 Then
                fnMessageBox(11, "학생을 선택(색반전 또는 체크)하세요.")
                Exit Sub
            End If

            If Not fnMessageBox(12, UcMemberInfoBase1.txtMemberName.Text & "학생을 졸업처리 하시겠습니까?" & Chr(13) + Chr(10) & "모든 수업은 종료되며 학생의 상태도 종료로 변경됩니다.") Then Exit Sub
            Try

                If fnMemberEnd(UcMemberInfoBase1.fnGetMemberIdx, Now) = True Then
                    fnShowMsg("학생 졸업:" & UcMemberInfoBase1.txtMemberName.Text)
                    fnAddWorking(Me.Text, WorkingLogDiv.Update, "학생 졸업:" & UcMemberInfoBase1.txtMemberName.Text)
                    ' In the single-student path, only the header is reloaded, so the detail shows
                    ' the new status without rebuilding the list.
                    fnUpdateMemberInfo(UcMemberInfoBase1.fnGetMemberIdx)
                End If
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            Finally

            End Try
        End If
    End Sub

    Private Sub btnMemberDel_Click(sender As System.Object, e As System.EventArgs) Handles btnMemberDel.Click
        If lvList.CheckedItems.Count > 0 Then
            ' Same checked-first pattern as graduation; rows whose delete returns False are
            ' skipped without a message.
            If Not fnMessageBox(12, "체크된 " & lvList.CheckedItems(0).SubItems(1).Text & "학생 외" & lvList.CheckedItems.Count - 1 & "명을 삭제 하시겠습니까?" & Chr(13) + Chr(10) & "재원상태의 학생은 졸업(미등록)처리 후 삭제하세요.") Then Exit Sub
            Try
                For Each lvItem As ListViewItem In lvList.CheckedItems
                    If fnMemberDelete(CLAS_MEMBER.fnTypeCast(lvItem.Tag).prMemberIdx) = True Then
                        fnShowMsg("학생 삭제:" & CLAS_MEMBER.fnTypeCast(lvItem.Tag).prMemberName)
                        fnAddWorking(Me.Text, WorkingLogDiv.Update, "학생 삭제:" & CLAS_MEMBER.fnTypeCast(lvItem.Tag).prMemberName)
                    End If

                Next
                fnUpdateList(lvList)
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            Finally
            End Try
        Else
            If UcMemberInfoBase1.fnGetMemberIdx <= 0 Then
                fnMessageBox(11, "학생을 선택(색반전 또는 체크)하세요.")
                Exit Sub
            End If

            If Not fnMessageBox(12, UcMemberInfoBase1.txtMemberName.Text & "학생을 삭제 하시겠습니까?" & Chr(13) + Chr(10) & "재원상태의 학생은 졸업(미등록)처리 후 삭제하세요.") Then Exit Sub


            Try
                If fnMemberDelete(UcMemberInfoBase1.fnGetMemberIdx) = True Then
                    fnShowMsg("학생 삭제:" & UcMemberInfoBase1.txtMemberName.Text)
                    fnAddWorking(Me.Text, WorkingLogDiv.Update, "학생 삭제:" & UcMemberInfoBase1.txtMemberName.Text)
                    fnUpdateList(lvList)
                    ' Member 0 empties the header and detail after the deleted student is gone
                    ' from the list.
                    fnUpdateMemberInfo(0)
                Else
                    ' A False result is taken to mean the student is still enrolled, and the user
                    ' is told to graduate them first.
                    fnMessageBox(10, "재원상태의 학생은 삭제할 수 없습니다. 졸업(미등록)처리 후 삭제하세요.")
                End If
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            Finally
            End Try
        End If

    End Sub

    Private Sub btnAttend_Click(sender As System.Object, e As System.EventArgs) Handles btnAttend.Click
        ' Bulk attendance needs at least two checked rows. fnMemberAttendList returns the number
        ' marked, -1 on cancel, or 0 when none were marked. With exactly one checked row, the
        ' single path below is used, and it works from the selection.
        If lvList.CheckedItems.Count > 1 Then
            Dim intDataChk As Integer

            intDataChk = fnMemberAttendList(lvList)
            If intDataChk > 0 Then
                fnAddWorking(Me.Text, WorkingLogDiv.Insert, "학생 출석 체크:" & intDataChk & "명")
                fnShowMsg("학생 출석 체크:" & intDataChk & "명", 2)
            ElseIf intDataChk = -1 Then
                fnShowMsg("사용자가 취소하였습니다.", 2)
            Else
                fnShowMsg("출석 체크된 학생이 없습니다.", 2)
            End If
        Else
            If lvList.SelectedItems.Count = 0 Then
                fnMessageBox(11, "학생을 선택(색반전 또는 체크)하세요.")
                Exit Sub
            End If

            Dim frm As New frmMemberAttendCheck(CLAS_MEMBER.fnTypeCast(lvList).prMemberIdx, CLAS_MEMBER.fnTypeCast(lvList).prIdx1)

            If frm.ShowDialog = DialogResult.OK Then
                ' Refreshes the attendance panel on the main window so it shows the check just
                ' recorded.
                frmMain.UcMdiAttendListPanel1.fnUpdateList_MemberAttend("")
                fnUpdateList(lvList)
            End If
        End If


    End Sub

    Private Sub btnPay_Click(sender As System.Object, e As System.EventArgs) Handles btnPay.Click
        ' With nothing checked, payment goes to the header's member; otherwise a payment dialog
        ' opens for each checked student in list order.
        If lvList.CheckedItems.Count = 0 Then
            If UcMemberInfoBase1.fnGetMemberIdx = 0 Then
                fnMessageBox(11, "학생을 선택(색반전) 또는 체크 하세요.")
                Exit Sub
            End If

            Dim frmMemberPay As New frmMemberPay(UcMemberInfoBase1.fnGetMemberIdx)

            If frmMemberPay.ShowDialog = DialogResult.OK Then
                UcMemberInfoDetail1.fnUpdateAll(UcMemberInfoBase1.fnGetMemberIdx)
            End If
        Else
            Dim i As Integer = 0
            For Each lvItem As ListViewItem In lvList.CheckedItems
                Dim frmMemberPay As New frmMemberPay(CLAS_MEMBER.fnTypeCast(lvItem.Tag).prMemberIdx)

                ' Cancelling any dialog except the last one asks whether to stop the rest; e.g.
                ' with 3 checked rows, cancelling the first or second asks, but cancelling the
                ' third simply ends the loop.
                If frmMemberPay.ShowDialog <> DialogResult.OK Then
                    If i < lvList.CheckedItems.Count - 1 Then
                        If fnMessageBox(12, "모두 취소 하시겠습니까?") Then
                            Exit Sub
                        End If
                    End If
                End If
                i += 1
            Next
        End If

    End Sub

    Private Sub btnSubjectReg_Click(sender As Object, e As EventArgs) Handles btnSubjectReg.Click
        If lvList.CheckedItems.Count = 0 Then

            ' Single-student flow: subject registration, then payment, then attendance time for
            ' the subject just created. The detail is refreshed after registration and again at
            ' the end.
            If UcMemberInfoBase1.fnGetMemberIdx = 0 Then
                fnMessageBox(11, "학생을 선택(색반전) 또는 체크 하세요.")
                Exit Sub
            End If

            Dim frmMemberSubjectReg As New frmMemberSubjectReg(UcMemberInfoBase1.fnGetMemberIdx, 0, 0)

            If frmMemberSubjectReg.ShowDialog() = DialogResult.OK Then
                UcMemberInfoDetail1.fnUpdateAll(UcMemberInfoBase1.fnGetMemberIdx)

                Dim frmMemberPay As New frmMemberPay(UcMemberInfoBase1.fnGetMemberIdx)

                If frmMemberPay.ShowDialog() = DialogResult.OK Then

                End If

                Dim frmMemberAttendTime As New frmMemberAttendTime(UcMemberInfoBase1.fnGetMemberIdx, frmMemberSubjectReg.fnGetMemberSubjectIdx)

                If frmMemberAttendTime.ShowDialog() = DialogResult.OK Then

                End If

                UcMemberInfoDetail1.fnUpdateAll(UcMemberInfoBase1.fnGetMemberIdx)
            End If
        Else
            ' When one row is checked but a different one is highlighted, the user is only warned;
            ' registration still goes to the checked student.
            If lvList.CheckedItems.Count = 1 And lvList.SelectedItems.Count > 0 Then
                If CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(0).Tag).prMemberIdx <> CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prMemberIdx Then
                    fnMessageBox(10, "선택된 학생(" & CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prMemberName & ")과 체크된 학생(" & CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(0).Tag).prMemberName & ")이 다릅니다." & Chr(13) + Chr(10) & "입력시 학생을 확인하세요.")
                End If
            End If

            If lvList.CheckedItems.Count > 1 Then
                If Not fnMessageBox(12, "체크된 " & CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(0).Tag).prMemberName & " 학생 외 " & fnFormatComma(lvList.CheckedItems.Count) - 1 & "명의 학생에게 동일한 수업을 일괄 등록하시겠습니까?" & Chr(13) + Chr(10) & Chr(13) + Chr(10) & "(한명에게만 등록할 경우 체크를 해지 후 다시 등록 하세요.)") Then Exit Sub
            End If

            Dim intProcCount As Integer = 0
            Dim intFailCount As Integer = 0

            ' The dialog opens for the first checked student, and its third argument is the number
            ' of other checked rows.
            Dim frmMemberSubjectReg As New frmMemberSubjectReg(CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(0).Tag).prMemberIdx, 0, lvList.CheckedItems.Count - 1)

            If frmMemberSubjectReg.ShowDialog() = DialogResult.OK Then

                If lvList.CheckedItems.Count > 1 Then
                    ' Every checked student, including the first, is registered with the values
                    ' entered in the dialog, and successes are counted.
                    For Each lvItem As ListViewItem In lvList.CheckedItems
                        If fnMember_SubjectReg(CLAS_MEMBER.fnTypeCast(lvItem.Tag).prMemberIdx, frmMemberSubjectReg.fnGetPrice, frmMemberSubjectReg.fnGetRegDate, frmMemberSubjectReg.fnGetPayDate, frmMemberSubjectReg.fnGetEtcMemo, frmMemberSubjectReg.fnGetSubjectStatus, frmMemberSubjectReg.fnGetClass, frmMemberSubjectReg.fnGetTeacher, frmMemberSubjectReg.fnGetSubjectIdx) = True Then
                            intProcCount += 1
                        Else
                            intFailCount += 1
                        End If
                    Next
                Else
                    ' A single checked student is counted as one processed.
                    intProcCount = 1
                End If

                ' Zero successes across the batch is reported as the subject already being
                ' registered for everyone.
                If intProcCount > 0 Then
                    DF.fnShowMsg(0)
                    fnAddWorking(Me.Text, 3, "수업등록:" & lvList.CheckedItems(0).SubItems(1).Text & "외 총 " & intProcCount & "명 등록")
                    UcMemberInfoDetail1.fnUpdateAll(UcMemberInfoBase1.fnGetMemberIdx)
                Else
                    fnMessageBox(11, "모든 학생에게 이미 등록된 수업입니다.")
                End If
            End If
        End If

    End Sub

    Private Sub btnCounsel_Click(sender As System.Object, e As System.EventArgs) Handles btnCounsel.Click
        If UcMemberInfoBase1.fnGetMemberIdx = 0 Then
            fnMessageBox(11, "학생을 선택(색반전)하세요.")
            Exit Sub
        End If

        Dim frmMemberCounselReg As New frmMemberCounselReg(UcMemberInfoBase1.fnGetMemberIdx, 0)

        If frmMemberCounselReg.ShowDialog = DialogResult.OK Then
            UcMemberInfoDetail1.fnUpdateAll(UcMemberInfoBase1.fnGetMemberIdx)
        End If
    End Sub

    Private Sub btnPoint_Click(sender As System.Object, e As System.EventArgs) Handles btnPoint.Click
        If UcMemberInfoBase1.fnGetMemberIdx = 0 Then
            fnMessageBox(11, "학생을 선택(색반전)하세요.")
            Exit Sub
        End If

        Dim frm As New frmMemberPointReg(UcMemberInfoBase1.fnGetMemberIdx, 0)

        If frm.ShowDialog = DialogResult.OK Then
            UcMemberInfoDetail1.fnUpdateAll(UcMemberInfoBase1.fnGetMemberIdx)
        End If
    End Sub

    Private Sub btnSms_Click(sender As System.Object, e As System.EventArgs) Handles btnSms.Click
        ' Hands the whole list to the SMS routine, which picks the recipients from it.
        fnSendSMSList_ForMember(Me, Me.lvList)
    End Sub

    Private Sub btnPhoto_Click(sender As Object, e As EventArgs) Handles btnPhoto.Click
        UcMemberInfoBase1.fnSetChangePhoto()
    End Sub

    Private Sub lvList_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lvList.KeyDown
        blnListEventTF = False
    End Sub

    ''' <summary>
    ''' Arrow and paging keys changed the selection while KeyDown had blocked the handler, so it
    ''' runs once here for the row the user stopped on; e is passed as Nothing because the handler
    ''' does not read it.
    ''' </summary>
    Private Sub lvList_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lvList.KeyUp
        blnListEventTF = True

        '이중 리스트 클릭 방지
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Home Or e.KeyCode = Keys.End Then
            lvList_SelectedIndexChanged(sender, Nothing)
        End If
    End Sub

    Private Sub lvList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvList.SelectedIndexChanged
        If blnListEventTF = False Then Exit Sub

        ' An empty selection clears the stored key, so the next reload has no row to restore.
        If CType(sender, System.Windows.Forms.ListView).SelectedItems.Count = 0 Then
            CType(sender, VistaControls.VistaList).vcCurrentListItemKey = ""
            Exit Sub
        End If

        ' The key is stored before the member is loaded, so fnUpdateList can find the same row
        ' again after a reload.
        CType(sender, VistaControls.VistaList).vcCurrentListItemKey = CType(CType(sender, VistaControls.VistaList).SelectedItems(0).Tag, CLAS_MEMBER).prIdx1.ToString
        Call fnUpdateMemberInfo(CType(CType(sender, VistaControls.VistaList).SelectedItems(0).Tag, CLAS_MEMBER).prMemberIdx)
    End Sub


    Private Sub btnMnuSelectAll_Click(sender As Object, e As EventArgs) Handles btnMnuSelectAll.Click
        lvList.fnSelectAll()
    End Sub

    Private Sub btnMnuSelectUnAll_Click(sender As Object, e As EventArgs) Handles btnMnuSelectUnAll.Click
        lvList.fnSelectAllCancel()
    End Sub

    Private Sub btnMnuSelectReverse_Click(sender As Object, e As EventArgs) Handles btnMnuSelectReverse.Click
        lvList.fnSelectInvert()
    End Sub

    ''' <summary>
    ''' The header line shows the checked count only while checkboxes are on. The column items show
    ''' as checked when their column's width is above 0, because a hidden column is one with width
    ''' 0.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        If lvList.CheckBoxes = True Then
            MenuItemTop.Text = "전체: " & fnFormatComma(lvList.Items.Count) & "건, 선택: " & fnFormatComma(lvList.CheckedItems.Count) & "건"
        Else
            MenuItemTop.Text = "전체: " & fnFormatComma(lvList.Items.Count) & "건"
        End If

        btnMnuColumnName.Checked = ColumnHeader2.Width > 0
        btnMnuColumnNickName.Checked = ColumnHeader3.Width > 0
        btnMnuColumnGrade.Checked = ColumnHeader4.Width > 0
    End Sub

    Private Sub btnMnuColName_Click(sender As Object, e As EventArgs) Handles btnMnuColumnName.Click
        ' The item's Checked state shows the current width, so an unchecked item means the column
        ' is hidden and clicking it restores 80 px; otherwise the click hides it.
        If btnMnuColumnName.Checked = False Then
            ColumnHeader2.Width = 80
        Else
            ColumnHeader2.Width = 0
        End If
    End Sub

    Private Sub btnMnuColumnNickName_Click(sender As Object, e As EventArgs) Handles btnMnuColumnNickName.Click
        ' Same toggle for the nickname column, which reopens at 100 px.
        If btnMnuColumnNickName.Checked = False Then
            ColumnHeader3.Width = 100
        Else
            ColumnHeader3.Width = 0
        End If
    End Sub

    Private Sub btnMnuColumnGrade_Click(sender As Object, e As EventArgs) Handles btnMnuColumnGrade.Click
        ' Same toggle for the grade column, which reopens at 100 px.
        If btnMnuColumnGrade.Checked = False Then
            ColumnHeader4.Width = 100
        Else
            ColumnHeader4.Width = 0
        End If
    End Sub
End Class
