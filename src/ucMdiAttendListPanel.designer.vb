<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMdiAttendListPanel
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

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMdiAttendListPanel))
        Me.lvTodayAttend = New NControlLibrary3.VistaControls.VistaList()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.imgAttendIcon2 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgAttendIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel()
        Me.btnAbsent = New NControlLibrary3.VistaControls.VistaButton()
        Me.btnHome = New NControlLibrary3.VistaControls.VistaButton()
        Me.btnAttend = New NControlLibrary3.VistaControls.VistaButton()
        Me.btnRefresh = New NControlLibrary3.VistaControls.VistaButton()
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel()
        Me.VistaPanel3 = New NControlLibrary3.VistaControls.NgPanel()
        Me.picMemberPhoto = New System.Windows.Forms.PictureBox()
        Me.picIconSms = New System.Windows.Forms.Label()
        Me.imgAttendAlert2 = New System.Windows.Forms.ImageList(Me.components)
        Me.picIconHome = New System.Windows.Forms.Label()
        Me.picIconAttend = New System.Windows.Forms.Label()
        Me.txtNickname = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.Label()
        Me.txtSchoolID = New System.Windows.Forms.Label()
        Me.imgAttendAlert = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtBillingDate = New System.Windows.Forms.Label()
        Me.VistaPanel2.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.VistaPanel3.SuspendLayout()
        CType(Me.picMemberPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvTodayAttend
        '
        Me.lvTodayAttend.AllowColumnReorder = True
        Me.lvTodayAttend.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvTodayAttend.AutoSizeColumn = False
        Me.lvTodayAttend.AutoSort = False
        Me.lvTodayAttend.AutoSortEndUpdate = True
        Me.lvTodayAttend.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvTodayAttend.fnSetColumnSizeSaveTF = True
        Me.lvTodayAttend.FullRowSelect = True
        Me.lvTodayAttend.GridLines = True
        Me.lvTodayAttend.HideSelection = False
        Me.lvTodayAttend.Location = New System.Drawing.Point(8, 168)
        Me.lvTodayAttend.MultiSelect = False
        Me.lvTodayAttend.Name = "lvTodayAttend"
        Me.lvTodayAttend.Size = New System.Drawing.Size(264, 392)
        Me.lvTodayAttend.SmallImageList = Me.imgAttendIcon2
        Me.lvTodayAttend.TabIndex = 15
        Me.lvTodayAttend.UseCompatibleStateImageBehavior = False
        Me.lvTodayAttend.vcCurrentIndex = -1
        Me.lvTodayAttend.vcCurrentListItemKey = ""
        Me.lvTodayAttend.vcSelectedIndex = -1
        Me.lvTodayAttend.View = System.Windows.Forms.View.Details
        Me.lvTodayAttend.VScrollPosition = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "시간"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "학생"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 70
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "구분"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 80
        '
        'imgAttendIcon2
        '
        Me.imgAttendIcon2.ImageStream = CType(resources.GetObject("imgAttendIcon2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAttendIcon2.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAttendIcon2.Images.SetKeyName(0, "출석_18x18.png")
        Me.imgAttendIcon2.Images.SetKeyName(1, "지각_18x18.png")
        Me.imgAttendIcon2.Images.SetKeyName(2, "조퇴18x18.png")
        Me.imgAttendIcon2.Images.SetKeyName(3, "귀가_18x18.png")
        Me.imgAttendIcon2.Images.SetKeyName(4, "결석_18x18.png")
        '
        'imgAttendIcon
        '
        Me.imgAttendIcon.ImageStream = CType(resources.GetObject("imgAttendIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAttendIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAttendIcon.Images.SetKeyName(0, "출석18.png")
        Me.imgAttendIcon.Images.SetKeyName(1, "지각.png")
        Me.imgAttendIcon.Images.SetKeyName(2, "조퇴.png")
        Me.imgAttendIcon.Images.SetKeyName(3, "퇴원18.png")
        Me.imgAttendIcon.Images.SetKeyName(4, "결석.png")
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.txtBillingDate)
        Me.VistaPanel2.Controls.Add(Me.btnAbsent)
        Me.VistaPanel2.Controls.Add(Me.btnHome)
        Me.VistaPanel2.Controls.Add(Me.btnAttend)
        Me.VistaPanel2.Controls.Add(Me.btnRefresh)
        Me.VistaPanel2.Controls.Add(Me.VistaPanel1)
        Me.VistaPanel2.Controls.Add(Me.lvTodayAttend)
        Me.VistaPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VistaPanel2.Location = New System.Drawing.Point(0, 0)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(280, 600)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = True
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 16
        '
        'btnAbsent
        '
        Me.btnAbsent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAbsent.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Color3
        Me.btnAbsent.ImageIndex = 4
        Me.btnAbsent.ImageList = Me.imgAttendIcon2
        Me.btnAbsent.Location = New System.Drawing.Point(72, 568)
        Me.btnAbsent.Name = "btnAbsent"
        Me.btnAbsent.SetImageXGap = 0
        Me.btnAbsent.SetImageYGap = 0
        Me.btnAbsent.SetXGap = 0
        Me.btnAbsent.SetYGap = 0
        Me.btnAbsent.Size = New System.Drawing.Size(24, 24)
        Me.btnAbsent.TabIndex = 70
        Me.btnAbsent.Text = " "
        Me.ToolTip1.SetToolTip(Me.btnAbsent, "결석만 표시합니다.")
        Me.btnAbsent.UseVisualStyleBackColor = True
        '
        'btnHome
        '
        Me.btnHome.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHome.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Color3
        Me.btnHome.ImageIndex = 3
        Me.btnHome.ImageList = Me.imgAttendIcon2
        Me.btnHome.Location = New System.Drawing.Point(40, 568)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.SetImageXGap = 0
        Me.btnHome.SetImageYGap = 0
        Me.btnHome.SetXGap = 0
        Me.btnHome.SetYGap = 0
        Me.btnHome.Size = New System.Drawing.Size(24, 24)
        Me.btnHome.TabIndex = 70
        Me.btnHome.Text = " "
        Me.ToolTip1.SetToolTip(Me.btnHome, "귀가만 표시합니다.")
        Me.btnHome.UseVisualStyleBackColor = True
        '
        'btnAttend
        '
        Me.btnAttend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAttend.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Color3
        Me.btnAttend.ImageIndex = 0
        Me.btnAttend.ImageList = Me.imgAttendIcon2
        Me.btnAttend.Location = New System.Drawing.Point(8, 568)
        Me.btnAttend.Name = "btnAttend"
        Me.btnAttend.SetImageXGap = 0
        Me.btnAttend.SetImageYGap = 0
        Me.btnAttend.SetXGap = 0
        Me.btnAttend.SetYGap = 0
        Me.btnAttend.Size = New System.Drawing.Size(24, 24)
        Me.btnAttend.TabIndex = 70
        Me.btnAttend.Text = " "
        Me.ToolTip1.SetToolTip(Me.btnAttend, "등원만 표시 합니다.")
        Me.btnAttend.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Color3
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(248, 568)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.SetImageXGap = 0
        Me.btnRefresh.SetImageYGap = 0
        Me.btnRefresh.SetXGap = 0
        Me.btnRefresh.SetYGap = 0
        Me.btnRefresh.Size = New System.Drawing.Size(24, 24)
        Me.btnRefresh.TabIndex = 70
        Me.btnRefresh.Text = " "
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.VistaPanel3)
        Me.VistaPanel1.Controls.Add(Me.picIconSms)
        Me.VistaPanel1.Controls.Add(Me.picIconHome)
        Me.VistaPanel1.Controls.Add(Me.picIconAttend)
        Me.VistaPanel1.Controls.Add(Me.txtNickname)
        Me.VistaPanel1.Controls.Add(Me.txtName)
        Me.VistaPanel1.Controls.Add(Me.txtSchoolID)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 24)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(264, 136)
        Me.VistaPanel1.Style3D = False
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 17
        '
        'VistaPanel3
        '
        Me.VistaPanel3.Controls.Add(Me.picMemberPhoto)
        Me.VistaPanel3.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel3.Name = "VistaPanel3"
        Me.VistaPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.VistaPanel3.Size = New System.Drawing.Size(100, 120)
        Me.VistaPanel3.Style3D = False
        Me.VistaPanel3.StyleNo = False
        Me.VistaPanel3.StyleNoOutLine = False
        Me.VistaPanel3.StyleToolBar = False
        Me.VistaPanel3.TabIndex = 18
        '
        'picMemberPhoto
        '
        Me.picMemberPhoto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picMemberPhoto.Location = New System.Drawing.Point(1, 1)
        Me.picMemberPhoto.Name = "picMemberPhoto"
        Me.picMemberPhoto.Size = New System.Drawing.Size(98, 118)
        Me.picMemberPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMemberPhoto.TabIndex = 0
        Me.picMemberPhoto.TabStop = False
        '
        'picIconSms
        '
        Me.picIconSms.ImageIndex = 5
        Me.picIconSms.ImageList = Me.imgAttendAlert2
        Me.picIconSms.Location = New System.Drawing.Point(216, 8)
        Me.picIconSms.Name = "picIconSms"
        Me.picIconSms.Size = New System.Drawing.Size(36, 36)
        Me.picIconSms.TabIndex = 12
        Me.picIconSms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgAttendAlert2
        '
        Me.imgAttendAlert2.ImageStream = CType(resources.GetObject("imgAttendAlert2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAttendAlert2.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAttendAlert2.Images.SetKeyName(0, "출석.png")
        Me.imgAttendAlert2.Images.SetKeyName(1, "귀가.png")
        Me.imgAttendAlert2.Images.SetKeyName(2, "SMS.png")
        Me.imgAttendAlert2.Images.SetKeyName(3, "출석 _ 무.png")
        Me.imgAttendAlert2.Images.SetKeyName(4, "귀가 _ 무.png")
        Me.imgAttendAlert2.Images.SetKeyName(5, "SMS _ 무.png")
        '
        'picIconHome
        '
        Me.picIconHome.ImageIndex = 4
        Me.picIconHome.ImageList = Me.imgAttendAlert2
        Me.picIconHome.Location = New System.Drawing.Point(164, 8)
        Me.picIconHome.Name = "picIconHome"
        Me.picIconHome.Size = New System.Drawing.Size(36, 36)
        Me.picIconHome.TabIndex = 11
        Me.picIconHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picIconAttend
        '
        Me.picIconAttend.ImageIndex = 3
        Me.picIconAttend.ImageList = Me.imgAttendAlert2
        Me.picIconAttend.Location = New System.Drawing.Point(112, 8)
        Me.picIconAttend.Name = "picIconAttend"
        Me.picIconAttend.Size = New System.Drawing.Size(36, 36)
        Me.picIconAttend.TabIndex = 10
        Me.picIconAttend.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNickname
        '
        Me.txtNickname.BackColor = System.Drawing.Color.Transparent
        Me.txtNickname.Location = New System.Drawing.Point(112, 104)
        Me.txtNickname.Name = "txtNickname"
        Me.txtNickname.Size = New System.Drawing.Size(144, 23)
        Me.txtNickname.TabIndex = 9
        Me.txtNickname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.Transparent
        Me.txtName.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Blue
        Me.txtName.Location = New System.Drawing.Point(112, 48)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(144, 32)
        Me.txtName.TabIndex = 8
        Me.txtName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSchoolID
        '
        Me.txtSchoolID.BackColor = System.Drawing.Color.Transparent
        Me.txtSchoolID.Location = New System.Drawing.Point(112, 80)
        Me.txtSchoolID.Name = "txtSchoolID"
        Me.txtSchoolID.Size = New System.Drawing.Size(144, 23)
        Me.txtSchoolID.TabIndex = 7
        Me.txtSchoolID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgAttendAlert
        '
        Me.imgAttendAlert.ImageStream = CType(resources.GetObject("imgAttendAlert.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAttendAlert.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAttendAlert.Images.SetKeyName(0, "출석 .png")
        Me.imgAttendAlert.Images.SetKeyName(1, "퇴원.png")
        Me.imgAttendAlert.Images.SetKeyName(2, "문자.png")
        Me.imgAttendAlert.Images.SetKeyName(3, "출석(흑).png")
        Me.imgAttendAlert.Images.SetKeyName(4, "퇴원(흑).png")
        Me.imgAttendAlert.Images.SetKeyName(5, "문자(흑).png")
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'txtBillingDate
        '
        Me.txtBillingDate.BackColor = System.Drawing.Color.Transparent
        Me.txtBillingDate.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBillingDate.ForeColor = System.Drawing.Color.Green
        Me.txtBillingDate.Location = New System.Drawing.Point(8, 4)
        Me.txtBillingDate.Name = "txtBillingDate"
        Me.txtBillingDate.Size = New System.Drawing.Size(264, 15)
        Me.txtBillingDate.TabIndex = 71
        Me.txtBillingDate.Text = "이용기간"
        Me.txtBillingDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucMdiAttendListPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "ucMdiAttendListPanel"
        Me.Size = New System.Drawing.Size(280, 600)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel3.ResumeLayout(False)
        CType(Me.picMemberPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvTodayAttend As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgAttendIcon As System.Windows.Forms.ImageList
    Friend WithEvents VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents txtNickname As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.Label
    Friend WithEvents txtSchoolID As System.Windows.Forms.Label
    Friend WithEvents picIconSms As System.Windows.Forms.Label
    Friend WithEvents picIconHome As System.Windows.Forms.Label
    Friend WithEvents picIconAttend As System.Windows.Forms.Label
    Friend WithEvents imgAttendAlert As System.Windows.Forms.ImageList
    Friend WithEvents VistaPanel3 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents picMemberPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents btnRefresh As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnAbsent As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnHome As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnAttend As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents imgAttendAlert2 As System.Windows.Forms.ImageList
    Friend WithEvents imgAttendIcon2 As System.Windows.Forms.ImageList
    Friend WithEvents txtBillingDate As System.Windows.Forms.Label

End Class
