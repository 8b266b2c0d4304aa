' Shows a date-filtered list of tax invoices for the current company and user. The rows come from
' a stored procedure, are filled into a shared data table and are rendered into the list view.
' Load, Refresh and Search all rebuild the list through lfnUpdateList, which does nothing until
' the Load handler has set isFormLoadComplete. Each row's Tag holds the record's keys, which the
' invoice-view handler reads to open a web page. Print and Excel export use whatever the list view
' currently shows and then write a work log entry.
Imports System.Data.SqlClient
Imports NControlLibrary3
Public Class frmProductTaxList
    Inherits frm1MdiChildeParent
    Private Sub lfnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        ' Keeps events that fire before Load has finished from running the query early.
        If isFormLoadComplete = False Then Exit Sub
        ' Stays -1 when the previously selected key is not among the new rows, so the selection is
        ' cleared.
        Dim indexToSelect As Integer = -1
        Me.Cursor = Cursors.WaitCursor
        Dim dr As DataRow
        Try
            Me.Cursor = Cursors.WaitCursor

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "PJ_TalnemexServerDB..SP_Talnemex_Tax_SELECT_FOR_EachProgram_List"
                With .Parameters
                    .Clear()

                    .Add("@CompanyKey", SqlDbType.VarChar).Value = mdGlobalVars.VAR_COMPANY_KEY
                    ' The program division is fixed, so this form always asks for division "B".
                    .Add("@ProgramDiv", SqlDbType.VarChar).Value = "B"
                    .Add("@CustomerIdx", SqlDbType.VarChar).Value = mdGlobalVars.VAR_USER_Idx
                    .Add("@StartDate", SqlDbType.DateTime).Value = dtpDate.fnGetStartDate
                    .Add("@EndDate", SqlDbType.DateTime).Value = dtpDate.fnGetEndDate
                End With
            End With
            da.SelectCommand = cmdSQL
            ' DataAdapter.Fill appends to existing rows, so clearing first keeps refreshes from
            ' stacking duplicates.
            dtDataTable.Clear()
            strConn.Open()
            da.Fill(dtDataTable)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            ' Closing in Finally releases the connection even when the query fails. The rendering
            ' block below still runs on whatever the table then holds.
            strConn.Close()
        End Try

        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each dr In dtDataTable.Rows
                    Dim lvItem As ListViewItem = lvListItem.Items.Add(DF.fnFormatDate(CType(dr.Item("TaxDate"), Date), DF.DateFormat.FormatDate), 0)

                    ' Needed so the status sub-item's own ForeColor is drawn instead of the row's
                    ' style.
                    lvItem.UseItemStyleForSubItems = False
                    lvItem.ImageIndex = 0
                    ' The invoice-view handler later reads these keys back through
                    ' CodeItems.fnCtype.
                    lvItem.Tag = New CodeItems(CStr(dr("TaxIdx")), CStr(dr("MemberIdx")), CStr(dr("CompanyNum")), CStr(dr("ResultDocNumber")))

                    ' StatusColor is stored as an ARGB integer.
                    lvItem.SubItems.Add(dr("StatusText").ToString).ForeColor = Color.FromArgb(CType(dr("StatusColor"), Integer))
                    ' ServiceAccount is pipe-delimited. For example, "a|b|c|d|e" has five parts
                    ' and shows "e". Fewer than five parts falls back to EtcMemo.
                    If dr("ServiceAccount").ToString.Split("|"c).Length > 4 Then
                        lvItem.SubItems.Add(dr("ServiceAccount").ToString.Split("|"c)(4))
                    Else
                        lvItem.SubItems.Add(dr("EtcMemo").ToString)
                    End If

                    lvItem.SubItems.Add(DF.fnFormatComma(CStr(dr("PriceTotal"))))

                    lvItem.SubItems.Add(dr("Bigo").ToString)
                    lvItem.SubItems.Add(dr("TaxEmail").ToString)
                    lvItem.SubItems.Add(dr("ResultText").ToString & ControlChars.NewLine & dr("NTSResultText"))

                    ' Matches the key that was selected before the refresh, so the same invoice is
                    ' reselected.
                    If dr("TaxIdx").ToString = lvListItem.vcCurrentListItemKey Then
                        indexToSelect = lvItem.Index
                    End If
                Next
            End If

            lvListItem.EndUpdate()
            lvListItem.vcSelectedIndex = indexToSelect
        Catch ex As Exception
            ' Calling EndUpdate here keeps the list from staying suspended when a row fails to
            ' render.
            lvListItem.EndUpdate()
            FUNC_REPORT.fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        isFormLoadComplete = True
        Try
            lfnUpdateList(lvList)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        lfnUpdateList(lvList)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        lfnUpdateList(lvList)
    End Sub

    Private Sub btnTaxInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaxInfo.Click, lvList.DoubleClick
        ' Runs only when exactly one item is selected. A double-click on the list also routes
        ' here.
        If lvList.vcValidListSelect(DF.ValidListItem.SingleItem, "계산서") = False Then Exit Sub

        ' Dashes in the second code value become underscores before it is placed in the page path.
        Dim strTransaction1 As String = CodeItems.fnCtype(lvList).CodeData2.Replace("-", "_")
        Dim strTransaction2 As String = CodeItems.fnCtype(lvList).CodeData3
        DF.fnViewWebPage("http://group.hiworks.co.kr/Talnemex/bill/customer/" & strTransaction1 & "/" & strTransaction2)

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim dlg As New DF_LIST_PRINT(Me.Text, "", CStr(Now()), True, "에듀하이UP", lvList, 20)
            dlg.sbPrintDocument()

            '작업로그 기록
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 출력")
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Unlike Print, this has no Try block, so an export error is not passed to fnErrorReport.
        DF.fnExcelOutput(Me.lvList, Me.Text)
        '작업로그 기록
        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub
End Class
