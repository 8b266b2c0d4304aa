<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucUserAgreement
    Inherits frm1UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.pnlRegStep1 = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.VistaPanel4 = New NControlLibrary3.VistaControls.NgPanel
        Me.chkAgreement = New System.Windows.Forms.CheckBox
        Me.btnFontSizeUp = New NControlLibrary3.VistaControls.VistaButton
        Me.btnFontSizeDown = New NControlLibrary3.VistaControls.VistaButton
        Me.txtAgreement = New NControlLibrary3.VistaControls.VistaBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.VistaButton7 = New NControlLibrary3.VistaControls.VistaButton
        Me.pnlRegStep1.SuspendLayout()
        Me.VistaPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlRegStep1
        '
        Me.pnlRegStep1.BackColor = System.Drawing.Color.White
        Me.pnlRegStep1.Controls.Add(Me.Label25)
        Me.pnlRegStep1.Controls.Add(Me.VistaPanel4)
        Me.pnlRegStep1.Location = New System.Drawing.Point(0, 0)
        Me.pnlRegStep1.Name = "pnlRegStep1"
        Me.pnlRegStep1.Size = New System.Drawing.Size(784, 472)
        Me.pnlRegStep1.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label25.Location = New System.Drawing.Point(8, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(432, 24)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "에듀하이 이용자 약관"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel4
        '
        Me.VistaPanel4.Controls.Add(Me.chkAgreement)
        Me.VistaPanel4.Controls.Add(Me.btnFontSizeUp)
        Me.VistaPanel4.Controls.Add(Me.btnFontSizeDown)
        Me.VistaPanel4.Controls.Add(Me.txtAgreement)
        Me.VistaPanel4.Controls.Add(Me.Label37)
        Me.VistaPanel4.Controls.Add(Me.Label38)
        Me.VistaPanel4.Controls.Add(Me.VistaButton7)
        Me.VistaPanel4.Location = New System.Drawing.Point(0, 40)
        Me.VistaPanel4.Name = "VistaPanel4"
        Me.VistaPanel4.Size = New System.Drawing.Size(784, 424)
        Me.VistaPanel4.Style3D = False
        Me.VistaPanel4.StyleNo = False
        Me.VistaPanel4.StyleNoOutLine = False
        Me.VistaPanel4.StyleToolBar = False
        Me.VistaPanel4.TabIndex = 1
        '
        'chkAgreement
        '
        Me.chkAgreement.BackColor = System.Drawing.Color.Transparent
        Me.chkAgreement.Location = New System.Drawing.Point(520, 384)
        Me.chkAgreement.Name = "chkAgreement"
        Me.chkAgreement.Size = New System.Drawing.Size(248, 24)
        Me.chkAgreement.TabIndex = 3
        Me.chkAgreement.Text = "위의 에듀하이 이용자 약관에 동의합니다."
        Me.chkAgreement.UseVisualStyleBackColor = False
        '
        'btnFontSizeUp
        '
        Me.btnFontSizeUp.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Color2
        Me.btnFontSizeUp.Location = New System.Drawing.Point(112, 384)
        Me.btnFontSizeUp.Name = "btnFontSizeUp"
        Me.btnFontSizeUp.SetImageXGap = 0
        Me.btnFontSizeUp.SetImageYGap = 0
        Me.btnFontSizeUp.SetXGap = 0
        Me.btnFontSizeUp.SetYGap = 0
        Me.btnFontSizeUp.Size = New System.Drawing.Size(88, 24)
        Me.btnFontSizeUp.TabIndex = 5
        Me.btnFontSizeUp.Text = "▲ 폰트 크게"
        Me.btnFontSizeUp.UseVisualStyleBackColor = True
        '
        'btnFontSizeDown
        '
        Me.btnFontSizeDown.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Color2
        Me.btnFontSizeDown.Location = New System.Drawing.Point(16, 384)
        Me.btnFontSizeDown.Name = "btnFontSizeDown"
        Me.btnFontSizeDown.SetImageXGap = 0
        Me.btnFontSizeDown.SetImageYGap = 0
        Me.btnFontSizeDown.SetXGap = 0
        Me.btnFontSizeDown.SetYGap = 0
        Me.btnFontSizeDown.Size = New System.Drawing.Size(88, 24)
        Me.btnFontSizeDown.TabIndex = 4
        Me.btnFontSizeDown.Text = "▼ 폰트 작게"
        Me.btnFontSizeDown.UseVisualStyleBackColor = True
        '
        'txtAgreement
        '
        Me.txtAgreement.BackColor = System.Drawing.SystemColors.Info
        Me.txtAgreement.fnSetEnterToTabTF = False
        Me.txtAgreement.ForeColor = System.Drawing.Color.Black
        Me.txtAgreement.InputAutoComma = False
        Me.txtAgreement.InputDecimalPoint = False
        Me.txtAgreement.InputMinus = False
        Me.txtAgreement.InputNumber = False
        Me.txtAgreement.InputPlus = False
        Me.txtAgreement.InputRequire = False
        Me.txtAgreement.Location = New System.Drawing.Point(16, 80)
        Me.txtAgreement.MaxLength = 10
        Me.txtAgreement.Multiline = True
        Me.txtAgreement.Name = "txtAgreement"
        Me.txtAgreement.ReadOnly = True
        Me.txtAgreement.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAgreement.SetBackColorChange = True
        Me.txtAgreement.Size = New System.Drawing.Size(752, 296)
        Me.txtAgreement.TabIndex = 2
        Me.txtAgreement.TextDefault = ""
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(16, 40)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(752, 32)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "항상 새로운 서비스를 위해 노력하고 있는 에듀하이의 회원으로 가입하시면 에듀하이에서 제공하는 다양한 서비스를 제공" & _
            "받으실 수 있습니다. 이제 에듀하이으로 편리한 출결 관리를 하시길 바랍니다."
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(16, 16)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(752, 23)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "안녕하세요. 간편 학원 관리 솔루션 - 에듀하이 입니다."
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaButton7
        '
        Me.VistaButton7.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Color1
        Me.VistaButton7.Location = New System.Drawing.Point(504, 472)
        Me.VistaButton7.Name = "VistaButton7"
        Me.VistaButton7.SetImageXGap = 0
        Me.VistaButton7.SetImageYGap = 0
        Me.VistaButton7.SetXGap = 0
        Me.VistaButton7.SetYGap = 0
        Me.VistaButton7.Size = New System.Drawing.Size(88, 24)
        Me.VistaButton7.TabIndex = 3
        Me.VistaButton7.Text = "◀ 이전"
        Me.VistaButton7.UseVisualStyleBackColor = True
        '
        'ucUserAgreement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.Controls.Add(Me.pnlRegStep1)
        Me.Name = "ucUserAgreement"
        Me.Size = New System.Drawing.Size(784, 472)
        Me.pnlRegStep1.ResumeLayout(False)
        Me.VistaPanel4.ResumeLayout(False)
        Me.VistaPanel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlRegStep1 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents VistaPanel4 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents chkAgreement As System.Windows.Forms.CheckBox
    Friend WithEvents btnFontSizeUp As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnFontSizeDown As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents txtAgreement As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents VistaButton7 As NControlLibrary3.VistaControls.VistaButton
End Class
