<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucUserInfo
    Inherits RaldeLin.frm1UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오. 
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.VistaPanel7 = New NControlLibrary3.VistaControls.NgPanel
        Me.btnMobileAuth = New NControlLibrary3.VistaControls.VistaButton
        Me.NControlPasswordLevel1 = New NControlLibrary3.NControlPasswordLevel
        Me.txtNewPWD1 = New NControlLibrary3.VistaControls.VistaBox
        Me.NControlJumin1 = New NControlLibrary3.NControlJumin
        Me.txtUserName = New NControlLibrary3.VistaControls.VistaBox
        Me.lblHelp1 = New System.Windows.Forms.Label
        Me.lblHelp2 = New System.Windows.Forms.Label
        Me.lblHelp3 = New System.Windows.Forms.Label
        Me.btnPhone = New NControlLibrary3.VistaControls.VistaButton
        Me.btnIdCheck = New NControlLibrary3.VistaControls.VistaButton
        Me.txtEmail = New NControlLibrary3.NcontrolEmailValue
        Me.txtUserID = New NControlLibrary3.VistaControls.VistaBox
        Me.txtPhone = New NControlLibrary3.NControlPhoneValue
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.cboPwdQuestion = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtNewPWD2 = New NControlLibrary3.VistaControls.VistaBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPwdAnswer = New NControlLibrary3.VistaControls.VistaBox
        Me.lblPageTitle = New System.Windows.Forms.Label
        Me.VistaPanel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'VistaPanel7
        '
        Me.VistaPanel7.Controls.Add(Me.btnMobileAuth)
        Me.VistaPanel7.Controls.Add(Me.NControlPasswordLevel1)
        Me.VistaPanel7.Controls.Add(Me.NControlJumin1)
        Me.VistaPanel7.Controls.Add(Me.lblHelp1)
        Me.VistaPanel7.Controls.Add(Me.lblHelp2)
        Me.VistaPanel7.Controls.Add(Me.lblHelp3)
        Me.VistaPanel7.Controls.Add(Me.btnPhone)
        Me.VistaPanel7.Controls.Add(Me.btnIdCheck)
        Me.VistaPanel7.Controls.Add(Me.txtEmail)
        Me.VistaPanel7.Controls.Add(Me.txtUserID)
        Me.VistaPanel7.Controls.Add(Me.txtPhone)
        Me.VistaPanel7.Controls.Add(Me.Label1)
        Me.VistaPanel7.Controls.Add(Me.Label31)
        Me.VistaPanel7.Controls.Add(Me.txtUserName)
        Me.VistaPanel7.Controls.Add(Me.cboPwdQuestion)
        Me.VistaPanel7.Controls.Add(Me.Label5)
        Me.VistaPanel7.Controls.Add(Me.txtNewPWD2)
        Me.VistaPanel7.Controls.Add(Me.txtNewPWD1)
        Me.VistaPanel7.Controls.Add(Me.Label3)
        Me.VistaPanel7.Controls.Add(Me.Label11)
        Me.VistaPanel7.Controls.Add(Me.Label30)
        Me.VistaPanel7.Controls.Add(Me.Label7)
        Me.VistaPanel7.Controls.Add(Me.Label10)
        Me.VistaPanel7.Controls.Add(Me.Label6)
        Me.VistaPanel7.Controls.Add(Me.txtPwdAnswer)
        Me.VistaPanel7.Location = New System.Drawing.Point(0, 32)
        Me.VistaPanel7.Name = "VistaPanel7"
        Me.VistaPanel7.Size = New System.Drawing.Size(784, 432)
        Me.VistaPanel7.Style3D = False
        Me.VistaPanel7.StyleNo = False
        Me.VistaPanel7.StyleNoOutLine = False
        Me.VistaPanel7.StyleToolBar = False
        Me.VistaPanel7.TabIndex = 1
        '
        'btnMobileAuth
        '
        Me.btnMobileAuth.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Blue
        Me.btnMobileAuth.Enabled = False
        Me.btnMobileAuth.Location = New System.Drawing.Point(288, 72)
        Me.btnMobileAuth.Name = "btnMobileAuth"
        Me.btnMobileAuth.SetImageXGap = 0
        Me.btnMobileAuth.SetImageYGap = 0
        Me.btnMobileAuth.SetXGap = 0
        Me.btnMobileAuth.SetYGap = 0
        Me.btnMobileAuth.Size = New System.Drawing.Size(88, 24)
        Me.btnMobileAuth.TabIndex = 24
        Me.btnMobileAuth.Text = "본인 확인"
        Me.btnMobileAuth.UseVisualStyleBackColor = True
        '
        'NControlPasswordLevel1
        '
        Me.NControlPasswordLevel1.Location = New System.Drawing.Point(440, 136)
        Me.NControlPasswordLevel1.Name = "NControlPasswordLevel1"
        Me.NControlPasswordLevel1.SetTextBox = Me.txtNewPWD1
        Me.NControlPasswordLevel1.Size = New System.Drawing.Size(160, 21)
        Me.NControlPasswordLevel1.TabIndex = 14
        Me.NControlPasswordLevel1.TabStop = False
        '
        'txtNewPWD1
        '
        Me.txtNewPWD1.fnSetEnterToTabTF = False
        Me.txtNewPWD1.ForeColor = System.Drawing.Color.Black
        Me.txtNewPWD1.InputAutoComma = False
        Me.txtNewPWD1.InputDecimalPoint = False
        Me.txtNewPWD1.InputMinus = False
        Me.txtNewPWD1.InputNumber = False
        Me.txtNewPWD1.InputPlus = False
        Me.txtNewPWD1.InputRequire = False
        Me.txtNewPWD1.Location = New System.Drawing.Point(136, 136)
        Me.txtNewPWD1.MaxLength = 20
        Me.txtNewPWD1.Name = "txtNewPWD1"
        Me.txtNewPWD1.SetBackColorChange = True
        Me.txtNewPWD1.Size = New System.Drawing.Size(144, 21)
        Me.txtNewPWD1.TabIndex = 12
        Me.txtNewPWD1.TextDefault = ""
        Me.txtNewPWD1.UseSystemPasswordChar = True
        '
        'NControlJumin1
        '
        Me.NControlJumin1.BackColor = System.Drawing.Color.Transparent
        Me.NControlJumin1.fnSetEnterToTabTF = False
        Me.NControlJumin1.fnSetPasswordModeTF = False
        Me.NControlJumin1.fnSetReadNameCheckTF = True
        Me.NControlJumin1.fnSetSexCombo = Nothing
        Me.NControlJumin1.fnSetTextBox = Me.txtUserName
        Me.NControlJumin1.Location = New System.Drawing.Point(136, 271)
        Me.NControlJumin1.Name = "NControlJumin1"
        Me.NControlJumin1.Size = New System.Drawing.Size(242, 24)
        Me.NControlJumin1.TabIndex = 5
        Me.NControlJumin1.Visible = False
        '
        'txtUserName
        '
        Me.txtUserName.fnSetEnterToTabTF = False
        Me.txtUserName.ForeColor = System.Drawing.Color.Black
        Me.txtUserName.InputAutoComma = False
        Me.txtUserName.InputDecimalPoint = False
        Me.txtUserName.InputMinus = False
        Me.txtUserName.InputNumber = False
        Me.txtUserName.InputPlus = False
        Me.txtUserName.InputRequire = False
        Me.txtUserName.Location = New System.Drawing.Point(136, 72)
        Me.txtUserName.MaxLength = 10
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.SetBackColorChange = True
        Me.txtUserName.Size = New System.Drawing.Size(144, 21)
        Me.txtUserName.TabIndex = 3
        Me.txtUserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserName.TextDefault = ""
        '
        'lblHelp1
        '
        Me.lblHelp1.BackColor = System.Drawing.Color.Transparent
        Me.lblHelp1.ForeColor = System.Drawing.Color.Red
        Me.lblHelp1.Location = New System.Drawing.Point(16, 40)
        Me.lblHelp1.Name = "lblHelp1"
        Me.lblHelp1.Size = New System.Drawing.Size(752, 23)
        Me.lblHelp1.TabIndex = 1
        Me.lblHelp1.Text = "에듀하이에 가입을 하시려는 명의자(원장님)의 정보를 입력하여 주세요.(※ 굵은 글씨는 필수 입력사항입니다.)"
        Me.lblHelp1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHelp2
        '
        Me.lblHelp2.BackColor = System.Drawing.Color.Transparent
        Me.lblHelp2.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblHelp2.Location = New System.Drawing.Point(400, 272)
        Me.lblHelp2.Name = "lblHelp2"
        Me.lblHelp2.Size = New System.Drawing.Size(368, 23)
        Me.lblHelp2.TabIndex = 6
        Me.lblHelp2.Text = "*계약자의 이름 및 주민등록번호를 정확히 입력해주시기 바랍니다."
        Me.lblHelp2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelp2.Visible = False
        '
        'lblHelp3
        '
        Me.lblHelp3.BackColor = System.Drawing.Color.Transparent
        Me.lblHelp3.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblHelp3.Location = New System.Drawing.Point(400, 103)
        Me.lblHelp3.Name = "lblHelp3"
        Me.lblHelp3.Size = New System.Drawing.Size(368, 23)
        Me.lblHelp3.TabIndex = 10
        Me.lblHelp3.Text = "*6~15자의 영문 소문자와  숫자만 사용 가능합니다."
        Me.lblHelp3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPhone
        '
        Me.btnPhone.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Blue
        Me.btnPhone.Location = New System.Drawing.Point(288, 166)
        Me.btnPhone.Name = "btnPhone"
        Me.btnPhone.SetImageXGap = 0
        Me.btnPhone.SetImageYGap = 0
        Me.btnPhone.SetXGap = 0
        Me.btnPhone.SetYGap = 0
        Me.btnPhone.Size = New System.Drawing.Size(88, 24)
        Me.btnPhone.TabIndex = 21
        Me.btnPhone.Text = "휴대폰인증"
        Me.btnPhone.UseVisualStyleBackColor = True
        '
        'btnIdCheck
        '
        Me.btnIdCheck.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Blue
        Me.btnIdCheck.Location = New System.Drawing.Point(288, 102)
        Me.btnIdCheck.Name = "btnIdCheck"
        Me.btnIdCheck.SetImageXGap = 0
        Me.btnIdCheck.SetImageYGap = 0
        Me.btnIdCheck.SetXGap = 0
        Me.btnIdCheck.SetYGap = 0
        Me.btnIdCheck.Size = New System.Drawing.Size(88, 24)
        Me.btnIdCheck.TabIndex = 9
        Me.btnIdCheck.Text = "중복확인"
        Me.btnIdCheck.UseVisualStyleBackColor = True
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.fnSetEmailAddress = ""
        Me.txtEmail.fnSetEnterToTabTF = False
        Me.txtEmail.fnSetMailServer = ""
        Me.txtEmail.fnSetUserID = ""
        Me.txtEmail.Location = New System.Drawing.Point(136, 199)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.SetEmailAddress = ""
        Me.txtEmail.SetMailServer = ""
        Me.txtEmail.SetUserID = ""
        Me.txtEmail.Size = New System.Drawing.Size(347, 22)
        Me.txtEmail.TabIndex = 23
        '
        'txtUserID
        '
        Me.txtUserID.fnSetEnterToTabTF = False
        Me.txtUserID.ForeColor = System.Drawing.Color.Black
        Me.txtUserID.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUserID.InputAutoComma = False
        Me.txtUserID.InputDecimalPoint = False
        Me.txtUserID.InputMinus = False
        Me.txtUserID.InputNumber = False
        Me.txtUserID.InputPlus = False
        Me.txtUserID.InputRequire = False
        Me.txtUserID.Location = New System.Drawing.Point(136, 104)
        Me.txtUserID.MaxLength = 15
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.SetBackColorChange = True
        Me.txtUserID.Size = New System.Drawing.Size(144, 21)
        Me.txtUserID.TabIndex = 8
        Me.txtUserID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserID.TextDefault = ""
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.Transparent
        Me.txtPhone.fnNumberType = NControlLibrary3.NControlPhoneValue.InputType.PhoneNumberType
        Me.txtPhone.fnReadOnly = True
        Me.txtPhone.fnSetEnterToTabTF = False
        Me.txtPhone.fnSetLocalCodeDirectTF = False
        Me.txtPhone.fnSetNumber = "010--"
        Me.txtPhone.Location = New System.Drawing.Point(136, 167)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.NumberType = NControlLibrary3.NControlPhoneValue.InputType.PhoneNumberType
        Me.txtPhone.SetNumber = "010--"
        Me.txtPhone.Size = New System.Drawing.Size(144, 23)
        Me.txtPhone.TabIndex = 20
        Me.txtPhone.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 135)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 23)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "비밀번호:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label31.Location = New System.Drawing.Point(16, 103)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(112, 23)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "아이디:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPwdQuestion
        '
        Me.cboPwdQuestion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPwdQuestion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboPwdQuestion.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboPwdQuestion.FormattingEnabled = True
        Me.cboPwdQuestion.Location = New System.Drawing.Point(456, 369)
        Me.cboPwdQuestion.Name = "cboPwdQuestion"
        Me.cboPwdQuestion.Size = New System.Drawing.Size(296, 21)
        Me.cboPwdQuestion.TabIndex = 16
        Me.cboPwdQuestion.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 23)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "휴대폰번호"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNewPWD2
        '
        Me.txtNewPWD2.fnSetEnterToTabTF = False
        Me.txtNewPWD2.ForeColor = System.Drawing.Color.Black
        Me.txtNewPWD2.InputAutoComma = False
        Me.txtNewPWD2.InputDecimalPoint = False
        Me.txtNewPWD2.InputMinus = False
        Me.txtNewPWD2.InputNumber = False
        Me.txtNewPWD2.InputPlus = False
        Me.txtNewPWD2.InputRequire = False
        Me.txtNewPWD2.Location = New System.Drawing.Point(288, 136)
        Me.txtNewPWD2.MaxLength = 20
        Me.txtNewPWD2.Name = "txtNewPWD2"
        Me.txtNewPWD2.SetBackColorChange = True
        Me.txtNewPWD2.Size = New System.Drawing.Size(144, 21)
        Me.txtNewPWD2.TabIndex = 13
        Me.txtNewPWD2.TextDefault = ""
        Me.txtNewPWD2.UseSystemPasswordChar = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 272)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "주민등록번호:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(16, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "이용자 등록 정보"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label30.Location = New System.Drawing.Point(16, 72)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(112, 23)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "사용자 이름:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(336, 368)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 23)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "본인 확인 질문:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(16, 199)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 23)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Email:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(336, 400)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 23)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "본인 확인 답변:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Visible = False
        '
        'txtPwdAnswer
        '
        Me.txtPwdAnswer.fnSetEnterToTabTF = False
        Me.txtPwdAnswer.ForeColor = System.Drawing.Color.Black
        Me.txtPwdAnswer.InputAutoComma = False
        Me.txtPwdAnswer.InputDecimalPoint = False
        Me.txtPwdAnswer.InputMinus = False
        Me.txtPwdAnswer.InputNumber = False
        Me.txtPwdAnswer.InputPlus = False
        Me.txtPwdAnswer.InputRequire = False
        Me.txtPwdAnswer.Location = New System.Drawing.Point(456, 401)
        Me.txtPwdAnswer.MaxLength = 20
        Me.txtPwdAnswer.Name = "txtPwdAnswer"
        Me.txtPwdAnswer.SetBackColorChange = True
        Me.txtPwdAnswer.Size = New System.Drawing.Size(144, 21)
        Me.txtPwdAnswer.TabIndex = 18
        Me.txtPwdAnswer.TextDefault = ""
        Me.txtPwdAnswer.Visible = False
        '
        'lblPageTitle
        '
        Me.lblPageTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblPageTitle.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPageTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblPageTitle.Name = "lblPageTitle"
        Me.lblPageTitle.Size = New System.Drawing.Size(432, 24)
        Me.lblPageTitle.TabIndex = 0
        Me.lblPageTitle.Text = "이용자 계정 정보 입력"
        Me.lblPageTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucUserInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.Controls.Add(Me.lblPageTitle)
        Me.Controls.Add(Me.VistaPanel7)
        Me.Name = "ucUserInfo"
        Me.Size = New System.Drawing.Size(784, 472)
        Me.VistaPanel7.ResumeLayout(False)
        Me.VistaPanel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VistaPanel7 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtNewPWD2 As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtNewPWD1 As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtUserID As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtUserName As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents cboPwdQuestion As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPwdAnswer As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtPhone As NControlLibrary3.NControlPhoneValue
    Friend WithEvents txtEmail As NControlLibrary3.NcontrolEmailValue
    Public WithEvents btnIdCheck As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents btnPhone As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents lblPageTitle As System.Windows.Forms.Label
    Friend WithEvents lblHelp2 As System.Windows.Forms.Label
    Friend WithEvents lblHelp3 As System.Windows.Forms.Label
    Friend WithEvents lblHelp1 As System.Windows.Forms.Label
    Friend WithEvents NControlPasswordLevel1 As NControlLibrary3.NControlPasswordLevel
    Friend WithEvents NControlJumin1 As NControlLibrary3.NControlJumin
    Friend WithEvents btnMobileAuth As NControlLibrary3.VistaControls.VistaButton

End Class
