<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberList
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
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberList))
        Me.btnAttend = New RaldeLin.ucMiniButton()
        Me.btnSms = New RaldeLin.ucMiniButton()
        Me.cboGrade = New System.Windows.Forms.ComboBox()
        Me.cboTeacher = New System.Windows.Forms.ComboBox()
        Me.cboSubject = New System.Windows.Forms.ComboBox()
        Me.cboMemberStatusDiv = New System.Windows.Forms.ComboBox()
        Me.txtSearchKeyword = New NControlLibrary3.VistaControls.VistaBox()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btmMemberModify = New RaldeLin.ucMiniButton()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cboSubjectStatus = New System.Windows.Forms.ComboBox()
        Me.cboClassRoom = New System.Windows.Forms.ComboBox()
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cboSchoolDiv = New System.Windows.Forms.ComboBox()
        Me.cboSchoolGrade = New System.Windows.Forms.ComboBox()
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnPay = New RaldeLin.ucMiniButton()
        Me.btnSearch = New NControlLibrary3.NControlMiniButton()
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cboSubject_chk = New CheckComboBox.CheckedComboBox()
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pnlMenuOutLine.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader11, Me.ColumnHeader9, Me.ColumnHeader12, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader13, Me.ColumnHeader10, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader17, Me.ColumnHeader16})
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
        Me.pnlSearch.Controls.Add(Me.txtSearchKeyword)
        Me.pnlSearch.Controls.Add(Me.cboSubject_chk)
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        Me.pnlSearch.Controls.Add(Me.cboClassRoom)
        Me.pnlSearch.Controls.Add(Me.cboSchoolGrade)
        Me.pnlSearch.Controls.Add(Me.cboSchoolDiv)
        Me.pnlSearch.Controls.Add(Me.cboGrade)
        Me.pnlSearch.Controls.Add(Me.cboMemberStatusDiv)
        Me.pnlSearch.Controls.Add(Me.cboTeacher)
        Me.pnlSearch.Controls.Add(Me.cboSubject)
        Me.pnlSearch.TabIndex = 1
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnPay)
        Me.VistaPanel1.Controls.Add(Me.btmMemberModify)
        Me.VistaPanel1.Controls.Add(Me.btnSms)
        Me.VistaPanel1.Controls.Add(Me.cboSubjectStatus)
        Me.VistaPanel1.Controls.Add(Me.btnAttend)
        Me.VistaPanel1.TabIndex = 0
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnExcel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnClose, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnAttend, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.cboSubjectStatus, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnSms, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btmMemberModify, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPay, 0)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(359, 0)
        Me.btnClose.TabIndex = 4
        '
        'pnlContents
        '
        Me.pnlContents.TabIndex = 1
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(299, 0)
        Me.btnExcel.TabIndex = 6
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(239, 0)
        Me.btnPrint.TabIndex = 3
        '
        'btnRefresh
        '
        Me.btnRefresh.TabIndex = 0
        '
        'btnErrorReports
        '
        Me.btnErrorReports.TabIndex = 7
        '
        'btnAttend
        '
        Me.btnAttend.ButtonStyle = RaldeLin.ucMiniButton.ButtonStyleType.BlueButton
        Me.btnAttend.ButtonText = "출석체크"
        Me.btnAttend.Location = New System.Drawing.Point(848, 0)
        Me.btnAttend.Name = "btnAttend"
        Me.btnAttend.Size = New System.Drawing.Size(60, 30)
        Me.btnAttend.TabIndex = 5
        Me.btnAttend.Visible = False
        '
        'btnSms
        '
        Me.btnSms.ButtonStyle = RaldeLin.ucMiniButton.ButtonStyleType.ViolteButton
        Me.btnSms.ButtonText = "SMS"
        Me.btnSms.Location = New System.Drawing.Point(179, 0)
        Me.btnSms.Name = "btnSms"
        Me.btnSms.Size = New System.Drawing.Size(60, 30)
        Me.btnSms.TabIndex = 2
        '
        'cboGrade
        '
        Me.cboGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrade.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboGrade.FormattingEnabled = True
        Me.cboGrade.Location = New System.Drawing.Point(464, 16)
        Me.cboGrade.Name = "cboGrade"
        Me.cboGrade.Size = New System.Drawing.Size(96, 21)
        Me.cboGrade.TabIndex = 4
        '
        'cboTeacher
        '
        Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacher.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboTeacher.FormattingEnabled = True
        Me.cboTeacher.Location = New System.Drawing.Point(248, 16)
        Me.cboTeacher.Name = "cboTeacher"
        Me.cboTeacher.Size = New System.Drawing.Size(104, 21)
        Me.cboTeacher.TabIndex = 2
        '
        'cboSubject
        '
        Me.cboSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboSubject.FormattingEnabled = True
        Me.cboSubject.Location = New System.Drawing.Point(96, 40)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.Size = New System.Drawing.Size(144, 21)
        Me.cboSubject.TabIndex = 1
        Me.cboSubject.Visible = False
        '
        'cboMemberStatusDiv
        '
        Me.cboMemberStatusDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatusDiv.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboMemberStatusDiv.FormattingEnabled = True
        Me.cboMemberStatusDiv.Location = New System.Drawing.Point(16, 16)
        Me.cboMemberStatusDiv.Name = "cboMemberStatusDiv"
        Me.cboMemberStatusDiv.Size = New System.Drawing.Size(72, 21)
        Me.cboMemberStatusDiv.TabIndex = 0
        '
        'txtSearchKeyword
        '
        Me.txtSearchKeyword.fnSetEnterToTabTF = False
        Me.txtSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtSearchKeyword.InputAutoComma = False
        Me.txtSearchKeyword.InputDecimalPoint = False
        Me.txtSearchKeyword.InputMinus = False
        Me.txtSearchKeyword.InputNumber = False
        Me.txtSearchKeyword.InputPlus = False
        Me.txtSearchKeyword.InputRequire = False
        Me.txtSearchKeyword.Location = New System.Drawing.Point(768, 16)
        Me.txtSearchKeyword.MaxLength = 30
        Me.txtSearchKeyword.Name = "txtSearchKeyword"
        Me.txtSearchKeyword.SetBackColorChange = True
        Me.txtSearchKeyword.Size = New System.Drawing.Size(137, 21)
        Me.txtSearchKeyword.TabIndex = 5
        Me.txtSearchKeyword.TextDefault = ""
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
        Me.ColumnHeader2.Width = 70
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "학생휴대폰"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 90
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "학부모휴대폰"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 90
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "학부모명"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "학교"
        Me.ColumnHeader6.Width = 120
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "별칭"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 70
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "수업명"
        Me.ColumnHeader10.Width = 120
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "선생님"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "강의실"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btmMemberModify
        '
        Me.btmMemberModify.ButtonStyle = RaldeLin.ucMiniButton.ButtonStyleType.BlackButton
        Me.btmMemberModify.ButtonText = "수정"
        Me.btmMemberModify.Location = New System.Drawing.Point(59, 0)
        Me.btmMemberModify.Name = "btmMemberModify"
        Me.btmMemberModify.Size = New System.Drawing.Size(60, 30)
        Me.btmMemberModify.TabIndex = 1
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "상태"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboSubjectStatus
        '
        Me.cboSubjectStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubjectStatus.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboSubjectStatus.FormattingEnabled = True
        Me.cboSubjectStatus.Location = New System.Drawing.Point(688, 16)
        Me.cboSubjectStatus.Name = "cboSubjectStatus"
        Me.cboSubjectStatus.Size = New System.Drawing.Size(112, 21)
        Me.cboSubjectStatus.TabIndex = 3
        Me.cboSubjectStatus.Visible = False
        '
        'cboClassRoom
        '
        Me.cboClassRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClassRoom.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboClassRoom.FormattingEnabled = True
        Me.cboClassRoom.Location = New System.Drawing.Point(360, 16)
        Me.cboClassRoom.Name = "cboClassRoom"
        Me.cboClassRoom.Size = New System.Drawing.Size(96, 21)
        Me.cboClassRoom.TabIndex = 3
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "등급"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 70
        '
        'cboSchoolDiv
        '
        Me.cboSchoolDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSchoolDiv.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboSchoolDiv.FormattingEnabled = True
        Me.cboSchoolDiv.Location = New System.Drawing.Point(568, 16)
        Me.cboSchoolDiv.Name = "cboSchoolDiv"
        Me.cboSchoolDiv.Size = New System.Drawing.Size(104, 21)
        Me.cboSchoolDiv.TabIndex = 4
        '
        'cboSchoolGrade
        '
        Me.cboSchoolGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSchoolGrade.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboSchoolGrade.FormattingEnabled = True
        Me.cboSchoolGrade.Location = New System.Drawing.Point(680, 16)
        Me.cboSchoolGrade.Name = "cboSchoolGrade"
        Me.cboSchoolGrade.Size = New System.Drawing.Size(80, 21)
        Me.cboSchoolGrade.TabIndex = 4
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "학년반"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 90
        '
        'btnPay
        '
        Me.btnPay.ButtonStyle = RaldeLin.ucMiniButton.ButtonStyleType.BlackButton
        Me.btnPay.ButtonText = "기간연장"
        Me.btnPay.Location = New System.Drawing.Point(119, 0)
        Me.btnPay.Name = "btnPay"
        Me.btnPay.Size = New System.Drawing.Size(60, 30)
        Me.btnPay.TabIndex = 1
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.ButtonEnabled = True
        Me.btnSearch.ButtonType = NControlLibrary3.NControlMiniButton.ButonType.SearchButton
        Me.btnSearch.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.ButtonTypeNone
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Location = New System.Drawing.Point(904, 16)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnSearch.TabIndex = 6
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "다음납부일"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader14.Width = 80
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "생일"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "주소"
        Me.ColumnHeader17.Width = 80
        '
        'cboSubject_chk
        '
        Me.cboSubject_chk.CheckOnClick = True
        Me.cboSubject_chk.DisplayMember = "name"
        Me.cboSubject_chk.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboSubject_chk.DropDownHeight = 1
        Me.cboSubject_chk.FormattingEnabled = True
        Me.cboSubject_chk.IntegralHeight = False
        Me.cboSubject_chk.Location = New System.Drawing.Point(96, 16)
        Me.cboSubject_chk.Name = "cboSubject_chk"
        Me.cboSubject_chk.Size = New System.Drawing.Size(144, 22)
        Me.cboSubject_chk.TabIndex = 8
        Me.cboSubject_chk.Text = "수업을 선택하세요."
        Me.cboSubject_chk.ValueSeparator = ", "
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "메모"
        Me.ColumnHeader16.Width = 200
        '
        'frmMemberList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Name = "frmMemberList"
        Me.Text = "학생 명부"
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.pnlMenuOutLine.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSms As RaldeLin.ucMiniButton
    Friend WithEvents btnAttend As RaldeLin.ucMiniButton
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend txtSearchKeyword As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents btnSearch As NControlLibrary3.NControlMiniButton
    Friend WithEvents cboGrade As System.Windows.Forms.ComboBox
    Friend WithEvents cboMemberStatusDiv As System.Windows.Forms.ComboBox
    Friend WithEvents cboTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents cboSubject As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btmMemberModify As RaldeLin.ucMiniButton
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboSubjectStatus As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboClassRoom As System.Windows.Forms.ComboBox
    Friend WithEvents cboSchoolGrade As System.Windows.Forms.ComboBox
    Friend WithEvents cboSchoolDiv As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnPay As RaldeLin.ucMiniButton
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader

    Private WithEvents cboSubject_chk As CheckComboBox.CheckedComboBox
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader

End Class
