<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSmsSend
    Inherits RaldeLin.frm1ShowDialogParent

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSmsSend))
        Me.rdoViewMemberList = New System.Windows.Forms.RadioButton()
        Me.rdoViewSavedMessage = New System.Windows.Forms.RadioButton()
        Me.btnRecharge_Old = New NControlLibrary3.VistaControls.VistaButton()
        Me.btnEmoticon = New NControlLibrary3.VistaControls.VistaButton()
        Me.VistaPanel3 = New NControlLibrary3.VistaControls.NgPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkSplitTF = New System.Windows.Forms.CheckBox()
        Me.dtpReserveTime = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dtpReserveDate = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkReserveTF = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkMmsTF = New System.Windows.Forms.CheckBox()
        Me.pnlSpChar = New NControlLibrary3.VistaControls.NgPanel()
        Me.pnlSearchOption = New NControlLibrary3.VistaControls.NgPanel()
        Me.txtSender = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtRemidInfo = New System.Windows.Forms.Label()
        Me.txtReceiveInfo = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtMessage = New NControlLibrary3.VistaControls.VistaBox()
        Me.picMsgDiv = New System.Windows.Forms.PictureBox()
        Me.txtSmsLength = New System.Windows.Forms.Label()
        Me.btnRefresh = New NControlLibrary3.VistaControls.VistaButton()
        Me.picMMS = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblReceiver = New System.Windows.Forms.Label()
        Me.cboReceive = New System.Windows.Forms.ComboBox()
        Me.pnlSavedMessage = New NControlLibrary3.VistaControls.NgPanel()
        Me.lvMessage = New NControlLibrary3.VistaControls.VistaList()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSaveMessageRemove = New NControlLibrary3.VistaControls.VistaButton()
        Me.btnSaveCurrentMessage = New NControlLibrary3.VistaControls.VistaButton()
        Me.pnlMacro = New NControlLibrary3.VistaControls.NgPanel()
        Me.lvMacro = New NControlLibrary3.VistaControls.VistaList()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnlMemberList = New NControlLibrary3.VistaControls.NgPanel()
        Me.lvMember = New NControlLibrary3.VistaControls.VistaList()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtMobile = New NControlLibrary3.VistaControls.VistaBox()
        Me.lblNonMember = New System.Windows.Forms.Label()
        Me.chkDuplicateCheck = New System.Windows.Forms.CheckBox()
        Me.rdoViewMacro = New System.Windows.Forms.RadioButton()
        Me.imgMMSButton = New System.Windows.Forms.ImageList(Me.components)
        Me.btnMMS = New NControlLibrary3.VistaControls.VistaButton()
        Me.imgMMS = New System.Windows.Forms.ImageList(Me.components)
        Me.VistaPanel3.SuspendLayout()
        Me.pnlSearchOption.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picMsgDiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMMS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSavedMessage.SuspendLayout()
        Me.pnlMacro.SuspendLayout()
        Me.pnlMemberList.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(800, 480)
        Me.btnCancel.TabIndex = 8
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(704, 480)
        Me.btnOK.TabIndex = 7
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(400, 480)
        Me.btnErrorReports.TabIndex = 11
        '
        'rdoViewMemberList
        '
        Me.rdoViewMemberList.Checked = True
        Me.rdoViewMemberList.Location = New System.Drawing.Point(384, 8)
        Me.rdoViewMemberList.Name = "rdoViewMemberList"
        Me.rdoViewMemberList.Size = New System.Drawing.Size(104, 24)
        Me.rdoViewMemberList.TabIndex = 2
        Me.rdoViewMemberList.TabStop = True
        Me.rdoViewMemberList.Text = "전송 대상"
        Me.rdoViewMemberList.UseVisualStyleBackColor = True
        '
        'rdoViewSavedMessage
        '
        Me.rdoViewSavedMessage.Location = New System.Drawing.Point(272, 8)
        Me.rdoViewSavedMessage.Name = "rdoViewSavedMessage"
        Me.rdoViewSavedMessage.Size = New System.Drawing.Size(104, 24)
        Me.rdoViewSavedMessage.TabIndex = 1
        Me.rdoViewSavedMessage.Text = "저장 메시지"
        Me.rdoViewSavedMessage.UseVisualStyleBackColor = True
        '
        'btnRecharge_Old
        '
        Me.btnRecharge_Old.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRecharge_Old.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SkyBlue
        Me.btnRecharge_Old.Location = New System.Drawing.Point(104, 480)
        Me.btnRecharge_Old.Name = "btnRecharge_Old"
        Me.btnRecharge_Old.SetImageXGap = 0
        Me.btnRecharge_Old.SetImageYGap = 0
        Me.btnRecharge_Old.SetXGap = 0
        Me.btnRecharge_Old.SetYGap = 0
        Me.btnRecharge_Old.Size = New System.Drawing.Size(88, 24)
        Me.btnRecharge_Old.TabIndex = 10
        Me.btnRecharge_Old.Text = "SMS 충전"
        Me.btnRecharge_Old.UseVisualStyleBackColor = True
        '
        'btnEmoticon
        '
        Me.btnEmoticon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEmoticon.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SkyBlue
        Me.btnEmoticon.Location = New System.Drawing.Point(8, 480)
        Me.btnEmoticon.Name = "btnEmoticon"
        Me.btnEmoticon.SetImageXGap = 0
        Me.btnEmoticon.SetImageYGap = 0
        Me.btnEmoticon.SetXGap = 0
        Me.btnEmoticon.SetYGap = 0
        Me.btnEmoticon.Size = New System.Drawing.Size(88, 24)
        Me.btnEmoticon.TabIndex = 9
        Me.btnEmoticon.Text = "이모티콘"
        Me.btnEmoticon.UseVisualStyleBackColor = True
        '
        'VistaPanel3
        '
        Me.VistaPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VistaPanel3.Controls.Add(Me.Label6)
        Me.VistaPanel3.Controls.Add(Me.chkSplitTF)
        Me.VistaPanel3.Controls.Add(Me.dtpReserveTime)
        Me.VistaPanel3.Controls.Add(Me.Label9)
        Me.VistaPanel3.Controls.Add(Me.dtpReserveDate)
        Me.VistaPanel3.Controls.Add(Me.Label8)
        Me.VistaPanel3.Controls.Add(Me.chkReserveTF)
        Me.VistaPanel3.Controls.Add(Me.Label3)
        Me.VistaPanel3.Controls.Add(Me.chkMmsTF)
        Me.VistaPanel3.Location = New System.Drawing.Point(272, 384)
        Me.VistaPanel3.Name = "VistaPanel3"
        Me.VistaPanel3.Size = New System.Drawing.Size(616, 88)
        Me.VistaPanel3.Style3D = True
        Me.VistaPanel3.StyleNo = False
        Me.VistaPanel3.StyleNoOutLine = False
        Me.VistaPanel3.StyleToolBar = False
        Me.VistaPanel3.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(128, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(464, 23)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "80Bytes 이상 입력시 자동으로 2건으로 분리하여 전송합니다.(160Bytes만 전송)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSplitTF
        '
        Me.chkSplitTF.BackColor = System.Drawing.Color.Transparent
        Me.chkSplitTF.Enabled = False
        Me.chkSplitTF.Location = New System.Drawing.Point(16, 15)
        Me.chkSplitTF.Name = "chkSplitTF"
        Me.chkSplitTF.Size = New System.Drawing.Size(104, 24)
        Me.chkSplitTF.TabIndex = 0
        Me.chkSplitTF.Text = "분리전송"
        Me.chkSplitTF.UseVisualStyleBackColor = False
        '
        'dtpReserveTime
        '
        Me.dtpReserveTime.CustomFormat = "HH시 mm분"
        Me.dtpReserveTime.Enabled = False
        Me.dtpReserveTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpReserveTime.Location = New System.Drawing.Point(472, 50)
        Me.dtpReserveTime.Name = "dtpReserveTime"
        Me.dtpReserveTime.ShowUpDown = True
        Me.dtpReserveTime.Size = New System.Drawing.Size(120, 21)
        Me.dtpReserveTime.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(384, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 23)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "전송 시간:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpReserveDate
        '
        Me.dtpReserveDate.Enabled = False
        Me.dtpReserveDate.Location = New System.Drawing.Point(216, 50)
        Me.dtpReserveDate.Name = "dtpReserveDate"
        Me.dtpReserveDate.Size = New System.Drawing.Size(160, 21)
        Me.dtpReserveDate.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(128, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 23)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "전송 일자:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkReserveTF
        '
        Me.chkReserveTF.BackColor = System.Drawing.Color.Transparent
        Me.chkReserveTF.Location = New System.Drawing.Point(16, 48)
        Me.chkReserveTF.Name = "chkReserveTF"
        Me.chkReserveTF.Size = New System.Drawing.Size(104, 24)
        Me.chkReserveTF.TabIndex = 2
        Me.chkReserveTF.Text = "예약전송"
        Me.chkReserveTF.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(128, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(464, 23)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "최대 2,000 바이트까지 전송이 가능하며, 전송시 80원이 차감됩니다."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Visible = False
        '
        'chkMmsTF
        '
        Me.chkMmsTF.BackColor = System.Drawing.Color.Transparent
        Me.chkMmsTF.Location = New System.Drawing.Point(16, 48)
        Me.chkMmsTF.Name = "chkMmsTF"
        Me.chkMmsTF.Size = New System.Drawing.Size(104, 24)
        Me.chkMmsTF.TabIndex = 13
        Me.chkMmsTF.Text = "LMS 전송"
        Me.chkMmsTF.UseVisualStyleBackColor = False
        Me.chkMmsTF.Visible = False
        '
        'pnlSpChar
        '
        Me.pnlSpChar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSpChar.Location = New System.Drawing.Point(272, 304)
        Me.pnlSpChar.Name = "pnlSpChar"
        Me.pnlSpChar.Size = New System.Drawing.Size(616, 72)
        Me.pnlSpChar.Style3D = False
        Me.pnlSpChar.StyleNo = False
        Me.pnlSpChar.StyleNoOutLine = False
        Me.pnlSpChar.StyleToolBar = False
        Me.pnlSpChar.TabIndex = 5
        '
        'pnlSearchOption
        '
        Me.pnlSearchOption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSearchOption.Controls.Add(Me.txtSender)
        Me.pnlSearchOption.Controls.Add(Me.txtRemidInfo)
        Me.pnlSearchOption.Controls.Add(Me.txtReceiveInfo)
        Me.pnlSearchOption.Controls.Add(Me.Panel1)
        Me.pnlSearchOption.Controls.Add(Me.Label4)
        Me.pnlSearchOption.Controls.Add(Me.Label2)
        Me.pnlSearchOption.Controls.Add(Me.Label1)
        Me.pnlSearchOption.Controls.Add(Me.lblReceiver)
        Me.pnlSearchOption.Controls.Add(Me.cboReceive)
        Me.pnlSearchOption.Location = New System.Drawing.Point(8, 8)
        Me.pnlSearchOption.Name = "pnlSearchOption"
        Me.pnlSearchOption.Size = New System.Drawing.Size(256, 464)
        Me.pnlSearchOption.Style3D = True
        Me.pnlSearchOption.StyleNo = False
        Me.pnlSearchOption.StyleNoOutLine = False
        Me.pnlSearchOption.StyleToolBar = False
        Me.pnlSearchOption.TabIndex = 0
        '
        'txtSender
        '
        Me.txtSender.fnSetEnterToTabTF = False
        Me.txtSender.ForeColor = System.Drawing.Color.Black
        Me.txtSender.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSender.InputAutoComma = False
        Me.txtSender.InputDecimalPoint = False
        Me.txtSender.InputMinus = True
        Me.txtSender.InputNumber = True
        Me.txtSender.InputPlus = False
        Me.txtSender.InputRequire = False
        Me.txtSender.Location = New System.Drawing.Point(96, 425)
        Me.txtSender.MaxLength = 15
        Me.txtSender.Name = "txtSender"
        Me.txtSender.SetBackColorChange = True
        Me.txtSender.Size = New System.Drawing.Size(145, 21)
        Me.txtSender.TabIndex = 8
        Me.txtSender.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSender.TextDefault = ""
        '
        'txtRemidInfo
        '
        Me.txtRemidInfo.BackColor = System.Drawing.Color.Transparent
        Me.txtRemidInfo.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtRemidInfo.ForeColor = System.Drawing.Color.Blue
        Me.txtRemidInfo.Location = New System.Drawing.Point(96, 16)
        Me.txtRemidInfo.Name = "txtRemidInfo"
        Me.txtRemidInfo.Size = New System.Drawing.Size(152, 23)
        Me.txtRemidInfo.TabIndex = 3
        Me.txtRemidInfo.Text = "0건"
        Me.txtRemidInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReceiveInfo
        '
        Me.txtReceiveInfo.BackColor = System.Drawing.Color.Transparent
        Me.txtReceiveInfo.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtReceiveInfo.ForeColor = System.Drawing.Color.Blue
        Me.txtReceiveInfo.Location = New System.Drawing.Point(96, 16)
        Me.txtReceiveInfo.Name = "txtReceiveInfo"
        Me.txtReceiveInfo.Size = New System.Drawing.Size(152, 23)
        Me.txtReceiveInfo.TabIndex = 1
        Me.txtReceiveInfo.Text = "1명"
        Me.txtReceiveInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtReceiveInfo.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.txtMessage)
        Me.Panel1.Controls.Add(Me.picMsgDiv)
        Me.Panel1.Controls.Add(Me.txtSmsLength)
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Controls.Add(Me.picMMS)
        Me.Panel1.Location = New System.Drawing.Point(16, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(224, 336)
        Me.Panel1.TabIndex = 4
        '
        'txtMessage
        '
        Me.txtMessage.AcceptsReturn = True
        Me.txtMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMessage.BackColor = System.Drawing.SystemColors.Window
        Me.txtMessage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMessage.fnSetEnterToTabTF = False
        Me.txtMessage.ForeColor = System.Drawing.Color.Black
        Me.txtMessage.InputAutoComma = False
        Me.txtMessage.InputDecimalPoint = False
        Me.txtMessage.InputMinus = False
        Me.txtMessage.InputNumber = False
        Me.txtMessage.InputPlus = False
        Me.txtMessage.InputRequire = False
        Me.txtMessage.Location = New System.Drawing.Point(16, 40)
        Me.txtMessage.MaxLength = 4000
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.SetBackColorChange = True
        Me.txtMessage.Size = New System.Drawing.Size(192, 240)
        Me.txtMessage.TabIndex = 0
        Me.txtMessage.TextDefault = ""
        '
        'picMsgDiv
        '
        Me.picMsgDiv.BackColor = System.Drawing.Color.Transparent
        Me.picMsgDiv.Image = CType(resources.GetObject("picMsgDiv.Image"), System.Drawing.Image)
        Me.picMsgDiv.Location = New System.Drawing.Point(16, 12)
        Me.picMsgDiv.Name = "picMsgDiv"
        Me.picMsgDiv.Size = New System.Drawing.Size(56, 24)
        Me.picMsgDiv.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picMsgDiv.TabIndex = 3
        Me.picMsgDiv.TabStop = False
        '
        'txtSmsLength
        '
        Me.txtSmsLength.BackColor = System.Drawing.Color.Transparent
        Me.txtSmsLength.Location = New System.Drawing.Point(24, 304)
        Me.txtSmsLength.Name = "txtSmsLength"
        Me.txtSmsLength.Size = New System.Drawing.Size(176, 23)
        Me.txtSmsLength.TabIndex = 1
        Me.txtSmsLength.Text = "0 / 80 Bytes"
        Me.txtSmsLength.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.BackColor = System.Drawing.Color.Transparent
        Me.btnRefresh.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SkyBlue
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(152, 40)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.SetImageXGap = 0
        Me.btnRefresh.SetImageYGap = 0
        Me.btnRefresh.SetXGap = 0
        Me.btnRefresh.SetYGap = 0
        Me.btnRefresh.Size = New System.Drawing.Size(24, 24)
        Me.btnRefresh.TabIndex = 71
        Me.btnRefresh.Text = " "
        Me.btnRefresh.UseVisualStyleBackColor = False
        Me.btnRefresh.Visible = False
        '
        'picMMS
        '
        Me.picMMS.BackColor = System.Drawing.Color.Transparent
        Me.picMMS.Image = CType(resources.GetObject("picMMS.Image"), System.Drawing.Image)
        Me.picMMS.Location = New System.Drawing.Point(16, 40)
        Me.picMMS.Name = "picMMS"
        Me.picMMS.Size = New System.Drawing.Size(192, 128)
        Me.picMMS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picMMS.TabIndex = 2
        Me.picMMS.TabStop = False
        Me.picMMS.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "SMS 머니:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "전송 대상:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 424)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "보내는 사람:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReceiver
        '
        Me.lblReceiver.BackColor = System.Drawing.Color.Transparent
        Me.lblReceiver.Location = New System.Drawing.Point(16, 392)
        Me.lblReceiver.Name = "lblReceiver"
        Me.lblReceiver.Size = New System.Drawing.Size(80, 23)
        Me.lblReceiver.TabIndex = 5
        Me.lblReceiver.Text = "받는 사람:"
        Me.lblReceiver.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboReceive
        '
        Me.cboReceive.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboReceive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReceive.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboReceive.FormattingEnabled = True
        Me.cboReceive.Location = New System.Drawing.Point(96, 393)
        Me.cboReceive.Name = "cboReceive"
        Me.cboReceive.Size = New System.Drawing.Size(144, 21)
        Me.cboReceive.TabIndex = 6
        '
        'pnlSavedMessage
        '
        Me.pnlSavedMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSavedMessage.Controls.Add(Me.lvMessage)
        Me.pnlSavedMessage.Controls.Add(Me.btnSaveMessageRemove)
        Me.pnlSavedMessage.Controls.Add(Me.btnSaveCurrentMessage)
        Me.pnlSavedMessage.Location = New System.Drawing.Point(272, 40)
        Me.pnlSavedMessage.Name = "pnlSavedMessage"
        Me.pnlSavedMessage.Size = New System.Drawing.Size(616, 256)
        Me.pnlSavedMessage.Style3D = True
        Me.pnlSavedMessage.StyleNo = False
        Me.pnlSavedMessage.StyleNoOutLine = False
        Me.pnlSavedMessage.StyleToolBar = False
        Me.pnlSavedMessage.TabIndex = 24
        '
        'lvMessage
        '
        Me.lvMessage.AllowColumnReorder = True
        Me.lvMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMessage.AutoSizeColumn = False
        Me.lvMessage.AutoSort = True
        Me.lvMessage.AutoSortEndUpdate = True
        Me.lvMessage.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvMessage.fnSetColumnSizeSaveTF = True
        Me.lvMessage.FullRowSelect = True
        Me.lvMessage.GridLines = True
        Me.lvMessage.HideSelection = False
        Me.lvMessage.Location = New System.Drawing.Point(16, 16)
        Me.lvMessage.MultiSelect = False
        Me.lvMessage.Name = "lvMessage"
        Me.lvMessage.Size = New System.Drawing.Size(584, 192)
        Me.lvMessage.SmallImageList = Me.imgList
        Me.lvMessage.TabIndex = 0
        Me.lvMessage.UseCompatibleStateImageBehavior = False
        Me.lvMessage.vcCurrentIndex = -1
        Me.lvMessage.vcCurrentListItemKey = ""
        Me.lvMessage.vcSelectedIndex = -1
        Me.lvMessage.View = System.Windows.Forms.View.Details
        Me.lvMessage.VScrollPosition = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "메시지"
        Me.ColumnHeader1.Width = 555
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "default_1.gif")
        '
        'btnSaveMessageRemove
        '
        Me.btnSaveMessageRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSaveMessageRemove.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SkyBlue
        Me.btnSaveMessageRemove.Location = New System.Drawing.Point(512, 216)
        Me.btnSaveMessageRemove.Name = "btnSaveMessageRemove"
        Me.btnSaveMessageRemove.SetImageXGap = 0
        Me.btnSaveMessageRemove.SetImageYGap = 0
        Me.btnSaveMessageRemove.SetXGap = 0
        Me.btnSaveMessageRemove.SetYGap = 0
        Me.btnSaveMessageRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnSaveMessageRemove.TabIndex = 0
        Me.btnSaveMessageRemove.Text = "메시지 삭제"
        Me.btnSaveMessageRemove.UseVisualStyleBackColor = True
        '
        'btnSaveCurrentMessage
        '
        Me.btnSaveCurrentMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSaveCurrentMessage.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SkyBlue
        Me.btnSaveCurrentMessage.Location = New System.Drawing.Point(16, 216)
        Me.btnSaveCurrentMessage.Name = "btnSaveCurrentMessage"
        Me.btnSaveCurrentMessage.SetImageXGap = 0
        Me.btnSaveCurrentMessage.SetImageYGap = 0
        Me.btnSaveCurrentMessage.SetXGap = 0
        Me.btnSaveCurrentMessage.SetYGap = 0
        Me.btnSaveCurrentMessage.Size = New System.Drawing.Size(144, 24)
        Me.btnSaveCurrentMessage.TabIndex = 1
        Me.btnSaveCurrentMessage.Text = "현재 메시지 저장"
        Me.btnSaveCurrentMessage.UseVisualStyleBackColor = True
        '
        'pnlMacro
        '
        Me.pnlMacro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMacro.Controls.Add(Me.lvMacro)
        Me.pnlMacro.Location = New System.Drawing.Point(272, 40)
        Me.pnlMacro.Name = "pnlMacro"
        Me.pnlMacro.Size = New System.Drawing.Size(616, 256)
        Me.pnlMacro.Style3D = True
        Me.pnlMacro.StyleNo = False
        Me.pnlMacro.StyleNoOutLine = False
        Me.pnlMacro.StyleToolBar = False
        Me.pnlMacro.TabIndex = 33
        Me.pnlMacro.Visible = False
        '
        'lvMacro
        '
        Me.lvMacro.AllowColumnReorder = True
        Me.lvMacro.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMacro.AutoSizeColumn = False
        Me.lvMacro.AutoSort = True
        Me.lvMacro.AutoSortEndUpdate = True
        Me.lvMacro.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader9})
        Me.lvMacro.fnSetColumnSizeSaveTF = True
        Me.lvMacro.FullRowSelect = True
        Me.lvMacro.GridLines = True
        Me.lvMacro.HideSelection = False
        Me.lvMacro.Location = New System.Drawing.Point(16, 16)
        Me.lvMacro.MultiSelect = False
        Me.lvMacro.Name = "lvMacro"
        Me.lvMacro.Size = New System.Drawing.Size(584, 224)
        Me.lvMacro.SmallImageList = Me.imgList
        Me.lvMacro.TabIndex = 0
        Me.lvMacro.UseCompatibleStateImageBehavior = False
        Me.lvMacro.vcCurrentIndex = -1
        Me.lvMacro.vcCurrentListItemKey = ""
        Me.lvMacro.vcSelectedIndex = -1
        Me.lvMacro.View = System.Windows.Forms.View.Details
        Me.lvMacro.VScrollPosition = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "매크로"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "실제 변환 예제"
        Me.ColumnHeader9.Width = 200
        '
        'pnlMemberList
        '
        Me.pnlMemberList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMemberList.Controls.Add(Me.lvMember)
        Me.pnlMemberList.Controls.Add(Me.txtMobile)
        Me.pnlMemberList.Controls.Add(Me.lblNonMember)
        Me.pnlMemberList.Controls.Add(Me.chkDuplicateCheck)
        Me.pnlMemberList.Location = New System.Drawing.Point(272, 40)
        Me.pnlMemberList.Name = "pnlMemberList"
        Me.pnlMemberList.Size = New System.Drawing.Size(616, 256)
        Me.pnlMemberList.Style3D = True
        Me.pnlMemberList.StyleNo = False
        Me.pnlMemberList.StyleNoOutLine = False
        Me.pnlMemberList.StyleToolBar = False
        Me.pnlMemberList.TabIndex = 4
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
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader7})
        Me.lvMember.fnSetColumnSizeSaveTF = True
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.Location = New System.Drawing.Point(224, 40)
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(384, 168)
        Me.lvMember.TabIndex = 0
        Me.lvMember.UseCompatibleStateImageBehavior = False
        Me.lvMember.vcCurrentIndex = -1
        Me.lvMember.vcCurrentListItemKey = ""
        Me.lvMember.vcSelectedIndex = -1
        Me.lvMember.View = System.Windows.Forms.View.SmallIcon
        Me.lvMember.VScrollPosition = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "이름"
        Me.ColumnHeader3.Width = 140
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "학생 휴대전화"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "관계"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 70
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "학부모 휴대전화"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 120
        '
        'txtMobile
        '
        Me.txtMobile.AcceptsReturn = True
        Me.txtMobile.fnSetEnterToTabTF = False
        Me.txtMobile.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMobile.ForeColor = System.Drawing.Color.Black
        Me.txtMobile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtMobile.InputAutoComma = False
        Me.txtMobile.InputDecimalPoint = False
        Me.txtMobile.InputMinus = False
        Me.txtMobile.InputNumber = False
        Me.txtMobile.InputPlus = False
        Me.txtMobile.InputRequire = False
        Me.txtMobile.Location = New System.Drawing.Point(16, 40)
        Me.txtMobile.MaxLength = 4000000
        Me.txtMobile.Multiline = True
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMobile.SetBackColorChange = True
        Me.txtMobile.Size = New System.Drawing.Size(200, 200)
        Me.txtMobile.TabIndex = 8
        Me.txtMobile.TextDefault = ""
        '
        'lblNonMember
        '
        Me.lblNonMember.BackColor = System.Drawing.Color.Transparent
        Me.lblNonMember.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblNonMember.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblNonMember.Location = New System.Drawing.Point(16, 16)
        Me.lblNonMember.Name = "lblNonMember"
        Me.lblNonMember.Size = New System.Drawing.Size(464, 23)
        Me.lblNonMember.TabIndex = 1
        Me.lblNonMember.Text = "한줄에 하나의 번호를 입력하여 주세요. (엔터로 번호 구분)"
        Me.lblNonMember.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDuplicateCheck
        '
        Me.chkDuplicateCheck.BackColor = System.Drawing.Color.Transparent
        Me.chkDuplicateCheck.Location = New System.Drawing.Point(224, 216)
        Me.chkDuplicateCheck.Name = "chkDuplicateCheck"
        Me.chkDuplicateCheck.Size = New System.Drawing.Size(160, 24)
        Me.chkDuplicateCheck.TabIndex = 0
        Me.chkDuplicateCheck.Text = "동일번호 중복 제거"
        Me.chkDuplicateCheck.UseVisualStyleBackColor = False
        '
        'rdoViewMacro
        '
        Me.rdoViewMacro.Location = New System.Drawing.Point(496, 8)
        Me.rdoViewMacro.Name = "rdoViewMacro"
        Me.rdoViewMacro.Size = New System.Drawing.Size(104, 24)
        Me.rdoViewMacro.TabIndex = 32
        Me.rdoViewMacro.Text = "매크로"
        Me.rdoViewMacro.UseVisualStyleBackColor = True
        '
        'imgMMSButton
        '
        Me.imgMMSButton.ImageStream = CType(resources.GetObject("imgMMSButton.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMMSButton.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMMSButton.Images.SetKeyName(0, "color.png")
        '
        'btnMMS
        '
        Me.btnMMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMMS.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SkyBlue
        Me.btnMMS.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.btnMMS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnMMS.Image = CType(resources.GetObject("btnMMS.Image"), System.Drawing.Image)
        Me.btnMMS.Location = New System.Drawing.Point(608, 480)
        Me.btnMMS.Name = "btnMMS"
        Me.btnMMS.SetImageXGap = -30
        Me.btnMMS.SetImageYGap = 0
        Me.btnMMS.SetXGap = 5
        Me.btnMMS.SetYGap = 0
        Me.btnMMS.Size = New System.Drawing.Size(88, 24)
        Me.btnMMS.TabIndex = 34
        Me.btnMMS.Text = "그림선택"
        Me.btnMMS.UseVisualStyleBackColor = True
        '
        'imgMMS
        '
        Me.imgMMS.ImageStream = CType(resources.GetObject("imgMMS.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMMS.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMMS.Images.SetKeyName(0, "BirthDay1.jpg")
        Me.imgMMS.Images.SetKeyName(1, "BirthDay2.jpg")
        Me.imgMMS.Images.SetKeyName(2, "Chuseok1.jpg")
        Me.imgMMS.Images.SetKeyName(3, "Chuseok2.jpg")
        Me.imgMMS.Images.SetKeyName(4, "Entrance1.jpg")
        Me.imgMMS.Images.SetKeyName(5, "Entrance2.jpg")
        Me.imgMMS.Images.SetKeyName(6, "Graduate1.jpg")
        Me.imgMMS.Images.SetKeyName(7, "Graduate2.jpg")
        Me.imgMMS.Images.SetKeyName(8, "NewYear1.jpg")
        Me.imgMMS.Images.SetKeyName(9, "NewYear2.jpg")
        Me.imgMMS.Images.SetKeyName(10, "Open1.jpg")
        Me.imgMMS.Images.SetKeyName(11, "Summer1.jpg")
        Me.imgMMS.Images.SetKeyName(12, "Winter1.jpg")
        Me.imgMMS.Images.SetKeyName(13, "XMas1.jpg")
        Me.imgMMS.Images.SetKeyName(14, "XMas2.jpg")
        Me.imgMMS.Images.SetKeyName(15, "BirthDay3.jpg")
        Me.imgMMS.Images.SetKeyName(16, "BirthDay4.jpg")
        Me.imgMMS.Images.SetKeyName(17, "CancelLecture1.jpg")
        Me.imgMMS.Images.SetKeyName(18, "CancelLecture2.jpg")
        Me.imgMMS.Images.SetKeyName(19, "Entrance3.jpg")
        Me.imgMMS.Images.SetKeyName(20, "Entrance4.jpg")
        Me.imgMMS.Images.SetKeyName(21, "NewReg1.jpg")
        Me.imgMMS.Images.SetKeyName(22, "NewReg2.jpg")
        Me.imgMMS.Images.SetKeyName(23, "Open2.jpg")
        Me.imgMMS.Images.SetKeyName(24, "Open3.jpg")
        Me.imgMMS.Images.SetKeyName(25, "SpecialLecture1.jpg")
        Me.imgMMS.Images.SetKeyName(26, "SpecialLecture2.jpg")
        Me.imgMMS.Images.SetKeyName(27, "Summer2.jpg")
        Me.imgMMS.Images.SetKeyName(28, "Summer3.jpg")
        Me.imgMMS.Images.SetKeyName(29, "Summer4.jpg")
        '
        'frmSmsSend
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(896, 512)
        Me.Controls.Add(Me.btnMMS)
        Me.Controls.Add(Me.rdoViewMacro)
        Me.Controls.Add(Me.rdoViewMemberList)
        Me.Controls.Add(Me.rdoViewSavedMessage)
        Me.Controls.Add(Me.pnlSearchOption)
        Me.Controls.Add(Me.VistaPanel3)
        Me.Controls.Add(Me.pnlSpChar)
        Me.Controls.Add(Me.btnEmoticon)
        Me.Controls.Add(Me.btnRecharge_Old)
        Me.Controls.Add(Me.pnlMemberList)
        Me.Controls.Add(Me.pnlSavedMessage)
        Me.Controls.Add(Me.pnlMacro)
        Me.Name = "frmSmsSend"
        Me.Text = "SMS 전송"
        Me.Controls.SetChildIndex(Me.pnlMacro, 0)
        Me.Controls.SetChildIndex(Me.pnlSavedMessage, 0)
        Me.Controls.SetChildIndex(Me.pnlMemberList, 0)
        Me.Controls.SetChildIndex(Me.btnRecharge_Old, 0)
        Me.Controls.SetChildIndex(Me.btnEmoticon, 0)
        Me.Controls.SetChildIndex(Me.pnlSpChar, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel3, 0)
        Me.Controls.SetChildIndex(Me.pnlSearchOption, 0)
        Me.Controls.SetChildIndex(Me.rdoViewSavedMessage, 0)
        Me.Controls.SetChildIndex(Me.rdoViewMemberList, 0)
        Me.Controls.SetChildIndex(Me.rdoViewMacro, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnMMS, 0)
        Me.VistaPanel3.ResumeLayout(False)
        Me.pnlSearchOption.ResumeLayout(False)
        Me.pnlSearchOption.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picMsgDiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMMS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSavedMessage.ResumeLayout(False)
        Me.pnlMacro.ResumeLayout(False)
        Me.pnlMemberList.ResumeLayout(False)
        Me.pnlMemberList.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rdoViewMemberList As System.Windows.Forms.RadioButton
    Friend WithEvents rdoViewSavedMessage As System.Windows.Forms.RadioButton
    Friend WithEvents btnRecharge_Old As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnEmoticon As NControlLibrary3.VistaControls.VistaButton
    Friend VistaPanel3 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkSplitTF As System.Windows.Forms.CheckBox
    Friend WithEvents dtpReserveTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dtpReserveDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkReserveTF As System.Windows.Forms.CheckBox
    Friend pnlSpChar As NControlLibrary3.VistaControls.NgPanel
    Friend pnlSearchOption As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents txtSender As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtRemidInfo As System.Windows.Forms.Label
    Friend WithEvents txtReceiveInfo As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtSmsLength As System.Windows.Forms.Label
    Friend WithEvents txtMessage As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblReceiver As System.Windows.Forms.Label
    Friend WithEvents cboReceive As System.Windows.Forms.ComboBox
    Friend WithEvents pnlSavedMessage As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents btnSaveMessageRemove As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnSaveCurrentMessage As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents lvMessage As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend pnlMacro As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents lvMacro As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlMemberList As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents lvMember As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Public WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkMmsTF As System.Windows.Forms.CheckBox
    Friend WithEvents txtMobile As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents lblNonMember As System.Windows.Forms.Label
    Friend WithEvents chkDuplicateCheck As System.Windows.Forms.CheckBox
    Friend WithEvents rdoViewMacro As System.Windows.Forms.RadioButton
    Friend WithEvents picMsgDiv As System.Windows.Forms.PictureBox
    Friend WithEvents picMMS As System.Windows.Forms.PictureBox
    Public WithEvents btnRefresh As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents imgMMSButton As System.Windows.Forms.ImageList
    Public WithEvents btnMMS As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents imgMMS As System.Windows.Forms.ImageList
End Class
