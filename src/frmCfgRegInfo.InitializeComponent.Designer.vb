Partial Class frmCfgRegInfo
    Inherits RaldeLin.frm1ShowDialogParent

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("학원정보", 0)
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("이용자정보", 0)
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("사업자정보", 0)
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("출입설정", 1)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("출입기타설정", 1)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("출입소리설정", 1)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("스킨설정", 1)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("발신번호 표시", 2)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("카드 단말기", 2)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("편리기능", 2)
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("배경설정", 3)
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("현금영수증", 2)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCfgRegInfo))
        Me.lvMenu = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.imgConfigType1 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgConfigType = New System.Windows.Forms.ImageList(Me.components)
        Me.UcCompanyInfo1 = New RaldeLin.ucCompanyInfo
        Me.UcUserInfo1 = New RaldeLin.ucUserInfo
        Me.pnCfg = New System.Windows.Forms.Panel
        Me.lblPageTitle = New System.Windows.Forms.Label
        Me.VistaPanel7 = New NControlLibrary3.VistaControls.NgPanel
        Me.chkMainComTF = New System.Windows.Forms.CheckBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.chkStartAttend = New System.Windows.Forms.CheckBox
        Me.chkJumin = New System.Windows.Forms.CheckBox
        Me.chkAutoAbsent = New System.Windows.Forms.CheckBox
        Me.chkStartMemberInfo = New System.Windows.Forms.CheckBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.chkAutoLogin = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.chkAutoStart = New System.Windows.Forms.CheckBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.cboRederPort = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtBirth = New NControlLibrary3.VistaControls.VistaBox
        Me.txtAttendAttendLate = New NControlLibrary3.VistaControls.VistaBox
        Me.txtAttendHome = New NControlLibrary3.VistaControls.VistaBox
        Me.txtAttendAttend = New NControlLibrary3.VistaControls.VistaBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.pnAttend = New System.Windows.Forms.Panel
        Me.VistaPanel3 = New NControlLibrary3.VistaControls.NgPanel
        Me.cboAttendKeypad = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtPayday = New NControlLibrary3.VistaControls.VistaBox
        Me.btnAttendFingerDBFind = New NControlLibrary3.VistaControls.VistaButton
        Me.btnPortConfirm = New NControlLibrary3.VistaControls.VistaButton
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.cboBarcodePort = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.lblAttendKeypad = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAttendFingerDB = New NControlLibrary3.VistaControls.VistaBox
        Me.txtAttendMoto = New NControlLibrary3.VistaControls.VistaBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.rdoAttendCheckMember = New System.Windows.Forms.RadioButton
        Me.rdoAttendCheckClass = New System.Windows.Forms.RadioButton
        Me.nudHomeLimite = New System.Windows.Forms.NumericUpDown
        Me.nudLateLimit = New System.Windows.Forms.NumericUpDown
        Me.nudAbsentLimit = New System.Windows.Forms.NumericUpDown
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cboAttendSkin = New System.Windows.Forms.ComboBox
        Me.txtSkinSize = New NControlLibrary3.VistaControls.VistaBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.pnlAttendSkin = New System.Windows.Forms.Panel
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.chkAlwaysTOP = New System.Windows.Forms.CheckBox
        Me.txtCurrentResolution = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel
        Me.picSkin = New System.Windows.Forms.Panel
        Me.txtSkinFileNotFound = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.pnAttendSound = New System.Windows.Forms.Panel
        Me.VistaPanel4 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label64 = New System.Windows.Forms.Label
        Me.chkSoundUseTF6 = New System.Windows.Forms.CheckBox
        Me.chkSoundUseTF5 = New System.Windows.Forms.CheckBox
        Me.chkSoundUseTF4 = New System.Windows.Forms.CheckBox
        Me.chkSoundUseTF3 = New System.Windows.Forms.CheckBox
        Me.chkSoundUseTF2 = New System.Windows.Forms.CheckBox
        Me.chkSoundUseTF7 = New System.Windows.Forms.CheckBox
        Me.chkSoundUseTF1 = New System.Windows.Forms.CheckBox
        Me.btnSearch6 = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSearch5 = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSoundPlay6 = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSearch4 = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSoundPlay5 = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSearch3 = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSoundPlay4 = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSearch2 = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSoundPlay3 = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSearch1 = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSoundPlay2 = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSoundPlay1 = New NControlLibrary3.VistaControls.VistaButton
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtSound6 = New NControlLibrary3.VistaControls.VistaBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtSound5 = New NControlLibrary3.VistaControls.VistaBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtSound4 = New NControlLibrary3.VistaControls.VistaBox
        Me.txtSound2 = New NControlLibrary3.VistaControls.VistaBox
        Me.txtSound3 = New NControlLibrary3.VistaControls.VistaBox
        Me.txtSound1 = New NControlLibrary3.VistaControls.VistaBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.pnCid = New System.Windows.Forms.Panel
        Me.Label48 = New System.Windows.Forms.Label
        Me.VistaPanel5 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.lvCidVoIp_LG = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.imgVoip = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCidVoIpLGAdd = New NControlLibrary3.VistaControls.VistaButton
        Me.btnCidVoipLGRemove = New NControlLibrary3.VistaControls.VistaButton
        Me.chkCidUsePCTF = New System.Windows.Forms.CheckBox
        Me.btnCidVoipSSRemove = New NControlLibrary3.VistaControls.VistaButton
        Me.btnCidVoIpSSAdd = New NControlLibrary3.VistaControls.VistaButton
        Me.lvCidVoIp_SS = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.pnBankground = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.VistaPanel6 = New NControlLibrary3.VistaControls.NgPanel
        Me.btnSearchBankground = New NControlLibrary3.VistaControls.VistaButton
        Me.txtBackground = New NControlLibrary3.VistaControls.VistaBox
        Me.rdoBackgroundUser = New System.Windows.Forms.RadioButton
        Me.rdoBackgroundBasic = New System.Windows.Forms.RadioButton
        Me.rdoBackgroundNothing = New System.Windows.Forms.RadioButton
        Me.Label63 = New System.Windows.Forms.Label
        Me.VistaPanel8 = New NControlLibrary3.VistaControls.NgPanel
        Me.txtBackgroundFileNotFound = New System.Windows.Forms.Label
        Me.picBackgroundInfo = New System.Windows.Forms.Panel
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.pnAttendTime = New System.Windows.Forms.Panel
        Me.VistaPanel9 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label68 = New System.Windows.Forms.Label
        Me.nudEarlyLimit = New System.Windows.Forms.NumericUpDown
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.pnlCashReceipt = New System.Windows.Forms.Panel
        Me.VistaPanel10 = New NControlLibrary3.VistaControls.NgPanel
        Me.btnCashReceiptAdd = New NControlLibrary3.VistaControls.VistaButton
        Me.txtDacomStatus = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.txtDacomDate = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.txtDacomBNum = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.txtDacomName = New System.Windows.Forms.Label
        Me.txtDacomID = New System.Windows.Forms.Label
        Me.txtDacomTitle = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.pnlConfigCompany = New System.Windows.Forms.Panel
        Me.Label78 = New System.Windows.Forms.Label
        Me.NgPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.txtCompanyAddress = New NControlLibrary3.VistaControls.VistaBox
        Me.txtCompanyItem = New NControlLibrary3.VistaControls.VistaBox
        Me.txtCompanyCondition = New NControlLibrary3.VistaControls.VistaBox
        Me.lblCustomerCenter = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.txtCompanyName = New NControlLibrary3.VistaControls.VistaBox
        Me.lblBusiness = New System.Windows.Forms.Label
        Me.txtCompanyNum = New NControlLibrary3.VistaControls.VistaBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.txtCompanyTitle = New NControlLibrary3.VistaControls.VistaBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.pnlKsNet = New System.Windows.Forms.Panel
        Me.Label92 = New System.Windows.Forms.Label
        Me.NgPanel2 = New NControlLibrary3.VistaControls.NgPanel
        Me.pnlCashReceiptType = New System.Windows.Forms.Panel
        Me.rdoCashReceiptTypeFalse = New System.Windows.Forms.RadioButton
        Me.rdoCashReceiptTypeTrue = New System.Windows.Forms.RadioButton
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.cboDongleSpeed = New System.Windows.Forms.ComboBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.chkDongleUseTF = New System.Windows.Forms.CheckBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.cboDonglePort = New System.Windows.Forms.ComboBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.pnlKsNetModel = New System.Windows.Forms.Panel
        Me.rdoKsNet_9050 = New System.Windows.Forms.RadioButton
        Me.Label162 = New System.Windows.Forms.Label
        Me.chkForCardTF = New System.Windows.Forms.CheckBox
        Me.chkForAcademyTF = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.btnBPortConfirm = New NControlLibrary3.VistaControls.VistaButton
        Me.rodCreditCheckC = New System.Windows.Forms.RadioButton
        Me.rodCreditCheckB = New System.Windows.Forms.RadioButton
        Me.rodCreditCheckA = New System.Windows.Forms.RadioButton
        Me.Label95 = New System.Windows.Forms.Label
        Me.txtKeNetMessage = New NControlLibrary3.VistaControls.VistaBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.cboKsNetSpeed = New System.Windows.Forms.ComboBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.chkKsNetUseTF = New System.Windows.Forms.CheckBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.cboKsNetPort = New System.Windows.Forms.ComboBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.pnCfg.SuspendLayout()
        Me.VistaPanel7.SuspendLayout()
        Me.pnAttend.SuspendLayout()
        Me.VistaPanel3.SuspendLayout()
        CType(Me.nudHomeLimite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLateLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAbsentLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAttendSkin.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.VistaPanel2.SuspendLayout()
        Me.picSkin.SuspendLayout()
        Me.pnAttendSound.SuspendLayout()
        Me.VistaPanel4.SuspendLayout()
        Me.pnCid.SuspendLayout()
        Me.VistaPanel5.SuspendLayout()
        Me.pnBankground.SuspendLayout()
        Me.VistaPanel6.SuspendLayout()
        Me.VistaPanel8.SuspendLayout()
        Me.pnAttendTime.SuspendLayout()
        Me.VistaPanel9.SuspendLayout()
        CType(Me.nudEarlyLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCashReceipt.SuspendLayout()
        Me.VistaPanel10.SuspendLayout()
        Me.pnlConfigCompany.SuspendLayout()
        Me.NgPanel1.SuspendLayout()
        Me.pnlKsNet.SuspendLayout()
        Me.NgPanel2.SuspendLayout()
        Me.pnlCashReceiptType.SuspendLayout()
        Me.pnlKsNetModel.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(1142, 803)
        Me.btnCancel.TabIndex = 5
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(1046, 803)
        Me.btnOK.TabIndex = 4
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 803)
        Me.btnErrorReports.TabIndex = 6
        '
        'lvMenu
        '
        Me.lvMenu.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvMenu.FullRowSelect = True
        Me.lvMenu.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvMenu.HideSelection = False
        ListViewItem8.Tag = "Company"
        ListViewItem9.Tag = "User"
        ListViewItem10.Tag = "CompanyInfo"
        ListViewItem1.Tag = "Attend"
        ListViewItem2.Tag = "AttendTime"
        ListViewItem3.Tag = "AttendSound"
        ListViewItem4.Tag = "AttendSkin"
        ListViewItem5.Tag = "CID"
        ListViewItem6.Tag = "KSNET"
        ListViewItem7.Tag = "Cfg"
        ListViewItem11.Tag = "Bankground"
        ListViewItem12.Tag = "CashReceipt"
        Me.lvMenu.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem12, ListViewItem7, ListViewItem11})
        Me.lvMenu.Location = New System.Drawing.Point(8, 8)
        Me.lvMenu.MultiSelect = False
        Me.lvMenu.Name = "lvMenu"
        Me.lvMenu.Size = New System.Drawing.Size(144, 464)
        Me.lvMenu.SmallImageList = Me.imgConfigType1
        Me.lvMenu.TabIndex = 0
        Me.lvMenu.UseCompatibleStateImageBehavior = False
        Me.lvMenu.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "컬럼0"
        Me.ColumnHeader1.Width = 135
        '
        'imgConfigType1
        '
        Me.imgConfigType1.ImageStream = CType(resources.GetObject("imgConfigType1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgConfigType1.TransparentColor = System.Drawing.Color.Transparent
        Me.imgConfigType1.Images.SetKeyName(0, "0.png")
        Me.imgConfigType1.Images.SetKeyName(1, "1.png")
        Me.imgConfigType1.Images.SetKeyName(2, "2.png")
        Me.imgConfigType1.Images.SetKeyName(3, "3.png")
        '
        'imgConfigType
        '
        Me.imgConfigType.ImageStream = CType(resources.GetObject("imgConfigType.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgConfigType.TransparentColor = System.Drawing.Color.Transparent
        Me.imgConfigType.Images.SetKeyName(0, "folder 1-24.png")
        Me.imgConfigType.Images.SetKeyName(1, "folder 2-24.png")
        Me.imgConfigType.Images.SetKeyName(2, "folder 3-24.png")
        Me.imgConfigType.Images.SetKeyName(3, "folder 4-24.png")
        Me.imgConfigType.Images.SetKeyName(4, "folder 5-24.png")
        Me.imgConfigType.Images.SetKeyName(5, "folder 6-24.png")
        '
        'UcCompanyInfo1
        '
        Me.UcCompanyInfo1.BackColor = System.Drawing.Color.White
        Me.UcCompanyInfo1.Location = New System.Drawing.Point(456, 16)
        Me.UcCompanyInfo1.Name = "UcCompanyInfo1"
        Me.UcCompanyInfo1.Size = New System.Drawing.Size(784, 472)
        Me.UcCompanyInfo1.TabIndex = 3
        Me.UcCompanyInfo1.Tag = "1"
        Me.UcCompanyInfo1.Visible = False
        '
        'UcUserInfo1
        '
        Me.UcUserInfo1.BackColor = System.Drawing.Color.White
        Me.UcUserInfo1.fnCompanyKey = ""
        Me.UcUserInfo1.fnEmail = ""
        Me.UcUserInfo1.fnMobile = "010--"
        Me.UcUserInfo1.fnUserIdx = 0
        Me.UcUserInfo1.fnUserJumin = ""
        Me.UcUserInfo1.fnUserName = ""
        Me.UcUserInfo1.Location = New System.Drawing.Point(424, 40)
        Me.UcUserInfo1.Name = "UcUserInfo1"
        Me.UcUserInfo1.Size = New System.Drawing.Size(784, 472)
        Me.UcUserInfo1.TabIndex = 2
        Me.UcUserInfo1.Tag = "3"
        Me.UcUserInfo1.Visible = False
        '
        'pnCfg
        '
        Me.pnCfg.BackColor = System.Drawing.Color.Transparent
        Me.pnCfg.Controls.Add(Me.lblPageTitle)
        Me.pnCfg.Controls.Add(Me.VistaPanel7)
        Me.pnCfg.Location = New System.Drawing.Point(216, 208)
        Me.pnCfg.Name = "pnCfg"
        Me.pnCfg.Size = New System.Drawing.Size(784, 472)
        Me.pnCfg.TabIndex = 0
        '
        'lblPageTitle
        '
        Me.lblPageTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblPageTitle.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPageTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblPageTitle.Name = "lblPageTitle"
        Me.lblPageTitle.Size = New System.Drawing.Size(432, 24)
        Me.lblPageTitle.TabIndex = 0
        Me.lblPageTitle.Text = "편리기능"
        Me.lblPageTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel7
        '
        Me.VistaPanel7.Controls.Add(Me.chkMainComTF)
        Me.VistaPanel7.Controls.Add(Me.Label54)
        Me.VistaPanel7.Controls.Add(Me.Label30)
        Me.VistaPanel7.Controls.Add(Me.chkStartAttend)
        Me.VistaPanel7.Controls.Add(Me.chkJumin)
        Me.VistaPanel7.Controls.Add(Me.chkAutoAbsent)
        Me.VistaPanel7.Controls.Add(Me.chkStartMemberInfo)
        Me.VistaPanel7.Controls.Add(Me.Label53)
        Me.VistaPanel7.Controls.Add(Me.Label55)
        Me.VistaPanel7.Controls.Add(Me.Label29)
        Me.VistaPanel7.Controls.Add(Me.chkAutoLogin)
        Me.VistaPanel7.Controls.Add(Me.Label9)
        Me.VistaPanel7.Controls.Add(Me.chkAutoStart)
        Me.VistaPanel7.Controls.Add(Me.Label58)
        Me.VistaPanel7.Controls.Add(Me.Label57)
        Me.VistaPanel7.Controls.Add(Me.Label56)
        Me.VistaPanel7.Controls.Add(Me.Label2)
        Me.VistaPanel7.Controls.Add(Me.Label13)
        Me.VistaPanel7.Controls.Add(Me.Label8)
        Me.VistaPanel7.Controls.Add(Me.Label11)
        Me.VistaPanel7.Location = New System.Drawing.Point(0, 32)
        Me.VistaPanel7.Name = "VistaPanel7"
        Me.VistaPanel7.Size = New System.Drawing.Size(784, 432)
        Me.VistaPanel7.Style3D = False
        Me.VistaPanel7.StyleNo = False
        Me.VistaPanel7.StyleNoOutLine = False
        Me.VistaPanel7.StyleToolBar = False
        Me.VistaPanel7.TabIndex = 0
        '
        'chkMainComTF
        '
        Me.chkMainComTF.BackColor = System.Drawing.Color.Transparent
        Me.chkMainComTF.Checked = True
        Me.chkMainComTF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMainComTF.Location = New System.Drawing.Point(120, 328)
        Me.chkMainComTF.Name = "chkMainComTF"
        Me.chkMainComTF.Size = New System.Drawing.Size(184, 24)
        Me.chkMainComTF.TabIndex = 13
        Me.chkMainComTF.Text = "자동 발신컴퓨터로 사용"
        Me.ToolTip1.SetToolTip(Me.chkMainComTF, "항상 켜져있을 컴퓨터를 선택하세요." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "여러컴퓨터에서 체크 되어 " & _
                "있을경우 SMS가 여러번 발송될 수 있습니다.")
        Me.chkMainComTF.UseVisualStyleBackColor = False
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(16, 264)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(752, 23)
        Me.Label54.TabIndex = 9
        Me.Label54.Text = "자동 결석 처리를 위한 설정입니다."
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(16, 152)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(752, 23)
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "에듀하이 로그인 후 자동으로 실행된 기능을 선택하여 주세요."
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkStartAttend
        '
        Me.chkStartAttend.BackColor = System.Drawing.Color.Transparent
        Me.chkStartAttend.Location = New System.Drawing.Point(120, 217)
        Me.chkStartAttend.Name = "chkStartAttend"
        Me.chkStartAttend.Size = New System.Drawing.Size(192, 24)
        Me.chkStartAttend.TabIndex = 9
        Me.chkStartAttend.Text = "출입 체크"
        Me.chkStartAttend.UseVisualStyleBackColor = False
        '
        'chkJumin
        '
        Me.chkJumin.BackColor = System.Drawing.Color.Transparent
        Me.chkJumin.Location = New System.Drawing.Point(120, 384)
        Me.chkJumin.Name = "chkJumin"
        Me.chkJumin.Size = New System.Drawing.Size(192, 24)
        Me.chkJumin.TabIndex = 8
        Me.chkJumin.Text = "주민등록번호 뒷자리표시"
        Me.chkJumin.UseVisualStyleBackColor = False
        Me.chkJumin.Visible = False
        '
        'chkAutoAbsent
        '
        Me.chkAutoAbsent.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoAbsent.Location = New System.Drawing.Point(120, 296)
        Me.chkAutoAbsent.Name = "chkAutoAbsent"
        Me.chkAutoAbsent.Size = New System.Drawing.Size(192, 24)
        Me.chkAutoAbsent.TabIndex = 11
        Me.chkAutoAbsent.Text = "자동결석처리 사용"
        Me.chkAutoAbsent.UseVisualStyleBackColor = False
        '
        'chkStartMemberInfo
        '
        Me.chkStartMemberInfo.BackColor = System.Drawing.Color.Transparent
        Me.chkStartMemberInfo.Location = New System.Drawing.Point(120, 184)
        Me.chkStartMemberInfo.Name = "chkStartMemberInfo"
        Me.chkStartMemberInfo.Size = New System.Drawing.Size(192, 24)
        Me.chkStartMemberInfo.TabIndex = 8
        Me.chkStartMemberInfo.Text = "원생 종합 정보"
        Me.chkStartMemberInfo.UseVisualStyleBackColor = False
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Location = New System.Drawing.Point(16, 384)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(96, 23)
        Me.Label53.TabIndex = 7
        Me.Label53.Text = "주민등록번호:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label53.Visible = False
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Location = New System.Drawing.Point(16, 296)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(96, 23)
        Me.Label55.TabIndex = 10
        Me.Label55.Text = "자동결석처리:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(16, 184)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(96, 23)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "에듀하이 시작:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAutoLogin
        '
        Me.chkAutoLogin.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoLogin.Location = New System.Drawing.Point(120, 104)
        Me.chkAutoLogin.Name = "chkAutoLogin"
        Me.chkAutoLogin.Size = New System.Drawing.Size(192, 24)
        Me.chkAutoLogin.TabIndex = 5
        Me.chkAutoLogin.Text = "프로그램 실행시 자동로그인"
        Me.chkAutoLogin.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(16, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(752, 23)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "프로그램을 편리하게 사용하기 위한 옵션을 설정해 주세요."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAutoStart
        '
        Me.chkAutoStart.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoStart.Location = New System.Drawing.Point(120, 71)
        Me.chkAutoStart.Name = "chkAutoStart"
        Me.chkAutoStart.Size = New System.Drawing.Size(192, 24)
        Me.chkAutoStart.TabIndex = 3
        Me.chkAutoStart.Text = "윈도우 시작시 자동시작"
        Me.chkAutoStart.UseVisualStyleBackColor = False
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label58.Location = New System.Drawing.Point(120, 352)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(456, 24)
        Me.Label58.TabIndex = 14
        Me.Label58.Text = "*설정후 재시작해야 설정이 적용됩니다."
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label57.Location = New System.Drawing.Point(312, 328)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(456, 24)
        Me.Label57.TabIndex = 14
        Me.Label57.Text = "*항상 켜져 있는 한데의 컴퓨터에만 설정합니다."
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label56.Location = New System.Drawing.Point(312, 296)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(456, 32)
        Me.Label56.TabIndex = 12
        Me.Label56.Text = "*SMS발송여부와 상관없이 설정된 시간에 등원하지 않으면 결석처리 합니다. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  ※결석SMS" & _
            "를 사용할 경우도 자동으로 결석처리 됩니다."
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(312, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(368, 23)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "*윈도우가 시작되면 프로그램이 자동으로 실행됩니다."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(16, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 23)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "시작 설정:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(312, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(448, 23)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "*프로그램 실행시 아이디 페스워드가 저장되어 있을경우 자동으로 로그인 합니다."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(16, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "편리 기능 설정"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(16, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 23)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "RF Card 포트:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRederPort
        '
        Me.cboRederPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRederPort.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboRederPort.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboRederPort.FormattingEnabled = True
        Me.cboRederPort.Location = New System.Drawing.Point(112, 49)
        Me.cboRederPort.Name = "cboRederPort"
        Me.cboRederPort.Size = New System.Drawing.Size(96, 21)
        Me.cboRederPort.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Green
        Me.Label16.Location = New System.Drawing.Point(400, 288)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 23)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "생일:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(400, 256)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 23)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "귀가:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(16, 288)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 23)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "지각:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(16, 256)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 23)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "출입:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBirth
        '
        Me.txtBirth.fnSetEnterToTabTF = False
        Me.txtBirth.ForeColor = System.Drawing.Color.Black
        Me.txtBirth.InputAutoComma = False
        Me.txtBirth.InputDecimalPoint = False
        Me.txtBirth.InputMinus = False
        Me.txtBirth.InputNumber = False
        Me.txtBirth.InputPlus = False
        Me.txtBirth.InputRequire = False
        Me.txtBirth.Location = New System.Drawing.Point(496, 289)
        Me.txtBirth.MaxLength = 100
        Me.txtBirth.Name = "txtBirth"
        Me.txtBirth.SetBackColorChange = True
        Me.txtBirth.Size = New System.Drawing.Size(272, 21)
        Me.txtBirth.TabIndex = 19
        Me.txtBirth.TextDefault = ""
        '
        'txtAttendAttendLate
        '
        Me.txtAttendAttendLate.fnSetEnterToTabTF = False
        Me.txtAttendAttendLate.ForeColor = System.Drawing.Color.Black
        Me.txtAttendAttendLate.InputAutoComma = False
        Me.txtAttendAttendLate.InputDecimalPoint = False
        Me.txtAttendAttendLate.InputMinus = False
        Me.txtAttendAttendLate.InputNumber = False
        Me.txtAttendAttendLate.InputPlus = False
        Me.txtAttendAttendLate.InputRequire = False
        Me.txtAttendAttendLate.Location = New System.Drawing.Point(112, 289)
        Me.txtAttendAttendLate.MaxLength = 100
        Me.txtAttendAttendLate.Name = "txtAttendAttendLate"
        Me.txtAttendAttendLate.SetBackColorChange = True
        Me.txtAttendAttendLate.Size = New System.Drawing.Size(272, 21)
        Me.txtAttendAttendLate.TabIndex = 17
        Me.txtAttendAttendLate.TextDefault = ""
        '
        'txtAttendHome
        '
        Me.txtAttendHome.fnSetEnterToTabTF = False
        Me.txtAttendHome.ForeColor = System.Drawing.Color.Black
        Me.txtAttendHome.InputAutoComma = False
        Me.txtAttendHome.InputDecimalPoint = False
        Me.txtAttendHome.InputMinus = False
        Me.txtAttendHome.InputNumber = False
        Me.txtAttendHome.InputPlus = False
        Me.txtAttendHome.InputRequire = False
        Me.txtAttendHome.Location = New System.Drawing.Point(496, 257)
        Me.txtAttendHome.MaxLength = 100
        Me.txtAttendHome.Name = "txtAttendHome"
        Me.txtAttendHome.SetBackColorChange = True
        Me.txtAttendHome.Size = New System.Drawing.Size(272, 21)
        Me.txtAttendHome.TabIndex = 15
        Me.txtAttendHome.TextDefault = ""
        '
        'txtAttendAttend
        '
        Me.txtAttendAttend.fnSetEnterToTabTF = False
        Me.txtAttendAttend.ForeColor = System.Drawing.Color.Black
        Me.txtAttendAttend.InputAutoComma = False
        Me.txtAttendAttend.InputDecimalPoint = False
        Me.txtAttendAttend.InputMinus = False
        Me.txtAttendAttend.InputNumber = False
        Me.txtAttendAttend.InputPlus = False
        Me.txtAttendAttend.InputRequire = False
        Me.txtAttendAttend.Location = New System.Drawing.Point(112, 257)
        Me.txtAttendAttend.MaxLength = 100
        Me.txtAttendAttend.Name = "txtAttendAttend"
        Me.txtAttendAttend.SetBackColorChange = True
        Me.txtAttendAttend.Size = New System.Drawing.Size(272, 21)
        Me.txtAttendAttend.TabIndex = 13
        Me.txtAttendAttend.TextDefault = ""
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label20.Location = New System.Drawing.Point(16, 192)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 23)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "알림말 설정"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnAttend
        '
        Me.pnAttend.BackColor = System.Drawing.Color.Transparent
        Me.pnAttend.Controls.Add(Me.VistaPanel3)
        Me.pnAttend.Controls.Add(Me.Label1)
        Me.pnAttend.Location = New System.Drawing.Point(392, 64)
        Me.pnAttend.Name = "pnAttend"
        Me.pnAttend.Size = New System.Drawing.Size(784, 472)
        Me.pnAttend.TabIndex = 1
        '
        'VistaPanel3
        '
        Me.VistaPanel3.AutoScroll = True
        Me.VistaPanel3.Controls.Add(Me.cboAttendKeypad)
        Me.VistaPanel3.Controls.Add(Me.Label5)
        Me.VistaPanel3.Controls.Add(Me.txtPayday)
        Me.VistaPanel3.Controls.Add(Me.btnAttendFingerDBFind)
        Me.VistaPanel3.Controls.Add(Me.btnPortConfirm)
        Me.VistaPanel3.Controls.Add(Me.Label16)
        Me.VistaPanel3.Controls.Add(Me.Label17)
        Me.VistaPanel3.Controls.Add(Me.Label42)
        Me.VistaPanel3.Controls.Add(Me.Label39)
        Me.VistaPanel3.Controls.Add(Me.Label69)
        Me.VistaPanel3.Controls.Add(Me.Label15)
        Me.VistaPanel3.Controls.Add(Me.Label18)
        Me.VistaPanel3.Controls.Add(Me.cboBarcodePort)
        Me.VistaPanel3.Controls.Add(Me.cboRederPort)
        Me.VistaPanel3.Controls.Add(Me.Label6)
        Me.VistaPanel3.Controls.Add(Me.Label19)
        Me.VistaPanel3.Controls.Add(Me.Label31)
        Me.VistaPanel3.Controls.Add(Me.lblAttendKeypad)
        Me.VistaPanel3.Controls.Add(Me.Label4)
        Me.VistaPanel3.Controls.Add(Me.txtBirth)
        Me.VistaPanel3.Controls.Add(Me.txtAttendAttendLate)
        Me.VistaPanel3.Controls.Add(Me.txtAttendHome)
        Me.VistaPanel3.Controls.Add(Me.txtAttendFingerDB)
        Me.VistaPanel3.Controls.Add(Me.txtAttendMoto)
        Me.VistaPanel3.Controls.Add(Me.Label10)
        Me.VistaPanel3.Controls.Add(Me.txtAttendAttend)
        Me.VistaPanel3.Controls.Add(Me.Label20)
        Me.VistaPanel3.Location = New System.Drawing.Point(0, 32)
        Me.VistaPanel3.Name = "VistaPanel3"
        Me.VistaPanel3.Size = New System.Drawing.Size(784, 432)
        Me.VistaPanel3.Style3D = False
        Me.VistaPanel3.StyleNo = False
        Me.VistaPanel3.StyleNoOutLine = False
        Me.VistaPanel3.StyleToolBar = False
        Me.VistaPanel3.TabIndex = 0
        '
        'cboAttendKeypad
        '
        Me.cboAttendKeypad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAttendKeypad.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboAttendKeypad.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboAttendKeypad.FormattingEnabled = True
        Me.cboAttendKeypad.Location = New System.Drawing.Point(112, 112)
        Me.cboAttendKeypad.Name = "cboAttendKeypad"
        Me.cboAttendKeypad.Size = New System.Drawing.Size(176, 21)
        Me.cboAttendKeypad.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Green
        Me.Label5.Location = New System.Drawing.Point(16, 320)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "납부일:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayday
        '
        Me.txtPayday.fnSetEnterToTabTF = False
        Me.txtPayday.ForeColor = System.Drawing.Color.Black
        Me.txtPayday.InputAutoComma = False
        Me.txtPayday.InputDecimalPoint = False
        Me.txtPayday.InputMinus = False
        Me.txtPayday.InputNumber = False
        Me.txtPayday.InputPlus = False
        Me.txtPayday.InputRequire = False
        Me.txtPayday.Location = New System.Drawing.Point(112, 321)
        Me.txtPayday.MaxLength = 100
        Me.txtPayday.Name = "txtPayday"
        Me.txtPayday.SetBackColorChange = True
        Me.txtPayday.Size = New System.Drawing.Size(272, 21)
        Me.txtPayday.TabIndex = 21
        Me.txtPayday.TextDefault = ""
        '
        'btnAttendFingerDBFind
        '
        Me.btnAttendFingerDBFind.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.LightBlue
        Me.btnAttendFingerDBFind.Location = New System.Drawing.Point(392, 143)
        Me.btnAttendFingerDBFind.Name = "btnAttendFingerDBFind"
        Me.btnAttendFingerDBFind.SetImageXGap = 0
        Me.btnAttendFingerDBFind.SetImageYGap = 0
        Me.btnAttendFingerDBFind.SetXGap = 0
        Me.btnAttendFingerDBFind.SetYGap = 0
        Me.btnAttendFingerDBFind.Size = New System.Drawing.Size(88, 24)
        Me.btnAttendFingerDBFind.TabIndex = 4
        Me.btnAttendFingerDBFind.Text = "찾아보기"
        Me.btnAttendFingerDBFind.UseVisualStyleBackColor = True
        '
        'btnPortConfirm
        '
        Me.btnPortConfirm.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.LightBlue
        Me.btnPortConfirm.Location = New System.Drawing.Point(216, 48)
        Me.btnPortConfirm.Name = "btnPortConfirm"
        Me.btnPortConfirm.SetImageXGap = 0
        Me.btnPortConfirm.SetImageYGap = 0
        Me.btnPortConfirm.SetXGap = 0
        Me.btnPortConfirm.SetYGap = 0
        Me.btnPortConfirm.Size = New System.Drawing.Size(72, 24)
        Me.btnPortConfirm.TabIndex = 4
        Me.btnPortConfirm.Text = "장치관리자"
        Me.btnPortConfirm.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Location = New System.Drawing.Point(16, 144)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(96, 23)
        Me.Label42.TabIndex = 6
        Me.Label42.Text = "지문파일경로:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Location = New System.Drawing.Point(16, 112)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(96, 23)
        Me.Label39.TabIndex = 6
        Me.Label39.Text = "키패드:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Location = New System.Drawing.Point(16, 79)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(96, 23)
        Me.Label69.TabIndex = 2
        Me.Label69.Text = "Barcode 포트:"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBarcodePort
        '
        Me.cboBarcodePort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarcodePort.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboBarcodePort.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboBarcodePort.FormattingEnabled = True
        Me.cboBarcodePort.Location = New System.Drawing.Point(112, 80)
        Me.cboBarcodePort.Name = "cboBarcodePort"
        Me.cboBarcodePort.Size = New System.Drawing.Size(96, 21)
        Me.cboBarcodePort.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 224)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "원훈:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label31.Location = New System.Drawing.Point(400, 320)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(376, 23)
        Me.Label31.TabIndex = 22
        Me.Label31.Text = "*납부일과 납부일 3일후까지 표시됩니다."
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAttendKeypad
        '
        Me.lblAttendKeypad.BackColor = System.Drawing.Color.Transparent
        Me.lblAttendKeypad.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblAttendKeypad.Location = New System.Drawing.Point(296, 112)
        Me.lblAttendKeypad.Name = "lblAttendKeypad"
        Me.lblAttendKeypad.Size = New System.Drawing.Size(480, 23)
        Me.lblAttendKeypad.TabIndex = 8
        Me.lblAttendKeypad.Text = "*키패드는 사용하지 않습니다."
        Me.lblAttendKeypad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(296, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(480, 48)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "*RF카드 리더기 및 바코드 리더기 통신포트를 설정하세요." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*RF카드 포트" & _
            "와 바코드 포트를 다르게 설정해주세요. (동일 포트 설정시 충돌)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAttendFingerDB
        '
        Me.txtAttendFingerDB.BackColor = System.Drawing.Color.White
        Me.txtAttendFingerDB.fnSetEnterToTabTF = False
        Me.txtAttendFingerDB.ForeColor = System.Drawing.Color.Black
        Me.txtAttendFingerDB.InputAutoComma = False
        Me.txtAttendFingerDB.InputDecimalPoint = False
        Me.txtAttendFingerDB.InputMinus = False
        Me.txtAttendFingerDB.InputNumber = False
        Me.txtAttendFingerDB.InputPlus = False
        Me.txtAttendFingerDB.InputRequire = False
        Me.txtAttendFingerDB.Location = New System.Drawing.Point(112, 145)
        Me.txtAttendFingerDB.MaxLength = 100
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
