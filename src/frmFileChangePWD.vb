Imports System.Data.SqlClient
Imports NControlLibrary3

''' <summary>
''' Dialog that changes one user's password. The constructor takes the user index and an admin flag.
''' Load reads the user's stored row, and the OK button validates the input before running the
''' update procedure. All database work goes through the shared cmdSQL, da, dtDataTable and strConn
''' objects.
''' </summary>
Public Class frmFileChangePWD
    Inherits RaldeLin.frm1ShowDialogParent

    ''' <summary>
    ''' Key passed to both stored procedures. Load closes the dialog when it is zero or negative.
    ''' </summary>
    Dim intUserIdx As Integer
    ''' <summary>
    ''' When True, the current-password box is disabled and lfnDataVelidate skips both the required
    ''' check and the match check on it.
    ''' </summary>
    Dim isAdminChange As Boolean = False 'Admin에 의해 강제로 바뀜
    Dim strPWD As String = "ABC"


#Region "함수"
    ''' <summary>
    ''' Runs in two stages. The first Try fills dtDataTable and closes the connection in Finally
    ''' even when the fill throws. The second reads the rows. With no row, the procedure name and
    ''' index are reported and the labels and strPWD stay unchanged. With several rows, the last one
    ''' wins.
    ''' </summary>
    Private Sub sbUpdateUserInfo()
        Try
            Dim drROW As DataRow

            Me.Cursor = Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_User_SELECT_FOR_Modify"

                With .Parameters
                    .Clear()
                    .Add("@UserIdx", SqlDbType.Int).Value = intUserIdx
                End With
            End With

            da.SelectCommand = cmdSQL
            ' Cleared first so rows from an earlier fill on the shared table are not read as this
            ' user's.
            dtDataTable.Clear()
            strConn.Open()
            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()

        End Try
        Try

            ' Reached even after a failed fill, since the first block catches. An empty table then
            ' goes to the report branch.
            If dtDataTable.Rows.Count > 0 Then
                For Each drROW As DataRow In dtDataTable.Rows
                    Me.lblUserName.Text = drROW.Item("UserName")
                    Me.lblUserID.Text = drROW.Item("UserID")
                    strPWD = drROW.Item("UserPWD")
                Next
            Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intUserIdx, "결과 없음")
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the update affects at least one row. Zero rows shows the old-password
    ''' warning. An exception is reported and leaves the result False.
    ''' </summary>
    Private Function fnChangePWD() As Boolean
        Dim returnValue As Boolean = False
        Dim intResult As Integer = 0
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_User_UPDATE_For_PWD"
                With .Parameters
                    .Clear()
                    .Add("@UserIdx", SqlDbType.Int).Value = Me.intUserIdx
                    .Add("@UserID", SqlDbType.VarChar).Value = Me.lblUserID.Text
                    .Add("@OldUserPWD", SqlDbType.VarChar).Value = Me.strPWD
                    ' Hashed with the same DF.fnReturnMD5 that lfnDataVelidate uses, so later
                    ' comparisons against the stored value line up.
                    .Add("@UserPWD", SqlDbType.VarChar).Value = DF.fnReturnMD5(Me.txtNewPWD1.Text)
                    ' Substring(0, 3) needs at least three characters. btnOK_Click enforces ten
                    ' before this point.
                    .Add("@PWHint", SqlDbType.VarChar).Value = Me.txtNewPWD1.Text.Substring(0, 3)
                End With
                intResult = .ExecuteNonQuery
            End With

            Select Case intResult
                Case Is > 0
                    returnValue = True
                    ' fnLock compares with the session's password, so it follows the change.
                    VAR_USER_PWD = DF.fnReturnMD5(Me.txtNewPWD1.Text)
                Case Else
                    Call fnMessageBox(DF.MessageType.msgBoxWarning3, "기존 비밀번호를 확인하세요")
            End Select

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try
        Return returnValue
    End Function

    ''' <summary>
    ''' Checks run in a fixed order: required fields, then the old-password match, then the two new
    ''' entries. The first failure shows a message and returns False.
    ''' </summary>
    Private Function lfnDataVelidate() As Boolean
        Dim returnValue As Boolean = True

        If Not isAdminChange Then
            returnValue = DF.fnValidTextBox(Me.txtOldPWD, "현재 비밀번호")
            If returnValue = False Then Return False
        End If

        returnValue = DF.fnValidTextBox(Me.txtNewPWD1, "새로운 비밀번호")
        If returnValue = False Then Return False

        returnValue = DF.fnValidTextBox(Me.txtNewPWD2, "비밀번호 확인")
        If returnValue = False Then Return False

        '비밀번호 확인
        If Not isAdminChange AndAlso DF.fnReturnMD5(Me.txtOldPWD.Text) <> strPWD Then
            ' Only non-admin changes reach this, when the hash of the typed old password differs
            ' from strPWD.
            fnMessageBox(DF.MessageType.msgBoxWarning3, "현재 비밀번호가 일치하지 않습니다.")
            Me.txtOldPWD.Focus()
            returnValue = False
            Return False
        End If

        '새로운 비밀번호 확인
        If Me.txtNewPWD1.Text <> Me.txtNewPWD2.Text Then
            fnMessageBox(DF.MessageType.msgBoxWarning3, "새로운 비밀번호와 새로운 비밀번호 확인의 입력이 같지 않습니다.")
            ' Focus goes to the first new-password box so both entries can be retyped.
            Me.txtNewPWD1.Focus()
            returnValue = False
            Return False
        End If
        Return returnValue
    End Function

#End Region



    ''' <summary>
    ''' Both values must be set here, because Load reads them.
    ''' </summary>
    Public Sub New(ByVal parUserCode As Integer, ByVal parAdminChange As Boolean)
        MyBase.New()
        Me.InitializeComponent()
        Me.intUserIdx = parUserCode
        Me.isAdminChange = parAdminChange

    End Sub

    Private Sub frmChangePWD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.intUserIdx > 0 Then
            Call sbUpdateUserInfo()
            ' Keeps the disabled box in step with the check that lfnDataVelidate skips.
            Me.txtOldPWD.Enabled = Not Me.isAdminChange
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs the length and strength rules, then the guest and super-admin block. Only after those
    ''' does it disable the button for the duration of validation and update.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        '#Region "비밀번호 체크"
        If txtNewPWD1.Text.Length < 10 Then
            MsgBox("변경할 비밀번호는 10자 이상 입력하여야 합니다.", MsgBoxStyle.Exclamation)
            txtNewPWD1.Focus()
            Exit Sub
        End If


        If UcPasswordSafeLevel1.PasswordLevelCheck() = False Then
            MsgBox("비밀번호는 영문 대소문자/숫자/특수문자 세 가지 이상 조합으로" & _
                   "10자리 이상 입력하여야 합니다.", MsgBoxStyle.Exclamation)
            txtNewPWD1.Focus()
            Exit Sub
        End If

        '#End Region

        '#Region "GUEST 접속시 업데이트 금지"
        If (mdGlobalVars.VAR_IS_GUEST Or mdGlobalVars.VAR_IS_SUPER_ADMIN) Then
            ' Blocks these sessions before any validation or database call.
            fnMessageBox(DF.MessageType.msgBoxWarning13, "")
            Exit Sub
        End If
        '#End Region

        Me.btnOK.Enabled = False
        If Me.lfnDataVelidate = False Then
            Me.btnOK.Enabled = True
            Exit Sub
        End If

        If fnChangePWD() = True Then
            fnShowMsg(MessageList.MsgModify)
            ' Logged only after a successful update, keyed by the shown user ID.
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, Me.lblUserID.Text)
            ' Setting DialogResult closes a dialog shown modally and reports success to the
            ' caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
        ' Re-enabled after a failed update as well, so the user can retry.
        Me.btnOK.Enabled = True

    End Sub


End Class
