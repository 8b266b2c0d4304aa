<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberStatusForClassDetail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberStatusForClassDetail))
        Me.dtpRegDate = New NControlLibrary3.NControlDateTermPicker()
        Me.chkRegDate = New System.Windows.Forms.CheckBox()
        Me.cboGrade = New System.Windows.Forms.ComboBox()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.cboTeacher = New System.Windows.Forms.ComboBox()
        Me.pn = New System.Windows.Forms.Panel()
        Me.lvMember = New NControlLibrary3.VistaControls.VistaList()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.lvSubject = New NControlLibrary3.VistaControls.VistaList()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cboMemberSubjectStatus = New System.Windows.Forms.ComboBox()
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pn.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.Size = New System.Drawing.Size(24, 24)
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
        Me.pnlSearch.Controls.Add(Me.dtpRegDate)
        Me.pnlSearch.Controls.Add(Me.chkRegDate)
        Me.pnlSearch.Controls.Add(Me.cboMemberSubjectStatus)
        Me.pnlSearch.Controls.Add(Me.cboGrade)
        Me.pnlSearch.Controls.Add(Me.cboClass)
        Me.pnlSearch.Controls.Add(Me.cboTeacher)
        '
        'pnlContents
        '
        Me.pnlContents.Controls.Add(Me.pn)
        Me.pnlContents.Controls.SetChildIndex(Me.lvList, 0)
        Me.pnlContents.Controls.SetChildIndex(Me.pnlSearch, 0)
        Me.pnlContents.Controls.SetChildIndex(Me.pn, 0)
        '
        'dtpRegDate
        '
        Me.dtpRegDate.BackColor = System.Drawing.Color.Transparent
        Me.dtpRegDate.Enabled = False
        Me.dtpRegDate.fnSetCustomFormat = "yyyy-MM-dd"
        Me.dtpRegDate.fnSetCustomFormatUseTF = False
        Me.dtpRegDate.fnSetEnterToTabTF = False
        Me.dtpRegDate.Location = New System.Drawing.Point(600, 16)
        Me.dtpRegDate.Name = "dtpRegDate"
        Me.dtpRegDate.SetCalendarEnentEnabled = True
        Me.dtpRegDate.SetMaxTerm = 12
        Me.dtpRegDate.SetPreNextTerm = NControlLibrary3.NControlDateTermPicker.PreNextTermDiv.Month
        Me.dtpRegDate.SetViewDefaultTerm = True
        Me.dtpRegDate.SetViewTermEnabled = True
        Me.dtpRegDate.Size = New System.Drawing.Size(256, 21)
        Me.dtpRegDate.TabIndex = 15
        '
        'chkRegDate
        '
        Me.chkRegDate.BackColor = System.Drawing.Color.Transparent
        Me.chkRegDate.Location = New System.Drawing.Point(528, 16)
        Me.chkRegDate.Name = "chkRegDate"
        Me.chkRegDate.Size = New System.Drawing.Size(72, 24)
        Me.chkRegDate.TabIndex = 14
        Me.chkRegDate.Text = "수강기간"
        Me.chkRegDate.UseVisualStyleBackColor = False
        '
        'cboGrade
        '
        Me.cboGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrade.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboGrade.Location = New System.Drawing.Point(272, 16)
        Me.cboGrade.Name = "cboGrade"
        Me.cboGrade.Size = New System.Drawing.Size(120, 21)
        Me.cboGrade.TabIndex = 13
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(144, 16)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(120, 21)
        Me.cboClass.TabIndex = 12
        '
        'cboTeacher
        '
        Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacher.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboTeacher.FormattingEnabled = True
        Me.cboTeacher.Location = New System.Drawing.Point(16, 16)
        Me.cboTeacher.Name = "cboTeacher"
        Me.cboTeacher.Size = New System.Drawing.Size(120, 21)
        Me.cboTeacher.TabIndex = 11
        '
        'pn
        '
        Me.pn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pn.BackColor = System.Drawing.Color.Transparent
        Me.pn.Controls.Add(Me.lvMember)
        Me.pn.Controls.Add(Me.Splitter1)
        Me.pn.Controls.Add(Me.lvSubject)
        Me.pn.Location = New System.Drawing.Point(0, 64)
        Me.pn.Name = "pn"
        Me.pn.Size = New System.Drawing.Size(976, 416)
        Me.pn.TabIndex = 5
        '
        'lvMember
        '
        Me.lvMember.AllowColumnReorder = True
        Me.lvMember.AutoSizeColumn = False
        Me.lvMember.AutoSort = True
        Me.lvMember.AutoSortEndUpdate = True
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.lvMember.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMember.fnSetColumnSizeSaveTF = True
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.Location = New System.Drawing.Point(216, 0)
        Me.lvMember.MultiSelect = False
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(760, 416)
        Me.lvMember.SmallImageList = Me.imgList
        Me.lvMember.TabIndex = 58
        Me.lvMember.UseCompatibleStateImageBehavior = False
        Me.lvMember.vcCurrentIndex = -1
        Me.lvMember.vcCurrentListItemKey = ""
        Me.lvMember.vcSelectedIndex = -1
        Me.lvMember.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "학번"
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "이름"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "재원"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "별칭"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "등급"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "원생 전화번호"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "부모 전화번호"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "수업"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "진행"
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "등록일자"
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "종료일자"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(208, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(8, 416)
        Me.Splitter1.TabIndex = 59
        Me.Splitter1.TabStop = False
        '
        'lvSubject
        '
        Me.lvSubject.AllowColumnReorder = True
        Me.lvSubject.AutoSizeColumn = False
        Me.lvSubject.AutoSort = True
        Me.lvSubject.AutoSortEndUpdate = True
        Me.lvSubject.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvSubject.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvSubject.fnSetColumnSizeSaveTF = True
        Me.lvSubject.FullRowSelect = True
        Me.lvSubject.GridLines = True
        Me.lvSubject.HideSelection = False
        Me.lvSubject.Location = New System.Drawing.Point(0, 0)
        Me.lvSubject.MultiSelect = False
        Me.lvSubject.Name = "lvSubject"
        Me.lvSubject.Size = New System.Drawing.Size(208, 416)
        Me.lvSubject.SmallImageList = Me.imgList
        Me.lvSubject.TabIndex = 57
        Me.lvSubject.UseCompatibleStateImageBehavior = False
        Me.lvSubject.vcCurrentIndex = -1
        Me.lvSubject.vcCurrentListItemKey = ""
        Me.lvSubject.vcSelectedIndex = -1
        Me.lvSubject.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "수업명"
        Me.ColumnHeader1.Width = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = ""
        Me.ColumnHeader2.Width = 50
        '
        'cboMemberSubjectStatus
        '
        Me.cboMemberSubjectStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberSubjectStatus.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboMemberSubjectStatus.Location = New System.Drawing.Point(400, 16)
        Me.cboMemberSubjectStatus.Name = "cboMemberSubjectStatus"
        Me.cboMemberSubjectStatus.Size = New System.Drawing.Size(120, 21)
        Me.cboMemberSubjectStatus.TabIndex = 13
        '
        'frmMemberStatusForClassDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Name = "frmMemberStatusForClassDetail"
        Me.Text = "수업별 인원현황"
        Me.pnlSearch.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.pn.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtpRegDate As NControlLibrary3.NControlDateTermPicker
    Friend WithEvents chkRegDate As System.Windows.Forms.CheckBox
    Friend WithEvents cboGrade As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents cboTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents pn As System.Windows.Forms.Panel
    Friend WithEvents lvSubject As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMember As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents cboMemberSubjectStatus As System.Windows.Forms.ComboBox
End Class
