<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCfgSmsChargeReg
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCfgSmsChargeReg))
        Me.cboBank = New System.Windows.Forms.ComboBox
        Me.lblNgramBank = New System.Windows.Forms.Label
        Me.VistaPanel19 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnReset = New NControlLibrary3.NControlMiniButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btn1Man = New NControlLibrary3.NControlMiniButton
        Me.btn10Man = New NControlLibrary3.NControlMiniButton
        Me.btn1Chun = New NControlLibrary3.NControlMiniButton
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtBillingDate = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtName = New NControlLibrary3.VistaControls.VistaBox
        Me.txtPaymentPrice = New NControlLibrary3.VistaControls.VistaBox
        Me.txtChargePrice = New NControlLibrary3.VistaControls.VistaBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.pnPayWay = New System.Windows.Forms.Panel
        Me.rdoPayDivOnline = New System.Windows.Forms.RadioButton
        Me.rdoPayDivSelMobile = New System.Windows.Forms.RadioButton
        Me.rdoPayDivCredit = New System.Windows.Forms.RadioButton
        Me.rdoPayDivSelBank = New System.Windows.Forms.RadioButton
        Me.pnBank = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnJumin = New System.Windows.Forms.Panel
        Me.txtJumin = New NControlLibrary3.NControlJumin
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtSmsMoney = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lvSms = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.pn = New System.Windows.Forms.Panel
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtUserID = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.VistaPanel19.SuspendLayout()
        Me.pnPayWay.SuspendLayout()
        Me.pnBank.SuspendLayout()
        Me.pnJumin.SuspendLayout()
        Me.pn.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(432, 392)
        Me.btnCancel.TabIndex = 4
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(336, 392)
        Me.btnOK.TabIndex = 3
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 392)
        Me.btnErrorReports.TabIndex = 5
        '
        'cboBank
        '
        Me.cboBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBank.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboBank.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboBank.FormattingEnabled = True
        Me.cboBank.Location = New System.Drawing.Point(112, 1)
        Me.cboBank.Name = "cboBank"
        Me.cboBank.Size = New System.Drawing.Size(120, 21)
        Me.cboBank.TabIndex = 2
        '
        'lblNgramBank
        '
        Me.lblNgramBank.BackColor = System.Drawing.Color.Transparent
        Me.lblNgramBank.Location = New System.Drawing.Point(240, 0)
        Me.lblNgramBank.Name = "lblNgramBank"
        Me.lblNgramBank.Size = New System.Drawing.Size(184, 23)
        Me.lblNgramBank.TabIndex = 1
        Me.lblNgramBank.Text = "계좌번호"
        Me.lblNgramBank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel19
        '
        Me.VistaPanel19.Controls.Add(Me.Label7)
        Me.VistaPanel19.Controls.Add(Me.btnReset)
        Me.VistaPanel19.Controls.Add(Me.Label8)
        Me.VistaPanel19.Controls.Add(Me.Label5)
        Me.VistaPanel19.Controls.Add(Me.btn1Man)
        Me.VistaPanel19.Controls.Add(Me.btn10Man)
        Me.VistaPanel19.Controls.Add(Me.btn1Chun)
        Me.VistaPanel19.Controls.Add(Me.Label16)
        Me.VistaPanel19.Controls.Add(Me.txtBillingDate)
        Me.VistaPanel19.Controls.Add(Me.Label17)
        Me.VistaPanel19.Controls.Add(Me.Label19)
        Me.VistaPanel19.Controls.Add(Me.txtName)
        Me.VistaPanel19.Controls.Add(Me.txtPaymentPrice)
        Me.VistaPanel19.Controls.Add(Me.txtChargePrice)
        Me.VistaPanel19.Controls.Add(Me.Label21)
        Me.VistaPanel19.Controls.Add(Me.Label6)
        Me.VistaPanel19.Controls.Add(Me.Label22)
        Me.VistaPanel19.Controls.Add(Me.pnPayWay)
        Me.VistaPanel19.Controls.Add(Me.pnBank)
        Me.VistaPanel19.Controls.Add(Me.pnJumin)
        Me.VistaPanel19.Controls.Add(Me.Label4)
        Me.VistaPanel19.Location = New System.Drawing.Point(8, 136)
        Me.VistaPanel19.Name = "VistaPanel19"
        Me.VistaPanel19.Size = New System.Drawing.Size(512, 248)
        Me.VistaPanel19.Style3D = True
        Me.VistaPanel19.StyleNo = False
        Me.VistaPanel19.StyleNoOutLine = False
        Me.VistaPanel19.StyleToolBar = False
        Me.VistaPanel19.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(240, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 23)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "원"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.SystemColors.Control
        Me.btnReset.BackgroundImage = CType(resources.GetObject("btnReset.BackgroundImage"), System.Drawing.Image)
        Me.btnReset.ButtonEnabled = True
        Me.btnReset.ButtonType = NControlLibrary3.NControlMiniButton.ButonTypeKind.Reset
        Me.btnReset.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.Reset
        Me.btnReset.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReset.Location = New System.Drawing.Point(356, 80)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(40, 21)
        Me.btnReset.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(16, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(496, 16)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "- 부가세가 입금되지 않을 때에는 SMS 머니 충전이 안될 수 있으니 확인해주세요."
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(16, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(456, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "- 충전은 천원 이상 원 단위로 가능합니다.(단, 전자결제시 만원 이상)"
        '
        'btn1Man
        '
        Me.btn1Man.BackColor = System.Drawing.SystemColors.Control
        Me.btn1Man.BackgroundImage = CType(resources.GetObject("btn1Man.BackgroundImage"), System.Drawing.Image)
        Me.btn1Man.ButtonEnabled = True
        Me.btn1Man.ButtonType = NControlLibrary3.NControlMiniButton.ButonTypeKind.x1Man
        Me.btn1Man.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.x1Man
        Me.btn1Man.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn1Man.Location = New System.Drawing.Point(278, 80)
        Me.btn1Man.Name = "btn1Man"
        Me.btn1Man.Size = New System.Drawing.Size(40, 21)
        Me.btn1Man.TabIndex = 5
        '
        'btn10Man
        '
        Me.btn10Man.BackColor = System.Drawing.SystemColors.Control
        Me.btn10Man.BackgroundImage = CType(resources.GetObject("btn10Man.BackgroundImage"), System.Drawing.Image)
        Me.btn10Man.ButtonEnabled = True
        Me.btn10Man.ButtonType = NControlLibrary3.NControlMiniButton.ButonTypeKind.x10Man
        Me.btn10Man.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.x10Man
        Me.btn10Man.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn10Man.Location = New System.Drawing.Point(239, 80)
        Me.btn10Man.Name = "btn10Man"
        Me.btn10Man.Size = New System.Drawing.Size(40, 21)
        Me.btn10Man.TabIndex = 4
        '
        'btn1Chun
        '
        Me.btn1Chun.BackColor = System.Drawing.SystemColors.Control
        Me.btn1Chun.BackgroundImage = CType(resources.GetObject("btn1Chun.BackgroundImage"), System.Drawing.Image)
        Me.btn1Chun.ButtonEnabled = True
        Me.btn1Chun.ButtonType = NControlLibrary3.NControlMiniButton.ButonTypeKind.x1Chun
        Me.btn1Chun.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.x1Chun
        Me.btn1Chun.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn1Chun.Location = New System.Drawing.Point(317, 80)
        Me.btn1Chun.Name = "btn1Chun"
        Me.btn1Chun.Size = New System.Drawing.Size(40, 21)
        Me.btn1Chun.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(16, 144)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 23)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "결제 방법:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBillingDate
        '
        Me.txtBillingDate.BackColor = System.Drawing.Color.Transparent
        Me.txtBillingDate.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBillingDate.ForeColor = System.Drawing.Color.Red
        Me.txtBillingDate.Location = New System.Drawing.Point(264, 112)
        Me.txtBillingDate.Name = "txtBillingDate"
        Me.txtBillingDate.Size = New System.Drawing.Size(240, 23)
        Me.txtBillingDate.TabIndex = 0
        Me.txtBillingDate.Text = "※ VAT 포함된 결제하실 금액"
        Me.txtBillingDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label17.Location = New System.Drawing.Point(16, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(456, 23)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "충전할 금액을 입력하여 주세요."
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(408, 79)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(68, 23)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "(VAT 별도)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Visible = False
        '
        'txtName
        '
        Me.txtName.fnSetEnterToTabTF = False
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.InputAutoComma = False
        Me.txtName.InputDecimalPoint = False
        Me.txtName.InputMinus = False
        Me.txtName.InputNumber = False
        Me.txtName.InputPlus = False
        Me.txtName.InputRequire = False
        Me.txtName.Location = New System.Drawing.Point(128, 177)
        Me.txtName.MaxLength = 20
        Me.txtName.Name = "txtName"
        Me.txtName.SetBackColorChange = True
        Me.txtName.Size = New System.Drawing.Size(144, 21)
        Me.txtName.TabIndex = 13
        Me.txtName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtName.TextDefault = ""
        '
        'txtPaymentPrice
        '
        Me.txtPaymentPrice.BackColor = System.Drawing.Color.White
        Me.txtPaymentPrice.fnSetEnterToTabTF = False
        Me.txtPaymentPrice.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPaymentPrice.ForeColor = System.Drawing.Color.Black
        Me.txtPaymentPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPaymentPrice.InputAutoComma = True
        Me.txtPaymentPrice.InputDecimalPoint = False
        Me.txtPaymentPrice.InputMinus = False
        Me.txtPaymentPrice.InputNumber = True
        Me.txtPaymentPrice.InputPlus = False
        Me.txtPaymentPrice.InputRequire = False
        Me.txtPaymentPrice.Location = New System.Drawing.Point(128, 112)
        Me.txtPaymentPrice.MaxLength = 7
        Me.txtPaymentPrice.Name = "txtPaymentPrice"
        Me.txtPaymentPrice.ReadOnly = True
        Me.txtPaymentPrice.SetBackColorChange = True
        Me.txtPaymentPrice.Size = New System.Drawing.Size(112, 26)
        Me.txtPaymentPrice.TabIndex = 10
        Me.txtPaymentPrice.TabStop = False
        Me.txtPaymentPrice.Text = "0"
        Me.txtPaymentPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaymentPrice.TextDefault = ""
        '
        'txtChargePrice
        '
        Me.txtChargePrice.BackColor = System.Drawing.Color.White
        Me.txtChargePrice.fnSetEnterToTabTF = False
        Me.txtChargePrice.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtChargePrice.ForeColor = System.Drawing.Color.Black
        Me.txtChargePrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChargePrice.InputAutoComma = True
        Me.txtChargePrice.InputDecimalPoint = False
        Me.txtChargePrice.InputMinus = False
        Me.txtChargePrice.InputNumber = True
        Me.txtChargePrice.InputPlus = False
        Me.txtChargePrice.InputRequire = False
        Me.txtChargePrice.Location = New System.Drawing.Point(128, 80)
        Me.txtChargePrice.MaxLength = 7
        Me.txtChargePrice.Name = "txtChargePrice"
        Me.txtChargePrice.ReadOnly = True
        Me.txtChargePrice.SetBackColorChange = True
        Me.txtChargePrice.Size = New System.Drawing.Size(112, 21)
        Me.txtChargePrice.TabIndex = 3
        Me.txtChargePrice.TabStop = False
        Me.txtChargePrice.Text = "0"
        Me.txtChargePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtChargePrice.TextDefault = ""
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(16, 176)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 23)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "신청인 성명:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "결제 금액:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(16, 79)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 23)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "충전 SMS 머니:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnPayWay
        '
        Me.pnPayWay.BackColor = System.Drawing.Color.Transparent
        Me.pnPayWay.Controls.Add(Me.rdoPayDivOnline)
        Me.pnPayWay.Controls.Add(Me.rdoPayDivSelMobile)
        Me.pnPayWay.Controls.Add(Me.rdoPayDivCredit)
        Me.pnPayWay.Controls.Add(Me.rdoPayDivSelBank)
        Me.pnPayWay.Location = New System.Drawing.Point(128, 143)
        Me.pnPayWay.Name = "pnPayWay"
        Me.pnPayWay.Size = New System.Drawing.Size(376, 24)
        Me.pnPayWay.TabIndex = 9
        '
        'rdoPayDivOnline
        '
        Me.rdoPayDivOnline.Location = New System.Drawing.Point(280, 0)
        Me.rdoPayDivOnline.Name = "rdoPayDivOnline"
        Me.rdoPayDivOnline.Size = New System.Drawing.Size(88, 24)
        Me.rdoPayDivOnline.TabIndex = 3
        Me.rdoPayDivOnline.Tag = "C"
        Me.rdoPayDivOnline.Text = "무통장 입금"
        '
        'rdoPayDivSelMobile
        '
        Me.rdoPayDivSelMobile.Location = New System.Drawing.Point(200, 0)
        Me.rdoPayDivSelMobile.Name = "rdoPayDivSelMobile"
        Me.rdoPayDivSelMobile.Size = New System.Drawing.Size(120, 24)
        Me.rdoPayDivSelMobile.TabIndex = 2
        Me.rdoPayDivSelMobile.Tag = "D"
        Me.rdoPayDivSelMobile.Text = "휴대전화"
        '
        'rdoPayDivCredit
        '
        Me.rdoPayDivCredit.Checked = True
        Me.rdoPayDivCredit.Location = New System.Drawing.Point(0, 0)
        Me.rdoPayDivCredit.Name = "rdoPayDivCredit"
        Me.rdoPayDivCredit.Size = New System.Drawing.Size(72, 24)
        Me.rdoPayDivCredit.TabIndex = 0
        Me.rdoPayDivCredit.TabStop = True
        Me.rdoPayDivCredit.Tag = "A"
        Me.rdoPayDivCredit.Text = "신용카드"
        '
        'rdoPayDivSelBank
        '
        Me.rdoPayDivSelBank.Location = New System.Drawing.Point(80, 0)
        Me.rdoPayDivSelBank.Name = "rdoPayDivSelBank"
        Me.rdoPayDivSelBank.Size = New System.Drawing.Size(120, 24)
        Me.rdoPayDivSelBank.TabIndex = 1
        Me.rdoPayDivSelBank.Tag = "B"
        Me.rdoPayDivSelBank.Text = "실시간 계좌이체"
        '
        'pnBank
        '
        Me.pnBank.BackColor = System.Drawing.Color.Transparent
        Me.pnBank.Controls.Add(Me.cboBank)
        Me.pnBank.Controls.Add(Me.lblNgramBank)
        Me.pnBank.Controls.Add(Me.Label1)
        Me.pnBank.Location = New System.Drawing.Point(16, 208)
        Me.pnBank.Name = "pnBank"
        Me.pnBank.Size = New System.Drawing.Size(464, 24)
        Me.pnBank.TabIndex = 12
        Me.pnBank.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "계좌안내:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnJumin
        '
        Me.pnJumin.BackColor = System.Drawing.Color.Transparent
        Me.pnJumin.Controls.Add(Me.txtJumin)
        Me.pnJumin.Controls.Add(Me.Label14)
        Me.pnJumin.Location = New System.Drawing.Point(16, 208)
        Me.pnJumin.Name = "pnJumin"
        Me.pnJumin.Size = New System.Drawing.Size(464, 24)
        Me.pnJumin.TabIndex = 64
        Me.pnJumin.Visible = False
        '
        'txtJumin
        '
        Me.txtJumin.BackColor = System.Drawing.Color.Transparent
        Me.txtJumin.fnSetEnterToTabTF = False
        Me.txtJumin.fnSetPasswordModeTF = False
        Me.txtJumin.fnSetReadNameCheckTF = False
        Me.txtJumin.fnSetSexCombo = Nothing
        Me.txtJumin.fnSetTextBox = Nothing
        Me.txtJumin.Location = New System.Drawing.Point(111, -1)
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.Size = New System.Drawing.Size(242, 24)
        Me.txtJumin.TabIndex = 90
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 23)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "신청인 주민번호:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(16, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(456, 24)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "※ 5만원 이상 충전시 자동으로 5%추가 충전됩니다."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Location = New System.Drawing.Point(272, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(216, 16)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "☞ 369 요금제 자세히 보기"
        Me.Label9.Visible = False
        '
        'txtSmsMoney
        '
        Me.txtSmsMoney.BackColor = System.Drawing.Color.Transparent
        Me.txtSmsMoney.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSmsMoney.Location = New System.Drawing.Point(128, 80)
        Me.txtSmsMoney.Name = "txtSmsMoney"
        Me.txtSmsMoney.Size = New System.Drawing.Size(344, 23)
        Me.txtSmsMoney.TabIndex = 4
        Me.txtSmsMoney.Text = "0원"
        Me.txtSmsMoney.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(16, 80)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 23)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "현재 SMS 머니:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvSms
        '
        Me.lvSms.AllowColumnReorder = True
        Me.lvSms.AutoSizeColumn = False
        Me.lvSms.AutoSort = True
        Me.lvSms.AutoSortEndUpdate = True
        Me.lvSms.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lvSms.fnSetColumnSizeSaveTF = True
        Me.lvSms.FullRowSelect = True
        Me.lvSms.GridLines = True
        Me.lvSms.HideSelection = False
        Me.lvSms.Location = New System.Drawing.Point(4, 36)
        Me.lvSms.MultiSelect = False
        Me.lvSms.Name = "lvSms"
        Me.lvSms.Scrollable = False
        Me.lvSms.Size = New System.Drawing.Size(248, 56)
        Me.lvSms.SmallImageList = Me.imgIcon
        Me.lvSms.TabIndex = 6
        Me.lvSms.UseCompatibleStateImageBehavior = False
        Me.lvSms.vcCurrentIndex = -1
        Me.lvSms.vcCurrentListItemKey = ""
        Me.lvSms.vcSelectedIndex = -1
        Me.lvSms.View = System.Windows.Forms.View.Details
        Me.lvSms.Visible = False
        Me.lvSms.VScrollPosition = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "상품"
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "포인트"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "충전금액"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 120
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "발송가능(건)"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 100
        '
        'imgIcon
        '
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcon.Images.SetKeyName(0, "note1.gif")
        Me.imgIcon.Images.SetKeyName(1, "sms_disable.gif")
        '
        'pn
        '
        Me.pn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pn.BackColor = System.Drawing.Color.Transparent
        Me.pn.Controls.Add(Me.lvSms)
        Me.pn.Location = New System.Drawing.Point(8, 424)
        Me.pn.Name = "pn"
        Me.pn.Size = New System.Drawing.Size(488, 72)
        Me.pn.TabIndex = 2
        Me.pn.Visible = False
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.Label2)
        Me.VistaPanel1.Controls.Add(Me.txtUserID)
        Me.VistaPanel1.Controls.Add(Me.Label9)
        Me.VistaPanel1.Controls.Add(Me.Label23)
        Me.VistaPanel1.Controls.Add(Me.txtSmsMoney)
        Me.VistaPanel1.Controls.Add(Me.Label3)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(512, 120)
        Me.VistaPanel1.Style3D = False
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "이용자 ID:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserID
        '
        Me.txtUserID.BackColor = System.Drawing.Color.Transparent
        Me.txtUserID.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtUserID.Location = New System.Drawing.Point(128, 48)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(120, 23)
        Me.txtUserID.TabIndex = 2
        Me.txtUserID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(440, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "SMS 머니 충전하기"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCfgSmsChargeReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(528, 424)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Controls.Add(Me.pn)
        Me.Controls.Add(Me.VistaPanel19)
        Me.Name = "frmCfgSmsChargeReg"
        Me.Text = "SMS 충전 신청"
        Me.Controls.SetChildIndex(Me.VistaPanel19, 0)
        Me.Controls.SetChildIndex(Me.pn, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel19.ResumeLayout(False)
        Me.VistaPanel19.PerformLayout()
        Me.pnPayWay.ResumeLayout(False)
        Me.pnBank.ResumeLayout(False)
        Me.pnJumin.ResumeLayout(False)
        Me.pn.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblNgramBank As System.Windows.Forms.Label
    Friend WithEvents cboBank As System.Windows.Forms.ComboBox
    Friend VistaPanel19 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents rdoPayDivSelBank As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPayDivOnline As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPayDivCredit As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtSmsMoney As System.Windows.Forms.Label
    Friend txtName As NControlLibrary3.VistaControls.VistaBox
    Friend txtChargePrice As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lvSms As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgIcon As System.Windows.Forms.ImageList
    Friend WithEvents pnJumin As System.Windows.Forms.Panel
    Friend WithEvents pnBank As System.Windows.Forms.Panel
    Friend WithEvents pnPayWay As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pn As System.Windows.Forms.Panel
    Friend WithEvents btn1Man As NControlLibrary3.NControlMiniButton
    Friend WithEvents btn10Man As NControlLibrary3.NControlMiniButton
    Friend WithEvents btn1Chun As NControlLibrary3.NControlMiniButton
    Friend WithEvents txtJumin As NControlLibrary3.NControlJumin
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtUserID As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnReset As NControlLibrary3.NControlMiniButton
    Friend WithEvents rdoPayDivSelMobile As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend txtPaymentPrice As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBillingDate As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
