<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainLogin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainLogin))
        Me.btnFindID = New NControlLibrary3.VistaControls.VistaButton()
        Me.btnReg = New NControlLibrary3.VistaControls.VistaButton()
        Me.chkSaveID = New System.Windows.Forms.CheckBox()
        Me.chkSavePWD = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtUserPWD = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUserID = New NControlLibrary3.VistaControls.VistaBox()
        Me.btnGuest = New NControlLibrary3.VistaControls.VistaButton()
        Me.btnFind = New System.Windows.Forms.Label()
        Me.btnNew = New System.Windows.Forms.Label()
        Me.btnDemo = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Label()
        Me.txtVer = New System.Windows.Forms.Label()
        Me.lblHomePage = New System.Windows.Forms.Label()
        Me.btnLogin = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Black
        Me.btnCancel.Location = New System.Drawing.Point(376, 16)
        Me.btnCancel.Size = New System.Drawing.Size(104, 24)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "종료"
        Me.btnCancel.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Image = My.Resources.Resources.accept
        Me.btnOK.Location = New System.Drawing.Point(488, 8)
        Me.btnOK.SetImageXGap = -25
        Me.btnOK.SetXGap = 10
        Me.btnOK.Size = New System.Drawing.Size(104, 53)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "로그인"
        Me.btnOK.Visible = False
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, -72)
        Me.btnErrorReports.Visible = False
        '
        'btnFindID
        '
        Me.btnFindID.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Black
        Me.btnFindID.Location = New System.Drawing.Point(40, 16)
        Me.btnFindID.Name = "btnFindID"
        Me.btnFindID.SetImageXGap = 0
        Me.btnFindID.SetImageYGap = 0
        Me.btnFindID.SetXGap = 0
        Me.btnFindID.SetYGap = 0
        Me.btnFindID.Size = New System.Drawing.Size(104, 24)
        Me.btnFindID.TabIndex = 7
        Me.btnFindID.Text = "ID/PW 찾기"
        Me.btnFindID.UseVisualStyleBackColor = True
        Me.btnFindID.Visible = False
        '
        'btnReg
        '
        Me.btnReg.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Black
        Me.btnReg.Location = New System.Drawing.Point(152, 16)
        Me.btnReg.Name = "btnReg"
        Me.btnReg.SetImageXGap = 0
        Me.btnReg.SetImageYGap = 0
        Me.btnReg.SetXGap = 0
        Me.btnReg.SetYGap = 0
        Me.btnReg.Size = New System.Drawing.Size(104, 24)
        Me.btnReg.TabIndex = 8
        Me.btnReg.Text = "회원 가입"
        Me.btnReg.UseVisualStyleBackColor = True
        Me.btnReg.Visible = False
        '
        'chkSaveID
        '
        Me.chkSaveID.AutoSize = True
        Me.chkSaveID.BackColor = System.Drawing.Color.Transparent
        Me.chkSaveID.Location = New System.Drawing.Point(176, 192)
        Me.chkSaveID.Name = "chkSaveID"
        Me.chkSaveID.Size = New System.Drawing.Size(103, 16)
        Me.chkSaveID.TabIndex = 5
        Me.chkSaveID.Text = "사용자 ID 저장"
        Me.chkSaveID.UseVisualStyleBackColor = False
        '
        'chkSavePWD
        '
        Me.chkSavePWD.AutoSize = True
        Me.chkSavePWD.BackColor = System.Drawing.Color.Transparent
        Me.chkSavePWD.Location = New System.Drawing.Point(304, 192)
        Me.chkSavePWD.Name = "chkSavePWD"
        Me.chkSavePWD.Size = New System.Drawing.Size(100, 16)
        Me.chkSavePWD.TabIndex = 6
        Me.chkSavePWD.Text = "비밀번호 저장"
        Me.chkSavePWD.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(120, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "비밀번호:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserPWD
        '
        Me.txtUserPWD.fnSetEnterToTabTF = False
        Me.txtUserPWD.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtUserPWD.ForeColor = System.Drawing.Color.Black
        Me.txtUserPWD.InputAutoComma = False
        Me.txtUserPWD.InputDecimalPoint = False
        Me.txtUserPWD.InputMinus = False
        Me.txtUserPWD.InputNumber = False
        Me.txtUserPWD.InputPlus = False
        Me.txtUserPWD.InputRequire = False
        Me.txtUserPWD.Location = New System.Drawing.Point(192, 150)
        Me.txtUserPWD.MaxLength = 20
        Me.txtUserPWD.Name = "txtUserPWD"
        Me.txtUserPWD.SetBackColorChange = True
        Me.txtUserPWD.Size = New System.Drawing.Size(187, 26)
        Me.txtUserPWD.TabIndex = 3
        Me.txtUserPWD.TextDefault = ""
        Me.txtUserPWD.UseSystemPasswordChar = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(120, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "사용자 ID:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserID
        '
        Me.txtUserID.fnSetEnterToTabTF = False
        Me.txtUserID.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtUserID.ForeColor = System.Drawing.Color.Black
        Me.txtUserID.InputAutoComma = False
        Me.txtUserID.InputDecimalPoint = False
        Me.txtUserID.InputMinus = False
        Me.txtUserID.InputNumber = False
        Me.txtUserID.InputPlus = False
        Me.txtUserID.InputRequire = False
        Me.txtUserID.Location = New System.Drawing.Point(192, 112)
        Me.txtUserID.MaxLength = 20
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.SetBackColorChange = True
        Me.txtUserID.Size = New System.Drawing.Size(187, 26)
        Me.txtUserID.TabIndex = 1
        Me.txtUserID.TextDefault = ""
        '
        'btnGuest
        '
        Me.btnGuest.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Black
        Me.btnGuest.Location = New System.Drawing.Point(264, 16)
        Me.btnGuest.Name = "btnGuest"
        Me.btnGuest.SetImageXGap = 0
        Me.btnGuest.SetImageYGap = 0
        Me.btnGuest.SetXGap = 0
        Me.btnGuest.SetYGap = 0
        Me.btnGuest.Size = New System.Drawing.Size(104, 24)
        Me.btnGuest.TabIndex = 9
        Me.btnGuest.Text = "데모 체험"
        Me.btnGuest.UseVisualStyleBackColor = True
        Me.btnGuest.Visible = False
        '
        'btnFind
        '
        Me.btnFind.BackColor = System.Drawing.Color.Transparent
        Me.btnFind.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFind.Enabled = False
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        Me.btnFind.Location = New System.Drawing.Point(16, 224)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(70, 60)
        Me.btnFind.TabIndex = 11
        Me.btnFind.Visible = False
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.Color.Transparent
        Me.btnNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNew.Image = CType(resources.GetObject("btnNew.Image"), System.Drawing.Image)
        Me.btnNew.Location = New System.Drawing.Point(224, 224)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(70, 60)
        Me.btnNew.TabIndex = 11
        '
        'btnDemo
        '
        Me.btnDemo.BackColor = System.Drawing.Color.Transparent
        Me.btnDemo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDemo.Image = CType(resources.GetObject("btnDemo.Image"), System.Drawing.Image)
        Me.btnDemo.Location = New System.Drawing.Point(504, 120)
        Me.btnDemo.Name = "btnDemo"
        Me.btnDemo.Size = New System.Drawing.Size(70, 60)
        Me.btnDemo.TabIndex = 11
        Me.btnDemo.Visible = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(304, 224)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(70, 60)
        Me.btnExit.TabIndex = 11
        '
        'txtVer
        '
        Me.txtVer.BackColor = System.Drawing.Color.Transparent
        Me.txtVer.Font = New System.Drawing.Font("굴림", 8.0!)
        Me.txtVer.Location = New System.Drawing.Point(408, 8)
        Me.txtVer.Name = "txtVer"
        Me.txtVer.Size = New System.Drawing.Size(184, 23)
        Me.txtVer.TabIndex = 0
        Me.txtVer.Text = "Ver."
        Me.txtVer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHomePage
        '
        Me.lblHomePage.BackColor = System.Drawing.Color.Transparent
        Me.lblHomePage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblHomePage.Font = New System.Drawing.Font("굴림", 8.0!)
        Me.lblHomePage.Location = New System.Drawing.Point(440, 296)
        Me.lblHomePage.Name = "lblHomePage"
        Me.lblHomePage.Size = New System.Drawing.Size(160, 23)
        Me.lblHomePage.TabIndex = 0
        Me.lblHomePage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnLogin
        '
        Me.btnLogin.BackColor = System.Drawing.Color.Transparent
        Me.btnLogin.BackgroundImage = CType(resources.GetObject("btnLogin.BackgroundImage"), System.Drawing.Image)
        Me.btnLogin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLogin.FlatAppearance.BorderSize = 0
        Me.btnLogin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLogin.Location = New System.Drawing.Point(385, 112)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(85, 70)
        Me.btnLogin.TabIndex = 12
        Me.btnLogin.UseVisualStyleBackColor = False
        '
        'frmMainLogin
        '
        Me.AcceptButton = Me.btnLogin
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(600, 320)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnDemo)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.btnGuest)
        Me.Controls.Add(Me.lblHomePage)
        Me.Controls.Add(Me.txtVer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtUserID)
        Me.Controls.Add(Me.txtUserPWD)
        Me.Controls.Add(Me.btnFindID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnReg)
        Me.Controls.Add(Me.chkSaveID)
        Me.Controls.Add(Me.chkSavePWD)
        Me.Controls.Add(Me.btnLogin)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMainLogin"
        Me.ShowInTaskbar = True
        Me.Text = "로그인"
        Me.Controls.SetChildIndex(Me.btnLogin, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.chkSavePWD, 0)
        Me.Controls.SetChildIndex(Me.chkSaveID, 0)
        Me.Controls.SetChildIndex(Me.btnReg, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.btnFindID, 0)
        Me.Controls.SetChildIndex(Me.txtUserPWD, 0)
        Me.Controls.SetChildIndex(Me.txtUserID, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.txtVer, 0)
        Me.Controls.SetChildIndex(Me.lblHomePage, 0)
        Me.Controls.SetChildIndex(Me.btnGuest, 0)
        Me.Controls.SetChildIndex(Me.btnFind, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnDemo, 0)
        Me.Controls.SetChildIndex(Me.btnExit, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents btnFindID As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnReg As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents chkSaveID As System.Windows.Forms.CheckBox
    Friend WithEvents chkSavePWD As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtUserPWD As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUserID As NControlLibrary3.VistaControls.VistaBox
    Public WithEvents btnGuest As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnFind As System.Windows.Forms.Label
    Friend WithEvents btnNew As System.Windows.Forms.Label
    Friend WithEvents btnDemo As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Label
    Friend WithEvents txtVer As System.Windows.Forms.Label
    Friend WithEvents lblHomePage As System.Windows.Forms.Label
    Friend WithEvents btnLogin As System.Windows.Forms.Button
End Class
