<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucRaldeLinOpening
    Inherits System.Windows.Forms.UserControl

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucRaldeLinOpening))
        Me.pnlGreeting = New NControlLibrary3.VistaControls.NgPanel
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnMoveToUp = New NControlLibrary3.VistaControls.VistaButton
        Me.btnRegisterStart = New NControlLibrary3.VistaControls.VistaButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pnlGreeting.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlGreeting
        '
        Me.pnlGreeting.Controls.Add(Me.Label6)
        Me.pnlGreeting.Controls.Add(Me.btnMoveToUp)
        Me.pnlGreeting.Controls.Add(Me.btnRegisterStart)
        Me.pnlGreeting.Controls.Add(Me.PictureBox1)
        Me.pnlGreeting.Location = New System.Drawing.Point(0, 0)
        Me.pnlGreeting.Name = "pnlGreeting"
        Me.pnlGreeting.Size = New System.Drawing.Size(784, 496)
        Me.pnlGreeting.Style3D = True
        Me.pnlGreeting.StyleNo = False
        Me.pnlGreeting.StyleNoOutLine = False
        Me.pnlGreeting.StyleToolBar = False
        Me.pnlGreeting.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(168, 304)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(452, 23)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "간편 학원 관리 솔루션 - 에듀하이에 오신것을 환영합니다."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMoveToUp
        '
        Me.btnMoveToUp.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Color2
        Me.btnMoveToUp.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMoveToUp.Location = New System.Drawing.Point(208, 336)
        Me.btnMoveToUp.Name = "btnMoveToUp"
        Me.btnMoveToUp.SetImageXGap = 0
        Me.btnMoveToUp.SetImageYGap = 0
        Me.btnMoveToUp.SetXGap = 0
        Me.btnMoveToUp.SetYGap = 0
        Me.btnMoveToUp.Size = New System.Drawing.Size(176, 40)
        Me.btnMoveToUp.TabIndex = 5
        Me.btnMoveToUp.Text = "기존 에듀하이 회원 전환"
        Me.btnMoveToUp.UseVisualStyleBackColor = True
        '
        'btnRegisterStart
        '
        Me.btnRegisterStart.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Color2
        Me.btnRegisterStart.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnRegisterStart.Location = New System.Drawing.Point(392, 336)
        Me.btnRegisterStart.Name = "btnRegisterStart"
        Me.btnRegisterStart.SetImageXGap = 0
        Me.btnRegisterStart.SetImageYGap = 0
        Me.btnRegisterStart.SetXGap = 0
        Me.btnRegisterStart.SetYGap = 0
        Me.btnRegisterStart.Size = New System.Drawing.Size(176, 40)
        Me.btnRegisterStart.TabIndex = 5
        Me.btnRegisterStart.Text = "에듀하이 신규 가입"
        Me.btnRegisterStart.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(216, 136)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(342, 138)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'ucRaldeLinOpening
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlGreeting)
        Me.Name = "ucRaldeLinOpening"
        Me.Size = New System.Drawing.Size(784, 496)
        Me.pnlGreeting.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlGreeting As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnRegisterStart As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnMoveToUp As NControlLibrary3.VistaControls.VistaButton

End Class
