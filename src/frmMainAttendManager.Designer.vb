<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainAttendManager
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container
        Me.pnlCenter = New System.Windows.Forms.Panel
        Me.lblCompany = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblClock = New System.Windows.Forms.Label
        Me.picPhoto = New System.Windows.Forms.PictureBox
        Me.lblName = New System.Windows.Forms.Label
        Me.lblResult = New System.Windows.Forms.Label
        Me.lblKeypadGuide = New System.Windows.Forms.Label
        Me.txtKeypad = New System.Windows.Forms.TextBox
        Me.btnKeypad = New NControlLibrary3.VistaControls.VistaButton
        Me.lblDevice = New System.Windows.Forms.Label
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSkinReg = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTopMost = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuClose = New System.Windows.Forms.ToolStripMenuItem
        Me.tmrClock = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFinger = New System.Windows.Forms.Timer(Me.components)
        Me.pnlCenter.SuspendLayout()
        Me.cmsMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlCenter
        '
        Me.pnlCenter.BackColor = System.Drawing.Color.Transparent
        Me.pnlCenter.Controls.Add(Me.lblCompany)
        Me.pnlCenter.Controls.Add(Me.lblDate)
        Me.pnlCenter.Controls.Add(Me.lblClock)
        Me.pnlCenter.Controls.Add(Me.picPhoto)
        Me.pnlCenter.Controls.Add(Me.lblName)
        Me.pnlCenter.Controls.Add(Me.lblResult)
        Me.pnlCenter.Controls.Add(Me.lblKeypadGuide)
        Me.pnlCenter.Controls.Add(Me.txtKeypad)
        Me.pnlCenter.Controls.Add(Me.btnKeypad)
        Me.pnlCenter.Controls.Add(Me.lblDevice)
        Me.pnlCenter.Location = New System.Drawing.Point(80, 72)
        Me.pnlCenter.Name = "pnlCenter"
        Me.pnlCenter.Size = New System.Drawing.Size(640, 440)
        '
        'lblCompany
        '
        Me.lblCompany.BackColor = System.Drawing.Color.Transparent
        Me.lblCompany.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblCompany.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCompany.Location = New System.Drawing.Point(0, 8)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(640, 40)
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Font = New System.Drawing.Font("굴림", 12.0!)
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDate.Location = New System.Drawing.Point(0, 56)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(640, 28)
        '
        'lblClock
        '
        Me.lblClock.BackColor = System.Drawing.Color.Transparent
        Me.lblClock.Font = New System.Drawing.Font("굴림", 32.0!, System.Drawing.FontStyle.Bold)
        Me.lblClock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblClock.Location = New System.Drawing.Point(0, 88)
        Me.lblClock.Name = "lblClock"
        Me.lblClock.Size = New System.Drawing.Size(640, 56)
        '
        'picPhoto
        '
        Me.picPhoto.BackColor = System.Drawing.Color.White
        Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPhoto.Location = New System.Drawing.Point(24, 160)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(120, 150)
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("굴림", 24.0!, System.Drawing.FontStyle.Bold)
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblName.Location = New System.Drawing.Point(160, 168)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(456, 48)
        '
        'lblResult
        '
        Me.lblResult.BackColor = System.Drawing.Color.Transparent
        Me.lblResult.Font = New System.Drawing.Font("굴림", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblResult.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblResult.Text = "출석체크를 시작합니다."
        Me.lblResult.Location = New System.Drawing.Point(160, 224)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(456, 72)
        '
        'lblKeypadGuide
        '
        Me.lblKeypadGuide.BackColor = System.Drawing.Color.Transparent
        Me.lblKeypadGuide.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.lblKeypadGuide.Location = New System.Drawing.Point(24, 328)
        Me.lblKeypadGuide.Name = "lblKeypadGuide"
        Me.lblKeypadGuide.Size = New System.Drawing.Size(592, 24)
        '
        'txtKeypad
        '
        Me.txtKeypad.Font = New System.Drawing.Font("굴림", 22.0!, System.Drawing.FontStyle.Bold)
        Me.txtKeypad.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKeypad.MaxLength = 20
        Me.txtKeypad.TabIndex = 0
        Me.txtKeypad.Location = New System.Drawing.Point(24, 356)
        Me.txtKeypad.Name = "txtKeypad"
        Me.txtKeypad.Size = New System.Drawing.Size(480, 44)
        '
        'btnKeypad
        '
        Me.btnKeypad.Text = "확인"
        Me.btnKeypad.TabIndex = 1
        Me.btnKeypad.Location = New System.Drawing.Point(512, 356)
        Me.btnKeypad.Name = "btnKeypad"
        Me.btnKeypad.Size = New System.Drawing.Size(104, 44)
        '
        'lblDevice
        '
        Me.lblDevice.BackColor = System.Drawing.Color.Transparent
        Me.lblDevice.ForeColor = System.Drawing.Color.Gray
        Me.lblDevice.Location = New System.Drawing.Point(24, 408)
        Me.lblDevice.Name = "lblDevice"
        Me.lblDevice.Size = New System.Drawing.Size(592, 24)
        '
        'cmsMenu
        '
        Me.cmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSkinReg, Me.mnuTopMost, Me.mnuClose})
        Me.cmsMenu.Name = "cmsMenu"
        Me.mnuSkinReg.Name = "mnuSkinReg"
        Me.mnuSkinReg.Text = "현재 크기로 스킨 등록..."
        Me.mnuTopMost.Name = "mnuTopMost"
        Me.mnuTopMost.Text = "항상 위"
        Me.mnuClose.Name = "mnuClose"
        Me.mnuClose.Text = "출석체크 종료"
        '
        'tmrClock
        '
        Me.tmrClock.Interval = 1000
        '
        'tmrFinger
        '
        Me.tmrFinger.Interval = 1000
        '
        'frmMainAttendManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.ContextMenuStrip = Me.cmsMenu
        Me.Controls.Add(Me.pnlCenter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMainAttendManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "출석체크"
        Me.pnlCenter.ResumeLayout(False)
        Me.pnlCenter.PerformLayout()
        Me.cmsMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend pnlCenter As System.Windows.Forms.Panel
    Friend lblCompany As System.Windows.Forms.Label
    Friend lblDate As System.Windows.Forms.Label
    Friend lblClock As System.Windows.Forms.Label
    Friend picPhoto As System.Windows.Forms.PictureBox
    Friend lblName As System.Windows.Forms.Label
    Friend lblResult As System.Windows.Forms.Label
    Friend lblKeypadGuide As System.Windows.Forms.Label
    Friend WithEvents txtKeypad As System.Windows.Forms.TextBox
    Friend WithEvents btnKeypad As NControlLibrary3.VistaControls.VistaButton
    Friend lblDevice As System.Windows.Forms.Label
    Friend cmsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSkinReg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTopMost As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrClock As System.Windows.Forms.Timer
    Friend WithEvents tmrFinger As System.Windows.Forms.Timer
End Class
