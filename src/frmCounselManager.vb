Imports NControlLibrary3

''' <summary>
''' 상담 관리: the academy's counselling records; a record is added for a member picked with
''' frmMemberSearch (frmMemberCounselReg, or frmCounselAdd for a detailed one) and changed or
''' deleted from the list.
''' </summary>
Public Class frmCounselManager

    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Reloads the given list from SP_Member_Counsel_SELECT, filtered by the search box. Each row's
    ''' Tag holds a CodeItems built from CounselIdx and MemberIdx. The modify and delete handlers
    ''' read CodeAString back as the counselling key and CodeData as the member key.
    ''' </summary>
    Private Sub fnUpdateList(ByVal lvListItem As VistaControls.VistaList)
        Try
            Me.Cursor = Cursors.WaitCursor
            dtDataTable = fnGetExecProcSELECT(Me.Text, "SP_Member_Counsel_SELECT", _
                                              New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                              New SqlClient.SqlParameter("@Keyword", txtSearchKeyword.Text))
            ' Repainting is suspended while the list is cleared and refilled. The Catch also calls
            ' EndUpdate so that a failed load does not leave the list frozen.
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()
            For Each dr As DataRow In dtDataTable.Rows
                With lvListItem.Items.Add(DF.fnFormatDate(CDate(dr("RegDate"))), 0)
                    .Tag = New CodeItems(dr("CounselIdx"), dr("MemberIdx"))
                    .SubItems.Add(dr("MemberName").ToString)
                    .SubItems.Add(dr("StatusText").ToString)
                    .SubItems.Add(dr("CounselTitle").ToString)
                    .SubItems.Add(DF.fnFormatEnterReplace(dr("EtcMemo").ToString))
                End With
            Next
            lvListItem.EndUpdate()
            ' The count reflects the rows actually added, so a failed load shows no new total.
            lblStatus1.Text = "전체: " & fnFormatComma(lvListItem.Items.Count) & "건"
        Catch ex As Exception
            lvListItem.EndUpdate()
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>The member the new record is for, picked in frmMemberSearch; 0 when cancelled.</summary>
    Private Function fnSelectMember() As Integer
        ' The search dialog opens with the current keyword already filled in. A cancelled dialog
        ' gives 0, which the callers treat as no member chosen.
        Dim frm As New frmMemberSearch(txtSearchKeyword.Text, "A", True)
        If frm.ShowDialog = DialogResult.OK Then Return frm.fnGetMemberIdx
        Return 0
    End Function

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call fnUpdateList(lvList)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click, btnRefresh.Click
        Call fnUpdateList(lvList)
    End Sub

    Private Sub txtSearchKeyword_KeyEnter() Handles txtSearchKeyword.KeyEnter
        Call fnUpdateList(lvList)
    End Sub

    ''' <summary>
    ''' Passing 0 as the second argument opens frmMemberCounselReg for a new record for the chosen
    ''' member. The list is reloaded only when that dialog returns OK.
    ''' </summary>
    Private Sub btnCounselAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCounselAdd.Click
        Dim intMemberIdx As Integer = fnSelectMember()
        If intMemberIdx <= 0 Then Exit Sub
        Dim frm As New frmMemberCounselReg(intMemberIdx, 0)
        If frm.ShowDialog = DialogResult.OK Then Call fnUpdateList(lvList)
    End Sub

    ''' <summary>
    ''' The detailed entry goes through fnCallMemberAddCounselAdd with the member key as a string.
    ''' The list is reloaded only when that call returns True.
    ''' </summary>
    Private Sub btnCounselDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCounselDetail.Click
        Dim intMemberIdx As Integer = fnSelectMember()
        If intMemberIdx <= 0 Then Exit Sub
        If fnCallMemberAddCounselAdd(CStr(intMemberIdx)) Then Call fnUpdateList(lvList)
    End Sub

    ''' <summary>
    ''' Double-clicking a row uses this same handler. Exactly one row must be selected. The member
    ''' key and counselling key are passed in the same order btnCounselAdd uses, where 0 stands for
    ''' a new record.
    ''' </summary>
    Private Sub btnCounselModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCounselModify.Click, lvList.DoubleClick
        If lvList.vcValidListSelect(DF.ValidListItem.Single, "상담") = False Then Exit Sub
        Dim ci As CodeItems = CodeItems.fnCtype(lvList)
        Dim frm As New frmMemberCounselReg(CInt(ci.CodeData), CInt(ci.CodeAString))
        If frm.ShowDialog = DialogResult.OK Then Call fnUpdateList(lvList)
    End Sub

    ''' <summary>
    ''' Needs a single selected row and a confirmation (message type 12 as it stands). Only a scalar
    ''' result above 0 counts as a deletion; only then is it logged and the list reloaded. Otherwise
    ''' the screen stays unchanged.
    ''' </summary>
    Private Sub btnCounselDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCounselDel.Click
        If lvList.vcValidListSelect(DF.ValidListItem.Single, "상담") = False Then Exit Sub
        If fnMessageBox(12, "선택된 상담을 삭제하시겠습니까?") = False Then Exit Sub
        If CInt(fnGetExecProcScalar(Me.Text, "SP_Member_Counsel_DELETE", New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                    New SqlClient.SqlParameter("@CounselIdx", CInt(CodeItems.fnCtype(lvList).CodeAString)))) > 0 Then
            fnAddWorking(Me.Text, WorkingLogDiv.Delete, "상담 삭제")
            Call fnUpdateList(lvList)
        End If
    End Sub

    ''' <summary>
    ''' Prints the list exactly as it is shown, with the current filter applied. The run is logged
    ''' only if printing returns without throwing.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim ldlPrint As New DF_LIST_PRINT(Me.Text, "", Now, True, VAR_COMPANY_NAME, lvList, 20)
            ldlPrint.sbPrintDocument()
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 출력")
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Exports the rows currently shown. The log entry is written right after the call returns.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Call DF.fnExcelOutput(Me.lvList, Me.Text)
        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub
End Class
