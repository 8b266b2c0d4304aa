<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainCallAlert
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainCallAlert))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblPhone = New System.Windows.Forms.Label
        Me.lblSchoolID = New System.Windows.Forms.Label
        Me.lblClose = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblDetatil = New System.Windows.Forms.Label
        Me.lblLabel = New System.Windows.Forms.Label
        Me.lblNickName = New System.Windows.Forms.Label
        Me.lblLevel = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(8, 200)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(8, 200)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 200)
        '
        'Timer1
        '
        '
        'lblPhone
        '
        Me.lblPhone.BackColor = System.Drawing.Color.Transparent
        Me.lblPhone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPhone.Font = New System.Drawing.Font("굴림", 11.0!)
        Me.lblPhone.ForeColor = System.Drawing.Color.Orange
        Me.lblPhone.Location = New System.Drawing.Point(208, 92)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(176, 24)
        Me.lblPhone.TabIndex = 37
        Me.lblPhone.Text = "전화번호"
        Me.lblPhone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSchoolID
        '
        Me.lblSchoolID.BackColor = System.Drawing.Color.Transparent
        Me.lblSchoolID.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSchoolID.Font = New System.Drawing.Font("굴림", 11.0!)
        Me.lblSchoolID.ForeColor = System.Drawing.Color.Orange
        Me.lblSchoolID.Location = New System.Drawing.Point(208, 116)
        Me.lblSchoolID.Name = "lblSchoolID"
        Me.lblSchoolID.Size = New System.Drawing.Size(176, 24)
        Me.lblSchoolID.TabIndex = 40
        Me.lblSchoolID.Text = "학번"
        Me.lblSchoolID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClose
        '
        Me.lblClose.BackColor = System.Drawing.Color.Transparent
        Me.lblClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblClose.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClose.ForeColor = System.Drawing.Color.Black
        Me.lblClose.ImageIndex = 2
        Me.lblClose.ImageList = Me.ImageList1
        Me.lblClose.Location = New System.Drawing.Point(304, 3)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(91, 31)
        Me.lblClose.TabIndex = 1
        Me.lblClose.Tag = "2"
        Me.lblClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "상세정보.gif")
        Me.ImageList1.Images.SetKeyName(1, "상세정보over.gif")
        Me.ImageList1.Images.SetKeyName(2, "창닫기.gif")
        Me.ImageList1.Images.SetKeyName(3, "창닫기over.gif")
        '
        'lblDetatil
        '
        Me.lblDetatil.BackColor = System.Drawing.Color.Transparent
        Me.lblDetatil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDetatil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblDetatil.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblDetatil.ForeColor = System.Drawing.Color.White
        Me.lblDetatil.ImageIndex = 0
        Me.lblDetatil.ImageList = Me.ImageList1
        Me.lblDetatil.Location = New System.Drawing.Point(206, 3)
        Me.lblDetatil.Name = "lblDetatil"
        Me.lblDetatil.Size = New System.Drawing.Size(91, 31)
        Me.lblDetatil.TabIndex = 1
        Me.lblDetatil.Tag = "0"
        Me.lblDetatil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLabel
        '
        Me.lblLabel.BackColor = System.Drawing.Color.Transparent
        Me.lblLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLabel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblLabel.ForeColor = System.Drawing.Color.White
        Me.lblLabel.Image = CType(resources.GetObject("lblLabel.Image"), System.Drawing.Image)
        Me.lblLabel.Location = New System.Drawing.Point(155, 50)
        Me.lblLabel.Name = "lblLabel"
        Me.lblLabel.Size = New System.Drawing.Size(235, 140)
        Me.lblLabel.TabIndex = 1
        Me.lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNickName
        '
        Me.lblNickName.BackColor = System.Drawing.Color.Transparent
        Me.lblNickName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblNickName.Font = New System.Drawing.Font("굴림", 11.0!)
        Me.lblNickName.ForeColor = System.Drawing.Color.Orange
        Me.lblNickName.Location = New System.Drawing.Point(208, 140)
        Me.lblNickName.Name = "lblNickName"
        Me.lblNickName.Size = New System.Drawing.Size(176, 24)
        Me.lblNickName.TabIndex = 40
        Me.lblNickName.Text = "별칭"
        Me.lblNickName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLevel
        '
        Me.lblLevel.BackColor = System.Drawing.Color.Transparent
        Me.lblLevel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblLevel.Font = New System.Drawing.Font("굴림", 11.0!)
        Me.lblLevel.ForeColor = System.Drawing.Color.Orange
        Me.lblLevel.Location = New System.Drawing.Point(208, 164)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(176, 24)
        Me.lblLevel.TabIndex = 40
        Me.lblLevel.Text = "등급"
        Me.lblLevel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lblName.TabIndex = 37
        Me.lblName.Text = "학생명"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(10, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(140, 140)
        Me.PictureBox1.TabIndex = 42
        Me.PictureBox1.TabStop = False
        '
        'frmMainCallAlert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(400, 200)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.lblLevel)
        Me.Controls.Add(Me.lblNickName)
        Me.Controls.Add(Me.lblSchoolID)
        Me.Controls.Add(Me.lblLabel)
        Me.Controls.Add(Me.lblDetatil)
        Me.Controls.Add(Me.lblClose)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMainCallAlert"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        Me.Controls.SetChildIndex(Me.lblClose, 0)
        Me.Controls.SetChildIndex(Me.lblDetatil, 0)
        Me.Controls.SetChildIndex(Me.lblLabel, 0)
        Me.Controls.SetChildIndex(Me.lblSchoolID, 0)
        Me.Controls.SetChildIndex(Me.lblNickName, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.lblLevel, 0)
        Me.Controls.SetChildIndex(Me.lblPhone, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.lblName, 0)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents lblSchoolID As System.Windows.Forms.Label
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents lblDetatil As System.Windows.Forms.Label
    Friend WithEvents lblLabel As System.Windows.Forms.Label
    Friend WithEvents lblNickName As System.Windows.Forms.Label
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
