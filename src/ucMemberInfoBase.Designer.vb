<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMemberInfoBase
    Inherits System.Windows.Forms.UserControl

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMemberInfoBase))
        Me.mnuPhoneList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.imgPhone = New System.Windows.Forms.ImageList(Me.components)
        Me.VistaPanel3 = New NControlLibrary3.VistaControls.NgPanel()
        Me.txtAge = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtSex = New NControlLibrary3.VistaControls.VistaBox()
        Me.btnViewMap = New NControlLibrary3.NControlMiniButton()
        Me.btnModifyLevel = New NControlLibrary3.NControlMiniButton()
        Me.btnSearchNickname = New NControlLibrary3.NControlMiniButton()
        Me.btnSearchMemberName = New NControlLibrary3.NControlMiniButton()
        Me.btnSearchClassNum = New NControlLibrary3.NControlMiniButton()
        Me.txtStatus = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtLevel = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtAddress = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtBirth = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtJumin = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtNickName = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtMemberName = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSchoolID = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lvMemberTel = New NControlLibrary3.VistaControls.VistaList()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgPhone2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UcMemberPhoto1 = New RaldeLin.ucMemberPhoto()
        Me.mnuPhoneList.SuspendLayout()
        Me.VistaPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuPhoneList
        '
        Me.mnuPhoneList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnDelete})
        Me.mnuPhoneList.Name = "mnuPhoneList"
        Me.mnuPhoneList.Size = New System.Drawing.Size(99, 26)
        '
        'btnDelete
        '
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(98, 22)
        Me.btnDelete.Text = "삭제"
        '
        'imgPhone
        '
        Me.imgPhone.ImageStream = CType(resources.GetObject("imgPhone.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgPhone.TransparentColor = System.Drawing.Color.Transparent
        Me.imgPhone.Images.SetKeyName(0, "mobilePhone.png")
        Me.imgPhone.Images.SetKeyName(1, "telephone.png")
        Me.imgPhone.Images.SetKeyName(2, "fax.png")
        '
        'VistaPanel3
        '
        Me.VistaPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VistaPanel3.Controls.Add(Me.txtAge)
        Me.VistaPanel3.Controls.Add(Me.txtSex)
        Me.VistaPanel3.Controls.Add(Me.btnViewMap)
        Me.VistaPanel3.Controls.Add(Me.btnModifyLevel)
        Me.VistaPanel3.Controls.Add(Me.btnSearchNickname)
        Me.VistaPanel3.Controls.Add(Me.btnSearchMemberName)
        Me.VistaPanel3.Controls.Add(Me.btnSearchClassNum)
        Me.VistaPanel3.Controls.Add(Me.txtStatus)
        Me.VistaPanel3.Controls.Add(Me.txtLevel)
        Me.VistaPanel3.Controls.Add(Me.txtAddress)
        Me.VistaPanel3.Controls.Add(Me.txtBirth)
        Me.VistaPanel3.Controls.Add(Me.txtJumin)
        Me.VistaPanel3.Controls.Add(Me.txtNickName)
        Me.VistaPanel3.Controls.Add(Me.txtMemberName)
        Me.VistaPanel3.Controls.Add(Me.Label7)
        Me.VistaPanel3.Controls.Add(Me.txtSchoolID)
        Me.VistaPanel3.Controls.Add(Me.Label8)
        Me.VistaPanel3.Controls.Add(Me.lvMemberTel)
        Me.VistaPanel3.Controls.Add(Me.Label6)
        Me.VistaPanel3.Controls.Add(Me.Label5)
        Me.VistaPanel3.Controls.Add(Me.Label4)
        Me.VistaPanel3.Controls.Add(Me.Label3)
        Me.VistaPanel3.Controls.Add(Me.Label2)
        Me.VistaPanel3.Controls.Add(Me.Label1)
        Me.VistaPanel3.Location = New System.Drawing.Point(188, 0)
        Me.VistaPanel3.Name = "VistaPanel3"
        Me.VistaPanel3.Size = New System.Drawing.Size(568, 216)
        Me.VistaPanel3.Style3D = True
        Me.VistaPanel3.StyleNo = False
        Me.VistaPanel3.StyleNoOutLine = False
        Me.VistaPanel3.StyleToolBar = False
        Me.VistaPanel3.TabIndex = 1
        '
        'txtAge
        '
        Me.txtAge.BackColor = System.Drawing.Color.White
        Me.txtAge.fnSetEnterToTabTF = False
        Me.txtAge.ForeColor = System.Drawing.Color.Black
        Me.txtAge.InputAutoComma = False
        Me.txtAge.InputDecimalPoint = False
        Me.txtAge.InputMinus = False
        Me.txtAge.InputNumber = False
        Me.txtAge.InputPlus = False
        Me.txtAge.InputRequire = False
        Me.txtAge.Location = New System.Drawing.Point(208, 145)
        Me.txtAge.MaxLength = 20
        Me.txtAge.Name = "txtAge"
        Me.txtAge.ReadOnly = True
        Me.txtAge.SetBackColorChange = True
        Me.txtAge.Size = New System.Drawing.Size(56, 21)
        Me.txtAge.TabIndex = 14
        Me.txtAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAge.TextDefault = ""
        '
        'txtSex
        '
        Me.txtSex.BackColor = System.Drawing.Color.White
        Me.txtSex.fnSetEnterToTabTF = False
        Me.txtSex.ForeColor = System.Drawing.Color.Black
        Me.txtSex.InputAutoComma = False
        Me.txtSex.InputDecimalPoint = False
        Me.txtSex.InputMinus = False
        Me.txtSex.InputNumber = False
        Me.txtSex.InputPlus = False
        Me.txtSex.InputRequire = False
        Me.txtSex.Location = New System.Drawing.Point(80, 112)
        Me.txtSex.MaxLength = 20
        Me.txtSex.Name = "txtSex"
        Me.txtSex.ReadOnly = True
        Me.txtSex.SetBackColorChange = True
        Me.txtSex.Size = New System.Drawing.Size(120, 21)
        Me.txtSex.TabIndex = 11
        Me.txtSex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSex.TextDefault = ""
        '
        'btnViewMap
        '
        Me.btnViewMap.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewMap.BackColor = System.Drawing.SystemColors.Control
        Me.btnViewMap.BackgroundImage = CType(resources.GetObject("btnViewMap.BackgroundImage"), System.Drawing.Image)
        Me.btnViewMap.ButtonEnabled = True
        Me.btnViewMap.ButtonType = NControlLibrary3.NControlMiniButton.ButonTypeText.btComment
        Me.btnViewMap.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.btComment
        Me.btnViewMap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewMap.Location = New System.Drawing.Point(528, 192)
        Me.btnViewMap.Name = "btnViewMap"
        Me.btnViewMap.Size = New System.Drawing.Size(40, 21)
        Me.btnViewMap.TabIndex = 23
        Me.btnViewMap.Visible = False
        '
        'btnModifyLevel
        '
        Me.btnModifyLevel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModifyLevel.BackColor = System.Drawing.SystemColors.Control
        Me.btnModifyLevel.BackgroundImage = CType(resources.GetObject("btnModifyLevel.BackgroundImage"), System.Drawing.Image)
        Me.btnModifyLevel.ButtonEnabled = True
        Me.btnModifyLevel.ButtonType = NControlLibrary3.NControlMiniButton.ButonTypeText.btModify
        Me.btnModifyLevel.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.btModify
        Me.btnModifyLevel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModifyLevel.Location = New System.Drawing.Point(512, 45)
        Me.btnModifyLevel.Name = "btnModifyLevel"
        Me.btnModifyLevel.Size = New System.Drawing.Size(40, 21)
        Me.btnModifyLevel.TabIndex = 19
        '
        'btnSearchNickname
        '
        Me.btnSearchNickname.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchNickname.BackgroundImage = CType(resources.GetObject("btnSearchNickname.BackgroundImage"), System.Drawing.Image)
        Me.btnSearchNickname.ButtonEnabled = True
        Me.btnSearchNickname.ButtonType = NControlLibrary3.NControlMiniButton.ButonTypeText.btSearch
        Me.btnSearchNickname.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.btSearch
        Me.btnSearchNickname.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearchNickname.Location = New System.Drawing.Point(224, 77)
        Me.btnSearchNickname.Name = "btnSearchNickname"
        Me.btnSearchNickname.Size = New System.Drawing.Size(40, 21)
        Me.btnSearchNickname.TabIndex = 8
        Me.btnSearchNickname.Tag = "C"
        '
        'btnSearchMemberName
        '
        Me.btnSearchMemberName.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchMemberName.BackgroundImage = CType(resources.GetObject("btnSearchMemberName.BackgroundImage"), System.Drawing.Image)
        Me.btnSearchMemberName.ButtonEnabled = True
        Me.btnSearchMemberName.ButtonType = NControlLibrary3.NControlMiniButton.ButonTypeText.btSearch
        Me.btnSearchMemberName.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.btSearch
        Me.btnSearchMemberName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearchMemberName.Location = New System.Drawing.Point(224, 45)
        Me.btnSearchMemberName.Name = "btnSearchMemberName"
        Me.btnSearchMemberName.Size = New System.Drawing.Size(40, 21)
        Me.btnSearchMemberName.TabIndex = 5
        Me.btnSearchMemberName.Tag = "B"
        '
        'btnSearchClassNum
        '
        Me.btnSearchClassNum.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchClassNum.BackgroundImage = CType(resources.GetObject("btnSearchClassNum.BackgroundImage"), System.Drawing.Image)
        Me.btnSearchClassNum.ButtonEnabled = True
        Me.btnSearchClassNum.ButtonType = NControlLibrary3.NControlMiniButton.ButonTypeText.btSearch
        Me.btnSearchClassNum.ButtonType2 = NControlLibrary3.NControlMiniButton.ButonTypeText.btSearch
        Me.btnSearchClassNum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearchClassNum.Location = New System.Drawing.Point(224, 13)
        Me.btnSearchClassNum.Name = "btnSearchClassNum"
        Me.btnSearchClassNum.Size = New System.Drawing.Size(40, 21)
        Me.btnSearchClassNum.TabIndex = 2
        Me.btnSearchClassNum.Tag = "D"
        '
        'txtStatus
        '
        Me.txtStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatus.BackColor = System.Drawing.Color.White
        Me.txtStatus.fnSetEnterToTabTF = False
        Me.txtStatus.ForeColor = System.Drawing.Color.Black
        Me.txtStatus.InputAutoComma = False
        Me.txtStatus.InputDecimalPoint = False
        Me.txtStatus.InputMinus = False
        Me.txtStatus.InputNumber = False
        Me.txtStatus.InputPlus = False
        Me.txtStatus.InputRequire = False
        Me.txtStatus.Location = New System.Drawing.Point(352, 13)
        Me.txtStatus.MaxLength = 20
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.SetBackColorChange = True
        Me.txtStatus.Size = New System.Drawing.Size(200, 21)
        Me.txtStatus.TabIndex = 16
        Me.txtStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtStatus.TextDefault = ""
        '
        'txtLevel
        '
        Me.txtLevel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLevel.BackColor = System.Drawing.Color.White
        Me.txtLevel.fnSetEnterToTabTF = False
        Me.txtLevel.ForeColor = System.Drawing.Color.Black
        Me.txtLevel.InputAutoComma = False
        Me.txtLevel.InputDecimalPoint = False
        Me.txtLevel.InputMinus = False
        Me.txtLevel.InputNumber = False
        Me.txtLevel.InputPlus = False
        Me.txtLevel.InputRequire = False
        Me.txtLevel.Location = New System.Drawing.Point(352, 45)
        Me.txtLevel.MaxLength = 20
        Me.txtLevel.Name = "txtLevel"
        Me.txtLevel.ReadOnly = True
        Me.txtLevel.SetBackColorChange = True
        Me.txtLevel.Size = New System.Drawing.Size(161, 21)
        Me.txtLevel.TabIndex = 18
        Me.txtLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLevel.TextDefault = ""
        '
        'txtAddress
        '
        Me.txtAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.fnSetEnterToTabTF = False
        Me.txtAddress.ForeColor = System.Drawing.Color.Black
        Me.txtAddress.InputAutoComma = False
        Me.txtAddress.InputDecimalPoint = False
        Me.txtAddress.InputMinus = False
        Me.txtAddress.InputNumber = False
        Me.txtAddress.InputPlus = False
        Me.txtAddress.InputRequire = False
        Me.txtAddress.Location = New System.Drawing.Point(80, 176)
        Me.txtAddress.MaxLength = 20
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.SetBackColorChange = True
        Me.txtAddress.Size = New System.Drawing.Size(472, 21)
        Me.txtAddress.TabIndex = 22
        Me.txtAddress.TextDefault = ""
        '
        'txtBirth
        '
        Me.txtBirth.BackColor = System.Drawing.Color.White
        Me.txtBirth.fnSetEnterToTabTF = False
        Me.txtBirth.ForeColor = System.Drawing.Color.Black
        Me.txtBirth.InputAutoComma = False
        Me.txtBirth.InputDecimalPoint = False
        Me.txtBirth.InputMinus = False
        Me.txtBirth.InputNumber = False
        Me.txtBirth.InputPlus = False
        Me.txtBirth.InputRequire = False
        Me.txtBirth.Location = New System.Drawing.Point(80, 145)
        Me.txtBirth.MaxLength = 20
        Me.txtBirth.Name = "txtBirth"
        Me.txtBirth.ReadOnly = True
        Me.txtBirth.SetBackColorChange = True
        Me.txtBirth.Size = New System.Drawing.Size(120, 21)
        Me.txtBirth.TabIndex = 13
        Me.txtBirth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBirth.TextDefault = ""
        '
        'txtJumin
        '
        Me.txtJumin.BackColor = System.Drawing.Color.White
        Me.txtJumin.fnSetEnterToTabTF = False
        Me.txtJumin.ForeColor = System.Drawing.Color.Black
        Me.txtJumin.InputAutoComma = False
        Me.txtJumin.InputDecimalPoint = False
        Me.txtJumin.InputMinus = False
        Me.txtJumin.InputNumber = False
        Me.txtJumin.InputPlus = False
        Me.txtJumin.InputRequire = False
        Me.txtJumin.Location = New System.Drawing.Point(208, 112)
        Me.txtJumin.MaxLength = 20
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.ReadOnly = True
        Me.txtJumin.SetBackColorChange = True
        Me.txtJumin.Size = New System.Drawing.Size(56, 21)
        Me.txtJumin.TabIndex = 10
        Me.txtJumin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtJumin.TextDefault = ""
        Me.txtJumin.Visible = False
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
        Me.txtNickName.Location = New System.Drawing.Point(80, 77)
        Me.txtNickName.MaxLength = 20
        Me.txtNickName.Name = "txtNickName"
        Me.txtNickName.SetBackColorChange = True
        Me.txtNickName.Size = New System.Drawing.Size(145, 21)
        Me.txtNickName.TabIndex = 7
        Me.txtNickName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNickName.TextDefault = ""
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
        Me.txtMemberName.Location = New System.Drawing.Point(80, 45)
        Me.txtMemberName.MaxLength = 20
        Me.txtMemberName.Name = "txtMemberName"
        Me.txtMemberName.SetBackColorChange = True
        Me.txtMemberName.Size = New System.Drawing.Size(145, 21)
        Me.txtMemberName.TabIndex = 4
        Me.txtMemberName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMemberName.TextDefault = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(280, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 23)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "등록 상태:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.txtSchoolID.Location = New System.Drawing.Point(80, 13)
        Me.txtSchoolID.MaxLength = 20
        Me.txtSchoolID.Name = "txtSchoolID"
        Me.txtSchoolID.SetBackColorChange = True
        Me.txtSchoolID.Size = New System.Drawing.Size(145, 21)
        Me.txtSchoolID.TabIndex = 1
        Me.txtSchoolID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSchoolID.TextDefault = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(280, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 23)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "등급:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvMemberTel
        '
        Me.lvMemberTel.AllowColumnReorder = True
        Me.lvMemberTel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMemberTel.AutoSizeColumn = False
        Me.lvMemberTel.AutoSort = True
        Me.lvMemberTel.AutoSortEndUpdate = True
        Me.lvMemberTel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader1})
        Me.lvMemberTel.ContextMenuStrip = Me.mnuPhoneList
        Me.lvMemberTel.fnSetColumnSizeSaveTF = True
        Me.lvMemberTel.FullRowSelect = True
        Me.lvMemberTel.GridLines = True
        Me.lvMemberTel.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvMemberTel.HideSelection = False
        Me.lvMemberTel.Location = New System.Drawing.Point(280, 77)
        Me.lvMemberTel.MultiSelect = False
        Me.lvMemberTel.Name = "lvMemberTel"
        Me.lvMemberTel.Size = New System.Drawing.Size(272, 89)
        Me.lvMemberTel.SmallImageList = Me.imgPhone2
        Me.lvMemberTel.TabIndex = 20
        Me.lvMemberTel.UseCompatibleStateImageBehavior = False
        Me.lvMemberTel.vcCurrentIndex = -1
        Me.lvMemberTel.vcCurrentListItemKey = ""
        Me.lvMemberTel.vcSelectedIndex = -1
        Me.lvMemberTel.View = System.Windows.Forms.View.Details
        Me.lvMemberTel.VScrollPosition = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "관계"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "번호"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "이름"
        Me.ColumnHeader1.Width = 105
        '
        'imgPhone2
        '
        Me.imgPhone2.ImageStream = CType(resources.GetObject("imgPhone2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgPhone2.TransparentColor = System.Drawing.Color.Transparent
        Me.imgPhone2.Images.SetKeyName(0, "phone _ 휴대폰.png")
        Me.imgPhone2.Images.SetKeyName(1, "telephone _전화번호.png")
        Me.imgPhone2.Images.SetKeyName(2, "printer _ 팩스.png")
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 23)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "주소:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 23)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "생일:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "성별:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "별칭:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "이름:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "학번:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UcMemberPhoto1
        '
        Me.UcMemberPhoto1.Location = New System.Drawing.Point(0, 0)
        Me.UcMemberPhoto1.Name = "UcMemberPhoto1"
        Me.UcMemberPhoto1.SetMemberCode = "0"
        Me.UcMemberPhoto1.SetPhotoUpload = True
        Me.UcMemberPhoto1.Size = New System.Drawing.Size(180, 216)
        Me.UcMemberPhoto1.TabIndex = 0
        '
        'ucMemberInfoBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.VistaPanel3)
        Me.Controls.Add(Me.UcMemberPhoto1)
        Me.Name = "ucMemberInfoBase"
        Me.Size = New System.Drawing.Size(756, 216)
        Me.mnuPhoneList.ResumeLayout(False)
        Me.VistaPanel3.ResumeLayout(False)
        Me.VistaPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel3 As NControlLibrary3.VistaControls.NgPanel
    Friend txtAge As NControlLibrary3.VistaControls.VistaBox
    Friend txtSex As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents btnViewMap As NControlLibrary3.NControlMiniButton
    Friend WithEvents btnModifyLevel As NControlLibrary3.NControlMiniButton
    Friend WithEvents btnSearchNickname As NControlLibrary3.NControlMiniButton
    Friend WithEvents btnSearchMemberName As NControlLibrary3.NControlMiniButton
    Friend WithEvents btnSearchClassNum As NControlLibrary3.NControlMiniButton
    Friend txtLevel As NControlLibrary3.VistaControls.VistaBox
    Friend txtAddress As NControlLibrary3.VistaControls.VistaBox
    Friend txtBirth As NControlLibrary3.VistaControls.VistaBox
    Friend txtJumin As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtNickName As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtMemberName As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtSchoolID As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lvMemberTel As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UcMemberPhoto1 As RaldeLin.ucMemberPhoto
    Friend WithEvents imgPhone As System.Windows.Forms.ImageList
    Friend txtStatus As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents mnuPhoneList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imgPhone2 As System.Windows.Forms.ImageList

End Class
