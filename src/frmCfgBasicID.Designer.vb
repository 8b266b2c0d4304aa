<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCfgBasicID
    Inherits RaldeLin.frm1ShowDialogParent

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.txtNewPWD1 = New NControlLibrary3.VistaControls.VistaBox
        Me.txtUserID = New NControlLibrary3.VistaControls.VistaBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnDel = New NControlLibrary3.VistaControls.VistaButton
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(296, 140)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(200, 140)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(96, 144)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.txtNewPWD1)
        Me.VistaPanel1.Controls.Add(Me.txtUserID)
        Me.VistaPanel1.Controls.Add(Me.Label1)
        Me.VistaPanel1.Controls.Add(Me.Label5)
        Me.VistaPanel1.Controls.Add(Me.Label2)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(376, 120)
        Me.VistaPanel1.Style3D = True
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 4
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
        Me.txtNewPWD1.Location = New System.Drawing.Point(112, 80)
        Me.txtNewPWD1.MaxLength = 20
        Me.txtNewPWD1.Name = "txtNewPWD1"
        Me.txtNewPWD1.SetBackColorChange = True
        Me.txtNewPWD1.Size = New System.Drawing.Size(248, 21)
        Me.txtNewPWD1.TabIndex = 13
        Me.txtNewPWD1.TextDefault = ""
        Me.txtNewPWD1.UseSystemPasswordChar = True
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
        Me.txtUserID.Location = New System.Drawing.Point(112, 48)
        Me.txtUserID.MaxLength = 15
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.SetBackColorChange = True
        Me.txtUserID.Size = New System.Drawing.Size(248, 21)
        Me.txtUserID.TabIndex = 10
        Me.txtUserID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserID.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "비밀번호:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "아이디:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "계정정보"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDel
        '
        Me.btnDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDel.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Pink
        Me.btnDel.Enabled = False
        Me.btnDel.Location = New System.Drawing.Point(8, 140)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.SetImageXGap = 0
        Me.btnDel.SetImageYGap = 0
        Me.btnDel.SetXGap = 0
        Me.btnDel.SetYGap = 0
        Me.btnDel.Size = New System.Drawing.Size(88, 24)
        Me.btnDel.TabIndex = 6
        Me.btnDel.Text = "삭제"
        Me.btnDel.UseVisualStyleBackColor = True
        Me.btnDel.Visible = False
        '
        'frmCfgBasicID
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(392, 172)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmCfgBasicID"
        Me.Text = "선생님 계정부여"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.Controls.SetChildIndex(Me.btnDel, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend txtUserID As NControlLibrary3.VistaControls.VistaBox
    Friend txtNewPWD1 As NControlLibrary3.VistaControls.VistaBox
    Public WithEvents btnDel As NControlLibrary3.VistaControls.VistaButton
End Class
