<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUncollectStatus
    Inherits RaldeLin.frm1MdiChildeParent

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUncollectStatus))
        Me.lvMember = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.imgSubjectIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.cboClass = New System.Windows.Forms.ComboBox
        Me.cboTeacher = New System.Windows.Forms.ComboBox
        Me.cboMemberDiv = New System.Windows.Forms.ComboBox
        Me.cboGrade = New System.Windows.Forms.ComboBox
        Me.btnMemberPayment = New RaldeLin.ucMiniButton
        Me.btnMemberEnd = New RaldeLin.ucMiniButton
        Me.btnUncollectMemoModify = New RaldeLin.ucMiniButton
        Me.cboPayMonth = New System.Windows.Forms.ComboBox
        Me.cboPayDay = New System.Windows.Forms.ComboBox
        Me.btnPrintUncollect = New RaldeLin.ucMiniButton
        Me.cboSchoolDiv = New System.Windows.Forms.ComboBox
        Me.cboPayYear = New System.Windows.Forms.ComboBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.cboPayDiv = New System.Windows.Forms.ComboBox
        Me.btnSearchMember = New NControlLibrary3.NControlMiniButton
        Me.txtKeyword = New NControlLibrary3.VistaControls.VistaBox
        Me.btnSmsSend = New RaldeLin.ucMiniButton
        Me.dtpDate2 = New NControlLibrary3.NControlDateTermPicker
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pnlMenuOutLine.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.Size = New System.Drawing.Size(1080, 416)
        Me.lvList.Visible = False
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.Images.SetKeyName(0, "tag_blue.gif")
        Me.imgList.Images.SetKeyName(1, "tag_red.gif")
        Me.imgList.Images.SetKeyName(2, "tag_violet.gif")
        Me.imgList.Images.SetKeyName(3, "i_1.gif")
        Me.imgList.Images.SetKeyName(4, "sh1.gif")
        Me.imgList.Images.SetKeyName(5, "sh2.gif")
        Me.imgList.Images.SetKeyName(6, "sh3.gif")
        Me.imgList.Images.SetKeyName(7, "subject1.gif")
        Me.imgList.Images.SetKeyName(8, "subject2.gif")
        Me.imgList.Images.SetKeyName(9, "subject3.gif")
        Me.imgList.Images.SetKeyName(10, "attend1.gif")
        Me.imgList.Images.SetKeyName(11, "attend2.gif")
        Me.imgList.Images.SetKeyName(12, "book1.gif")
        Me.imgList.Images.SetKeyName(13, "book3.gif")
        Me.imgList.Images.SetKeyName(14, "cash1.gif")
        Me.imgList.Images.SetKeyName(15, "cash2.gif")
        '
        'pnlSearch
        '
        Me.pnlSearch.Controls.Add(Me.dtpDate2)
        Me.pnlSearch.Controls.Add(Me.cboClass)
        Me.pnlSearch.Controls.Add(Me.cboGrade)
        Me.pnlSearch.Controls.Add(Me.btnSearchMember)
        Me.pnlSearch.Controls.Add(Me.cboTeacher)
        Me.pnlSearch.Controls.Add(Me.cboMemberDiv)
        Me.pnlSearch.Controls.Add(Me.txtKeyword)
        Me.pnlSearch.Size = New System.Drawing.Size(1080, 56)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnPrintUncollect)
        Me.VistaPanel1.Controls.Add(Me.btnMemberPayment)
        Me.VistaPanel1.Controls.Add(Me.btnMemberEnd)
        Me.VistaPanel1.Controls.Add(Me.btnUncollectMemoModify)
        Me.VistaPanel1.Controls.Add(Me.btnSmsSend)
        Me.VistaPanel1.Size = New System.Drawing.Size(1092, 30)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnSmsSend, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnClose, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnExcel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnUncollectMemoModify, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnMemberEnd, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnMemberPayment, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrintUncollect, 0)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(299, 0)
        Me.btnClose.TabIndex = 8
        '
        'pnlContents
        '
        Me.pnlContents.Size = New System.Drawing.Size(1080, 480)
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(179, 0)
        Me.btnExcel.TabIndex = 6
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(239, 0)
        Me.btnPrint.TabIndex = 7
        '
        'btnRefresh
        '
        Me.btnRefresh.TabIndex = 0
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(3068, 8)
        '
        'pnlMenuOutLine
        '
        Me.pnlMenuOutLine.Size = New System.Drawing.Size(1094, 30)
        '
        'lvMember
        '
        Me.lvMember.AllowColumnReorder = True
        Me.lvMember.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvMember.AutoSizeColumn = False
        Me.lvMember.AutoSort = True
        Me.lvMember.AutoSortEndUpdate = True
        Me.lvMember.CheckBoxes = True
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader3, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lvMember.fnSetColumnSizeSaveTF = True
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.Location = New System.Drawing.Point(8, 104)
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(1078, 432)
        Me.lvMember.SmallImageList = Me.imgSubjectIcon
        Me.lvMember.TabIndex = 2
        Me.lvMember.UseCompatibleStateImageBehavior = False
        Me.lvMember.vcCurrentIndex = -1
        Me.lvMember.vcCurrentListItemKey = ""
        Me.lvMember.vcSelectedIndex = -1
        Me.lvMember.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "학번"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "이름"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "등급"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "상태"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "수업명"
        Me.ColumnHeader10.Width = 150
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "미납금액"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "선생님"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "강의실"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "납부일자"
        Me.ColumnHeader7.Width = 139
        '
        'imgSubjectIcon
        '
        Me.imgSubjectIcon.ImageStream = CType(resources.GetObject("imgSubjectIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSubjectIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSubjectIcon.Images.SetKeyName(0, "subject1.gif")
        Me.imgSubjectIcon.Images.SetKeyName(1, "subject3.gif")
        Me.imgSubjectIcon.Images.SetKeyName(2, "book0.gif")
        Me.imgSubjectIcon.Images.SetKeyName(3, "tool01.gif")
        Me.imgSubjectIcon.Images.SetKeyName(4, "cms1.gif")
        Me.imgSubjectIcon.Images.SetKeyName(5, "sms_enable.gif")
        Me.imgSubjectIcon.Images.SetKeyName(6, "c_2.gif")
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(536, 16)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(120, 21)
        Me.cboClass.TabIndex = 3
        '
        'cboTeacher
        '
        Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacher.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboTeacher.FormattingEnabled = True
        Me.cboTeacher.Location = New System.Drawing.Point(408, 16)
        Me.cboTeacher.Name = "cboTeacher"
        Me.cboTeacher.Size = New System.Drawing.Size(120, 21)
        Me.cboTeacher.TabIndex = 2
        '
        'cboMemberDiv
        '
        Me.cboMemberDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberDiv.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboMemberDiv.FormattingEnabled = True
        Me.cboMemberDiv.Location = New System.Drawing.Point(280, 16)
        Me.cboMemberDiv.Name = "cboMemberDiv"
        Me.cboMemberDiv.Size = New System.Drawing.Size(120, 21)
        Me.cboMemberDiv.TabIndex = 0
        '
        'cboGrade
        '
        Me.cboGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrade.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboGrade.FormattingEnabled = True
        Me.cboGrade.Location = New System.Drawing.Point(664, 16)
        Me.cboGrade.Name = "cboGrade"
        Me.cboGrade.Size = New System.Drawing.Size(120, 21)
        Me.cboGrade.TabIndex = 4
        '
        'btnMemberPayment
        '
        Me.btnMemberPayment.ButtonStyle = 2
        Me.btnMemberPayment.ButtonText = "수납"
        Me.btnMemberPayment.Location = New System.Drawing.Point(59, 0)
        Me.btnMemberPayment.Name = "btnMemberPayment"
        Me.btnMemberPayment.Size = New System.Drawing.Size(60, 30)
        Me.btnMemberPayment.TabIndex = 2
        '
        'btnMemberEnd
        '
        Me.btnMemberEnd.ButtonStyle = 1
        Me.btnMemberEnd.ButtonText = "퇴원"
        Me.btnMemberEnd.Location = New System.Drawing.Point(600, 0)
        Me.btnMemberEnd.Name = "btnMemberEnd"
        Me.btnMemberEnd.Size = New System.Drawing.Size(60, 30)
        Me.btnMemberEnd.TabIndex = 1
        Me.btnMemberEnd.Visible = False
        '
        'btnUncollectMemoModify
        '
        Me.btnUncollectMemoModify.ButtonStyle = 2
        Me.btnUncollectMemoModify.ButtonText = "미납메모"
        Me.btnUncollectMemoModify.Location = New System.Drawing.Point(672, 0)
        Me.btnUncollectMemoModify.Name = "btnUncollectMemoModify"
        Me.btnUncollectMemoModify.Size = New System.Drawing.Size(60, 30)
        Me.btnUncollectMemoModify.TabIndex = 4
        Me.btnUncollectMemoModify.Visible = False
        '
        'cboPayMonth
        '
        Me.cboPayMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayMonth.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboPayMonth.Location = New System.Drawing.Point(224, 13)
        Me.cboPayMonth.Name = "cboPayMonth"
        Me.cboPayMonth.Size = New System.Drawing.Size(72, 21)
        Me.cboPayMonth.TabIndex = 7
        '
        'cboPayDay
        '
        Me.cboPayDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayDay.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboPayDay.Location = New System.Drawing.Point(304, 13)
        Me.cboPayDay.Name = "cboPayDay"
        Me.cboPayDay.Size = New System.Drawing.Size(72, 21)
        Me.cboPayDay.TabIndex = 8
        '
        'btnPrintUncollect
        '
        Me.btnPrintUncollect.ButtonStyle = 4
        Me.btnPrintUncollect.ButtonText = "통지서"
        Me.btnPrintUncollect.Location = New System.Drawing.Point(1016, 8)
        Me.btnPrintUncollect.Name = "btnPrintUncollect"
        Me.btnPrintUncollect.Size = New System.Drawing.Size(64, 32)
        Me.btnPrintUncollect.TabIndex = 9
        Me.btnPrintUncollect.Visible = False
        '
        'cboSchoolDiv
        '
        Me.cboSchoolDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSchoolDiv.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboSchoolDiv.FormattingEnabled = True
        Me.cboSchoolDiv.Location = New System.Drawing.Point(520, 13)
        Me.cboSchoolDiv.Name = "cboSchoolDiv"
        Me.cboSchoolDiv.Size = New System.Drawing.Size(120, 21)
        Me.cboSchoolDiv.TabIndex = 5
        '
        'cboPayYear
        '
        Me.cboPayYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayYear.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboPayYear.Location = New System.Drawing.Point(144, 13)
        Me.cboPayYear.Name = "cboPayYear"
        Me.cboPayYear.Size = New System.Drawing.Size(72, 21)
        Me.cboPayYear.TabIndex = 6
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(8, 464)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1080, 72)
        Me.TabControl1.TabIndex = 7
        Me.TabControl1.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cboSchoolDiv)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1072, 46)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "기본 검색"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cboPayYear)
        Me.TabPage2.Controls.Add(Me.cboPayDiv)
        Me.TabPage2.Controls.Add(Me.cboPayMonth)
        Me.TabPage2.Controls.Add(Me.cboPayDay)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1072, 46)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "미납 검색"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cboPayDiv
        '
        Me.cboPayDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayDiv.DropDownWidth = 128
        Me.cboPayDiv.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboPayDiv.Location = New System.Drawing.Point(8, 13)
        Me.cboPayDiv.Name = "cboPayDiv"
        Me.cboPayDiv.Size = New System.Drawing.Size(128, 21)
        Me.cboPayDiv.TabIndex = 8
        '
        'btnSearchMember
        '
        Me.btnSearchMember.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchMember.BackgroundImage = CType(resources.GetObject("btnSearchMember.BackgroundImage"), System.Drawing.Image)
        Me.btnSearchMember.ButtonEnabled = True
        Me.btnSearchMember.ButtonType = 0
        Me.btnSearchMember.ButtonType2 = CType(0, NControlLibrary3.NControlMiniButton.ButonTypeText)
        Me.btnSearchMember.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearchMember.Location = New System.Drawing.Point(936, 16)
        Me.btnSearchMember.Name = "btnSearchMember"
        Me.btnSearchMember.Size = New System.Drawing.Size(40, 21)
        Me.btnSearchMember.TabIndex = 6
        '
        'txtKeyword
        '
        Me.txtKeyword.BackColor = System.Drawing.Color.White
        Me.txtKeyword.fnSetEnterToTabTF = False
        Me.txtKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtKeyword.InputAutoComma = False
        Me.txtKeyword.InputDecimalPoint = False
        Me.txtKeyword.InputMinus = False
        Me.txtKeyword.InputNumber = False
        Me.txtKeyword.InputPlus = False
        Me.txtKeyword.InputRequire = False
        Me.txtKeyword.Location = New System.Drawing.Point(792, 16)
        Me.txtKeyword.MaxLength = 10
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.SetBackColorChange = True
        Me.txtKeyword.Size = New System.Drawing.Size(145, 21)
        Me.txtKeyword.TabIndex = 5
        Me.txtKeyword.TextDefault = ""
        '
        'btnSmsSend
        '
        Me.btnSmsSend.ButtonStyle = 3
        Me.btnSmsSend.ButtonText = "SMS"
        Me.btnSmsSend.Location = New System.Drawing.Point(119, 0)
        Me.btnSmsSend.Name = "btnSmsSend"
        Me.btnSmsSend.Size = New System.Drawing.Size(60, 30)
        Me.btnSmsSend.TabIndex = 5
        '
        'dtpDate2
        '
        Me.dtpDate2.BackColor = System.Drawing.Color.Transparent
        Me.dtpDate2.fnSetCustomFormat = "yyyy년 MM월"
        Me.dtpDate2.fnSetCustomFormatUseTF = False
        Me.dtpDate2.fnSetEnterToTabTF = False
        Me.dtpDate2.Location = New System.Drawing.Point(16, 16)
        Me.dtpDate2.Name = "dtpDate2"
        Me.dtpDate2.SetCalendarEnentEnabled = False
        Me.dtpDate2.SetMaxTerm = 60
        Me.dtpDate2.SetPreNextTerm = CType(3, NControlLibrary3.NControlDateTermPicker.PreNextTermDiv)
        Me.dtpDate2.SetViewDefaultTerm = False
        Me.dtpDate2.SetViewTermEnabled = True
        Me.dtpDate2.Size = New System.Drawing.Size(256, 21)
        Me.dtpDate2.TabIndex = 26
        '
        'frmUncollectStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1094, 566)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lvMember)
        Me.Name = "frmUncollectStatus"
        Me.Text = "미납 현황"
        Me.Controls.SetChildIndex(Me.pnlMenuOutLine, 0)
        Me.Controls.SetChildIndex(Me.pnlContents, 0)
        Me.Controls.SetChildIndex(Me.lvMember, 0)
        Me.Controls.SetChildIndex(Me.TabControl1, 0)
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.pnlMenuOutLine.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvMember As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents cboTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents cboMemberDiv As System.Windows.Forms.ComboBox
    Friend WithEvents cboGrade As System.Windows.Forms.ComboBox
    Friend WithEvents btnMemberPayment As RaldeLin.ucMiniButton
    Friend WithEvents btnMemberEnd As RaldeLin.ucMiniButton
    Friend WithEvents btnSmsSend As RaldeLin.ucMiniButton
    Friend WithEvents btnUncollectMemoModify As RaldeLin.ucMiniButton
    Friend WithEvents cboPayMonth As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayDay As System.Windows.Forms.ComboBox
    Friend WithEvents imgSubjectIcon As System.Windows.Forms.ImageList
    Friend WithEvents btnPrintUncollect As RaldeLin.ucMiniButton
    Friend WithEvents cboSchoolDiv As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayYear As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnSearchMember As NControlLibrary3.NControlMiniButton
    Friend WithEvents txtKeyword As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents cboPayDiv As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDate2 As NControlLibrary3.NControlDateTermPicker
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader

End Class
