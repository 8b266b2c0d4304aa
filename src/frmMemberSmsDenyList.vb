' Shows members with their SMS deny flag, filtered by member status, deny option and keyword, and
' lets the user set or clear that flag on the checked rows. lfnUpdateList fills the shared
' dtDataTable through cmdSQL and strConn, then rebuilds the list and restores the previous
' selection. fnUpdateSmsDeny reuses the same command and connection, so the two must run one after
' the other. The deny buttons validate the selection first and refresh the list only when at least
' one row changed.
Imports NControlLibrary3
Public Class frmMemberSmsDenyList

#Region " 변수선언 "

#End Region

#Region "User Define"

    ''' <summary>
    ''' Queries with the current filters and redraws the list. Each row's Tag carries the member
    ''' object that later actions read.
    ''' </summary>
    Private Sub lfnUpdateList(ByVal lvListItem As VistaControls.VistaList)

        ' Exits until Load has filled both combos and set the flag, so no query runs with empty
        ' filter values.
        If isFormLoadComplete = False Then Exit Sub

        ' Stays -1 when the previously current member is no longer in the results, which leaves no
        ' row selected.
        Dim nSelectedIndex As Integer = -1

        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Cursor = Cursors.WaitCursor
            With Me.cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_SELECT_FOR_SmsDeny_List"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberStatus", SqlDbType.VarChar).Value = DF.fnComboData(cboMemberStatusDiv)
                    .Add("@SmsDenyTF", SqlDbType.Int).Value = DF.fnComboData(cboSmsDeny)
                    .Add("@Keyword", SqlDbType.VarChar).Value = txtSearchKeyword.Text
                End With
                da.SelectCommand = Me.cmdSQL
                ' Cleared before filling so rows from an earlier search do not pile up in the
                ' shared table. If the query fails, the table stays empty and the list is cleared.
                dtDataTable.Clear()
                strConn.Open()
                da.Fill(dtDataTable)
            End With
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            ' Closed in Finally so the connection is released even when Fill throws.
            strConn.Close()
        End Try

        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()
            If dtDataTable.Rows.Count > 0 Then
                For Each dataRowItem As DataRow In dtDataTable.Rows
                    With lvListItem.Items.Add(dataRowItem.Item("SchoolID"), 0)
                        ' Must be False, or the ForeColor set on the deny column below is ignored.
                        .UseItemStyleForSubItems = False
                        .ImageIndex = 0
                        ' fnUpdateSmsDeny and the modify button read prMemberIdx from this Tag.
                        .Tag = New CLAS_MEMBER(dataRowItem, dataRowItem.Item("MemberIdx"))
                        .SubItems.Add(dataRowItem.Item("MemberName").ToString)
                        .SubItems.Add(dataRowItem.Item("NickName").ToString)
                        .SubItems.Add(DF.fnFormatPhoneNumber(dataRowItem.Item("MobileC").ToString, True))
                        .SubItems.Add(DF.fnFormatPhoneNumber(dataRowItem.Item("MobileP").ToString, True))
                        .SubItems.Add(dataRowItem.Item("SchoolName").ToString + " " + dataRowItem.Item("SchoolDivText").ToString)
                        ' A zero value shows as blank, so "0" becomes "" while "3" stays "3". The
                        ' same applies to class and number below.
                        .SubItems.Add(IIf(dataRowItem.Item("SchoolGrade").ToString = "0", "", dataRowItem.Item("SchoolGrade").ToString))
                        .SubItems.Add(IIf(dataRowItem.Item("SchoolClass").ToString = "0", "", dataRowItem.Item("SchoolClass").ToString))
                        .SubItems.Add(IIf(dataRowItem.Item("SchoolNumber").ToString = "0", "", dataRowItem.Item("SchoolNumber").ToString))
                        ' A true flag shows "거부" in red. Anything else shows "수신" in blue.
                        .SubItems.Add(IIf(dataRowItem.Item("SmsDenyTF") = True, "거부", "수신")).ForeColor = IIf(dataRowItem.Item("SmsDenyTF") = True, Color.Red, Color.Blue)
                        ' Matches the key of the row that was current before the refresh, so the
                        ' same member is selected again.
                        If dataRowItem.Item("MemberIdx").ToString = lvListItem.vcCurrentListItemKey Then
                            nSelectedIndex = .Index
                        End If
                    End With
                Next
            End If
            lvListItem.EndUpdate()
            ' Set after EndUpdate, using -1 when no match was found.
            lvListItem.vcSelectedIndex = nSelectedIndex
        Catch ex As Exception
            lvListItem.EndUpdate()
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Sets the deny flag for every checked row and returns True only when at least one row
    ''' reported a change.
    ''' </summary>
    Private Function fnUpdateSmsDeny(ByVal isDenyTF As Boolean) As Boolean

        fnUpdateSmsDeny = False

        Dim result As Integer = 0
        Dim nExecCount As Integer = 0
        Try
            With Me.cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_UPDATE_FOR_SmsDeny"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    ' The 0 is a placeholder. The parameter is added once and its value is
                    ' replaced for each row in the loop.
                    .Add("@MemberIdx", SqlDbType.Int).Value = 0
                    .Add("@SmsDenyTF", SqlDbType.Bit).Value = isDenyTF
                End With
                ' Opened once for the whole loop and closed in Finally.
                strConn.Open()
                '실행
                For Each lvListItem As ListViewItem In Me.lvList.CheckedItems
                    .Parameters.Item("@MemberIdx").Value = CLAS_MEMBER.fnTypeCast(lvListItem.Tag).prMemberIdx
                    ' A result above zero counts as one updated member.
                    result = .ExecuteScalar
                    If result > 0 Then
                        nExecCount = nExecCount + 1
                    End If
                Next
            End With
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        Select Case nExecCount
            ' For example, three denied members show the modify message and log the change with a
            ' count of 3.
            Case Is > 0
                fnUpdateSmsDeny = True
                Call fnShowMsg(MessageList.MsgModify)
                '=========================================================================
                '작업로그 추가
                FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "SMS수신 동의 변경" & IIf(isDenyTF, "거부", "동의") & ":" & nExecCount & "명")
                '=========================================================================
            Case 0
                '처리없음
            Case Else
                FUNC_REPORT.fnErrorReport(Me.Text, Me.cmdSQL.CommandText, result.ToString, "")
        End Select

    End Function

