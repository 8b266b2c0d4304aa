<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMobileAuth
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnAuth = New NControlLibrary3.VistaControls.NgPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPhone = New NControlLibrary3.NControlPhoneValue()
        Me.btnRequestAuth = New NControlLibrary3.VistaControls.VistaButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAuthNum = New NControlLibrary3.VistaControls.VistaBox()
        Me.btnCheckAuth = New NControlLibrary3.VistaControls.VistaButton()
        Me.pnAuth.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(360, 152)
        Me.btnCancel.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(264, 152)
        Me.btnOK.TabIndex = 1
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 152)
        '
        'pnAuth
        '
        Me.pnAuth.Controls.Add(Me.Label1)
        Me.pnAuth.Controls.Add(Me.Label2)
        Me.pnAuth.Controls.Add(Me.txtPhone)
        Me.pnAuth.Controls.Add(Me.btnRequestAuth)
        Me.pnAuth.Controls.Add(Me.Label3)
        Me.pnAuth.Controls.Add(Me.txtAuthNum)
        Me.pnAuth.Controls.Add(Me.btnCheckAuth)
        Me.pnAuth.Location = New System.Drawing.Point(8, 8)
        Me.pnAuth.Name = "pnAuth"
        Me.pnAuth.Size = New System.Drawing.Size(440, 136)
        Me.pnAuth.Style3D = True
        Me.pnAuth.StyleNo = False
        Me.pnAuth.StyleNoOutLine = False
        Me.pnAuth.StyleToolBar = False
        Me.pnAuth.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(408, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "휴대폰으로 전송된 인증 번호를 입력하여 휴대폰 번호를 확인합니다."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "휴대폰 번호:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.Transparent
        Me.txtPhone.fnNumberType = NControlLibrary3.NControlPhoneValue.InputType.Mobile
        Me.txtPhone.fnSetEnterToTabTF = False
        Me.txtPhone.Location = New System.Drawing.Point(120, 57)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(160, 21)
        Me.txtPhone.TabIndex = 2
        '
        'btnRequestAuth
        '
        Me.btnRequestAuth.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.GreenButton
        Me.btnRequestAuth.Location = New System.Drawing.Point(296, 56)
        Me.btnRequestAuth.Name = "btnRequestAuth"
        Me.btnRequestAuth.Size = New System.Drawing.Size(88, 24)
        Me.btnRequestAuth.TabIndex = 3
        Me.btnRequestAuth.Text = "인증 번호"
        Me.btnRequestAuth.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "인증 번호:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAuthNum
        '
        Me.txtAuthNum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAuthNum.Location = New System.Drawing.Point(120, 93)
        Me.txtAuthNum.MaxLength = 8
        Me.txtAuthNum.Name = "txtAuthNum"
        Me.txtAuthNum.Size = New System.Drawing.Size(160, 21)
        Me.txtAuthNum.TabIndex = 5
        '
        'btnCheckAuth
        '
        Me.btnCheckAuth.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.GreenButton
        Me.btnCheckAuth.Enabled = False
        Me.btnCheckAuth.Location = New System.Drawing.Point(296, 92)
        Me.btnCheckAuth.Name = "btnCheckAuth"
        Me.btnCheckAuth.Size = New System.Drawing.Size(88, 24)
        Me.btnCheckAuth.TabIndex = 6
        Me.btnCheckAuth.Text = "인증 확인"
        Me.btnCheckAuth.UseVisualStyleBackColor = True
        '
        'frmMobileAuth
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(456, 184)
        Me.Controls.Add(Me.pnAuth)
        Me.Name = "frmMobileAuth"
        Me.Text = "휴대폰 인증"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.pnAuth, 0)
        Me.pnAuth.ResumeLayout(False)
        Me.pnAuth.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnAuth As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPhone As NControlLibrary3.NControlPhoneValue
    Friend WithEvents btnRequestAuth As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAuthNum As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents btnCheckAuth As NControlLibrary3.VistaControls.VistaButton
End Class
