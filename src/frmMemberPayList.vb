' Shows payment records (tuition, other and discount) for a date range, subject and keyword,
' fetched from one stored procedure, with a total of the amounts in the status bar. fnUpdateList
' is the single refresh path: load, date change, keyword search, refresh, modify and delete all
' end by calling it. It does nothing until isFormLoadComplete is set, and the load handler sets
' that flag only after the subject combo is filled. Each list row's Tag carries a CLAS_MEMBER
' built from the row's PayIdx and ItemDiv, which the modify and delete handlers read back to pick
' the dialog or delete routine. Print, Excel and SMS work on whatever the list currently shows.
Imports System.Web
Imports System.Data.SqlClient
Imports NControlLibrary3

Public Class frmMemberPayList


#Region "[FUNC: DATA LIST UPDATE]-----------------------------------------------------"

    Private Sub fnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        ' Skips the query for events raised before the load handler finishes, such as a date
        ' change, when the subject combo may not be filled yet.
        If Me.isFormLoadComplete = False Then Exit Sub

        Dim subTotalCount As Integer = -1
        ' Running sum of every row's PayMoney, negative amounts included, so rows of 100000 and
        ' -20000 give a total of 80000.
        Dim subTotalMoney As Integer = 0

        Me.Cursor = Cursors.WaitCursor

        ' 데이터 테이블 셋팅
        dtDataTable = fnGetExecProcSELECT(Me.Text, "SP_Member_Pay_SELECT_FOR_PayList_Total",
        {New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY),
        New SqlClient.SqlParameter("@StartDate", dtpDate.fnGetStartDate),
        New SqlClient.SqlParameter("@EndDate", dtpDate.fnGetEndDate),
        New SqlClient.SqlParameter("@SubjectIdx", DF.fnComboData(cboSubject)),
        New SqlClient.SqlParameter("@Keyword", txtSearchKeyword.Text)})

        Try
            ' 변수선언
            Dim ThisItemDiv As String = String.Empty
            Dim ThisItemColor As Color = Color.Black

            With lvListItem
                ' 리스트 초기화
                .BeginUpdate()
                ' BeginUpdate is matched by EndUpdate in the Finally block, so the list repaints
                ' once even if a row throws.
                .Items.Clear()

                ' 출력
                If dtDataTable.Rows.Count > 0 Then
                    For Each drRow As DataRow In dtDataTable.Rows
                        ' An ItemDiv other than A, C or D matches no case, so that row keeps the
                        ' label and color from the previous row, or an empty label in black on the
                        ' first row.
                        Select Case drRow("ItemDiv")
                            Case "A"
                                ThisItemDiv = "수강료"
                                ThisItemColor = Color.Blue
                            Case "C"
                                ThisItemDiv = "기타"
                                ThisItemColor = Color.Black
                            Case "D"
                                ThisItemDiv = "할인"
                                ThisItemColor = Color.Black
                        End Select

                        With .Items.Add(DF.fnFormatDate(CDate(drRow("PayDate")), DF.DateFormat.Type10), 0)
                            ' Without this, the per-cell ForeColor set below (blue tuition label,
                            ' red negative amount) would be overridden by the item's own style.
                            .UseItemStyleForSubItems = False

                            .ImageIndex = 0
                            ' The modify and delete handlers read this object back through prIdx1
                            ' and prCode1, and delete switches on the same A, C and D codes as
                            ' ItemDiv.
                            .Tag = New CLAS_MEMBER(drRow, drRow("PayIdx"), 0, 0, drRow("ItemDiv"), "")

                            .SubItems.Add(ThisItemDiv).ForeColor = ThisItemColor
                            .SubItems.Add(drRow("SchoolID").ToString)
                            .SubItems.Add(drRow("MemberName").ToString)
                            .SubItems.Add(drRow("NickName").ToString)
                            .SubItems.Add(DF.fnFormatPhoneNumber(drRow("MobileC").ToString, True))
                            .SubItems.Add(DF.fnFormatPhoneNumber(drRow("MobileP").ToString, True))
                            .SubItems.Add(drRow("PayTitle").ToString)

                            ' A date of 1900-01-01 is shown as an empty cell instead of a date.
                            If CDate(drRow("StartDate")).ToString("yyyy-MM-dd") <> "1900-01-01" Then
                                .SubItems.Add(DF.fnFormatDate(CDate(drRow("StartDate")), DF.DateFormat.Type2))
                            Else
                                .SubItems.Add("")
                            End If

                            If CDate(drRow("EndDate")).ToString("yyyy-MM-dd") <> "1900-01-01" Then
                                .SubItems.Add(DF.fnFormatDate(CDate(drRow("EndDate")), DF.DateFormat.Type2))
                            Else
                                .SubItems.Add("")
                            End If

                            ' The comparison runs on the raw column value through late binding; a
                            ' negative amount is shown in red.
                            If drRow("PayMoney") < 0 Then
                                .SubItems.Add(DF.fnFormatComma(drRow("PayMoney"))).ForeColor = Color.Red
                            Else
                                .SubItems.Add(DF.fnFormatComma(drRow("PayMoney")))
                            End If

                            .SubItems.Add(drRow("PaymentDivText").ToString)
                            .SubItems.Add(drRow("EtcMemo").ToString)

                            ' 총액 산출
                            subTotalMoney += drRow("PayMoney")
                        End With
                    Next
                End If
                ' Set even when no rows came back, in which case it shows a total of zero.
                lblStatus4.Text = "합계:" & DF.fnFormatComma(subTotalMoney) & "원"
            End With
        Catch ex As Exception
            ' The error is reported, not rethrown, so the list can be left partly filled up to the
            ' row that failed.
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            lvListItem.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub


