' Shows test results for the current company in a list view, filtered by a date range, a
' test-division combo and a keyword, and lets the user act on one selected row. fnUpdateList runs
' the SELECT procedure and rebuilds the list. Each row's Tag holds a CLAS_MEMBER built from the
' data row, which the edit and result handlers read back through CLAS_MEMBER.fnTypeCast. Load,
' date change, refresh, search, a successful edit and a retest all end in fnUpdateList. Print and
' Excel export work from the list as it currently stands and then write a working-log entry.
Imports System.Data.SqlClient
Imports NControlLibrary3
Imports NControlLibrary3.DF
Imports NControlLibrary3.DF_LIST
Imports NControlLibrary3.VistaControls
Imports System.Web
Public Class frmWmResultList
#Region "프로그램 변수정의"

#End Region

#Region "리스트 업데이트 _ Update List Region"
    ''' <summary> '''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' 리스트 업데이트 - Update List
    ''' </summary>
    ''' <remarks> ''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' 작성/수정/삭제 후 리스트 업데이트 - Update List After Write/Modify/Delete
    ''' </remarks> '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub fnUpdateList(ByVal lvListItem As VistaList)
        '폼 로드 완료 안되었으면..빠져나감 - Form Load Complete is Not Complete, Exit Sub
        If Not isFormLoadComplete Then Exit Sub

        Dim index As Integer = -1

        Me.Cursor = Cursors.WaitCursor

        ' The parameters are read from the filter controls at call time, so each reload reflects
        ' the current date range, division combo and keyword.
        dtDataTable = fnGetExecProcSELECT(Me.Text, "SP_WiseMentor_TestResult_SELECT_FOR_List", _
                                      New SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                      New SqlParameter("@StartDate", dtpDate.fnGetStartDate), _
                                      New SqlParameter("@EndDate", dtpDate.fnGetEndDate), _
                                      New SqlParameter("@WmDivIdx", fnComboData(cboWmTestDiv)), _
                                      New SqlParameter("@Keyword", txtKeyword.Text))

        Try
            Dim dr As DataRow

            '갱신 - Update Begin
            lvListItem.BeginUpdate()
            '리스트 클리어 - List Clear
            lvListItem.Items.Clear()

            ' When no rows come back, the list stays cleared from the step above.
            If dtDataTable.Rows.Count > 0 Then
                For Each dr In dtDataTable.Rows

                    ' The item text is SchoolID with image index 0, and the sub-items follow in
                    ' column order.
                    With lvListItem.Items.Add(dr("SchoolID"), 0)
                        .UseItemStyleForSubItems = False
                        ' The later handlers read back prIdx1, prCode1 and prIdx2 from this
                        ' object, so changing the argument order changes what the edit, result and
                        ' retest buttons receive.
                        .Tag = New CLAS_MEMBER(dr, dr("WmTestIdx"), dr("TestCompliteTF"), 0, dr("WmPayId"), dr("WmHash"))
                        .SubItems.Add(dr("MemberName").ToString)
                        .SubItems.Add(dr("WmTestName").ToString)
                        ' The cell shows "완료" only when TestCompliteTF is True and is left blank
                        ' otherwise.
                        .SubItems.Add(IIf(dr("TestCompliteTF") = True, "완료", ""))
                        ' CDate is applied to RegDate and EditDate, so a value it cannot convert
                        ' throws; the Catch reports it and keeps the rows added up to that point.
                        .SubItems.Add(fnFormatDate(CDate(dr("RegDate")), DateFormat.YYYYMMddHHmm))
                        .SubItems.Add(fnFormatDate(CDate(dr("EditDate")), DateFormat.YYYYMMddHHmm))
                        .SubItems.Add(dr("EtcMemo").ToString)
                    End With
                Next
            End If

        Catch ex As Exception
            ' EndUpdate and the cursor reset in Finally run whether or not the fill failed.
            Call fnErrorReport(Me.Text, ex)
        Finally
            '갱신 - Update End
            lvListItem.EndUpdate()

            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Only the All flag triggers a reload, and any other flag is ignored.
    ''' </summary>
    Public Overrides Sub fnFormUpdate(ByVal intUpdateItem As frmMainMDI.UpdateFlage)
        Select Case intUpdateItem
            Case frmMainMDI.UpdateFlage.All '전체 업데이트
                '학생 업데이트 - Update Student Data
                Call fnUpdateList(Me.lvList)
        End Select
    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The combo is filled before isFormLoadComplete is set, and fnUpdateList does nothing
        ' until that flag is True.
        Call fnSetComboWmTestDiv(Me.cboWmTestDiv, True)

        '폼 로드 완료
        isFormLoadComplete = True

        Try
            '화면 구성 업데이트 - UI Update
            Call fnUpdateList(Me.lvList)

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub dtpDate_DateValueChanged() Handles dtpDate.DateValueChanged
        Call fnUpdateList(Me.lvList)
    End Sub
