<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberReg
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
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberReg))
        Me.VistaPanel7 = New NControlLibrary3.VistaControls.NgPanel()
        Me.btnSearch = New NControlLibrary3.NControlMiniButton()
        Me.txtAddress1 = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtZip = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtAddress2 = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtEmail = New NControlLibrary3.NcontrolEmailValue()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtSchoolName = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtEtcMemo = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtSchoolNumber = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cboSchoolClass = New System.Windows.Forms.ComboBox()
        Me.cboSchoolGrade = New System.Windows.Forms.ComboBox()
        Me.cboSchoolDiv = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.NControlBirthday1 = New NControlLibrary3.NControlBirthday()
        Me.btnChangeAttendCard = New NControlLibrary3.NControlMiniButton()
        Me.txtCardNumber = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtSchoolID = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNickName = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtFatherName = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtMotherName = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboManTF = New System.Windows.Forms.ComboBox()
        Me.cboGrade = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NControlJumin1 = New NControlLibrary3.NControlJumin()
        Me.VistaPanel3 = New NControlLibrary3.VistaControls.NgPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTel = New NControlLibrary3.NControlPhoneValue()
        Me.txtMobileMember = New NControlLibrary3.NControlPhoneValue()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMemberName = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rdoSmsT = New System.Windows.Forms.RadioButton()
        Me.rdoSmsF = New System.Windows.Forms.RadioButton()
        Me.txtMobileParent = New NControlLibrary3.NControlPhoneValue()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboParentDiv = New System.Windows.Forms.ComboBox()
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.VistaPanel7.SuspendLayout()
        Me.VistaPanel3.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(616, 608)
        Me.btnCancel.TabIndex = 4
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(520, 608)
        Me.btnOK.TabIndex = 3
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 608)
        Me.btnErrorReports.TabIndex = 5
        '
        'VistaPanel7
        '
        Me.VistaPanel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VistaPanel7.Controls.Add(Me.WebBrowser1)
        Me.VistaPanel7.Controls.Add(Me.btnSearch)
        Me.VistaPanel7.Controls.Add(Me.txtAddress1)
        Me.VistaPanel7.Controls.Add(Me.txtZip)
        Me.VistaPanel7.Controls.Add(Me.txtAddress2)
        Me.VistaPanel7.Controls.Add(Me.Label15)
        Me.VistaPanel7.Controls.Add(Me.txtEmail)
        Me.VistaPanel7.Controls.Add(Me.Label11)
        Me.VistaPanel7.Controls.Add(Me.Label17)
        Me.VistaPanel7.Controls.Add(Me.txtSchoolName)
        Me.VistaPanel7.Controls.Add(Me.txtEtcMemo)
        Me.VistaPanel7.Controls.Add(Me.txtSchoolNumber)
        Me.VistaPanel7.Controls.Add(Me.Label21)
        Me.VistaPanel7.Controls.Add(Me.Label20)
        Me.VistaPanel7.Controls.Add(Me.cboSchoolClass)
        Me.VistaPanel7.Controls.Add(Me.cboSchoolGrade)
        Me.VistaPanel7.Controls.Add(Me.cboSchoolDiv)
        Me.VistaPanel7.Controls.Add(Me.Label6)
        Me.VistaPanel7.Controls.Add(Me.Label16)
        Me.VistaPanel7.Location = New System.Drawing.Point(8, 328)
        Me.VistaPanel7.Name = "VistaPanel7"
        Me.VistaPanel7.Size = New System.Drawing.Size(696, 272)
        Me.VistaPanel7.Style3D = True
        Me.VistaPanel7.StyleNo = False
        Me.VistaPanel7.StyleNoOutLine = False
        Me.VistaPanel7.StyleToolBar = False
        Me.VistaPanel7.TabIndex = 2
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.ButtonEnabled = True
        Me.btnSearch.ButtonType = 0
        Me.btnSearch.ButtonType2 = CType(0, NControlLibrary3.NControlMiniButton.ButonTypeText)
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Location = New System.Drawing.Point(183, 144)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnSearch.TabIndex = 13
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
        Me.txtAddress1.Location = New System.Drawing.Point(222, 144)
        Me.txtAddress1.MaxLength = 100
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.ReadOnly = True
        Me.txtAddress1.SetBackColorChange = True
        Me.txtAddress1.Size = New System.Drawing.Size(274, 21)
        Me.txtAddress1.TabIndex = 14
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
        Me.txtZip.Location = New System.Drawing.Point(112, 144)
        Me.txtZip.MaxLength = 100
        Me.txtZip.Name = "txtZip"
        Me.txtZip.ReadOnly = True
        Me.txtZip.SetBackColorChange = True
        Me.txtZip.Size = New System.Drawing.Size(72, 21)
        Me.txtZip.TabIndex = 12
        Me.txtZip.TabStop = False
        Me.txtZip.TextDefault = ""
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
        Me.txtAddress2.Location = New System.Drawing.Point(112, 175)
        Me.txtAddress2.MaxLength = 50
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.SetBackColorChange = True
        Me.txtAddress2.Size = New System.Drawing.Size(384, 21)
        Me.txtAddress2.TabIndex = 15
        Me.txtAddress2.TextDefault = ""
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(360, 79)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 23)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "학년반번호:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.fnSetEmailAddress = ""
        Me.txtEmail.fnSetEnterToTabTF = False
        Me.txtEmail.fnSetMailServer = ""
        Me.txtEmail.fnSetUserID = ""
        Me.txtEmail.Location = New System.Drawing.Point(112, 111)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.SetEmailAddress = ""
        Me.txtEmail.SetMailServer = ""
        Me.txtEmail.SetUserID = ""
        Me.txtEmail.Size = New System.Drawing.Size(347, 22)
        Me.txtEmail.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(16, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(280, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "학생 추가 관리 정보"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(16, 207)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 23)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "선생님 메모:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSchoolName
        '
        Me.txtSchoolName.fnSetEnterToTabTF = False
        Me.txtSchoolName.ForeColor = System.Drawing.Color.Black
        Me.txtSchoolName.InputAutoComma = False
        Me.txtSchoolName.InputDecimalPoint = False
        Me.txtSchoolName.InputMinus = False
        Me.txtSchoolName.InputNumber = False
        Me.txtSchoolName.InputPlus = False
        Me.txtSchoolName.InputRequire = False
        Me.txtSchoolName.Location = New System.Drawing.Point(112, 79)
        Me.txtSchoolName.MaxLength = 20
        Me.txtSchoolName.Name = "txtSchoolName"
        Me.txtSchoolName.SetBackColorChange = True
        Me.txtSchoolName.Size = New System.Drawing.Size(232, 21)
        Me.txtSchoolName.TabIndex = 4
        Me.txtSchoolName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSchoolName.TextDefault = ""
        '
        'txtEtcMemo
        '
        Me.txtEtcMemo.AcceptsReturn = True
        Me.txtEtcMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEtcMemo.fnSetEnterToTabTF = False
        Me.txtEtcMemo.ForeColor = System.Drawing.Color.Black
        Me.txtEtcMemo.InputAutoComma = False
        Me.txtEtcMemo.InputDecimalPoint = False
        Me.txtEtcMemo.InputMinus = False
        Me.txtEtcMemo.InputNumber = False
        Me.txtEtcMemo.InputPlus = False
        Me.txtEtcMemo.InputRequire = False
        Me.txtEtcMemo.Location = New System.Drawing.Point(112, 208)
        Me.txtEtcMemo.MaxLength = 1300
        Me.txtEtcMemo.Multiline = True
        Me.txtEtcMemo.Name = "txtEtcMemo"
        Me.txtEtcMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEtcMemo.SetBackColorChange = True
        Me.txtEtcMemo.Size = New System.Drawing.Size(568, 48)
        Me.txtEtcMemo.TabIndex = 17
        Me.txtEtcMemo.TextDefault = ""
        '
        'txtSchoolNumber
        '
        Me.txtSchoolNumber.BackColor = System.Drawing.Color.White
        Me.txtSchoolNumber.fnSetEnterToTabTF = False
        Me.txtSchoolNumber.ForeColor = System.Drawing.Color.Black
        Me.txtSchoolNumber.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSchoolNumber.InputAutoComma = False
        Me.txtSchoolNumber.InputDecimalPoint = False
        Me.txtSchoolNumber.InputMinus = False
        Me.txtSchoolNumber.InputNumber = True
        Me.txtSchoolNumber.InputPlus = False
        Me.txtSchoolNumber.InputRequire = False
        Me.txtSchoolNumber.Location = New System.Drawing.Point(600, 79)
        Me.txtSchoolNumber.MaxLength = 10
        Me.txtSchoolNumber.Name = "txtSchoolNumber"
        Me.txtSchoolNumber.SetBackColorChange = True
        Me.txtSchoolNumber.Size = New System.Drawing.Size(64, 21)
        Me.txtSchoolNumber.TabIndex = 8
        Me.txtSchoolNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSchoolNumber.TextDefault = ""
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(16, 79)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 23)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "학교명:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(16, 47)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(96, 23)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "학교 구분:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSchoolClass
        '
        Me.cboSchoolClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSchoolClass.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboSchoolClass.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboSchoolClass.FormattingEnabled = True
        Me.cboSchoolClass.Location = New System.Drawing.Point(528, 79)
        Me.cboSchoolClass.Name = "cboSchoolClass"
        Me.cboSchoolClass.Size = New System.Drawing.Size(64, 21)
        Me.cboSchoolClass.TabIndex = 7
        '
        'cboSchoolGrade
        '
        Me.cboSchoolGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSchoolGrade.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboSchoolGrade.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboSchoolGrade.FormattingEnabled = True
        Me.cboSchoolGrade.Location = New System.Drawing.Point(456, 79)
        Me.cboSchoolGrade.Name = "cboSchoolGrade"
        Me.cboSchoolGrade.Size = New System.Drawing.Size(64, 21)
        Me.cboSchoolGrade.TabIndex = 6
        '
        'cboSchoolDiv
        '
        Me.cboSchoolDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSchoolDiv.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboSchoolDiv.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboSchoolDiv.FormattingEnabled = True
        Me.cboSchoolDiv.Location = New System.Drawing.Point(112, 48)
        Me.cboSchoolDiv.Name = "cboSchoolDiv"
        Me.cboSchoolDiv.Size = New System.Drawing.Size(152, 21)
        Me.cboSchoolDiv.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 143)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 23)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "주소:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(16, 111)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 23)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "e-메일:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NControlBirthday1
        '
        Me.NControlBirthday1.BackColor = System.Drawing.Color.Transparent
        Me.NControlBirthday1.fnSetEnterToTabTF = False
        Me.NControlBirthday1.fnSetSplitChar = "/"
        Me.NControlBirthday1.Location = New System.Drawing.Point(448, 113)
        Me.NControlBirthday1.Name = "NControlBirthday1"
        Me.NControlBirthday1.Size = New System.Drawing.Size(232, 21)
        Me.NControlBirthday1.TabIndex = 16
        '
        'btnChangeAttendCard
        '
        Me.btnChangeAttendCard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChangeAttendCard.BackColor = System.Drawing.SystemColors.Control
        Me.btnChangeAttendCard.BackgroundImage = CType(resources.GetObject("btnChangeAttendCard.BackgroundImage"), System.Drawing.Image)
        Me.btnChangeAttendCard.ButtonEnabled = True
        Me.btnChangeAttendCard.ButtonType = 4
        Me.btnChangeAttendCard.ButtonType2 = CType(4, NControlLibrary3.NControlMiniButton.ButonTypeText)
        Me.btnChangeAttendCard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChangeAttendCard.Location = New System.Drawing.Point(552, 16)
        Me.btnChangeAttendCard.Name = "btnChangeAttendCard"
        Me.btnChangeAttendCard.Size = New System.Drawing.Size(40, 21)
        Me.btnChangeAttendCard.TabIndex = 3
        Me.btnChangeAttendCard.Visible = False
        '
        'txtCardNumber
        '
        Me.txtCardNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCardNumber.BackColor = System.Drawing.Color.White
        Me.txtCardNumber.fnSetEnterToTabTF = False
        Me.txtCardNumber.ForeColor = System.Drawing.Color.Black
        Me.txtCardNumber.InputAutoComma = False
        Me.txtCardNumber.InputDecimalPoint = False
        Me.txtCardNumber.InputMinus = False
        Me.txtCardNumber.InputNumber = False
        Me.txtCardNumber.InputPlus = False
        Me.txtCardNumber.InputRequire = False
        Me.txtCardNumber.Location = New System.Drawing.Point(448, 16)
        Me.txtCardNumber.MaxLength = 30
        Me.txtCardNumber.Name = "txtCardNumber"
        Me.txtCardNumber.ReadOnly = True
        Me.txtCardNumber.SetBackColorChange = True
        Me.txtCardNumber.Size = New System.Drawing.Size(105, 21)
        Me.txtCardNumber.TabIndex = 2
        Me.txtCardNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCardNumber.TextDefault = ""
        Me.txtCardNumber.Visible = False
        '
        'txtSchoolID
        '
        Me.txtSchoolID.fnSetEnterToTabTF = False
        Me.txtSchoolID.ForeColor = System.Drawing.Color.Black
        Me.txtSchoolID.InputAutoComma = False
        Me.txtSchoolID.InputDecimalPoint = False
        Me.txtSchoolID.InputMinus = False
        Me.txtSchoolID.InputNumber = False
        Me.txtSchoolID.InputPlus = False
        Me.txtSchoolID.InputRequire = False
        Me.txtSchoolID.Location = New System.Drawing.Point(112, 49)
        Me.txtSchoolID.MaxLength = 20
        Me.txtSchoolID.Name = "txtSchoolID"
        Me.txtSchoolID.SetBackColorChange = True
        Me.txtSchoolID.Size = New System.Drawing.Size(112, 21)
        Me.txtSchoolID.TabIndex = 5
        Me.txtSchoolID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSchoolID.TextDefault = ""
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(352, 15)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 23)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "출입 카드:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "학번:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNickName
        '
        Me.txtNickName.fnSetEnterToTabTF = False
        Me.txtNickName.ForeColor = System.Drawing.Color.Black
        Me.txtNickName.InputAutoComma = False
        Me.txtNickName.InputDecimalPoint = False
        Me.txtNickName.InputMinus = False
        Me.txtNickName.InputNumber = False
        Me.txtNickName.InputPlus = False
        Me.txtNickName.InputRequire = False
        Me.txtNickName.Location = New System.Drawing.Point(448, 80)
        Me.txtNickName.MaxLength = 20
        Me.txtNickName.Name = "txtNickName"
        Me.txtNickName.SetBackColorChange = True
        Me.txtNickName.Size = New System.Drawing.Size(145, 21)
        Me.txtNickName.TabIndex = 11
        Me.txtNickName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNickName.TextDefault = ""
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(16, 47)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 23)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "아버지 이름:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFatherName
        '
        Me.txtFatherName.BackColor = System.Drawing.Color.White
        Me.txtFatherName.fnSetEnterToTabTF = False
        Me.txtFatherName.ForeColor = System.Drawing.Color.Black
        Me.txtFatherName.InputAutoComma = False
        Me.txtFatherName.InputDecimalPoint = False
        Me.txtFatherName.InputMinus = False
        Me.txtFatherName.InputNumber = False
        Me.txtFatherName.InputPlus = False
        Me.txtFatherName.InputRequire = False
        Me.txtFatherName.Location = New System.Drawing.Point(112, 48)
        Me.txtFatherName.MaxLength = 30
        Me.txtFatherName.Name = "txtFatherName"
        Me.txtFatherName.SetBackColorChange = True
        Me.txtFatherName.Size = New System.Drawing.Size(112, 21)
        Me.txtFatherName.TabIndex = 2
        Me.txtFatherName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFatherName.TextDefault = ""
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(352, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 23)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "어머니 이름:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMotherName
        '
        Me.txtMotherName.BackColor = System.Drawing.Color.White
        Me.txtMotherName.fnSetEnterToTabTF = False
        Me.txtMotherName.ForeColor = System.Drawing.Color.Black
        Me.txtMotherName.InputAutoComma = False
        Me.txtMotherName.InputDecimalPoint = False
        Me.txtMotherName.InputMinus = False
        Me.txtMotherName.InputNumber = False
        Me.txtMotherName.InputPlus = False
        Me.txtMotherName.InputRequire = False
        Me.txtMotherName.Location = New System.Drawing.Point(448, 49)
        Me.txtMotherName.MaxLength = 30
        Me.txtMotherName.Name = "txtMotherName"
        Me.txtMotherName.SetBackColorChange = True
        Me.txtMotherName.Size = New System.Drawing.Size(112, 21)
        Me.txtMotherName.TabIndex = 4
        Me.txtMotherName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMotherName.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(352, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "별칭:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboManTF
        '
        Me.cboManTF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboManTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboManTF.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboManTF.FormattingEnabled = True
        Me.cboManTF.Location = New System.Drawing.Point(112, 112)
        Me.cboManTF.Name = "cboManTF"
        Me.cboManTF.Size = New System.Drawing.Size(72, 21)
        Me.cboManTF.TabIndex = 14
        '
        'cboGrade
        '
        Me.cboGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrade.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboGrade.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboGrade.FormattingEnabled = True
        Me.cboGrade.Location = New System.Drawing.Point(448, 49)
        Me.cboGrade.Name = "cboGrade"
        Me.cboGrade.Size = New System.Drawing.Size(144, 21)
        Me.cboGrade.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(352, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 23)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "등급:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(352, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "생일:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 23)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "성별:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NControlJumin1
        '
        Me.NControlJumin1.BackColor = System.Drawing.Color.Transparent
        Me.NControlJumin1.Enabled = False
        Me.NControlJumin1.fnSetEnterToTabTF = False
        Me.NControlJumin1.fnSetPasswordModeTF = False
        Me.NControlJumin1.fnSetReadNameCheckTF = False
        Me.NControlJumin1.fnSetSexCombo = Me.cboManTF
        Me.NControlJumin1.fnSetTextBox = Nothing
        Me.NControlJumin1.Location = New System.Drawing.Point(192, 112)
        Me.NControlJumin1.Name = "NControlJumin1"
        Me.NControlJumin1.Size = New System.Drawing.Size(136, 24)
        Me.NControlJumin1.TabIndex = 13
        Me.NControlJumin1.Visible = False
        '
        'VistaPanel3
        '
        Me.VistaPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VistaPanel3.Controls.Add(Me.NControlBirthday1)
        Me.VistaPanel3.Controls.Add(Me.Label9)
        Me.VistaPanel3.Controls.Add(Me.txtTel)
        Me.VistaPanel3.Controls.Add(Me.txtMobileMember)
        Me.VistaPanel3.Controls.Add(Me.txtSchoolID)
        Me.VistaPanel3.Controls.Add(Me.Label19)
        Me.VistaPanel3.Controls.Add(Me.Label7)
        Me.VistaPanel3.Controls.Add(Me.txtMemberName)
        Me.VistaPanel3.Controls.Add(Me.btnChangeAttendCard)
        Me.VistaPanel3.Controls.Add(Me.Label1)
        Me.VistaPanel3.Controls.Add(Me.txtNickName)
        Me.VistaPanel3.Controls.Add(Me.txtCardNumber)
        Me.VistaPanel3.Controls.Add(Me.Label2)
        Me.VistaPanel3.Controls.Add(Me.Label3)
        Me.VistaPanel3.Controls.Add(Me.Label4)
        Me.VistaPanel3.Controls.Add(Me.Label18)
        Me.VistaPanel3.Controls.Add(Me.cboManTF)
        Me.VistaPanel3.Controls.Add(Me.NControlJumin1)
        Me.VistaPanel3.Controls.Add(Me.cboGrade)
        Me.VistaPanel3.Controls.Add(Me.Label5)
        Me.VistaPanel3.Controls.Add(Me.Label8)
        Me.VistaPanel3.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel3.Name = "VistaPanel3"
        Me.VistaPanel3.Size = New System.Drawing.Size(696, 184)
        Me.VistaPanel3.Style3D = True
        Me.VistaPanel3.StyleNo = False
        Me.VistaPanel3.StyleNoOutLine = False
        Me.VistaPanel3.StyleToolBar = False
        Me.VistaPanel3.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Location = New System.Drawing.Point(16, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(280, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "학생 기본 정보"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTel
        '
        Me.txtTel.BackColor = System.Drawing.Color.Transparent
        Me.txtTel.fnNumberType = CType(3, NControlLibrary3.NControlPhoneValue.InputType)
        Me.txtTel.fnReadOnly = False
        Me.txtTel.fnSetEnterToTabTF = False
        Me.txtTel.fnSetLocalCodeDirectTF = False
        Me.txtTel.fnSetNumber = ""
        Me.txtTel.Location = New System.Drawing.Point(448, 144)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.NumberType = CType(3, NControlLibrary3.NControlPhoneValue.InputType)
        Me.txtTel.SetNumber = ""
        Me.txtTel.Size = New System.Drawing.Size(160, 23)
        Me.txtTel.TabIndex = 20
        '
        'txtMobileMember
        '
        Me.txtMobileMember.BackColor = System.Drawing.Color.Transparent
        Me.txtMobileMember.fnNumberType = CType(1, NControlLibrary3.NControlPhoneValue.InputType)
        Me.txtMobileMember.fnReadOnly = False
        Me.txtMobileMember.fnSetEnterToTabTF = False
        Me.txtMobileMember.fnSetLocalCodeDirectTF = False
        Me.txtMobileMember.fnSetNumber = "010--"
        Me.txtMobileMember.Location = New System.Drawing.Point(112, 144)
        Me.txtMobileMember.Name = "txtMobileMember"
        Me.txtMobileMember.NumberType = CType(1, NControlLibrary3.NControlPhoneValue.InputType)
        Me.txtMobileMember.SetNumber = "010--"
        Me.txtMobileMember.Size = New System.Drawing.Size(160, 23)
        Me.txtMobileMember.TabIndex = 18
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label19.Location = New System.Drawing.Point(352, 144)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(96, 23)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "전화번호:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 23)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "학생 휴대폰:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberName
        '
        Me.txtMemberName.fnSetEnterToTabTF = False
        Me.txtMemberName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberName.ForeColor = System.Drawing.Color.Black
        Me.txtMemberName.InputAutoComma = False
        Me.txtMemberName.InputDecimalPoint = False
        Me.txtMemberName.InputMinus = False
        Me.txtMemberName.InputNumber = False
        Me.txtMemberName.InputPlus = False
        Me.txtMemberName.InputRequire = False
        Me.txtMemberName.Location = New System.Drawing.Point(112, 80)
        Me.txtMemberName.MaxLength = 20
        Me.txtMemberName.Name = "txtMemberName"
        Me.txtMemberName.SetBackColorChange = True
        Me.txtMemberName.Size = New System.Drawing.Size(112, 21)
        Me.txtMemberName.TabIndex = 9
        Me.txtMemberName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMemberName.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 23)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "이름:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoSmsT
        '
        Me.rdoSmsT.AutoSize = True
        Me.rdoSmsT.BackColor = System.Drawing.Color.Transparent
        Me.rdoSmsT.Checked = True
        Me.rdoSmsT.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdoSmsT.ForeColor = System.Drawing.Color.Green
        Me.rdoSmsT.Location = New System.Drawing.Point(352, 83)
        Me.rdoSmsT.Name = "rdoSmsT"
        Me.rdoSmsT.Size = New System.Drawing.Size(80, 16)
        Me.rdoSmsT.TabIndex = 8
        Me.rdoSmsT.TabStop = True
        Me.rdoSmsT.Text = "수신 허용"
        Me.rdoSmsT.UseVisualStyleBackColor = False
        '
        'rdoSmsF
        '
        Me.rdoSmsF.AutoSize = True
        Me.rdoSmsF.BackColor = System.Drawing.Color.Transparent
        Me.rdoSmsF.ForeColor = System.Drawing.Color.Red
        Me.rdoSmsF.Location = New System.Drawing.Point(448, 83)
        Me.rdoSmsF.Name = "rdoSmsF"
        Me.rdoSmsF.Size = New System.Drawing.Size(71, 16)
        Me.rdoSmsF.TabIndex = 9
        Me.rdoSmsF.Text = "수신거부"
        Me.rdoSmsF.UseVisualStyleBackColor = False
        '
        'txtMobileParent
        '
        Me.txtMobileParent.BackColor = System.Drawing.Color.Transparent
        Me.txtMobileParent.fnNumberType = CType(1, NControlLibrary3.NControlPhoneValue.InputType)
        Me.txtMobileParent.fnReadOnly = False
        Me.txtMobileParent.fnSetEnterToTabTF = False
        Me.txtMobileParent.fnSetLocalCodeDirectTF = False
        Me.txtMobileParent.fnSetNumber = "010--"
        Me.txtMobileParent.Location = New System.Drawing.Point(184, 80)
        Me.txtMobileParent.Name = "txtMobileParent"
        Me.txtMobileParent.NumberType = CType(1, NControlLibrary3.NControlPhoneValue.InputType)
        Me.txtMobileParent.SetNumber = "010--"
        Me.txtMobileParent.Size = New System.Drawing.Size(160, 23)
        Me.txtMobileParent.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 23)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "부모 휴대폰:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboParentDiv
        '
        Me.cboParentDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboParentDiv.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboParentDiv.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboParentDiv.FormattingEnabled = True
        Me.cboParentDiv.Location = New System.Drawing.Point(112, 81)
        Me.cboParentDiv.Name = "cboParentDiv"
        Me.cboParentDiv.Size = New System.Drawing.Size(64, 21)
        Me.cboParentDiv.TabIndex = 6
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VistaPanel1.Controls.Add(Me.txtFatherName)
        Me.VistaPanel1.Controls.Add(Me.Label14)
        Me.VistaPanel1.Controls.Add(Me.rdoSmsT)
        Me.VistaPanel1.Controls.Add(Me.Label13)
        Me.VistaPanel1.Controls.Add(Me.rdoSmsF)
        Me.VistaPanel1.Controls.Add(Me.Label12)
        Me.VistaPanel1.Controls.Add(Me.txtMotherName)
        Me.VistaPanel1.Controls.Add(Me.Label10)
        Me.VistaPanel1.Controls.Add(Me.txtMobileParent)
        Me.VistaPanel1.Controls.Add(Me.cboParentDiv)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 200)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(696, 120)
        Me.VistaPanel1.Style3D = True
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.Location = New System.Drawing.Point(16, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(280, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "출석 체크 문자메시지를 위한 정보"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(472, 112)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(40, 20)
        Me.WebBrowser1.TabIndex = 26
        Me.WebBrowser1.Visible = False
        '
        'frmMemberReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(712, 640)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Controls.Add(Me.VistaPanel7)
        Me.Controls.Add(Me.VistaPanel3)
        Me.Name = "frmMemberReg"
        Me.Text = "학생 등록"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel3, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel7, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel7.ResumeLayout(False)
        Me.VistaPanel7.PerformLayout()
        Me.VistaPanel3.ResumeLayout(False)
        Me.VistaPanel3.PerformLayout()
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel3 As NControlLibrary3.VistaControls.NgPanel
    Friend txtNickName As NControlLibrary3.VistaControls.VistaBox
    Friend txtMemberName As NControlLibrary3.VistaControls.VistaBox
    Friend txtSchoolID As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMobileMember As NControlLibrary3.NControlPhoneValue
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboGrade As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtMobileParent As NControlLibrary3.NControlPhoneValue
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend VistaPanel7 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboManTF As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend txtMotherName As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend txtEtcMemo As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents btnChangeAttendCard As NControlLibrary3.NControlMiniButton
    Friend txtCardNumber As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents rdoSmsT As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSmsF As System.Windows.Forms.RadioButton
    Friend WithEvents txtEmail As NControlLibrary3.NcontrolEmailValue
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cboSchoolClass As System.Windows.Forms.ComboBox
    Friend WithEvents cboSchoolGrade As System.Windows.Forms.ComboBox
    Friend WithEvents cboSchoolDiv As System.Windows.Forms.ComboBox
    Friend txtSchoolName As NControlLibrary3.VistaControls.VistaBox
    Friend txtSchoolNumber As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cboParentDiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend txtFatherName As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents NControlBirthday1 As NControlLibrary3.NControlBirthday
    Friend WithEvents NControlJumin1 As NControlLibrary3.NControlJumin
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As NControlLibrary3.NControlMiniButton
    Friend txtAddress1 As NControlLibrary3.VistaControls.VistaBox
    Friend txtZip As NControlLibrary3.VistaControls.VistaBox
    Friend txtAddress2 As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtTel As NControlLibrary3.NControlPhoneValue
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser

End Class
