<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMemberNamePanel
    Inherits System.Windows.Forms.UserControl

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

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    'Code Editor를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlName = New NControlLibrary3.VistaControls.NgPanel
        Me.txtName = New System.Windows.Forms.Label
        Me.txtClassNum = New System.Windows.Forms.Label
        Me.lblClassNum = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.pnlName.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlName
        '
        Me.pnlName.Controls.Add(Me.txtName)
        Me.pnlName.Controls.Add(Me.txtClassNum)
        Me.pnlName.Controls.Add(Me.lblClassNum)
        Me.pnlName.Controls.Add(Me.lblName)
        Me.pnlName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlName.Location = New System.Drawing.Point(0, 0)
        Me.pnlName.Name = "pnlName"
        Me.pnlName.Size = New System.Drawing.Size(377, 88)
        Me.pnlName.Style3D = True
        Me.pnlName.StyleNo = False
        Me.pnlName.StyleNoOutLine = False
        Me.pnlName.StyleToolBar = False
        Me.pnlName.TabIndex = 8
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.Transparent
        Me.txtName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Blue
        Me.txtName.Location = New System.Drawing.Point(128, 46)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(213, 28)
        Me.txtName.TabIndex = 3
        Me.txtName.Text = "현재 위치"
        Me.txtName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtClassNum
        '
        Me.txtClassNum.BackColor = System.Drawing.Color.Transparent
        Me.txtClassNum.Location = New System.Drawing.Point(128, 16)
        Me.txtClassNum.Name = "txtClassNum"
        Me.txtClassNum.Size = New System.Drawing.Size(213, 24)
        Me.txtClassNum.TabIndex = 1
        Me.txtClassNum.Text = "현재 위치"
        Me.txtClassNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblClassNum
        '
        Me.lblClassNum.BackColor = System.Drawing.Color.Transparent
        Me.lblClassNum.Location = New System.Drawing.Point(16, 16)
        Me.lblClassNum.Name = "lblClassNum"
        Me.lblClassNum.Size = New System.Drawing.Size(103, 24)
        Me.lblClassNum.TabIndex = 0
        Me.lblClassNum.Text = "학번:"
        Me.lblClassNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Location = New System.Drawing.Point(16, 48)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(103, 24)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "이름:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucMemberNamePanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlName)
        Me.Name = "ucMemberNamePanel"
        Me.Size = New System.Drawing.Size(377, 88)
        Me.pnlName.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend pnlName As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents txtName As System.Windows.Forms.Label
    Friend WithEvents txtClassNum As System.Windows.Forms.Label
    Friend WithEvents lblClassNum As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label


End Class
