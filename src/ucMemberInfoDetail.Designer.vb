Partial Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    'Windows 폼 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMemberInfoDetail))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.btnChangeFinger = New NControlLibrary3.NControlMiniButton
        Me.pn = New System.Windows.Forms.Panel
        Me.btnChangeBarcode = New NControlLibrary3.NControlMiniButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtBarcodeNumber = New NControlLibrary3.VistaControls.VistaBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtFingerPrint = New NControlLibrary3.VistaControls.VistaBox
        Me.btnChangeCard = New NControlLibrary3.NControlMiniButton
        Me.txtCardNumber = New NControlLibrary3.VistaControls.VistaBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblMemoEditStatus = New System.Windows.Forms.Label
        Me.lblTeacherMemo = New System.Windows.Forms.Label
        Me.txtEtcMemo = New NControlLibrary3.VistaControls.VistaBox
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnMiniPointInit = New NControlLibrary3.NControlMiniButton
        Me.txtParent = New NControlLibrary3.VistaControls.VistaBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPoint = New NControlLibrary3.VistaControls.VistaBox
        Me.txtSchoolGrade = New NControlLibrary3.VistaControls.VistaBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSchoolDiv = New NControlLibrary3.VistaControls.VistaBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSchoolName = New NControlLibrary3.VistaControls.VistaBox
        Me.txtPayCount = New NControlLibrary3.VistaControls.VistaBox
        Me.txtPayDate = New NControlLibrary3.VistaControls.VistaBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtEmail = New NControlLibrary3.VistaControls.VistaBox
        Me.tabSecede = New System.Windows.Forms.TabPage
        Me.lvSecede = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader
        Me.imgSubject1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnAttendTimeModify = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSubjectPayment = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSubjectModify = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSubjectDel = New NControlLibrary3.VistaControls.VistaButton
        Me.lvSubject = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.btnPayModify = New NControlLibrary3.VistaControls.VistaButton
        Me.btnPayDelete = New NControlLibrary3.VistaControls.VistaButton
        Me.lvPayment = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader
        Me.imgMoney1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btnAttendDel = New NControlLibrary3.NControlMiniButton
        Me.rdoAttendViewDivList = New System.Windows.Forms.RadioButton
        Me.rdoAttendViewDivCalendar = New System.Windows.Forms.RadioButton
        Me.pnlAttendCalendar = New System.Windows.Forms.Panel
        Me.ucCalendarAttend = New NControlLibrary3.NControlCalendarMini
        Me.lvAttend = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.imgAttendIcon1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnAttendView = New System.Windows.Forms.Panel
        Me.lvAttendList = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader130 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader
        Me.imgAttendIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.dtpAttend = New NControlLibrary3.NControlDateTermPicker
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.btnCounselModify = New NControlLibrary3.VistaControls.VistaButton
        Me.btnCounselDel = New NControlLibrary3.VistaControls.VistaButton
        Me.lvCounsel = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.btnCallModify = New NControlLibrary3.VistaControls.VistaButton
        Me.dtpCall = New NControlLibrary3.NControlDateTermPicker
        Me.lvCall = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.imgCall1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.btnPointModify = New NControlLibrary3.VistaControls.VistaButton
        Me.btnPointInit = New NControlLibrary3.VistaControls.VistaButton
        Me.btnPointRemove = New NControlLibrary3.VistaControls.VistaButton
        Me.dtpPoint = New NControlLibrary3.NControlDateTermPicker
        Me.lvPoint = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.btnShow = New NControlLibrary3.VistaControls.VistaButton
        Me.btnDelete = New NControlLibrary3.VistaControls.VistaButton
        Me.dtpSms = New NControlLibrary3.NControlDateTermPicker
        Me.lvSMS = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader
        Me.imgMessage1 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgSubject = New System.Windows.Forms.ImageList(Me.components)
        Me.imgMoney = New System.Windows.Forms.ImageList(Me.components)
        Me.imgCall = New System.Windows.Forms.ImageList(Me.components)
        Me.imgMessage = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pn.SuspendLayout()
        Me.VistaPanel2.SuspendLayout()
        Me.tabSecede.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.pnlAttendCalendar.SuspendLayout()
        Me.pnAttendView.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.tabSecede)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(760, 305)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.VistaPanel1)
        Me.TabPage1.Controls.Add(Me.VistaPanel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(752, 279)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "기본 정보"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.VistaPanel1.Controls.Add(Me.btnChangeFinger)
        Me.VistaPanel1.Controls.Add(Me.pn)
        Me.VistaPanel1.Controls.Add(Me.Label8)
        Me.VistaPanel1.Controls.Add(Me.txtFingerPrint)
        Me.VistaPanel1.Controls.Add(Me.btnChangeCard)
        Me.VistaPanel1.Controls.Add(Me.txtCardNumber)
        Me.VistaPanel1.Controls.Add(Me.Label7)
        Me.VistaPanel1.Controls.Add(Me.lblMemoEditStatus)
        Me.VistaPanel1.Controls.Add(Me.lblTeacherMemo)
        Me.VistaPanel1.Controls.Add(Me.txtEtcMemo)
        Me.VistaPanel1.Location = New System.Drawing.Point(296, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(448, 265)
        Me.VistaPanel1.Style3D = False
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 1
        '
        'btnChangeFinger
        '
        Me.btnChangeFinger.BackColor = System.Drawing.SystemColors.Control
        Me.btnChangeFinger.BackgroundImage = CType(resources.GetObject("btnChangeFinger.BackgroundImage"), System.Drawing.Image)
        Me.btnChangeFinger.ButtonEnabled = True
        Me.btnChangeFinger.ButtonType = 4
        Me.btnChangeFinger.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.Sensor
        Me.btnChangeFinger.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChangeFinger.Location = New System.Drawing.Point(280, 16)
        Me.btnChangeFinger.Name = "btnChangeFinger"
        Me.btnChangeFinger.Size = New System.Drawing.Size(40, 21)
        Me.btnChangeFinger.TabIndex = 4
        '
        'pn
        '
        Me.pn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pn.BackColor = System.Drawing.Color.Transparent
        Me.pn.Controls.Add(Me.btnChangeBarcode)
        Me.pn.Controls.Add(Me.Label6)
        Me.pn.Controls.Add(Me.txtBarcodeNumber)
        Me.pn.Location = New System.Drawing.Point(328, 16)
        Me.pn.MaximumSize = New System.Drawing.Size(152, 24)
        Me.pn.MinimumSize = New System.Drawing.Size(72, 24)
        Me.pn.Name = "pn"
        Me.pn.Size = New System.Drawing.Size(104, 24)
        Me.pn.TabIndex = 8
        '
        'btnChangeBarcode
        '
        Me.btnChangeBarcode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChangeBarcode.BackColor = System.Drawing.SystemColors.Control
        Me.btnChangeBarcode.BackgroundImage = CType(resources.GetObject("btnChangeBarcode.BackgroundImage"), System.Drawing.Image)
        Me.btnChangeBarcode.ButtonEnabled = True
        Me.btnChangeBarcode.ButtonType = 4
        Me.btnChangeBarcode.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.Sensor
        Me.btnChangeBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChangeBarcode.Location = New System.Drawing.Point(64, 0)
        Me.btnChangeBarcode.Name = "btnChangeBarcode"
        Me.btnChangeBarcode.Size = New System.Drawing.Size(40, 21)
        Me.btnChangeBarcode.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(-40, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 23)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "바코드:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBarcodeNumber
        '
        Me.txtBarcodeNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBarcodeNumber.BackColor = System.Drawing.Color.White
        Me.txtBarcodeNumber.fnSetEnterToTabTF = False
        Me.txtBarcodeNumber.ForeColor = System.Drawing.Color.Black
        Me.txtBarcodeNumber.InputAutoComma = False
        Me.txtBarcodeNumber.InputDecimalPoint = False
        Me.txtBarcodeNumber.InputMinus = False
        Me.txtBarcodeNumber.InputNumber = False
        Me.txtBarcodeNumber.InputPlus = False
        Me.txtBarcodeNumber.InputRequire = False
        Me.txtBarcodeNumber.Location = New System.Drawing.Point(8, 0)
        Me.txtBarcodeNumber.MaxLength = 30
        Me.txtBarcodeNumber.Name = "txtBarcodeNumber"
        Me.txtBarcodeNumber.ReadOnly = True
        Me.txtBarcodeNumber.SetBackColorChange = True
        Me.txtBarcodeNumber.Size = New System.Drawing.Size(58, 21)
        Me.txtBarcodeNumber.TabIndex = 3
        Me.txtBarcodeNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBarcodeNumber.TextDefault = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(176, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 23)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "지문:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFingerPrint
        '
        Me.txtFingerPrint.BackColor = System.Drawing.Color.White
        Me.txtFingerPrint.fnSetEnterToTabTF = False
        Me.txtFingerPrint.ForeColor = System.Drawing.Color.Black
        Me.txtFingerPrint.InputAutoComma = False
        Me.txtFingerPrint.InputDecimalPoint = False
        Me.txtFingerPrint.InputMinus = False
        Me.txtFingerPrint.InputNumber = False
        Me.txtFingerPrint.InputPlus = False
        Me.txtFingerPrint.InputRequire = False
        Me.txtFingerPrint.Location = New System.Drawing.Point(216, 16)
        Me.txtFingerPrint.MaxLength = 30
        Me.txtFingerPrint.Name = "txtFingerPrint"
        Me.txtFingerPrint.ReadOnly = True
        Me.txtFingerPrint.SetBackColorChange = True
        Me.txtFingerPrint.Size = New System.Drawing.Size(66, 21)
        Me.txtFingerPrint.TabIndex = 3
        Me.txtFingerPrint.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFingerPrint.TextDefault = ""
        Me.ToolTip1.SetToolTip(Me.txtFingerPrint, "지문 등록여부")
        '
        'btnChangeCard
        '
        Me.btnChangeCard.BackColor = System.Drawing.SystemColors.Control
        Me.btnChangeCard.BackgroundImage = CType(resources.GetObject("btnChangeCard.BackgroundImage"), System.Drawing.Image)
        Me.btnChangeCard.ButtonEnabled = True
        Me.btnChangeCard.ButtonType = 4
        Me.btnChangeCard.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.Sensor
        Me.btnChangeCard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChangeCard.Location = New System.Drawing.Point(128, 16)
        Me.btnChangeCard.Name = "btnChangeCard"
        Me.btnChangeCard.Size = New System.Drawing.Size(40, 21)
        Me.btnChangeCard.TabIndex = 2
        '
        'txtCardNumber
        '
        Me.txtCardNumber.BackColor = System.Drawing.Color.White
        Me.txtCardNumber.fnSetEnterToTabTF = False
        Me.txtCardNumber.ForeColor = System.Drawing.Color.Black
        Me.txtCardNumber.InputAutoComma = False
        Me.txtCardNumber.InputDecimalPoint = False
        Me.txtCardNumber.InputMinus = False
        Me.txtCardNumber.InputNumber = False
        Me.txtCardNumber.InputPlus = False
        Me.txtCardNumber.InputRequire = False
        Me.txtCardNumber.Location = New System.Drawing.Point(72, 16)
        Me.txtCardNumber.MaxLength = 30
        Me.txtCardNumber.Name = "txtCardNumber"
        Me.txtCardNumber.ReadOnly = True
        Me.txtCardNumber.SetBackColorChange = True
        Me.txtCardNumber.Size = New System.Drawing.Size(58, 21)
        Me.txtCardNumber.TabIndex = 1
        Me.txtCardNumber.Text = "12345678"
        Me.txtCardNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCardNumber.TextDefault = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(16, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "RF카드:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMemoEditStatus
        '
        Me.lblMemoEditStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblMemoEditStatus.ForeColor = System.Drawing.Color.Red
        Me.lblMemoEditStatus.Location = New System.Drawing.Point(96, 48)
        Me.lblMemoEditStatus.Name = "lblMemoEditStatus"
        Me.lblMemoEditStatus.Size = New System.Drawing.Size(256, 23)
        Me.lblMemoEditStatus.TabIndex = 6
        Me.lblMemoEditStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTeacherMemo
        '
        Me.lblTeacherMemo.BackColor = System.Drawing.Color.Transparent
        Me.lblTeacherMemo.Location = New System.Drawing.Point(16, 48)
        Me.lblTeacherMemo.Name = "lblTeacherMemo"
        Me.lblTeacherMemo.Size = New System.Drawing.Size(88, 23)
        Me.lblTeacherMemo.TabIndex = 5
        Me.lblTeacherMemo.Text = "선생님 메모:"
        Me.lblTeacherMemo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEtcMemo
        '
        Me.txtEtcMemo.AcceptsReturn = True
        Me.txtEtcMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtEtcMemo.fnSetEnterToTabTF = False
        Me.txtEtcMemo.ForeColor = System.Drawing.Color.Black
        Me.txtEtcMemo.InputAutoComma = False
        Me.txtEtcMemo.InputDecimalPoint = False
        Me.txtEtcMemo.InputMinus = False
        Me.txtEtcMemo.InputNumber = False
        Me.txtEtcMemo.InputPlus = False
        Me.txtEtcMemo.InputRequire = False
        Me.txtEtcMemo.Location = New System.Drawing.Point(16, 73)
        Me.txtEtcMemo.MaxLength = 1300
        Me.txtEtcMemo.Multiline = True
        Me.txtEtcMemo.Name = "txtEtcMemo"
        Me.txtEtcMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEtcMemo.SetBackColorChange = True
        Me.txtEtcMemo.Size = New System.Drawing.Size(416, 173)
        Me.txtEtcMemo.TabIndex = 7
        Me.txtEtcMemo.TextDefault = ""
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.VistaPanel2.Controls.Add(Me.Label4)
        Me.VistaPanel2.Controls.Add(Me.btnMiniPointInit)
        Me.VistaPanel2.Controls.Add(Me.txtParent)
        Me.VistaPanel2.Controls.Add(Me.Label5)
        Me.VistaPanel2.Controls.Add(Me.Label3)
        Me.VistaPanel2.Controls.Add(Me.txtPoint)
        Me.VistaPanel2.Controls.Add(Me.txtSchoolGrade)
        Me.VistaPanel2.Controls.Add(Me.Label1)
        Me.VistaPanel2.Controls.Add(Me.txtSchoolDiv)
        Me.VistaPanel2.Controls.Add(Me.Label11)
        Me.VistaPanel2.Controls.Add(Me.Label2)
        Me.VistaPanel2.Controls.Add(Me.txtSchoolName)
        Me.VistaPanel2.Controls.Add(Me.txtPayCount)
        Me.VistaPanel2.Controls.Add(Me.txtPayDate)
        Me.VistaPanel2.Controls.Add(Me.Label15)
        Me.VistaPanel2.Controls.Add(Me.txtEmail)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(280, 265)
        Me.VistaPanel2.Style3D = False
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "학부모:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMiniPointInit
        '
        Me.btnMiniPointInit.BackColor = System.Drawing.SystemColors.Control
        Me.btnMiniPointInit.BackgroundImage = CType(resources.GetObject("btnMiniPointInit.BackgroundImage"), System.Drawing.Image)
        Me.btnMiniPointInit.ButtonEnabled = True
        Me.btnMiniPointInit.ButtonType = 5
        Me.btnMiniPointInit.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.Delete
        Me.btnMiniPointInit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMiniPointInit.Location = New System.Drawing.Point(224, 176)
        Me.btnMiniPointInit.Name = "btnMiniPointInit"
        Me.btnMiniPointInit.Size = New System.Drawing.Size(40, 21)
        Me.btnMiniPointInit.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnMiniPointInit, "현재포인트가 0이되도록 포인트를 적립하거나 차감합니다.")
        '
        'txtParent
        '
        Me.txtParent.BackColor = System.Drawing.Color.White
        Me.txtParent.fnSetEnterToTabTF = False
        Me.txtParent.ForeColor = System.Drawing.Color.Black
        Me.txtParent.InputAutoComma = False
        Me.txtParent.InputDecimalPoint = False
        Me.txtParent.InputMinus = False
        Me.txtParent.InputNumber = False
        Me.txtParent.InputPlus = False
        Me.txtParent.InputRequire = False
        Me.txtParent.Location = New System.Drawing.Point(88, 17)
        Me.txtParent.MaxLength = 30
        Me.txtParent.Name = "txtParent"
        Me.txtParent.ReadOnly = True
        Me.txtParent.SetBackColorChange = True
        Me.txtParent.Size = New System.Drawing.Size(176, 21)
        Me.txtParent.TabIndex = 1
        Me.txtParent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtParent.TextDefault = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 175)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 23)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "현재포인트:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "학년:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPoint
        '
        Me.txtPoint.BackColor = System.Drawing.Color.White
        Me.txtPoint.fnSetEnterToTabTF = False
        Me.txtPoint.ForeColor = System.Drawing.Color.Black
        Me.txtPoint.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPoint.InputAutoComma = True
        Me.txtPoint.InputDecimalPoint = False
        Me.txtPoint.InputMinus = False
        Me.txtPoint.InputNumber = True
        Me.txtPoint.InputPlus = False
        Me.txtPoint.InputRequire = False
        Me.txtPoint.Location = New System.Drawing.Point(88, 176)
        Me.txtPoint.MaxLength = 10
        Me.txtPoint.Name = "txtPoint"
        Me.txtPoint.ReadOnly = True
        Me.txtPoint.SetBackColorChange = True
        Me.txtPoint.Size = New System.Drawing.Size(137, 21)
        Me.txtPoint.TabIndex = 7
        Me.txtPoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPoint.TextDefault = ""
        '
        'txtSchoolGrade
        '
        Me.txtSchoolGrade.BackColor = System.Drawing.Color.White
        Me.txtSchoolGrade.fnSetEnterToTabTF = False
        Me.txtSchoolGrade.ForeColor = System.Drawing.Color.Black
        Me.txtSchoolGrade.InputAutoComma = False
        Me.txtSchoolGrade.InputDecimalPoint = False
        Me.txtSchoolGrade.InputMinus = False
        Me.txtSchoolGrade.InputNumber = False
        Me.txtSchoolGrade.InputPlus = False
        Me.txtSchoolGrade.InputRequire = False
        Me.txtSchoolGrade.Location = New System.Drawing.Point(88, 81)
        Me.txtSchoolGrade.MaxLength = 30
        Me.txtSchoolGrade.Name = "txtSchoolGrade"
        Me.txtSchoolGrade.ReadOnly = True
        Me.txtSchoolGrade.SetBackColorChange = True
        Me.txtSchoolGrade.Size = New System.Drawing.Size(176, 21)
        Me.txtSchoolGrade.TabIndex = 7
        Me.txtSchoolGrade.Text = "6학년 14반 35번"
        Me.txtSchoolGrade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSchoolGrade.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "학교 구분:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'txtSchoolDiv
        '
        Me.txtSchoolDiv.BackColor = System.Drawing.Color.White
        Me.txtSchoolDiv.fnSetEnterToTabTF = False
        Me.txtSchoolDiv.ForeColor = System.Drawing.Color.Black
        Me.txtSchoolDiv.InputAutoComma = False
        Me.txtSchoolDiv.InputDecimalPoint = False
        Me.txtSchoolDiv.InputMinus = False
        Me.txtSchoolDiv.InputNumber = False
        Me.txtSchoolDiv.InputPlus = False
        Me.txtSchoolDiv.InputRequire = False
        Me.txtSchoolDiv.Location = New System.Drawing.Point(88, 49)
        Me.txtSchoolDiv.MaxLength = 30
        Me.txtSchoolDiv.Name = "txtSchoolDiv"
        Me.txtSchoolDiv.ReadOnly = True
        Me.txtSchoolDiv.SetBackColorChange = True
        Me.txtSchoolDiv.Size = New System.Drawing.Size(176, 21)
        Me.txtSchoolDiv.TabIndex = 3
        Me.txtSchoolDiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSchoolDiv.TextDefault = ""
        Me.txtSchoolDiv.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(16, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 23)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "학교:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "납부일자:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSchoolName
        '
        Me.txtSchoolName.BackColor = System.Drawing.Color.White
        Me.txtSchoolName.fnSetEnterToTabTF = False
        Me.txtSchoolName.ForeColor = System.Drawing.Color.Black
        Me.txtSchoolName.InputAutoComma = False
        Me.txtSchoolName.InputDecimalPoint = False
        Me.txtSchoolName.InputMinus = False
        Me.txtSchoolName.InputNumber = False
        Me.txtSchoolName.InputPlus = False
        Me.txtSchoolName.InputRequire = False
        Me.txtSchoolName.Location = New System.Drawing.Point(88, 49)
        Me.txtSchoolName.MaxLength = 30
        Me.txtSchoolName.Name = "txtSchoolName"
        Me.txtSchoolName.ReadOnly = True
        Me.txtSchoolName.SetBackColorChange = True
        Me.txtSchoolName.Size = New System.Drawing.Size(176, 21)
        Me.txtSchoolName.TabIndex = 5
        Me.txtSchoolName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSchoolName.TextDefault = ""
        '
        'txtPayCount
        '
        Me.txtPayCount.BackColor = System.Drawing.Color.White
        Me.txtPayCount.fnSetEnterToTabTF = False
        Me.txtPayCount.ForeColor = System.Drawing.Color.Black
        Me.txtPayCount.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPayCount.InputAutoComma = False
        Me.txtPayCount.InputDecimalPoint = False
        Me.txtPayCount.InputMinus = False
        Me.txtPayCount.InputNumber = False
        Me.txtPayCount.InputPlus = False
        Me.txtPayCount.InputRequire = False
        Me.txtPayCount.Location = New System.Drawing.Point(200, 145)
        Me.txtPayCount.MaxLength = 40
        Me.txtPayCount.Name = "txtPayCount"
        Me.txtPayCount.ReadOnly = True
        Me.txtPayCount.SetBackColorChange = True
        Me.txtPayCount.Size = New System.Drawing.Size(64, 21)
        Me.txtPayCount.TabIndex = 9
        Me.txtPayCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPayCount.TextDefault = ""
        '
        'txtPayDate
        '
        Me.txtPayDate.BackColor = System.Drawing.Color.White
        Me.txtPayDate.fnSetEnterToTabTF = False
        Me.txtPayDate.ForeColor = System.Drawing.Color.Black
        Me.txtPayDate.InputAutoComma = False
        Me.txtPayDate.InputDecimalPoint = False
        Me.txtPayDate.InputMinus = False
        Me.txtPayDate.InputNumber = False
        Me.txtPayDate.InputPlus = False
        Me.txtPayDate.InputRequire = False
        Me.txtPayDate.Location = New System.Drawing.Point(88, 145)
        Me.txtPayDate.MaxLength = 30
        Me.txtPayDate.Name = "txtPayDate"
        Me.txtPayDate.ReadOnly = True
        Me.txtPayDate.SetBackColorChange = True
        Me.txtPayDate.Size = New System.Drawing.Size(104, 21)
        Me.txtPayDate.TabIndex = 9
        Me.txtPayDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPayDate.TextDefault = ""
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(16, 112)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 23)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "e-메일:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.fnSetEnterToTabTF = False
        Me.txtEmail.ForeColor = System.Drawing.Color.Black
        Me.txtEmail.InputAutoComma = False
        Me.txtEmail.InputDecimalPoint = False
        Me.txtEmail.InputMinus = False
        Me.txtEmail.InputNumber = False
        Me.txtEmail.InputPlus = False
        Me.txtEmail.InputRequire = False
        Me.txtEmail.Location = New System.Drawing.Point(88, 113)
        Me.txtEmail.MaxLength = 30
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.ReadOnly = True
        Me.txtEmail.SetBackColorChange = True
        Me.txtEmail.Size = New System.Drawing.Size(176, 21)
        Me.txtEmail.TabIndex = 9
        Me.txtEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEmail.TextDefault = ""
        '
        'tabSecede
        '
        Me.tabSecede.Controls.Add(Me.lvSecede)
        Me.tabSecede.Location = New System.Drawing.Point(4, 22)
        Me.tabSecede.Name = "tabSecede"
        Me.tabSecede.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSecede.Size = New System.Drawing.Size(752, 279)
        Me.tabSecede.TabIndex = 9
        Me.tabSecede.Text = "졸업"
        Me.tabSecede.UseVisualStyleBackColor = True
        '
        'lvSecede
        '
        Me.lvSecede.AllowColumnReorder = True
        Me.lvSecede.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvSecede.AutoSizeColumn = False
        Me.lvSecede.AutoSort = True
        Me.lvSecede.AutoSortEndUpdate = True
        Me.lvSecede.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader55, Me.ColumnHeader56, Me.ColumnHeader58, Me.ColumnHeader57})
        Me.lvSecede.fnSetColumnSizeSaveTF = True
        Me.lvSecede.FullRowSelect = True
        Me.lvSecede.GridLines = True
        Me.lvSecede.HideSelection = False
        Me.lvSecede.Location = New System.Drawing.Point(8, 8)
        Me.lvSecede.MultiSelect = False
        Me.lvSecede.Name = "lvSecede"
        Me.lvSecede.Size = New System.Drawing.Size(736, 264)
        Me.lvSecede.SmallImageList = Me.imgSubject1
        Me.lvSecede.TabIndex = 1
        Me.lvSecede.UseCompatibleStateImageBehavior = False
        Me.lvSecede.vcCurrentIndex = -1
        Me.lvSecede.vcCurrentListItemKey = ""
        Me.lvSecede.vcSelectedIndex = -1
        Me.lvSecede.View = System.Windows.Forms.View.Details
        Me.lvSecede.VScrollPosition = 0
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "졸입일자"
        Me.ColumnHeader55.Width = 89
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "수강과목"
        Me.ColumnHeader56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader56.Width = 77
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "선생님"
        Me.ColumnHeader58.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader58.Width = 92
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "수강 시간"
        Me.ColumnHeader57.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader57.Width = 100
        '
        'imgSubject1
        '
        Me.imgSubject1.ImageStream = CType(resources.GetObject("imgSubject1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSubject1.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSubject1.Images.SetKeyName(0, "book_open _ 수업.png")
        Me.imgSubject1.Images.SetKeyName(1, "book_delete _ 수업종료.png")
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnAttendTimeModify)
        Me.TabPage2.Controls.Add(Me.btnSubjectPayment)
        Me.TabPage2.Controls.Add(Me.btnSubjectModify)
        Me.TabPage2.Controls.Add(Me.btnSubjectDel)
        Me.TabPage2.Controls.Add(Me.lvSubject)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(752, 279)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "수업 정보"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnAttendTimeModify
        '
        Me.btnAttendTimeModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAttendTimeModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.V11
        Me.btnAttendTimeModify.Location = New System.Drawing.Point(656, 248)
        Me.btnAttendTimeModify.Name = "btnAttendTimeModify"
        Me.btnAttendTimeModify.SetImageXGap = 0
        Me.btnAttendTimeModify.SetImageYGap = 0
        Me.btnAttendTimeModify.SetXGap = 0
        Me.btnAttendTimeModify.SetYGap = 0
        Me.btnAttendTimeModify.Size = New System.Drawing.Size(88, 24)
        Me.btnAttendTimeModify.TabIndex = 4
        Me.btnAttendTimeModify.Text = "출입시간"
        Me.btnAttendTimeModify.UseVisualStyleBackColor = True
        '
        'btnSubjectPayment
        '
        Me.btnSubjectPayment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectPayment.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.V11
        Me.btnSubjectPayment.Location = New System.Drawing.Point(8, 248)
        Me.btnSubjectPayment.Name = "btnSubjectPayment"
        Me.btnSubjectPayment.SetImageXGap = 0
        Me.btnSubjectPayment.SetImageYGap = 0
        Me.btnSubjectPayment.SetXGap = 0
        Me.btnSubjectPayment.SetYGap = 0
        Me.btnSubjectPayment.Size = New System.Drawing.Size(88, 24)
        Me.btnSubjectPayment.TabIndex = 1
        Me.btnSubjectPayment.Text = "기간 연장"
        Me.btnSubjectPayment.UseVisualStyleBackColor = True
        '
        'btnSubjectModify
        '
        Me.btnSubjectModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.V11
        Me.btnSubjectModify.Location = New System.Drawing.Point(104, 248)
        Me.btnSubjectModify.Name = "btnSubjectModify"
        Me.btnSubjectModify.SetImageXGap = 0
        Me.btnSubjectModify.SetImageYGap = 0
        Me.btnSubjectModify.SetXGap = 0
        Me.btnSubjectModify.SetYGap = 0
        Me.btnSubjectModify.Size = New System.Drawing.Size(88, 24)
        Me.btnSubjectModify.TabIndex = 2
        Me.btnSubjectModify.Text = "수정"
        Me.btnSubjectModify.UseVisualStyleBackColor = True
        '
        'btnSubjectDel
        '
        Me.btnSubjectDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectDel.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.V11
        Me.btnSubjectDel.Location = New System.Drawing.Point(200, 248)
        Me.btnSubjectDel.Name = "btnSubjectDel"
        Me.btnSubjectDel.SetImageXGap = 0
        Me.btnSubjectDel.SetImageYGap = 0
        Me.btnSubjectDel.SetXGap = 0
        Me.btnSubjectDel.SetYGap = 0
        Me.btnSubjectDel.Size = New System.Drawing.Size(88, 24)
        Me.btnSubjectDel.TabIndex = 3
        Me.btnSubjectDel.Text = "삭제"
        Me.btnSubjectDel.UseVisualStyleBackColor = True
        '
        'lvSubject
        '
        Me.lvSubject.AllowColumnReorder = True
        Me.lvSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvSubject.AutoSizeColumn = False
        Me.lvSubject.AutoSort = True
        Me.lvSubject.AutoSortEndUpdate = True
        Me.lvSubject.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader5, Me.ColumnHeader2, Me.ColumnHeader31, Me.ColumnHeader3, Me.ColumnHeader11, Me.ColumnHeader38})
        Me.lvSubject.fnSetColumnSizeSaveTF = True
        Me.lvSubject.FullRowSelect = True
        Me.lvSubject.GridLines = True
        Me.lvSubject.HideSelection = False
        Me.lvSubject.Location = New System.Drawing.Point(8, 8)
        Me.lvSubject.MultiSelect = False
        Me.lvSubject.Name = "lvSubject"
        Me.lvSubject.Size = New System.Drawing.Size(736, 233)
        Me.lvSubject.SmallImageList = Me.imgSubject1
        Me.lvSubject.TabIndex = 0
        Me.lvSubject.UseCompatibleStateImageBehavior = False
        Me.lvSubject.vcCurrentIndex = -1
        Me.lvSubject.vcCurrentListItemKey = ""
        Me.lvSubject.vcSelectedIndex = -1
        Me.lvSubject.View = System.Windows.Forms.View.Details
        Me.lvSubject.VScrollPosition = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "수업"
        Me.ColumnHeader1.Width = 200
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "상태"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 50
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "선생님"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "강의실"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "수강료"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "미납금"
        Me.ColumnHeader31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "등록기간"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "종료일자"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "자동연장"
        Me.ColumnHeader38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.btnPayModify)
        Me.TabPage9.Controls.Add(Me.btnPayDelete)
        Me.TabPage9.Controls.Add(Me.lvPayment)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(752, 279)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "수납 정보"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'btnPayModify
        '
        Me.btnPayModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPayModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.V11
        Me.btnPayModify.Location = New System.Drawing.Point(8, 248)
        Me.btnPayModify.Name = "btnPayModify"
        Me.btnPayModify.SetImageXGap = 0
        Me.btnPayModify.SetImageYGap = 0
        Me.btnPayModify.SetXGap = 0
        Me.btnPayModify.SetYGap = 0
        Me.btnPayModify.Size = New System.Drawing.Size(88, 24)
        Me.btnPayModify.TabIndex = 6
        Me.btnPayModify.Text = "수정"
        Me.btnPayModify.UseVisualStyleBackColor = True
        '
        'btnPayDelete
        '
        Me.btnPayDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPayDelete.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.V11
        Me.btnPayDelete.Location = New System.Drawing.Point(104, 248)
        Me.btnPayDelete.Name = "btnPayDelete"
        Me.btnPayDelete.SetImageXGap = 0
        Me.btnPayDelete.SetImageYGap = 0
        Me.btnPayDelete.SetXGap = 0
        Me.btnPayDelete.SetYGap = 0
        Me.btnPayDelete.Size = New System.Drawing.Size(88, 24)
        Me.btnPayDelete.TabIndex = 7
        Me.btnPayDelete.Text = "삭제"
        Me.btnPayDelete.UseVisualStyleBackColor = True
        '
        'lvPayment
        '
        Me.lvPayment.AllowColumnReorder = True
        Me.lvPayment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvPayment.AutoSizeColumn = False
        Me.lvPayment.AutoSort = True
        Me.lvPayment.AutoSortEndUpdate = True
        Me.lvPayment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader23, Me.ColumnHeader34, Me.ColumnHeader47, Me.ColumnHeader29, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader33, Me.ColumnHeader37})
        Me.lvPayment.fnSetColumnSizeSaveTF = True
        Me.lvPayment.FullRowSelect = True
        Me.lvPayment.GridLines = True
        Me.lvPayment.HideSelection = False
        Me.lvPayment.Location = New System.Drawing.Point(8, 8)
        Me.lvPayment.MultiSelect = False
        Me.lvPayment.Name = "lvPayment"
        Me.lvPayment.Size = New System.Drawing.Size(736, 233)
        Me.lvPayment.SmallImageList = Me.imgMoney1
        Me.lvPayment.TabIndex = 4
        Me.lvPayment.UseCompatibleStateImageBehavior = False
        Me.lvPayment.vcCurrentIndex = -1
        Me.lvPayment.vcCurrentListItemKey = ""
        Me.lvPayment.vcSelectedIndex = -1
        Me.lvPayment.View = System.Windows.Forms.View.Details
        Me.lvPayment.VScrollPosition = 0
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "납부일자"
        Me.ColumnHeader34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader34.Width = 90
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "납부방법"
        Me.ColumnHeader47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader47.Width = 80
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "내역"
        Me.ColumnHeader29.Width = 180
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "수강시작일"
        Me.ColumnHeader35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader35.Width = 80
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "수강종료일"
        Me.ColumnHeader36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader36.Width = 80
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "금액"
        Me.ColumnHeader33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader33.Width = 80
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "메모"
        Me.ColumnHeader37.Width = 100
        '
        'imgMoney1
        '
        Me.imgMoney1.ImageStream = CType(resources.GetObject("imgMoney1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMoney1.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMoney1.Images.SetKeyName(0, "coins_add.png")
        Me.imgMoney1.Images.SetKeyName(1, "coins_delete.png")
        Me.imgMoney1.Images.SetKeyName(2, "coins.png")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnAttendDel)
        Me.TabPage3.Controls.Add(Me.rdoAttendViewDivList)
        Me.TabPage3.Controls.Add(Me.rdoAttendViewDivCalendar)
        Me.TabPage3.Controls.Add(Me.pnlAttendCalendar)
        Me.TabPage3.Controls.Add(Me.pnAttendView)
        Me.TabPage3.Controls.Add(Me.dtpAttend)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(752, 279)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "출결 정보"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnAttendDel
        '
        Me.btnAttendDel.BackColor = System.Drawing.SystemColors.Control
        Me.btnAttendDel.BackgroundImage = CType(resources.GetObject("btnAttendDel.BackgroundImage"), System.Drawing.Image)
        Me.btnAttendDel.ButtonEnabled = True
        Me.btnAttendDel.ButtonType = 5
        Me.btnAttendDel.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.Delete
        Me.btnAttendDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAttendDel.Location = New System.Drawing.Point(228, 8)
        Me.btnAttendDel.Name = "btnAttendDel"
        Me.btnAttendDel.Size = New System.Drawing.Size(40, 21)
        Me.btnAttendDel.TabIndex = 1
        '
        'rdoAttendViewDivList
        '
        Me.rdoAttendViewDivList.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdoAttendViewDivList.Location = New System.Drawing.Point(360, 8)
        Me.rdoAttendViewDivList.Name = "rdoAttendViewDivList"
        Me.rdoAttendViewDivList.Size = New System.Drawing.Size(63, 21)
        Me.rdoAttendViewDivList.TabIndex = 8
        Me.rdoAttendViewDivList.Text = "표 보기"
        Me.rdoAttendViewDivList.UseVisualStyleBackColor = True
        '
        'rdoAttendViewDivCalendar
        '
        Me.rdoAttendViewDivCalendar.Checked = True
        Me.rdoAttendViewDivCalendar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdoAttendViewDivCalendar.Location = New System.Drawing.Point(280, 8)
        Me.rdoAttendViewDivCalendar.Name = "rdoAttendViewDivCalendar"
        Me.rdoAttendViewDivCalendar.Size = New System.Drawing.Size(75, 21)
        Me.rdoAttendViewDivCalendar.TabIndex = 7
        Me.rdoAttendViewDivCalendar.TabStop = True
        Me.rdoAttendViewDivCalendar.Text = "달력 보기"
        Me.rdoAttendViewDivCalendar.UseVisualStyleBackColor = True
        '
        'pnlAttendCalendar
        '
        Me.pnlAttendCalendar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlAttendCalendar.BackColor = System.Drawing.Color.Transparent
        Me.pnlAttendCalendar.Controls.Add(Me.ucCalendarAttend)
        Me.pnlAttendCalendar.Controls.Add(Me.lvAttend)
        Me.pnlAttendCalendar.Location = New System.Drawing.Point(8, 40)
        Me.pnlAttendCalendar.Name = "pnlAttendCalendar"
        Me.pnlAttendCalendar.Size = New System.Drawing.Size(736, 232)
        Me.pnlAttendCalendar.TabIndex = 9
        '
        'ucCalendarAttend
        '
        Me.ucCalendarAttend.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ucCalendarAttend.Cursor = System.Windows.Forms.Cursors.Default
        Me.ucCalendarAttend.fnSetDate = New Date(2009, 9, 9, 15, 2, 27, 531)
        Me.ucCalendarAttend.fnSetImageList = Nothing
        Me.ucCalendarAttend.Location = New System.Drawing.Point(0, 0)
        Me.ucCalendarAttend.Name = "ucCalendarAttend"
        Me.ucCalendarAttend.Size = New System.Drawing.Size(504, 232)
        Me.ucCalendarAttend.TabIndex = 1
        '
        'lvAttend
        '
        Me.lvAttend.AllowColumnReorder = True
        Me.lvAttend.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvAttend.AutoSizeColumn = False
        Me.lvAttend.AutoSort = True
        Me.lvAttend.AutoSortEndUpdate = True
        Me.lvAttend.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader22})
        Me.lvAttend.fnSetColumnSizeSaveTF = True
        Me.lvAttend.FullRowSelect = True
        Me.lvAttend.GridLines = True
        Me.lvAttend.HideSelection = False
        Me.lvAttend.Location = New System.Drawing.Point(512, 0)
        Me.lvAttend.MultiSelect = False
        Me.lvAttend.Name = "lvAttend"
        Me.lvAttend.Size = New System.Drawing.Size(224, 232)
        Me.lvAttend.SmallImageList = Me.imgAttendIcon1
        Me.lvAttend.TabIndex = 2
        Me.lvAttend.UseCompatibleStateImageBehavior = False
        Me.lvAttend.vcCurrentIndex = -1
        Me.lvAttend.vcCurrentListItemKey = ""
        Me.lvAttend.vcSelectedIndex = -1
        Me.lvAttend.View = System.Windows.Forms.View.Details
        Me.lvAttend.VScrollPosition = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "출입시간"
        Me.ColumnHeader7.Width = 95
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "구분"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 50
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "방법"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader22.Width = 45
        '
        'imgAttendIcon1
        '
        Me.imgAttendIcon1.ImageStream = CType(resources.GetObject("imgAttendIcon1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAttendIcon1.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAttendIcon1.Images.SetKeyName(0, "출석_18x18.png")
        Me.imgAttendIcon1.Images.SetKeyName(1, "지각_18x18.png")
        Me.imgAttendIcon1.Images.SetKeyName(2, "조퇴18x18.png")
        Me.imgAttendIcon1.Images.SetKeyName(3, "귀가_18x18.png")
        Me.imgAttendIcon1.Images.SetKeyName(4, "결석_18x18.png")
        '
        'pnAttendView
        '
        Me.pnAttendView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnAttendView.BackColor = System.Drawing.Color.Transparent
        Me.pnAttendView.Controls.Add(Me.lvAttendList)
        Me.pnAttendView.Location = New System.Drawing.Point(8, 40)
        Me.pnAttendView.Name = "pnAttendView"
        Me.pnAttendView.Size = New System.Drawing.Size(696, 232)
        Me.pnAttendView.TabIndex = 10
        '
        'lvAttendList
        '
        Me.lvAttendList.AllowColumnReorder = True
        Me.lvAttendList.AutoSizeColumn = False
        Me.lvAttendList.AutoSort = True
        Me.lvAttendList.AutoSortEndUpdate = True
        Me.lvAttendList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader39, Me.ColumnHeader130, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader43, Me.ColumnHeader45})
        Me.lvAttendList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAttendList.fnSetColumnSizeSaveTF = True
        Me.lvAttendList.FullRowSelect = True
        Me.lvAttendList.GridLines = True
        Me.lvAttendList.HideSelection = False
        Me.lvAttendList.Location = New System.Drawing.Point(0, 0)
        Me.lvAttendList.Name = "lvAttendList"
        Me.lvAttendList.Size = New System.Drawing.Size(696, 232)
        Me.lvAttendList.SmallImageList = Me.imgAttendIcon
        Me.lvAttendList.TabIndex = 10
        Me.lvAttendList.UseCompatibleStateImageBehavior = False
        Me.lvAttendList.vcCurrentIndex = -1
        Me.lvAttendList.vcCurrentListItemKey = ""
        Me.lvAttendList.vcSelectedIndex = -1
        Me.lvAttendList.View = System.Windows.Forms.View.Details
        Me.lvAttendList.VScrollPosition = 0
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "출입일자"
        Me.ColumnHeader39.Width = 100
        '
        'ColumnHeader130
        '
        Me.ColumnHeader130.Text = "요일"
        Me.ColumnHeader130.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "출입시간"
        Me.ColumnHeader40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader40.Width = 100
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "출입기록"
        Me.ColumnHeader41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "수동체크"
        Me.ColumnHeader42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "메모"
        Me.ColumnHeader43.Width = 180
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "수업"
        Me.ColumnHeader45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader45.Width = 150
        '
        'imgAttendIcon
        '
        Me.imgAttendIcon.ImageStream = CType(resources.GetObject("imgAttendIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAttendIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAttendIcon.Images.SetKeyName(0, "출석18.png")
        Me.imgAttendIcon.Images.SetKeyName(1, "지각.png")
        Me.imgAttendIcon.Images.SetKeyName(2, "조퇴.png")
        Me.imgAttendIcon.Images.SetKeyName(3, "퇴원18.png")
        Me.imgAttendIcon.Images.SetKeyName(4, "결석.png")
        '
        'dtpAttend
        '
        Me.dtpAttend.BackColor = System.Drawing.Color.Transparent
        Me.dtpAttend.fnSetCustomFormat = "yyyy년 MM월"
        Me.dtpAttend.fnSetCustomFormatUseTF = False
        Me.dtpAttend.fnSetEnterToTabTF = False
        Me.dtpAttend.Location = New System.Drawing.Point(8, 8)
        Me.dtpAttend.Name = "dtpAttend"
        Me.dtpAttend.SetCalendarEnentEnabled = False
        Me.dtpAttend.SetMaxTerm = 12
        Me.dtpAttend.SetPreNextTerm = NControlLibrary3.NControlDateTermPicker.PreNextTermDiv.Month
        Me.dtpAttend.SetViewDefaultTerm = False
        Me.dtpAttend.SetViewTermEnabled = False
        Me.dtpAttend.Size = New System.Drawing.Size(260, 21)
        Me.dtpAttend.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnCounselModify)
        Me.TabPage4.Controls.Add(Me.btnCounselDel)
        Me.TabPage4.Controls.Add(Me.lvCounsel)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(752, 279)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "상담 내역"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btnCounselModify
        '
        Me.btnCounselModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCounselModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.V11
        Me.btnCounselModify.Location = New System.Drawing.Point(8, 248)
        Me.btnCounselModify.Name = "btnCounselModify"
        Me.btnCounselModify.SetImageXGap = 0
        Me.btnCounselModify.SetImageYGap = 0
        Me.btnCounselModify.SetXGap = 0
        Me.btnCounselModify.SetYGap = 0
        Me.btnCounselModify.Size = New System.Drawing.Size(88, 24)
        Me.btnCounselModify.TabIndex = 1
        Me.btnCounselModify.Text = "수정"
        Me.btnCounselModify.UseVisualStyleBackColor = True
        '
        'btnCounselDel
        '
        Me.btnCounselDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCounselDel.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.V11
        Me.btnCounselDel.Location = New System.Drawing.Point(104, 248)
        Me.btnCounselDel.Name = "btnCounselDel"
        Me.btnCounselDel.SetImageXGap = 0
        Me.btnCounselDel.SetImageYGap = 0
        Me.btnCounselDel.SetXGap = 0
        Me.btnCounselDel.SetYGap = 0
        Me.btnCounselDel.Size = New System.Drawing.Size(88, 24)
        Me.btnCounselDel.TabIndex = 2
        Me.btnCounselDel.Text = "삭제"
        Me.btnCounselDel.UseVisualStyleBackColor = True
        '
        'lvCounsel
        '
        Me.lvCounsel.AllowColumnReorder = True
        Me.lvCounsel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvCounsel.AutoSizeColumn = False
        Me.lvCounsel.AutoSort = True
        Me.lvCounsel.AutoSortEndUpdate = True
        Me.lvCounsel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader25, Me.ColumnHeader10})
        Me.lvCounsel.fnSetColumnSizeSaveTF = True
        Me.lvCounsel.FullRowSelect = True
        Me.lvCounsel.GridLines = True
        Me.lvCounsel.HideSelection = False
        Me.lvCounsel.Location = New System.Drawing.Point(8, 8)
        Me.lvCounsel.MultiSelect = False
        Me.lvCounsel.Name = "lvCounsel"
        Me.lvCounsel.Size = New System.Drawing.Size(736, 232)
        Me.lvCounsel.SmallImageList = Me.imgList
        Me.lvCounsel.TabIndex = 0
        Me.lvCounsel.UseCompatibleStateImageBehavior = False
        Me.lvCounsel.vcCurrentIndex = -1
        Me.lvCounsel.vcCurrentListItemKey = ""
        Me.lvCounsel.vcSelectedIndex = -1
        Me.lvCounsel.View = System.Windows.Forms.View.Details
        Me.lvCounsel.VScrollPosition = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "구분"
        Me.ColumnHeader9.Width = 90
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "상담일자"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader25.Width = 100
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "상담 제목"
        Me.ColumnHeader10.Width = 350
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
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
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.btnCallModify)
        Me.TabPage7.Controls.Add(Me.dtpCall)
        Me.TabPage7.Controls.Add(Me.lvCall)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(752, 279)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "통화 내역"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'btnCallModify
        '
        Me.btnCallModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCallModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.V11
        Me.btnCallModify.Location = New System.Drawing.Point(8, 248)
        Me.btnCallModify.Name = "btnCallModify"
        Me.btnCallModify.SetImageXGap = 0
        Me.btnCallModify.SetImageYGap = 0
        Me.btnCallModify.SetXGap = 0
        Me.btnCallModify.SetYGap = 0
        Me.btnCallModify.Size = New System.Drawing.Size(88, 24)
        Me.btnCallModify.TabIndex = 59
        Me.btnCallModify.Text = "수정"
        Me.btnCallModify.UseVisualStyleBackColor = True
        '
        'dtpCall
        '
        Me.dtpCall.BackColor = System.Drawing.Color.Transparent
        Me.dtpCall.fnSetCustomFormat = "yyyy년 MM월"
        Me.dtpCall.fnSetCustomFormatUseTF = False
        Me.dtpCall.fnSetEnterToTabTF = False
        Me.dtpCall.Location = New System.Drawing.Point(8, 9)
        Me.dtpCall.Name = "dtpCall"
        Me.dtpCall.SetCalendarEnentEnabled = True
        Me.dtpCall.SetMaxTerm = 12
        Me.dtpCall.SetPreNextTerm = NControlLibrary3.NControlDateTermPicker.PreNextTermDiv.Week
        Me.dtpCall.SetViewDefaultTerm = True
        Me.dtpCall.SetViewTermEnabled = True
        Me.dtpCall.Size = New System.Drawing.Size(252, 21)
        Me.dtpCall.TabIndex = 57
        '
        'lvCall
        '
        Me.lvCall.AllowColumnReorder = True
        Me.lvCall.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvCall.AutoSizeColumn = False
        Me.lvCall.AutoSort = True
        Me.lvCall.AutoSortEndUpdate = True
        Me.lvCall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader20, Me.ColumnHeader19, Me.ColumnHeader21})
        Me.lvCall.fnSetColumnSizeSaveTF = True
        Me.lvCall.FullRowSelect = True
        Me.lvCall.GridLines = True
        Me.lvCall.HideSelection = False
        Me.lvCall.Location = New System.Drawing.Point(8, 40)
        Me.lvCall.Name = "lvCall"
        Me.lvCall.Size = New System.Drawing.Size(736, 200)
        Me.lvCall.SmallImageList = Me.imgCall1
        Me.lvCall.TabIndex = 58
        Me.lvCall.UseCompatibleStateImageBehavior = False
        Me.lvCall.vcCurrentIndex = -1
        Me.lvCall.vcCurrentListItemKey = ""
        Me.lvCall.vcSelectedIndex = -1
        Me.lvCall.View = System.Windows.Forms.View.Details
        Me.lvCall.VScrollPosition = 0
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "통화일시"
        Me.ColumnHeader15.Width = 135
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "발신번호"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader16.Width = 90
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "통화제목"
        Me.ColumnHeader20.Width = 250
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "통화시간"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader19.Width = 65
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "회선번호"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader21.Width = 85
        '
        'imgCall1
        '
        Me.imgCall1.ImageStream = CType(resources.GetObject("imgCall1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCall1.TransparentColor = System.Drawing.Color.Transparent
        Me.imgCall1.Images.SetKeyName(0, "cast_발신.png")
        Me.imgCall1.Images.SetKeyName(1, "cast_수신.png")
        Me.imgCall1.Images.SetKeyName(2, "cast_부재.png")
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.btnPointModify)
        Me.TabPage6.Controls.Add(Me.btnPointInit)
        Me.TabPage6.Controls.Add(Me.btnPointRemove)
        Me.TabPage6.Controls.Add(Me.dtpPoint)
        Me.TabPage6.Controls.Add(Me.lvPoint)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(752, 279)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "포인트현황"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'btnPointModify
        '
        Me.btnPointModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPointModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.V11
        Me.btnPointModify.Location = New System.Drawing.Point(8, 248)
        Me.btnPointModify.Name = "btnPointModify"
        Me.btnPointModify.SetImageXGap = 0
        Me.btnPointModify.SetImageYGap = 0
        Me.btnPointModify.SetXGap = 0
        Me.btnPointModify.SetYGap = 0
        Me.btnPointModify.Size = New System.Drawing.Size(88, 24)
        Me.btnPointModify.TabIndex = 55
        Me.btnPointModify.Text = "수정"
        Me.btnPointModify.UseVisualStyleBackColor = True
        '
        'btnPointInit
        '
        Me.btnPointInit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPointInit.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.V11
        Me.btnPointInit.Location = New System.Drawing.Point(200, 248)
        Me.btnPointInit.Name = "btnPointInit"
        Me.btnPointInit.SetImageXGap = 0
        Me.btnPointInit.SetImageYGap = 0
        Me.btnPointInit.SetXGap = 0
        Me.btnPointInit.SetYGap = 0
        Me.btnPointInit.Size = New System.Drawing.Size(88, 24)
        Me.btnPointInit.TabIndex = 56
        Me.btnPointInit.Text = "초기화"
        Me.ToolTip1.SetToolTip(Me.btnPointInit, "현재포인트가 0이되도록 포인트를 적립하거나 차감합니다.")
        Me.btnPointInit.UseVisualStyleBackColor = True
        '
        'btnPointRemove
        '
        Me.btnPointRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPointRemove.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.V11
        Me.btnPointRemove.Location = New System.Drawing.Point(104, 248)
        Me.btnPointRemove.Name = "btnPointRemove"
        Me.btnPointRemove.SetImageXGap = 0
        Me.btnPointRemove.SetImageYGap = 0
        Me.btnPointRemove.SetXGap = 0
        Me.btnPointRemove.SetYGap = 0
        Me.btnPointRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnPointRemove.TabIndex = 56
        Me.btnPointRemove.Text = "삭제"
        Me.btnPointRemove.UseVisualStyleBackColor = True
        '
        'dtpPoint
        '
        Me.dtpPoint.BackColor = System.Drawing.Color.Transparent
        Me.dtpPoint.fnSetCustomFormat = "yyyy년 MM월"
        Me.dtpPoint.fnSetCustomFormatUseTF = False
        Me.dtpPoint.fnSetEnterToTabTF = False
        Me.dtpPoint.Location = New System.Drawing.Point(8, 9)
        Me.dtpPoint.Name = "dtpPoint"
        Me.dtpPoint.SetCalendarEnentEnabled = True
        Me.dtpPoint.SetMaxTerm = 12
        Me.dtpPoint.SetPreNextTerm = NControlLibrary3.NControlDateTermPicker.PreNextTermDiv.Month
        Me.dtpPoint.SetViewDefaultTerm = True
        Me.dtpPoint.SetViewTermEnabled = True
        Me.dtpPoint.Size = New System.Drawing.Size(252, 21)
        Me.dtpPoint.TabIndex = 2
        '
        'lvPoint
        '
        Me.lvPoint.AllowColumnReorder = True
        Me.lvPoint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvPoint.AutoSizeColumn = False
        Me.lvPoint.AutoSort = True
        Me.lvPoint.AutoSortEndUpdate = True
        Me.lvPoint.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader17})
        Me.lvPoint.fnSetColumnSizeSaveTF = True
        Me.lvPoint.FullRowSelect = True
        Me.lvPoint.GridLines = True
        Me.lvPoint.HideSelection = False
        Me.lvPoint.Location = New System.Drawing.Point(8, 40)
        Me.lvPoint.Name = "lvPoint"
        Me.lvPoint.Size = New System.Drawing.Size(736, 200)
        Me.lvPoint.SmallImageList = Me.imgMoney1
        Me.lvPoint.TabIndex = 3
        Me.lvPoint.UseCompatibleStateImageBehavior = False
        Me.lvPoint.vcCurrentIndex = -1
        Me.lvPoint.vcCurrentListItemKey = ""
        Me.lvPoint.vcSelectedIndex = -1
        Me.lvPoint.View = System.Windows.Forms.View.Details
        Me.lvPoint.VScrollPosition = 0
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "발생일시"
        Me.ColumnHeader12.Width = 135
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "구분"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "포인트"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader14.Width = 90
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "내역"
        Me.ColumnHeader17.Width = 340
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.btnShow)
        Me.TabPage5.Controls.Add(Me.btnDelete)
        Me.TabPage5.Controls.Add(Me.dtpSms)
        Me.TabPage5.Controls.Add(Me.lvSMS)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(752, 279)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "SMS 내역"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'btnShow
        '
        Me.btnShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShow.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.V11
        Me.btnShow.Location = New System.Drawing.Point(560, 8)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.SetImageXGap = 0
        Me.btnShow.SetImageYGap = 0
        Me.btnShow.SetXGap = 0
        Me.btnShow.SetYGap = 0
        Me.btnShow.Size = New System.Drawing.Size(88, 24)
        Me.btnShow.TabIndex = 57
        Me.btnShow.Text = "상세보기"
        Me.btnShow.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.V11
        Me.btnDelete.Location = New System.Drawing.Point(656, 8)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.SetImageXGap = 0
        Me.btnDelete.SetImageYGap = 0
        Me.btnDelete.SetXGap = 0
        Me.btnDelete.SetYGap = 0
        Me.btnDelete.Size = New System.Drawing.Size(88, 24)
        Me.btnDelete.TabIndex = 57
        Me.btnDelete.Text = "예약삭제"
        Me.ToolTip1.SetToolTip(Me.btnDelete, "현재포인트가 0이되도록 포인트를 적립하거나 차감합니다.")
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'dtpSms
        '
        Me.dtpSms.BackColor = System.Drawing.Color.Transparent
        Me.dtpSms.fnSetCustomFormat = "yyyy년 MM월"
        Me.dtpSms.fnSetCustomFormatUseTF = False
        Me.dtpSms.fnSetEnterToTabTF = False
        Me.dtpSms.Location = New System.Drawing.Point(8, 9)
        Me.dtpSms.Name = "dtpSms"
        Me.dtpSms.SetCalendarEnentEnabled = False
        Me.dtpSms.SetMaxTerm = 12
        Me.dtpSms.SetPreNextTerm = NControlLibrary3.NControlDateTermPicker.PreNextTermDiv.Month
        Me.dtpSms.SetViewDefaultTerm = False
        Me.dtpSms.SetViewTermEnabled = False
        Me.dtpSms.Size = New System.Drawing.Size(264, 21)
        Me.dtpSms.TabIndex = 0
        '
        'lvSMS
        '
        Me.lvSMS.AllowColumnReorder = True
        Me.lvSMS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvSMS.AutoSizeColumn = False
        Me.lvSMS.AutoSort = True
        Me.lvSMS.AutoSortEndUpdate = True
        Me.lvSMS.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader30, Me.ColumnHeader46, Me.ColumnHeader18, Me.ColumnHeader32, Me.ColumnHeader28, Me.ColumnHeader44})
        Me.lvSMS.fnSetColumnSizeSaveTF = True
        Me.lvSMS.FullRowSelect = True
        Me.lvSMS.GridLines = True
        Me.lvSMS.HideSelection = False
        Me.lvSMS.Location = New System.Drawing.Point(8, 40)
        Me.lvSMS.Name = "lvSMS"
        Me.lvSMS.Size = New System.Drawing.Size(736, 232)
        Me.lvSMS.SmallImageList = Me.imgMessage1
        Me.lvSMS.TabIndex = 1
        Me.lvSMS.UseCompatibleStateImageBehavior = False
        Me.lvSMS.vcCurrentIndex = -1
        Me.lvSMS.vcCurrentListItemKey = ""
        Me.lvSMS.vcSelectedIndex = -1
        Me.lvSMS.View = System.Windows.Forms.View.Details
        Me.lvSMS.VScrollPosition = 0
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "발송일시"
        Me.ColumnHeader30.Width = 120
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "구분"
        Me.ColumnHeader46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "결과"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader18.Width = 80
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "수신번호"
        Me.ColumnHeader32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader32.Width = 90
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "메시지"
        Me.ColumnHeader28.Width = 230
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "발송번호"
        Me.ColumnHeader44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader44.Width = 90
        '
        'imgMessage1
        '
        Me.imgMessage1.ImageStream = CType(resources.GetObject("imgMessage1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMessage1.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMessage1.Images.SetKeyName(0, "email_add _ 전송.png")
        Me.imgMessage1.Images.SetKeyName(1, "email_delete _ 전송실패.png")
        Me.imgMessage1.Images.SetKeyName(2, "email.png")
        '
        'imgIcon
        '
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcon.Images.SetKeyName(0, "default_1.gif")
        '
        'imgSubject
        '
        Me.imgSubject.ImageStream = CType(resources.GetObject("imgSubject.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSubject.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSubject.Images.SetKeyName(0, "class 1.png")
        Me.imgSubject.Images.SetKeyName(1, "class 2.png")
        '
        'imgMoney
        '
        Me.imgMoney.ImageStream = CType(resources.GetObject("imgMoney.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMoney.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMoney.Images.SetKeyName(0, "money 2.png")
        Me.imgMoney.Images.SetKeyName(1, "money 1.png")
        Me.imgMoney.Images.SetKeyName(2, "i_pointrefresh.gif")
        '
        'imgCall
        '
        Me.imgCall.ImageStream = CType(resources.GetObject("imgCall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCall.TransparentColor = System.Drawing.Color.Transparent
        Me.imgCall.Images.SetKeyName(0, "call 2-18.png")
        Me.imgCall.Images.SetKeyName(1, "call 1-18.png")
        Me.imgCall.Images.SetKeyName(2, "call 3-18.png")
        '
        'imgMessage
        '
        Me.imgMessage.ImageStream = CType(resources.GetObject("imgMessage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMessage.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMessage.Images.SetKeyName(0, "message 2-18.png")
        Me.imgMessage.Images.SetKeyName(1, "message 1-18.png")
        Me.imgMessage.Images.SetKeyName(2, "message 3-18.png")
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "구분"
        Me.ColumnHeader23.Width = 80
        '
        'ucMemberInfoDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "ucMemberInfoDetail"
        Me.Size = New System.Drawing.Size(760, 305)
        Me.Tag = "680, 305"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.pn.ResumeLayout(False)
        Me.pn.PerformLayout()
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel2.PerformLayout()
        Me.tabSecede.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.pnlAttendCalendar.ResumeLayout(False)
        Me.pnAttendView.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
