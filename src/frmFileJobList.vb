' Shows the current user's job log entries, filtered by job type, date range and keyword, and lets
' the user print or export them. Form load, Enter in the keyword box, the search and refresh
' buttons and a date change all call lfnUpdateList. That method runs a stored procedure into the
' shared dtDataTable and rebuilds the list view from it. Print and Excel read the list view as
' currently filled, then record a work log entry.
Imports NControlLibrary3

Public Class frmFileJobList
    Inherits frm1MdiChildeParent

    '-----------------------------------------------------------------------
    ' 프로시져명 : 작업로그리스트 업데이트
    '-----------------------------------------------------------------------
    Private Sub lfnUpdateList(ByVal lvListItem As VistaControls.VistaList)
        ' Returns early until Load sets the flag, so control events raised while the form is being
        ' built cannot query with an unfilled job-type combo.
        If Not isFormLoadComplete Then Exit Sub

        ' Stays -1, meaning no selection, when the previously selected key is not among the new
        ' rows.
        Dim iSelectedIndex As Integer = -1

        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Cursor = Cursors.WaitCursor
            '작업로그 리스트 출력
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_User_JobLog_SELECT"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@UserIdx", SqlDbType.Int).Value = VAR_USER_Idx
                    .Add("@JobLogDiv", SqlDbType.VarChar).Value = NControlLibrary3.DF.fnComboData(cboJobDiv)  '작업로그구분
                    .Add("@StartDate", SqlDbType.DateTime).Value = dtpDate.fnGetStartDate
                    .Add("@EndDate", SqlDbType.DateTime).Value = dtpDate.fnGetEndDate
                    .Add("@Keyword", SqlDbType.VarChar).Value = txtSearchKeyword.Text  '검색어
                End With
            End With
            da.SelectCommand = cmdSQL
            ' Clearing before Fill stops rows from the previous search being appended; if the
            ' query fails, the table stays empty and the list ends up cleared.
            dtDataTable.Clear()
            strConn.Open()
            da.Fill(dtDataTable)
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            ' Closing in Finally releases the connection even when Open or Fill throws.
            strConn.Close()
        End Try

        ' A separate Try so a failure while building rows is reported on its own and EndUpdate
        ' still runs, letting the list repaint.
        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            With dtDataTable
                If .Rows.Count > 0 Then
                    Dim drRow As DataRow
                    For Each drRow In .Rows
                        With lvListItem.Items.Add(NControlLibrary3.DF.fnFormatDate(drRow("Regdate"), DF.DateFormat.yyyyMMdd), 0)
                            ' Needed so the job text column can keep its own colour below instead
                            ' of inheriting the row style.
                            .UseItemStyleForSubItems = False 'Style을 줄 수 있게 한다.
                            .ImageIndex = 0
                            .Tag = drRow("JobLogIdx")
                            .SubItems.Add(drRow("MeText").ToString)
                            ' ColorNumber is read as a 32-bit ARGB integer; for example -65536
                            ' (0xFFFF0000) gives opaque red.
                            .SubItems.Add(drRow("JobLogText").ToString).ForeColor = Color.FromArgb(CInt(drRow("ColorNumber")))
                            .SubItems.Add(drRow("JobMemo").ToString)
                            .SubItems.Add(drRow("EtcMemo").ToString)

                            '선택항목 표시
                            If drRow("JobLogIdx").ToString = lvListItem.vcCurrentListItemKey Then
                                iSelectedIndex = .Index
                            End If
                        End With
                    Next
                End If
            End With

            lvListItem.EndUpdate()

            '선택항목 표시
            lvListItem.vcSelectedIndex = iSelectedIndex

        Catch ex As Exception
            lvListItem.EndUpdate()
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '작업구분 콤보
        Call mdCommonFunction.fnSetComboJobDiv(cboJobDiv, True)

        ' Set only after the combo is filled, so this first refresh and all later ones see a
        ' populated job-type filter.
        isFormLoadComplete = True

        Try
            Call lfnUpdateList(lvList)
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    '-----------------------------------------------------------------------
    ' 이벤트 프로시져명 : 검색어 엔터
    '-----------------------------------------------------------------------
    Private Sub txtSearchKeyword_KeyEnter() Handles txtSearchKeyword.KeyEnter
        '작업로그리스트
        Call lfnUpdateList(lvList)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click, btnRefresh.Click
        '작업로그리스트
        Call lfnUpdateList(lvList)
    End Sub


    Private Sub dtpDate_DateValueChanged() Handles dtpDate.DateValueChanged
        '작업로그리스트
        Call lfnUpdateList(lvList)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        '리스트 인쇄

        Try
            ' Prints the rows already in the list view, so the printout matches the last search
            ' rather than re-querying.
            Dim podDocument As New DF_LIST_PRINT(Me.Text, "", Now, True, "에듀하이UP", lvList, 20)
            podDocument.sbPrintDocument()

            '작업로그
            Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, Me.Text)
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        '엑셀저장
        NControlLibrary3.DF.fnExcelOutput(lvList, Me.Text)
        ' The export is logged as a Run action under this form's title, the same as printing.
        Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, Me.Text)
    End Sub

End Class
