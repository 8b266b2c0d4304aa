<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCompanyInfo
    Inherits RaldeLin.frm1UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucCompanyInfo))
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdoDivPersonal = New System.Windows.Forms.RadioButton()
        Me.rdoDivCompany = New System.Windows.Forms.RadioButton()
        Me.rdoDivAcademy = New System.Windows.Forms.RadioButton()
        Me.rdoDivSchool = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnSearch = New NControlLibrary3.NControlMiniButton()
        Me.lblHelp1 = New System.Windows.Forms.Label()
        Me.rdoCompanyType_Private = New System.Windows.Forms.RadioButton()
        Me.rdoCompanyType_Coporation = New System.Windows.Forms.RadioButton()
        Me.txtAddress1 = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtZip = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCompanyNumber = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtItem = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtHomePageURL = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtCondition = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtName = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTitle = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtAddress2 = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtFax = New NControlLibrary3.NControlPhoneValue()
        Me.txtPhone = New NControlLibrary3.NControlPhoneValue()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblPageTitle = New System.Windows.Forms.Label()
        Me.VistaPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.Panel1)
        Me.VistaPanel1.Controls.Add(Me.Label9)
        Me.VistaPanel1.Controls.Add(Me.btnSearch)
        Me.VistaPanel1.Controls.Add(Me.lblHelp1)
        Me.VistaPanel1.Controls.Add(Me.rdoCompanyType_Private)
        Me.VistaPanel1.Controls.Add(Me.rdoCompanyType_Coporation)
        Me.VistaPanel1.Controls.Add(Me.txtAddress1)
        Me.VistaPanel1.Controls.Add(Me.txtZip)
        Me.VistaPanel1.Controls.Add(Me.Label3)
        Me.VistaPanel1.Controls.Add(Me.Label6)
        Me.VistaPanel1.Controls.Add(Me.Label10)
        Me.VistaPanel1.Controls.Add(Me.Label4)
        Me.VistaPanel1.Controls.Add(Me.Label2)
        Me.VistaPanel1.Controls.Add(Me.txtCompanyNumber)
        Me.VistaPanel1.Controls.Add(Me.txtItem)
        Me.VistaPanel1.Controls.Add(Me.Label1)
        Me.VistaPanel1.Controls.Add(Me.txtHomePageURL)
        Me.VistaPanel1.Controls.Add(Me.txtCondition)
        Me.VistaPanel1.Controls.Add(Me.txtName)
        Me.VistaPanel1.Controls.Add(Me.Label8)
        Me.VistaPanel1.Controls.Add(Me.txtTitle)
        Me.VistaPanel1.Controls.Add(Me.txtAddress2)
        Me.VistaPanel1.Controls.Add(Me.txtFax)
        Me.VistaPanel1.Controls.Add(Me.txtPhone)
        Me.VistaPanel1.Controls.Add(Me.Label7)
        Me.VistaPanel1.Controls.Add(Me.Label5)
        Me.VistaPanel1.Controls.Add(Me.Label12)
        Me.VistaPanel1.Location = New System.Drawing.Point(0, 32)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(784, 432)
        Me.VistaPanel1.Style3D = False
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdoDivPersonal)
        Me.Panel1.Controls.Add(Me.rdoDivCompany)
        Me.Panel1.Controls.Add(Me.rdoDivAcademy)
        Me.Panel1.Controls.Add(Me.rdoDivSchool)
        Me.Panel1.Location = New System.Drawing.Point(136, 67)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(392, 32)
        Me.Panel1.TabIndex = 3
        '
        'rdoDivPersonal
        '
        Me.rdoDivPersonal.AutoSize = True
        Me.rdoDivPersonal.BackColor = System.Drawing.Color.Transparent
        Me.rdoDivPersonal.Location = New System.Drawing.Point(192, 8)
        Me.rdoDivPersonal.Name = "rdoDivPersonal"
        Me.rdoDivPersonal.Size = New System.Drawing.Size(47, 16)
        Me.rdoDivPersonal.TabIndex = 3
        Me.rdoDivPersonal.Text = "개인"
        Me.rdoDivPersonal.UseVisualStyleBackColor = False
        '
        'rdoDivCompany
        '
        Me.rdoDivCompany.AutoSize = True
        Me.rdoDivCompany.BackColor = System.Drawing.Color.Transparent
        Me.rdoDivCompany.Location = New System.Drawing.Point(128, 8)
        Me.rdoDivCompany.Name = "rdoDivCompany"
        Me.rdoDivCompany.Size = New System.Drawing.Size(47, 16)
        Me.rdoDivCompany.TabIndex = 2
        Me.rdoDivCompany.Text = "기업"
        Me.rdoDivCompany.UseVisualStyleBackColor = False
        '
        'rdoDivAcademy
        '
        Me.rdoDivAcademy.AutoSize = True
        Me.rdoDivAcademy.BackColor = System.Drawing.Color.Transparent
        Me.rdoDivAcademy.Checked = True
        Me.rdoDivAcademy.Location = New System.Drawing.Point(64, 8)
        Me.rdoDivAcademy.Name = "rdoDivAcademy"
        Me.rdoDivAcademy.Size = New System.Drawing.Size(47, 16)
        Me.rdoDivAcademy.TabIndex = 1
        Me.rdoDivAcademy.TabStop = True
        Me.rdoDivAcademy.Text = "학원"
        Me.rdoDivAcademy.UseVisualStyleBackColor = False
        '
        'rdoDivSchool
        '
        Me.rdoDivSchool.AutoSize = True
        Me.rdoDivSchool.BackColor = System.Drawing.Color.Transparent
        Me.rdoDivSchool.Location = New System.Drawing.Point(0, 8)
        Me.rdoDivSchool.Name = "rdoDivSchool"
        Me.rdoDivSchool.Size = New System.Drawing.Size(47, 16)
        Me.rdoDivSchool.TabIndex = 0
        Me.rdoDivSchool.Text = "학교"
        Me.rdoDivSchool.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(16, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 23)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "이용자 구분:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.ButtonEnabled = True
        Me.btnSearch.ButtonType = NControlLibrary3.NControlMiniButton.ButonType.Search
        Me.btnSearch.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.None
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Location = New System.Drawing.Point(207, 232)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnSearch.TabIndex = 14
        '
        'lblHelp1
        '
        Me.lblHelp1.BackColor = System.Drawing.Color.Transparent
        Me.lblHelp1.ForeColor = System.Drawing.Color.Red
        Me.lblHelp1.Location = New System.Drawing.Point(16, 40)
        Me.lblHelp1.Name = "lblHelp1"
        Me.lblHelp1.Size = New System.Drawing.Size(752, 23)
        Me.lblHelp1.TabIndex = 1
        Me.lblHelp1.Text = "가입을 원하시는 학교 또는 학원의 정보를 입력하여 주시기 바랍니다. 에듀하이를 더욱 편리하게 이용할 수 있습니다."
        Me.lblHelp1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoCompanyType_Private
        '
        Me.rdoCompanyType_Private.AutoSize = True
        Me.rdoCompanyType_Private.BackColor = System.Drawing.Color.Transparent
        Me.rdoCompanyType_Private.Checked = True
        Me.rdoCompanyType_Private.Location = New System.Drawing.Point(296, 331)
        Me.rdoCompanyType_Private.Name = "rdoCompanyType_Private"
        Me.rdoCompanyType_Private.Size = New System.Drawing.Size(83, 16)
        Me.rdoCompanyType_Private.TabIndex = 21
        Me.rdoCompanyType_Private.TabStop = True
        Me.rdoCompanyType_Private.Text = "개인사업자"
        Me.rdoCompanyType_Private.UseVisualStyleBackColor = False
        Me.rdoCompanyType_Private.Visible = False
        '
        'rdoCompanyType_Coporation
        '
        Me.rdoCompanyType_Coporation.AutoSize = True
        Me.rdoCompanyType_Coporation.BackColor = System.Drawing.Color.Transparent
        Me.rdoCompanyType_Coporation.Location = New System.Drawing.Point(400, 331)
        Me.rdoCompanyType_Coporation.Name = "rdoCompanyType_Coporation"
        Me.rdoCompanyType_Coporation.Size = New System.Drawing.Size(83, 16)
        Me.rdoCompanyType_Coporation.TabIndex = 22
        Me.rdoCompanyType_Coporation.Text = "법인사업자"
        Me.rdoCompanyType_Coporation.UseVisualStyleBackColor = False
        Me.rdoCompanyType_Coporation.Visible = False
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.Color.White
        Me.txtAddress1.fnSetEnterToTabTF = False
        Me.txtAddress1.ForeColor = System.Drawing.Color.Black
        Me.txtAddress1.InputAutoComma = False
        Me.txtAddress1.InputDecimalPoint = False
        Me.txtAddress1.InputMinus = False
        Me.txtAddress1.InputNumber = False
        Me.txtAddress1.InputPlus = False
        Me.txtAddress1.InputRequire = False
        Me.txtAddress1.Location = New System.Drawing.Point(246, 232)
        Me.txtAddress1.MaxLength = 100
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.ReadOnly = True
        Me.txtAddress1.SetBackColorChange = True
        Me.txtAddress1.Size = New System.Drawing.Size(274, 21)
        Me.txtAddress1.TabIndex = 15
        Me.txtAddress1.TabStop = False
        Me.txtAddress1.TextDefault = ""
        '
        'txtZip
        '
        Me.txtZip.BackColor = System.Drawing.Color.White
        Me.txtZip.fnSetEnterToTabTF = False
        Me.txtZip.ForeColor = System.Drawing.Color.Black
        Me.txtZip.InputAutoComma = False
        Me.txtZip.InputDecimalPoint = False
        Me.txtZip.InputMinus = False
        Me.txtZip.InputNumber = False
        Me.txtZip.InputPlus = False
        Me.txtZip.InputRequire = False
        Me.txtZip.Location = New System.Drawing.Point(136, 232)
        Me.txtZip.MaxLength = 100
        Me.txtZip.Name = "txtZip"
        Me.txtZip.ReadOnly = True
        Me.txtZip.SetBackColorChange = True
        Me.txtZip.Size = New System.Drawing.Size(72, 21)
        Me.txtZip.TabIndex = 13
        Me.txtZip.TabStop = False
        Me.txtZip.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 328)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 23)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "사업자번호:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 392)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 23)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "종목:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(16, 263)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 23)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "홈페이지:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 360)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 23)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "업태:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 135)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 23)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "원장님:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompanyNumber
        '
        Me.txtCompanyNumber.fnSetEnterToTabTF = False
        Me.txtCompanyNumber.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyNumber.InputAutoComma = False
        Me.txtCompanyNumber.InputDecimalPoint = False
        Me.txtCompanyNumber.InputMinus = False
        Me.txtCompanyNumber.InputNumber = False
        Me.txtCompanyNumber.InputPlus = False
        Me.txtCompanyNumber.InputRequire = False
        Me.txtCompanyNumber.Location = New System.Drawing.Point(136, 329)
        Me.txtCompanyNumber.MaxLength = 20
        Me.txtCompanyNumber.Name = "txtCompanyNumber"
        Me.txtCompanyNumber.SetBackColorChange = True
        Me.txtCompanyNumber.Size = New System.Drawing.Size(152, 21)
        Me.txtCompanyNumber.TabIndex = 20
        Me.txtCompanyNumber.TextDefault = ""
        Me.txtCompanyNumber.Visible = False
        '
        'txtItem
        '
        Me.txtItem.fnSetEnterToTabTF = False
        Me.txtItem.ForeColor = System.Drawing.Color.Black
        Me.txtItem.InputAutoComma = False
        Me.txtItem.InputDecimalPoint = False
        Me.txtItem.InputMinus = False
        Me.txtItem.InputNumber = False
        Me.txtItem.InputPlus = False
        Me.txtItem.InputRequire = False
        Me.txtItem.Location = New System.Drawing.Point(136, 393)
        Me.txtItem.MaxLength = 20
        Me.txtItem.Name = "txtItem"
        Me.txtItem.SetBackColorChange = True
        Me.txtItem.Size = New System.Drawing.Size(152, 21)
        Me.txtItem.TabIndex = 26
        Me.txtItem.TextDefault = ""
        Me.txtItem.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 103)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "상호(학원명):"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHomePageURL
        '
        Me.txtHomePageURL.fnSetEnterToTabTF = False
        Me.txtHomePageURL.ForeColor = System.Drawing.Color.Black
        Me.txtHomePageURL.InputAutoComma = False
        Me.txtHomePageURL.InputDecimalPoint = False
        Me.txtHomePageURL.InputMinus = False
        Me.txtHomePageURL.InputNumber = False
        Me.txtHomePageURL.InputPlus = False
        Me.txtHomePageURL.InputRequire = False
        Me.txtHomePageURL.Location = New System.Drawing.Point(136, 263)
        Me.txtHomePageURL.MaxLength = 50
        Me.txtHomePageURL.Name = "txtHomePageURL"
        Me.txtHomePageURL.SetBackColorChange = True
        Me.txtHomePageURL.Size = New System.Drawing.Size(256, 21)
        Me.txtHomePageURL.TabIndex = 18
        Me.txtHomePageURL.TextDefault = ""
        '
        'txtCondition
        '
        Me.txtCondition.fnSetEnterToTabTF = False
        Me.txtCondition.ForeColor = System.Drawing.Color.Black
        Me.txtCondition.InputAutoComma = False
        Me.txtCondition.InputDecimalPoint = False
        Me.txtCondition.InputMinus = False
        Me.txtCondition.InputNumber = False
        Me.txtCondition.InputPlus = False
        Me.txtCondition.InputRequire = False
        Me.txtCondition.Location = New System.Drawing.Point(136, 361)
        Me.txtCondition.MaxLength = 20
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.SetBackColorChange = True
        Me.txtCondition.Size = New System.Drawing.Size(152, 21)
        Me.txtCondition.TabIndex = 24
        Me.txtCondition.TextDefault = ""
        Me.txtCondition.Visible = False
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
        Me.txtName.Location = New System.Drawing.Point(136, 136)
        Me.txtName.MaxLength = 10
        Me.txtName.Name = "txtName"
        Me.txtName.SetBackColorChange = True
        Me.txtName.Size = New System.Drawing.Size(152, 21)
        Me.txtName.TabIndex = 7
        Me.txtName.TextDefault = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(16, 231)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 23)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "주소:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTitle
        '
        Me.txtTitle.fnSetEnterToTabTF = False
        Me.txtTitle.ForeColor = System.Drawing.Color.Black
        Me.txtTitle.InputAutoComma = False
        Me.txtTitle.InputDecimalPoint = False
        Me.txtTitle.InputMinus = False
        Me.txtTitle.InputNumber = False
        Me.txtTitle.InputPlus = False
        Me.txtTitle.InputRequire = False
        Me.txtTitle.Location = New System.Drawing.Point(136, 104)
        Me.txtTitle.MaxLength = 50
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.SetBackColorChange = True
        Me.txtTitle.Size = New System.Drawing.Size(256, 21)
        Me.txtTitle.TabIndex = 5
        Me.txtTitle.TextDefault = ""
        '
        'txtAddress2
        '
        Me.txtAddress2.fnSetEnterToTabTF = False
        Me.txtAddress2.ForeColor = System.Drawing.Color.Black
        Me.txtAddress2.InputAutoComma = False
        Me.txtAddress2.InputDecimalPoint = False
        Me.txtAddress2.InputMinus = False
        Me.txtAddress2.InputNumber = False
        Me.txtAddress2.InputPlus = False
        Me.txtAddress2.InputRequire = False
        Me.txtAddress2.Location = New System.Drawing.Point(528, 232)
        Me.txtAddress2.MaxLength = 50
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.SetBackColorChange = True
        Me.txtAddress2.Size = New System.Drawing.Size(240, 21)
        Me.txtAddress2.TabIndex = 16
        Me.txtAddress2.TextDefault = ""
        '
        'txtFax
        '
        Me.txtFax.BackColor = System.Drawing.Color.Transparent
        Me.txtFax.fnNumberType = NControlLibrary3.NControlPhoneValue.InputType.Fax
        Me.txtFax.fnReadOnly = False
        Me.txtFax.fnSetEnterToTabTF = False
        Me.txtFax.fnSetLocalCodeDirectTF = False
        Me.txtFax.fnSetNumber = "02--"
        Me.txtFax.Location = New System.Drawing.Point(136, 199)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.NumberType = NControlLibrary3.NControlPhoneValue.InputType.Fax
        Me.txtFax.SetNumber = "02--"
        Me.txtFax.Size = New System.Drawing.Size(232, 23)
        Me.txtFax.TabIndex = 11
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.Transparent
        Me.txtPhone.fnNumberType = NControlLibrary3.NControlPhoneValue.InputType.Phone
        Me.txtPhone.fnReadOnly = False
        Me.txtPhone.fnSetEnterToTabTF = False
        Me.txtPhone.fnSetLocalCodeDirectTF = False
        Me.txtPhone.fnSetNumber = "010--"
        Me.txtPhone.Location = New System.Drawing.Point(136, 167)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.NumberType = NControlLibrary3.NControlPhoneValue.InputType.Phone
        Me.txtPhone.SetNumber = "010--"
        Me.txtPhone.Size = New System.Drawing.Size(232, 23)
        Me.txtPhone.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(16, 199)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 23)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "팩스번호:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 23)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "전화번호:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label12.Location = New System.Drawing.Point(16, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 23)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "학교·학원 정보"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPageTitle
        '
        Me.lblPageTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblPageTitle.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPageTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblPageTitle.Name = "lblPageTitle"
        Me.lblPageTitle.Size = New System.Drawing.Size(432, 24)
        Me.lblPageTitle.TabIndex = 0
        Me.lblPageTitle.Text = "학교·학원 정보 입력"
        Me.lblPageTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucCompanyInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.Controls.Add(Me.lblPageTitle)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "ucCompanyInfo"
        Me.Size = New System.Drawing.Size(784, 472)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents txtPhone As NControlLibrary3.NControlPhoneValue
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend txtTitle As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents rdoCompanyType_Private As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCompanyType_Coporation As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend txtCompanyNumber As NControlLibrary3.VistaControls.VistaBox
    Friend txtItem As NControlLibrary3.VistaControls.VistaBox
    Friend txtHomePageURL As NControlLibrary3.VistaControls.VistaBox
    Friend txtCondition As NControlLibrary3.VistaControls.VistaBox
    Friend txtName As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtFax As NControlLibrary3.NControlPhoneValue
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblPageTitle As System.Windows.Forms.Label
    Friend WithEvents lblHelp1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdoDivPersonal As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDivCompany As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDivAcademy As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDivSchool As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As NControlLibrary3.NControlMiniButton
    Friend txtAddress1 As NControlLibrary3.VistaControls.VistaBox
    Friend txtZip As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend txtAddress2 As NControlLibrary3.VistaControls.VistaBox

End Class
