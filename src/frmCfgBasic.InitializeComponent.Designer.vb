Partial Class frmCfgBasic
    Inherits RaldeLin.frm1ShowDialogParent

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("수업설정", 0)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("선생님설정", 0)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("강의실설정", 0)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("출입시간설정", 1)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("등급설정", 1)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("포인트설정", 1)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("할인설정", 2)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("신용카드", 2)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCfgBasic))
        Me.lvMenu = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.imgConfigType1 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgConfigType = New System.Windows.Forms.ImageList(Me.components)
        Me.pnGrade = New NControlLibrary3.VistaControls.NgPanel
        Me.btnGradeDown = New NControlLibrary3.VistaControls.VistaButton
        Me.btnGradeUp = New NControlLibrary3.VistaControls.VistaButton
        Me.btnGradeAdd = New NControlLibrary3.VistaControls.VistaButton
        Me.btnGradeModify = New NControlLibrary3.VistaControls.VistaButton
        Me.btnGradeDel = New NControlLibrary3.VistaControls.VistaButton
        Me.lvGrade = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnAttendTime = New NControlLibrary3.VistaControls.NgPanel
        Me.btnAttendTimeAdd = New NControlLibrary3.VistaControls.VistaButton
        Me.btnAttendTimeModify = New NControlLibrary3.VistaControls.VistaButton
        Me.btnAttendTimeDel = New NControlLibrary3.VistaControls.VistaButton
        Me.lvAttendTime = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label4 = New System.Windows.Forms.Label
        Me.pnClassRoom = New NControlLibrary3.VistaControls.NgPanel
        Me.btnClassDown = New NControlLibrary3.VistaControls.VistaButton
        Me.btnClassUp = New NControlLibrary3.VistaControls.VistaButton
        Me.btnClassRoomAdd = New NControlLibrary3.VistaControls.VistaButton
        Me.btnClassRoomModify = New NControlLibrary3.VistaControls.VistaButton
        Me.btnClassRoomDel = New NControlLibrary3.VistaControls.VistaButton
        Me.lvClassRoom = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label6 = New System.Windows.Forms.Label
        Me.pnTeacher = New NControlLibrary3.VistaControls.NgPanel
        Me.btnLoginID = New NControlLibrary3.VistaControls.VistaButton
        Me.btnTeacherAdd = New NControlLibrary3.VistaControls.VistaButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.lvTeacher = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.imgTeacherIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnTeacherModify = New NControlLibrary3.VistaControls.VistaButton
        Me.btnTeacherDel = New NControlLibrary3.VistaControls.VistaButton
        Me.pnSubject = New NControlLibrary3.VistaControls.NgPanel
        Me.btnSubjectDown = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSubjectUP = New NControlLibrary3.VistaControls.VistaButton
        Me.btnTimetable = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSubjectAdd = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSubjectModify = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSubjectDel = New NControlLibrary3.VistaControls.VistaButton
        Me.lvSubject = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.imgSubjectIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.Label8 = New System.Windows.Forms.Label
        Me.pnPoint = New NControlLibrary3.VistaControls.NgPanel
        Me.btnPointModify = New NControlLibrary3.VistaControls.VistaButton
        Me.lvPoint = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label2 = New System.Windows.Forms.Label
        Me.imgSubjectIcon1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlDiscount = New NControlLibrary3.VistaControls.NgPanel
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnDiscountAdd = New NControlLibrary3.VistaControls.VistaButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.lvDiscount = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.btnDiscountModify = New NControlLibrary3.VistaControls.VistaButton
        Me.btnDiscountRemove = New NControlLibrary3.VistaControls.VistaButton
        Me.pnlCard = New NControlLibrary3.VistaControls.NgPanel
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnCreditCardAdd = New NControlLibrary3.VistaControls.VistaButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.lvCard = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.imgCreditIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCreditCardModify = New NControlLibrary3.VistaControls.VistaButton
        Me.btnCreditCardRemove = New NControlLibrary3.VistaControls.VistaButton
        Me.pnGrade.SuspendLayout()
        Me.pnAttendTime.SuspendLayout()
        Me.pnClassRoom.SuspendLayout()
        Me.pnTeacher.SuspendLayout()
        Me.pnSubject.SuspendLayout()
        Me.pnPoint.SuspendLayout()
        Me.pnlDiscount.SuspendLayout()
        Me.pnlCard.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(1411, 747)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "닫기"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(1315, 747)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Visible = False
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 747)
        '
        'lvMenu
        '
        Me.lvMenu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvMenu.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvMenu.FullRowSelect = True
        Me.lvMenu.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvMenu.HideSelection = False
        ListViewItem1.Tag = "Subject"
        ListViewItem2.Tag = "Teacher"
        ListViewItem3.Tag = "ClassRoom"
        ListViewItem4.Tag = "AttendTime"
        ListViewItem5.Tag = "Grade"
        ListViewItem6.Tag = "Point"
        ListViewItem7.Tag = "Discount"
        ListViewItem8.Tag = "Card"
        Me.lvMenu.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8})
        Me.lvMenu.Location = New System.Drawing.Point(8, 8)
        Me.lvMenu.MultiSelect = False
        Me.lvMenu.Name = "lvMenu"
        Me.lvMenu.Size = New System.Drawing.Size(144, 731)
        Me.lvMenu.SmallImageList = Me.imgConfigType1
        Me.lvMenu.TabIndex = 0
        Me.lvMenu.UseCompatibleStateImageBehavior = False
        Me.lvMenu.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "컬럼0"
        Me.ColumnHeader1.Width = 135
        '
        'imgConfigType1
        '
        Me.imgConfigType1.ImageStream = CType(resources.GetObject("imgConfigType1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgConfigType1.TransparentColor = System.Drawing.Color.Transparent
        Me.imgConfigType1.Images.SetKeyName(0, "0.png")
        Me.imgConfigType1.Images.SetKeyName(1, "1.png")
        Me.imgConfigType1.Images.SetKeyName(2, "2.png")
        Me.imgConfigType1.Images.SetKeyName(3, "3.png")
        '
        'imgConfigType
        '
        Me.imgConfigType.ImageStream = CType(resources.GetObject("imgConfigType.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgConfigType.TransparentColor = System.Drawing.Color.Transparent
        Me.imgConfigType.Images.SetKeyName(0, "folder 1-24.png")
        Me.imgConfigType.Images.SetKeyName(1, "folder 2-24.png")
        Me.imgConfigType.Images.SetKeyName(2, "folder 3-24.png")
        Me.imgConfigType.Images.SetKeyName(3, "folder 4-24.png")
        Me.imgConfigType.Images.SetKeyName(4, "folder 5-24.png")
        Me.imgConfigType.Images.SetKeyName(5, "folder 6-24.png")
        '
        'pnGrade
        '
        Me.pnGrade.Controls.Add(Me.btnGradeDown)
        Me.pnGrade.Controls.Add(Me.btnGradeUp)
        Me.pnGrade.Controls.Add(Me.btnGradeAdd)
        Me.pnGrade.Controls.Add(Me.btnGradeModify)
        Me.pnGrade.Controls.Add(Me.btnGradeDel)
        Me.pnGrade.Controls.Add(Me.lvGrade)
        Me.pnGrade.Controls.Add(Me.Label1)
        Me.pnGrade.Location = New System.Drawing.Point(224, 168)
        Me.pnGrade.Name = "pnGrade"
        Me.pnGrade.Size = New System.Drawing.Size(536, 352)
        Me.pnGrade.Style3D = True
        Me.pnGrade.StyleNo = False
        Me.pnGrade.StyleNoOutLine = False
        Me.pnGrade.StyleToolBar = False
        Me.pnGrade.TabIndex = 5
        '
        'btnGradeDown
        '
        Me.btnGradeDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGradeDown.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnGradeDown.Location = New System.Drawing.Point(56, 312)
        Me.btnGradeDown.Name = "btnGradeDown"
        Me.btnGradeDown.SetImageXGap = 0
        Me.btnGradeDown.SetImageYGap = 0
        Me.btnGradeDown.SetXGap = 0
        Me.btnGradeDown.SetYGap = 0
        Me.btnGradeDown.Size = New System.Drawing.Size(32, 24)
        Me.btnGradeDown.TabIndex = 3
        Me.btnGradeDown.Text = "▼"
        Me.btnGradeDown.UseVisualStyleBackColor = True
        '
        'btnGradeUp
        '
        Me.btnGradeUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGradeUp.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnGradeUp.Location = New System.Drawing.Point(16, 312)
        Me.btnGradeUp.Name = "btnGradeUp"
        Me.btnGradeUp.SetImageXGap = 0
        Me.btnGradeUp.SetImageYGap = 0
        Me.btnGradeUp.SetXGap = 0
        Me.btnGradeUp.SetYGap = 0
        Me.btnGradeUp.Size = New System.Drawing.Size(32, 24)
        Me.btnGradeUp.TabIndex = 2
        Me.btnGradeUp.Text = "▲"
        Me.btnGradeUp.UseVisualStyleBackColor = True
        '
        'btnGradeAdd
        '
        Me.btnGradeAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGradeAdd.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnGradeAdd.Location = New System.Drawing.Point(240, 312)
        Me.btnGradeAdd.Name = "btnGradeAdd"
        Me.btnGradeAdd.SetImageXGap = 0
        Me.btnGradeAdd.SetImageYGap = 0
        Me.btnGradeAdd.SetXGap = 0
        Me.btnGradeAdd.SetYGap = 0
        Me.btnGradeAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnGradeAdd.TabIndex = 4
        Me.btnGradeAdd.Text = "추가"
        Me.btnGradeAdd.UseVisualStyleBackColor = True
        '
        'btnGradeModify
        '
        Me.btnGradeModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGradeModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnGradeModify.Location = New System.Drawing.Point(336, 312)
        Me.btnGradeModify.Name = "btnGradeModify"
        Me.btnGradeModify.SetImageXGap = 0
        Me.btnGradeModify.SetImageYGap = 0
        Me.btnGradeModify.SetXGap = 0
        Me.btnGradeModify.SetYGap = 0
        Me.btnGradeModify.Size = New System.Drawing.Size(88, 24)
        Me.btnGradeModify.TabIndex = 5
        Me.btnGradeModify.Text = "수정"
        Me.btnGradeModify.UseVisualStyleBackColor = True
        '
        'btnGradeDel
        '
        Me.btnGradeDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGradeDel.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnGradeDel.Location = New System.Drawing.Point(432, 312)
        Me.btnGradeDel.Name = "btnGradeDel"
        Me.btnGradeDel.SetImageXGap = 0
        Me.btnGradeDel.SetImageYGap = 0
        Me.btnGradeDel.SetXGap = 0
        Me.btnGradeDel.SetYGap = 0
        Me.btnGradeDel.Size = New System.Drawing.Size(88, 24)
        Me.btnGradeDel.TabIndex = 6
        Me.btnGradeDel.Text = "삭제"
        Me.btnGradeDel.UseVisualStyleBackColor = True
        '
        'lvGrade
        '
        Me.lvGrade.AllowColumnReorder = True
        Me.lvGrade.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvGrade.AutoSizeColumn = False
        Me.lvGrade.AutoSort = False
        Me.lvGrade.AutoSortEndUpdate = True
        Me.lvGrade.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10})
        Me.lvGrade.fnSetColumnSizeSaveTF = True
        Me.lvGrade.FullRowSelect = True
        Me.lvGrade.GridLines = True
        Me.lvGrade.HideSelection = False
        Me.lvGrade.Location = New System.Drawing.Point(16, 40)
        Me.lvGrade.MultiSelect = False
        Me.lvGrade.Name = "lvGrade"
        Me.lvGrade.Size = New System.Drawing.Size(504, 264)
        Me.lvGrade.SmallImageList = Me.imgIcon
        Me.lvGrade.TabIndex = 1
        Me.lvGrade.UseCompatibleStateImageBehavior = False
        Me.lvGrade.vcCurrentIndex = -1
        Me.lvGrade.vcCurrentListItemKey = ""
        Me.lvGrade.vcSelectedIndex = -1
        Me.lvGrade.View = System.Windows.Forms.View.Details
        Me.lvGrade.VScrollPosition = 0
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "등급명"
        Me.ColumnHeader10.Width = 400
        '
        'imgIcon
        '
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcon.Images.SetKeyName(0, "note1.gif")
        Me.imgIcon.Images.SetKeyName(1, "sms_disable.gif")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "등급설정"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnAttendTime
        '
        Me.pnAttendTime.Controls.Add(Me.btnAttendTimeAdd)
        Me.pnAttendTime.Controls.Add(Me.btnAttendTimeModify)
        Me.pnAttendTime.Controls.Add(Me.btnAttendTimeDel)
        Me.pnAttendTime.Controls.Add(Me.lvAttendTime)
        Me.pnAttendTime.Controls.Add(Me.Label4)
        Me.pnAttendTime.Location = New System.Drawing.Point(208, 128)
        Me.pnAttendTime.Name = "pnAttendTime"
        Me.pnAttendTime.Size = New System.Drawing.Size(536, 352)
        Me.pnAttendTime.Style3D = True
        Me.pnAttendTime.StyleNo = False
        Me.pnAttendTime.StyleNoOutLine = False
        Me.pnAttendTime.StyleToolBar = False
        Me.pnAttendTime.TabIndex = 4
        '
        'btnAttendTimeAdd
        '
        Me.btnAttendTimeAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAttendTimeAdd.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnAttendTimeAdd.Location = New System.Drawing.Point(240, 312)
        Me.btnAttendTimeAdd.Name = "btnAttendTimeAdd"
        Me.btnAttendTimeAdd.SetImageXGap = 0
        Me.btnAttendTimeAdd.SetImageYGap = 0
        Me.btnAttendTimeAdd.SetXGap = 0
        Me.btnAttendTimeAdd.SetYGap = 0
        Me.btnAttendTimeAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnAttendTimeAdd.TabIndex = 2
        Me.btnAttendTimeAdd.Text = "추가"
        Me.btnAttendTimeAdd.UseVisualStyleBackColor = True
        '
        'btnAttendTimeModify
        '
        Me.btnAttendTimeModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAttendTimeModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnAttendTimeModify.Location = New System.Drawing.Point(336, 312)
        Me.btnAttendTimeModify.Name = "btnAttendTimeModify"
        Me.btnAttendTimeModify.SetImageXGap = 0
        Me.btnAttendTimeModify.SetImageYGap = 0
        Me.btnAttendTimeModify.SetXGap = 0
        Me.btnAttendTimeModify.SetYGap = 0
        Me.btnAttendTimeModify.Size = New System.Drawing.Size(88, 24)
        Me.btnAttendTimeModify.TabIndex = 3
        Me.btnAttendTimeModify.Text = "수정"
        Me.btnAttendTimeModify.UseVisualStyleBackColor = True
        '
        'btnAttendTimeDel
        '
        Me.btnAttendTimeDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAttendTimeDel.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnAttendTimeDel.Location = New System.Drawing.Point(432, 312)
        Me.btnAttendTimeDel.Name = "btnAttendTimeDel"
        Me.btnAttendTimeDel.SetImageXGap = 0
        Me.btnAttendTimeDel.SetImageYGap = 0
        Me.btnAttendTimeDel.SetXGap = 0
        Me.btnAttendTimeDel.SetYGap = 0
        Me.btnAttendTimeDel.Size = New System.Drawing.Size(88, 24)
        Me.btnAttendTimeDel.TabIndex = 4
        Me.btnAttendTimeDel.Text = "삭제"
        Me.btnAttendTimeDel.UseVisualStyleBackColor = True
        '
        'lvAttendTime
        '
        Me.lvAttendTime.AllowColumnReorder = True
        Me.lvAttendTime.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvAttendTime.AutoSizeColumn = False
        Me.lvAttendTime.AutoSort = False
        Me.lvAttendTime.AutoSortEndUpdate = True
        Me.lvAttendTime.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader7, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader5, Me.ColumnHeader19})
        Me.lvAttendTime.fnSetColumnSizeSaveTF = True
        Me.lvAttendTime.FullRowSelect = True
        Me.lvAttendTime.GridLines = True
        Me.lvAttendTime.HideSelection = False
        Me.lvAttendTime.Location = New System.Drawing.Point(16, 40)
        Me.lvAttendTime.MultiSelect = False
        Me.lvAttendTime.Name = "lvAttendTime"
        Me.lvAttendTime.Size = New System.Drawing.Size(504, 264)
        Me.lvAttendTime.SmallImageList = Me.imgIcon
        Me.lvAttendTime.TabIndex = 1
        Me.lvAttendTime.UseCompatibleStateImageBehavior = False
        Me.lvAttendTime.vcCurrentIndex = -1
        Me.lvAttendTime.vcCurrentListItemKey = ""
        Me.lvAttendTime.vcSelectedIndex = -1
        Me.lvAttendTime.View = System.Windows.Forms.View.Details
        Me.lvAttendTime.VScrollPosition = 0
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "출입설정명"
        Me.ColumnHeader8.Width = 115
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "일"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 40
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "월"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 40
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "화"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 40
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "수"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 40
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "목"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 40
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "금"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader14.Width = 40
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "토"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader15.Width = 40
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "지각"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 40
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "조퇴"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader19.Width = 40
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(16, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "출입시간설정"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnClassRoom
        '
        Me.pnClassRoom.Controls.Add(Me.btnClassDown)
        Me.pnClassRoom.Controls.Add(Me.btnClassUp)
        Me.pnClassRoom.Controls.Add(Me.btnClassRoomAdd)
        Me.pnClassRoom.Controls.Add(Me.btnClassRoomModify)
        Me.pnClassRoom.Controls.Add(Me.btnClassRoomDel)
        Me.pnClassRoom.Controls.Add(Me.lvClassRoom)
        Me.pnClassRoom.Controls.Add(Me.Label6)
        Me.pnClassRoom.Location = New System.Drawing.Point(160, 8)
        Me.pnClassRoom.Name = "pnClassRoom"
        Me.pnClassRoom.Size = New System.Drawing.Size(536, 352)
        Me.pnClassRoom.Style3D = True
        Me.pnClassRoom.StyleNo = False
        Me.pnClassRoom.StyleNoOutLine = False
        Me.pnClassRoom.StyleToolBar = False
        Me.pnClassRoom.TabIndex = 1
        '
        'btnClassDown
        '
        Me.btnClassDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClassDown.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnClassDown.Location = New System.Drawing.Point(56, 312)
        Me.btnClassDown.Name = "btnClassDown"
        Me.btnClassDown.SetImageXGap = 0
        Me.btnClassDown.SetImageYGap = 0
        Me.btnClassDown.SetXGap = 0
        Me.btnClassDown.SetYGap = 0
        Me.btnClassDown.Size = New System.Drawing.Size(32, 24)
        Me.btnClassDown.TabIndex = 6
        Me.btnClassDown.Text = "▼"
        Me.btnClassDown.UseVisualStyleBackColor = True
        '
        'btnClassUp
        '
        Me.btnClassUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClassUp.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnClassUp.Location = New System.Drawing.Point(16, 312)
        Me.btnClassUp.Name = "btnClassUp"
        Me.btnClassUp.SetImageXGap = 0
        Me.btnClassUp.SetImageYGap = 0
        Me.btnClassUp.SetXGap = 0
        Me.btnClassUp.SetYGap = 0
        Me.btnClassUp.Size = New System.Drawing.Size(32, 24)
        Me.btnClassUp.TabIndex = 5
        Me.btnClassUp.Text = "▲"
        Me.btnClassUp.UseVisualStyleBackColor = True
        '
        'btnClassRoomAdd
        '
        Me.btnClassRoomAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClassRoomAdd.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnClassRoomAdd.Location = New System.Drawing.Point(240, 312)
        Me.btnClassRoomAdd.Name = "btnClassRoomAdd"
        Me.btnClassRoomAdd.SetImageXGap = 0
        Me.btnClassRoomAdd.SetImageYGap = 0
        Me.btnClassRoomAdd.SetXGap = 0
        Me.btnClassRoomAdd.SetYGap = 0
        Me.btnClassRoomAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnClassRoomAdd.TabIndex = 2
        Me.btnClassRoomAdd.Text = "추가"
        Me.btnClassRoomAdd.UseVisualStyleBackColor = True
        '
        'btnClassRoomModify
        '
        Me.btnClassRoomModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClassRoomModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnClassRoomModify.Location = New System.Drawing.Point(336, 312)
        Me.btnClassRoomModify.Name = "btnClassRoomModify"
        Me.btnClassRoomModify.SetImageXGap = 0
        Me.btnClassRoomModify.SetImageYGap = 0
        Me.btnClassRoomModify.SetXGap = 0
        Me.btnClassRoomModify.SetYGap = 0
        Me.btnClassRoomModify.Size = New System.Drawing.Size(88, 24)
        Me.btnClassRoomModify.TabIndex = 3
        Me.btnClassRoomModify.Text = "수정"
        Me.btnClassRoomModify.UseVisualStyleBackColor = True
        '
        'btnClassRoomDel
        '
        Me.btnClassRoomDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClassRoomDel.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnClassRoomDel.Location = New System.Drawing.Point(432, 312)
        Me.btnClassRoomDel.Name = "btnClassRoomDel"
        Me.btnClassRoomDel.SetImageXGap = 0
        Me.btnClassRoomDel.SetImageYGap = 0
        Me.btnClassRoomDel.SetXGap = 0
        Me.btnClassRoomDel.SetYGap = 0
        Me.btnClassRoomDel.Size = New System.Drawing.Size(88, 24)
        Me.btnClassRoomDel.TabIndex = 4
        Me.btnClassRoomDel.Text = "삭제"
        Me.btnClassRoomDel.UseVisualStyleBackColor = True
        '
        'lvClassRoom
        '
        Me.lvClassRoom.AllowColumnReorder = True
        Me.lvClassRoom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvClassRoom.AutoSizeColumn = False
        Me.lvClassRoom.AutoSort = False
        Me.lvClassRoom.AutoSortEndUpdate = True
        Me.lvClassRoom.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6})
        Me.lvClassRoom.fnSetColumnSizeSaveTF = True
        Me.lvClassRoom.FullRowSelect = True
        Me.lvClassRoom.GridLines = True
        Me.lvClassRoom.HideSelection = False
        Me.lvClassRoom.Location = New System.Drawing.Point(16, 40)
        Me.lvClassRoom.MultiSelect = False
        Me.lvClassRoom.Name = "lvClassRoom"
        Me.lvClassRoom.Size = New System.Drawing.Size(504, 264)
        Me.lvClassRoom.SmallImageList = Me.imgIcon
        Me.lvClassRoom.TabIndex = 1
        Me.lvClassRoom.UseCompatibleStateImageBehavior = False
        Me.lvClassRoom.vcCurrentIndex = -1
        Me.lvClassRoom.vcCurrentListItemKey = ""
        Me.lvClassRoom.vcSelectedIndex = -1
        Me.lvClassRoom.View = System.Windows.Forms.View.Details
        Me.lvClassRoom.VScrollPosition = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "강의실명"
        Me.ColumnHeader6.Width = 400
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(16, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "강의실설정"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnTeacher
        '
        Me.pnTeacher.Controls.Add(Me.btnLoginID)
        Me.pnTeacher.Controls.Add(Me.btnTeacherAdd)
        Me.pnTeacher.Controls.Add(Me.Label7)
        Me.pnTeacher.Controls.Add(Me.lvTeacher)
        Me.pnTeacher.Controls.Add(Me.btnTeacherModify)
        Me.pnTeacher.Controls.Add(Me.btnTeacherDel)
        Me.pnTeacher.Location = New System.Drawing.Point(864, 72)
        Me.pnTeacher.Name = "pnTeacher"
        Me.pnTeacher.Size = New System.Drawing.Size(536, 352)
        Me.pnTeacher.Style3D = True
        Me.pnTeacher.StyleNo = False
        Me.pnTeacher.StyleNoOutLine = False
        Me.pnTeacher.StyleToolBar = False
        Me.pnTeacher.TabIndex = 2
        '
        'btnLoginID
        '
        Me.btnLoginID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLoginID.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnLoginID.Location = New System.Drawing.Point(144, 312)
        Me.btnLoginID.Name = "btnLoginID"
        Me.btnLoginID.SetImageXGap = 0
        Me.btnLoginID.SetImageYGap = 0
        Me.btnLoginID.SetXGap = 0
        Me.btnLoginID.SetYGap = 0
        Me.btnLoginID.Size = New System.Drawing.Size(88, 24)
        Me.btnLoginID.TabIndex = 5
        Me.btnLoginID.Text = "계정부여"
        Me.btnLoginID.UseVisualStyleBackColor = True
        Me.btnLoginID.Visible = False
        '
        'btnTeacherAdd
        '
        Me.btnTeacherAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTeacherAdd.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnTeacherAdd.Location = New System.Drawing.Point(240, 312)
        Me.btnTeacherAdd.Name = "btnTeacherAdd"
        Me.btnTeacherAdd.SetImageXGap = 0
        Me.btnTeacherAdd.SetImageYGap = 0
        Me.btnTeacherAdd.SetXGap = 0
        Me.btnTeacherAdd.SetYGap = 0
        Me.btnTeacherAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnTeacherAdd.TabIndex = 2
        Me.btnTeacherAdd.Text = "추가"
        Me.btnTeacherAdd.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.Location = New System.Drawing.Point(16, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "선생님설정"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvTeacher
        '
        Me.lvTeacher.AllowColumnReorder = True
        Me.lvTeacher.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvTeacher.AutoSizeColumn = False
        Me.lvTeacher.AutoSort = False
        Me.lvTeacher.AutoSortEndUpdate = True
        Me.lvTeacher.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader28})
        Me.lvTeacher.fnSetColumnSizeSaveTF = True
        Me.lvTeacher.FullRowSelect = True
        Me.lvTeacher.GridLines = True
        Me.lvTeacher.HideSelection = False
        Me.lvTeacher.Location = New System.Drawing.Point(16, 40)
        Me.lvTeacher.MultiSelect = False
        Me.lvTeacher.Name = "lvTeacher"
        Me.lvTeacher.Size = New System.Drawing.Size(504, 264)
        Me.lvTeacher.SmallImageList = Me.imgTeacherIcon
        Me.lvTeacher.TabIndex = 1
        Me.lvTeacher.UseCompatibleStateImageBehavior = False
        Me.lvTeacher.vcCurrentIndex = -1
        Me.lvTeacher.vcCurrentListItemKey = ""
        Me.lvTeacher.vcSelectedIndex = -1
        Me.lvTeacher.View = System.Windows.Forms.View.Details
        Me.lvTeacher.VScrollPosition = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "선생님명"
        Me.ColumnHeader3.Width = 340
        Me.ColumnHeader28.Text = "계정"
        Me.ColumnHeader28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'imgTeacherIcon
        '
        Me.imgTeacherIcon.ImageStream = CType(resources.GetObject("imgTeacherIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTeacherIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgTeacherIcon.Images.SetKeyName(0, "id1.gif")
        Me.imgTeacherIcon.Images.SetKeyName(1, "id2.gif")
        '
        'btnTeacherModify
        '
        Me.btnTeacherModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTeacherModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnTeacherModify.Location = New System.Drawing.Point(336, 312)
        Me.btnTeacherModify.Name = "btnTeacherModify"
        Me.btnTeacherModify.SetImageXGap = 0
        Me.btnTeacherModify.SetImageYGap = 0
        Me.btnTeacherModify.SetXGap = 0
        Me.btnTeacherModify.SetYGap = 0
        Me.btnTeacherModify.Size = New System.Drawing.Size(88, 24)
        Me.btnTeacherModify.TabIndex = 3
        Me.btnTeacherModify.Text = "수정"
        Me.btnTeacherModify.UseVisualStyleBackColor = True
        '
        'btnTeacherDel
        '
        Me.btnTeacherDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTeacherDel.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnTeacherDel.Location = New System.Drawing.Point(432, 312)
        Me.btnTeacherDel.Name = "btnTeacherDel"
        Me.btnTeacherDel.SetImageXGap = 0
        Me.btnTeacherDel.SetImageYGap = 0
        Me.btnTeacherDel.SetXGap = 0
        Me.btnTeacherDel.SetYGap = 0
        Me.btnTeacherDel.Size = New System.Drawing.Size(88, 24)
        Me.btnTeacherDel.TabIndex = 4
        Me.btnTeacherDel.Text = "삭제"
        Me.btnTeacherDel.UseVisualStyleBackColor = True
        '
        'pnSubject
        '
        Me.pnSubject.Controls.Add(Me.btnSubjectDown)
        Me.pnSubject.Controls.Add(Me.btnSubjectUP)
        Me.pnSubject.Controls.Add(Me.btnTimetable)
        Me.pnSubject.Controls.Add(Me.btnSubjectAdd)
        Me.pnSubject.Controls.Add(Me.btnSubjectModify)
        Me.pnSubject.Controls.Add(Me.btnSubjectDel)
        Me.pnSubject.Controls.Add(Me.lvSubject)
        Me.pnSubject.Controls.Add(Me.Label8)
        Me.pnSubject.Location = New System.Drawing.Point(192, 88)
        Me.pnSubject.Name = "pnSubject"
        Me.pnSubject.Size = New System.Drawing.Size(536, 352)
        Me.pnSubject.Style3D = True
        Me.pnSubject.StyleNo = False
        Me.pnSubject.StyleNoOutLine = False
        Me.pnSubject.StyleToolBar = False
        Me.pnSubject.TabIndex = 3
        '
        'btnSubjectDown
        '
        Me.btnSubjectDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectDown.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnSubjectDown.Location = New System.Drawing.Point(56, 312)
        Me.btnSubjectDown.Name = "btnSubjectDown"
        Me.btnSubjectDown.SetImageXGap = 0
        Me.btnSubjectDown.SetImageYGap = 0
        Me.btnSubjectDown.SetXGap = 0
        Me.btnSubjectDown.SetYGap = 0
        Me.btnSubjectDown.Size = New System.Drawing.Size(32, 24)
        Me.btnSubjectDown.TabIndex = 3
        Me.btnSubjectDown.Text = "▼"
        Me.btnSubjectDown.UseVisualStyleBackColor = True
        '
        'btnSubjectUP
        '
        Me.btnSubjectUP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectUP.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnSubjectUP.Location = New System.Drawing.Point(16, 312)
        Me.btnSubjectUP.Name = "btnSubjectUP"
        Me.btnSubjectUP.SetImageXGap = 0
        Me.btnSubjectUP.SetImageYGap = 0
        Me.btnSubjectUP.SetXGap = 0
        Me.btnSubjectUP.SetYGap = 0
        Me.btnSubjectUP.Size = New System.Drawing.Size(32, 24)
        Me.btnSubjectUP.TabIndex = 2
        Me.btnSubjectUP.Text = "▲"
        Me.btnSubjectUP.UseVisualStyleBackColor = True
        '
        'btnTimetable
        '
        Me.btnTimetable.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTimetable.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnTimetable.Location = New System.Drawing.Point(144, 312)
        Me.btnTimetable.Name = "btnTimetable"
        Me.btnTimetable.SetImageXGap = 0
        Me.btnTimetable.SetImageYGap = 0
        Me.btnTimetable.SetXGap = 0
        Me.btnTimetable.SetYGap = 0
        Me.btnTimetable.Size = New System.Drawing.Size(88, 24)
        Me.btnTimetable.TabIndex = 4
        Me.btnTimetable.Text = "시간표"
        Me.btnTimetable.UseVisualStyleBackColor = True
        '
        'btnSubjectAdd
        '
        Me.btnSubjectAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectAdd.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnSubjectAdd.Location = New System.Drawing.Point(240, 312)
        Me.btnSubjectAdd.Name = "btnSubjectAdd"
        Me.btnSubjectAdd.SetImageXGap = 0
        Me.btnSubjectAdd.SetImageYGap = 0
        Me.btnSubjectAdd.SetXGap = 0
        Me.btnSubjectAdd.SetYGap = 0
        Me.btnSubjectAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnSubjectAdd.TabIndex = 4
        Me.btnSubjectAdd.Text = "추가"
        Me.btnSubjectAdd.UseVisualStyleBackColor = True
        '
        'btnSubjectModify
        '
        Me.btnSubjectModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnSubjectModify.Location = New System.Drawing.Point(336, 312)
        Me.btnSubjectModify.Name = "btnSubjectModify"
        Me.btnSubjectModify.SetImageXGap = 0
        Me.btnSubjectModify.SetImageYGap = 0
        Me.btnSubjectModify.SetXGap = 0
        Me.btnSubjectModify.SetYGap = 0
        Me.btnSubjectModify.Size = New System.Drawing.Size(88, 24)
        Me.btnSubjectModify.TabIndex = 5
        Me.btnSubjectModify.Text = "수정"
        Me.btnSubjectModify.UseVisualStyleBackColor = True
        '
        'btnSubjectDel
        '
        Me.btnSubjectDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectDel.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnSubjectDel.Location = New System.Drawing.Point(432, 312)
        Me.btnSubjectDel.Name = "btnSubjectDel"
        Me.btnSubjectDel.SetImageXGap = 0
        Me.btnSubjectDel.SetImageYGap = 0
        Me.btnSubjectDel.SetXGap = 0
        Me.btnSubjectDel.SetYGap = 0
        Me.btnSubjectDel.Size = New System.Drawing.Size(88, 24)
        Me.btnSubjectDel.TabIndex = 6
        Me.btnSubjectDel.Text = "삭제"
        Me.btnSubjectDel.UseVisualStyleBackColor = True
        '
        'lvSubject
        '
        Me.lvSubject.AllowColumnReorder = True
        Me.lvSubject.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvSubject.AutoSizeColumn = False
        Me.lvSubject.AutoSort = False
        Me.lvSubject.AutoSortEndUpdate = True
        Me.lvSubject.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader16})
        Me.lvSubject.fnSetColumnSizeSaveTF = True
        Me.lvSubject.FullRowSelect = True
        Me.lvSubject.GridLines = True
        Me.lvSubject.HideSelection = False
        Me.lvSubject.Location = New System.Drawing.Point(16, 40)
        Me.lvSubject.MultiSelect = False
        Me.lvSubject.Name = "lvSubject"
        Me.lvSubject.Size = New System.Drawing.Size(504, 264)
        Me.lvSubject.SmallImageList = Me.imgSubjectIcon
        Me.lvSubject.TabIndex = 1
        Me.lvSubject.UseCompatibleStateImageBehavior = False
        Me.lvSubject.vcCurrentIndex = -1
        Me.lvSubject.vcCurrentListItemKey = ""
        Me.lvSubject.vcSelectedIndex = -1
        Me.lvSubject.View = System.Windows.Forms.View.Details
        Me.lvSubject.VScrollPosition = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "수업명"
        Me.ColumnHeader2.Width = 330
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "상태"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "수강료"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader16.Width = 70
        '
        'imgSubjectIcon
        '
        Me.imgSubjectIcon.ImageStream = CType(resources.GetObject("imgSubjectIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSubjectIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSubjectIcon.Images.SetKeyName(0, "subject1.gif")
        Me.imgSubjectIcon.Images.SetKeyName(1, "subject2.gif")
        Me.imgSubjectIcon.Images.SetKeyName(2, "subject3.gif")
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(16, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "수업설정"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnPoint
        '
        Me.pnPoint.Controls.Add(Me.btnPointModify)
        Me.pnPoint.Controls.Add(Me.lvPoint)
        Me.pnPoint.Controls.Add(Me.Label2)
        Me.pnPoint.Location = New System.Drawing.Point(248, 200)
        Me.pnPoint.Name = "pnPoint"
        Me.pnPoint.Size = New System.Drawing.Size(536, 352)
        Me.pnPoint.Style3D = True
        Me.pnPoint.StyleNo = False
        Me.pnPoint.StyleNoOutLine = False
        Me.pnPoint.StyleToolBar = False
        Me.pnPoint.TabIndex = 1
        '
        'btnPointModify
        '
        Me.btnPointModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPointModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnPointModify.Location = New System.Drawing.Point(432, 312)
        Me.btnPointModify.Name = "btnPointModify"
        Me.btnPointModify.SetImageXGap = 0
        Me.btnPointModify.SetImageYGap = 0
        Me.btnPointModify.SetXGap = 0
        Me.btnPointModify.SetYGap = 0
        Me.btnPointModify.Size = New System.Drawing.Size(88, 24)
        Me.btnPointModify.TabIndex = 3
        Me.btnPointModify.Text = "수정"
        Me.btnPointModify.UseVisualStyleBackColor = True
        '
        'lvPoint
        '
        Me.lvPoint.AllowColumnReorder = True
        Me.lvPoint.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvPoint.AutoSizeColumn = False
        Me.lvPoint.AutoSort = False
        Me.lvPoint.AutoSortEndUpdate = True
        Me.lvPoint.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.ColumnHeader18})
        Me.lvPoint.fnSetColumnSizeSaveTF = True
        Me.lvPoint.FullRowSelect = True
        Me.lvPoint.GridLines = True
        Me.lvPoint.HideSelection = False
        Me.lvPoint.Location = New System.Drawing.Point(16, 40)
        Me.lvPoint.MultiSelect = False
        Me.lvPoint.Name = "lvPoint"
        Me.lvPoint.Size = New System.Drawing.Size(504, 264)
        Me.lvPoint.SmallImageList = Me.imgIcon
        Me.lvPoint.TabIndex = 1
        Me.lvPoint.UseCompatibleStateImageBehavior = False
        Me.lvPoint.vcCurrentIndex = -1
        Me.lvPoint.vcCurrentListItemKey = ""
        Me.lvPoint.vcSelectedIndex = -1
        Me.lvPoint.View = System.Windows.Forms.View.Details
        Me.lvPoint.VScrollPosition = 0
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "적립구분"
        Me.ColumnHeader17.Width = 150
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "적립포인트"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader18.Width = 80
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
        Me.Label2.Text = "포인트설정"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgSubjectIcon1
        '
        Me.imgSubjectIcon1.ImageStream = CType(resources.GetObject("imgSubjectIcon1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSubjectIcon1.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSubjectIcon1.Images.SetKeyName(0, "subject1.gif")
        Me.imgSubjectIcon1.Images.SetKeyName(1, "subject2.gif")
        Me.imgSubjectIcon1.Images.SetKeyName(2, "subject3.gif")
        Me.imgSubjectIcon1.Images.SetKeyName(3, "book.png")
        Me.imgSubjectIcon1.Images.SetKeyName(4, "book_open _ 수업.png")
        Me.imgSubjectIcon1.Images.SetKeyName(5, "book_delete _ 수업종료.png")
        '
        'pnlDiscount
        '
        Me.pnlDiscount.Controls.Add(Me.Label12)
        Me.pnlDiscount.Controls.Add(Me.btnDiscountAdd)
        Me.pnlDiscount.Controls.Add(Me.Label3)
        Me.pnlDiscount.Controls.Add(Me.lvDiscount)
        Me.pnlDiscount.Controls.Add(Me.btnDiscountModify)
        Me.pnlDiscount.Controls.Add(Me.btnDiscountRemove)
        Me.pnlDiscount.Location = New System.Drawing.Point(792, 400)
        Me.pnlDiscount.Name = "pnlDiscount"
        Me.pnlDiscount.Size = New System.Drawing.Size(536, 352)
        Me.pnlDiscount.Style3D = True
        Me.pnlDiscount.StyleNo = False
        Me.pnlDiscount.StyleNoOutLine = False
        Me.pnlDiscount.StyleToolBar = False
        Me.pnlDiscount.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(16, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(504, 24)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "할인 프로그램을 설정하여 원생의 수강료 납부시 각종 할인 혜택을 쉽게 입력할 수 있" & _
            "습니다."
        '
        'btnDiscountAdd
        '
        Me.btnDiscountAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDiscountAdd.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnDiscountAdd.Location = New System.Drawing.Point(240, 312)
        Me.btnDiscountAdd.Name = "btnDiscountAdd"
        Me.btnDiscountAdd.SetImageXGap = 0
        Me.btnDiscountAdd.SetImageYGap = 0
        Me.btnDiscountAdd.SetXGap = 0
        Me.btnDiscountAdd.SetYGap = 0
        Me.btnDiscountAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnDiscountAdd.TabIndex = 2
        Me.btnDiscountAdd.Text = "추가"
        Me.btnDiscountAdd.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "할인설정"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvDiscount
        '
        Me.lvDiscount.AllowColumnReorder = True
        Me.lvDiscount.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvDiscount.AutoSizeColumn = False
        Me.lvDiscount.AutoSort = False
        Me.lvDiscount.AutoSortEndUpdate = True
        Me.lvDiscount.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25})
        Me.lvDiscount.fnSetColumnSizeSaveTF = True
        Me.lvDiscount.FullRowSelect = True
        Me.lvDiscount.GridLines = True
        Me.lvDiscount.HideSelection = False
        Me.lvDiscount.Location = New System.Drawing.Point(16, 72)
        Me.lvDiscount.MultiSelect = False
        Me.lvDiscount.Name = "lvDiscount"
        Me.lvDiscount.Size = New System.Drawing.Size(504, 232)
        Me.lvDiscount.SmallImageList = Me.imgIcon
        Me.lvDiscount.TabIndex = 1
        Me.lvDiscount.UseCompatibleStateImageBehavior = False
        Me.lvDiscount.vcCurrentIndex = -1
        Me.lvDiscount.vcCurrentListItemKey = ""
        Me.lvDiscount.vcSelectedIndex = -1
        Me.lvDiscount.View = System.Windows.Forms.View.Details
        Me.lvDiscount.VScrollPosition = 0
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "할인 프로그램"
        Me.ColumnHeader21.Width = 160
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "할인금액"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader22.Width = 100
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "천단위절사"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader23.Width = 80
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "사용"
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "등록일"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader25.Width = 100
        '
        'btnDiscountModify
        '
        Me.btnDiscountModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDiscountModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnDiscountModify.Location = New System.Drawing.Point(336, 312)
        Me.btnDiscountModify.Name = "btnDiscountModify"
        Me.btnDiscountModify.SetImageXGap = 0
        Me.btnDiscountModify.SetImageYGap = 0
        Me.btnDiscountModify.SetXGap = 0
        Me.btnDiscountModify.SetYGap = 0
        Me.btnDiscountModify.Size = New System.Drawing.Size(88, 24)
        Me.btnDiscountModify.TabIndex = 3
        Me.btnDiscountModify.Text = "수정"
        Me.btnDiscountModify.UseVisualStyleBackColor = True
        '
        'btnDiscountRemove
        '
        Me.btnDiscountRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDiscountRemove.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnDiscountRemove.Location = New System.Drawing.Point(432, 312)
        Me.btnDiscountRemove.Name = "btnDiscountRemove"
        Me.btnDiscountRemove.SetImageXGap = 0
        Me.btnDiscountRemove.SetImageYGap = 0
        Me.btnDiscountRemove.SetXGap = 0
        Me.btnDiscountRemove.SetYGap = 0
        Me.btnDiscountRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnDiscountRemove.TabIndex = 4
        Me.btnDiscountRemove.Text = "삭제"
        Me.btnDiscountRemove.UseVisualStyleBackColor = True
        '
        'pnlCard
        '
        Me.pnlCard.Controls.Add(Me.Label5)
        Me.pnlCard.Controls.Add(Me.btnCreditCardAdd)
        Me.pnlCard.Controls.Add(Me.Label9)
        Me.pnlCard.Controls.Add(Me.lvCard)
        Me.pnlCard.Controls.Add(Me.btnCreditCardModify)
        Me.pnlCard.Controls.Add(Me.btnCreditCardRemove)
        Me.pnlCard.Location = New System.Drawing.Point(216, 408)
        Me.pnlCard.Name = "pnlCard"
        Me.pnlCard.Size = New System.Drawing.Size(536, 352)
        Me.pnlCard.Style3D = True
        Me.pnlCard.StyleNo = False
        Me.pnlCard.StyleNoOutLine = False
        Me.pnlCard.StyleToolBar = False
        Me.pnlCard.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(504, 32)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "신용카드는 수강료 납부시 카드 결재의 경우 카드사별로 수수료를 미리 설정하여 납부" & _
            " 현황에서 간단히 수수료를 계산할 수 있습니다."
        '
        'btnCreditCardAdd
        '
        Me.btnCreditCardAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreditCardAdd.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnCreditCardAdd.Location = New System.Drawing.Point(240, 312)
        Me.btnCreditCardAdd.Name = "btnCreditCardAdd"
        Me.btnCreditCardAdd.SetImageXGap = 0
        Me.btnCreditCardAdd.SetImageYGap = 0
        Me.btnCreditCardAdd.SetXGap = 0
        Me.btnCreditCardAdd.SetYGap = 0
        Me.btnCreditCardAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnCreditCardAdd.TabIndex = 2
        Me.btnCreditCardAdd.Text = "추가"
        Me.btnCreditCardAdd.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Location = New System.Drawing.Point(16, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "신용카드"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvCard
        '
        Me.lvCard.AllowColumnReorder = True
        Me.lvCard.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvCard.AutoSizeColumn = False
        Me.lvCard.AutoSort = False
        Me.lvCard.AutoSortEndUpdate = True
        Me.lvCard.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader20, Me.ColumnHeader26, Me.ColumnHeader27})
        Me.lvCard.fnSetColumnSizeSaveTF = True
        Me.lvCard.FullRowSelect = True
        Me.lvCard.GridLines = True
        Me.lvCard.HideSelection = False
        Me.lvCard.Location = New System.Drawing.Point(16, 88)
        Me.lvCard.MultiSelect = False
        Me.lvCard.Name = "lvCard"
        Me.lvCard.Size = New System.Drawing.Size(504, 216)
        Me.lvCard.SmallImageList = Me.imgCreditIcon
        Me.lvCard.TabIndex = 1
        Me.lvCard.UseCompatibleStateImageBehavior = False
        Me.lvCard.vcCurrentIndex = -1
        Me.lvCard.vcCurrentListItemKey = ""
        Me.lvCard.vcSelectedIndex = -1
        Me.lvCard.View = System.Windows.Forms.View.Details
        Me.lvCard.VScrollPosition = 0
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "카드명"
        Me.ColumnHeader20.Width = 150
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "수수료"
        Me.ColumnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader26.Width = 0
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "지급 주기"
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader27.Width = 0
        '
        'imgCreditIcon
        '
        Me.imgCreditIcon.ImageStream = CType(resources.GetObject("imgCreditIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCreditIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgCreditIcon.Images.SetKeyName(0, "cash.gif")
        Me.imgCreditIcon.Images.SetKeyName(1, "cash_refund.gif")
        Me.imgCreditIcon.Images.SetKeyName(2, "credit1.gif")
        Me.imgCreditIcon.Images.SetKeyName(3, "credit2.gif")
        Me.imgCreditIcon.Images.SetKeyName(4, "credit3.gif")
        Me.imgCreditIcon.Images.SetKeyName(5, "credit4.gif")
        Me.imgCreditIcon.Images.SetKeyName(6, "credit5.gif")
        Me.imgCreditIcon.Images.SetKeyName(7, "credit6.gif")
        Me.imgCreditIcon.Images.SetKeyName(8, "credit8.gif")
        Me.imgCreditIcon.Images.SetKeyName(9, "credit9.gif")
        Me.imgCreditIcon.Images.SetKeyName(10, "b_1.gif")
        Me.imgCreditIcon.Images.SetKeyName(11, "b_2.gif")
        Me.imgCreditIcon.Images.SetKeyName(12, "b_3.gif")
        Me.imgCreditIcon.Images.SetKeyName(13, "b_5.gif")
        Me.imgCreditIcon.Images.SetKeyName(14, "b_6.gif")
        Me.imgCreditIcon.Images.SetKeyName(15, "b_7.gif")
        Me.imgCreditIcon.Images.SetKeyName(16, "b_8.gif")
        Me.imgCreditIcon.Images.SetKeyName(17, "b_9.gif")
        Me.imgCreditIcon.Images.SetKeyName(18, "credit10.gif")
        Me.imgCreditIcon.Images.SetKeyName(19, "b_10.png")
        '
        'btnCreditCardModify
        '
        Me.btnCreditCardModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreditCardModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnCreditCardModify.Location = New System.Drawing.Point(336, 312)
        Me.btnCreditCardModify.Name = "btnCreditCardModify"
        Me.btnCreditCardModify.SetImageXGap = 0
        Me.btnCreditCardModify.SetImageYGap = 0
        Me.btnCreditCardModify.SetXGap = 0
        Me.btnCreditCardModify.SetYGap = 0
        Me.btnCreditCardModify.Size = New System.Drawing.Size(88, 24)
        Me.btnCreditCardModify.TabIndex = 3
        Me.btnCreditCardModify.Text = "수정"
        Me.btnCreditCardModify.UseVisualStyleBackColor = True
        '
        'btnCreditCardRemove
        '
        Me.btnCreditCardRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreditCardRemove.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SFGray
        Me.btnCreditCardRemove.Location = New System.Drawing.Point(432, 312)
        Me.btnCreditCardRemove.Name = "btnCreditCardRemove"
        Me.btnCreditCardRemove.SetImageXGap = 0
        Me.btnCreditCardRemove.SetImageYGap = 0
        Me.btnCreditCardRemove.SetXGap = 0
        Me.btnCreditCardRemove.SetYGap = 0
        Me.btnCreditCardRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnCreditCardRemove.TabIndex = 4
        Me.btnCreditCardRemove.Text = "삭제"
        Me.btnCreditCardRemove.UseVisualStyleBackColor = True
        '
        'frmCfgBasic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1505, 777)
        Me.Controls.Add(Me.pnlCard)
        Me.Controls.Add(Me.pnlDiscount)
        Me.Controls.Add(Me.pnSubject)
        Me.Controls.Add(Me.pnPoint)
        Me.Controls.Add(Me.pnGrade)
        Me.Controls.Add(Me.pnAttendTime)
        Me.Controls.Add(Me.pnTeacher)
        Me.Controls.Add(Me.pnClassRoom)
        Me.Controls.Add(Me.lvMenu)
        Me.Name = "frmCfgBasic"
        Me.Text = "기초 자료 설정"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.lvMenu, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.pnClassRoom, 0)
        Me.Controls.SetChildIndex(Me.pnTeacher, 0)
        Me.Controls.SetChildIndex(Me.pnAttendTime, 0)
        Me.Controls.SetChildIndex(Me.pnGrade, 0)
        Me.Controls.SetChildIndex(Me.pnPoint, 0)
        Me.Controls.SetChildIndex(Me.pnSubject, 0)
        Me.Controls.SetChildIndex(Me.pnlDiscount, 0)
        Me.Controls.SetChildIndex(Me.pnlCard, 0)
        Me.pnGrade.ResumeLayout(False)
        Me.pnAttendTime.ResumeLayout(False)
        Me.pnClassRoom.ResumeLayout(False)
        Me.pnTeacher.ResumeLayout(False)
        Me.pnSubject.ResumeLayout(False)
        Me.pnPoint.ResumeLayout(False)
        Me.pnlDiscount.ResumeLayout(False)
        Me.pnlCard.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
