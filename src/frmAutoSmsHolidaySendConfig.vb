' On load the form reads the company's weekend and holiday auto-SMS flags into three check boxes,
' and OK writes the current check box states back through a stored procedure, logs the change and
' closes with an OK result.
Imports System.Data.SqlClient

Public Class frmAutoSmsHolidaySendConfig

    Private Sub frmAutoSmsHolidaySendConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UpdateInfo_AutoSmsConfig()
    End Sub

    '//================================================================================
    '// 자동 SMS 설정 업데이트
    '//================================================================================
    Private Sub UpdateInfo_AutoSmsConfig()
        Try
            Cursor = Windows.Forms.Cursors.WaitCursor

            dtDataTable = fnGetExecProcSELECT("SP_UP_COMPANY_AUTOSMS_HOLIDAY_SELECT", _
                                              New SqlParameter("@CompanyKey", VAR_COMPANY_KEY))

            ' With no rows the check boxes keep their designer defaults; with several rows each
            ' overwrites the previous one, so the last row wins.
            If dtDataTable.Rows.Count > 0 Then
                For Each VAR_ROW_DataRow As DataRow In dtDataTable.Rows
                    ' A null column value makes CBool throw, which the Catch reports, leaving the
                    ' remaining boxes unchanged.
                    chkSendSatTF.Checked = CBool(VAR_ROW_DataRow.Item("SendSaturdayTF"))
                    chkSendSunTF.Checked = CBool(VAR_ROW_DataRow.Item("SendSundayTF"))
                    chkSendHolidayTF.Checked = CBool(VAR_ROW_DataRow.Item("SendHolidayTF"))

                Next
            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Try
            Cursor = Windows.Forms.Cursors.WaitCursor

            ' The scalar result is discarded; the call is made only to save the three flags for
            ' VAR_COMPANY_KEY.
            fnGetExecProcScalar("SP_UP_COMPANY_AUTOSMS_HOLIDAY_INSERT", _
                                New SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                New SqlParameter("@SendSaturdayTF", chkSendSatTF.Checked), _
                                New SqlParameter("@SendSundayTF", chkSendSunTF.Checked), _
                                New SqlParameter("@SendHolidayTF", chkSendHolidayTF.Checked))

            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "SMS 휴무 전송 설정", "")
            fnShowMsg(MessageList.MsgModify)

            ' Setting DialogResult closes a modally shown form; after an exception it stays open.
            DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Windows.Forms.Cursors.Default
        End Try
    End Sub
End Class
