<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUncollectStatusMember
    Inherits RaldeLin.frm1MdiChildeParent

    'Form은 Dispose를 재정의하여 구성요소 목록을 정리합니다.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUncollectStatusMember))
        Me.cboLevel = New System.Windows.Forms.ComboBox
        Me.cboClass = New System.Windows.Forms.ComboBox
        Me.cboTeacher = New System.Windows.Forms.ComboBox
        Me.cboMemberDiv = New System.Windows.Forms.ComboBox
        Me.lvMember = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.btnMemberPayment = New RaldeLin.ucMiniButton
        Me.btnSmsSend = New RaldeLin.ucMiniButton
        Me.btnMemberEnd = New RaldeLin.ucMiniButton
        Me.btnUncollectMemoModify = New RaldeLin.ucMiniButton
        Me.btnUncollectDetail = New RaldeLin.ucMiniButton
        Me.btnPrintUncollect = New RaldeLin.ucMiniButton
        Me.cboSchoolDiv = New System.Windows.Forms.ComboBox
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pnlMenuOutLine.SuspendLayout()
        Me.SuspendLayout()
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
        Me.pnlSearch.Controls.Add(Me.cboSchoolDiv)
        Me.pnlSearch.Controls.Add(Me.cboLevel)
        Me.pnlSearch.Controls.Add(Me.cboClass)
        Me.pnlSearch.Controls.Add(Me.cboTeacher)
        Me.pnlSearch.Controls.Add(Me.cboMemberDiv)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnPrintUncollect)
        Me.VistaPanel1.Controls.Add(Me.btnUncollectDetail)
        Me.VistaPanel1.Controls.Add(Me.btnMemberPayment)
        Me.VistaPanel1.Controls.Add(Me.btnMemberEnd)
        Me.VistaPanel1.Controls.Add(Me.btnUncollectMemoModify)
        Me.VistaPanel1.Controls.Add(Me.btnSmsSend)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnClose, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnExcel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnSmsSend, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnUncollectMemoModify, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnMemberEnd, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnMemberPayment, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnUncollectDetail, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrintUncollect, 0)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(539, 0)
        Me.btnClose.TabIndex = 8
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(359, 0)
        Me.btnExcel.TabIndex = 6
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(479, 0)
        Me.btnPrint.TabIndex = 7
        '
        'btnRefresh
        '
        Me.btnRefresh.TabIndex = 0
        '
        'cboLevel
        '
        Me.cboLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLevel.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboLevel.FormattingEnabled = True
        Me.cboLevel.Location = New System.Drawing.Point(400, 16)
        Me.cboLevel.Name = "cboLevel"
        Me.cboLevel.Size = New System.Drawing.Size(120, 21)
        Me.cboLevel.TabIndex = 4
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(272, 16)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(120, 21)
        Me.cboClass.TabIndex = 3
        '
        'cboTeacher
        '
        Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacher.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboTeacher.FormattingEnabled = True
        Me.cboTeacher.Location = New System.Drawing.Point(144, 16)
        Me.cboTeacher.Name = "cboTeacher"
        Me.cboTeacher.Size = New System.Drawing.Size(120, 21)
        Me.cboTeacher.TabIndex = 2
        '
        'cboMemberDiv
        '
        Me.cboMemberDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberDiv.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboMemberDiv.FormattingEnabled = True
        Me.cboMemberDiv.Location = New System.Drawing.Point(16, 16)
        Me.cboMemberDiv.Name = "cboMemberDiv"
        Me.cboMemberDiv.Size = New System.Drawing.Size(120, 21)
        Me.cboMemberDiv.TabIndex = 0
        '
        'lvMember
        '
        Me.lvMember.AllowColumnReorder = True
        Me.lvMember.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMember.AutoSizeColumn = False
        Me.lvMember.AutoSort = True
        Me.lvMember.AutoSortEndUpdate = True
        Me.lvMember.CheckBoxes = True
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader4, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader19, Me.ColumnHeader5})
        Me.lvMember.fnSetColumnSizeSaveTF = True
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.Location = New System.Drawing.Point(8, 104)
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(976, 432)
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
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "상태"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "전화번호"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 100
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "학부모"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "수업"
        Me.ColumnHeader6.Width = 150
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "선생님"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "미납 내역"
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "미납금액"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "납부일자"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 100
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "연체"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "납부예정일"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader19.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "미납 메모"
        Me.ColumnHeader5.Width = 150
        '
        'btnMemberPayment
        '
        Me.btnMemberPayment.ButtonStyle = 2
        Me.btnMemberPayment.ButtonText = "수납"
        Me.btnMemberPayment.Location = New System.Drawing.Point(179, 0)
        Me.btnMemberPayment.Name = "btnMemberPayment"
        Me.btnMemberPayment.Size = New System.Drawing.Size(60, 30)
        Me.btnMemberPayment.TabIndex = 3
        '
        'btnSmsSend
        '
        Me.btnSmsSend.ButtonStyle = 3
        Me.btnSmsSend.ButtonText = "SMS"
        Me.btnSmsSend.Location = New System.Drawing.Point(299, 0)
        Me.btnSmsSend.Name = "btnSmsSend"
        Me.btnSmsSend.Size = New System.Drawing.Size(60, 30)
        Me.btnSmsSend.TabIndex = 5
        '
        'btnMemberEnd
        '
        Me.btnMemberEnd.ButtonStyle = 1
        Me.btnMemberEnd.ButtonText = "퇴원"
        Me.btnMemberEnd.Location = New System.Drawing.Point(119, 0)
        Me.btnMemberEnd.Name = "btnMemberEnd"
        Me.btnMemberEnd.Size = New System.Drawing.Size(60, 30)
        Me.btnMemberEnd.TabIndex = 2
        '
        'btnUncollectMemoModify
        '
        Me.btnUncollectMemoModify.ButtonStyle = 2
        Me.btnUncollectMemoModify.ButtonText = "미납메모"
        Me.btnUncollectMemoModify.Location = New System.Drawing.Point(239, 0)
        Me.btnUncollectMemoModify.Name = "btnUncollectMemoModify"
        Me.btnUncollectMemoModify.Size = New System.Drawing.Size(60, 30)
        Me.btnUncollectMemoModify.TabIndex = 4
        '
        'btnUncollectDetail
        '
        Me.btnUncollectDetail.ButtonStyle = 1
        Me.btnUncollectDetail.ButtonText = "미납내역"
        Me.btnUncollectDetail.Location = New System.Drawing.Point(59, 0)
        Me.btnUncollectDetail.Name = "btnUncollectDetail"
        Me.btnUncollectDetail.Size = New System.Drawing.Size(60, 30)
        Me.btnUncollectDetail.TabIndex = 1
        '
        'btnPrintUncollect
        '
        Me.btnPrintUncollect.ButtonStyle = 4
        Me.btnPrintUncollect.ButtonText = "통지서"
        Me.btnPrintUncollect.Location = New System.Drawing.Point(419, 0)
        Me.btnPrintUncollect.Name = "btnPrintUncollect"
        Me.btnPrintUncollect.Size = New System.Drawing.Size(60, 30)
        Me.btnPrintUncollect.TabIndex = 10
        '
        'cboSchoolDiv
        '
        Me.cboSchoolDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSchoolDiv.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboSchoolDiv.FormattingEnabled = True
        Me.cboSchoolDiv.Location = New System.Drawing.Point(528, 16)
        Me.cboSchoolDiv.Name = "cboSchoolDiv"
        Me.cboSchoolDiv.Size = New System.Drawing.Size(120, 21)
        Me.cboSchoolDiv.TabIndex = 5
        '
        'frmUncollectStatusMember
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Controls.Add(Me.lvMember)
        Me.Name = "frmUncollectStatusMember"
        Me.Text = "원생별 미납 현황"
        Me.Controls.SetChildIndex(Me.pnlMenuOutLine, 0)
        Me.Controls.SetChildIndex(Me.pnlContents, 0)
        Me.Controls.SetChildIndex(Me.lvMember, 0)
        Me.pnlSearch.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.pnlMenuOutLine.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboLevel As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents cboTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents cboMemberDiv As System.Windows.Forms.ComboBox
    Friend WithEvents lvMember As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnUncollectDetail As ucMiniButton
    Friend WithEvents btnMemberPayment As ucMiniButton
    Friend WithEvents btnSmsSend As ucMiniButton
    Friend WithEvents btnMemberEnd As ucMiniButton
    Friend WithEvents btnUncollectMemoModify As ucMiniButton
    Friend WithEvents btnPrintUncollect As ucMiniButton
    Friend WithEvents cboSchoolDiv As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
End Class
