<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCfgSmsChargeList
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
    '코드 편집기를 사용해서는 안됩니다.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCfgSmsChargeList))
        Me.dtpDate = New NControlLibrary3.NControlDateTermPicker()
        Me.cboMothod = New System.Windows.Forms.ComboBox()
        Me.btnSearch = New NControlLibrary3.NControlMiniButton()
        Me.cboPayedTF = New System.Windows.Forms.ComboBox()
        Me.cboChargeTF = New System.Windows.Forms.ComboBox()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.btnReg = New RaldeLin.ucMiniButton()
        Me.btnChargeCancel = New RaldeLin.ucMiniButton()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.btnModify = New RaldeLin.ucMiniButton()
        Me.btnPay = New RaldeLin.ucMiniButton()
        Me.btnPaper = New RaldeLin.ucMiniButton()
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pnlMenuOutLine.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.CheckBoxes = False
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader5, Me.ColumnHeader3, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lvList.SmallImageList = Me.imgIcon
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
        Me.pnlSearch.Controls.Add(Me.cboChargeTF)
        Me.pnlSearch.Controls.Add(Me.cboPayedTF)
        Me.pnlSearch.Controls.Add(Me.cboMothod)
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        Me.pnlSearch.Controls.Add(Me.dtpDate)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnModify)
        Me.VistaPanel1.Controls.Add(Me.btnReg)
        Me.VistaPanel1.Controls.Add(Me.btnPaper)
        Me.VistaPanel1.Controls.Add(Me.btnPay)
        Me.VistaPanel1.Controls.Add(Me.btnChargeCancel)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnClose, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnChargeCancel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPay, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPaper, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnExcel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnReg, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnModify, 0)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(359, 0)
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(239, 0)
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(299, 0)
        '
        'dtpDate
        '
        Me.dtpDate.BackColor = System.Drawing.Color.Transparent
        Me.dtpDate.fnSetCustomFormat = "yyyy년 MM월"
        Me.dtpDate.fnSetCustomFormatUseTF = False
        Me.dtpDate.fnSetEnterToTabTF = False
        Me.dtpDate.Location = New System.Drawing.Point(16, 16)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.SetCalendarEnentEnabled = True
        Me.dtpDate.SetMaxTerm = 12
        Me.dtpDate.SetPreNextTerm = NControlLibrary3.NControlDateTermPicker.PreNextTermDiv.Month12
        Me.dtpDate.SetViewDefaultTerm = True
        Me.dtpDate.SetViewTermEnabled = True
        Me.dtpDate.Size = New System.Drawing.Size(252, 21)
        Me.dtpDate.TabIndex = 26
        '
        'cboMothod
        '
        Me.cboMothod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMothod.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboMothod.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboMothod.FormattingEnabled = True
        Me.cboMothod.Location = New System.Drawing.Point(488, 16)
        Me.cboMothod.Name = "cboMothod"
        Me.cboMothod.Size = New System.Drawing.Size(137, 21)
        Me.cboMothod.TabIndex = 57
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.ButtonEnabled = True
        Me.btnSearch.ButtonType = NControlLibrary3.NControlMiniButton.ButonType.Search
        Me.btnSearch.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.신규
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Location = New System.Drawing.Point(624, 16)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnSearch.TabIndex = 56
        '
        'cboPayedTF
        '
        Me.cboPayedTF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayedTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboPayedTF.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboPayedTF.FormattingEnabled = True
        Me.cboPayedTF.Location = New System.Drawing.Point(280, 16)
        Me.cboPayedTF.Name = "cboPayedTF"
        Me.cboPayedTF.Size = New System.Drawing.Size(96, 21)
        Me.cboPayedTF.TabIndex = 57
        '
        'cboChargeTF
        '
        Me.cboChargeTF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChargeTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboChargeTF.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboChargeTF.FormattingEnabled = True
        Me.cboChargeTF.Location = New System.Drawing.Point(384, 16)
        Me.cboChargeTF.Name = "cboChargeTF"
        Me.cboChargeTF.Size = New System.Drawing.Size(96, 21)
        Me.cboChargeTF.TabIndex = 57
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
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "금액"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "결제방법"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 100
        '
        'btnReg
        '
        Me.btnReg.ButtonStyle = 1
        Me.btnReg.ButtonText = "충전신청"
        Me.btnReg.Location = New System.Drawing.Point(59, 0)
        Me.btnReg.Name = "btnReg"
        Me.btnReg.Size = New System.Drawing.Size(60, 30)
        Me.btnReg.TabIndex = 68
        '
        'btnChargeCancel
        '
        Me.btnChargeCancel.ButtonStyle = 1
        Me.btnChargeCancel.ButtonText = "취소"
        Me.btnChargeCancel.Location = New System.Drawing.Point(776, 0)
        Me.btnChargeCancel.Name = "btnChargeCancel"
        Me.btnChargeCancel.Size = New System.Drawing.Size(60, 30)
        Me.btnChargeCancel.TabIndex = 68
        Me.btnChargeCancel.Visible = False
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "충전일자"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 120
        '
        'btnModify
        '
        Me.btnModify.ButtonStyle = 1
        Me.btnModify.ButtonText = "수정"
        Me.btnModify.Location = New System.Drawing.Point(848, 0)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(60, 30)
        Me.btnModify.TabIndex = 68
        Me.btnModify.Visible = False
        '
        'btnPay
        '
        Me.btnPay.ButtonStyle = 2
        Me.btnPay.ButtonText = "결제"
        Me.btnPay.Location = New System.Drawing.Point(119, 0)
        Me.btnPay.Name = "btnPay"
        Me.btnPay.Size = New System.Drawing.Size(60, 30)
        Me.btnPay.TabIndex = 68
        '
        'btnPaper
        '
        Me.btnPaper.ButtonStyle = 2
        Me.btnPaper.ButtonText = "전표조회"
        Me.btnPaper.Location = New System.Drawing.Point(179, 0)
        Me.btnPaper.Name = "btnPaper"
        Me.btnPaper.Size = New System.Drawing.Size(60, 30)
        Me.btnPaper.TabIndex = 68
        '
        'imgIcon
        '
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcon.Images.SetKeyName(0, "note1.gif")
        Me.imgIcon.Images.SetKeyName(1, "charge2.gif")
        Me.imgIcon.Images.SetKeyName(2, "sms_disable.gif")
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "충전SMS"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 100
        '
        'frmCfgSmsChargeList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Name = "frmCfgSmsChargeList"
        Me.Text = "SMS 충전 내역"
        Me.pnlSearch.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.pnlMenuOutLine.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtpDate As NControlLibrary3.NControlDateTermPicker
    Friend WithEvents cboMothod As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearch As NControlLibrary3.NControlMiniButton
    Friend WithEvents cboChargeTF As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayedTF As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnReg As RaldeLin.ucMiniButton
    Friend WithEvents btnChargeCancel As RaldeLin.ucMiniButton
    Friend WithEvents btnModify As RaldeLin.ucMiniButton
    Friend WithEvents btnPaper As RaldeLin.ucMiniButton
    Friend WithEvents btnPay As RaldeLin.ucMiniButton
    Friend WithEvents imgIcon As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
End Class
