' Runs a multi-step registration dialog: intPageNumber selects the step, and fnPageChange shows
' each step control whose Tag equals that number while switching the Next, Previous and OK
' buttons. Before every move it checks the current step's input. Pressing OK re-checks the
' agreement and user details, copies the user details into UcCompanyInfo1, saves the company, and
' then saves the user with the returned company key. Callers read the new ID and password through
' fnUserID and fnUserPWD.
Imports NControlLibrary3

Public Class frmMainLoginUserRegiste
    Inherits frm1ShowDialogParent
    ''' <summary>
    ''' Step 1 is the opening step; the Next and Previous buttons move between steps 2 and 5.
    ''' </summary>
    Dim intPageNumber As Integer = 1        '현재 페이지 번호

    Public Function fnVelidateCheck() As Boolean
        '회원가입 체크
        Dim blnReturn As Boolean = True

        ' To jump back to a step, set intPageNumber to one below it and call fnPageChange(True);
        ' for example, 1 lands on the agreement step 2, and 3 lands on step 4.
        If UcUserAgreement1.fnGetAgreementTF() = False Then
            fnMessageBox(DF.MessageType.Exclamation, "약관에 동의 해 주세요.")
            intPageNumber = 1
            fnPageChange(True)
            btnOK.Enabled = True
            Return False
        End If

        If UcUserInfo1.fnVelidateCheck() = False Then
            intPageNumber = 3
            fnPageChange(True)
            btnOK.Enabled = True
            Return False
        End If

        Return blnReturn
    End Function

    ''' <summary>
    ''' The checks for the current step run before any move, going back included, and a failed check
    ''' returns without changing the step.
    ''' </summary>
    Private Sub fnPageChange(ByVal isNextTF As Boolean)
        Select Case intPageNumber
            Case 2
                If UcUserAgreement1.chkAgreement.Checked = False Then
                    MsgBox("이용자 약관에 동의하여야 합니다.", MsgBoxStyle.Exclamation)
                    UcUserAgreement1.chkAgreement.Focus()
                    Return
                End If
            Case 3
                If Me.chkAgreement.Checked = False Then
                    MsgBox("개인정보 정책에 동의하여야 합니다.", MsgBoxStyle.Exclamation)
                    Me.chkAgreement.Focus()
                    Return
                End If
            Case 4
                If UcUserInfo1.btnMobileAuth.Enabled = True Then
                    MsgBox("사용자 본인확인을 해주세요.", MsgBoxStyle.Exclamation)
                    Return
                End If

                If UcUserInfo1.txtNewPWD1.Text.Length < 10 Then
                    MsgBox("비밀번호는 10자 이상 입력하여야 합니다.", MsgBoxStyle.Exclamation)
                    UcUserInfo1.txtNewPWD1.Focus()
                    Return
                End If
        End Select

        Try
            ' Forward movement stops at 5, and backward movement stops at 2, so steps 1 and 6 are
            ' never reached from here.
            If isNextTF = True Then
                If intPageNumber >= 5 Then
                    btnNext.Visible = False
                Else
                    intPageNumber += 1
                End If
            Else
                If intPageNumber <= 2 Then
                    btnPre.Enabled = False
                Else
                    intPageNumber -= 1
                End If
            End If

            btnNext.Visible = intPageNumber < 5
            btnNext.Enabled = intPageNumber < 5
            ' OK appears only on step 5, where Next is hidden, and is enabled exactly when Next is
            ' disabled.
            btnOK.Visible = Not btnNext.Visible
            btnOK.Enabled = Not btnNext.Enabled
            btnNext.BringToFront()
            btnPre.Enabled = intPageNumber > 2

            ' Each control's Tag holds its step number, so only the control whose Tag matches the
            ' current step stays visible.
            pnlRegStep1.Visible = CInt(pnlRegStep1.Tag) = intPageNumber
            UcCompanyInfo1.Visible = CInt(UcCompanyInfo1.Tag) = intPageNumber
            UcUserAgreement1.Visible = CInt(UcUserAgreement1.Tag) = intPageNumber
            UcUserInfo1.Visible = CInt(UcUserInfo1.Tag) = intPageNumber
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub UcRaldeLinOpening1_StartRaldeLinRegister() Handles UcRaldeLinOpening1.StartRaldeLinRegister
        ' Hides the opening control and advances from step 1 to step 2.
        UcRaldeLinOpening1.Visible = False
        btnPre.Visible = True
        btnCancel.Visible = True

        fnPageChange(True)
    End Sub

    Private Sub UcRaldeLinOpening1_StartMoveToUp() Handles UcRaldeLinOpening1.StartMoveToUp
        ' Setting DialogResult on a modal form closes it once this handler returns, so the other
        ' form opens after this dialog is dismissed.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        MsgBox("이 창은 기존 에듀하이를 사용하시는 고객께서" & vbNewLine & _
               "에듀하이UP으로 변경을 위한 창입니다." & vbNewLine & vbNewLine & _
               "에듀하이 신규 가입을 희망하시는 고객께서는 이 창을 닫으신후 신규 가입을 해주시기 바랍니다.", MsgBoxStyle.Information)

        Dim frm As New RaldeLin.frmMainMoveToUp
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub btnPre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPre.Click
        fnPageChange(False)
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        fnPageChange(True)
    End Sub
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '회원가입
        btnOK.Enabled = False

        ' The button stays disabled during the save so that a repeated click cannot register
        ' twice.
        If fnVelidateCheck() = False Then
            btnOK.Enabled = True
            Exit Sub
        End If

        ' The company record is saved first, because the user record needs the company key that
        ' this save produces.
        UcCompanyInfo1.fnUserID = UcUserInfo1.fnUserID
        UcCompanyInfo1.fnUserName = UcUserInfo1.fnUserName
        UcCompanyInfo1.fnUserJumin = UcUserInfo1.fnUserJumin
        UcCompanyInfo1.fnSetEmailMobile(UcUserInfo1.fnEmail, UcUserInfo1.fnMobile)

        If UcCompanyInfo1.fnSetSave() = True Then
            UcUserInfo1.fnCompanyKey = UcCompanyInfo1.fnCompanyKey
            If UcUserInfo1.fnSetSave() = True Then
                Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Insert, "회원가입")

                If fnMessageBox(DF.MessageType.Question, "회원 가입되었습니다. 에듀하이UP 선택에 감사드립니다." & vbNewLine & "추가로 학원 포털 에듀그램넷에 학원 무료 등록 하시겠습니까?") = True Then
                    DF.fnViewWebPage("http://www.academy-portal.example/Detail/Academy/AcademyRegister.asp")
                End If

                ' Setting OK closes the dialog and tells the caller to read fnUserID and
                ' fnUserPWD.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If

        ' The button is re-enabled after both a failure and a success, so the user can retry.
        btnOK.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns the ID from UcUserInfo1; it is meaningful only after a successful registration.
    ''' </summary>
    Public Function fnUserID() As String
        Return UcUserInfo1.fnUserID
    End Function

    Public Function fnUserPWD() As String
        Return UcUserInfo1.fnUserPWD
    End Function

    Private Sub chkAgreement_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAgreement.CheckedChanged
        ' OK is usable only while this form's own agreement box is ticked.
        If chkAgreement.Checked = True Then
            btnOK.Enabled = True
        Else
            btnOK.Enabled = False
        End If
    End Sub

    Dim CurrentFontSize As Single = 9
    Private AgreementFont As Font

    Private Sub fnSetAgreementFont()
        ' The old font is disposed only after the text box has switched to the new one, so the
        ' control never holds a disposed font.
        Dim previousFont As Font = AgreementFont
        AgreementFont = New Font("굴림", CurrentFontSize)
        txtAgreement.Font = AgreementFont
        If previousFont IsNot Nothing Then previousFont.Dispose()
    End Sub

    Private Sub btnFontSizeDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFontSizeDown.Click
        CurrentFontSize -= 1
        ' The size has a floor of 6; at size 6, pressing this button gives 5, which is then
        ' clamped back to 6.
        If CurrentFontSize < 6 Then CurrentFontSize = 6

        fnSetAgreementFont()
    End Sub

    Private Sub btnFontSizeUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFontSizeUp.Click
        CurrentFontSize += 1
        ' Only the lower bound is enforced, so repeated presses keep making the text larger
        ' without limit.
        If CurrentFontSize < 6 Then CurrentFontSize = 6

        fnSetAgreementFont()
    End Sub
End Class
