<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberAttendCardList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberAttendCardList))
        Me.btmMemberModify = New RaldeLin.ucMiniButton()
        Me.btnSms = New RaldeLin.ucMiniButton()
        Me.btnCardRF = New RaldeLin.ucMiniButton()
        Me.btnCardFinger = New RaldeLin.ucMiniButton()
        Me.txtSearchKeyword = New NControlLibrary3.VistaControls.VistaBox()
        Me.btnSearch = New NControlLibrary3.NControlMiniButton()
        Me.cboMemberStatusDiv = New System.Windows.Forms.ComboBox()
        Me.cboHaveCard = New System.Windows.Forms.ComboBox()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.btnUnCard = New RaldeLin.ucMiniButton()
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pnlMenuOutLine.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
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
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        Me.pnlSearch.Controls.Add(Me.cboMemberStatusDiv)
        Me.pnlSearch.Controls.Add(Me.cboHaveCard)
        Me.pnlSearch.TabIndex = 1
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btmMemberModify)
        Me.VistaPanel1.Controls.Add(Me.btnSms)
        Me.VistaPanel1.Controls.Add(Me.btnCardFinger)
        Me.VistaPanel1.Controls.Add(Me.btnUnCard)
        Me.VistaPanel1.Controls.Add(Me.btnCardRF)
        Me.VistaPanel1.TabIndex = 0
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnClose, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnExcel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnCardRF, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnUnCard, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnCardFinger, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnSms, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btmMemberModify, 0)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(419, 0)
        Me.btnClose.TabIndex = 6
        '
        'pnlContents
        '
        Me.pnlContents.TabIndex = 0
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(359, 0)
        Me.btnExcel.TabIndex = 8
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(299, 0)
        Me.btnPrint.TabIndex = 5
        '
        'btnRefresh
        '
        Me.btnRefresh.TabIndex = 0
        '
        'btnErrorReports
        '
        Me.btnErrorReports.TabIndex = 9
        '
        'btmMemberModify
        '
        Me.btmMemberModify.ButtonStyle = RaldeLin.ucMiniButton.ButtonStyles.Modify
        Me.btmMemberModify.ButtonText = "수정"
        Me.btmMemberModify.Location = New System.Drawing.Point(59, 0)
        Me.btmMemberModify.Name = "btmMemberModify"
        Me.btmMemberModify.Size = New System.Drawing.Size(60, 30)
        Me.btmMemberModify.TabIndex = 1
        '
        'btnSms
        '
        Me.btnSms.ButtonStyle = RaldeLin.ucMiniButton.ButtonStyles.SendSms
        Me.btnSms.ButtonText = "SMS"
        Me.btnSms.Location = New System.Drawing.Point(239, 0)
        Me.btnSms.Name = "btnSms"
        Me.btnSms.Size = New System.Drawing.Size(60, 30)
        Me.btnSms.TabIndex = 4
        '
        'btnCardRF
        '
        Me.btnCardRF.ButtonStyle = RaldeLin.ucMiniButton.ButtonStyles.Card
        Me.btnCardRF.ButtonText = "카드등록"
        Me.btnCardRF.Location = New System.Drawing.Point(119, 0)
        Me.btnCardRF.Name = "btnCardRF"
        Me.btnCardRF.Size = New System.Drawing.Size(60, 30)
        Me.btnCardRF.TabIndex = 2
        '
        'btnCardFinger
        '
        Me.btnCardFinger.ButtonStyle = RaldeLin.ucMiniButton.ButtonStyles.Card
        Me.btnCardFinger.ButtonText = "지문등록"
        Me.btnCardFinger.Location = New System.Drawing.Point(800, 0)
        Me.btnCardFinger.Name = "btnCardFinger"
        Me.btnCardFinger.Size = New System.Drawing.Size(60, 30)
        Me.btnCardFinger.TabIndex = 7
        Me.btnCardFinger.Visible = False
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
        Me.txtSearchKeyword.Location = New System.Drawing.Point(344, 18)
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
        Me.btnSearch.ButtonType = NControlLibrary3.NControlMiniButton.MiniButtonType.BasicButton
        Me.btnSearch.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.BasicText
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Location = New System.Drawing.Point(480, 18)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnSearch.TabIndex = 3
        '
        'cboMemberStatusDiv
        '
        Me.cboMemberStatusDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatusDiv.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboMemberStatusDiv.FormattingEnabled = True
        Me.cboMemberStatusDiv.Location = New System.Drawing.Point(16, 18)
        Me.cboMemberStatusDiv.Name = "cboMemberStatusDiv"
        Me.cboMemberStatusDiv.Size = New System.Drawing.Size(136, 21)
        Me.cboMemberStatusDiv.TabIndex = 0
        '
        'cboHaveCard
        '
        Me.cboHaveCard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHaveCard.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboHaveCard.FormattingEnabled = True
        Me.cboHaveCard.Location = New System.Drawing.Point(160, 18)
        Me.cboHaveCard.Name = "cboHaveCard"
        Me.cboHaveCard.Size = New System.Drawing.Size(176, 21)
        Me.cboHaveCard.TabIndex = 1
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
        Me.ColumnHeader3.Text = "별칭"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "학생휴대폰"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "학부모휴대폰"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "학교명"
        Me.ColumnHeader6.Width = 150
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "학년"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "반"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "번호"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "출입방법"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader10.Width = 100
        '
        'btnUnCard
        '
        Me.btnUnCard.ButtonStyle = RaldeLin.ucMiniButton.ButtonStyles.Card
        Me.btnUnCard.ButtonText = "일괄반납"
        Me.btnUnCard.Location = New System.Drawing.Point(179, 0)
        Me.btnUnCard.Name = "btnUnCard"
        Me.btnUnCard.Size = New System.Drawing.Size(60, 30)
        Me.btnUnCard.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.btnUnCard, "학생에게 등록된 카드만 일괄 반납처리 됩니다.")
        '
        'frmMemberAttendCardList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Name = "frmMemberAttendCardList"
        Me.Text = "카드 등록 현황"
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.pnlMenuOutLine.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btmMemberModify As RaldeLin.ucMiniButton
    Friend WithEvents btnSms As RaldeLin.ucMiniButton
    Friend WithEvents btnCardRF As RaldeLin.ucMiniButton
    Friend WithEvents btnCardFinger As RaldeLin.ucMiniButton
    Friend WithEvents txtSearchKeyword As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents btnSearch As NControlLibrary3.NControlMiniButton
    Friend WithEvents cboMemberStatusDiv As System.Windows.Forms.ComboBox
    Friend WithEvents cboHaveCard As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnUnCard As RaldeLin.ucMiniButton
End Class
