''' <summary>
''' 미납 메모: the member's memo on what is owed and the date promised for paying it ("예정일 없음"
''' keeps no date). Read and saved through SP_UP_MEMBER_UNCOLLECT_SELECT_FOR_MEMO / _UPDATE_FOR_MEMO.
''' </summary>
Public Class frmUncollectMemoModify

    Private Sub frmUncollectMemoModify_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtDataTable = fnGetExecProcSELECT(Me.Text, "SP_UP_MEMBER_UNCOLLECT_SELECT_FOR_MEMO", _
                                              New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                              New SqlClient.SqlParameter("@MemberIdx", MemberNamePanel.SetMemberCode))
            ' Starting checked means no date is kept; it stays so when no row comes back or
            ' PayPlanDate is null, and is cleared only when a stored date is loaded below.
            chkPayPlan.Checked = True
            If dtDataTable.Rows.Count > 0 Then
                txtMemo.Text = dtDataTable.Rows(0)("UncollectMemo").ToString
                ' A null PayPlanDate is the stored form of "no date", so the picker keeps its
                ' default value.
                If Not IsDBNull(dtDataTable.Rows(0)("PayPlanDate")) Then
                    dtpPayPlanDate.Value = CDate(dtDataTable.Rows(0)("PayPlanDate"))
                    chkPayPlan.Checked = False
                End If
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub chkPayPlan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPayPlan.CheckedChanged
        ' The date can be edited only while a date is being kept, i.e. the checkbox is cleared.
        dtpPayPlanDate.Enabled = Not chkPayPlan.Checked
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' A checked box sends DBNull, otherwise only the date part of the picker's value; a
            ' result of zero or less counts as a failed save.
            If fnGetExecProcScalar(Me.Text, "SP_UP_MEMBER_UNCOLLECT_UPDATE_FOR_MEMO", _
                                   New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                   New SqlClient.SqlParameter("@MemberIdx", MemberNamePanel.SetMemberCode), _
                                   New SqlClient.SqlParameter("@UncollectMemo", txtMemo.Text), _
                                   New SqlClient.SqlParameter("@PayPlanDate", IIf(chkPayPlan.Checked, DBNull.Value, dtpPayPlanDate.Value.Date))) <= 0 Then
                ' On failure the dialog stays open with no work-log entry.
                fnMessageBox(NControlLibrary3.DF.MessageType.Error, "미납 메모를 저장하지 못하였습니다.") : Exit Sub
            End If
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "미납 메모 수정")
            ' Setting DialogResult closes the dialog and tells the caller the memo was saved.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

End Class
