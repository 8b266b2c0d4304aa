<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainLoginFindPWD
    Inherits RaldeLin.frm1ShowDialogParent

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnIdFind = New NControlLibrary3.VistaControls.VistaButton
        Me.btnPwdFind = New NControlLibrary3.VistaControls.VistaButton
        Me.txtUserID = New NControlLibrary3.VistaControls.VistaBox
        Me.txtJumin2 = New NControlLibrary3.VistaControls.VistaBox
        Me.txtPhone = New NControlLibrary3.NControlPhoneValue
        Me.txtJumin1 = New NControlLibrary3.VistaControls.VistaBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtUserName = New NControlLibrary3.VistaControls.VistaBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPWHint = New NControlLibrary3.VistaControls.VistaBox
        Me.txtPwdAnswer = New NControlLibrary3.VistaControls.VistaBox
        Me.cboPwdQuestion = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.VistaPanel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(704, 264)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "닫기"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(608, 264)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Visible = False
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 264)
        Me.btnErrorReports.TabIndex = 3
        '
        'VistaPanel7
        '
        Me.VistaPanel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.VistaPanel7.Controls.Add(Me.Label9)
        Me.VistaPanel7.Controls.Add(Me.Label1)
        Me.VistaPanel7.Controls.Add(Me.Label10)
        Me.VistaPanel7.Controls.Add(Me.Label2)
        Me.VistaPanel7.Controls.Add(Me.btnIdFind)
        Me.VistaPanel7.Controls.Add(Me.btnPwdFind)
        Me.VistaPanel7.Controls.Add(Me.txtUserID)
        Me.VistaPanel7.Controls.Add(Me.txtJumin2)
        Me.VistaPanel7.Controls.Add(Me.txtPhone)
        Me.VistaPanel7.Controls.Add(Me.txtJumin1)
        Me.VistaPanel7.Controls.Add(Me.Label31)
        Me.VistaPanel7.Controls.Add(Me.txtUserName)
        Me.VistaPanel7.Controls.Add(Me.Label5)
        Me.VistaPanel7.Controls.Add(Me.Label4)
        Me.VistaPanel7.Controls.Add(Me.Label3)
        Me.VistaPanel7.Controls.Add(Me.Label11)
        Me.VistaPanel7.Controls.Add(Me.Label30)
        Me.VistaPanel7.Controls.Add(Me.Label8)
        Me.VistaPanel7.Controls.Add(Me.Label6)
        Me.VistaPanel7.Controls.Add(Me.txtPWHint)
        Me.VistaPanel7.Controls.Add(Me.txtPwdAnswer)
        Me.VistaPanel7.Controls.Add(Me.cboPwdQuestion)
        Me.VistaPanel7.Controls.Add(Me.Label7)
        Me.VistaPanel7.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel7.Name = "VistaPanel7"
        Me.VistaPanel7.Size = New System.Drawing.Size(784, 248)
        Me.VistaPanel7.Style3D = False
        Me.VistaPanel7.StyleNo = False
        Me.VistaPanel7.StyleNoOutLine = False
        Me.VistaPanel7.StyleToolBar = False
        Me.VistaPanel7.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(16, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(752, 23)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "아이디 비밀번호를 잊어버렸을 경우 이용합니다."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(400, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(368, 23)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "*임시 비밀번호가 발급됩니다. 로그인 후 반드시 변경하세요."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label10.Location = New System.Drawing.Point(400, 176)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(368, 23)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "*사용자의 비밀번호 앞3자리만 보여집니다."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(400, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(368, 23)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "*아이디를 찾을경우 사용자이름과 주민번호를 입력하세요."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnIdFind
        '
        Me.btnIdFind.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Primary
        Me.btnIdFind.Location = New System.Drawing.Point(288, 111)
        Me.btnIdFind.Name = "btnIdFind"
        Me.btnIdFind.SetImageXGap = 0
        Me.btnIdFind.SetImageYGap = 0
        Me.btnIdFind.SetXGap = 0
        Me.btnIdFind.SetYGap = 0
        Me.btnIdFind.Size = New System.Drawing.Size(88, 24)
        Me.btnIdFind.TabIndex = 8
        Me.btnIdFind.Text = "아이디찾기"
        Me.btnIdFind.UseVisualStyleBackColor = True
        '
        'btnPwdFind
        '
        Me.btnPwdFind.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Primary
        Me.btnPwdFind.Location = New System.Drawing.Point(288, 208)
        Me.btnPwdFind.Name = "btnPwdFind"
        Me.btnPwdFind.SetImageXGap = 0
        Me.btnPwdFind.SetImageYGap = 0
        Me.btnPwdFind.SetXGap = 0
        Me.btnPwdFind.SetYGap = 0
        Me.btnPwdFind.Size = New System.Drawing.Size(88, 24)
        Me.btnPwdFind.TabIndex = 21
        Me.btnPwdFind.Text = "비밀번호받기"
        Me.btnPwdFind.UseVisualStyleBackColor = True
        '
        'txtUserID
        '
        Me.txtUserID.BackColor = System.Drawing.Color.White
        Me.txtUserID.fnSetEnterToTabTF = False
        Me.txtUserID.ForeColor = System.Drawing.Color.Black
        Me.txtUserID.InputAutoComma = False
        Me.txtUserID.InputDecimalPoint = False
        Me.txtUserID.InputMinus = False
        Me.txtUserID.InputNumber = False
        Me.txtUserID.InputPlus = False
        Me.txtUserID.InputRequire = False
        Me.txtUserID.Location = New System.Drawing.Point(136, 145)
        Me.txtUserID.MaxLength = 15
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.ReadOnly = True
        Me.txtUserID.SetBackColorChange = True
        Me.txtUserID.Size = New System.Drawing.Size(144, 21)
        Me.txtUserID.TabIndex = 10
        Me.txtUserID.TextDefault = ""
        '
        'txtJumin2
        '
        Me.txtJumin2.fnSetEnterToTabTF = False
        Me.txtJumin2.ForeColor = System.Drawing.Color.Black
        Me.txtJumin2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJumin2.InputAutoComma = False
        Me.txtJumin2.InputDecimalPoint = False
        Me.txtJumin2.InputMinus = False
        Me.txtJumin2.InputNumber = True
        Me.txtJumin2.InputPlus = False
        Me.txtJumin2.InputRequire = False
        Me.txtJumin2.Location = New System.Drawing.Point(216, 113)
        Me.txtJumin2.MaxLength = 7
        Me.txtJumin2.Name = "txtJumin2"
        Me.txtJumin2.SetBackColorChange = True
        Me.txtJumin2.Size = New System.Drawing.Size(64, 21)
        Me.txtJumin2.TabIndex = 7
        Me.txtJumin2.TextDefault = ""
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.Transparent
        Me.txtPhone.fnNumberType = NControlLibrary3.NControlPhoneValue.InputType.OnlyNumber
        Me.txtPhone.fnReadOnly = True
        Me.txtPhone.fnSetEnterToTabTF = False
        Me.txtPhone.fnSetLocalCodeDirectTF = False
        Me.txtPhone.fnSetNumber = "010--"
        Me.txtPhone.Location = New System.Drawing.Point(136, 208)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.NumberType = NControlLibrary3.NControlPhoneValue.InputType.OnlyNumber
        Me.txtPhone.SetNumber = "010--"
        Me.txtPhone.Size = New System.Drawing.Size(144, 23)
        Me.txtPhone.TabIndex = 20
        Me.txtPhone.TabStop = False
        '
        'txtJumin1
        '
        Me.txtJumin1.fnSetEnterToTabTF = False
        Me.txtJumin1.ForeColor = System.Drawing.Color.Black
        Me.txtJumin1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJumin1.InputAutoComma = False
        Me.txtJumin1.InputDecimalPoint = False
        Me.txtJumin1.InputMinus = False
        Me.txtJumin1.InputNumber = True
        Me.txtJumin1.InputPlus = False
        Me.txtJumin1.InputRequire = False
        Me.txtJumin1.Location = New System.Drawing.Point(136, 113)
        Me.txtJumin1.MaxLength = 6
        Me.txtJumin1.Name = "txtJumin1"
        Me.txtJumin1.SetBackColorChange = True
        Me.txtJumin1.Size = New System.Drawing.Size(64, 21)
        Me.txtJumin1.TabIndex = 5
        Me.txtJumin1.TextDefault = ""
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(16, 144)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(112, 23)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "아이디:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.txtUserName.Location = New System.Drawing.Point(136, 80)
        Me.txtUserName.MaxLength = 10
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.SetBackColorChange = True
        Me.txtUserName.Size = New System.Drawing.Size(144, 21)
        Me.txtUserName.TabIndex = 3
        Me.txtUserName.TextDefault = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 208)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 23)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "휴대폰번호"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(200, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "-"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "주민등록번호:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label11.Text = "정보 입력"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(16, 80)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(112, 23)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "사용자 이름:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(16, 176)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 23)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "비밀번호 힌트:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(256, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 23)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "본인 확인 답변:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Visible = False
        '
        'txtPWHint
        '
        Me.txtPWHint.BackColor = System.Drawing.Color.White
        Me.txtPWHint.fnSetEnterToTabTF = False
        Me.txtPWHint.ForeColor = System.Drawing.Color.Black
        Me.txtPWHint.InputAutoComma = False
        Me.txtPWHint.InputDecimalPoint = False
        Me.txtPWHint.InputMinus = False
        Me.txtPWHint.InputNumber = False
        Me.txtPWHint.InputPlus = False
        Me.txtPWHint.InputRequire = False
        Me.txtPWHint.Location = New System.Drawing.Point(136, 176)
        Me.txtPWHint.MaxLength = 40
        Me.txtPWHint.Name = "txtPWHint"
        Me.txtPWHint.ReadOnly = True
        Me.txtPWHint.SetBackColorChange = True
        Me.txtPWHint.Size = New System.Drawing.Size(144, 21)
        Me.txtPWHint.TabIndex = 13
        Me.txtPWHint.TextDefault = ""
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
        Me.txtPwdAnswer.Location = New System.Drawing.Point(376, 1)
        Me.txtPwdAnswer.MaxLength = 40
        Me.txtPwdAnswer.Name = "txtPwdAnswer"
        Me.txtPwdAnswer.SetBackColorChange = True
        Me.txtPwdAnswer.Size = New System.Drawing.Size(144, 21)
        Me.txtPwdAnswer.TabIndex = 16
        Me.txtPwdAnswer.TextDefault = ""
        Me.txtPwdAnswer.Visible = False
        '
        'cboPwdQuestion
        '
        Me.cboPwdQuestion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPwdQuestion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboPwdQuestion.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboPwdQuestion.FormattingEnabled = True
        Me.cboPwdQuestion.Location = New System.Drawing.Point(640, 0)
        Me.cboPwdQuestion.Name = "cboPwdQuestion"
        Me.cboPwdQuestion.Size = New System.Drawing.Size(144, 21)
        Me.cboPwdQuestion.TabIndex = 18
        Me.cboPwdQuestion.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(528, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 23)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "본인 확인 질문:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Visible = False
        '
        'frmMainLoginFindPWD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(800, 296)
        Me.Controls.Add(Me.VistaPanel7)
        Me.Name = "frmMainLoginFindPWD"
        Me.Text = "아이디/비밀번호 찾기"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel7, 0)
        Me.VistaPanel7.ResumeLayout(False)
        Me.VistaPanel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel7 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnIdFind As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnPwdFind As NControlLibrary3.VistaControls.VistaButton
    Friend txtUserID As NControlLibrary3.VistaControls.VistaBox
    Friend txtJumin2 As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtPhone As NControlLibrary3.NControlPhoneValue
    Friend txtJumin1 As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend txtUserName As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents cboPwdQuestion As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend txtPwdAnswer As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend txtPWHint As NControlLibrary3.VistaControls.VistaBox
End Class
