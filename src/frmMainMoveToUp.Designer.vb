<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainMoveToUp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainMoveToUp))
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.txtAcademyName = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnCheckAuth = New NControlLibrary3.VistaControls.VistaButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnRequestAuth = New NControlLibrary3.VistaControls.VistaButton
        Me.txtAuthNum = New NControlLibrary3.VistaControls.VistaBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnCheckUser = New NControlLibrary3.VistaControls.VistaButton
        Me.txtJumin = New NControlLibrary3.NControlJumin
        Me.txtName = New NControlLibrary3.VistaControls.VistaBox
        Me.txtUserPwd = New NControlLibrary3.VistaControls.VistaBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtUserID = New NControlLibrary3.VistaControls.VistaBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblJumin = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlPrevDate = New NControlLibrary3.VistaControls.NgPanel
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkAgreement = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.VistaPanel1.SuspendLayout()
        Me.pnlPrevDate.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(688, 634)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(592, 634)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 634)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.txtAcademyName)
        Me.VistaPanel1.Controls.Add(Me.Label11)
        Me.VistaPanel1.Controls.Add(Me.Label10)
        Me.VistaPanel1.Controls.Add(Me.btnCheckAuth)
        Me.VistaPanel1.Controls.Add(Me.Label9)
        Me.VistaPanel1.Controls.Add(Me.btnRequestAuth)
        Me.VistaPanel1.Controls.Add(Me.txtAuthNum)
        Me.VistaPanel1.Controls.Add(Me.Label4)
        Me.VistaPanel1.Controls.Add(Me.txtPhone)
        Me.VistaPanel1.Controls.Add(Me.Label8)
        Me.VistaPanel1.Controls.Add(Me.btnCheckUser)
        Me.VistaPanel1.Controls.Add(Me.txtJumin)
        Me.VistaPanel1.Controls.Add(Me.txtUserPwd)
        Me.VistaPanel1.Controls.Add(Me.Label7)
        Me.VistaPanel1.Controls.Add(Me.txtUserID)
        Me.VistaPanel1.Controls.Add(Me.Label5)
        Me.VistaPanel1.Controls.Add(Me.lblJumin)
        Me.VistaPanel1.Controls.Add(Me.txtName)
        Me.VistaPanel1.Controls.Add(Me.lblName)
        Me.VistaPanel1.Controls.Add(Me.Label1)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 368)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(768, 256)
        Me.VistaPanel1.Style3D = True
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 5
        '
        'txtAcademyName
        '
        Me.txtAcademyName.BackColor = System.Drawing.Color.Transparent
        Me.txtAcademyName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAcademyName.Location = New System.Drawing.Point(128, 184)
        Me.txtAcademyName.Name = "txtAcademyName"
        Me.txtAcademyName.Size = New System.Drawing.Size(224, 23)
        Me.txtAcademyName.TabIndex = 13
        Me.txtAcademyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(16, 184)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 23)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "학원명:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(16, 152)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(736, 23)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "2. 아래의 휴대전화로 인증 번호를 전송하여 휴대전화 인증을 받으시기 바랍니다."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCheckAuth
        '
        Me.btnCheckAuth.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.GreenButton
        Me.btnCheckAuth.Enabled = False
        Me.btnCheckAuth.Location = New System.Drawing.Point(608, 215)
        Me.btnCheckAuth.Name = "btnCheckAuth"
        Me.btnCheckAuth.SetImageXGap = 0
        Me.btnCheckAuth.SetImageYGap = 0
        Me.btnCheckAuth.SetXGap = 0
        Me.btnCheckAuth.SetYGap = 0
        Me.btnCheckAuth.Size = New System.Drawing.Size(88, 24)
        Me.btnCheckAuth.TabIndex = 21
        Me.btnCheckAuth.Text = "인증 확인"
        Me.btnCheckAuth.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(16, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(736, 23)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "1. 이용중인 에듀하이 계약자의 이름, 주민등록번호, 아이디, 비밀번호를 입력하시고, 이용자 확인을 클릭하여 주세요."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRequestAuth
        '
        Me.btnRequestAuth.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.GreenButton
        Me.btnRequestAuth.Enabled = False
        Me.btnRequestAuth.Location = New System.Drawing.Point(264, 215)
        Me.btnRequestAuth.Name = "btnRequestAuth"
        Me.btnRequestAuth.SetImageXGap = 0
        Me.btnRequestAuth.SetImageYGap = 0
        Me.btnRequestAuth.SetXGap = 0
        Me.btnRequestAuth.SetYGap = 0
        Me.btnRequestAuth.Size = New System.Drawing.Size(88, 24)
        Me.btnRequestAuth.TabIndex = 18
        Me.btnRequestAuth.Text = "인증 번호"
        Me.btnRequestAuth.UseVisualStyleBackColor = True
        '
        'txtAuthNum
        '
        Me.txtAuthNum.BackColor = System.Drawing.Color.White
        Me.txtAuthNum.fnSetEnterToTabTF = False
        Me.txtAuthNum.ForeColor = System.Drawing.Color.Black
        Me.txtAuthNum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAuthNum.InputAutoComma = False
        Me.txtAuthNum.InputDecimalPoint = False
        Me.txtAuthNum.InputMinus = False
        Me.txtAuthNum.InputNumber = True
        Me.txtAuthNum.InputPlus = False
        Me.txtAuthNum.InputRequire = False
        Me.txtAuthNum.Location = New System.Drawing.Point(472, 217)
        Me.txtAuthNum.MaxLength = 8
        Me.txtAuthNum.Name = "txtAuthNum"
        Me.txtAuthNum.SetBackColorChange = True
        Me.txtAuthNum.Size = New System.Drawing.Size(128, 21)
        Me.txtAuthNum.TabIndex = 20
        Me.txtAuthNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAuthNum.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(360, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "인증번호"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.Transparent
        Me.txtPhone.Location = New System.Drawing.Point(128, 216)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(128, 23)
        Me.txtPhone.TabIndex = 17
        Me.txtPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(16, 216)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 23)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "휴대전화:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCheckUser
        '
        Me.btnCheckUser.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.GreenButton
        Me.btnCheckUser.Location = New System.Drawing.Point(608, 80)
        Me.btnCheckUser.Name = "btnCheckUser"
        Me.btnCheckUser.SetImageXGap = 0
        Me.btnCheckUser.SetImageYGap = 0
        Me.btnCheckUser.SetXGap = 0
        Me.btnCheckUser.SetYGap = 0
        Me.btnCheckUser.Size = New System.Drawing.Size(88, 24)
        Me.btnCheckUser.TabIndex = 10
        Me.btnCheckUser.Text = "이용자 확인"
        Me.btnCheckUser.UseVisualStyleBackColor = True
        '
        'txtJumin
        '
        Me.txtJumin.BackColor = System.Drawing.Color.Transparent
        Me.txtJumin.fnSetEnterToTabTF = False
        Me.txtJumin.fnSetPasswordModeTF = False
        Me.txtJumin.fnSetReadNameCheckTF = False
        Me.txtJumin.fnSetSexCombo = Nothing
        Me.txtJumin.fnSetTextBox = Me.txtName
        Me.txtJumin.Location = New System.Drawing.Point(472, 111)
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.Size = New System.Drawing.Size(242, 24)
        Me.txtJumin.TabIndex = 5
        Me.txtJumin.Visible = False
        '
        'txtName
        '
        Me.txtName.fnSetEnterToTabTF = False
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.InputAutoComma = False
        Me.txtName.InputDecimalPoint = False
        Me.txtName.InputMinus = False
        Me.txtName.InputNumber = False
        Me.txtName.InputPlus = False
        Me.txtName.InputRequire = False
        Me.txtName.Location = New System.Drawing.Point(128, 81)
        Me.txtName.MaxLength = 10
        Me.txtName.Name = "txtName"
        Me.txtName.SetBackColorChange = True
        Me.txtName.Size = New System.Drawing.Size(128, 21)
        Me.txtName.TabIndex = 3
        Me.txtName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtName.TextDefault = ""
        '
        'txtUserPwd
        '
        Me.txtUserPwd.fnSetEnterToTabTF = False
        Me.txtUserPwd.ForeColor = System.Drawing.Color.Black
        Me.txtUserPwd.InputAutoComma = False
        Me.txtUserPwd.InputDecimalPoint = False
        Me.txtUserPwd.InputMinus = False
        Me.txtUserPwd.InputNumber = False
        Me.txtUserPwd.InputPlus = False
        Me.txtUserPwd.InputRequire = False
        Me.txtUserPwd.Location = New System.Drawing.Point(472, 82)
        Me.txtUserPwd.MaxLength = 20
        Me.txtUserPwd.Name = "txtUserPwd"
        Me.txtUserPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtUserPwd.SetBackColorChange = True
        Me.txtUserPwd.Size = New System.Drawing.Size(128, 21)
        Me.txtUserPwd.TabIndex = 9
        Me.txtUserPwd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserPwd.TextDefault = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(360, 81)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 23)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "비밀번호:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.txtUserID.Location = New System.Drawing.Point(128, 113)
        Me.txtUserID.MaxLength = 15
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.SetBackColorChange = True
        Me.txtUserID.Size = New System.Drawing.Size(128, 21)
        Me.txtUserID.TabIndex = 7
        Me.txtUserID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserID.TextDefault = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "아이디:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJumin
        '
        Me.lblJumin.BackColor = System.Drawing.Color.Transparent
        Me.lblJumin.Location = New System.Drawing.Point(360, 112)
        Me.lblJumin.Name = "lblJumin"
        Me.lblJumin.Size = New System.Drawing.Size(100, 23)
        Me.lblJumin.TabIndex = 4
        Me.lblJumin.Text = "주민등록번호:"
        Me.lblJumin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblJumin.Visible = False
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Location = New System.Drawing.Point(16, 80)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(100, 23)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "이름:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(448, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "<필수>이용자 정보 확인"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlPrevDate
        '
        Me.pnlPrevDate.Controls.Add(Me.Label3)
        Me.pnlPrevDate.Controls.Add(Me.chkAgreement)
        Me.pnlPrevDate.Controls.Add(Me.Label12)
        Me.pnlPrevDate.Controls.Add(Me.Label2)
        Me.pnlPrevDate.Location = New System.Drawing.Point(8, 8)
        Me.pnlPrevDate.Name = "pnlPrevDate"
        Me.pnlPrevDate.Size = New System.Drawing.Size(768, 352)
        Me.pnlPrevDate.Style3D = False
        Me.pnlPrevDate.StyleNo = False
        Me.pnlPrevDate.StyleNoOutLine = False
        Me.pnlPrevDate.StyleToolBar = False
        Me.pnlPrevDate.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(16, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(736, 256)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'chkAgreement
        '
        Me.chkAgreement.BackColor = System.Drawing.Color.Transparent
        Me.chkAgreement.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkAgreement.Location = New System.Drawing.Point(16, 322)
        Me.chkAgreement.Name = "chkAgreement"
        Me.chkAgreement.Size = New System.Drawing.Size(432, 24)
        Me.chkAgreement.TabIndex = 3
        Me.chkAgreement.Text = "위의 에듀하이UP 사용자 전환 안내에 동의합니다."
        Me.chkAgreement.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(16, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(592, 23)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "중요한 내용이니 끝까지 읽어주시기 바랍니다."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(448, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "<필수>에듀하이UP 사용자 전환 안내"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMainMoveToUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(784, 666)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Controls.Add(Me.pnlPrevDate)
        Me.Name = "frmMainMoveToUp"
        Me.Text = "에듀하이UP 사용자 전환"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.pnlPrevDate, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.pnlPrevDate.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents txtAcademyName As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnCheckAuth As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnRequestAuth As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents txtAuthNum As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnCheckUser As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents txtJumin As NControlLibrary3.NControlJumin
    Friend WithEvents txtName As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtUserPwd As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtUserID As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblJumin As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlPrevDate As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkAgreement As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
