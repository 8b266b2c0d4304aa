<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberPaydayList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberPaydayList))
        Me.txtSearchKeyword = New NControlLibrary3.VistaControls.VistaBox
        Me.btnSearch = New NControlLibrary3.NControlMiniButton
        Me.cboMemberStatusDiv = New System.Windows.Forms.ComboBox
        Me.cboTeacher = New System.Windows.Forms.ComboBox
        Me.cboSubject = New System.Windows.Forms.ComboBox
        Me.cboPayday = New System.Windows.Forms.ComboBox
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.btmMemberModify = New RaldeLin.ucMiniButton
        Me.btnSms = New RaldeLin.ucMiniButton
        Me.btnSubjectPayment = New RaldeLin.ucMiniButton
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.cboClass = New System.Windows.Forms.ComboBox
        Me.btnMemberEnd = New RaldeLin.ucMiniButton
        Me.cboGrade = New System.Windows.Forms.ComboBox
        Me.cboSubjectStatus = New System.Windows.Forms.ComboBox
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pnlMenuOutLine.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader8, Me.ColumnHeader3, Me.ColumnHeader9, Me.ColumnHeader11, Me.ColumnHeader7, Me.ColumnHeader5, Me.ColumnHeader6})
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
        Me.pnlSearch.Controls.Add(Me.cboSubjectStatus)
        Me.pnlSearch.Controls.Add(Me.txtSearchKeyword)
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        Me.pnlSearch.Controls.Add(Me.cboPayday)
        Me.pnlSearch.Controls.Add(Me.cboClass)
        Me.pnlSearch.Controls.Add(Me.cboTeacher)
        Me.pnlSearch.Controls.Add(Me.cboSubject)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.cboGrade)
        Me.VistaPanel1.Controls.Add(Me.btnMemberEnd)
        Me.VistaPanel1.Controls.Add(Me.cboMemberStatusDiv)
        Me.VistaPanel1.Controls.Add(Me.btnSubjectPayment)
        Me.VistaPanel1.Controls.Add(Me.btmMemberModify)
        Me.VistaPanel1.Controls.Add(Me.btnSms)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnExcel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnClose, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnSms, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btmMemberModify, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnSubjectPayment, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.cboMemberStatusDiv, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnMemberEnd, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.cboGrade, 0)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(419, 0)
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(359, 0)
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(299, 0)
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
        Me.txtSearchKeyword.Location = New System.Drawing.Point(696, 18)
        Me.txtSearchKeyword.MaxLength = 30
        Me.txtSearchKeyword.Name = "txtSearchKeyword"
        Me.txtSearchKeyword.SetBackColorChange = True
        Me.txtSearchKeyword.Size = New System.Drawing.Size(137, 21)
        Me.txtSearchKeyword.TabIndex = 10
        Me.txtSearchKeyword.TextDefault = ""
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.ButtonEnabled = True
        Me.btnSearch.ButtonType = CType(0, NControlLibrary3.NControlMiniButton.ButonType)
        Me.btnSearch.ButtonType2 = CType(0, NControlLibrary3.NControlMiniButton.ButonTypeText)
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Location = New System.Drawing.Point(832, 18)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnSearch.TabIndex = 11
        '
        'cboMemberStatusDiv
        '
        Me.cboMemberStatusDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatusDiv.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboMemberStatusDiv.FormattingEnabled = True
        Me.cboMemberStatusDiv.Location = New System.Drawing.Point(696, 8)
        Me.cboMemberStatusDiv.Name = "cboMemberStatusDiv"
        Me.cboMemberStatusDiv.Size = New System.Drawing.Size(136, 21)
        Me.cboMemberStatusDiv.TabIndex = 6
        Me.cboMemberStatusDiv.Visible = False
        '
        'cboTeacher
        '
        Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacher.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboTeacher.FormattingEnabled = True
        Me.cboTeacher.Location = New System.Drawing.Point(320, 18)
        Me.cboTeacher.Name = "cboTeacher"
        Me.cboTeacher.Size = New System.Drawing.Size(120, 21)
        Me.cboTeacher.TabIndex = 8
        '
        'cboSubject
        '
        Me.cboSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboSubject.FormattingEnabled = True
        Me.cboSubject.Location = New System.Drawing.Point(136, 18)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.Size = New System.Drawing.Size(176, 21)
        Me.cboSubject.TabIndex = 7
        '
        'cboPayday
        '
        Me.cboPayday.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayday.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboPayday.FormattingEnabled = True
        Me.cboPayday.Location = New System.Drawing.Point(576, 18)
        Me.cboPayday.Name = "cboPayday"
        Me.cboPayday.Size = New System.Drawing.Size(112, 21)
        Me.cboPayday.TabIndex = 9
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
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "별칭"
        Me.ColumnHeader4.Width = 90
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "학부모명"
        Me.ColumnHeader7.Width = 90
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "수업명"
        Me.ColumnHeader8.Width = 180
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "다음납부일"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 110
        '
        'btmMemberModify
        '
        Me.btmMemberModify.ButtonStyle = RaldeLin.ucMiniButton.ButtonStyles.btnEdit
        Me.btmMemberModify.ButtonText = "수정"
        Me.btmMemberModify.Location = New System.Drawing.Point(59, 0)
        Me.btmMemberModify.Name = "btmMemberModify"
        Me.btmMemberModify.Size = New System.Drawing.Size(60, 30)
        Me.btmMemberModify.TabIndex = 70
        '
        'btnSms
        '
        Me.btnSms.ButtonStyle = RaldeLin.ucMiniButton.ButtonStyles.btnSend
        Me.btnSms.ButtonText = "SMS"
        Me.btnSms.Location = New System.Drawing.Point(239, 0)
        Me.btnSms.Name = "btnSms"
        Me.btnSms.Size = New System.Drawing.Size(60, 30)
        Me.btnSms.TabIndex = 71
        '
        'btnSubjectPayment
        '
        Me.btnSubjectPayment.ButtonStyle = RaldeLin.ucMiniButton.ButtonStyles.btnGear
        Me.btnSubjectPayment.ButtonText = "기간연장"
        Me.btnSubjectPayment.Location = New System.Drawing.Point(179, 0)
        Me.btnSubjectPayment.Name = "btnSubjectPayment"
        Me.btnSubjectPayment.Size = New System.Drawing.Size(60, 30)
        Me.btnSubjectPayment.TabIndex = 70
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "수강료"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 70
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "선생님"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 70
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "강의실"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 70
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(448, 18)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(120, 21)
        Me.cboClass.TabIndex = 8
        '
        'btnMemberEnd
        '
        Me.btnMemberEnd.ButtonStyle = RaldeLin.ucMiniButton.ButtonStyles.btnEdit
        Me.btnMemberEnd.ButtonText = "졸업"
        Me.btnMemberEnd.Location = New System.Drawing.Point(119, 0)
        Me.btnMemberEnd.Name = "btnMemberEnd"
        Me.btnMemberEnd.Size = New System.Drawing.Size(60, 30)
        Me.btnMemberEnd.TabIndex = 72
        '
        'cboGrade
        '
        Me.cboGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrade.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboGrade.FormattingEnabled = True
        Me.cboGrade.Location = New System.Drawing.Point(664, 16)
        Me.cboGrade.Name = "cboGrade"
        Me.cboGrade.Size = New System.Drawing.Size(112, 21)
        Me.cboGrade.TabIndex = 73
        Me.cboGrade.Visible = False
        '
        'cboSubjectStatus
        '
        Me.cboSubjectStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubjectStatus.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboSubjectStatus.FormattingEnabled = True
        Me.cboSubjectStatus.Location = New System.Drawing.Point(16, 18)
        Me.cboSubjectStatus.Name = "cboSubjectStatus"
        Me.cboSubjectStatus.Size = New System.Drawing.Size(112, 21)
        Me.cboSubjectStatus.TabIndex = 74
        '
        'frmMemberPaydayList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Name = "frmMemberPaydayList"
        Me.Text = "납부일별 수강생"
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.pnlMenuOutLine.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend txtSearchKeyword As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents btnSearch As NControlLibrary3.NControlMiniButton
    Friend WithEvents cboMemberStatusDiv As System.Windows.Forms.ComboBox
    Friend WithEvents cboTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents cboSubject As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayday As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btmMemberModify As RaldeLin.ucMiniButton
    Friend WithEvents btnSms As RaldeLin.ucMiniButton
    Friend WithEvents btnSubjectPayment As RaldeLin.ucMiniButton
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents btnMemberEnd As RaldeLin.ucMiniButton
    Friend WithEvents cboGrade As System.Windows.Forms.ComboBox
    Friend WithEvents cboSubjectStatus As System.Windows.Forms.ComboBox
End Class