#End Region

#Region "Base Event"

    ''' <summary>
    ''' Combos are filled before the flag is set, because lfnUpdateList reads their values.
    ''' </summary>
    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call fnSetComboMemberStatusDiv(cboMemberStatusDiv, True)  '학생 상태 구분
        Call fnSetComboSmsDeny(cboSmsDeny)
        isFormLoadComplete = True
        Try
            lfnUpdateList(lvList)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub txtSearchKeyword_KeyEnter() Handles txtSearchKeyword.KeyEnter
        Call lfnUpdateList(lvList)
    End Sub

    ''' <summary>
    ''' Search and Refresh run the same reload with the current filters.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click, btnRefresh.Click
        Call lfnUpdateList(lvList)
    End Sub

#End Region

    Private Sub btnDenyT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDenyT.Click
        If lvList.vcValidListSelect(DF.ValidListItem.MultiSelct, "학생") = False Then
            Exit Sub
        End If

        ' Reloads only when some row changed. On zero changes the list stays as it is.
        If fnUpdateSmsDeny(True) = True Then
            Call lfnUpdateList(lvList)
        End If

    End Sub

    Private Sub btnDenyF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDenyF.Click
        If lvList.vcValidListSelect(DF.ValidListItem.MultiSelct, "학생") = False Then
            Exit Sub
        End If

        If fnUpdateSmsDeny(False) = True Then
            Call lfnUpdateList(lvList)
        End If

    End Sub

    Private Sub btmMemberModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmMemberModify.Click

        ' Requires exactly one selected row, because the editor opens a single member.
        If lvList.vcValidListSelect(DF.ValidListItem.OnlySingle, "학생") = False Then
            Exit Sub
        End If

        ' The member index comes from the Tag set in lfnUpdateList.
        Dim frmMemberReg As New frmMemberReg(CType(lvList.SelectedItems.Item(0).Tag, CLAS_MEMBER).prMemberIdx)
        ' Reloads only when the editor returns OK. The form is disposed afterwards either way.
        If frmMemberReg.ShowDialog() = DialogResult.OK Then
            Call lfnUpdateList(Me.lvList)
        End If
        frmMemberReg.Dispose()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Try

            ' Prints the rows currently shown in lvList, then logs the print run.
            Dim ldlPrint As New DF_LIST_PRINT(Me.Text, "", Now, True, "예시학원관리", lvList, 20)
            ldlPrint.sbPrintDocument()

            '=========================================================================
            '작업로그 추가
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 출력")
            '=========================================================================

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exports exactly what the list shows, so the active filters decide which rows are
        ' exported.
        Call DF.fnExcelOutput(Me.lvList, Me.Text)
        '=========================================================================
        '작업로그 추가
        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 엑셀출력")
        '=========================================================================
    End Sub

    Private Sub btnSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSms.Click
        ' Passes the whole list to the shared SMS sending routine for members.
        fnSendSMSList_ForMember(Me, lvList)
    End Sub

End Class
