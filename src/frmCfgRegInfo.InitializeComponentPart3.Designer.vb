Partial Class frmCfgRegInfo
    Inherits RaldeLin.frm1ShowDialogParent

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCfgRegInfo))
        Label50.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Label50.ForeColor = System.Drawing.Color.SteelBlue
        Label50.Location = New System.Drawing.Point(16, 16)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(100, 23)
        Label50.TabIndex = 6
        Label50.Text = "소리파일 설정"
        Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Label51.BackColor = System.Drawing.Color.Transparent
        Label51.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Label51.Location = New System.Drawing.Point(0, 0)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(432, 24)
        Label51.TabIndex = 0
        Label51.Text = "출입소리설정"
        Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Wave Files(*.wav)|*.wav"
        '
        'pnCid
        '
        Me.pnCid.BackColor = System.Drawing.Color.Transparent
        Me.pnCid.Controls.Add(Me.Label48)
        Me.pnCid.Controls.Add(Me.VistaPanel5)
        Me.pnCid.Location = New System.Drawing.Point(160, 168)
        Me.pnCid.Name = "pnCid"
        Me.pnCid.Size = New System.Drawing.Size(784, 472)
        Me.pnCid.TabIndex = 0
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label48.Location = New System.Drawing.Point(0, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(432, 24)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "발신번호 표시 설정"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel5
        '
        Me.VistaPanel5.Controls.Add(Me.Label49)
        Me.VistaPanel5.Controls.Add(Me.Label52)
        Me.VistaPanel5.Controls.Add(Me.Label75)
        Me.VistaPanel5.Controls.Add(Me.Label72)
        Me.VistaPanel5.Controls.Add(Me.Label74)
        Me.VistaPanel5.Controls.Add(Me.lvCidVoIp_LG)
        Me.VistaPanel5.Controls.Add(Me.btnCidVoIpLGAdd)
        Me.VistaPanel5.Controls.Add(Me.btnCidVoipLGRemove)
        Me.VistaPanel5.Controls.Add(Me.chkCidUsePCTF)
        Me.VistaPanel5.Controls.Add(Me.btnCidVoipSSRemove)
        Me.VistaPanel5.Controls.Add(Me.btnCidVoIpSSAdd)
        Me.VistaPanel5.Controls.Add(Me.lvCidVoIp_SS)
        Me.VistaPanel5.Location = New System.Drawing.Point(0, 32)
        Me.VistaPanel5.Name = "VistaPanel5"
        Me.VistaPanel5.Size = New System.Drawing.Size(784, 432)
        Me.VistaPanel5.Style3D = False
        Me.VistaPanel5.StyleNo = False
        Me.VistaPanel5.StyleNoOutLine = False
        Me.VistaPanel5.StyleToolBar = False
        Me.VistaPanel5.TabIndex = 0
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(16, 32)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(656, 23)
        Me.Label49.TabIndex = 52
        Me.Label49.Text = "LG U+ 고급형 센트릭스 전화를 이용할 경우 발신번호를 표시할 수가 있습니다."
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label52.Location = New System.Drawing.Point(16, 8)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(656, 23)
        Me.Label52.TabIndex = 51
        Me.Label52.Text = "LG U+ 인터넷 전화"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.ForeColor = System.Drawing.Color.Red
        Me.Label75.Location = New System.Drawing.Point(16, 392)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(544, 23)
        Me.Label75.TabIndex = 50
        Me.Label75.Text = "※ 본 서비스는 설정후, 프로그램을 재시작 해주셔야지 발신번호 서비스가 정상 작동합니다."
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(16, 240)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(656, 23)
        Me.Label72.TabIndex = 49
        Me.Label72.Text = "삼성 WYZ070의 인터넷 전화를 이용할 경우에 발신번호를 표시할 수가 있습니다."
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label74.Location = New System.Drawing.Point(16, 216)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(656, 23)
        Me.Label74.TabIndex = 48
        Me.Label74.Text = "삼성 WYZ070"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvCidVoIp_LG
        '
        Me.lvCidVoIp_LG.AllowColumnReorder = True
        Me.lvCidVoIp_LG.AutoSizeColumn = False
        Me.lvCidVoIp_LG.AutoSort = True
        Me.lvCidVoIp_LG.AutoSortEndUpdate = True
        Me.lvCidVoIp_LG.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lvCidVoIp_LG.fnSetColumnSizeSaveTF = True
        Me.lvCidVoIp_LG.FullRowSelect = True
        Me.lvCidVoIp_LG.GridLines = True
        Me.lvCidVoIp_LG.HideSelection = False
        Me.lvCidVoIp_LG.Location = New System.Drawing.Point(16, 64)
        Me.lvCidVoIp_LG.MultiSelect = False
        Me.lvCidVoIp_LG.Name = "lvCidVoIp_LG"
        Me.lvCidVoIp_LG.Size = New System.Drawing.Size(752, 112)
        Me.lvCidVoIp_LG.SmallImageList = Me.imgVoip
        Me.lvCidVoIp_LG.TabIndex = 3
        Me.lvCidVoIp_LG.UseCompatibleStateImageBehavior = False
        Me.lvCidVoIp_LG.vcCurrentIndex = -1
        Me.lvCidVoIp_LG.vcCurrentListItemKey = ""
        Me.lvCidVoIp_LG.vcSelectedIndex = -1
        Me.lvCidVoIp_LG.View = System.Windows.Forms.View.Details
        Me.lvCidVoIp_LG.VScrollPosition = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "전화번호"
        Me.ColumnHeader4.Width = 200
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "원번호"
        Me.ColumnHeader5.Width = 200
        '
        'imgVoip
        '
        Me.imgVoip.ImageStream = CType(resources.GetObject("imgVoip.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgVoip.TransparentColor = System.Drawing.Color.Transparent
        Me.imgVoip.Images.SetKeyName(0, "현대HCN.jpg")
        Me.imgVoip.Images.SetKeyName(1, "LGUPLUS.png")
        Me.imgVoip.Images.SetKeyName(2, "SAMSUNG.png")
        '
        'btnCidVoIpLGAdd
        '
        Me.btnCidVoIpLGAdd.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.BLACK2
        Me.btnCidVoIpLGAdd.Location = New System.Drawing.Point(584, 184)
        Me.btnCidVoIpLGAdd.Name = "btnCidVoIpLGAdd"
        Me.btnCidVoIpLGAdd.SetImageXGap = 0
        Me.btnCidVoIpLGAdd.SetImageYGap = 0
        Me.btnCidVoIpLGAdd.SetXGap = 0
        Me.btnCidVoIpLGAdd.SetYGap = 0
        Me.btnCidVoIpLGAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnCidVoIpLGAdd.TabIndex = 4
        Me.btnCidVoIpLGAdd.Text = "번호 등록"
        Me.btnCidVoIpLGAdd.UseVisualStyleBackColor = True
        '
        'btnCidVoipLGRemove
        '
        Me.btnCidVoipLGRemove.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.BLACK2
        Me.btnCidVoipLGRemove.Location = New System.Drawing.Point(680, 184)
        Me.btnCidVoipLGRemove.Name = "btnCidVoipLGRemove"
        Me.btnCidVoipLGRemove.SetImageXGap = 0
        Me.btnCidVoipLGRemove.SetImageYGap = 0
        Me.btnCidVoipLGRemove.SetXGap = 0
        Me.btnCidVoipLGRemove.SetYGap = 0
        Me.btnCidVoipLGRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnCidVoipLGRemove.TabIndex = 5
        Me.btnCidVoipLGRemove.Text = "삭제"
        Me.btnCidVoipLGRemove.UseVisualStyleBackColor = True
        '
        'chkCidUsePCTF
        '
        Me.chkCidUsePCTF.BackColor = System.Drawing.Color.Transparent
        Me.chkCidUsePCTF.Location = New System.Drawing.Point(408, 216)
        Me.chkCidUsePCTF.Name = "chkCidUsePCTF"
        Me.chkCidUsePCTF.Size = New System.Drawing.Size(360, 24)
        Me.chkCidUsePCTF.TabIndex = 9
        Me.chkCidUsePCTF.Text = "현재 컴퓨터에서 발신번호 표시 사용(여러PC 동시사용 불가)"
        Me.ToolTip1.SetToolTip(Me.chkCidUsePCTF, "여러 컴퓨터에서 사용할 경우 오류가 발생 할 수 있습니다.")
        Me.chkCidUsePCTF.UseVisualStyleBackColor = False
        Me.chkCidUsePCTF.Visible = False
        '
        'btnCidVoipSSRemove
        '
        Me.btnCidVoipSSRemove.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.BLACK2
        Me.btnCidVoipSSRemove.Location = New System.Drawing.Point(680, 392)
        Me.btnCidVoipSSRemove.Name = "btnCidVoipSSRemove"
        Me.btnCidVoipSSRemove.SetImageXGap = 0
        Me.btnCidVoipSSRemove.SetImageYGap = 0
        Me.btnCidVoipSSRemove.SetXGap = 0
        Me.btnCidVoipSSRemove.SetYGap = 0
        Me.btnCidVoipSSRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnCidVoipSSRemove.TabIndex = 2
        Me.btnCidVoipSSRemove.Text = "삭제"
        Me.btnCidVoipSSRemove.UseVisualStyleBackColor = True
        '
        'btnCidVoIpSSAdd
        '
        Me.btnCidVoIpSSAdd.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.BLACK2
        Me.btnCidVoIpSSAdd.Location = New System.Drawing.Point(584, 392)
        Me.btnCidVoIpSSAdd.Name = "btnCidVoIpSSAdd"
        Me.btnCidVoIpSSAdd.SetImageXGap = 0
        Me.btnCidVoIpSSAdd.SetImageYGap = 0
        Me.btnCidVoIpSSAdd.SetXGap = 0
        Me.btnCidVoIpSSAdd.SetYGap = 0
        Me.btnCidVoIpSSAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnCidVoIpSSAdd.TabIndex = 1
        Me.btnCidVoIpSSAdd.Text = "번호 등록"
        Me.btnCidVoIpSSAdd.UseVisualStyleBackColor = True
        '
        'lvCidVoIp_SS
        '
        Me.lvCidVoIp_SS.AllowColumnReorder = True
        Me.lvCidVoIp_SS.AutoSizeColumn = False
        Me.lvCidVoIp_SS.AutoSort = True
        Me.lvCidVoIp_SS.AutoSortEndUpdate = True
        Me.lvCidVoIp_SS.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.lvCidVoIp_SS.fnSetColumnSizeSaveTF = True
        Me.lvCidVoIp_SS.FullRowSelect = True
        Me.lvCidVoIp_SS.GridLines = True
        Me.lvCidVoIp_SS.HideSelection = False
        Me.lvCidVoIp_SS.Location = New System.Drawing.Point(16, 272)
        Me.lvCidVoIp_SS.MultiSelect = False
        Me.lvCidVoIp_SS.Name = "lvCidVoIp_SS"
        Me.lvCidVoIp_SS.Size = New System.Drawing.Size(752, 112)
        Me.lvCidVoIp_SS.SmallImageList = Me.imgVoip
        Me.lvCidVoIp_SS.TabIndex = 0
        Me.lvCidVoIp_SS.UseCompatibleStateImageBehavior = False
        Me.lvCidVoIp_SS.vcCurrentIndex = -1
        Me.lvCidVoIp_SS.vcCurrentListItemKey = ""
        Me.lvCidVoIp_SS.vcSelectedIndex = -1
        Me.lvCidVoIp_SS.View = System.Windows.Forms.View.Details
        Me.lvCidVoIp_SS.VScrollPosition = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "전화번호"
        Me.ColumnHeader2.Width = 200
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
        'pnBankground
        '
        Me.pnBankground.BackColor = System.Drawing.Color.Transparent
        Me.pnBankground.Controls.Add(Me.Label3)
        Me.pnBankground.Controls.Add(Me.VistaPanel6)
        Me.pnBankground.Location = New System.Drawing.Point(184, 240)
        Me.pnBankground.Name = "pnBankground"
        Me.pnBankground.Size = New System.Drawing.Size(784, 472)
        Me.pnBankground.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(432, 24)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "배경설정"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel6
        '
        Me.VistaPanel6.Controls.Add(Me.btnSearchBankground)
        Me.VistaPanel6.Controls.Add(Me.txtBackground)
        Me.VistaPanel6.Controls.Add(Me.rdoBackgroundUser)
        Me.VistaPanel6.Controls.Add(Me.rdoBackgroundBasic)
        Me.VistaPanel6.Controls.Add(Me.rdoBackgroundNothing)
        Me.VistaPanel6.Controls.Add(Me.Label63)
        Me.VistaPanel6.Controls.Add(Me.VistaPanel8)
        Me.VistaPanel6.Controls.Add(Me.Label66)
        Me.VistaPanel6.Controls.Add(Me.Label70)
        Me.VistaPanel6.Controls.Add(Me.Label71)
        Me.VistaPanel6.Controls.Add(Me.Label73)
        Me.VistaPanel6.Location = New System.Drawing.Point(0, 32)
        Me.VistaPanel6.Name = "VistaPanel6"
        Me.VistaPanel6.Size = New System.Drawing.Size(784, 432)
        Me.VistaPanel6.Style3D = False
        Me.VistaPanel6.StyleNo = False
        Me.VistaPanel6.StyleNoOutLine = False
        Me.VistaPanel6.StyleToolBar = False
        Me.VistaPanel6.TabIndex = 0
        '
        'btnSearchBankground
        '
        Me.btnSearchBankground.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchBankground.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.BLACK2
        Me.btnSearchBankground.Enabled = False
        Me.btnSearchBankground.Location = New System.Drawing.Point(424, 95)
        Me.btnSearchBankground.Name = "btnSearchBankground"
        Me.btnSearchBankground.SetImageXGap = 0
        Me.btnSearchBankground.SetImageYGap = 0
        Me.btnSearchBankground.SetXGap = 0
        Me.btnSearchBankground.SetYGap = 0
        Me.btnSearchBankground.Size = New System.Drawing.Size(88, 24)
        Me.btnSearchBankground.TabIndex = 73
        Me.btnSearchBankground.Text = "찾아보기"
        Me.btnSearchBankground.UseVisualStyleBackColor = True
        '
        'txtBackground
        '
        Me.txtBackground.BackColor = System.Drawing.Color.White
        Me.txtBackground.Enabled = False
        Me.txtBackground.fnSetEnterToTabTF = False
        Me.txtBackground.ForeColor = System.Drawing.Color.Black
        Me.txtBackground.InputAutoComma = False
        Me.txtBackground.InputDecimalPoint = False
        Me.txtBackground.InputMinus = False
        Me.txtBackground.InputNumber = False
        Me.txtBackground.InputPlus = False
        Me.txtBackground.InputRequire = False
        Me.txtBackground.Location = New System.Drawing.Point(224, 96)
        Me.txtBackground.MaxLength = 100
        Me.txtBackground.Name = "txtBackground"
        Me.txtBackground.ReadOnly = True
        Me.txtBackground.SetBackColorChange = True
        Me.txtBackground.Size = New System.Drawing.Size(192, 21)
        Me.txtBackground.TabIndex = 72
        Me.txtBackground.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBackground.TextDefault = ""
        '
        'rdoBackgroundUser
        '
        Me.rdoBackgroundUser.BackColor = System.Drawing.Color.Transparent
        Me.rdoBackgroundUser.Location = New System.Drawing.Point(120, 96)
        Me.rdoBackgroundUser.Name = "rdoBackgroundUser"
        Me.rdoBackgroundUser.Size = New System.Drawing.Size(88, 24)
        Me.rdoBackgroundUser.TabIndex = 62
        Me.rdoBackgroundUser.Text = "사용자 지정"
        Me.rdoBackgroundUser.UseVisualStyleBackColor = False
        '
        'rdoBackgroundBasic
        '
        Me.rdoBackgroundBasic.BackColor = System.Drawing.Color.Transparent
        Me.rdoBackgroundBasic.Checked = True
        Me.rdoBackgroundBasic.Location = New System.Drawing.Point(224, 72)
        Me.rdoBackgroundBasic.Name = "rdoBackgroundBasic"
        Me.rdoBackgroundBasic.Size = New System.Drawing.Size(72, 24)
        Me.rdoBackgroundBasic.TabIndex = 62
        Me.rdoBackgroundBasic.TabStop = True
        Me.rdoBackgroundBasic.Text = "기본배경"
        Me.rdoBackgroundBasic.UseVisualStyleBackColor = False
        '
        'rdoBackgroundNothing
        '
        Me.rdoBackgroundNothing.BackColor = System.Drawing.Color.Transparent
        Me.rdoBackgroundNothing.Location = New System.Drawing.Point(120, 72)
        Me.rdoBackgroundNothing.Name = "rdoBackgroundNothing"
        Me.rdoBackgroundNothing.Size = New System.Drawing.Size(72, 24)
        Me.rdoBackgroundNothing.TabIndex = 61
        Me.rdoBackgroundNothing.Text = "배경없음"
        Me.rdoBackgroundNothing.UseVisualStyleBackColor = False
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label63.Location = New System.Drawing.Point(16, 128)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(100, 23)
        Me.Label63.TabIndex = 59
        Me.Label63.Text = "배경 미리보기"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel8
        '
        Me.VistaPanel8.BackColor = System.Drawing.Color.Transparent
        Me.VistaPanel8.Controls.Add(Me.txtBackgroundFileNotFound)
        Me.VistaPanel8.Controls.Add(Me.picBackgroundInfo)
        Me.VistaPanel8.Location = New System.Drawing.Point(16, 152)
        Me.VistaPanel8.Name = "VistaPanel8"
        Me.VistaPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.VistaPanel8.Size = New System.Drawing.Size(368, 216)
        Me.VistaPanel8.Style3D = False
        Me.VistaPanel8.StyleNo = False
        Me.VistaPanel8.StyleNoOutLine = False
        Me.VistaPanel8.StyleToolBar = False
        Me.VistaPanel8.TabIndex = 60
        '
        'txtBackgroundFileNotFound
        '
        Me.txtBackgroundFileNotFound.BackColor = System.Drawing.Color.Transparent
        Me.txtBackgroundFileNotFound.ForeColor = System.Drawing.Color.Red
        Me.txtBackgroundFileNotFound.Location = New System.Drawing.Point(16, 84)
        Me.txtBackgroundFileNotFound.Name = "txtBackgroundFileNotFound"
        Me.txtBackgroundFileNotFound.Size = New System.Drawing.Size(336, 48)
        Me.txtBackgroundFileNotFound.TabIndex = 1
        Me.txtBackgroundFileNotFound.Text = "이 배경의 파일을 찾을 수 없습니다."
        Me.txtBackgroundFileNotFound.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picBackgroundInfo
        '
        Me.picBackgroundInfo.BackColor = System.Drawing.Color.Transparent
        Me.picBackgroundInfo.BackgroundImage = CType(resources.GetObject("picBackgroundInfo.BackgroundImage"), System.Drawing.Image)
        Me.picBackgroundInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picBackgroundInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picBackgroundInfo.Location = New System.Drawing.Point(1, 1)
        Me.picBackgroundInfo.Name = "picBackgroundInfo"
        Me.picBackgroundInfo.Size = New System.Drawing.Size(366, 214)
        Me.picBackgroundInfo.TabIndex = 0
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(16, 40)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(752, 23)
        Me.Label66.TabIndex = 1
        Me.Label66.Text = "프로그램의 배경화면을 선택합니다."
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label70.Location = New System.Drawing.Point(528, 72)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(240, 23)
        Me.Label70.TabIndex = 4
        Me.Label70.Text = "* 프로그램의 배경이미지를 설정합니다."
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Location = New System.Drawing.Point(16, 72)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(96, 23)
        Me.Label71.TabIndex = 2
        Me.Label71.Text = "프로그램 배경 : "
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label73.Location = New System.Drawing.Point(16, 16)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(112, 23)
        Me.Label73.TabIndex = 0
        Me.Label73.Text = "배경 설정"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "이미지 파일(*.gif; *.jpg; *.jpeg)|*.gif; *.jpg; *.jpeg"
        '
        'pnAttendTime
        '
        Me.pnAttendTime.BackColor = System.Drawing.Color.Transparent
        Me.pnAttendTime.Controls.Add(Me.VistaPanel9)
        Me.pnAttendTime.Controls.Add(Me.Label77)
        Me.pnAttendTime.Location = New System.Drawing.Point(360, 96)
        Me.pnAttendTime.Name = "pnAttendTime"
        Me.pnAttendTime.Size = New System.Drawing.Size(784, 472)
        Me.pnAttendTime.TabIndex = 7
        Me.pnAttendTime.Tag = "attendsound"
        '
        'VistaPanel9
        '
        Me.VistaPanel9.Controls.Add(Me.rdoAttendCheckMember)
        Me.VistaPanel9.Controls.Add(Me.Label36)
        Me.VistaPanel9.Controls.Add(Me.rdoAttendCheckClass)
        Me.VistaPanel9.Controls.Add(Me.Label22)
        Me.VistaPanel9.Controls.Add(Me.Label35)
        Me.VistaPanel9.Controls.Add(Me.Label21)
        Me.VistaPanel9.Controls.Add(Me.Label23)
        Me.VistaPanel9.Controls.Add(Me.nudHomeLimite)
        Me.VistaPanel9.Controls.Add(Me.Label37)
        Me.VistaPanel9.Controls.Add(Me.nudLateLimit)
        Me.VistaPanel9.Controls.Add(Me.Label68)
        Me.VistaPanel9.Controls.Add(Me.Label28)
        Me.VistaPanel9.Controls.Add(Me.nudEarlyLimit)
        Me.VistaPanel9.Controls.Add(Me.nudAbsentLimit)
        Me.VistaPanel9.Controls.Add(Me.Label61)
        Me.VistaPanel9.Controls.Add(Me.Label67)
        Me.VistaPanel9.Controls.Add(Me.Label26)
        Me.VistaPanel9.Controls.Add(Me.Label65)
        Me.VistaPanel9.Controls.Add(Me.Label27)
        Me.VistaPanel9.Controls.Add(Me.Label60)
        Me.VistaPanel9.Controls.Add(Me.Label62)
        Me.VistaPanel9.Controls.Add(Me.Label59)
        Me.VistaPanel9.Location = New System.Drawing.Point(0, 32)
        Me.VistaPanel9.Name = "VistaPanel9"
        Me.VistaPanel9.Size = New System.Drawing.Size(784, 432)
        Me.VistaPanel9.Style3D = False
        Me.VistaPanel9.StyleNo = False
        Me.VistaPanel9.StyleNoOutLine = False
        Me.VistaPanel9.StyleToolBar = False
        Me.VistaPanel9.TabIndex = 1
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label68.Location = New System.Drawing.Point(216, 80)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(472, 23)
        Me.Label68.TabIndex = 34
        Me.Label68.Text = "*지정된 시간 이전 귀가 체크시 조퇴로 판단하고 SMS를 전송합니다."
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudEarlyLimit
        '
        Me.nudEarlyLimit.Location = New System.Drawing.Point(112, 81)
        Me.nudEarlyLimit.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudEarlyLimit.Name = "nudEarlyLimit"
        Me.nudEarlyLimit.Size = New System.Drawing.Size(72, 21)
        Me.nudEarlyLimit.TabIndex = 2
        Me.nudEarlyLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudEarlyLimit.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Location = New System.Drawing.Point(184, 80)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(24, 23)
        Me.Label67.TabIndex = 33
        Me.Label67.Text = "분"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Location = New System.Drawing.Point(16, 80)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(88, 23)
        Me.Label65.TabIndex = 31
        Me.Label65.Text = "조퇴 판단:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Location = New System.Drawing.Point(16, 216)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(96, 23)
        Me.Label60.TabIndex = 35
        Me.Label60.Text = "출석 체크 방법:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label62.Location = New System.Drawing.Point(16, 184)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(152, 23)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "출입기준 설정"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label59.Location = New System.Drawing.Point(16, 16)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(152, 23)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "출입유효 설정"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label77.Location = New System.Drawing.Point(0, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(432, 24)
        Me.Label77.TabIndex = 0
        Me.Label77.Text = "출입기타설정"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCashReceipt
        '
        Me.pnlCashReceipt.BackColor = System.Drawing.Color.Transparent
        Me.pnlCashReceipt.Controls.Add(Me.Label84)
        Me.pnlCashReceipt.Controls.Add(Me.VistaPanel10)
        Me.pnlCashReceipt.Location = New System.Drawing.Point(208, 48)
        Me.pnlCashReceipt.Name = "pnlCashReceipt"
        Me.pnlCashReceipt.Size = New System.Drawing.Size(784, 472)
        Me.pnlCashReceipt.TabIndex = 13
        '
        'VistaPanel10
        '
        Me.VistaPanel10.Controls.Add(Me.btnCashReceiptAdd)
        Me.VistaPanel10.Controls.Add(Me.txtDacomStatus)
        Me.VistaPanel10.Controls.Add(Me.Label110)
        Me.VistaPanel10.Controls.Add(Me.txtDacomDate)
        Me.VistaPanel10.Controls.Add(Me.Label76)
        Me.VistaPanel10.Controls.Add(Me.Label88)
        Me.VistaPanel10.Controls.Add(Me.txtDacomBNum)
        Me.VistaPanel10.Controls.Add(Me.Label91)
        Me.VistaPanel10.Controls.Add(Me.txtDacomName)
        Me.VistaPanel10.Controls.Add(Me.txtDacomID)
        Me.VistaPanel10.Controls.Add(Me.txtDacomTitle)
        Me.VistaPanel10.Controls.Add(Me.Label82)
        Me.VistaPanel10.Controls.Add(Me.Label83)
        Me.VistaPanel10.Controls.Add(Me.Label80)
        Me.VistaPanel10.Location = New System.Drawing.Point(0, 32)
        Me.VistaPanel10.Name = "VistaPanel10"
        Me.VistaPanel10.Size = New System.Drawing.Size(784, 432)
        Me.VistaPanel10.Style3D = False
        Me.VistaPanel10.StyleNo = False
        Me.VistaPanel10.StyleNoOutLine = False
        Me.VistaPanel10.StyleToolBar = False
        Me.VistaPanel10.TabIndex = 0
        '
        'btnCashReceiptAdd
        '
        Me.btnCashReceiptAdd.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.BLACK2
        Me.btnCashReceiptAdd.Location = New System.Drawing.Point(640, 400)
        Me.btnCashReceiptAdd.Name = "btnCashReceiptAdd"
        Me.btnCashReceiptAdd.SetImageXGap = 0
        Me.btnCashReceiptAdd.SetImageYGap = 0
        Me.btnCashReceiptAdd.SetXGap = 0
        Me.btnCashReceiptAdd.SetYGap = 0
        Me.btnCashReceiptAdd.Size = New System.Drawing.Size(136, 24)
        Me.btnCashReceiptAdd.TabIndex = 26
        Me.btnCashReceiptAdd.Text = "현금영수증 연동 신청"
        Me.btnCashReceiptAdd.UseVisualStyleBackColor = True
        '
        'txtDacomStatus
        '
        Me.txtDacomStatus.ForeColor = System.Drawing.Color.Red
        Me.txtDacomStatus.Location = New System.Drawing.Point(128, 48)
        Me.txtDacomStatus.Name = "txtDacomStatus"
        Me.txtDacomStatus.Size = New System.Drawing.Size(296, 23)
        Me.txtDacomStatus.TabIndex = 25
        Me.txtDacomStatus.Text = "미연동"
        Me.txtDacomStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(16, 48)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(100, 23)
        Me.Label110.TabIndex = 24
        Me.Label110.Text = "연동 상태:"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDacomDate
        '
        Me.txtDacomDate.Location = New System.Drawing.Point(128, 208)
        Me.txtDacomDate.Name = "txtDacomDate"
        Me.txtDacomDate.Size = New System.Drawing.Size(160, 23)
        Me.txtDacomDate.TabIndex = 23
        Me.txtDacomDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(16, 208)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(100, 23)
        Me.Label76.TabIndex = 22
        Me.Label76.Text = "등록일자:"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(16, 80)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(100, 23)
        Me.Label88.TabIndex = 14
        Me.Label88.Text = "데이콤 아이디:"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDacomBNum
        '
        Me.txtDacomBNum.Location = New System.Drawing.Point(128, 176)
        Me.txtDacomBNum.Name = "txtDacomBNum"
        Me.txtDacomBNum.Size = New System.Drawing.Size(296, 23)
        Me.txtDacomBNum.TabIndex = 21
        Me.txtDacomBNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(16, 112)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(100, 23)
        Me.Label91.TabIndex = 16
        Me.Label91.Text = "상호:"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDacomName
        '
        Me.txtDacomName.Location = New System.Drawing.Point(128, 144)
        Me.txtDacomName.Name = "txtDacomName"
        Me.txtDacomName.Size = New System.Drawing.Size(296, 23)
        Me.txtDacomName.TabIndex = 19
        Me.txtDacomName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDacomID
        '
        Me.txtDacomID.Location = New System.Drawing.Point(128, 80)
        Me.txtDacomID.Name = "txtDacomID"
        Me.txtDacomID.Size = New System.Drawing.Size(128, 23)
        Me.txtDacomID.TabIndex = 15
        Me.txtDacomID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDacomTitle
        '
        Me.txtDacomTitle.Location = New System.Drawing.Point(128, 112)
        Me.txtDacomTitle.Name = "txtDacomTitle"
        Me.txtDacomTitle.Size = New System.Drawing.Size(296, 23)
        Me.txtDacomTitle.TabIndex = 17
        Me.txtDacomTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(16, 144)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(100, 23)
        Me.Label82.TabIndex = 18
        Me.Label82.Text = "대표:"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(16, 176)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(100, 23)
        Me.Label83.TabIndex = 20
        Me.Label83.Text = "사업자등록번호:"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label80.Location = New System.Drawing.Point(16, 16)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(136, 23)
        Me.Label80.TabIndex = 0
        Me.Label80.Text = "현금영수증 정보"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label84.Location = New System.Drawing.Point(0, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(432, 24)
        Me.Label84.TabIndex = 0
        Me.Label84.Text = "현금영수증 연동"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlConfigCompany
        '
        Me.pnlConfigCompany.BackColor = System.Drawing.Color.Transparent
        Me.pnlConfigCompany.Controls.Add(Me.Label78)
        Me.pnlConfigCompany.Controls.Add(Me.NgPanel1)
        Me.pnlConfigCompany.Location = New System.Drawing.Point(24, 336)
        Me.pnlConfigCompany.Name = "pnlConfigCompany"
        Me.pnlConfigCompany.Size = New System.Drawing.Size(784, 472)
        Me.pnlConfigCompany.TabIndex = 14
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label78.Location = New System.Drawing.Point(0, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(432, 24)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "사업자 정보"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NgPanel1
        '
        Me.NgPanel1.Controls.Add(Me.txtCompanyAddress)
        Me.NgPanel1.Controls.Add(Me.txtCompanyItem)
        Me.NgPanel1.Controls.Add(Me.txtCompanyCondition)
        Me.NgPanel1.Controls.Add(Me.lblCustomerCenter)
        Me.NgPanel1.Controls.Add(Me.Label90)
        Me.NgPanel1.Controls.Add(Me.Label79)
        Me.NgPanel1.Controls.Add(Me.Label81)
        Me.NgPanel1.Controls.Add(Me.Label85)
        Me.NgPanel1.Controls.Add(Me.Label86)
        Me.NgPanel1.Controls.Add(Me.txtCompanyName)
        Me.NgPanel1.Controls.Add(Me.lblBusiness)
        Me.NgPanel1.Controls.Add(Me.txtCompanyNum)
        Me.NgPanel1.Controls.Add(Me.Label87)
        Me.NgPanel1.Controls.Add(Me.txtCompanyTitle)
        Me.NgPanel1.Controls.Add(Me.Label89)
        Me.NgPanel1.Location = New System.Drawing.Point(0, 32)
        Me.NgPanel1.Name = "NgPanel1"
        Me.NgPanel1.Size = New System.Drawing.Size(784, 432)
        Me.NgPanel1.Style3D = False
        Me.NgPanel1.StyleNo = False
        Me.NgPanel1.StyleNoOutLine = False
        Me.NgPanel1.StyleToolBar = False
        Me.NgPanel1.TabIndex = 0
        '
        'txtCompanyAddress
        '
        Me.txtCompanyAddress.BackColor = System.Drawing.Color.White
        Me.txtCompanyAddress.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCompanyAddress.fnSetEnterToTabTF = False
        Me.txtCompanyAddress.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyAddress.InputAutoComma = False
        Me.txtCompanyAddress.InputDecimalPoint = False
        Me.txtCompanyAddress.InputMinus = False
        Me.txtCompanyAddress.InputNumber = False
        Me.txtCompanyAddress.InputPlus = False
        Me.txtCompanyAddress.InputRequire = False
        Me.txtCompanyAddress.Location = New System.Drawing.Point(144, 211)
        Me.txtCompanyAddress.MaxLength = 40
        Me.txtCompanyAddress.Name = "txtCompanyAddress"
        Me.txtCompanyAddress.ReadOnly = True
        Me.txtCompanyAddress.SetBackColorChange = True
        Me.txtCompanyAddress.Size = New System.Drawing.Size(530, 14)
        Me.txtCompanyAddress.TabIndex = 30
        Me.txtCompanyAddress.TabStop = False
        Me.txtCompanyAddress.TextDefault = ""
        '
        'txtCompanyItem
        '
        Me.txtCompanyItem.BackColor = System.Drawing.Color.White
        Me.txtCompanyItem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCompanyItem.fnSetEnterToTabTF = False
        Me.txtCompanyItem.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyItem.InputAutoComma = False
        Me.txtCompanyItem.InputDecimalPoint = False
        Me.txtCompanyItem.InputMinus = False
        Me.txtCompanyItem.InputNumber = False
        Me.txtCompanyItem.InputPlus = False
        Me.txtCompanyItem.InputRequire = False
        Me.txtCompanyItem.Location = New System.Drawing.Point(144, 179)
        Me.txtCompanyItem.MaxLength = 40
        Me.txtCompanyItem.Name = "txtCompanyItem"
        Me.txtCompanyItem.ReadOnly = True
        Me.txtCompanyItem.SetBackColorChange = True
        Me.txtCompanyItem.Size = New System.Drawing.Size(200, 14)
        Me.txtCompanyItem.TabIndex = 29
        Me.txtCompanyItem.TabStop = False
        Me.txtCompanyItem.TextDefault = ""
        '
        'txtCompanyCondition
        '
        Me.txtCompanyCondition.BackColor = System.Drawing.Color.White
        Me.txtCompanyCondition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCompanyCondition.fnSetEnterToTabTF = False
        Me.txtCompanyCondition.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyCondition.InputAutoComma = False
        Me.txtCompanyCondition.InputDecimalPoint = False
        Me.txtCompanyCondition.InputMinus = False
        Me.txtCompanyCondition.InputNumber = False
        Me.txtCompanyCondition.InputPlus = False
        Me.txtCompanyCondition.InputRequire = False
        Me.txtCompanyCondition.Location = New System.Drawing.Point(144, 147)
        Me.txtCompanyCondition.MaxLength = 40
        Me.txtCompanyCondition.Name = "txtCompanyCondition"
        Me.txtCompanyCondition.ReadOnly = True
        Me.txtCompanyCondition.SetBackColorChange = True
        Me.txtCompanyCondition.Size = New System.Drawing.Size(200, 14)
        Me.txtCompanyCondition.TabIndex = 28
        Me.txtCompanyCondition.TabStop = False
        Me.txtCompanyCondition.TextDefault = ""
        '
        'lblCustomerCenter
        '
        Me.lblCustomerCenter.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomerCenter.Location = New System.Drawing.Point(16, 392)
        Me.lblCustomerCenter.Name = "lblCustomerCenter"
        Me.lblCustomerCenter.Size = New System.Drawing.Size(424, 23)
        Me.lblCustomerCenter.TabIndex = 27
        Me.lblCustomerCenter.Text = "E-Mail:help@samplesoft.example, 팩스: 02-0000-0000"
        Me.lblCustomerCenter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label90.Location = New System.Drawing.Point(16, 344)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(624, 40)
        Me.Label90.TabIndex = 26
        Me.Label90.Text = "*상호 및 대표자, 사업자 등록번호의 변경을 원하시면, 아래의 (주)샘플소프트 고객센터로 사업자 정보 변경 신청서 1부, 사업자 등록증 사본 1부를 보내주시기 바랍니다."
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label79.Location = New System.Drawing.Point(16, 16)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(656, 23)
        Me.Label79.TabIndex = 13
        Me.Label79.Text = "사업자등록 정보"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Location = New System.Drawing.Point(16, 176)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(120, 23)
        Me.Label81.TabIndex = 22
        Me.Label81.Text = "종목:"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Location = New System.Drawing.Point(16, 80)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(120, 23)
        Me.Label85.TabIndex = 16
        Me.Label85.Text = "성명(대표자):"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Location = New System.Drawing.Point(16, 48)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(120, 23)
        Me.Label86.TabIndex = 14
        Me.Label86.Text = "상호(단체명):"
    End Sub

End Class