#End Region

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Clearing the keyword first means the refresh reloads without keyword filtering.
        Me.txtKeyword.Text = ""
        Call fnUpdateList(Me.lvList)
    End Sub

    Private Sub btnKeywordSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeywordSearch.Click
        Call fnUpdateList(Me.lvList)
    End Sub
    Private Sub btnWmTestModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWmTestModify.Click
        ' Continues only when exactly one row is selected.
        If Not Me.lvList.vcValidListSelect(ValidListItem.SingleItem, "검사") Then Exit Sub

        Try
            ' The selected row's prIdx1 is passed to the edit dialog, and the list is reloaded
            ' only when the dialog returns OK.
            Dim frmSubChild As New frmWmTestModify(CLAS_MEMBER.fnTypeCast(Me.lvList).prIdx1)

            If frmSubChild.ShowDialog() = Windows.Forms.DialogResult.OK Then
                '화면 구성 업데이트 - UI Update
                Call fnUpdateList(lvList)
            End If
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Both the result and restart buttons share this handler, and the branch depends on the
    ''' selected row's prIdx2, not on which button was clicked.
    ''' </summary>
    Private Sub btnWmTestResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWmTestResult.Click, btnWmTestRestart.Click
        If Not Me.lvList.vcValidListSelect(ValidListItem.SingleItem, "검사") Then Exit Sub

        Try
            Dim strHash As String, strWmPayId As String
            Dim strWmTestIdx As String = ""

            strWmPayId = "" : strHash = ""

            strWmPayId = CLAS_MEMBER.fnTypeCast(Me.lvList).prCode1
            ' The hash is fnReturnWebMD5 of the pay id joined with a fixed key suffix and is sent
            ' with the id in the report URL.
            strHash = fnReturnWebMD5(strWmPayId & "<WM_HASH_KEY>")

            strWmTestIdx = CLAS_MEMBER.fnTypeCast(Me.lvList).prIdx1

            ' A nonzero prIdx2 opens the web report, and zero opens the retest dialog instead.
            If CLAS_MEMBER.fnTypeCast(Me.lvList).prIdx2 <> 0 Then
                '홈페이지에서 검사결과 보기 - View Wisementor Result Page
                Call fnViewWebPage(My.Settings.SET_CFG_WiseMentorURL & "/cp/gate_for_report.asp?wm_pay_id=" & _
                                                    strWmPayId & "&hash=" & strHash)
            Else
                '재검사 - Re-Test
                Dim frmSubChild As New frmWmTestRestart(strWmTestIdx)
                ' The list is reloaded after the retest dialog closes, whatever its result.
                frmSubChild.ShowDialog()

                '화면 구성 업데이트 - UI Update
                Call fnUpdateList(Me.lvList)
            End If

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            '리스트 출력 - Print List
            Dim PrintDoc As New DF_LIST_PRINT(Me.Text, "", Now, _
                                                True, VAR_DEF_ProgramTitle, _
                                                Me.lvList, 20)
            ' The list view's current rows are printed, so the active filters decide the output,
            ' and the log entry is written only if printing does not throw.
            PrintDoc.sbPrintDocument()

            '작업 로그 및 통계 - Working Log
            Call fnAddWorking(Me.Text, WorkingLogDiv.Run, "리스트 출력")
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other handlers this has no Try, and the log entry is added after the export call
    ''' returns.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        '엑셀 출력 - Excel Print
        Call fnExcelOutput(Me.lvList, Me.Text)

        '작업 로그 및 통계 - Working Log
        Call fnAddWorking(Me.Text, WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub

End Class