#End Region


#Region "[COMBO DATA]-----------------------------------------------------------------"

    '---------------------------------------------------------------------------------
    ' ■ FORM LOAD
    '---------------------------------------------------------------------------------    
    Private Sub frmLoad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Filled before the flag below is set, so the first query already has a subject value to
        ' read.
        fnSetComboSubject(cboSubject, True)

        ' Setting the flag before this point would let fnUpdateList run while the form is still
        ' being set up.
        Me.isFormLoadComplete = True

        Try
            fnUpdateList(lvList)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub


#End Region


#Region "[MASTER EVENTS]--------------------------------------------------------------"

    '---------------------------------------------------------------------------------
    ' ■ 수납 수정
    '---------------------------------------------------------------------------------
    Private Sub btnPayModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click, lvList.DoubleClick
        ' Goes on only when exactly one row is selected; this also runs on a double-click of the
        ' list.
        If lvList.vcValidListSelect(DF.ValidListItem.SelectOne, "수납") Then
            Dim frmLoad As New frmMemberPayModify(CLAS_MEMBER.fnTypeCast(lvList).prIdx1, CLAS_MEMBER.fnTypeCast(lvList).prCode1)
            ' The list reloads only when the edit dialog closes with OK, so a cancel keeps the
            ' current rows.
            If frmLoad.ShowDialog = DialogResult.OK Then
                fnUpdateList(lvList)
            End If
        End If
    End Sub

    '---------------------------------------------------------------------------------
    ' ■ 수납 삭제
    '---------------------------------------------------------------------------------
    Private Sub btnPayDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If lvList.vcValidListSelect(DF.ValidListItem.SelectOne, "수납") Then
            ' The row's code picks the delete routine: A goes to fnDeleteMemberPay, C and D go to
            ' fnDeleteMemberPayEtc, and any other code does nothing.
            Select Case CLAS_MEMBER.fnTypeCast(lvList).prCode1
                ' 수강료납부
                Case "A"
                    If FUNC_MEMBER.fnDeleteMemberPay(CLAS_MEMBER.fnTypeCast(lvList).prIdx1) Then
                        ' 완료 메세지
                        DF.fnShowMsg(DF.MessageList.Delete)
                        ' The log text reads the member name from the still-selected row, before
                        ' the reload below clears the list.
                        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Delete, "수납 삭제:" & CLAS_MEMBER.fnTypeCast(lvList).prMemberName)

                        ' 리로드
                        fnUpdateList(lvList)
                    End If

                ' 기타/할인
                Case "C", "D"
                    If FUNC_MEMBER.fnDeleteMemberPayEtc(CLAS_MEMBER.fnTypeCast(lvList).prIdx1) Then
                        ' 완료 메세지
                        DF.fnShowMsg(DF.MessageList.Delete)
                        ' Same confirmation, log entry and reload as the tuition branch, after the
                        ' other/discount delete succeeds.
                        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Delete, "수납 삭제:" & CLAS_MEMBER.fnTypeCast(lvList).prMemberName)

                        ' 리로드
                        fnUpdateList(lvList)
                    End If
            End Select
        End If
    End Sub

    '---------------------------------------------------------------------------------
    ' ■ MASTER REFRESH
    '---------------------------------------------------------------------------------    
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' Clearing the keyword before reloading shows every payment for the current dates and
        ' subject.
        txtSearchKeyword.Text = ""
        fnUpdateList(lvList)
    End Sub

    '---------------------------------------------------------------------------------
    ' ■ 버튼: 키워드 검색
    '---------------------------------------------------------------------------------
    Private Sub btnKeywordSearch_Click(sender As Object, e As EventArgs) Handles txtSearchKeyword.KeyEnter2, btnSearch.Click
        ' Also runs on the keyword box's KeyEnter2 event, so pressing Enter there searches with
        ' the current filters.
        fnUpdateList(lvList)
    End Sub

    '---------------------------------------------------------------------------------
    ' ■ SMS
    '---------------------------------------------------------------------------------    
    Private Sub btnSms_Click(sender As Object, e As EventArgs) Handles btnSms.Click
        ' The SMS helper gets the form and the list, so it works from the rows currently shown.
        mdCommonFunction.fnSendSMSList_ForMember(Me, lvList)
    End Sub

    '---------------------------------------------------------------------------------
    ' ■ 버튼: 출력 클릭
    '---------------------------------------------------------------------------------
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            ' Prints the list exactly as shown, with the form title as the heading and the current
            ' time.
            Dim oPrintList As New NControlLibrary3.DF_LIST_PRINT(Me.Text, "", Now, True, VAR_DEF_ProgramTitle, lvList, 20)
            oPrintList.sbPrintDocument()

            ' The print is logged only if building and printing the document did not throw.
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 출력")
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    '---------------------------------------------------------------------------------
    ' ■ 버튼: 엑셀 클릭
    '---------------------------------------------------------------------------------
    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        ' Exports the rows currently in the list, so the export follows the active date, subject
        ' and keyword filters.
        DF.fnExcelOutput(lvList, Me.Text)

        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub

    '---------------------------------------------------------------------------------
    ' ■ 컨트롤: 날짜 Picker Value Changed
    '---------------------------------------------------------------------------------
    Private Sub dtpDate_DateValueChanged() Handles dtpDate.DateValueChanged
        ' Every date change requeries, but this is ignored until the load handler has set the load
        ' flag.
        fnUpdateList(lvList)
    End Sub


#End Region


End Class
