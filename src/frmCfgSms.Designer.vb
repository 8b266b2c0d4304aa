<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCfgSms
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCfgSms))
        Me.btnModify = New RaldeLin.ucMiniButton()
        Me.btnUseT = New RaldeLin.ucMiniButton()
        Me.btnUseF = New RaldeLin.ucMiniButton()
        Me.btnSearch = New NControlLibrary3.NControlMiniButton()
        Me.cboUse = New System.Windows.Forms.ComboBox()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnfrmAutoSmsHolidaySendConfig = New RaldeLin.ucMiniButton()
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pnlMenuOutLine.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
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
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        Me.pnlSearch.Controls.Add(Me.cboUse)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnfrmAutoSmsHolidaySendConfig)
        Me.VistaPanel1.Controls.Add(Me.btnUseF)
        Me.VistaPanel1.Controls.Add(Me.btnUseT)
        Me.VistaPanel1.Controls.Add(Me.btnModify)
        Me.VistaPanel1.TabIndex = 0
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnClose, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnExcel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnModify, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnUseT, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnUseF, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnfrmAutoSmsHolidaySendConfig, 0)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(419, 0)
        Me.btnClose.TabIndex = 5
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(299, 0)
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(359, 0)
        Me.btnPrint.TabIndex = 4
        '
        'btnRefresh
        '
        Me.btnRefresh.TabIndex = 0
        '
        'btnModify
        '
        Me.btnModify.ButtonStyle = 1
        Me.btnModify.ButtonText = "수정"
        Me.btnModify.Location = New System.Drawing.Point(59, 0)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(60, 30)
        Me.btnModify.TabIndex = 1
        '
        'btnUseT
        '
        Me.btnUseT.ButtonStyle = 2
        Me.btnUseT.ButtonText = "사용"
        Me.btnUseT.Location = New System.Drawing.Point(179, 0)
        Me.btnUseT.Name = "btnUseT"
        Me.btnUseT.Size = New System.Drawing.Size(60, 30)
        Me.btnUseT.TabIndex = 2
        '
        'btnUseF
        '
        Me.btnUseF.ButtonStyle = 2
        Me.btnUseF.ButtonText = "미사용"
        Me.btnUseF.Location = New System.Drawing.Point(239, 0)
        Me.btnUseF.Name = "btnUseF"
        Me.btnUseF.Size = New System.Drawing.Size(60, 30)
        Me.btnUseF.TabIndex = 3
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.ButtonEnabled = True
        Me.btnSearch.ButtonType = NControlLibrary3.NControlMiniButton.ButonType.EraserNewSearchButton
        Me.btnSearch.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.Search
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Location = New System.Drawing.Point(192, 16)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnSearch.TabIndex = 1
        '
        'cboUse
        '
        Me.cboUse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboUse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUse.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboUse.FormattingEnabled = True
        Me.cboUse.Location = New System.Drawing.Point(16, 16)
        Me.cboUse.Name = "cboUse"
        Me.cboUse.Size = New System.Drawing.Size(177, 21)
        Me.cboUse.TabIndex = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "구분"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "사용"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "발송시간"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "메시지"
        Me.ColumnHeader4.Width = 490
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "발신번호"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "수신자"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 100
        '
        'btnfrmAutoSmsHolidaySendConfig
        '
        Me.btnfrmAutoSmsHolidaySendConfig.ButtonStyle = 1
        Me.btnfrmAutoSmsHolidaySendConfig.ButtonText = "휴무전송"
        Me.btnfrmAutoSmsHolidaySendConfig.Location = New System.Drawing.Point(119, 0)
        Me.btnfrmAutoSmsHolidaySendConfig.Name = "btnfrmAutoSmsHolidaySendConfig"
        Me.btnfrmAutoSmsHolidaySendConfig.Size = New System.Drawing.Size(60, 30)
        Me.btnfrmAutoSmsHolidaySendConfig.TabIndex = 70
        '
        'frmCfgSms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCfgSms"
        Me.Text = "SMS 전송 설정"
        Me.pnlSearch.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.pnlMenuOutLine.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnModify As RaldeLin.ucMiniButton
    Friend WithEvents btnUseF As RaldeLin.ucMiniButton
    Friend WithEvents btnUseT As RaldeLin.ucMiniButton
    Friend WithEvents btnSearch As NControlLibrary3.NControlMiniButton
    Friend WithEvents cboUse As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnfrmAutoSmsHolidaySendConfig As RaldeLin.ucMiniButton
End Class
