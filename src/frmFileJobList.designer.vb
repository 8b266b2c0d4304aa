<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFileJobList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFileJobList))
        Me.txtSearchKeyword = New NControlLibrary3.VistaControls.VistaBox
        Me.btnSearch = New NControlLibrary3.NControlMiniButton
        Me.cboJobDiv = New System.Windows.Forms.ComboBox
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.dtpDate = New NControlLibrary3.NControlDateTermPicker
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.TabIndex = 2
        '
        'lvList
        '
        Me.lvList.CheckBoxes = False
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lvList.SmallImageList = Me.imgList
        Me.lvList.TabIndex = 1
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
        Me.pnlSearch.Controls.Add(Me.dtpDate)
        Me.pnlSearch.Controls.Add(Me.txtSearchKeyword)
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        Me.pnlSearch.Controls.Add(Me.cboJobDiv)
        Me.pnlSearch.TabIndex = 0
        '
        'VistaPanel1
        '
        Me.VistaPanel1.TabIndex = 0
        '
        'pnlContents
        '
        Me.pnlContents.TabIndex = 1
        '
        'btnExcel
        '
        Me.btnExcel.TabIndex = 3
        '
        'btnPrint
        '
        Me.btnPrint.TabIndex = 1
        '
        'btnRefresh
        '
        Me.btnRefresh.TabIndex = 0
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
        Me.txtSearchKeyword.Location = New System.Drawing.Point(464, 18)
        Me.txtSearchKeyword.MaxLength = 30
        Me.txtSearchKeyword.Name = "txtSearchKeyword"
        Me.txtSearchKeyword.SetBackColorChange = True
        Me.txtSearchKeyword.Size = New System.Drawing.Size(137, 21)
        Me.txtSearchKeyword.TabIndex = 2
        Me.txtSearchKeyword.TextDefault = ""
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.ButtonEnabled = True
        Me.btnSearch.ButtonType = NControlLibrary3.NControlMiniButton.ButtonStyle.아이콘버튼
        Me.btnSearch.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.조회
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Location = New System.Drawing.Point(600, 18)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnSearch.TabIndex = 3
        '
        'cboJobDiv
        '
        Me.cboJobDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJobDiv.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboJobDiv.FormattingEnabled = True
        Me.cboJobDiv.Location = New System.Drawing.Point(280, 18)
        Me.cboJobDiv.Name = "cboJobDiv"
        Me.cboJobDiv.Size = New System.Drawing.Size(176, 21)
        Me.cboJobDiv.TabIndex = 1
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "작업일시"
        Me.ColumnHeader1.Width = 140
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "폼이름"
        Me.ColumnHeader2.Width = 180
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "작업구분"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 70
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "작업메모"
        Me.ColumnHeader4.Width = 280
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "기타메모"
        Me.ColumnHeader5.Width = 280
        '
        'dtpDate
        '
        Me.dtpDate.BackColor = System.Drawing.Color.Transparent
        Me.dtpDate.fnSetCustomFormat = "yyyy-MM-dd"
        Me.dtpDate.fnSetCustomFormatUseTF = False
        Me.dtpDate.fnSetEnterToTabTF = False
        Me.dtpDate.Location = New System.Drawing.Point(16, 18)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.SetCalendarEnentEnabled = False
        Me.dtpDate.SetMaxTerm = 12
        Me.dtpDate.SetPreNextTerm = NControlLibrary3.NControlDateTermPicker.PreNextTermDiv.월간
        Me.dtpDate.SetViewDefaultTerm = False
        Me.dtpDate.SetViewTermEnabled = True
        Me.dtpDate.Size = New System.Drawing.Size(252, 21)
        Me.dtpDate.TabIndex = 0
        '
        'frmFileJobList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Name = "frmFileJobList"
        Me.Text = "작업내역"
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtSearchKeyword As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents btnSearch As NControlLibrary3.NControlMiniButton
    Friend WithEvents cboJobDiv As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents dtpDate As NControlLibrary3.NControlDateTermPicker
End Class
