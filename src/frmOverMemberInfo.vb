' Member list form that loads members from a stored procedure into a list, shows the selected
' member in two detail controls, and runs member actions (edit, graduate, delete, payment, class
' registration, counselling) from toolbar and context-menu buttons. fnUpdateList either searches
' forward inside the already loaded items (when chkListOlny is checked) or re-queries the server
' and rebuilds the list, restoring the previous selection through the list's vcCurrentListItemKey.
' Selection changes feed fnUpdateMemberInfo, which pushes one member index into both detail
' controls. Most actions read that index back from UcMemberInfoBase1.fnGetMemberIdx, and act on
' all checked rows instead when any rows are checked.
Option Explicit On

Public Class frmOverMemberInfo
    Inherits frm1MdiChildeParent

#Region " Member Variable "
    ''' <summary>
    ''' Keyboard navigation sets this to False on KeyDown and back to True on KeyUp, so holding an
    ''' arrow key does not reload the detail panels for every row passed.
    ''' </summary>
    Private blnListEventTF As Boolean = True '<--- FALSE일 경우 리스트 선택변경 이벤트 무효
#End Region

    ''' <summary>
    ''' Rebuilds or searches lvListItem, and does nothing until the Load handler has set
    ''' isFormLoadComplete.
    ''' </summary>
    Private Sub fnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        If Me.isFormLoadComplete = False Then Exit Sub

        ' Index of the row whose key matches the remembered selection after a reload; it stays -1
        ' when no row matches.
        Dim intSelectCurrentIndex As Integer = -1

        ' Local mode never queries the server. It moves the selection to the next matching row
        ' after the current one, so pressing Enter again steps through the matches.
        If chkListOlny.Checked = True Then
            '리스트 140건에서 선택된 계정번호 다음부터 클라이언트에서 빠르게 찾을 경우
            Dim intIdx As Integer = 0
            Dim i As Integer
            Try
                intIdx = 0
                If lvListItem.SelectedItems.Count > 0 Then
                    intIdx = lvListItem.SelectedItems(0).Index + 1
                    ' Starting past the last row wraps to the top, e.g. with 140 rows and row 139
                    ' selected the scan begins at 0.
                    If intIdx >= lvListItem.Items.Count Then intIdx = 0
                Else
                End If
                ' MultiSelect is turned off so that setting Selected on the match replaces the old
                ' selection; the Finally block restores it even when an error is raised.
                lvListItem.MultiSelect = False
                For i = intIdx To lvList.Items.Count - 1
                    With lvListItem.Items(i)
                        ' A row matches when the keyword occurs anywhere in any of the six member
                        ' fields held in the item's Tag. Because Or is used rather than OrElse,
                        ' every field is tested even after one matches.
                        If InStr(CLAS_MEMBER.fnTypeCast(.Tag).prMemberName, txtSearchKeyword.Text) > 0 Or _
                            InStr(CLAS_MEMBER.fnTypeCast(.Tag).prMemberNickName, txtSearchKeyword.Text) > 0 Or _
                            InStr(CLAS_MEMBER.fnTypeCast(.Tag).prParentMobile, txtSearchKeyword.Text) > 0 Or _
                            InStr(CLAS_MEMBER.fnTypeCast(.Tag).prMemberMobile, txtSearchKeyword.Text) > 0 Or _
                            InStr(CLAS_MEMBER.fnTypeCast(.Tag).prSchoolID, txtSearchKeyword.Text) > 0 Or _
                            InStr(CLAS_MEMBER.fnTypeCast(.Tag).prParentName, txtSearchKeyword.Text) > 0 Then

                            .Selected = True
                            .EnsureVisible()
                            .Focused = True
                            Exit For

                        Else
                            ' When the scan started mid-list and reaches the end without a match,
                            ' i is set to -1 so that Next brings it to 0 and the list is scanned
                            ' again from the top. intIdx becomes 0, so this wrap happens only
                            ' once. Example: start at 51, no match through 139, rescan from 0.
                            If intIdx > 0 And i = lvList.Items.Count - 1 Then
                                intIdx = 0
                                i = -1
                            End If

                        End If
                    End With
                Next
            Catch ex As Exception
                FUNC_REPORT.fnErrorReport(Me.Text, ex)
            Finally
                lvListItem.MultiSelect = True
            End Try

            ' Local search ends here so that the server query below is skipped.
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Cursor = Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            ' The procedure is filtered by company key, by the status chosen in cboMemberStatusDiv
            ' and by the keyword text.
            cmdSQL.CommandText = "SP_UP_Member_SELECT_FOR_OverMemberInfo_List"

            Dim cmdParams = cmdSQL.Parameters
            cmdParams.Clear()

            cmdParams.Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
            cmdParams.Add("@MemberStatus", SqlDbType.VarChar).Value = NControlLibrary3.DF.fnComboData(Me.cboMemberStatusDiv)
            cmdParams.Add("@Keyword", SqlDbType.VarChar).Value = txtSearchKeyword.Text
            '
            da.SelectCommand = Me.cmdSQL
            ' The shared table is cleared before Fill so that rows from the previous search do not
            ' pile up. If the query fails, the error is reported and the list below is still
            ' rebuilt from whatever the table holds.
            dtDataTable.Clear()
            da.Fill(dtDataTable)
        Catch Ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, Ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            ' Each row becomes one item: SchoolID is the item text, then the name, nickname and
            ' grade columns, with a CLAS_MEMBER built from the row stored in Tag. Later handlers
            ' read members back from that Tag.
            If dtDataTable.Rows.Count > 0 Then
                For Each row As System.Data.DataRow In dtDataTable.Rows
                    Dim objListItem As ListViewItem = lvListItem.Items.Add(CType(row("SchoolID"), String), 0)
                    ' Without this the per-subitem ForeColor set on the name column would be
                    ' ignored in favour of the item's style.
                    objListItem.UseItemStyleForSubItems = False
                    Dim objClass As New CLAS_MEMBER(row, CType(row("MemberIdx"), Integer))
                    objListItem.ImageIndex = 0

                    objListItem.Tag = objClass
                    ' ColorNumber is read as a packed ARGB integer, so each member name can carry
                    ' its own colour.
                    objListItem.SubItems.Add(row("MemberName").ToString).ForeColor = Color.FromArgb(CType(row("ColorNumber"), Integer))
                    objListItem.SubItems.Add(row("NickName").ToString)
                    objListItem.SubItems.Add(row("GradeName").ToString)
                    ' Status picks the icon: A uses image 0, B uses 2 and C uses 1. Any other
                    ' status keeps image 0.
                    Select Case row("MemberStatus")
                        Case "A"
                            objListItem.ImageIndex = 0
                        Case "B"
                            objListItem.ImageIndex = 2
                        Case "C"
                            objListItem.ImageIndex = 1
                    End Select
                    ' The MemberIdx text is compared with the key remembered on the last
                    ' selection, so the same member stays selected after a refresh.
                    If row("MemberIdx").ToString = lvListItem.vcCurrentListItemKey Then
                        intSelectCurrentIndex = objListItem.Index
                    End If
                Next
            End If

            ' EndUpdate must balance BeginUpdate. The Catch calls it too, so a failing row never
            ' leaves the list frozen.
            lvListItem.EndUpdate()
            lvListItem.vcSelectedIndex = intSelectCurrentIndex
        Catch Ex As Exception
            lvListItem.EndUpdate()
            FUNC_REPORT.fnErrorReport(Me.Text, Ex)
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#Region " Module Level Procedure "

    ''' <summary>
    ''' Order matters: the memo prompt runs while the detail control still shows the previous
    ''' member, and only then are both controls switched to MemberIdx. Passing 0 is used after a
    ''' delete.
    ''' </summary>
    Private Sub fnUpdateMemberInfo(ByVal MemberIdx As Integer)
        '이전 학생의 상세정보의 메모변경 사항 업데이트
        Me.UcMemberInfoDetail1.fnMemoUpdateQuestion()
        '정보 변경
        Me.UcMemberInfoBase1.fnGetMemberIdx = MemberIdx
        Me.UcMemberInfoDetail1.fnGetMemberIdx = MemberIdx
    End Sub
#End Region

#Region " Forms Event Procedure "
    ''' <summary>
    ''' Gives the user the same chance to save a pending memo change when the form closes as when
    ''' the selection changes.
    ''' </summary>
    Private Sub frmMemberInfo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '이전 학생의 상세정보의 메모변경 사항 업데이트
        Me.UcMemberInfoDetail1.fnMemoUpdateQuestion()
    End Sub
    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        '리스트 관련
        mdCommonFunction.fnSetComboMemberStatusDiv(Me.cboMemberStatusDiv, True)
        ' The status combo is filled and set to C before the first query, because fnUpdateList
        ' reads its value as the @MemberStatus filter.
        NControlLibrary3.DF.fnSetComboIdx(Me.cboMemberStatusDiv, "C")
        Me.lvList.ContextMenuStrip = Me.ContextMenuStrip1

        mdCommonFunction.fnSetComboSubject(Me.cboSubject, True)
        mdCommonFunction.fnSetComboTeacher(Me.cboTeacher, True)

        ' This must be set before fnUpdateList, which exits at once while it is False.
        Me.isFormLoadComplete = True
        Try
            fnUpdateList(Me.lvList)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
            Exit Sub
        End Try


    End Sub
#End Region

#Region " Controls Event Procedure "
    '리스트 헤더
    Private Sub txtSearchKeyword_KeyEnter() Handles txtSearchKeyword.KeyEnter
        ' Enter in the keyword box either runs the local step search or re-queries, depending on
        ' chkListOlny.
        fnUpdateList(Me.lvList)
    End Sub
    ''' <summary>
    ''' Suppresses selection-change handling while a key is held down.
    ''' </summary>
    Private Sub lvList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvList.KeyDown
        '배경화면에서 메시지가 계속 출력 되더라도 리스트 선택변경 이벤트 무효
        blnListEventTF = False
    End Sub
    Private Sub lvList_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvList.KeyUp
        '리스트 선택 변경
        '키 입력시 마지막 변경 후 처리
        blnListEventTF = True
        ' After a navigation key is released, the selection handler runs once for the row finally
        ' reached. It is passed Nothing because it never reads e.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Home Or e.KeyCode = Keys.End Then
            lvList_SelectedIndexChanged(sender, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Remembers the selected member's key on the list for later reloads, then loads that member
    ''' into the detail controls. While blnListEventTF is False it does nothing.
    ''' </summary>
    Private Sub lvList_SelectedIndexChanged(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) Handles lvList.SelectedIndexChanged
        '리스트 선택 변경시 모든 학생정보 새로 업데이트
        '키 입력시 마지막 변경 후 처리
        If blnListEventTF = False Then Exit Sub

        ' With no selection only the remembered key is cleared; the detail controls keep showing
        ' the last member.
        If CType(sender, ListView).SelectedItems.Count = 0 Then
            CType(sender, NControlLibrary3.VistaControls.VistaList).vcCurrentListItemKey = ""
        Else
            CType(sender, NControlLibrary3.VistaControls.VistaList).vcCurrentListItemKey = CType(CType(sender, NControlLibrary3.VistaControls.VistaList).SelectedItems(0).Tag, CLAS_MEMBER).prIdx1.ToString
            fnUpdateMemberInfo(CType(CType(sender, NControlLibrary3.VistaControls.VistaList).SelectedItems(0).Tag, CLAS_MEMBER).prMemberIdx)
        End If
    End Sub

    Private Sub btnSearchPanelOpenClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchPanelOpenClose.Click
        ' The button type toggles between two values. The panel width stays 208 while its height
        ' switches between 176 (open) and 48 (closed).
        If Me.btnSearchPanelOpenClose.ButtonType2 = CType(18, NControlLibrary3.NControlMiniButton.ButonTypeText) Then '아래화살표
            '검색 패널 닫혀있으므로(위화살표표시) 패널을 오픈 후 위화살표 아이콘으로 변환
            Me.btnSearchPanelOpenClose.ButtonType2 = CType(19, NControlLibrary3.NControlMiniButton.ButonTypeText)
            Me.pnlSearch.Size = New System.Drawing.Size(208, 176)
        Else
            Me.btnSearchPanelOpenClose.ButtonType2 = CType(18, NControlLibrary3.NControlMiniButton.ButonTypeText)
            Me.pnlSearch.Size = New System.Drawing.Size(208, 48)
            '아래화살표 아이콘으로 변환
        End If
    End Sub
    ''' <summary>
    ''' Leaves local-search mode and empties the keyword before reloading, so the server query runs
    ''' with only the status filter.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        '리스트내 검색 초기화
        Me.chkListOlny.Checked = False
        Me.txtSearchKeyword.Text = ""
        fnUpdateList(Me.lvList)
    End Sub

    '메뉴 버튼
    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Reloads with the current keyword and mode, so with chkListOlny checked this steps
        ' through the local matches instead of querying.
        fnUpdateList(Me.lvList)
    End Sub

    '멤버영역 관련
    Private Sub btnMemberReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' An index of 0 opens the member dialog for a new member. Its fnMemberIdx feeds the
        ' follow-up dialogs.
        Dim fMemberReg As New frmMemberReg(0)
        If fMemberReg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim fSubjectReg As New frmMemberSubjectReg(fMemberReg.fnMemberIdx, 0, 0)
            Dim fAttendTimeReg As New frmMemberAttendTime(fMemberReg.fnMemberIdx)
            ' The class and attendance-time dialogs are shown one after the other whatever their
            ' results. The list and detail controls are then refreshed for the new member.
            If fSubjectReg.ShowDialog = Windows.Forms.DialogResult.OK Then
            End If
            If fAttendTimeReg.ShowDialog = Windows.Forms.DialogResult.OK Then
            End If
            fnUpdateList(Me.lvList)
            fnUpdateMemberInfo(fMemberReg.fnMemberIdx)
        End If
    End Sub
    ''' <summary>
    ''' Also runs on a double-click in the list. It edits the member shown in the detail controls,
    ''' not the checked rows, and reloads the list only when the dialog returns OK.
    ''' </summary>
    Private Sub btmMemberModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmMemberModify.Click, lvList.DoubleClick
        If Me.UcMemberInfoBase1.fnGetMemberIdx <= 0 Then mdCommonFunction.fnMessageBox(NControlLibrary3.DF.MessageType.Information, "학생을 선택(색반전)하세요.") : Exit Sub
        Dim fMemberReg As New frmMemberReg(Me.UcMemberInfoBase1.fnGetMemberIdx)
        If fMemberReg.ShowDialog = Windows.Forms.DialogResult.OK Then
            fnUpdateList(Me.lvList)
        End If
    End Sub
    Private Sub btnAttriCheckAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        '성향검사 추가
        If Me.UcMemberInfoBase1.fnGetMemberIdx <= 0 Then mdCommonFunction.fnMessageBox(NControlLibrary3.DF.MessageType.Information, "학생을 선택(색반전)하세요.") : Exit Sub
        Try
            Dim fWmTestSelect As New frmWmTestSelect(Me.UcMemberInfoBase1.fnGetMemberIdx)
            fWmTestSelect.ShowDialog()
            ' The detail control is refreshed after the test dialog closes, whatever its result.
            Me.UcMemberInfoDetail1.fnUpdateAll(Me.UcMemberInfoBase1.fnGetMemberIdx)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

    End Sub
    Private Sub btnMemberEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Checked rows take priority over the highlighted row. The prompt names the first checked
        ' row's name column (SubItems(1)) and counts the rest, e.g. 4 checked gives the first name
        ' plus 3.
        If lvList.CheckedItems.Count > 0 Then '멀티삭제
            If Not mdCommonFunction.fnMessageBox( _
               NControlLibrary3.DF.MessageType.Question, _
               "체크된 " & Me.lvList.CheckedItems(0).SubItems(1).Text & "학생 외" & (Me.lvList.CheckedItems.Count - 1) & "명을 졸업처리 하시겠습니까?" & vbCrLf & "모든 수업은 종료되며 학생의 상태도 종료로 변경됩니다.") = True Then Exit Sub
            Try

                Dim vList As ListViewItem
                For Each vList In lvList.CheckedItems
                    ' Each checked member is ended with the current time. A False result skips
                    ' that member's message and log entry, and an exception stops the remaining
                    ' members.
                    If FUNC_MEMBER.fnMemberEnd(CLAS_MEMBER.fnTypeCast(vList.Tag).prMemberIdx, Now) Then
                        mdCommonFunction.fnShowMsg("학생 졸업:" & CLAS_MEMBER.fnTypeCast(vList.Tag).prMemberName)
                        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "학생 졸업:" & CLAS_MEMBER.fnTypeCast(vList.Tag).prMemberName)
                    End If

                Next
                ' The list is reloaded once, after all checked members are processed.
                fnUpdateList(Me.lvList)

            Catch ex As Exception
                FUNC_REPORT.fnErrorReport(Me.Text, ex)
            Finally

            End Try
        Else
            '단일삭제
            If Me.UcMemberInfoBase1.fnGetMemberIdx <= 0 Then mdCommonFunction.fnMessageBox(NControlLibrary3.DF.MessageType.Information, "학생을 선택(색반전 또는 체크)하세요.") : Exit Sub
            If Not mdCommonFunction.fnMessageBox( _
               NControlLibrary3.DF.MessageType.Question, _
               Me.UcMemberInfoBase1.txtMemberName.Text & "학생을 졸업처리 하시겠습니까?" & vbCrLf & "모든 수업은 종료되며 학생의 상태도 종료로 변경됩니다.") Then Exit Sub
            Try
                ' On success only the detail controls are reloaded for this member; the list is
                ' not re-queried.
                If FUNC_MEMBER.fnMemberEnd(Me.UcMemberInfoBase1.fnGetMemberIdx, Now) = True Then
                    mdCommonFunction.fnShowMsg("학생 졸업:" & Me.UcMemberInfoBase1.txtMemberName.Text)
                    FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "학생 졸업:" & Me.UcMemberInfoBase1.txtMemberName.Text)
                    fnUpdateMemberInfo(Me.UcMemberInfoBase1.fnGetMemberIdx)
                End If
            Catch ex As Exception
                FUNC_REPORT.fnErrorReport(Me.Text, ex)
            Finally

            End Try

        End If
    End Sub
    Private Sub btnMemberDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemberDel.Click
        ' Same checked-or-selected split as the graduation handler, but the server delete is
        ' called for each member.
        If lvList.CheckedItems.Count > 0 Then '멀티삭제
            If Not mdCommonFunction.fnMessageBox( _
               NControlLibrary3.DF.MessageType.Question, _
               "체크된 " & Me.lvList.CheckedItems(0).SubItems(1).Text & "학생 외" & (Me.lvList.CheckedItems.Count - 1) & "명을 삭제 하시겠습니까?" & vbCrLf & "재원상태의 학생은 졸업(미등록)처리 후 삭제하세요.") = True Then Exit Sub
            Try
                Dim vList As ListViewItem
                For Each vList In lvList.CheckedItems
                    If FUNC_MEMBER.fnMemberDelete(CLAS_MEMBER.fnTypeCast(vList.Tag).prMemberIdx) Then

                        mdCommonFunction.fnShowMsg("학생 삭제:" & CLAS_MEMBER.fnTypeCast(vList.Tag).prMemberName)
                        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "학생 삭제:" & CLAS_MEMBER.fnTypeCast(vList.Tag).prMemberName)
                    End If

                Next
                ' A single reload after the loop drops the deleted rows from the list.
                fnUpdateList(Me.lvList)
            Catch ex As Exception
                FUNC_REPORT.fnErrorReport(Me.Text, ex)
            Finally

            End Try
        Else
            If Me.UcMemberInfoBase1.fnGetMemberIdx <= 0 Then mdCommonFunction.fnMessageBox(NControlLibrary3.DF.MessageType.Information, "학생을 선택(색반전 또는 체크)하세요.") : Exit Sub
            If Not mdCommonFunction.fnMessageBox( _
               NControlLibrary3.DF.MessageType.Question, _
               Me.UcMemberInfoBase1.txtMemberName.Text & "학생을 삭제 하시겠습니까?" & vbCrLf & "재원상태의 학생은 졸업(미등록)처리 후 삭제하세요.") Then Exit Sub
            Try
                ' A False result is reported as the member still being enrolled. On success, 0 is
                ' passed to fnUpdateMemberInfo to move the detail controls off the deleted member.
                If FUNC_MEMBER.fnMemberDelete(Me.UcMemberInfoBase1.fnGetMemberIdx) = True Then
                    mdCommonFunction.fnShowMsg("학생 삭제:" & Me.UcMemberInfoBase1.txtMemberName.Text)
                    FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "학생 삭제:" & Me.UcMemberInfoBase1.txtMemberName.Text)
                    fnUpdateList(Me.lvList)
                    fnUpdateMemberInfo(0)
                Else
                    mdCommonFunction.fnMessageBox(NControlLibrary3.DF.MessageType.Warning, "재원상태의 학생은 삭제할 수 없습니다. 졸업(미등록)처리 후 삭제하세요.")
                End If
            Catch ex As Exception
                FUNC_REPORT.fnErrorReport(Me.Text, ex)
            Finally

            End Try
        End If
    End Sub
    Private Sub btnAttend_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Exits when vcValidListSelect returns False for the checked-items check; otherwise
        ' attendance is recorded for the list.
        If Me.lvList.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Checked, "학생") = False Then Exit Sub
        '
        Dim intAttendCnt As Integer = FUNC_MEMBER.fnMemberAttendList(Me.lvList)
        ' The returned count drives the outcome: a positive value is logged and shown, -1 is shown
        ' as a user cancel, and 0 as no one checked in.
        If intAttendCnt > 0 Then
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Insert, "학생 출석 체크:" & CType(intAttendCnt, String) & "명")
            mdCommonFunction.fnShowMsg("학생 출석 체크:" & CType(intAttendCnt, String) & "명", 2)
        ElseIf intAttendCnt = -1 Then
            mdCommonFunction.fnShowMsg("사용자가 취소하였습니다.", 2)
        Else
            mdCommonFunction.fnShowMsg("출석 체크된 학생이 없습니다.", 2)
        End If
    End Sub
    Private Sub btnPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPay.Click
        ' With nothing checked the payment dialog opens for the displayed member, and the detail
        ' controls are refreshed on OK. This guard tests only for 0, not for negative values.
        If Me.lvList.CheckedItems.Count = 0 Then
            If Me.UcMemberInfoBase1.fnGetMemberIdx = 0 Then mdCommonFunction.fnMessageBox(NControlLibrary3.DF.MessageType.Information, "학생을 선택(색반전) 또는 체크 하세요.") : Exit Sub
            Dim fMemberPay As New frmMemberPay(Me.UcMemberInfoBase1.fnGetMemberIdx)
            If fMemberPay.ShowDialog = Windows.Forms.DialogResult.OK Then UcMemberInfoDetail1.fnUpdateAll(Me.UcMemberInfoBase1.fnGetMemberIdx)

        Else
            Dim fMemberPay As frmMemberPay
            Dim vList As ListViewItem
            ' One payment dialog opens per checked member in turn. A non-OK result asks whether to
            ' cancel all; answering no continues with the next member. This path does not refresh
            ' the detail controls.
            For Each vList In lvList.CheckedItems
                fMemberPay = New frmMemberPay(CLAS_MEMBER.fnTypeCast(vList.Tag).prMemberIdx)
                If fMemberPay.ShowDialog <> Windows.Forms.DialogResult.OK Then
                    If mdCommonFunction.fnMessageBox(NControlLibrary3.DF.MessageType.Question, _
                     "모두 취소 하시겠습니까?") Then
                        Exit Sub
                    End If
                End If
            Next
        End If

    End Sub

    Private Sub btnMemberSubjectAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemberSubjectAdd.Click
        If Me.lvList.CheckedItems.Count = 0 Then
            If Me.UcMemberInfoBase1.fnGetMemberIdx = 0 Then mdCommonFunction.fnMessageBox(NControlLibrary3.DF.MessageType.Information, "학생을 선택(색반전) 또는 체크 하세요.") : Exit Sub
            Dim fSubjectReg As New frmMemberSubjectReg(Me.UcMemberInfoBase1.fnGetMemberIdx, 0, 0)
            If fSubjectReg.ShowDialog = Windows.Forms.DialogResult.OK Then UcMemberInfoDetail1.fnUpdateAll(Me.UcMemberInfoBase1.fnGetMemberIdx)
        Else
            If Not mdCommonFunction.fnMessageBox( _
               NControlLibrary3.DF.MessageType.Question, _
               "체크한 학생에게 동시에 수업을 등록하시겠습니까?" & vbCrLf & "한명에게만 등록할 경우 체크를 해지 후 다시 등록 하세요.") Then Exit Sub

            Dim intRegCnt As Integer = 0
            Dim intExistCnt As Integer = 0

            ' The dialog opens for the first checked member, with the number of other checked
            ' members as its third argument. Its chosen settings are then applied to every checked
            ' member, including that first one.
            Dim fSubjectReg As New frmMemberSubjectReg(CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(0).Tag).prMemberIdx, 0, Me.lvList.CheckedItems.Count - 1)

            If fSubjectReg.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim vList As ListViewItem
                For Each vList In lvList.CheckedItems
                    ' A False result from the registration call is counted as already registered.
                    If FUNC_MEMBER.fnMember_SubjectReg( _
                        CLAS_MEMBER.fnTypeCast(vList.Tag).prMemberIdx, _
                        fSubjectReg.fnGetPrice, _
                        fSubjectReg.fnGetRegDate, _
                        fSubjectReg.fnGetPayDate, _
                        fSubjectReg.fnGetEtcMemo, _
                        fSubjectReg.fnGetSubjectStatus, _
                        fSubjectReg.fnGetClass, _
                        fSubjectReg.fnGetTeacher, _
                        fSubjectReg.fnGetSubjectIdx) Then
                        intRegCnt += 1
                    Else
                        intExistCnt += 1
                    End If
                Next
                ' The log names the first checked member and the success count, e.g. 5 checked
                ' with 3 registered logs that name plus a total of 3. When none succeed, the user
                ' is told the class was already registered for everyone.
                If intRegCnt > 0 Then
                    NControlLibrary3.DF.fnShowMsg(NControlLibrary3.DF.MessageList.DataUpdate)
                    FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Insert, "수업등록:" & lvList.CheckedItems(0).SubItems(1).Text & "외 총 " & CType(intRegCnt, String) & "명 등록")
                    ' Only the member currently shown in the detail controls is refreshed, even
                    ' though several members may have changed.
                    UcMemberInfoDetail1.fnUpdateAll(Me.UcMemberInfoBase1.fnGetMemberIdx)
                Else
                    mdCommonFunction.fnMessageBox(NControlLibrary3.DF.MessageType.Information, "모든 학생에게 이미 등록된 수업입니다.")
                End If
            End If

        End If

    End Sub

    '수업영역 관련
    Private Sub btnCounsel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCounsel.Click
        '상담영역 관련
        If Me.UcMemberInfoBase1.fnGetMemberIdx = 0 Then mdCommonFunction.fnMessageBox(NControlLibrary3.DF.MessageType.Information, "학생을 선택(색반전)하세요.") : Exit Sub
        ' An index of 0 as the second argument opens the counselling dialog for a new entry for
        ' the displayed member.
        Dim fCounsel As New frmMemberCounselReg(Me.UcMemberInfoBase1.fnGetMemberIdx, 0)
        If fCounsel.ShowDialog = Windows.Forms.DialogResult.OK Then UcMemberInfoDetail1.fnUpdateAll(Me.UcMemberInfoBase1.fnGetMemberIdx)
    End Sub
    Private Sub btnPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '상벌점영역 관련
        If Me.UcMemberInfoBase1.fnGetMemberIdx = 0 Then mdCommonFunction.fnMessageBox(NControlLibrary3.DF.MessageType.Information, "학생을 선택(색반전)하세요.") : Exit Sub
        ' Same pattern as counselling, for the point record dialog.
        Dim fPoint As New frmMemberPointReg(Me.UcMemberInfoBase1.fnGetMemberIdx, 0)
        If fPoint.ShowDialog = Windows.Forms.DialogResult.OK Then UcMemberInfoDetail1.fnUpdateAll(Me.UcMemberInfoBase1.fnGetMemberIdx)
    End Sub
    Private Sub btnSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSms.Click
        ' The form and the list are passed so the SMS routine can read the recipients from the
        ' list.
        Call mdCommonFunction.fnSendSMSList_ForMember(Me, Me.lvList)
    End Sub
    Private Sub btnPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPhoto.Click
        ' Changes the photo of the member shown in the base detail control.
        Me.UcMemberInfoBase1.fnSetChangePhoto()
    End Sub

    '컨텍스트 메뉴
    Private Sub btnMnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuSelectAll.Click
        ' These three entries act on the list's own selection helpers: all, none and inverted.
        Me.lvList.fnSelectAll()
    End Sub

    Private Sub btnMnuSelectUnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuSelectUnAll.Click
        Me.lvList.fnSelectAllCancel()
    End Sub

    Private Sub btnMnuSelectReverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuSelectReverse.Click
        Me.lvList.fnSelectInvert()
    End Sub

    ''' <summary>
    ''' Rebuilds the menu header each time it opens so the counts are current; the checked count is
    ''' shown only when the list has checkboxes.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        If Me.lvList.CheckBoxes = True Then
            Me.MenuItemTop.Text = "전체: " & NControlLibrary3.DF.fnFormatComma(Me.lvList.Items.Count.ToString) & "건, 선택: " & NControlLibrary3.DF.fnFormatComma(Me.lvList.CheckedItems.Count.ToString) & "건"
        Else
            Me.MenuItemTop.Text = "전체: " & NControlLibrary3.DF.fnFormatComma(Me.lvList.Items.Count.ToString) & "건"
        End If
        '컬럼 visible
        Me.btnMnuColumnName.Checked = (Me.ColumnHeader2.Width > 0)
        Me.btnMnuColumnNickName.Checked = (Me.ColumnHeader3.Width > 0)
        Me.btnMnuColumnGrade.Checked = (Me.ColumnHeader4.Width > 0)
    End Sub

    Private Sub btnMnuColName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuColumnName.Click
        ' Hiding a column sets its width to 0; showing it restores a fixed width of 80 for the
        ' name column and 100 for the nickname and grade columns.
        If Me.btnMnuColumnName.Checked = False Then Me.ColumnHeader2.Width = 80 Else Me.ColumnHeader2.Width = 0
    End Sub
    Private Sub btnMnuColumnNickName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuColumnNickName.Click
        If Me.btnMnuColumnNickName.Checked = False Then Me.ColumnHeader3.Width = 100 Else Me.ColumnHeader3.Width = 0
    End Sub
    Private Sub btnMnuColumnGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuColumnGrade.Click
        If Me.btnMnuColumnGrade.Checked = False Then Me.ColumnHeader4.Width = 100 Else Me.ColumnHeader4.Width = 0
    End Sub

#End Region

End Class
