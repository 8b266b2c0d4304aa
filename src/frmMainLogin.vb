Imports NControlLibrary3

''' <summary>
''' Results reach the caller only through DialogResult. OK means a successful login, and the VAR_
''' globals filled by fnLoLoginRequest then describe the user and company. Cancel comes from the
''' exit button or from the fifth failed attempt.
''' </summary>
Public Class frmMainLogin


    ''' <summary>
    ''' Counts result-0 attempts for the life of this form. It is only ever incremented, so failures
    ''' with different IDs add up together.
    ''' </summary>
    Private intFailCount As Integer = 0


    Private Overloads Sub frmMainLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            txtVer.Text = "Ver. " & Application.ProductVersion
            txtUserID.Text = My.Settings.SET_LOGIN_SAVE_USERID
            txtUserPWD.Text = My.Settings.SET_LOGIN_SAVE_USERPWD

            ' The checkboxes reflect whether a saved value exists. isFormLoadComplete is not yet
            ' set, so restoring chkSavePWD here does not raise the save-password prompt.
            chkSaveID.Checked = (My.Settings.SET_LOGIN_SAVE_USERID.Length > 0)
            chkSavePWD.Checked = (My.Settings.SET_LOGIN_SAVE_USERPWD.Length > 0)

            isFormLoadComplete = True

            Me.Activate()

            ' Auto login submits the restored credentials only while VAR_USER_ID is empty. Once
            ' fnLoLoginRequest has filled it, reloading this form waits for the user.
            If My.Settings.SET_LOGIN_AUTOLOGIN And VAR_USER_ID.Length = 0 Then
                Me.btnOK_Click(sender, e)
            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

        ' This second Activate runs even when the Try above failed and reported an error.
        Me.Activate()


    End Sub

    ''' <summary>
    ''' The prompt appears only when the user ticks the box after load. Answering No unticks it,
    ''' which raises this event again, but Checked is then False, so the prompt does not repeat.
    ''' </summary>
    Private Sub chkSavePWD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSavePWD.CheckedChanged
        If isFormLoadComplete And Me.chkSavePWD.Checked Then
            Dim intCheck As Integer = MsgBox("비밀번호를 저장하시겠습니까?" & vbNewLine & _
                                             "단, 게임방, 학원등 공공장소에서 이용시 개인정보가 유출될 수 있습니다.", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

            If intCheck = MsgBoxResult.No Then Me.chkSavePWD.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' These four handlers swap the button image to follow the mouse: normal on leave, over on
    ''' enter and release, click while pressed.
    ''' </summary>
    Private Sub btnLogin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogin.MouseLeave
        btnLogin.BackgroundImage = My.Resources.login_normal
    End Sub

    Private Sub btnLogin_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogin.MouseEnter
        btnLogin.BackgroundImage = My.Resources.login_over
    End Sub

    Private Sub btnLogin_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnLogin.MouseDown
        btnLogin.BackgroundImage = My.Resources.login_click
    End Sub

    Private Sub btnLogin_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnLogin.MouseUp
        btnLogin.BackgroundImage = My.Resources.login_over
    End Sub

    ''' <summary>
    ''' The guest and demo buttons both submit the fixed ID and password "guest" through the normal
    ''' login path. That ID is later excluded from saving and sets VAR_IS_GUEST.
    ''' </summary>
    Private Sub VistaButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuest.Click, btnDemo.Click
        Me.txtUserID.Text = "guest"
        Me.txtUserPWD.Text = "guest"

        Me.btnOK_Click(sender, e)

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click, btnLogin.Click

        ' The button is disabled so a second click cannot start a parallel request. It is
        ' re-enabled on the validation exit and once more at the end, after any branch or
        ' exception.
        Me.btnOK.Enabled = False

        If Not Me.lfnDataVelidate() Then

            Me.btnOK.Enabled = True
            Return
        End If



        Try

            ' fnLoLoginRequest returns 1 to allow login, 0 when no row matched, and -99, -100 or
            ' -101 for a blocked company status. Any other value falls to the final Else and is
            ' reported as an error.
            Dim int_Result = Me.fnLoLoginRequest

            If int_Result = 0 Then
                ' 사용자 정보가 없음.
                mdCommonFunction.fnMessageBox(DF.MessageType.Exclamation, "이용자 아이디와 비밀번호를 확인하세요.")
                intFailCount += 1

                ' Because the counter is shared across IDs, an ADMIN attempt clears
                ' SET_IS_TALNEMEX_PC once three failures of any ID have accumulated, and saves the
                ' setting immediately. For example, two wrong guesses with one ID followed by one
                ' wrong ADMIN attempt gives a count of 3, which triggers it.
                If Me.txtUserID.Text.ToUpper = "ADMIN" And intFailCount > 2 Then
                    My.Settings.SET_IS_TALNEMEX_PC = False
                    My.Settings.Save()
                End If
                ' On the fifth failure (count 5), the form closes with Cancel after the message.
                If intFailCount > 4 Then
                    mdCommonFunction.fnMessageBox(DF.MessageType.Exclamation, "비밀번호를 5회이상 잘못 입력하였습니다. 프로그램을 종료합니다.")
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                End If
            ElseIf int_Result = 1 Then

                ' 사용자 정보 있는경우 로그인 로그 저장
                Call Me.fnLoLoginLog()


                ' 사용자 아이디 기억시키기
                If Not Me.txtUserID.Text = "guest" And Not Me.txtUserID.Text.ToUpper = "ADMIN" Then
                    ' IIf yields an empty string when a box is unticked. Load later reads that
                    ' empty value as unticked, so untick and save stay consistent.
                    My.Settings.SET_LOGIN_SAVE_USERID = IIf(Not Me.chkSaveID.Checked, "", Me.txtUserID.Text)
                    My.Settings.SET_LOGIN_SAVE_USERPWD = IIf(Not Me.chkSavePWD.Checked, "", Me.txtUserPWD.Text)

                End If

                FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "로그인(" & Me.txtUserID.Text & ")")

                Me.DialogResult = Windows.Forms.DialogResult.OK

            ElseIf int_Result > 0 Then
                ' 성공

            ElseIf int_Result = -99 Then
                ' 에듀하이는 업대이트 사용 불가
                mdCommonFunction.fnMessageBox(DF.MessageType.Information, "에듀하이 사용자는 에듀하이UP을 이용할 수 없습니다. 사용을 위해서는 이용변환을 해주세요.")
            ElseIf int_Result = -100 Then
                ' 일시 정지
                mdCommonFunction.fnMessageBox(DF.MessageType.Exclamation, "일시 정지 아이디입니다. 이용을 위해서는 고객센터(www.support.example)로 문의하세요.")

                ' For a suspended ID the billing form is offered. Whether or not it returns OK,
                ' login does not proceed, and the user must submit again.
                Dim frmPay As New frmPayBillingAdd

                If Not frmPay.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Exit Try
                End If

            ElseIf int_Result = -101 Then
                ' 이용 종료
                mdCommonFunction.fnMessageBox(DF.MessageType.Exclamation, "이용 종료된 아이디입니다.")
            Else
                '아이디 존재, 멤버쉽 존재? 로그인 불가
                FUNC_REPORT.fnErrorReport(Me.Text, "로그인프로세서 결과값 오류", "SP_User_SELECT_FOR_Login", "")

            End If

        Catch ex As Exception

            FUNC_REPORT.fnErrorReport(Me.Text, ex)

        End Try

        Me.btnOK.Enabled = True

    End Sub

    ''' <summary>
    ''' After a successful registration the company key and user index are cleared, and the new
    ''' credentials are submitted at once through btnOK_Click.
    ''' </summary>
    Private Sub btnReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg.Click, btnNew.Click

        ' 회원등록
        Dim frmReg As New frmMainLoginUserRegiste

        If frmReg.ShowDialog = Windows.Forms.DialogResult.OK Then

            VAR_COMPANY_KEY = ""
            VAR_USER_Idx = 0

            Me.txtUserID.Text = frmReg.fnUserID
            Me.txtUserPWD.Text = frmReg.fnUserPWD

            Me.btnOK_Click(sender, e)

        End If

    End Sub

    ''' <summary>
    ''' The lookup form only fills the ID box; the password is left for the user to type.
    ''' </summary>
    Private Sub btnFindID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindID.Click, btnFind.Click

        ' ID찾기
        Dim frmReg As New frmMainLoginFindPWD

        If frmReg.ShowDialog = Windows.Forms.DialogResult.OK Then

            Me.txtUserID.Text = frmReg.fnGetUserID()

        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub lblHomePage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHomePage.Click
        DF.fnViewWebPage("http://www.homepage.example")

    End Sub


