' Shows a list of members with unpaid balances, filtered by the member, teacher, classroom and
' grade combos, a keyword and a date range, and shows the total amount owed. UpdateList_Member
' runs the stored procedure and rebuilds lvMember. Form load, search, Enter in the keyword box,
' refresh, and any payment, withdrawal or memo dialog that is saved all call it. Selecting a row
' sets strMemberCode, which the withdrawal and memo actions need. Payment instead reads the
' checked rows, or else the first selected row.
Imports System.Data.SqlClient
Imports NControlLibrary3

Public Class frmUncollectStatus

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        fnSetAutoComboMemberDiv(cboMemberDiv, True, True, True, True, False, True, True, 1) '원생구분 콤보박스 설정
        fnSetComboMemberStatusDiv(cboMemberDiv, True)
        fnSetComboTeacher(cboTeacher, True)
        fnSetComboClassRoom(cboClass, True)
        fnSetComboMemberGrade(cboGrade, True)
        fnSetComboSchoolDiv(cboSchoolDiv, True)

        fnSetAutoComboPayDiv(cboPayDiv, True)

        Dim Load_Itm As CodeItems

        Load_Itm = New CodeItems("년선택", "0")
        cboPayYear.Items.Add(Load_Itm)

        DF.fnSetComboYear(2006, cboPayYear, False)
        DF.fnSetComboIdx(cboPayYear, "2006")
        DF.fnSetComboMonth(cboPayMonth, True)
        DF.fnSetComboDay(cboPayDay, True)

        ' Index 0 is set last, so it replaces the 2006 choice made by fnSetComboIdx above.
        cboPayYear.SelectedIndex = 0
        cboPayMonth.SelectedIndex = 0
        cboPayDay.SelectedIndex = 0

        UpdateList_Member()
    End Sub

    ''' <summary>
    ''' Empty means no row is selected. Only lvMember_SelectedIndexChanged sets it, and
    ''' btnMemberEnd_Click and UncollectMemoModify refuse to run while it is empty.
    ''' </summary>
    Private strMemberCode As String = ""
    Private Sub UpdateList_Member()

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Each filter is sent as the code of the item now selected in its combo. Each call
            ' replaces dtDataTable with the new result.
            dtDataTable = fnGetExecProcSELECT("SP_UP_MEMBER_UNCOLLECT_SELECT_LIST", _
                                                New SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                                New SqlParameter("@MemberStatus", DF.fnCodeCurrentCode(cboMemberDiv)), _
                                                New SqlParameter("@Teacheridx", DF.fnCodeCurrentCode(cboTeacher)), _
                                                New SqlParameter("@ClassRoomIdx", DF.fnCodeCurrentCode(cboClass)), _
                                                New SqlParameter("@GradeIdx", DF.fnCodeCurrentCode(cboGrade)), _
                                                New SqlParameter("@Keyword", txtKeyword.Text), _
                                                New SqlParameter("@StartDate", dtpDate2.fnGetStartDate), _
                                                New SqlParameter("@EndDate", dtpDate2.fnGetEndDate))

            ' EndUpdate in the Finally block pairs with this, so the list view redraws again even
            ' after an exception or the Exit Sub below.
            lvMember.BeginUpdate()
            lvMember.Items.Clear()

            Dim RecordCode As String = ""
            Dim old_MemberIdx As String = ""
            Dim MemberStatusCodeBack As Color = Color.White

            Dim intMemberIconType As Integer = 0
            ' Running total of UnCollectMoney across all rows. For example, rows owing 30000 and
            ' 45000 give 75000, which is shown in lblStatus4 with "원" appended.
            Dim intPaySum As Integer = 0

            If dtDataTable.Rows.Count > 0 Then
                For Each dtRow As DataRow In dtDataTable.Rows

                    Dim itm As ListViewItem
                    itm = lvMember.Items.Add(dtRow("SchoolID"), 0)
                    ' Lets each sub-item keep its own style instead of taking the row's, so the
                    ' status column added by fnListviewItemAddMemberStatus can differ from the
                    ' rest of the row.
                    itm.UseItemStyleForSubItems = False
                    ' The CLAS_MEMBER kept in Tag is where payment and selection later read
                    ' prMemberIdx.
                    itm.Tag = New CLAS_MEMBER(dtRow)
                    itm.ImageIndex = intMemberIconType

                    itm.SubItems.Add(dtRow("MemberName"))       '2
                    itm.SubItems.Add(dtRow("GradeName").ToString)       '등급

                    FUNC_MEMBER.fnListviewItemAddMemberStatus(dtRow("MemberStatus"), _
                                                              itm.SubItems, MemberStatusCodeBack)


                    itm.SubItems.Add(dtRow("Subject"))       '수강과목 '2
                    itm.SubItems.Add(DF.fnFormatComma(dtRow("UnCollectMoney"))) '미납금액
                    ' The sum is an Integer. A total beyond its range throws, and the Catch below
                    ' reports it; the rows already added stay in the list.
                    intPaySum += dtRow("UnCollectMoney")
                    itm.SubItems.Add(dtRow("Teacher").ToString) '담당선생님
                    itm.SubItems.Add(dtRow("ClassRoom").ToString) '강의실

                    ' When PayDateTF is true, the due date column shows the row's EndDate.
                    ' Otherwise it shows MonthlyDay in the current month, capped at the month's
                    ' length. For example, MonthlyDay 31 becomes day 30 in a 30-day month and day
                    ' 28 in a non-leap February.
                    If dtRow("PayDateTF") Then
                        itm.SubItems.Add(DF.fnFormatDate(dtRow("EndDate").ToString, CType(6, DF.DateFormat)))
                    Else
                        itm.SubItems.Add(DF.fnFormatDate(New Date(Now.Year, Now.Month, Math.Min(CInt(dtRow("MonthlyDay")), Date.DaysInMonth(Now.Year, Now.Month))), CType(6, DF.DateFormat))) '납부 일자 
                    End If

                    itm = Nothing

                    old_MemberIdx = dtRow("MemberIdx")

                Next
            End If

            lblStatus4.Text = DF.fnFormatComma(intPaySum) & "원"

            ' Leaving here still runs the Finally block, which restores the redraw and the cursor.
            Exit Sub

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            lvMember.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub btnSearchMember_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchMember.Click
        UpdateList_Member()
    End Sub

    Private Sub txtKeyword_KeyEnter() Handles txtKeyword.KeyEnter
        UpdateList_Member()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        txtKeyword.Text = ""
        UpdateList_Member()
    End Sub

    Private Sub btnMemberEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemberEnd.Click
        If strMemberCode.Length = 0 Then
            MsgBox("퇴원할 원생을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' A status index of 2 is treated as already withdrawn, and the dialog is not opened.
        If FUNC_MEMBER.fnGetMemberStatusIdx(strMemberCode, False) = 2 Then
            MsgBox("이미 퇴원한 원생입니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim bolMemberSecede As Boolean
        bolMemberSecede = False

        Try
            Dim frmMemberSecede As New frmMemberSecede(strMemberCode)
            ' The list is reloaded only when the withdrawal dialog returns OK.
            If frmMemberSecede.ShowDialog = Windows.Forms.DialogResult.OK Then
                UpdateList_Member()
            End If
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport("FUNC_INTERFACE:fnCallMemberSecede", ex)
        End Try

    End Sub

    Private Sub btnMemberPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemberPayment.Click
        Try

            ' With no checked rows, payment works on the first selected row. With checked rows, it
            ' opens one payment dialog per checked member, in list order.
            If lvMember.CheckedItems.Count = 0 Then
                If lvMember.SelectedItems.Count = 0 Then
                    Call fnMessageBox(CType(11, DF.MessageType), "학생을 선택(색반전) 또는 체크(체크표시) 하세요.")
                Else
                    Dim frmMemberPay As New frmMemberPay(CLAS_MEMBER.fnTypeCast(lvMember.SelectedItems(0).Tag).prMemberIdx)
                    If frmMemberPay.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        UpdateList_Member()
                    End If
                End If
            Else
                For Each itm As ListViewItem In lvMember.CheckedItems
                    Dim frmMemberPay As New frmMemberPay(CLAS_MEMBER.fnTypeCast(itm.Tag).prMemberIdx)
                    ' Closing a dialog without OK asks whether to cancel all. Yes ends the loop;
                    ' No goes on to the next checked member.
                    If frmMemberPay.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                        If fnMessageBox(CType(12, DF.MessageType), "모두 취소 하시겠습니까?") Then
                            Exit For
                        End If
                    End If
                Next
                ' The list is reloaded once after the loop, even when it stopped early, so
                ' payments saved in earlier dialogs appear.
                UpdateList_Member()
            End If

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub lvMember_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvMember.DoubleClick
        ' A double click on a row opens the same memo editor as the memo button, using whatever
        ' row is selected.
        UncollectMemoModify()
    End Sub

    Private Sub btnUncollectMemoModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUncollectMemoModify.Click
        UncollectMemoModify()
    End Sub

    Private Sub UncollectMemoModify()
        If strMemberCode.Length = 0 Then
            MsgBox("미납 메모를 수정할 원생을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim frmMemo As New frmUncollectMemoModify
            ' The memo form gets the member through its name panel's SetMemberCode before it is
            ' shown.
            frmMemo.MemberNamePanel.SetMemberCode = strMemberCode
            If frmMemo.ShowDialog() = Windows.Forms.DialogResult.OK Then UpdateList_Member()
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnPrintUncollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintUncollect.Click

    End Sub

    Private Sub btnSmsSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSmsSend.Click
        ' The SMS helper gets the whole list view and the form, so it works from the rows shown
        ' there.
        fnSendSMSList_ForMember(Me, lvMember)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Try
            Dim Print As New DF_LIST_PRINT(Me.Text, "", Now, True, "샘플학원", lvMember, 20)
            ' The "리스트 출력" work-log entry is written only if printing does not throw.
            Print.sbPrintDocument()

            Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 출력")

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Unlike printing, export has no Try here, so an exception from fnExcelOutput stops the
        ' handler before the log entry is written.
        DF.fnExcelOutput(lvMember, Me.Text)
        Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub

    Private Sub lvMember_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvMember.SelectedIndexChanged
        If lvMember.SelectedItems.Count = 0 Then
            strMemberCode = ""
        Else
            Try
                ' Takes the member index from the first selected row's Tag. If this throws, the
                ' error is reported and strMemberCode keeps its earlier value.
                strMemberCode = FUNC_MEMBER.fnGetCsData(lvMember.SelectedItems(0).Tag).prMemberIdx
            Catch ex As Exception
                Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub

End Class
