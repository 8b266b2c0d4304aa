Option Explicit On
'------------------------------------------
' 이용자 정보 입력 UserContorl
'------------------------------------------
Imports System.Data.SqlClient
Imports NControlLibrary3

''' <summary>
''' UserControl for entering and editing a user account. Reads and writes go through the shared
''' strConn, cmdSQL and dtDataTable, with stored procedures. Shared state: the page-level isInsert
''' flag tells new entry from editing. The private flag isVelidateUserID must be True before
''' fnVelidateCheck passes. strCompanyKey and intUserIdx are sent with every save, and intUserIdx
''' becomes the new key after a successful one.
''' </summary>
Public Class ucUserInfo

#Region "VARIABLE / PROPERTY 영역"
    ' ID 중복체크 완료 기억코드
    Dim isVelidateUserID As Boolean = False

    ' 가맹점코드
    Dim strCompanyKey As String = ""
    ' 이용자 PK
    Dim intUserIdx As Integer = 0
    ' 이용자 그룹 데이터
    Dim drTcGroupRow As DataRow

#End Region

    ''' <summary>
    ''' 이용자 정보 조회 (수정 모드)
    ''' </summary>
    Public Sub fnUpdateInfo(ByVal intTempUserIdx As Integer)
        ' Stored before the query so that a later save sends this key as @UserIdx, even when the
        ' lookup below fails.
        intUserIdx = intTempUserIdx

        Try
            Me.Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_User_SELECT_FOR_Modify"
            With cmdSQL.Parameters
                .Clear()
                .Add("@UserIdx", SqlDbType.Int).Value = intUserIdx
            End With

            da.SelectCommand = cmdSQL
            ' Cleared before filling so rows left by an earlier query on the shared table don't
            ' count toward the Rows.Count test below.
            dtDataTable.Clear()
            strConn.Open()
            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            ' Each method here opens strConn itself and closes it in Finally, so the connection is
            ' closed again even when Fill throws.
            strConn.Close()
        End Try

        ' Runs whether or not the query succeeded; the row count alone decides between filling the
        ' form and reporting that nothing was found.
        Try
            If dtDataTable.Rows.Count > 0 Then
                txtUserID.ReadOnly = True
                btnIdCheck.Visible = False
                txtNewPWD1.Enabled = False
                txtNewPWD2.Enabled = False

                ' If several rows come back, each one overwrites the controls, so the values of
                ' the last row remain.
                For Each dr As DataRow In dtDataTable.Rows
                    txtUserID.Text = dr("UserID").ToString()
                    txtUserName.Text = dr("UserName").ToString()
                    txtPhone.SetNumber = dr("Mobile").ToString()
                    txtEmail.fnSetEmailAddress = dr("Email").ToString()
                    ' CStr is used here, while the other fields use ToString; a DBNull value makes
                    ' CStr throw, and the Catch below reports it.
                    NControlJumin1.fnSetJuminValue = CStr(dr("Jumin"))
                    DF.fnSetComboIdx(cboPwdQuestion, CStr(dr("PasswordQuestionIdx")))
                    txtPwdAnswer.Text = dr("PassAnswer").ToString()
                Next

                ' Order matters: setting txtUserID.Text above fires TextChanged while the box is
                ' still enabled and clears isVelidateUserID. The flag is set True again here, then
                ' the box is disabled so later text changes leave it alone. isInsert False makes
                ' fnVelidateCheck skip the required-password checks.
                isInsert = False
                isVelidateUserID = True
                txtUserID.Enabled = False
                lblHelp2.Visible = False
                lblHelp3.Visible = False
                txtUserName.Enabled = False
                NControlJumin1.fnSetPasswordModeTF = True
                NControlJumin1.fnSetReadNameCheckTF = False
                NControlJumin1.fnReadOnly = True
                txtNewPWD1.Enabled = False
                ' txtNewPWD2 was already disabled above, so the password-match test in
                ' fnVelidateCheck, which requires it enabled, is skipped in edit mode.
                txtNewPWD2.Visible = False
                NControlPasswordLevel1.Visible = False

                lblPageTitle.Text = "이용자 계정 정보"
                lblHelp1.Text = "에듀하이의 원활한 이용을 위해서 항상 최신 정보를 유지하여 주시기 바랍니다."
                lblHelp2.Visible = False
                lblHelp3.Visible = False
            Else
                ' Logs the procedure name and the requested key with a no-result note; the form
                ' stays in its insert layout.
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, CStr(intUserIdx), "결과 없음")
            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 아이디 중복확인 (1: 사용가능)
    ''' </summary>
    Public Function fnUserIdDuplicateCheck(ByVal strUserID As String) As Integer
        ' Stays 0 if the call throws, and btnIdCheck treats anything but 1 as an ID already in
        ' use.
        Dim intResult As Integer = 0

        Try
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_User_SELECT_FOR_IdDuplicateCheck"
            With cmdSQL.Parameters
                .Clear()
                .Add("@UserId", SqlDbType.VarChar).Value = strUserID
            End With

            strConn.Open()
            intResult = CInt(cmdSQL.ExecuteScalar())

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport("usUserInfo::fnUserIdDuplicateCheck", ex)
        Finally
            strConn.Close()
        End Try

        Return intResult
    End Function

    ''' <summary>
    ''' 이용자 정보 저장
    ''' </summary>
    Private Function lfnSave() As Boolean
        Dim intResult As Integer
        Dim isSaved As Boolean = False

        intResult = 0

        Try
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_User_INSERT"
            With cmdSQL.Parameters
                .Clear()
                ' Insert and edit use the same call; for a new user intUserIdx is 0, otherwise it
                ' is the key from fnUpdateInfo or fnUserIdx.
                .Add("@CompanyKey", SqlDbType.Char).Value = strCompanyKey
                .Add("@UserIdx", SqlDbType.Int).Value = intUserIdx
                .Add("@UserName", SqlDbType.VarChar).Value = txtUserName.Text
                .Add("@UserID", SqlDbType.VarChar).Value = txtUserID.Text
                .Add("@UserPWD", SqlDbType.VarChar).Value = DF.fnReturnMD5(txtNewPWD1.Text)
                .Add("@Mobile", SqlDbType.VarChar).Value = txtPhone.fnGetOnlyNumber
                .Add("@Email", SqlDbType.VarChar).Value = txtEmail.fnSetEmailAddress
                .Add("@Jumin", SqlDbType.VarChar).Value = NControlJumin1.fnGetJuminValue14
                If txtNewPWD1.Text.Length > 0 Then
                    .Add("@PassAnswer", SqlDbType.VarChar).Value = txtNewPWD1.Text.Substring(0, 3) + "*****"
                End If
            End With

            strConn.Open()
            ' An exception here leaves intResult at 0, which the Select below treats as not saved,
            ' with no further report.
            intResult = CInt(cmdSQL.ExecuteScalar())

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
        End Try

        ' A positive result is the user's key. For example, 1234 is stored locally and in the
        ' global session values, and isInsert turns False, so the next save sends @UserIdx = 1234.
        ' Zero returns False silently. Negative values are logged with their code.
        Select Case intResult
            Case Is > 0
                intUserIdx = intResult
                mdGlobalVars.VAR_USER_Idx = intResult
                mdGlobalVars.VAR_USER_ID = txtUserID.Text
                mdGlobalVars.VAR_USER_NAME = txtUserName.Text
                mdGlobalVars.VAR_USER_MOBILE = txtPhone.GetOnlyNumber
                isInsert = False
                isSaved = True
            Case 0
            Case Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, CStr(intResult), "")
        End Select

        Return isSaved
    End Function

    ''' <summary>
    ''' 입력값 검증
    ''' </summary>
    Public Function fnVelidateCheck() As Boolean
        Dim isValid As Boolean = True

        ' Checks stop at the first failure, so one problem is shown at a time. The order is: name,
        ' ID, the second ID check (skipped for guests), duplicate-check flag, both passwords for
        ' new users, password match, then mobile number.
        isValid = DF.fnValidTextBox(txtUserName, "이름")
        If isValid = False Then
            Return False
        End If

        ' Spaces are removed and written back into the box. If this changes the text, TextChanged
        ' clears isVelidateUserID, and the flag test below then fails until the ID is checked
        ' again.
        txtUserID.Text = txtUserID.Text.Replace(" ", "")
        isValid = DF.fnValidTextBox(txtUserID, "아이디")
        If isValid = False Then
            Return False
        End If

        ' OrElse skips the second ID check entirely when the session is a guest.
        isValid = mdGlobalVars.VAR_IS_GUEST OrElse DF.fnValidTextBox(txtUserID, 6, "아이디")
        If isValid = False Then
            ' Exit Function returns the default value False, the same as Return False elsewhere.
            Exit Function
        End If

        If isVelidateUserID = False Then
            mdCommonFunction.fnMessageBox(DF.MessageType.Warning, "아이디 중복확인 하세요.")
            isValid = False
            Return False
        End If

        If isInsert Then
            isValid = DF.fnValidTextBox(txtNewPWD1, "비밀번호")
            If isValid = False Then
                Return False
            End If

            isValid = DF.fnValidTextBox(txtNewPWD2, "비밀번호")
            If isValid = False Then
                Return False
            End If
        End If

        ' And evaluates both sides, but the mismatch only counts while txtNewPWD2 is enabled,
        ' which fnUpdateInfo turns off in edit mode.
        If Not (txtNewPWD1.Text = txtNewPWD2.Text) And txtNewPWD2.Enabled Then
            mdCommonFunction.fnMessageBox(DF.MessageType.Warning, "비밀번호가 일치하지 않습니다.")
            isValid = False
            Return False
        End If

        isValid = txtPhone.fnValidInput("휴대폰번호", "를")
        If isValid = False Then
            Return False
        End If

        Return isValid
    End Function

    ''' <summary>
    ''' 검증 후 저장
    ''' </summary>
    Public Function fnSetSave() As Boolean
        Dim isSaved As Boolean = False

        ' Saving happens only after validation passes; the result is True only when lfnSave
        ' received a positive key.
        If fnVelidateCheck() = False Then
            Return isSaved
        End If

        If lfnSave() Then
            isSaved = True
        End If

        Return isSaved
    End Function

    ''' <summary>
    ''' The question combo is filled here so that fnUpdateInfo can later select the stored question
    ''' index in it.
    ''' </summary>
    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        mdCommonFunction.fnSetComboPasswordQuestion(cboPwdQuestion)

    End Sub

    Private Sub ucUserInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' 가맹점 ID 중복확인
    ''' </summary>
    Private Sub btnIdCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIdCheck.Click

        Dim intErrCode As Integer
        Dim isValid As Boolean = False
        ' Spaces are stripped the same way as in fnVelidateCheck, so the ID that was checked
        ' matches the ID that is validated and saved.
        txtUserID.Text = txtUserID.Text.Replace(" ", "")
        isValid = DF.fnValidTextBox(txtUserID, "아이디")
        If isValid = False Then
            Exit Sub
        End If

        isValid = DF.fnValidTextBox(txtUserID, 6, ("아이디"))
        If isValid = False Then
            Exit Sub
        End If

        ' 중복확인
        intErrCode = fnUserIdDuplicateCheck(txtUserID.Text)

        ' Only 1 marks the ID as checked; any other value, including the 0 left by a failed query,
        ' shows the in-use message and keeps the flag False.
        Select Case intErrCode
            Case 1
                MsgBox("사용가능한 ID입니다.", MsgBoxStyle.Information)
                isVelidateUserID = True
                txtNewPWD1.Focus()
            Case Else
                MsgBox("이미 사용중인 ID입니다.", MsgBoxStyle.Information)
                txtUserID.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' ID 가 변경됐을때 ID 중복확인 초기화
    ''' </summary>
    Private Sub txtUserID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserID.TextChanged
        ' The box is disabled in edit mode, so text set by code there keeps the check result that
        ' fnUpdateInfo set.
        If txtUserID.Enabled = False Then Exit Sub
        isVelidateUserID = False
    End Sub

    ''' <summary>
    ''' 휴대폰 인증
    ''' </summary>
    Private Sub btnMobile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPhone.Click

        ' The dialog is given the shared connection. Forms shown with ShowDialog are not disposed
        ' on close, hence the Dispose after it.
        Dim frmPhoneAuth As New frmMobileAuth(strConn, "에듀하이UP")
        If frmPhoneAuth.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The number is taken only when the dialog returns OK; on cancel the current number
            ' stays.
            txtPhone.fnSetNumber = frmPhoneAuth.fnGetMobile()
        End If
        frmPhoneAuth.Dispose()

    End Sub

    Public Property fnUserName() As String
        Get
            Return txtUserName.Text

        End Get
        Set(ByVal Value As String)
            txtUserName.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter reads the Jumin control's Text, while the setter goes through fnSetJuminValue.
    ''' </summary>
    Public Property fnUserJumin() As String
        Get
            Return NControlJumin1.Text

        End Get
        Set(ByVal Value As String)
            NControlJumin1.fnSetJuminValue = Value
        End Set
    End Property

    Public Property fnEmail() As String
        Get
            Return txtEmail.Text

        End Get
        Set(ByVal Value As String)
            txtEmail.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the raw Text; the save instead sends txtPhone.fnGetOnlyNumber.
    ''' </summary>
    Public Property fnMobile() As String
        Get
            Return txtPhone.Text

        End Get
        Set(ByVal Value As String)
            txtPhone.Text = Value
        End Set
    End Property

    Public Function fnValidUserNameTF() As Boolean
        Return NControlJumin1.fnGetValidNameTF
    End Function

    ''' <summary>
    ''' 기관코드
    ''' </summary>
    Public Property fnCompanyKey() As String
        Get
            Return strCompanyKey
        End Get

        Set(ByVal Value As String)
            strCompanyKey = Value
        End Set
    End Property

    ''' <summary>
    ''' 이용자 PK
    ''' </summary>
    Public Property fnUserIdx() As Integer
        Get
            Return intUserIdx
        End Get

        Set(ByVal Value As Integer)
            ' The key set here is what lfnSave sends as @UserIdx.
            intUserIdx = Value
        End Set
    End Property

    ''' <summary>
    ''' 이용자 ID
    ''' </summary>
    Public ReadOnly Property fnUserID() As String
        Get
            Return txtUserID.Text
        End Get
    End Property

    ''' <summary>
    ''' 이용자 암호
    ''' </summary>
    Public ReadOnly Property fnUserPWD() As String
        Get
            ' Plain text of the first password box; only the save turns it into a hash.
            Return txtNewPWD1.Text
        End Get
    End Property

    ''' <summary>
    ''' 본인 확인
    ''' </summary>
    Private Sub btnMobileAuth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMobileAuth.Click

        Try

            Dim MyUrl As String = "" ' 호출 URL
            ' A fresh GUID on each click gives every verification request its own certNum value.
            Dim rGUID As Guid = System.Guid.NewGuid() ' GUID 생성
            Dim strResult As String = ""

            ' 본인확인 URL
            MyUrl = "" + _
                    "http://www.cert-service.example/CertService/kmc/kmcis_web_accreditation.asp" + _
                    "?&cpid=YOUR_CP_ID" + _
                    "&cpid=YOUR_CP_ID" + _
                    "&urlCode=001005" + _
                    "&certNum=" + rGUID.ToString() + _
                    "&date=" + Now.ToString("yyyyMMddHHmmss") + _
                    "&tr_url=http://www.cert-service.example/CertService/kmc/kmcis_web_result.asp" + _
                    "&certMet=M"

            Dim frm As frmUserWeb = New frmUserWeb(MyUrl)
            ' The result is read only when the web dialog closes with OK. Only "Y" counts as
            ' success, which disables the button; nothing else in this control records the
            ' outcome.
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                strResult = frm.fnGetResult

                If strResult = "Y" Then
                    MsgBox("본인확인이 완료되었습니다.", MsgBoxStyle.Information)
                    btnMobileAuth.Enabled = False
                Else
                    MsgBox("본인확인에 실패하였습니다.", MsgBoxStyle.Exclamation)
                End If
            End If

            frm.Dispose()

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

    End Sub


End Class