#Region "데이타처리"
    ''' <summary>
    ''' Runs in two stages. First it fills dtDataTable from the login procedure; then it copies each
    ''' row into the globals, chooses the result code, and loads the KSNET settings for the company.
    ''' </summary>
    Private Function fnLoLoginRequest() As Integer

        ' 데이터 반환.
        ' 리턴값이 0인경우 데이터 없음(실패)
        ' 리턴값이 0이상인경우 데이터 반환
        ' 1 : OK


        Dim intResult As Integer = 0

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The shared cmdSQL command is reused, so its parameters are cleared before the user
            ' ID and MD5 password hash are added.
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_User_SELECT_FOR_Login_TEST"

            With cmdSQL.Parameters
                .Clear()
                .Add("@UserID", SqlDbType.NVarChar).Value = Me.txtUserID.Text

                ' 암호는 MD5로 암호화한다음 DB로 전송하여 비교한다.
                .Add("@UserPWD", SqlDbType.NVarChar).Value = DF.fnReturnMD5(Me.txtUserPWD.Text)

            End With

            da.SelectCommand = cmdSQL
            ' Clearing first keeps earlier rows from lingering. If the query throws, the table
            ' stays empty and the function returns 0 after reporting the error.
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)

        Finally

            Me.Cursor = Cursors.Default

        End Try

        Try

            Me.Cursor = Cursors.WaitCursor


            ' Every row overwrites the same globals and intResult, so when several rows come back,
            ' the last one decides.
            If dtDataTable.Rows.Count > 0 Then

                Dim drSerialRequired As DataRow

                For Each drSerialRequired In dtDataTable.Rows
                    ' 데이타 있으면
                    VAR_USER_ID = drSerialRequired.Item("UserID").ToString
                    ' The hash is stored rather than the typed password, the same value that was
                    ' sent to the server.
                    VAR_USER_PWD = DF.fnReturnMD5(Me.txtUserPWD.Text)
                    VAR_USER_Idx = drSerialRequired.Item("UserIdx").ToString
                    VAR_USER_NAME = drSerialRequired.Item("UserName").ToString
                    VAR_USER_MOBILE = drSerialRequired.Item("Mobile").ToString

                    VAR_COMPANY_KEY = drSerialRequired.Item("CompanyKey").ToString
                    VAR_COMPANY_NAME = drSerialRequired.Item("CompanyTitle").ToString
                    VAR_COMPANY_STATUS = drSerialRequired.Item("CompanyStatus").ToString
                    VARS_ATTEND_CHECK_CLASS_TF = drSerialRequired.Item("AttendCheckClassTF").ToString
                    VAR_COMPANY_NUMBER = drSerialRequired.Item("CompanyNumber").ToString
                    VAR_COMPANY_ADDRESS = drSerialRequired.Item("CompanyAddress").ToString
                    ' This value and IDcount are converted without ToString. A value that cannot
                    ' convert throws into the outer Catch, and intResult keeps whatever it had.
                    VARS_CONFIG.VAR_CASHRECEIPT_USE_TF = drSerialRequired.Item("CashReceiptUseTF")

                    ' ID등록가능 갯수chk
                    VARS_CONFIG.VAR_ID_COUNT = CInt(drSerialRequired.Item("IDcount"))

                    ' The status maps to a code: "UB" gives -100, "UC" gives -101, and "A" gives
                    ' -99. An unlisted status leaves intResult unchanged, which is 0 for the first
                    ' row and so reads as a failed login.
                    Select Case drSerialRequired.Item("CompanyStatus").ToString
                        Case "UA", "UE", "UF"
                            ' 유료버젼(체험또는 정상사용)
                            intResult = 1

                        Case "UB"
                            ' 정지
                            intResult = -100
                        Case "UC"
                            ' 만료
                            intResult = -101
                        Case "A", "B", "C"
                            ' 에듀하이는 업대이트 사용 불가
                            intResult = -99
                        Case Else
                            ' 알수없음

                    End Select

                    ' A user index of 1 overrides the status check, so that account always gets
                    ' result 1.
                    If VAR_USER_Idx = 1 Then
                        intResult = 1
                    End If


                    VAR_IS_ADMIN = drSerialRequired.Item("DeveloperTF")

                    VAR_IS_GUEST = (VAR_USER_ID.ToLower = "guest")

                    ' Overwritten from DeveloperTF on every successful query; no Save is called
                    ' here.
                    My.Settings.SET_IS_TALNEMEX_PC = VAR_IS_ADMIN

                    Try

                        Me.Cursor = Cursors.WaitCursor

                        ' The connection is opened explicitly because ExecuteReader needs an open
                        ' connection, whereas the adapter's Fill above opens and closes it on its
                        ' own.
                        strConn.Open()

                        cmdSQL.CommandType = CommandType.StoredProcedure
                        cmdSQL.CommandText = "SP_Company_KSNET_SELECT"

                        With cmdSQL.Parameters
                            .Clear()
                            .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY

                        End With


                        ' As with the outer loop, the last reader row's values are the ones left
                        ' in FUNC_KSNET.
                        dr = cmdSQL.ExecuteReader

                        If dr.HasRows Then
                            ' 데이타 있으면
                            Do While dr.Read

                                FUNC_KSNET.VARS_KSNET_MESSAGE = dr.Item("KsNetMessage")
                                FUNC_KSNET.VARS_KSNET_CREDITCHECK_TYPE = dr.Item("CreditCheck")
                                FUNC_KSNET.VARS_KSNET_FOR_ACADEMY_TF = dr.Item("ForAcademyTF")
                                FUNC_KSNET.VARS_KSNET_FOR_CARD_TF = dr.Item("ForCardTF")
                                FUNC_KSNET.VARS_KSNET_CASHRECEIPT_TYPE = dr.Item("CashReceiptTypeTF")

                            Loop
                        End If

                    Catch ex As Exception
                        FUNC_REPORT.fnErrorReport(Me.Text, ex)
                    Finally
                        Me.Cursor = Cursors.Default
                        dr.Close()
                        strConn.Close()
                    End Try

                Next


            End If
        Catch ex As Exception

            FUNC_REPORT.fnErrorReport(Me.Text, ex)


        Finally
            Me.Cursor = Cursors.Default
        End Try


        Return intResult
    End Function

    ''' <summary>
    ''' Collects machine and program details and inserts one login log row for VAR_COMPANY_KEY and
    ''' VAR_USER_Idx. Each block has its own Try, so a failure leaves that field empty while the
    ''' insert still runs.
    ''' </summary>
    Private Function fnLoLoginLog() As Boolean

        fnLoLoginLog = False

        Dim intResult As Integer = 0

        ' 컴퓨터 정보.
        Dim CpuName As String = ""
        Dim ComputerName As String = ""
        Dim OSVersion As String = ""
        Dim WorkingSet As String = ""
        Dim APName As String = ""
        Dim APVersion As String = ""

        Try
            ' When the registry key is missing, the null-conditional yields Nothing, and If turns
            ' that into an empty string before ToString.
            CpuName = If(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor\0")?.GetValue("ProcessorNameString", ""), "").ToString
            ComputerName = SystemInformation.ComputerName.Trim.ToString
            OSVersion = Environment.OSVersion.ToString.Trim.ToString
            WorkingSet = Environment.WorkingSet.ToString.Trim.ToString

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

        Try
            APName = Application.ProductName.ToString()
            APVersion = Application.ProductVersion.ToString()

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

        Try
            strConn.Open()

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_User_LoginLog_INSERT"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@ComputerIP", SqlDbType.VarChar).Value = DF.fnReturnIPAddress
                .Add("@Useridx", SqlDbType.Int).Value = VAR_USER_Idx
                .Add("@ComputerDomain", SqlDbType.VarChar).Value = ComputerName
                .Add("@OSVersion", SqlDbType.VarChar).Value = OSVersion
                .Add("@ProgramVersion", SqlDbType.VarChar).Value = Application.ProductVersion
                .Add("@CPUType", SqlDbType.VarChar).Value = CpuName
                .Add("@MemoryType", SqlDbType.VarChar).Value = WorkingSet

            End With

            ' The procedure's scalar result is converted to Integer. A positive value counts as a
            ' successful insert.
            intResult = cmdSQL.ExecuteScalar

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)

        Finally
            strConn.Close()
        End Try

        ' A non-positive result is only reported; the function still ends True in every case.
        If intResult > 0 Then
            fnLoLoginLog = True

        Else
            FUNC_REPORT.fnErrorReport(Me.Text, "SP_INSERT_LoginLog", "결과 오류", intResult)
        End If

        fnLoLoginLog = True

    End Function

#End Region

#Region "입력값확인"
    ''' <summary>
    ''' The ID is checked before the password, and the first box that fails DF.fnValidTextBox stops
    ''' the check.
    ''' </summary>
    Private Function lfnDataVelidate() As Boolean
        Dim isValid As Boolean = True

        isValid = DF.fnValidTextBox(Me.txtUserID, "이용자ID")
        If Not isValid Then Return False

        isValid = DF.fnValidTextBox(Me.txtUserPWD, "비밀번호")
        If Not isValid Then Return False

        Return isValid

    End Function
#End Region

End Class
