<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCfgRegInfoVoIPLGPreAdd
    Inherits frm1ShowDialogParent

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

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지는 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.VistaPanel19 = New NControlLibrary3.VistaControls.NgPanel()
        Me.cboServiceProvider = New System.Windows.Forms.ComboBox()
        Me.txtOriginalNumber = New NControlLibrary3.NControlPhoneValue()
        Me.txtVoIpPhoneNumber = New NControlLibrary3.NControlPhoneValue()
        Me.txVoIpPwd = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.VistaPanel19.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(344, 168)
        Me.btnCancel.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(248, 168)
        Me.btnOK.TabIndex = 1
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 168)
        Me.btnErrorReports.TabIndex = 3
        '
        'VistaPanel19
        '
        Me.VistaPanel19.Controls.Add(Me.cboServiceProvider)
        Me.VistaPanel19.Controls.Add(Me.txtOriginalNumber)
        Me.VistaPanel19.Controls.Add(Me.txtVoIpPhoneNumber)
        Me.VistaPanel19.Controls.Add(Me.txVoIpPwd)
        Me.VistaPanel19.Controls.Add(Me.Label48)
        Me.VistaPanel19.Controls.Add(Me.Label1)
        Me.VistaPanel19.Controls.Add(Me.Label7)
        Me.VistaPanel19.Controls.Add(Me.Label6)
        Me.VistaPanel19.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel19.Name = "VistaPanel19"
        Me.VistaPanel19.Size = New System.Drawing.Size(424, 152)
        Me.VistaPanel19.Style3D = True
        Me.VistaPanel19.StyleNo = False
        Me.VistaPanel19.StyleNoOutLine = False
        Me.VistaPanel19.StyleToolBar = False
        Me.VistaPanel19.TabIndex = 0
        '
        'cboServiceProvider
        '
        Me.cboServiceProvider.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboServiceProvider.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboServiceProvider.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboServiceProvider.FormattingEnabled = True
        Me.cboServiceProvider.Location = New System.Drawing.Point(320, 112)
        Me.cboServiceProvider.Name = "cboServiceProvider"
        Me.cboServiceProvider.Size = New System.Drawing.Size(80, 21)
        Me.cboServiceProvider.TabIndex = 7
        Me.cboServiceProvider.Visible = False
        '
        'txtOriginalNumber
        '
        Me.txtOriginalNumber.BackColor = System.Drawing.Color.Transparent
        Me.txtOriginalNumber.fnNumberType = NControlLibrary3.NControlPhoneValue.InputType.PhoneNumber
        Me.txtOriginalNumber.fnReadOnly = False
        Me.txtOriginalNumber.fnSetEnterToTabTF = False
        Me.txtOriginalNumber.fnSetLocalCodeDirectTF = False
        Me.txtOriginalNumber.fnSetNumber = "02--"
        Me.txtOriginalNumber.Location = New System.Drawing.Point(128, 80)
        Me.txtOriginalNumber.Name = "txtOriginalNumber"
        Me.txtOriginalNumber.NumberType = NControlLibrary3.NControlPhoneValue.InputType.PhoneNumber
        Me.txtOriginalNumber.SetNumber = "02--"
        Me.txtOriginalNumber.Size = New System.Drawing.Size(272, 23)
        Me.txtOriginalNumber.TabIndex = 4
        '
        'txtVoIpPhoneNumber
        '
        Me.txtVoIpPhoneNumber.BackColor = System.Drawing.Color.Transparent
        Me.txtVoIpPhoneNumber.fnNumberType = NControlLibrary3.NControlPhoneValue.InputType.PhoneNumber
        Me.txtVoIpPhoneNumber.fnReadOnly = False
        Me.txtVoIpPhoneNumber.fnSetEnterToTabTF = False
        Me.txtVoIpPhoneNumber.fnSetLocalCodeDirectTF = False
        Me.txtVoIpPhoneNumber.fnSetNumber = "070--"
        Me.txtVoIpPhoneNumber.Location = New System.Drawing.Point(128, 48)
        Me.txtVoIpPhoneNumber.Name = "txtVoIpPhoneNumber"
        Me.txtVoIpPhoneNumber.NumberType = NControlLibrary3.NControlPhoneValue.InputType.PhoneNumber
        Me.txtVoIpPhoneNumber.SetNumber = "070--"
        Me.txtVoIpPhoneNumber.Size = New System.Drawing.Size(272, 23)
        Me.txtVoIpPhoneNumber.TabIndex = 2
        '
        'txVoIpPwd
        '
        Me.txVoIpPwd.fnSetEnterToTabTF = False
        Me.txVoIpPwd.ForeColor = System.Drawing.Color.Black
        Me.txVoIpPwd.InputAutoComma = False
        Me.txVoIpPwd.InputDecimalPoint = False
        Me.txVoIpPwd.InputMinus = False
        Me.txVoIpPwd.InputNumber = False
        Me.txVoIpPwd.InputPlus = False
        Me.txVoIpPwd.InputRequire = False
        Me.txVoIpPwd.Location = New System.Drawing.Point(128, 112)
        Me.txVoIpPwd.MaxLength = 30
        Me.txVoIpPwd.Name = "txVoIpPwd"
        Me.txVoIpPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txVoIpPwd.SetBackColorChange = True
        Me.txVoIpPwd.Size = New System.Drawing.Size(184, 21)
        Me.txVoIpPwd.TabIndex = 6
        Me.txVoIpPwd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txVoIpPwd.TextDefault = ""
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label48.Location = New System.Drawing.Point(16, 16)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(344, 23)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "LG U+ 고급형 센트릭스 전화 등록"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "원번호:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(16, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 23)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "비밀번호:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 23)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "070번호:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCfgRegInfoVoIPLGPreAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(440, 200)
        Me.Controls.Add(Me.VistaPanel19)
        Me.Name = "frmCfgRegInfoVoIPLGPreAdd"
        Me.Text = "LG U+ 고급형 센트릭스 전화 등록"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel19, 0)
        Me.VistaPanel19.ResumeLayout(False)
        Me.VistaPanel19.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel19 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents cboServiceProvider As System.Windows.Forms.ComboBox
    Friend WithEvents txtOriginalNumber As NControlLibrary3.NControlPhoneValue
    Friend WithEvents txtVoIpPhoneNumber As NControlLibrary3.NControlPhoneValue
    Friend txVoIpPwd As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
