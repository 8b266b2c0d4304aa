''' <summary>
''' Lists members with their attendance card and fingerprint registration status, filtered by the
''' member status combo, the card combo and a keyword. lfnUpdateList is the single refresh path: it
''' fills the shared command (cmdSQL), adapter (da) and table (dtDataTable) through strConn, then
''' rebuilds the list view from the table. The Load handler must fill both combos before setting
''' isFormLoadComplete, because the refresh exits until that flag is set. Handlers that open edit,
''' RF card or fingerprint dialogs, or that return cards in bulk, call the refresh again so the list
''' shows the new state.
''' </summary>
Public Class frmMemberAttendCardList

    ' 폼로드 완료 체크
    Private Sub lfnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        ' Returns without querying until Load has filled the filter combos and set the flag, so
        ' the stored procedure is not called with parameters read from empty combos.
        If Me.isFormLoadComplete = False Then Exit Sub
        ' Stays -1 unless a row's MemberIdx matches the list's current key, and -1 is then passed
        ' to vcSelectedIndex.
        Dim intIndex As Integer = -1


        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Cursor = Cursors.WaitCursor

            With Me.cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_SELECT_FOR_AttendCard"

                With .Parameters
                    ' cmdSQL is reused by every refresh, so the old parameters must be cleared or
                    ' Add would add the same names a second time.
                    .Clear()

                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberStatus", SqlDbType.VarChar).Value = NControlLibrary3.DF.fnComboData(Me.cboMemberStatusDiv)
                    .Add("@HaveCardTF", SqlDbType.Int).Value = NControlLibrary3.DF.fnComboData(Me.cboHaveCard)
                    .Add("@Keyword", SqlDbType.VarChar).Value = Me.txtSearchKeyword.Text
                End With

            End With

            With Me.da
                .SelectCommand = Me.cmdSQL
                ' The shared table is emptied first, otherwise Fill would add these rows to those
                ' of the previous search.
                Me.dtDataTable.Clear()
                ' If Open or Fill throws, the error is reported and the connection is closed in
                ' Finally, and the list below is still rebuilt from whatever the table holds.
                Me.strConn.Open()

                .Fill(dtDataTable)
            End With

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            Me.strConn.Close()
        End Try
        Try
            With lvListItem

                ' BeginUpdate stops repainting while rows are added, and the Catch block calls
                ' EndUpdate as well so the list is not left frozen after an error.
                .BeginUpdate()
                .Items.Clear()

                If Me.dtDataTable.Rows.Count > 0 Then
                    For Each dr As DataRow In Me.dtDataTable.Rows
                        With .Items.Add(dr.Item("SchoolID"), 0)

                            ' Turned off so the card status subitem can keep its own blue or red
                            ' ForeColor.
                            .UseItemStyleForSubItems = False
                            .ImageIndex = 0
                            ' Each later button handler reads this CLAS_MEMBER back from the Tag
                            ' to get the member index it passes on.
                            .Tag = New CLAS_MEMBER(dr, dr.Item("MemberIdx"))

                            .SubItems.Add(dr.Item("MemberName").ToString)
                            .SubItems.Add(dr.Item("NickName").ToString)

                            .SubItems.Add(NControlLibrary3.DF.fnFormatPhoneNumber(dr.Item("MobileC").ToString, True))
                            .SubItems.Add(NControlLibrary3.DF.fnFormatPhoneNumber(dr.Item("MobileP").ToString, True))

                            .SubItems.Add(dr.Item("SchoolName").ToString + " " + dr.Item("SchoolDivText").ToString)
                            ' A grade, class or number of zero or less is shown blank, so
                            ' SchoolGrade 0 gives "" and 3 gives "3".
                            .SubItems.Add(IIf(dr.Item("SchoolGrade") > 0, dr.Item("SchoolGrade").ToString, ""))
                            .SubItems.Add(IIf(dr.Item("SchoolClass") > 0, dr.Item("SchoolClass").ToString, ""))
                            .SubItems.Add(IIf(dr.Item("SchoolNumber") > 0, dr.Item("SchoolNumber").ToString, ""))

                            ' Card column: a card plus a fingerprint shows "지문+" followed by the
                            ' card number, and a card alone shows the number, both in blue. With
                            ' no card, a fingerprint gives "지문등록" in blue and no fingerprint gives
                            ' "미등록" in red, e.g. an empty RfCardNumber with HaveFingerTF 1 shows
                            ' "지문등록".
                            If dr.Item("RfCardNumber").ToString.Length > 0 Then
                                If dr.Item("HaveFingerTF") > 0 Then
                                    .SubItems.Add("지문+" + dr.Item("RfCardNumber").ToString).ForeColor = Color.Blue

                                Else
                                    .SubItems.Add(dr.Item("RfCardNumber").ToString).ForeColor = Color.Blue
                                End If
                            Else
                                If dr.Item("HaveFingerTF") > 0 Then
                                    .SubItems.Add("지문등록").ForeColor = Color.Blue
                                Else
                                    .SubItems.Add("미등록").ForeColor = Color.Red
                                End If
                            End If

                            ' MemberIdx is compared as a string with the list's current key so the
                            ' previous selection is restored after a refresh.
                            If dr.Item("MemberIdx").ToString = lvListItem.vcCurrentListItemKey Then
                                intIndex = .Index
                            End If

                        End With
                    Next
                End If

                .EndUpdate()

                lvListItem.vcSelectedIndex = intIndex
            End With

        Catch ex As Exception
            lvListItem.EndUpdate()
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


#Region "FORM_EVENTS"

    ' 폼이 로드되었을 때 발생하는 메소드 입니다.
    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        '기본값 셋팅 합니다.

        Call mdCommonFunction.fnSetComboMemberStatusDiv(Me.cboMemberStatusDiv, True)
        Call mdCommonFunction.fnSetComboAttendCardReg(Me.cboHaveCard)

        ' Set only after both combos are filled, because lfnUpdateList reads them as query
        ' parameters.
        Me.isFormLoadComplete = True

        Try
            Call Me.lfnUpdateList(Me.lvList)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

#End Region

#Region "INNER_CONTROL_EVENTS"

    Private Sub txtSearchKeyword_KeyEnter() Handles txtSearchKeyword.KeyEnter
        Call Me.lfnUpdateList(Me.lvList)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click, btnRefresh.Click
        Call Me.lfnUpdateList(Me.lvList)
    End Sub

    ' 회원 수정 버튼클릭 이벤트 입니다.
    Private Sub btmMemberModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmMemberModify.Click
        ' Goes on only if vcValidListSelect accepts the selection in Single mode, and the list
        ' reloads only when the edit dialog returns OK.
        If Me.lvList.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Single, "학생") = False Then
            Exit Sub
        End If
        Dim frmMemberRegs As New frmMemberReg(CType(Me.lvList.SelectedItems(0).Tag, CLAS_MEMBER).prMemberIdx)

        If frmMemberRegs.ShowDialog() = DialogResult.OK Then
            Call Me.lfnUpdateList(Me.lvList)
        End If
    End Sub

    '일괄반납

    Private Sub btnUnCard_Click(sender As Object, e As System.EventArgs) Handles btnUnCard.Click
        If Me.lvList.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Multiple, "학생") = False Then
            Exit Sub
        End If
        ' Built from the first checked item's name and the remaining count, so three checked
        ' members give "<name>외 2명의 카드를 반납하시겠습니까?".
        Dim strInsert As String = CLAS_MEMBER.fnTypeCast(Me.lvList.CheckedItems(0).Tag).prMemberName + "외 " & (Me.lvList.CheckedItems.Count - 1) & "명의 카드를 반납하시겠습니까?"

        If mdCommonFunction.fnMessageBox(NControlLibrary3.DF.MessageType.Question, strInsert) = False Then
            Exit Sub
        End If

        ' Counts only members for whom fnMemberCardModifyDelete returned True, and an exception
        ' for one member is reported while the loop goes on with the rest.
        Dim intCnt As Integer = 0

        For Each lsItems As ListViewItem In Me.lvList.CheckedItems
            Try
                If FUNC_MEMBER.fnMemberCardModifyDelete(CLAS_MEMBER.fnTypeCast(lsItems.Tag).prMemberIdx) = True Then
                    intCnt += 1
                End If
            Catch ex As Exception
                FUNC_REPORT.fnErrorReport(Me.Text, ex)
            Finally
            End Try
        Next

        ' The message, the work log entry (with the count, e.g. "2명") and the reload happen only
        ' when at least one card was returned.
        If intCnt > 0 Then
            Call mdCommonFunction.fnShowMsg("출입 체크 카드가 반납되었습니다..", mdCommonFunction.OUTPUT_TYPE.MSG_NOMAL)

            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "출입 카드 일괄반납", intCnt & "명")

            Call Me.lfnUpdateList(Me.lvList)
        End If
    End Sub

    '프린트
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            ' Prints the rows currently in lvList, so the output follows the last search, and the
            ' work log entry is written only if printing did not throw.
            Dim prListPrinter As New NControlLibrary3.DF_LIST_PRINT(Me.Text, "", Now, True, "에듀하이UP", Me.lvList, 20)

            Call prListPrinter.sbPrintDocument()

            Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, Me.Text)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ' RF카드등록
    Private Sub btnCardRF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCardRF.Click
        If Me.lvList.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Single, "학생") = False Then
            Exit Sub
        End If
        ' Same pattern as the edit button: a single selection is required, and the member index
        ' from the Tag opens the RF card dialog.
        Dim frmCardRegs As New frmMemberRegRfCard(CLAS_MEMBER.fnTypeCast(Me.lvList.SelectedItems(0).Tag).prMemberIdx)

        If frmCardRegs.ShowDialog() = DialogResult.OK Then
            Call Me.lfnUpdateList(Me.lvList)
        End If
    End Sub

    '지문등록
    Private Sub btnCardFinger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCardFinger.Click
        If Me.lvList.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Single, "학생") = False Then
            Exit Sub
        End If
        ' Opens the fingerprint registration dialog for the single selected member and reloads the
        ' list on OK.
        Dim frmCardRegs As New frmMemberRegFingerprint(CLAS_MEMBER.fnTypeCast(Me.lvList.SelectedItems(0).Tag).prMemberIdx)

        If frmCardRegs.ShowDialog() = DialogResult.OK Then
            Call Me.lfnUpdateList(Me.lvList)
        End If
    End Sub

    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exports what lvList currently shows and has no Try, so an export error propagates before
        ' the work log entry is written.
        NControlLibrary3.DF.fnExcelOutput(Me.lvList, Me.Text)
        Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, Me.Text)
    End Sub

    'SMS발송
    Private Sub btnSms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSms.Click
        ' The SMS send receives this form and the list, so recipients come from the rows loaded by
        ' the last search.
        Call mdCommonFunction.fnSendSMSList_ForMember(Me, Me.lvList)
    End Sub

#End Region


End Class
