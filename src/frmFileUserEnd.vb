Imports System.Data.SqlClient
Imports NControlLibrary3
Partial Public Class frmFileUserEnd
        Inherits RaldeLin.frm1ShowDialogParent

#Region " 함수선언부 "

        ' 저장
        Private Function lfnSave() As Boolean
            Dim flag As Boolean = False
            ' iFlag starts at 0, so if the call throws before ExecuteScalar the Select below falls
            ' into Case Else and reports a zero result after the exception report.
            Dim iFlag As Integer = 0

            Try
                Me.Cursor = Cursors.WaitCursor
                cmdSQL.CommandType = CommandType.StoredProcedure
                cmdSQL.CommandText = "SP_Company_UPDATE_For_End"
                With cmdSQL.Parameters
                    ' Clearing removes any parameters left on cmdSQL from an earlier use, so only
                    ' these six are sent to the procedure.
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@UserIdx", SqlDbType.Int).Value = VAR_USER_Idx
                    .Add("@UserName", SqlDbType.VarChar).Value = txtUserName.Text
                    .Add("@UserId", SqlDbType.VarChar).Value = txtUserID.Text
                    .Add("@UserPwd", SqlDbType.VarChar).Value = DF.fnReturnMD5(txtUserPWD.Text)
                    .Add("@EndMemo", SqlDbType.VarChar).Value = txtMemo.Text
                End With

                strConn.Open()
                ' ExecuteScalar returns the first column of the first row, converted to Integer
                ' here; the procedure's return code decides the outcome below.
                iFlag = cmdSQL.ExecuteScalar

            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            Finally
                Me.Cursor = Cursors.Default
                ' The Finally block restores the cursor and closes the connection whether or not
                ' the call failed.
                strConn.Close()
            End Try
            ' For example, a result of 5 returns True; -100 shows the mismatch message and focuses
            ' the resident number box; 0 or any other value is reported with the procedure name.
            Select Case iFlag
                Case Is > 0
                    flag = True
                Case -100
                    fnMessageBox(DF.MessageType.Error_Information, "입력한 정보가 일치하지 않습니다.")
                    txtJumin.Focus()
                Case Else
                    fnErrorReport(Me.Text, cmdSQL.CommandText, CStr(iFlag), "")
            End Select

            Return flag
        End Function
        '저장전 자료 체크
        Private Function lfnDataVelidate() As Boolean
            Dim flag As Boolean = True

            '데이터 필드 체크
            flag = DF.fnValidTextBox(txtUserName, "이름")
            ' Checks run in field order and stop at the first failure, so the user sees one
            ' message at a time.
            If flag = False Then Return False

            '데이터 필드 체크
            If txtJumin.Visible AndAlso txtJumin.fnGetValidNumberTF = False Then
                fnMessageBox(DF.MessageType.Error_Information, "주민등록번호를 입력하세요.")
                txtJumin.Focus()
                Return False
            End If

            '데이터 필드 체크
            flag = DF.fnValidTextBox(txtUserID, "아이디")
            If flag = False Then Return False

            '데이터 필드 체크
            flag = DF.fnValidTextBox(txtUserPWD, "비밀번호")
            If flag = False Then Return False

            ' The user must tick the agreement box to consent to data deletion before anything is
            ' saved.
            If chkAgree.Checked = False Then
                fnMessageBox(DF.MessageType.Error_Information, "데이터 삭제에 동의해 주세요.")
                chkAgree.Focus()
                Return False
            End If

            Return flag
        End Function
#End Region

#Region " Form Load 부분 "

        Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Try
                '폼로드 완료
                isFormLoadComplete = True

                ' The name and ID boxes start filled with the current user's values.
                txtUserName.Text = VAR_USER_NAME
                txtUserID.Text = VAR_USER_ID
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            End Try
        End Sub

#End Region


        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
            ' Guests and super administrators get a permission message before any validation or
            ' save.
            If VAR_IS_GUEST Or VAR_IS_SUPER_ADMIN Then
                fnMessageBox(DF.MessageType.Error_Permission, "")
                Exit Sub
            End If

            ' The button stays disabled during validation, confirmation and save to block repeat
            ' clicks; every exit path re-enables it.
            btnOK.Enabled = False
            '데이터 체크
            If lfnDataVelidate() = False Then
                btnOK.Enabled = True
                Exit Sub
            End If

            If fnMessageBox(DF.MessageType.Info_Confirm, "종료신청 하시겠습니까?") = False Then
                btnOK.Enabled = True
                Exit Sub
            End If

            '자료 저장
            If lfnSave() = True Then
                fnShowMsg("종료처리 되었습니다.")
                ' On success the action is logged as a delete-type entry and the form reports OK
                ' to its caller.
                fnAddWorking(Me.Text, WorkingLogDiv.Delete, "종료 신청")

                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
            btnOK.Enabled = True
        End Sub
    End Class
