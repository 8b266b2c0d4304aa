' Shows the current company's billing date, billing day, reminder SMS setting and SMS/LMS/MMS unit
' prices. Update_PayInfo fills every field, both on load and again whenever a child dialog returns
' OK.
Imports NControlLibrary3

Partial Public Class frmPayInfo

    Private Sub frmPayInfo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call Update_PayInfo()

    End Sub

    Private Sub Update_PayInfo()

        ' The date and the day come from the same pipe-delimited string, but the function is
        ' called once for each. Index 1 needs at least one "|" in the result.
        txtBillingDate.Text = "~" & fnUpdate_BillingInfo.Split("|")(0)

        txtBillingDay.Text = fnUpdate_BillingInfo.Split("|")(1) & "일"

        txtRemindSMS.Text = fnGetReimaindSms()

        dtDataTable = fnGetExecProcSELECT("PJ_RaldeLinDB..SP_UP_COMPANY_SELECT_FOR_BILLINGINFO", New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY))

        ' With no rows, the price boxes keep their previous text. With several rows, each row
        ' overwrites the last, so the final row's prices remain.
        If dtDataTable.Rows.Count > 0 Then
            For Each DR As DataRow In dtDataTable.Rows
                txtPriceSms.Text = DF.fnFormatComma(DR("SmsPrice")) & "원"
                txtPriceLms.Text = DF.fnFormatComma(DR("LmsPrice")) & "원"
                txtPriceMms.Text = DF.fnFormatComma(DR("MmsPrice")) & "원"
            Next
        End If

    End Sub

    Private Sub btnBillingAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnBillingAdd.Click
        Dim frmPayBillingAdd As New frmPayBillingAdd()

        ' Only an OK result triggers a reload.
        If frmPayBillingAdd.ShowDialog() = Windows.Forms.DialogResult.OK Then '변경값 업데이트
            Call Update_PayInfo()
        End If

    End Sub

    Private Sub btnSMSAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnSMSAdd.Click

        Dim frmCfgSmsChargeReg As New frmCfgSmsChargeReg()

        If frmCfgSmsChargeReg.ShowDialog() = Windows.Forms.DialogResult.OK Then '변경값 업데이트
            Update_PayInfo()
        End If

    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult closes the form when it was shown modally.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
