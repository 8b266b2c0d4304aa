' Collects a company's cash-receipt linking details, checks them field by field, and submits them
' through one stored procedure. Load fills in the company name and phone from shared globals. The
' OK handler runs its checks in order, stops at the first failure and puts focus on that field.
' After the save it clears the shared cash-receipt flag, sends a notice SMS, logs the action and
' closes with OK, while any exception goes to the shared error reporter instead.
Imports NControlLibrary3.DF

Public Class frmConfigCashReceiptAdd
    ''' <summary>
    ''' Only fills in defaults, and the user can still edit both fields before submitting.
    ''' </summary>
    Private Sub frmConfigCashReceiptAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '학원 상호 
        Me.txtAcaTitle.Text = VAR_COMPANY_NAME

        '학원 전화번호
        Me.txtAcaTel.fnSetNumber = VAR_COMPANY_TEL

    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If Me.txtAcaTitle.Text.Length = 0 Then
            MsgBox("가맹점 상호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Me.txtAcaTitle.Focus()
            Exit Sub
        End If

        ' Each part is checked only for a minimum length, so longer input also passes. For
        ' example, "123", "45" and "67890" pass and are later joined as "123-45-67890".
        If Me.txtBusiness1.Text.Length < 3 Then
            MsgBox("사업자등록번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Me.txtBusiness1.Focus()
            Exit Sub
        End If

        If Me.txtBusiness2.Text.Length < 2 Then
            MsgBox("사업자등록번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Me.txtBusiness2.Focus()
            Exit Sub
        End If

        If Me.txtBusiness3.Text.Length < 5 Then
            MsgBox("사업자등록번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Me.txtBusiness3.Focus()
            Exit Sub
        End If

        '전화번호 체크
        If Me.txtAcaTel.fnGetOnlyNumber.Length < 6 Then
            MsgBox("전화번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Me.txtAcaTel.Focus()
            Exit Sub
        End If

        ' This length check has to come before the prefix check, because Substring(0, 3) throws on
        ' a string shorter than three characters.
        If Me.txtDacomID.Text.Length < 7 Then
            MsgBox("가맹점 아이디를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Me.txtDacomID.Focus()
            Exit Sub
        End If

        ' ToUpper makes the prefix check case-insensitive, so "ntw1234" is accepted.
        If Me.txtDacomID.Text.Substring(0, 3).ToUpper <> "NTW" Then
            MsgBox("가맹점 아이디는 NTW로 시작하여야 합니다.", MsgBoxStyle.Exclamation)
            Me.txtDacomID.Focus()
            Exit Sub
        End If

        If Me.txtDacomPwd.Text.Length = 0 Then
            MsgBox("가맹점 비밀번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Me.txtDacomPwd.Focus()
            Exit Sub
        End If

        ' When the feature is already on, an extra prompt warns that changing the details stops
        ' online issuing for a while. Answering No at either prompt leaves everything unchanged.
        If VARS_CONFIG.VAR_CASHRECEIPT_USE_TF Then
            If MsgBox("연동 정보를 변경하면 변경된 정보가 적용되기전까지 온라인 현금영수증 발급이 불가능합니다." & Chr(13) & Chr(10) & "그래도 계속하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        If MsgBox("온라인 현금영수증 연동 신청하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim intResult As Integer = 0

            Dim strProcNm As String = "SP_COMPANY_CASHRECEIPT_INSERT_UPDATE"
            ' The business number is sent joined with dashes and the phone number with its
            ' formatting symbols, not as the parts were typed.
            Dim Params() As SqlClient.SqlParameter = { _
                                                       New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                                       New SqlClient.SqlParameter("@DacomID", Me.txtDacomID.Text), _
                                                       New SqlClient.SqlParameter("@DacomPwd", Me.txtDacomPwd.Text), _
                                                       New SqlClient.SqlParameter("@CompanyTitle", Me.txtAcaTitle.Text), _
                                                       New SqlClient.SqlParameter("@CompanyTel", Me.txtAcaTel.fnGetNumberWithSymbol), _
                                                       New SqlClient.SqlParameter("@BusinessNum", Me.txtBusiness1.Text & "-" & Me.txtBusiness2.Text & "-" & Me.txtBusiness3.Text) _
                                                     }
            ' CInt throws on a null or non-numeric scalar result. That jumps to the Catch, which
            ' skips the flag change, the SMS and the log entry.
            intResult = CInt(fnGetExecProcScalar(strProcNm, Params))

            '가맹점 정보 변경
            VARS_CONFIG.VAR_CASHRECEIPT_USE_TF = False
            ' The SMS text includes the company name so the receiver can tell which company
            ' applied.
            fnSmsSend_Ngram(strConn, VAR_COMPANY_KEY, "010-1234-5678", "1500-0000", "[EH] 현금영수증 연동 신청(" & VAR_COMPANY_NAME & ")")

            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Insert, "현금영수증 연동 신청")

            MsgBox("현금영수증 연동 신청이 완료되었습니다." + Chr(13) + Chr(10) + _
                   "실제 연동된 기능을 이용하기 위해서 관리자 승인이 필요하며, 업무일 기준으로 1일 정도 소요됩니다.", MsgBoxStyle.Information)

            ' Setting DialogResult closes a modally shown form and tells the caller the request
            ' was sent.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            ' Restores the cursor whether the save succeeded or failed.
            Me.Cursor = Cursors.Default
        End Try

    End Sub
End Class
