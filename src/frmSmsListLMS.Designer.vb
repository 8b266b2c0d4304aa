<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSmsListLMS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSmsListLMS))
        Me.txtKeyword = New NControlLibrary3.VistaControls.VistaBox
        Me.cboResult = New System.Windows.Forms.ComboBox
        Me.cboDiv = New System.Windows.Forms.ComboBox
        Me.btnSearchSms = New NControlLibrary3.NControlMiniButton
        Me.dtpTermSMS = New NControlLibrary3.NControlDateTermPicker
        Me.btnDelete = New ucMiniButton
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.btnSendSms = New ucMiniButton
        Me.btnShow = New ucMiniButton
        Me.imgMessage = New System.Windows.Forms.ImageList(Me.components)
        Me.imgMessage1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pnlMenuOutLine.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lvList.SmallImageList = Me.imgMessage1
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
        Me.pnlSearch.Controls.Add(Me.txtKeyword)
        Me.pnlSearch.Controls.Add(Me.cboResult)
        Me.pnlSearch.Controls.Add(Me.btnSearchSms)
        Me.pnlSearch.Controls.Add(Me.dtpTermSMS)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnSendSms)
        Me.VistaPanel1.Controls.Add(Me.btnShow)
        Me.VistaPanel1.Controls.Add(Me.btnDelete)
        Me.VistaPanel1.Controls.Add(Me.cboDiv)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnExcel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnClose, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.cboDiv, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnShow, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnSendSms, 0)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(299, 0)
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(239, 0)
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(179, 0)
        '
        'txtKeyword
        '
        Me.txtKeyword.fnSetEnterToTabTF = False
        Me.txtKeyword.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.txtKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtKeyword.InputAutoComma = False
        Me.txtKeyword.InputDecimalPoint = False
        Me.txtKeyword.InputMinus = False
        Me.txtKeyword.InputNumber = False
        Me.txtKeyword.InputPlus = False
        Me.txtKeyword.InputRequire = False
        Me.txtKeyword.Location = New System.Drawing.Point(400, 16)
        Me.txtKeyword.MaxLength = 100
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.SetBackColorChange = True
        Me.txtKeyword.Size = New System.Drawing.Size(113, 21)
        Me.txtKeyword.TabIndex = 8
        Me.txtKeyword.TextDefault = ""
        '
        'cboResult
        '
        Me.cboResult.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboResult.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboResult.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboResult.FormattingEnabled = True
        Me.cboResult.Location = New System.Drawing.Point(280, 16)
        Me.cboResult.Name = "cboResult"
        Me.cboResult.Size = New System.Drawing.Size(112, 21)
        Me.cboResult.TabIndex = 7
        '
        'cboDiv
        '
        Me.cboDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDiv.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboDiv.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboDiv.FormattingEnabled = True
        Me.cboDiv.Location = New System.Drawing.Point(632, 8)
        Me.cboDiv.Name = "cboDiv"
        Me.cboDiv.Size = New System.Drawing.Size(88, 21)
        Me.cboDiv.TabIndex = 6
        Me.cboDiv.Visible = False
        '
        'btnSearchSms
        '
        Me.btnSearchSms.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchSms.BackgroundImage = CType(resources.GetObject("btnSearchSms.BackgroundImage"), System.Drawing.Image)
        Me.btnSearchSms.ButtonEnabled = True
        Me.btnSearchSms.ButtonType = CType(0, Short)
        Me.btnSearchSms.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.Find
        Me.btnSearchSms.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearchSms.Location = New System.Drawing.Point(512, 16)
        Me.btnSearchSms.Name = "btnSearchSms"
        Me.btnSearchSms.Size = New System.Drawing.Size(40, 21)
        Me.btnSearchSms.TabIndex = 9
        '
        'dtpTermSMS
        '
        Me.dtpTermSMS.BackColor = System.Drawing.Color.Transparent
        Me.dtpTermSMS.fnSetCustomFormat = "yyyy-MM-dd"
        Me.dtpTermSMS.fnSetCustomFormatUseTF = False
        Me.dtpTermSMS.fnSetEnterToTabTF = False
        Me.dtpTermSMS.Location = New System.Drawing.Point(16, 16)
        Me.dtpTermSMS.Name = "dtpTermSMS"
        Me.dtpTermSMS.SetCalendarEnentEnabled = False
        Me.dtpTermSMS.SetMaxTerm = 31
        Me.dtpTermSMS.SetPreNextTerm = NControlLibrary3.NControlDateTermPicker.PreNextTermDiv.Day
        Me.dtpTermSMS.SetViewDefaultTerm = False
        Me.dtpTermSMS.SetViewTermEnabled = True
        Me.dtpTermSMS.Size = New System.Drawing.Size(256, 21)
        Me.dtpTermSMS.TabIndex = 5
        '
        'btnDelete
        '
        Me.btnDelete.ButtonStyle = 1
        Me.btnDelete.ButtonText = "예약삭제"
        Me.btnDelete.Location = New System.Drawing.Point(119, 0)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(60, 30)
        Me.btnDelete.TabIndex = 75
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "전송일시"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "학생명"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "휴대폰번호"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 95
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "전송결과"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "전송메시지"
        Me.ColumnHeader6.Width = 420
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "발신번호"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 95
        '
        'btnSendSms
        '
        Me.btnSendSms.ButtonStyle = 2
        Me.btnSendSms.ButtonText = "SMS전송"
        Me.btnSendSms.Location = New System.Drawing.Point(848, 0)
        Me.btnSendSms.Name = "btnSendSms"
        Me.btnSendSms.Size = New System.Drawing.Size(60, 30)
        Me.btnSendSms.TabIndex = 77
        Me.btnSendSms.Visible = False
        '
        'btnShow
        '
        Me.btnShow.ButtonStyle = 1
        Me.btnShow.ButtonText = "상세정보"
        Me.btnShow.Location = New System.Drawing.Point(59, 0)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(60, 30)
        Me.btnShow.TabIndex = 76
        '
        'imgMessage
        '
        Me.imgMessage.ImageStream = CType(resources.GetObject("imgMessage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMessage.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMessage.Images.SetKeyName(0, "message 2-18.png")
        Me.imgMessage.Images.SetKeyName(1, "message 1-18.png")
        Me.imgMessage.Images.SetKeyName(2, "message 3-18.png")
        '
        'imgMessage1
        '
        Me.imgMessage1.ImageStream = CType(resources.GetObject("imgMessage1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMessage1.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMessage1.Images.SetKeyName(0, "email_add _ 전송.png")
        Me.imgMessage1.Images.SetKeyName(1, "email_delete _ 전송실패.png")
        Me.imgMessage1.Images.SetKeyName(2, "email.png")
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "구분"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 100
        '
        'frmSmsListLMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Name = "frmSmsListLMS"
        Me.Text = "MMS 전송현황"
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.pnlMenuOutLine.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtKeyword As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents cboResult As System.Windows.Forms.ComboBox
    Friend WithEvents cboDiv As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearchSms As NControlLibrary3.NControlMiniButton
    Friend WithEvents dtpTermSMS As NControlLibrary3.NControlDateTermPicker
    Friend WithEvents btnDelete As RaldeLin.ucMiniButton
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSendSms As RaldeLin.ucMiniButton
    Friend WithEvents btnShow As RaldeLin.ucMiniButton
    Friend WithEvents imgMessage As System.Windows.Forms.ImageList
    Friend WithEvents imgMessage1 As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader

End Class
