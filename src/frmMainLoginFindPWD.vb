Imports NControlLibrary3

Public Class frmMainLoginFindPWD
    Inherits frm1ShowDialogParent

    Dim intUserIdx As Integer = 0

    ''' <summary>
    ''' Looks up the account by name and the two-part number, then fills the ID, masked hint,
    ''' question combo and phone; returns True only when at least one row came back.
    ''' </summary>
    Private Function lfnUpdateInfo() As Boolean
        lfnUpdateInfo = False
        Try
            Cursor = Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_User_SELECT_FOR_IdFind"
            With cmdSQL.Parameters
                .Clear()
                .Add("@UserName", SqlDbType.VarChar).Value = txtUserName.Text
                ' Both halves are joined with a hyphen, so "123456" and "1234567" are sent as
                ' "123456-1234567"; lfnSave builds the same value the same way.
                .Add("@Jumin", SqlDbType.VarChar).Value = txtJumin1.Text & "-" & txtJumin2.Text
                .Add("@VerUp", SqlDbType.Bit).Value = True
            End With
            da.SelectCommand = cmdSQL
            ' The table is cleared before the connection opens, so if Open or Fill throws, the
            ' table is empty and the second block shows the not-found message instead of stale
            ' rows.
            dtDataTable.Clear() : strConn.Open() : da.Fill(dtDataTable)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
            strConn.Close()
        End Try

        Try
            If dtDataTable.Rows.Count > 0 Then
                ' Every row overwrites the same fields, so when several rows match, the last one's
                ' values remain.
                For Each dr As DataRow In dtDataTable.Rows
                    intUserIdx = dr("UserIdx")
                    txtUserID.Text = dr("UserID").ToString
                    ' Keeps up to three leading characters and appends five asterisks: "seoul"
                    ' gives "seo*****" and "ab" gives "ab*****".
                    txtPWHint.Text = dr("PassAnswer").ToString.Substring(0, Math.Min(3, dr("PassAnswer").ToString.Length)) & "*****"
                    Call DF.fnSetComboIdx(cboPwdQuestion, dr("PasswordQuestionIdx"))
                    txtPhone.fnSetNumber = dr("Mobile").ToString
                Next
                lfnUpdateInfo = True
            Else
                fnMessageBox(DF.MessageType.emInformation, "아이디를 찾을 수 없습니다. 이름 또는 주민등록번호를 확인하세요.")
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Generates a numeric temporary password, stores only its DB.fnReturnMD5 hash through the
    ''' update procedure, and texts the plain value to the loaded phone number only when the
    ''' procedure returns a positive value.
    ''' </summary>
    Private Function lfnSave() As Boolean
        lfnSave = False
        Dim intRetVal As Integer = 0
        Dim strPassword As String = ""
        Dim bytRandom(3) As Byte
        Try
            Cursor = Cursors.WaitCursor
            Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider
                rng.GetBytes(bytRandom)
            End Using
            ' The modulo yields 0 to 888887, so the result always lies between 111111 and 999998
            ' and always has six digits; for example, a raw value of 1000000 gives 111112 + 111111
            ' = 222223.
            Dim intRandomValue As Integer = 111111 + CInt(BitConverter.ToUInt32(bytRandom, 0) Mod 888888UI)
            strPassword = intRandomValue.ToString

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_User_UPDATE_For_PWD"
            With cmdSQL.Parameters
                .Clear()
                .Add("@UserIdx", SqlDbType.Int).Value = intUserIdx
                .Add("@UserID", SqlDbType.VarChar).Value = txtUserID.Text
                .Add("@OldUserPWD", SqlDbType.VarChar).Value = ""
                .Add("@UserPWD", SqlDbType.VarChar).Value = DF.fnReturnMD5(strPassword)
                .Add("@PasswordQuestionIdx", SqlDbType.Int).Value = fnComboData(cboPwdQuestion)
                .Add("@PassAnswer", SqlDbType.VarChar).Value = txtPwdAnswer.Text
                .Add("@UserName", SqlDbType.VarChar).Value = txtUserName.Text
                .Add("@Jumin", SqlDbType.VarChar).Value = txtJumin1.Text & "-" & txtJumin2.Text
                .Add("@IsAdminTF", SqlDbType.Bit).Value = True
            End With
            ' If anything above throws, intRetVal keeps its initial 0 and falls into Case Else
            ' below.
            strConn.Open() : intRetVal = cmdSQL.ExecuteScalar
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
            strConn.Close()
        End Try

        Select Case intRetVal
            Case Is > 0
                lfnSave = True
                fnSendSMSList_ForAdmin(txtPhone.fnGetOnlyNumber, "샘플학원 임시비밀번호[" & strPassword & "] 로그인 후 변경해 주세요.", "비번찾기")
            ' A return of -4 means the submitted details were rejected, so the user is sent back
            ' to the answer box.
            Case -4
                fnMessageBox(DF.MessageType.emInformation, "입력한 정보가 정확하지 않습니다.")
                txtPwdAnswer.Focus()
            Case Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intRetVal, "")
        End Select
    End Function

    ''' <summary>
    ''' Each check stops at the first empty box, so only one message is shown per click.
    ''' </summary>
    Private Function lfnDataVelidate_ForID() As Boolean
        ' This initial True is replaced at once by the first check's result.
        lfnDataVelidate_ForID = True
        lfnDataVelidate_ForID = fnValidTextBox(txtUserName, "사용자 이름")
        If lfnDataVelidate_ForID = False Then Exit Function
        lfnDataVelidate_ForID = fnValidTextBox(txtJumin1, "주민등록번호")
        If lfnDataVelidate_ForID = False Then Exit Function
        lfnDataVelidate_ForID = fnValidTextBox(txtJumin2, "주민등록번호")
        If lfnDataVelidate_ForID = False Then Exit Function
    End Function

    Private Function lfnDataVelidate_ForPwd() As Boolean
        lfnDataVelidate_ForPwd = True
        lfnDataVelidate_ForPwd = fnValidTextBox(txtUserID, "아이디")
        If lfnDataVelidate_ForPwd = False Then Exit Function
        lfnDataVelidate_ForPwd = fnValidTextBox(txtPwdAnswer, "본인 확인 답변")
        If lfnDataVelidate_ForPwd = False Then Exit Function
        ' The ID and answer are checked first, then the same name and number checks used by ID
        ' lookup.
        Return lfnDataVelidate_ForID()
    End Function

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call fnSetComboPasswordQuestion(cboPwdQuestion)

            ' Set only after the combo is filled; an exception there leaves the flag unset.
            isFormLoadComplete = True
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnIdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIdFind.Click
        If lfnDataVelidate_ForID() = False Then Exit Sub
        ' On success the cursor moves to the answer box for the password step; otherwise it moves
        ' to the ID box.
        If lfnUpdateInfo() = True Then
            txtPwdAnswer.Focus()
        Else
            txtUserID.Focus()
        End If
    End Sub

    Private Sub btnPwdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPwdFind.Click
        If lfnDataVelidate_ForPwd() = False Then Exit Sub
        If lfnSave() = True Then
            fnShowMsg("임시 비밀번호가 발급되었습니다. 휴대폰 문자 메시지를 확인하세요." & vbNewLine & _
                      "임시 비빌번호는 로그인후 변경하세요.")
            ' Setting DialogResult ends a modal showing with OK, after which the caller can read
            ' the ID through fnGetUserID.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Returns whatever the ID box holds, which is the looked-up ID after a successful search.
    ''' </summary>
    Public Function fnGetUserID() As String
        fnGetUserID = txtUserID.Text
    End Function

End Class
