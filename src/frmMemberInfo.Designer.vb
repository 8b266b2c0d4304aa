<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberInfo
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberInfo))
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UcMemberInfoDetail1 = New RaldeLin.ucMemberInfoDetail()
        Me.UcMemberInfoBase1 = New RaldeLin.ucMemberInfoBase()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.txtSearchKeyword = New NControlLibrary3.VistaControls.VistaBox()
        Me.cboMemberStatusDiv = New System.Windows.Forms.ComboBox()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.cboSubject = New System.Windows.Forms.ComboBox()
        Me.cboTeacher = New System.Windows.Forms.ComboBox()
        Me.btnMemberReg = New RaldeLin.ucMiniButton()
        Me.btmMemberModify = New RaldeLin.ucMiniButton()
        Me.btnMemberEnd = New RaldeLin.ucMiniButton()
        Me.btnMemberDel = New RaldeLin.ucMiniButton()
        Me.btnAttend = New RaldeLin.ucMiniButton()
        Me.btnSubjectReg = New RaldeLin.ucMiniButton()
        Me.btnCounsel = New RaldeLin.ucMiniButton()
        Me.btnSms = New RaldeLin.ucMiniButton()
        Me.btnPhoto = New RaldeLin.ucMiniButton()
        Me.btnPoint = New RaldeLin.ucMiniButton()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.chkListOlny = New System.Windows.Forms.CheckBox()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItemTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnMnuSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnMnuSelectUnAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnMnuSelectReverse = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnMnuColumnSchoolId = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnMnuColumnName = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnMnuColumnNickName = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnMnuColumnGrade = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSearchPanelOpenClose = New NControlLibrary3.NControlMiniButton()
        Me.btnSearch = New NControlLibrary3.NControlMiniButton()
        Me.btnAttriCheckAdd = New RaldeLin.ucMiniButton()
        Me.btnPay = New RaldeLin.ucMiniButton()
        Me.imgMemberStatus = New System.Windows.Forms.ImageList(Me.components)
        Me.imgMemberStatus1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pnlMenuOutLine.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvList.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lvList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvList.Location = New System.Drawing.Point(8, 192)
        Me.lvList.Size = New System.Drawing.Size(208, 314)
        Me.lvList.SmallImageList = Me.imgMemberStatus1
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
        Me.pnlSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlSearch.Controls.Add(Me.chkListOlny)
        Me.pnlSearch.Controls.Add(Me.cboTeacher)
        Me.pnlSearch.Controls.Add(Me.cboSubject)
        Me.pnlSearch.Controls.Add(Me.cboMemberStatusDiv)
        Me.pnlSearch.Controls.Add(Me.btnSearchPanelOpenClose)
        Me.pnlSearch.Controls.Add(Me.txtSearchKeyword)
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        Me.pnlSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearch.Location = New System.Drawing.Point(8, 8)
        Me.pnlSearch.Size = New System.Drawing.Size(208, 176)
        Me.pnlSearch.TabIndex = 1
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnAttriCheckAdd)
        Me.VistaPanel1.Controls.Add(Me.btnPoint)
        Me.VistaPanel1.Controls.Add(Me.btnSms)
        Me.VistaPanel1.Controls.Add(Me.btnPhoto)
        Me.VistaPanel1.Controls.Add(Me.btnCounsel)
        Me.VistaPanel1.Controls.Add(Me.btnPay)
        Me.VistaPanel1.Controls.Add(Me.btnSubjectReg)
        Me.VistaPanel1.Controls.Add(Me.btnAttend)
        Me.VistaPanel1.Controls.Add(Me.btnMemberDel)
        Me.VistaPanel1.Controls.Add(Me.btnMemberEnd)
        Me.VistaPanel1.Controls.Add(Me.btmMemberModify)
        Me.VistaPanel1.Controls.Add(Me.btnMemberReg)
        Me.VistaPanel1.Size = New System.Drawing.Size(1053, 30)
        Me.VistaPanel1.TabIndex = 0
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnExcel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnClose, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnMemberReg, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btmMemberModify, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnMemberEnd, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnMemberDel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnAttend, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnSubjectReg, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPay, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnCounsel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPhoto, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnSms, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPoint, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnAttriCheckAdd, 0)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(719, 0)
        Me.btnClose.TabIndex = 10
        '
        'pnlContents
        '
        Me.pnlContents.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlContents.Controls.Add(Me.Splitter2)
        Me.pnlContents.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlContents.Location = New System.Drawing.Point(0, 30)
        Me.pnlContents.Padding = New System.Windows.Forms.Padding(8, 8, 0, 8)
        Me.pnlContents.Size = New System.Drawing.Size(216, 514)
        Me.pnlContents.TabIndex = 1
        Me.pnlContents.Controls.SetChildIndex(Me.pnlSearch, 0)
        Me.pnlContents.Controls.SetChildIndex(Me.Splitter2, 0)
        Me.pnlContents.Controls.SetChildIndex(Me.lvList, 0)
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(928, 32)
        Me.btnExcel.TabIndex = 11
        Me.btnExcel.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(928, 32)
        Me.btnPrint.TabIndex = 12
        Me.btnPrint.Visible = False
        '
        'btnRefresh
        '
        Me.btnRefresh.TabIndex = 0
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(1709, 32)
        '
        'pnlMenuOutLine
        '
        Me.pnlMenuOutLine.Size = New System.Drawing.Size(1055, 30)
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(216, 30)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(8, 514)
        Me.Splitter1.TabIndex = 2
        Me.Splitter1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UcMemberInfoDetail1)
        Me.Panel1.Controls.Add(Me.UcMemberInfoBase1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(224, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 8, 8, 8)
        Me.Panel1.Size = New System.Drawing.Size(831, 514)
        Me.Panel1.TabIndex = 3
        '
        'UcMemberInfoDetail1
        '
        Me.UcMemberInfoDetail1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UcMemberInfoDetail1.fnGetMemberIdx = 0
        Me.UcMemberInfoDetail1.Location = New System.Drawing.Point(0, 232)
        Me.UcMemberInfoDetail1.Name = "UcMemberInfoDetail1"
        Me.UcMemberInfoDetail1.Size = New System.Drawing.Size(823, 274)
        Me.UcMemberInfoDetail1.TabIndex = 1
        Me.UcMemberInfoDetail1.Tag = "680, 305"
        '
        'UcMemberInfoBase1
        '
        Me.UcMemberInfoBase1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UcMemberInfoBase1.fnGetMemberIdx = 0
        Me.UcMemberInfoBase1.Location = New System.Drawing.Point(0, 8)
        Me.UcMemberInfoBase1.Name = "UcMemberInfoBase1"
        Me.UcMemberInfoBase1.Size = New System.Drawing.Size(823, 216)
        Me.UcMemberInfoBase1.TabIndex = 0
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
        'txtSearchKeyword
        '
        Me.txtSearchKeyword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSearchKeyword.fnSetEnterToTabTF = False
        Me.txtSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtSearchKeyword.InputAutoComma = False
        Me.txtSearchKeyword.InputDecimalPoint = False
        Me.txtSearchKeyword.InputMinus = False
        Me.txtSearchKeyword.InputNumber = False
        Me.txtSearchKeyword.InputPlus = False
        Me.txtSearchKeyword.InputRequire = False
        Me.txtSearchKeyword.Location = New System.Drawing.Point(16, 112)
        Me.txtSearchKeyword.MaxLength = 30
        Me.txtSearchKeyword.Name = "txtSearchKeyword"
        Me.txtSearchKeyword.SetBackColorChange = True
        Me.txtSearchKeyword.Size = New System.Drawing.Size(137, 21)
        Me.txtSearchKeyword.TabIndex = 5
        Me.txtSearchKeyword.TextDefault = ""
        '
        'cboMemberStatusDiv
        '
        Me.cboMemberStatusDiv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMemberStatusDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatusDiv.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboMemberStatusDiv.FormattingEnabled = True
        Me.cboMemberStatusDiv.Location = New System.Drawing.Point(16, 16)
        Me.cboMemberStatusDiv.Name = "cboMemberStatusDiv"
        Me.cboMemberStatusDiv.Size = New System.Drawing.Size(137, 21)
        Me.cboMemberStatusDiv.TabIndex = 0
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(8, 184)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(208, 8)
        Me.Splitter2.TabIndex = 2
        Me.Splitter2.TabStop = False
        '
        'cboSubject
        '
        Me.cboSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboSubject.FormattingEnabled = True
        Me.cboSubject.Location = New System.Drawing.Point(16, 48)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.Size = New System.Drawing.Size(176, 21)
        Me.cboSubject.TabIndex = 2
        '
        'cboTeacher
        '
        Me.cboTeacher.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacher.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboTeacher.FormattingEnabled = True
        Me.cboTeacher.Location = New System.Drawing.Point(16, 80)
        Me.cboTeacher.Name = "cboTeacher"
        Me.cboTeacher.Size = New System.Drawing.Size(176, 21)
        Me.cboTeacher.TabIndex = 3
        '
        'btnMemberReg
        '
        Me.btnMemberReg.ButtonStyle = 1
        Me.btnMemberReg.ButtonText = "학생등록"
        Me.btnMemberReg.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMemberReg.Location = New System.Drawing.Point(59, 0)
        Me.btnMemberReg.Name = "btnMemberReg"
        Me.btnMemberReg.Size = New System.Drawing.Size(60, 30)
        Me.btnMemberReg.TabIndex = 1
        '
        'btmMemberModify
        '
        Me.btmMemberModify.ButtonStyle = 1
        Me.btmMemberModify.ButtonText = "수정"
        Me.btmMemberModify.Location = New System.Drawing.Point(119, 0)
        Me.btmMemberModify.Name = "btmMemberModify"
        Me.btmMemberModify.Size = New System.Drawing.Size(60, 30)
        Me.btmMemberModify.TabIndex = 2
        '
        'btnMemberEnd
        '
        Me.btnMemberEnd.ButtonStyle = 1
        Me.btnMemberEnd.ButtonText = "졸업"
        Me.btnMemberEnd.Location = New System.Drawing.Point(179, 0)
        Me.btnMemberEnd.Name = "btnMemberEnd"
        Me.btnMemberEnd.Size = New System.Drawing.Size(60, 30)
        Me.btnMemberEnd.TabIndex = 4
        '
        'btnMemberDel
        '
        Me.btnMemberDel.ButtonStyle = 1
        Me.btnMemberDel.ButtonText = "삭제"
        Me.btnMemberDel.Location = New System.Drawing.Point(239, 0)
        Me.btnMemberDel.Name = "btnMemberDel"
        Me.btnMemberDel.Size = New System.Drawing.Size(60, 30)
        Me.btnMemberDel.TabIndex = 5
        '
        'btnAttend
        '
        Me.btnAttend.ButtonStyle = 2
        Me.btnAttend.ButtonText = "출석체크"
        Me.btnAttend.Location = New System.Drawing.Point(419, 0)
        Me.btnAttend.Name = "btnAttend"
        Me.btnAttend.Size = New System.Drawing.Size(60, 30)
        Me.btnAttend.TabIndex = 7
        '
        'btnSubjectReg
        '
        Me.btnSubjectReg.ButtonStyle = 2
        Me.btnSubjectReg.ButtonText = "수업등록"
        Me.btnSubjectReg.Location = New System.Drawing.Point(359, 0)
        Me.btnSubjectReg.Name = "btnSubjectReg"
        Me.btnSubjectReg.Size = New System.Drawing.Size(60, 30)
        Me.btnSubjectReg.TabIndex = 6
        '
        'btnCounsel
        '
        Me.btnCounsel.ButtonStyle = 2
        Me.btnCounsel.ButtonText = "상담등록"
        Me.btnCounsel.Location = New System.Drawing.Point(479, 0)
        Me.btnCounsel.Name = "btnCounsel"
        Me.btnCounsel.Size = New System.Drawing.Size(60, 30)
        Me.btnCounsel.TabIndex = 8
        '
        'btnSms
        '
        Me.btnSms.ButtonStyle = 3
        Me.btnSms.ButtonText = "SMS"
        Me.btnSms.Location = New System.Drawing.Point(599, 0)
        Me.btnSms.Name = "btnSms"
        Me.btnSms.Size = New System.Drawing.Size(60, 30)
        Me.btnSms.TabIndex = 9
        '
        'btnPhoto
        '
        Me.btnPhoto.ButtonStyle = 4
        Me.btnPhoto.ButtonText = "사진변경"
        Me.btnPhoto.Location = New System.Drawing.Point(659, 0)
        Me.btnPhoto.Name = "btnPhoto"
        Me.btnPhoto.Size = New System.Drawing.Size(60, 30)
        Me.btnPhoto.TabIndex = 3
        '
        'btnPoint
        '
        Me.btnPoint.ButtonStyle = 2
        Me.btnPoint.ButtonText = "포인트"
        Me.btnPoint.Location = New System.Drawing.Point(539, 0)
        Me.btnPoint.Name = "btnPoint"
        Me.btnPoint.Size = New System.Drawing.Size(60, 30)
        Me.btnPoint.TabIndex = 68
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "별칭"
        Me.ColumnHeader3.Width = 0
        '
        'chkListOlny
        '
        Me.chkListOlny.BackColor = System.Drawing.Color.Transparent
        Me.chkListOlny.Location = New System.Drawing.Point(16, 144)
        Me.chkListOlny.Name = "chkListOlny"
        Me.chkListOlny.Size = New System.Drawing.Size(104, 24)
        Me.chkListOlny.TabIndex = 47
        Me.chkListOlny.Text = "리스트내 검색"
        Me.ToolTip1.SetToolTip(Me.chkListOlny, "선택된 다음셀부터 검색합니다.")
        Me.chkListOlny.UseVisualStyleBackColor = False
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "등급"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemTop, Me.ToolStripMenuItem1, Me.btnMnuSelectAll, Me.btnMnuSelectUnAll, Me.btnMnuSelectReverse, Me.ToolStripMenuItem2, Me.btnMnuColumnSchoolId, Me.btnMnuColumnName, Me.btnMnuColumnNickName, Me.btnMnuColumnGrade})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(182, 192)
        '
        'MenuItemTop
        '
        Me.MenuItemTop.Name = "MenuItemTop"
        Me.MenuItemTop.Size = New System.Drawing.Size(181, 22)
        Me.MenuItemTop.Text = "전체: 0건, 선택: 0건"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(178, 6)
        '
        'btnMnuSelectAll
        '
        Me.btnMnuSelectAll.Name = "btnMnuSelectAll"
        Me.btnMnuSelectAll.Size = New System.Drawing.Size(181, 22)
        Me.btnMnuSelectAll.Text = "전체 선택"
        '
        'btnMnuSelectUnAll
        '
        Me.btnMnuSelectUnAll.Name = "btnMnuSelectUnAll"
        Me.btnMnuSelectUnAll.Size = New System.Drawing.Size(181, 22)
        Me.btnMnuSelectUnAll.Text = "전체 해제"
        '
        'btnMnuSelectReverse
        '
        Me.btnMnuSelectReverse.Name = "btnMnuSelectReverse"
        Me.btnMnuSelectReverse.Size = New System.Drawing.Size(181, 22)
        Me.btnMnuSelectReverse.Text = "선택 반전"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(178, 6)
        '
        'btnMnuColumnSchoolId
        '
        Me.btnMnuColumnSchoolId.Checked = True
        Me.btnMnuColumnSchoolId.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btnMnuColumnSchoolId.Name = "btnMnuColumnSchoolId"
        Me.btnMnuColumnSchoolId.Size = New System.Drawing.Size(181, 22)
        Me.btnMnuColumnSchoolId.Text = "학번"
        Me.btnMnuColumnSchoolId.Visible = False
        '
        'btnMnuColumnName
        '
        Me.btnMnuColumnName.Checked = True
        Me.btnMnuColumnName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btnMnuColumnName.Name = "btnMnuColumnName"
        Me.btnMnuColumnName.Size = New System.Drawing.Size(181, 22)
        Me.btnMnuColumnName.Text = "이름"
        '
        'btnMnuColumnNickName
        '
        Me.btnMnuColumnNickName.Name = "btnMnuColumnNickName"
        Me.btnMnuColumnNickName.Size = New System.Drawing.Size(181, 22)
        Me.btnMnuColumnNickName.Text = "별칭"
        '
        'btnMnuColumnGrade
        '
        Me.btnMnuColumnGrade.Name = "btnMnuColumnGrade"
        Me.btnMnuColumnGrade.Size = New System.Drawing.Size(181, 22)
        Me.btnMnuColumnGrade.Text = "등급"
        '
        'btnSearchPanelOpenClose
        '
        Me.btnSearchPanelOpenClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchPanelOpenClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchPanelOpenClose.BackgroundImage = CType(resources.GetObject("btnSearchPanelOpenClose.BackgroundImage"), System.Drawing.Image)
        Me.btnSearchPanelOpenClose.ButtonEnabled = True
        Me.btnSearchPanelOpenClose.ButtonType = 19
        Me.btnSearchPanelOpenClose.ButtonType2 = 19
        Me.btnSearchPanelOpenClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearchPanelOpenClose.Location = New System.Drawing.Point(152, 16)
        Me.btnSearchPanelOpenClose.Name = "btnSearchPanelOpenClose"
        Me.btnSearchPanelOpenClose.Size = New System.Drawing.Size(40, 21)
        Me.btnSearchPanelOpenClose.TabIndex = 1
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.ButtonEnabled = True
        Me.btnSearch.ButtonType = 0
        Me.btnSearch.ButtonType2 = 0
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Location = New System.Drawing.Point(152, 112)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnSearch.TabIndex = 6
        '
        'btnAttriCheckAdd
        '
        Me.btnAttriCheckAdd.ButtonStyle = 2
        Me.btnAttriCheckAdd.ButtonText = "적성검사"
        Me.btnAttriCheckAdd.Location = New System.Drawing.Point(928, 0)
        Me.btnAttriCheckAdd.Name = "btnAttriCheckAdd"
        Me.btnAttriCheckAdd.Size = New System.Drawing.Size(60, 30)
        Me.btnAttriCheckAdd.TabIndex = 70
        Me.btnAttriCheckAdd.Visible = False
        '
        'btnPay
        '
        Me.btnPay.ButtonStyle = 2
        Me.btnPay.ButtonText = "수납"
        Me.btnPay.Location = New System.Drawing.Point(299, 0)
        Me.btnPay.Name = "btnPay"
        Me.btnPay.Size = New System.Drawing.Size(60, 30)
        Me.btnPay.TabIndex = 6
        '
        'imgMemberStatus
        '
        Me.imgMemberStatus.ImageStream = CType(resources.GetObject("imgMemberStatus.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMemberStatus.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMemberStatus.Images.SetKeyName(0, "person 1-18.png")
        Me.imgMemberStatus.Images.SetKeyName(1, "person 2-18.png")
        Me.imgMemberStatus.Images.SetKeyName(2, "person 3-18.png")
        Me.imgMemberStatus.Images.SetKeyName(3, "person 4-18.png")
        Me.imgMemberStatus.Images.SetKeyName(4, "woman 1-18.png")
        Me.imgMemberStatus.Images.SetKeyName(5, "woman 2-18.png")
        Me.imgMemberStatus.Images.SetKeyName(6, "woman 3-18.png")
        Me.imgMemberStatus.Images.SetKeyName(7, "woman 4-18.png")
        '
        'imgMemberStatus1
        '
        Me.imgMemberStatus1.ImageStream = CType(resources.GetObject("imgMemberStatus1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMemberStatus1.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMemberStatus1.Images.SetKeyName(0, "user _남자.png")
        Me.imgMemberStatus1.Images.SetKeyName(1, "user_delete _ 퇴원.png")
        Me.imgMemberStatus1.Images.SetKeyName(2, "user_comment _ 미등록.png")
        Me.imgMemberStatus1.Images.SetKeyName(3, "person 4-18.png")
        Me.imgMemberStatus1.Images.SetKeyName(4, "user_red _여자.png")
        Me.imgMemberStatus1.Images.SetKeyName(5, "user_red delete _퇴원.png")
        Me.imgMemberStatus1.Images.SetKeyName(6, "user_red comment _ 미등록.png")
        Me.imgMemberStatus1.Images.SetKeyName(7, "woman 4-18.png")
        '
        'frmMemberInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1055, 566)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Splitter1)
        Me.Name = "frmMemberInfo"
        Me.Text = "학생 종합 정보"
        Me.Controls.SetChildIndex(Me.pnlMenuOutLine, 0)
        Me.Controls.SetChildIndex(Me.pnlContents, 0)
        Me.Controls.SetChildIndex(Me.Splitter1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.pnlMenuOutLine.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UcMemberInfoBase1 As ucMemberInfoBase
    Friend WithEvents UcMemberInfoDetail1 As ucMemberInfoDetail
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents cboSubject As System.Windows.Forms.ComboBox
    Friend WithEvents cboMemberStatusDiv As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearchPanelOpenClose As NControlLibrary3.NControlMiniButton
    Friend WithEvents txtSearchKeyword As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents btnSearch As NControlLibrary3.NControlMiniButton
    Friend WithEvents btnMemberDel As ucMiniButton
    Friend WithEvents btnMemberEnd As ucMiniButton
    Friend WithEvents btmMemberModify As ucMiniButton
    Friend WithEvents btnMemberReg As ucMiniButton
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents btnPhoto As ucMiniButton
    Friend WithEvents btnSms As ucMiniButton
    Friend WithEvents btnCounsel As ucMiniButton
    Friend WithEvents btnSubjectReg As ucMiniButton
    Friend WithEvents btnAttend As ucMiniButton
    Friend WithEvents btnPoint As ucMiniButton
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkListOlny As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItemTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnMnuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuSelectUnAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuSelectReverse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnMnuColumnSchoolId As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuColumnName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuColumnNickName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuColumnGrade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAttriCheckAdd As ucMiniButton
    Friend WithEvents btnPay As ucMiniButton
    Friend WithEvents imgMemberStatus As System.Windows.Forms.ImageList
    Friend WithEvents imgMemberStatus1 As System.Windows.Forms.ImageList

End Class
