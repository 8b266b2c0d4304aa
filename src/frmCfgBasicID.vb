Imports System.Data.SqlClient
Imports NControlLibrary3

Public Class frmCfgBasicID
    Dim intTeacherIdx As Integer = 0
    Dim strTeacherName As String = String.Empty
    ''' <summary>
    ''' Flag text passed in by the caller; the Load handler treats the account as existing only when
    ''' it equals "○".
    ''' </summary>
    Dim strLoginTF As String = String.Empty
    ''' <summary>
    ''' Set in Load and read by btnOK_Click: True sends an UPDATE, False sends an INSERT.
    ''' </summary>
    Dim LoginTF As Boolean = False
    ''' <summary>
    ''' Hold the UserID and UserPwd loaded from the database, or stay empty for a new account.
    ''' btnOK_Click and btnDel_Click compare the user's input against them.
    ''' </summary>
    Dim TempID As String = String.Empty
    Dim TempPwd As String = String.Empty

    Sub New(ByVal inIdx As Integer, ByVal inName As String, ByVal inTF As String)
        InitializeComponent()
        intTeacherIdx = inIdx
        strTeacherName = inName
        strLoginTF = inTF
    End Sub

    ''' <summary>
    ''' For an existing account, loads the current ID into the text box and the stored values, then
    ''' enables deletion; otherwise btnDel keeps its designer state.
    ''' </summary>
    Private Sub frmCfgBasicID_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If strLoginTF = "○" Then
            LoginTF = True
            Try
                Me.Cursor = Cursors.WaitCursor
                ' cmdSQL is shared with the other handlers, so the command type, text and
                ' parameters are reset before each use.
                With cmdSQL
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "SP_TEACHER_SELECT_FOR_ID"

                    With .Parameters
                        .Clear()
                        .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                        .Add("@TeacherIdx", SqlDbType.Int).Value = intTeacherIdx
                    End With

                End With

                ' No explicit Open is needed here, because DataAdapter.Fill opens a closed
                ' connection itself and closes it afterwards.
                da.SelectCommand = cmdSQL
                dtDataTable.Clear()
                da.Fill(dtDataTable)

            Catch exSQL As Exception
                Call FUNC_REPORT.fnErrorReport(Me.Text, exSQL)
            Finally
                Me.Cursor = Cursors.Default
            End Try

            If dtDataTable.Rows.Count > 0 Then
                ' If several rows come back, each overwrites the previous one, so the last row's
                ' values are kept.
                For Each tmpRow As DataRow In dtDataTable.Rows
                    txtUserID.Text = tmpRow("UserID").ToString
                    TempID = tmpRow("UserID").ToString
                    TempPwd = tmpRow("UserPwd").ToString
                Next
            End If

            btnDel.Enabled = True
        Else
            LoginTF = False
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Both checks must pass before any database work; a failed check simply leaves the dialog
        ' open.
        If Not DF.fnValidTextBox(txtUserID, "아이디") Then Exit Sub
        If Not DF.fnValidTextBox(txtUserID, 6, "아이디") Then Exit Sub

        ' The duplicate lookup runs only when the ID differs from the loaded one. For a new
        ' account TempID is empty, so any entered ID is checked, while keeping an existing ID
        ' unchanged skips the check.
        If Not TempID = txtUserID.Text Then 'new vs temp
            ' Only a result of exactly 1 lets the save continue. fnUserIdDuplicateCheck returns 0
            ' when the query throws, so a failed lookup is also reported as an ID in use.
            If Not fnUserIdDuplicateCheck(txtUserID.Text) = 1 Then
                MsgBox("이미 사용중인 ID입니다.", MsgBoxStyle.Information)
                txtUserID.Focus()
                Exit Sub
            End If
        End If

        ' Only the length is tested here: 9 characters stops the save, and 10 or more proceeds.
        If txtNewPWD1.Text.Length < 10 Then
            MsgBox("비밀번호는 영문 대소문자/숫자/특수문자" & vbCrLf & "세 가지 이상 조합으로 10자리 이상 입력하여야 합니다.", 48, "확인")
            Exit Sub
        End If

        ' The password is sent as the value DF.fnReturnMD5 returns, not as typed text. That
        ' matches how btnDel_Click compares against the stored UserPwd.
        If Not LoginTF Then
            Try
                Me.Cursor = Cursors.WaitCursor
                With cmdSQL
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "SP_COMPANY_TEACHER_LOGIN_ID_INSERT"

                    With .Parameters
                        .Clear()
                        .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                        .Add("@TeacherIdx", SqlDbType.Int).Value = intTeacherIdx
                        .Add("@TeacherName", SqlDbType.VarChar).Value = strTeacherName
                        .Add("@UserID", SqlDbType.VarChar).Value = txtUserID.Text
                        .Add("@UserPWD", SqlDbType.VarChar).Value = DF.fnReturnMD5(txtNewPWD1.Text)
                    End With
                End With
                strConn.Open()
                cmdSQL.ExecuteNonQuery()
                fnShowMsg("계정 부여:" & strTeacherName)
                FUNC_REPORT.fnAddWorking(Me.Text, WorkingLogDiv.Insert, "계정 부여 : " & strTeacherName)
                ' Setting DialogResult closes the modal form and tells the caller a change was
                ' made. After an exception it stays unset, so the form remains open.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch exSQL As Exception
                fnErrorReport(Me.Text, exSQL)
            Finally
                Me.Cursor = Cursors.Default
                ' The connection is closed in Finally so a failed ExecuteNonQuery does not leave
                ' it open for the next handler.
                strConn.Close()
            End Try
        Else
            Try
                Me.Cursor = Cursors.WaitCursor
                With cmdSQL
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "SP_COMPANY_TEACHER_LOGIN_ID_UPDATE"

                    With .Parameters
                        .Clear()
                        .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                        .Add("@TeacherIdx", SqlDbType.Int).Value = intTeacherIdx
                        .Add("@UserID", SqlDbType.VarChar).Value = txtUserID.Text
                        .Add("@UserPWD", SqlDbType.VarChar).Value = DF.fnReturnMD5(txtNewPWD1.Text)
                    End With
                End With
                strConn.Open()
                cmdSQL.ExecuteNonQuery()
                fnShowMsg("계정 변경:" & strTeacherName)
                FUNC_REPORT.fnAddWorking(Me.Text, WorkingLogDiv.Update, "계정 변경 : " & strTeacherName)
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch exSQL As Exception
                fnErrorReport(Me.Text, exSQL)
            Finally
                Me.Cursor = Cursors.Default
                strConn.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Returns the scalar from the lookup procedure converted with CInt, or 0 if anything throws.
    ''' The caller reads only the value 1 as acceptable.
    ''' </summary>
    Function fnUserIdDuplicateCheck(ByVal strUserID As String) As Integer
        fnUserIdDuplicateCheck = 0

        Try
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_User_SELECT_FOR_IdDuplicateCheck"
                With .Parameters
                    .Clear()
                    .Add("@UserId", SqlDbType.VarChar).Value = strUserID
                End With
            End With

            strConn.Open()
            ' CInt throws if the scalar is Nothing, and the catch then leaves the preset 0 as the
            ' result.
            fnUserIdDuplicateCheck = CInt(cmdSQL.ExecuteScalar)

        Catch exSQL As Exception
            fnErrorReport("usUserInfo::fnUserIdDuplicateCheck", exSQL)
        Finally
            strConn.Close()
        End Try
    End Function


    ''' <summary>
    ''' Deletion needs the ID in the box to equal the loaded ID and the typed password to produce
    ''' the stored UserPwd value. Otherwise a message is shown and nothing is sent.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If TempID <> txtUserID.Text Then
            MsgBox("아이디가 일치하지 않습니다. 확인하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtNewPWD1.Text.Length = 0 Then
            MsgBox("비밀번호를 입력하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If TempPwd <> DF.fnReturnMD5(txtNewPWD1.Text) Then
            MsgBox("비밀번호가 일치하지 않습니다. 확인하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_COMPANY_TEACHER_LOGIN_ID_DELETE"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@TeacherIdx", SqlDbType.Int).Value = intTeacherIdx
                    .Add("@UserID", SqlDbType.VarChar).Value = txtUserID.Text
                    .Add("@UserPWD", SqlDbType.VarChar).Value = DF.fnReturnMD5(txtNewPWD1.Text)
                End With
            End With
            strConn.Open()
            cmdSQL.ExecuteNonQuery()
            ' The confirmation text reuses the change wording, while the work log records this as
            ' a Delete.
            fnShowMsg("계정 변경:" & strTeacherName)
            FUNC_REPORT.fnAddWorking(Me.Text, WorkingLogDiv.Delete, "계정 삭제 : " & strTeacherName)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch exSQL As Exception
            fnErrorReport(Me.Text, exSQL)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try
    End Sub
End Class
