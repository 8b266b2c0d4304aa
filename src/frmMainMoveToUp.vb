Imports System.Data.SqlClient

Public Class frmMainMoveToUp

#Region " 클래스 내에서 전역적으로 사용되는 변수 선언 [ frmMainMoveToUp ] "


    ''' <summary>
    ''' 클래스 내에서 전역적으로 사용되는 변수 선언
    ''' </summary>
    ''' <remarks></remarks>
    Private blnMobileCheckTF As Boolean = False
    ''' <summary>
    ''' Set only after the lookup returns a row; the OK handler refuses to proceed while this is
    ''' False.
    ''' </summary>
    Private blnUserCheckTF As Boolean = False
    ''' <summary>
    ''' Holds the code from the most recent request; a new request replaces it, and the check
    ''' handler compares typed input against it.
    ''' </summary>
    Private strAuthNumber As String = String.Empty
    ''' <summary>
    ''' Taken from the looked-up row, it is the only parameter the update procedure receives, and
    ''' the OK handler exits silently while it is empty.
    ''' </summary>
    Private strCompanyKey As String = String.Empty


#End Region

#Region " 화면 이벤트 처리부 : [ frmMainMoveToUp ]"

    ''' <summary>
    ''' 이용자 확인
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnCheckUser_Click(sender As System.Object, e As System.EventArgs) Handles btnCheckUser.Click


        '유효성을 검증한다.
        If txtName.TextLength = 0 Then MsgBox("사용자 이름을 확인하여 주세요.", MsgBoxStyle.Exclamation) : txtName.Focus() : Exit Sub
        If txtUserID.TextLength = 0 Then MsgBox("사용자 ID를 확인하여 주세요.", MsgBoxStyle.Exclamation) : txtUserID.Focus() : Exit Sub
        If txtUserPwd.TextLength = 0 Then MsgBox("비밀번호를 확인하여 주세요.", MsgBoxStyle.Exclamation) : txtUserPwd.Focus() : Exit Sub


        Try

            Me.Cursor = Cursors.WaitCursor

            ' The password is sent as the value returned by fnReturnMD5, not as typed, alongside
            ' the user ID and name.
            dtDataTable = mdCommonFunction.fnGetExecProcSELECT("SP_UP_USER_SELECT_FOR_MOVETOUP" _
                                                               , New SqlClient.SqlParameter("@UserID", txtUserID.Text) _
                                                               , New SqlClient.SqlParameter("@UserPWD", NControlLibrary3.DF.fnReturnMD5(txtUserPwd.Text)) _
                                                               , New SqlClient.SqlParameter("@UserName", txtName.Text) _
                                                               )

            If dtDataTable.Rows.Count > 0 Then
                ' If several rows come back, each pass overwrites the same fields, so the last
                ' row's values are the ones kept.
                For Each dtRow As DataRow In dtDataTable.Rows


                    txtAcademyName.Text = CStr(dtRow.Item("CompanyName"))
                    txtPhone.Text = NControlLibrary3.DF.fnFormatPhoneNumber(CStr(dtRow.Item("Mobile")))
                    strCompanyKey = CStr(dtRow.Item("CompanyKey"))
                    ' Clears any earlier code confirmation, so every new user check needs a fresh
                    ' code before OK will proceed.
                    blnMobileCheckTF = False

                    ' btnOK reads this button's Enabled state as "no code sent yet", so enabling
                    ' it here blocks OK until a send succeeds.
                    btnRequestAuth.Enabled = True

                    blnUserCheckTF = True


                Next
            Else
                MsgBox("사용자 정보가 없습니다. 다시 확인하여 주세요.", MsgBoxStyle.Exclamation)
                ' Leaving here still runs the Finally block, so the cursor is restored.
                Exit Sub
            End If

        Catch ex As Exception

            ' Exceptions are reported under the form's caption, and the Finally block resets the
            ' cursor either way.
            FUNC_REPORT.fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnRequestAuth_Click(sender As System.Object, e As System.EventArgs) Handles btnRequestAuth.Click

        Dim strPost As String = ""

        ' Each click creates a new 8-character code, so only the latest one sent will match.
        strAuthNumber = NControlLibrary3.DF.fnGetRandom(8, True, False)

        strPost = "에듀그램UP 변경 신청 인증번호 [" & strAuthNumber & "]입니다. 정확히 입력하세요."
        ' Buttons change only when sending returns True; otherwise the request button stays
        ' enabled and the user can try again.
        If NControlLibrary3.DF.fnSmsSend_Ngram(strConn, "에듀하이UP", txtPhone.Text, "", strPost) Then

            btnRequestAuth.Enabled = False
            btnCheckAuth.Enabled = True
            MsgBox("인증 번호가 전송되었습니다." & vbNewLine & "전송 받은 인증 번호를 정확히 입력하여 주세요.", MsgBoxStyle.Information)
            txtAuthNum.Focus()

        End If

    End Sub

    Private Sub btnCheckAuth_Click(sender As System.Object, e As System.EventArgs) Handles btnCheckAuth.Click

        If txtAuthNum.Text.Length = 0 Then MsgBox("인증번호를 입력하여 주세요.", MsgBoxStyle.Exclamation) : Exit Sub

        ' An exact string comparison, so extra spaces or a different case make it fail.
        If txtAuthNum.Text = strAuthNumber Then

            blnMobileCheckTF = True

            ' Disabling the button once the code matches keeps the confirmed state from being
            ' checked again.
            btnCheckAuth.Enabled = False

            MsgBox("에듀하이UP 변경을 위한 준비가 모두 완료되었습니다." & vbNewLine & "변경을 원하시면 아래의 확인 버튼을 클릭하여 주세요.", MsgBoxStyle.Information)
        Else
            MsgBox("잘못된 인증번호를 입력하였습니다. 다시 입력하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click

        If chkAgreement.Checked = False Then MsgBox("에듀하이UP 변경 내용에 동의하셔야 진행할 수 있습니다.", MsgBoxStyle.Exclamation) : Exit Sub
        If blnUserCheckTF = False Then MsgBox("이용자 확인을 클릭하여 주시기 바랍니다.", MsgBoxStyle.Exclamation) : Exit Sub
        ' Still enabled means no code has been sent successfully since the last user check.
        If btnRequestAuth.Enabled = True Then MsgBox("휴대전화 인증 요청을 클릭하여 휴대전화 인증을 받으시기 바랍니다.", MsgBoxStyle.Exclamation) : Exit Sub
        If blnMobileCheckTF = False Then MsgBox("휴대전화 인증번호를 확인하여 주시기 바랍니다.", MsgBoxStyle.Exclamation) : Exit Sub


        ' Two separate Yes/No prompts follow; answering No to either one stops without any
        ' database call.
        If MsgBox("정말로 에듀하이UP으로 변경하시겠습니까?" & vbNewLine & _
                  "변경 후에는 에듀하이는 접속을 할 수 없으니 데모 체험을 통하여 충분히 검토하시기 바랍니다.", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub

        If MsgBox("정말로 에듀하이UP으로 변경하시겠습니까?" & vbNewLine & _
                  "(마지막 확인 질문입니다.)", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub

        If strCompanyKey.Length = 0 Then Exit Sub

        Try

            Me.Cursor = Cursors.WaitCursor

            Dim intNum As Integer = 0

            ' The procedure's scalar result goes through CInt, and only a value above zero counts
            ' as success.
            intNum = CInt(mdCommonFunction.fnGetExecProcScalar("SP_UP_USER_UPDATE_FOR_MOVETOUP" _
                                                               , New SqlParameter("@CompanyKey", strCompanyKey) _
                                                               ))

            If intNum > 0 Then
                MsgBox("에듀하이UP 사용자 전환이 완료되었습니다.", MsgBoxStyle.Information)
                ' Setting DialogResult closes a modally shown form and returns OK to the caller;
                ' when the result is zero or less, the form stays open with no message.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

End Class
