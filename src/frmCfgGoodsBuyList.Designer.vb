<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCfgGoodsBuyList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCfgGoodsBuyList))
        Me.cboPayedTF = New System.Windows.Forms.ComboBox()
        Me.cboMothod = New System.Windows.Forms.ComboBox()
        Me.btnSearch = New NControlLibrary3.NControlMiniButton()
        Me.dtpDate = New NControlLibrary3.NControlDateTermPicker()
        Me.btnModify = New RaldeLin.ucMiniButton()
        Me.btnReg = New RaldeLin.ucMiniButton()
        Me.btnCancel = New RaldeLin.ucMiniButton()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnPaper = New RaldeLin.ucMiniButton()
        Me.btnPay = New RaldeLin.ucMiniButton()
        Me.btnDeliverInfo = New RaldeLin.ucMiniButton()
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pnlMenuOutLine.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.CheckBoxes = False
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lvList.SmallImageList = Me.imgIcon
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
        Me.pnlSearch.Controls.Add(Me.cboPayedTF)
        Me.pnlSearch.Controls.Add(Me.cboMothod)
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        Me.pnlSearch.Controls.Add(Me.dtpDate)
        Me.pnlSearch.TabIndex = 0
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnDeliverInfo)
        Me.VistaPanel1.Controls.Add(Me.btnPaper)
        Me.VistaPanel1.Controls.Add(Me.btnPay)
        Me.VistaPanel1.Controls.Add(Me.btnModify)
        Me.VistaPanel1.Controls.Add(Me.btnReg)
        Me.VistaPanel1.Controls.Add(Me.btnCancel)
        Me.VistaPanel1.TabIndex = 0
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnClose, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnExcel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnReg, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnModify, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPay, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPaper, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnDeliverInfo, 0)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(419, 0)
        Me.btnClose.TabIndex = 4
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(299, 0)
        Me.btnExcel.TabIndex = 6
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(359, 0)
        Me.btnPrint.TabIndex = 3
        '
        'btnRefresh
        '
        Me.btnRefresh.TabIndex = 0
        '
        'cboPayedTF
        '
        Me.cboPayedTF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayedTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboPayedTF.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboPayedTF.FormattingEnabled = True
        Me.cboPayedTF.Location = New System.Drawing.Point(280, 18)
        Me.cboPayedTF.Name = "cboPayedTF"
        Me.cboPayedTF.Size = New System.Drawing.Size(96, 21)
        Me.cboPayedTF.TabIndex = 1
        '
        'cboMothod
        '
        Me.cboMothod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMothod.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboMothod.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboMothod.FormattingEnabled = True
        Me.cboMothod.Location = New System.Drawing.Point(384, 18)
        Me.cboMothod.Name = "cboMothod"
        Me.cboMothod.Size = New System.Drawing.Size(137, 21)
        Me.cboMothod.TabIndex = 2
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.ButtonEnabled = True
        Me.btnSearch.ButtonType = 0
        Me.btnSearch.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.type1
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Location = New System.Drawing.Point(520, 18)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnSearch.TabIndex = 3
        '
        'dtpDate
        '
        Me.dtpDate.BackColor = System.Drawing.Color.Transparent
        Me.dtpDate.fnSetCustomFormat = "yyyy년 MM월"
        Me.dtpDate.fnSetCustomFormatUseTF = False
        Me.dtpDate.fnSetEnterToTabTF = False
        Me.dtpDate.Location = New System.Drawing.Point(16, 18)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.SetCalendarEnentEnabled = True
        Me.dtpDate.SetMaxTerm = 12
        Me.dtpDate.SetPreNextTerm = NControlLibrary3.NControlDateTermPicker.PreNextTermDiv.OneMonth
        Me.dtpDate.SetViewDefaultTerm = True
        Me.dtpDate.SetViewTermEnabled = True
        Me.dtpDate.Size = New System.Drawing.Size(252, 21)
        Me.dtpDate.TabIndex = 0
        '
        'btnModify
        '
        Me.btnModify.ButtonStyle = 1
        Me.btnModify.ButtonText = "수정"
        Me.btnModify.Location = New System.Drawing.Point(792, 0)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(60, 30)
        Me.btnModify.TabIndex = 2
        Me.btnModify.Visible = False
        '
        'btnReg
        '
        Me.btnReg.ButtonStyle = 1
        Me.btnReg.ButtonText = "구매신청"
        Me.btnReg.Location = New System.Drawing.Point(59, 0)
        Me.btnReg.Name = "btnReg"
        Me.btnReg.Size = New System.Drawing.Size(60, 30)
        Me.btnReg.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.ButtonStyle = 1
        Me.btnCancel.ButtonText = "취소"
        Me.btnCancel.Location = New System.Drawing.Point(856, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(60, 30)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "신청일"
        Me.ColumnHeader1.Width = 140
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "상태"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "구매 상품"
        Me.ColumnHeader3.Width = 230
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "총 금액"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "발송일"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 120
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "배송정보"
        Me.ColumnHeader6.Width = 120
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "입금여부"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "결제방법"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 100
        '
        'btnPaper
        '
        Me.btnPaper.ButtonStyle = 2
        Me.btnPaper.ButtonText = "전표조회"
        Me.btnPaper.Location = New System.Drawing.Point(179, 0)
        Me.btnPaper.Name = "btnPaper"
        Me.btnPaper.Size = New System.Drawing.Size(60, 30)
        Me.btnPaper.TabIndex = 70
        '
        'btnPay
        '
        Me.btnPay.ButtonStyle = 2
        Me.btnPay.ButtonText = "결제"
        Me.btnPay.Location = New System.Drawing.Point(119, 0)
        Me.btnPay.Name = "btnPay"
        Me.btnPay.Size = New System.Drawing.Size(60, 30)
        Me.btnPay.TabIndex = 69
        '
        'btnDeliverInfo
        '
        Me.btnDeliverInfo.ButtonStyle = 3
        Me.btnDeliverInfo.ButtonText = "배송조회"
        Me.btnDeliverInfo.Location = New System.Drawing.Point(239, 0)
        Me.btnDeliverInfo.Name = "btnDeliverInfo"
        Me.btnDeliverInfo.Size = New System.Drawing.Size(60, 30)
        Me.btnDeliverInfo.TabIndex = 70
        '
        'imgIcon
        '
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcon.Images.SetKeyName(0, "note1.gif")
        Me.imgIcon.Images.SetKeyName(1, "charge2.gif")
        Me.imgIcon.Images.SetKeyName(2, "sms_disable.gif")
        '
        'frmCfgGoodsBuyList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Name = "frmCfgGoodsBuyList"
        Me.Text = "부가장비 구매 내역"
        Me.pnlSearch.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.pnlMenuOutLine.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboPayedTF As System.Windows.Forms.ComboBox
    Friend WithEvents cboMothod As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearch As NControlLibrary3.NControlMiniButton
    Friend WithEvents dtpDate As NControlLibrary3.NControlDateTermPicker
    Friend WithEvents btnModify As RaldeLin.ucMiniButton
    Friend WithEvents btnReg As RaldeLin.ucMiniButton
    Friend WithEvents btnCancel As RaldeLin.ucMiniButton
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDeliverInfo As RaldeLin.ucMiniButton
    Friend WithEvents btnPaper As RaldeLin.ucMiniButton
    Friend WithEvents btnPay As RaldeLin.ucMiniButton
    Friend WithEvents imgIcon As System.Windows.Forms.ImageList
End Class
