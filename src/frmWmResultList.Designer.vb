<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWmResultList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWmResultList))
        Me.cboWmTestDiv = New System.Windows.Forms.ComboBox()
        Me.dtpDate = New NControlLibrary3.NControlDateTermPicker()
        Me.txtKeyword = New NControlLibrary3.VistaControls.VistaBox()
        Me.btnKeywordSearch = New NControlLibrary3.NControlMiniButton()
        Me.btnWmTestModify = New RaldeLin.ucMiniButton()
        Me.btnWmTestResult = New RaldeLin.ucMiniButton()
        Me.btnWmTestRestart = New RaldeLin.ucMiniButton()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pnlMenuOutLine.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.CheckBoxes = False
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lvList.SmallImageList = Me.imgList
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
        Me.pnlSearch.Controls.Add(Me.cboWmTestDiv)
        Me.pnlSearch.Controls.Add(Me.dtpDate)
        Me.pnlSearch.Controls.Add(Me.txtKeyword)
        Me.pnlSearch.Controls.Add(Me.btnKeywordSearch)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnWmTestModify)
        Me.VistaPanel1.Controls.Add(Me.btnWmTestResult)
        Me.VistaPanel1.Controls.Add(Me.btnWmTestRestart)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnClose, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnExcel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnWmTestRestart, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnWmTestResult, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnWmTestModify, 0)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(359, 0)
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(299, 0)
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(239, 0)
        '
        'cboWmTestDiv
        '
        Me.cboWmTestDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWmTestDiv.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboWmTestDiv.Location = New System.Drawing.Point(280, 16)
        Me.cboWmTestDiv.Name = "cboWmTestDiv"
        Me.cboWmTestDiv.Size = New System.Drawing.Size(200, 21)
        Me.cboWmTestDiv.TabIndex = 23
        '
        'dtpDate
        '
        Me.dtpDate.BackColor = System.Drawing.Color.Transparent
        Me.dtpDate.fnSetCustomFormat = "yyyy년 MM월"
        Me.dtpDate.fnSetCustomFormatUseTF = False
        Me.dtpDate.fnSetEnterToTabTF = False
        Me.dtpDate.Location = New System.Drawing.Point(16, 16)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.SetCalendarEnentEnabled = False
        Me.dtpDate.SetMaxTerm = 12
        Me.dtpDate.SetPreNextTerm = NControlLibrary3.NControlDateTermPicker.PreNextTermDiv.Month
        Me.dtpDate.SetViewDefaultTerm = False
        Me.dtpDate.SetViewTermEnabled = True
        Me.dtpDate.Size = New System.Drawing.Size(252, 21)
        Me.dtpDate.TabIndex = 20
        '
        'txtKeyword
        '
        Me.txtKeyword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKeyword.fnSetEnterToTabTF = False
        Me.txtKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtKeyword.InputAutoComma = False
        Me.txtKeyword.InputDecimalPoint = False
        Me.txtKeyword.InputMinus = False
        Me.txtKeyword.InputNumber = False
        Me.txtKeyword.InputPlus = False
        Me.txtKeyword.InputRequire = False
        Me.txtKeyword.Location = New System.Drawing.Point(488, 16)
        Me.txtKeyword.MaxLength = 20
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.SetBackColorChange = True
        Me.txtKeyword.Size = New System.Drawing.Size(129, 21)
        Me.txtKeyword.TabIndex = 21
        Me.txtKeyword.TextDefault = ""
        '
        'btnKeywordSearch
        '
        Me.btnKeywordSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnKeywordSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnKeywordSearch.BackgroundImage = CType(resources.GetObject("btnKeywordSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnKeywordSearch.ButtonEnabled = True
        Me.btnKeywordSearch.ButtonType = NControlLibrary3.NControlMiniButton.ButonType.Search_1
        Me.btnKeywordSearch.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.SearchNormal
        Me.btnKeywordSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnKeywordSearch.Location = New System.Drawing.Point(616, 16)
        Me.btnKeywordSearch.Name = "btnKeywordSearch"
        Me.btnKeywordSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnKeywordSearch.TabIndex = 22
        '
        'btnWmTestModify
        '
        Me.btnWmTestModify.ButtonStyle = 1
        Me.btnWmTestModify.ButtonText = "수정"
        Me.btnWmTestModify.Location = New System.Drawing.Point(59, 0)
        Me.btnWmTestModify.Name = "btnWmTestModify"
        Me.btnWmTestModify.Size = New System.Drawing.Size(60, 30)
        Me.btnWmTestModify.TabIndex = 72
        '
        'btnWmTestResult
        '
        Me.btnWmTestResult.ButtonStyle = 2
        Me.btnWmTestResult.ButtonText = "검사결과"
        Me.btnWmTestResult.Location = New System.Drawing.Point(179, 0)
        Me.btnWmTestResult.Name = "btnWmTestResult"
        Me.btnWmTestResult.Size = New System.Drawing.Size(60, 30)
        Me.btnWmTestResult.TabIndex = 71
        '
        'btnWmTestRestart
        '
        Me.btnWmTestRestart.ButtonStyle = 2
        Me.btnWmTestRestart.ButtonText = "재검사"
        Me.btnWmTestRestart.Location = New System.Drawing.Point(119, 0)
        Me.btnWmTestRestart.Name = "btnWmTestRestart"
        Me.btnWmTestRestart.Size = New System.Drawing.Size(60, 30)
        Me.btnWmTestRestart.TabIndex = 70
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
        Me.ColumnHeader3.Text = "검사제목"
        Me.ColumnHeader3.Width = 200
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "완료"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "검사시작"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 90
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "검사완료"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 90
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "메모"
        Me.ColumnHeader7.Width = 300
        '
        'frmWmResultList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Name = "frmWmResultList"
        Me.Text = "와이즈멘토 검사관리"
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.pnlMenuOutLine.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboWmTestDiv As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDate As NControlLibrary3.NControlDateTermPicker
    Friend txtKeyword As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents btnKeywordSearch As NControlLibrary3.NControlMiniButton
    Friend WithEvents btnWmTestModify As RaldeLin.ucMiniButton
    Friend WithEvents btnWmTestResult As RaldeLin.ucMiniButton
    Friend WithEvents btnWmTestRestart As RaldeLin.ucMiniButton
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader

End Class
