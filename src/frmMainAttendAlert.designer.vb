<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainAttendAlert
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainAttendAlert))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblLabel = New System.Windows.Forms.Label
        Me.lblDetatil = New System.Windows.Forms.Label
        Me.img_Button = New System.Windows.Forms.ImageList(Me.components)
        Me.lblClose = New System.Windows.Forms.Label
        Me.img_Icon = New System.Windows.Forms.ImageList(Me.components)
        Me.lblName = New System.Windows.Forms.Label
        Me.lblLevel = New System.Windows.Forms.Label
        Me.lblNickName = New System.Windows.Forms.Label
        Me.lblIcon_Attend = New System.Windows.Forms.Label
        Me.lblIcon_Sms = New System.Windows.Forms.Label
        Me.lblIcon_Point = New System.Windows.Forms.Label
        Me.lblIcon_Home = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(8, 167)
        Me.btnCancel.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(8, 167)
        Me.btnOK.Visible = False
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 168)
        '
        'lblLabel
        '
        Me.lblLabel.BackColor = System.Drawing.Color.Transparent
        Me.lblLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLabel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblLabel.ForeColor = System.Drawing.Color.White
        Me.lblLabel.Image = CType(resources.GetObject("lblLabel.Image"), System.Drawing.Image)
        Me.lblLabel.Location = New System.Drawing.Point(155, 49)
        Me.lblLabel.Name = "lblLabel"
        Me.lblLabel.Size = New System.Drawing.Size(235, 140)
        Me.lblLabel.TabIndex = 19
        Me.lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDetatil
        '
        Me.lblDetatil.BackColor = System.Drawing.Color.Transparent
        Me.lblDetatil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDetatil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblDetatil.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblDetatil.ForeColor = System.Drawing.Color.White
        Me.lblDetatil.ImageIndex = 0
        Me.lblDetatil.ImageList = Me.img_Button
        Me.lblDetatil.Location = New System.Drawing.Point(206, 3)
        Me.lblDetatil.Name = "lblDetatil"
        Me.lblDetatil.Size = New System.Drawing.Size(91, 31)
        Me.lblDetatil.TabIndex = 21
        Me.lblDetatil.Tag = "0"
        Me.lblDetatil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDetatil.Visible = False
        '
        'img_Button
        '
        Me.img_Button.ImageStream = CType(resources.GetObject("img_Button.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_Button.TransparentColor = System.Drawing.Color.Transparent
        Me.img_Button.Images.SetKeyName(0, "상세정보.gif")
        Me.img_Button.Images.SetKeyName(1, "상세정보over.gif")
        Me.img_Button.Images.SetKeyName(2, "창닫기.gif")
        Me.img_Button.Images.SetKeyName(3, "창닫기over.gif")
        '
        'lblClose
        '
        Me.lblClose.BackColor = System.Drawing.Color.Transparent
        Me.lblClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblClose.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClose.ForeColor = System.Drawing.Color.Black
        Me.lblClose.ImageIndex = 2
        Me.lblClose.ImageList = Me.img_Button
        Me.lblClose.Location = New System.Drawing.Point(304, 3)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(91, 31)
        Me.lblClose.TabIndex = 20
        Me.lblClose.Tag = "2"
        Me.lblClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'img_Icon
        '
        Me.img_Icon.ImageStream = CType(resources.GetObject("img_Icon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_Icon.TransparentColor = System.Drawing.Color.Transparent
        Me.img_Icon.Images.SetKeyName(0, "button_03.gif")
        Me.img_Icon.Images.SetKeyName(1, "button-over_03.gif")
        Me.img_Icon.Images.SetKeyName(2, "button_07.gif")
        Me.img_Icon.Images.SetKeyName(3, "button-over_07.gif")
        Me.img_Icon.Images.SetKeyName(4, "button_05.gif")
        Me.img_Icon.Images.SetKeyName(5, "button-over_05.gif")
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblName.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(160, 56)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(224, 24)
        Me.lblName.TabIndex = 41
        Me.lblName.Text = "학생명"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLevel
        '
        Me.lblLevel.BackColor = System.Drawing.Color.Transparent
        Me.lblLevel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblLevel.Font = New System.Drawing.Font("굴림", 11.0!)
        Me.lblLevel.ForeColor = System.Drawing.Color.Orange
        Me.lblLevel.Location = New System.Drawing.Point(206, 115)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(170, 24)
        Me.lblLevel.TabIndex = 43
        Me.lblLevel.Text = "등급"
        Me.lblLevel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNickName
        '
        Me.lblNickName.BackColor = System.Drawing.Color.Transparent
        Me.lblNickName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblNickName.Font = New System.Drawing.Font("굴림", 11.0!)
        Me.lblNickName.ForeColor = System.Drawing.Color.Orange
        Me.lblNickName.Location = New System.Drawing.Point(206, 91)
        Me.lblNickName.Name = "lblNickName"
        Me.lblNickName.Size = New System.Drawing.Size(170, 24)
        Me.lblNickName.TabIndex = 42
        Me.lblNickName.Text = "별칭"
        Me.lblNickName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIcon_Attend
        '
        Me.lblIcon_Attend.BackColor = System.Drawing.Color.Transparent
        Me.lblIcon_Attend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblIcon_Attend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblIcon_Attend.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblIcon_Attend.ForeColor = System.Drawing.Color.White
        Me.lblIcon_Attend.Image = CType(resources.GetObject("lblIcon_Attend.Image"), System.Drawing.Image)
        Me.lblIcon_Attend.Location = New System.Drawing.Point(160, 152)
        Me.lblIcon_Attend.Name = "lblIcon_Attend"
        Me.lblIcon_Attend.Size = New System.Drawing.Size(80, 31)
        Me.lblIcon_Attend.TabIndex = 21
        Me.lblIcon_Attend.Tag = "0"
        Me.lblIcon_Attend.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIcon_Sms
        '
        Me.lblIcon_Sms.BackColor = System.Drawing.Color.Transparent
        Me.lblIcon_Sms.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblIcon_Sms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblIcon_Sms.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblIcon_Sms.ForeColor = System.Drawing.Color.White
        Me.lblIcon_Sms.Image = CType(resources.GetObject("lblIcon_Sms.Image"), System.Drawing.Image)
        Me.lblIcon_Sms.Location = New System.Drawing.Point(240, 152)
        Me.lblIcon_Sms.Name = "lblIcon_Sms"
        Me.lblIcon_Sms.Size = New System.Drawing.Size(80, 31)
        Me.lblIcon_Sms.TabIndex = 21
        Me.lblIcon_Sms.Tag = "4"
        Me.lblIcon_Sms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIcon_Point
        '
        Me.lblIcon_Point.BackColor = System.Drawing.Color.Transparent
        Me.lblIcon_Point.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblIcon_Point.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblIcon_Point.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblIcon_Point.ForeColor = System.Drawing.Color.White
        Me.lblIcon_Point.Image = CType(resources.GetObject("lblIcon_Point.Image"), System.Drawing.Image)
        Me.lblIcon_Point.Location = New System.Drawing.Point(312, 152)
        Me.lblIcon_Point.Name = "lblIcon_Point"
        Me.lblIcon_Point.Size = New System.Drawing.Size(80, 31)
        Me.lblIcon_Point.TabIndex = 21
        Me.lblIcon_Point.Tag = "2"
        Me.lblIcon_Point.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblIcon_Point.Visible = False
        '
        'lblIcon_Home
        '
        Me.lblIcon_Home.BackColor = System.Drawing.Color.Transparent
        Me.lblIcon_Home.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblIcon_Home.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblIcon_Home.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblIcon_Home.ForeColor = System.Drawing.Color.White
        Me.lblIcon_Home.ImageIndex = 1
        Me.lblIcon_Home.ImageList = Me.img_Icon
        Me.lblIcon_Home.Location = New System.Drawing.Point(168, 160)
        Me.lblIcon_Home.Name = "lblIcon_Home"
        Me.lblIcon_Home.Size = New System.Drawing.Size(64, 16)
        Me.lblIcon_Home.TabIndex = 21
        Me.lblIcon_Home.Tag = "1"
        Me.lblIcon_Home.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(10, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(140, 140)
        Me.PictureBox1.TabIndex = 44
        Me.PictureBox1.TabStop = False
        '
        'frmMainAttendAlert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(400, 200)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblLevel)
        Me.Controls.Add(Me.lblNickName)
        Me.Controls.Add(Me.lblIcon_Point)
        Me.Controls.Add(Me.lblIcon_Sms)
        Me.Controls.Add(Me.lblIcon_Attend)
        Me.Controls.Add(Me.lblDetatil)
        Me.Controls.Add(Me.lblClose)
        Me.Controls.Add(Me.lblLabel)
        Me.Controls.Add(Me.lblIcon_Home)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMainAttendAlert"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Controls.SetChildIndex(Me.lblIcon_Home, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.lblLabel, 0)
        Me.Controls.SetChildIndex(Me.lblClose, 0)
        Me.Controls.SetChildIndex(Me.lblDetatil, 0)
        Me.Controls.SetChildIndex(Me.lblIcon_Attend, 0)
        Me.Controls.SetChildIndex(Me.lblIcon_Sms, 0)
        Me.Controls.SetChildIndex(Me.lblIcon_Point, 0)
        Me.Controls.SetChildIndex(Me.lblNickName, 0)
        Me.Controls.SetChildIndex(Me.lblLevel, 0)
        Me.Controls.SetChildIndex(Me.lblName, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblLabel As System.Windows.Forms.Label
    Friend WithEvents lblDetatil As System.Windows.Forms.Label
    Friend WithEvents img_Button As System.Windows.Forms.ImageList
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents img_Icon As System.Windows.Forms.ImageList
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents lblNickName As System.Windows.Forms.Label
    Friend WithEvents lblIcon_Attend As System.Windows.Forms.Label
    Friend WithEvents lblIcon_Sms As System.Windows.Forms.Label
    Friend WithEvents lblIcon_Point As System.Windows.Forms.Label
    Friend WithEvents lblIcon_Home As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
