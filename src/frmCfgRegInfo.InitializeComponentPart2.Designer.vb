Partial Class frmCfgRegInfo
    Inherits RaldeLin.frm1ShowDialogParent

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'txtAttendFingerDB
        '
        Me.txtAttendFingerDB.Name = "txtAttendFingerDB"
        Me.txtAttendFingerDB.ReadOnly = True
        Me.txtAttendFingerDB.SetBackColorChange = True
        Me.txtAttendFingerDB.Size = New System.Drawing.Size(272, 21)
        Me.txtAttendFingerDB.TabIndex = 11
        Me.txtAttendFingerDB.TextDefault = ""
        '
        'txtAttendMoto
        '
        Me.txtAttendMoto.fnSetEnterToTabTF = False
        Me.txtAttendMoto.ForeColor = System.Drawing.Color.Black
        Me.txtAttendMoto.InputAutoComma = False
        Me.txtAttendMoto.InputDecimalPoint = False
        Me.txtAttendMoto.InputMinus = False
        Me.txtAttendMoto.InputNumber = False
        Me.txtAttendMoto.InputPlus = False
        Me.txtAttendMoto.InputRequire = False
        Me.txtAttendMoto.Location = New System.Drawing.Point(112, 225)
        Me.txtAttendMoto.MaxLength = 100
        Me.txtAttendMoto.Name = "txtAttendMoto"
        Me.txtAttendMoto.SetBackColorChange = True
        Me.txtAttendMoto.Size = New System.Drawing.Size(272, 21)
        Me.txtAttendMoto.TabIndex = 11
        Me.txtAttendMoto.TextDefault = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label10.Location = New System.Drawing.Point(16, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 23)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "리더기 설정"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(432, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "출입설정"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoAttendCheckMember
        '
        Me.rdoAttendCheckMember.BackColor = System.Drawing.Color.Transparent
        Me.rdoAttendCheckMember.Location = New System.Drawing.Point(112, 216)
        Me.rdoAttendCheckMember.Name = "rdoAttendCheckMember"
        Me.rdoAttendCheckMember.Size = New System.Drawing.Size(103, 23)
        Me.rdoAttendCheckMember.TabIndex = 5
        Me.rdoAttendCheckMember.Text = "학생 기준 체크"
        Me.rdoAttendCheckMember.UseVisualStyleBackColor = False
        '
        'rdoAttendCheckClass
        '
        Me.rdoAttendCheckClass.BackColor = System.Drawing.Color.Transparent
        Me.rdoAttendCheckClass.Checked = True
        Me.rdoAttendCheckClass.Location = New System.Drawing.Point(224, 216)
        Me.rdoAttendCheckClass.Name = "rdoAttendCheckClass"
        Me.rdoAttendCheckClass.Size = New System.Drawing.Size(103, 23)
        Me.rdoAttendCheckClass.TabIndex = 6
        Me.rdoAttendCheckClass.TabStop = True
        Me.rdoAttendCheckClass.Text = "수업 기준 체크"
        Me.rdoAttendCheckClass.UseVisualStyleBackColor = False
        '
        'nudHomeLimite
        '
        Me.nudHomeLimite.Location = New System.Drawing.Point(112, 145)
        Me.nudHomeLimite.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.nudHomeLimite.Name = "nudHomeLimite"
        Me.nudHomeLimite.Size = New System.Drawing.Size(72, 21)
        Me.nudHomeLimite.TabIndex = 4
        Me.nudHomeLimite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudHomeLimite.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'nudLateLimit
        '
        Me.nudLateLimit.Location = New System.Drawing.Point(112, 49)
        Me.nudLateLimit.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudLateLimit.Name = "nudLateLimit"
        Me.nudLateLimit.Size = New System.Drawing.Size(72, 21)
        Me.nudLateLimit.TabIndex = 1
        Me.nudLateLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudLateLimit.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nudAbsentLimit
        '
        Me.nudAbsentLimit.Location = New System.Drawing.Point(112, 113)
        Me.nudAbsentLimit.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudAbsentLimit.Name = "nudAbsentLimit"
        Me.nudAbsentLimit.Size = New System.Drawing.Size(72, 21)
        Me.nudAbsentLimit.TabIndex = 3
        Me.nudAbsentLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAbsentLimit.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(184, 112)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 23)
        Me.Label26.TabIndex = 33
        Me.Label26.Text = "분"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(16, 112)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(88, 23)
        Me.Label27.TabIndex = 31
        Me.Label27.Text = "결석 판단:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label61.Location = New System.Drawing.Point(336, 216)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(424, 23)
        Me.Label61.TabIndex = 38
        Me.Label61.Text = "*수업별로 출석 여부 기록을 위해서는 수업 기준을 선택하여야 합니다."
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label28.Location = New System.Drawing.Point(216, 112)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(472, 23)
        Me.Label28.TabIndex = 34
        Me.Label28.Text = "*지정된 시간 이후 미출결자를 결석자로 판단하고 SMS를 전송합니다."
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(184, 144)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(24, 23)
        Me.Label37.TabIndex = 25
        Me.Label37.Text = "분"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(184, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 23)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "분"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(16, 144)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(88, 23)
        Me.Label36.TabIndex = 23
        Me.Label36.Text = "귀가 유효시간:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(16, 48)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 23)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "지각 판단:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label35.Location = New System.Drawing.Point(216, 144)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(472, 23)
        Me.Label35.TabIndex = 26
        Me.Label35.Text = "*출석후 설정 시간 이후 귀가로 판단합니다. (이전 체크시 유효하지 않은 체크로 판단)"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label22.Location = New System.Drawing.Point(216, 48)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(472, 23)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "*지정된 시간 이후 출석 체크 시 지각으로 판단하고 SMS를 전송합니다."
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(16, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 23)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "해상도:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(16, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 23)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "스킨 선택:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboAttendSkin
        '
        Me.cboAttendSkin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAttendSkin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboAttendSkin.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboAttendSkin.FormattingEnabled = True
        Me.cboAttendSkin.Location = New System.Drawing.Point(112, 73)
        Me.cboAttendSkin.Name = "cboAttendSkin"
        Me.cboAttendSkin.Size = New System.Drawing.Size(264, 21)
        Me.cboAttendSkin.TabIndex = 3
        '
        'txtSkinSize
        '
        Me.txtSkinSize.BackColor = System.Drawing.Color.White
        Me.txtSkinSize.fnSetEnterToTabTF = False
        Me.txtSkinSize.ForeColor = System.Drawing.Color.Black
        Me.txtSkinSize.InputAutoComma = False
        Me.txtSkinSize.InputDecimalPoint = False
        Me.txtSkinSize.InputMinus = False
        Me.txtSkinSize.InputNumber = False
        Me.txtSkinSize.InputPlus = False
        Me.txtSkinSize.InputRequire = False
        Me.txtSkinSize.Location = New System.Drawing.Point(112, 105)
        Me.txtSkinSize.MaxLength = 100
        Me.txtSkinSize.Name = "txtSkinSize"
        Me.txtSkinSize.ReadOnly = True
        Me.txtSkinSize.SetBackColorChange = True
        Me.txtSkinSize.Size = New System.Drawing.Size(152, 21)
        Me.txtSkinSize.TabIndex = 5
        Me.txtSkinSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSkinSize.TextDefault = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.Location = New System.Drawing.Point(16, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "스킨 설정"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAttendSkin
        '
        Me.pnlAttendSkin.BackColor = System.Drawing.Color.Transparent
        Me.pnlAttendSkin.Controls.Add(Me.VistaPanel1)
        Me.pnlAttendSkin.Controls.Add(Me.Label41)
        Me.pnlAttendSkin.Location = New System.Drawing.Point(288, 152)
        Me.pnlAttendSkin.Name = "pnlAttendSkin"
        Me.pnlAttendSkin.Size = New System.Drawing.Size(784, 472)
        Me.pnlAttendSkin.TabIndex = 1
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.chkAlwaysTOP)
        Me.VistaPanel1.Controls.Add(Me.txtCurrentResolution)
        Me.VistaPanel1.Controls.Add(Me.Label25)
        Me.VistaPanel1.Controls.Add(Me.Label24)
        Me.VistaPanel1.Controls.Add(Me.Label7)
        Me.VistaPanel1.Controls.Add(Me.Label14)
        Me.VistaPanel1.Controls.Add(Me.txtSkinSize)
        Me.VistaPanel1.Controls.Add(Me.Label12)
        Me.VistaPanel1.Controls.Add(Me.cboAttendSkin)
        Me.VistaPanel1.Controls.Add(Me.VistaPanel2)
        Me.VistaPanel1.Location = New System.Drawing.Point(0, 32)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(784, 432)
        Me.VistaPanel1.Style3D = False
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 0
        '
        'chkAlwaysTOP
        '
        Me.chkAlwaysTOP.BackColor = System.Drawing.Color.Transparent
        Me.chkAlwaysTOP.Checked = True
        Me.chkAlwaysTOP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAlwaysTOP.Location = New System.Drawing.Point(112, 136)
        Me.chkAlwaysTOP.Name = "chkAlwaysTOP"
        Me.chkAlwaysTOP.Size = New System.Drawing.Size(104, 24)
        Me.chkAlwaysTOP.TabIndex = 61
        Me.chkAlwaysTOP.Text = "항상위"
        Me.chkAlwaysTOP.UseVisualStyleBackColor = False
        '
        'txtCurrentResolution
        '
        Me.txtCurrentResolution.BackColor = System.Drawing.Color.Transparent
        Me.txtCurrentResolution.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtCurrentResolution.Location = New System.Drawing.Point(272, 104)
        Me.txtCurrentResolution.Name = "txtCurrentResolution"
        Me.txtCurrentResolution.Size = New System.Drawing.Size(368, 23)
        Me.txtCurrentResolution.TabIndex = 6
        Me.txtCurrentResolution.Text = "*현재 사용중인 모니터의 해상도는 1024×768입니다."
        Me.txtCurrentResolution.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label25.Location = New System.Drawing.Point(16, 176)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 23)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "스킨 미리보기"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(16, 40)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(752, 23)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "출석 체크시 학생에게 표시할 스킨을 선택합니다."
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.picSkin)
        Me.VistaPanel2.Location = New System.Drawing.Point(16, 200)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.VistaPanel2.Size = New System.Drawing.Size(368, 216)
        Me.VistaPanel2.Style3D = False
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 58
        '
        'picSkin
        '
        Me.picSkin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picSkin.Controls.Add(Me.txtSkinFileNotFound)
        Me.picSkin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picSkin.Location = New System.Drawing.Point(1, 1)
        Me.picSkin.Name = "picSkin"
        Me.picSkin.Size = New System.Drawing.Size(366, 214)
        Me.picSkin.TabIndex = 0
        '
        'txtSkinFileNotFound
        '
        Me.txtSkinFileNotFound.BackColor = System.Drawing.Color.Transparent
        Me.txtSkinFileNotFound.ForeColor = System.Drawing.Color.Red
        Me.txtSkinFileNotFound.Location = New System.Drawing.Point(16, 80)
        Me.txtSkinFileNotFound.Name = "txtSkinFileNotFound"
        Me.txtSkinFileNotFound.Size = New System.Drawing.Size(336, 48)
        Me.txtSkinFileNotFound.TabIndex = 0
        Me.txtSkinFileNotFound.Text = "이 스킨의 파일을 찾을 수 없습니다."
        Me.txtSkinFileNotFound.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtSkinFileNotFound.Visible = False
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label41.Location = New System.Drawing.Point(0, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(432, 24)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "스킨설정"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnAttendSound
        '
        Me.pnAttendSound.BackColor = System.Drawing.Color.Transparent
        Me.pnAttendSound.Controls.Add(Me.VistaPanel4)
        Me.pnAttendSound.Controls.Add(Me.Label51)
        Me.pnAttendSound.Location = New System.Drawing.Point(328, 120)
        Me.pnAttendSound.Name = "pnAttendSound"
        Me.pnAttendSound.Size = New System.Drawing.Size(784, 472)
        Me.pnAttendSound.TabIndex = 7
        Me.pnAttendSound.Tag = "attendsound"
        '
        'VistaPanel4
        '
        Me.VistaPanel4.Controls.Add(Me.Label64)
        Me.VistaPanel4.Controls.Add(Me.chkSoundUseTF6)
        Me.VistaPanel4.Controls.Add(Me.chkSoundUseTF5)
        Me.VistaPanel4.Controls.Add(Me.chkSoundUseTF4)
        Me.VistaPanel4.Controls.Add(Me.chkSoundUseTF3)
        Me.VistaPanel4.Controls.Add(Me.chkSoundUseTF2)
        Me.VistaPanel4.Controls.Add(Me.chkSoundUseTF7)
        Me.VistaPanel4.Controls.Add(Me.chkSoundUseTF1)
        Me.VistaPanel4.Controls.Add(Me.btnSearch6)
        Me.VistaPanel4.Controls.Add(Me.btnSearch5)
        Me.VistaPanel4.Controls.Add(Me.btnSoundPlay6)
        Me.VistaPanel4.Controls.Add(Me.btnSearch4)
        Me.VistaPanel4.Controls.Add(Me.btnSoundPlay5)
        Me.VistaPanel4.Controls.Add(Me.btnSearch3)
        Me.VistaPanel4.Controls.Add(Me.btnSoundPlay4)
        Me.VistaPanel4.Controls.Add(Me.btnSearch2)
        Me.VistaPanel4.Controls.Add(Me.btnSoundPlay3)
        Me.VistaPanel4.Controls.Add(Me.btnSearch1)
        Me.VistaPanel4.Controls.Add(Me.btnSoundPlay2)
        Me.VistaPanel4.Controls.Add(Me.btnSoundPlay1)
        Me.VistaPanel4.Controls.Add(Me.Label33)
        Me.VistaPanel4.Controls.Add(Me.txtSound6)
        Me.VistaPanel4.Controls.Add(Me.Label32)
        Me.VistaPanel4.Controls.Add(Me.txtSound5)
        Me.VistaPanel4.Controls.Add(Me.Label38)
        Me.VistaPanel4.Controls.Add(Me.Label40)
        Me.VistaPanel4.Controls.Add(Me.Label44)
        Me.VistaPanel4.Controls.Add(Me.Label43)
        Me.VistaPanel4.Controls.Add(Me.Label45)
        Me.VistaPanel4.Controls.Add(Me.Label47)
        Me.VistaPanel4.Controls.Add(Me.Label34)
        Me.VistaPanel4.Controls.Add(Me.Label46)
        Me.VistaPanel4.Controls.Add(Me.txtSound4)
        Me.VistaPanel4.Controls.Add(Me.txtSound2)
        Me.VistaPanel4.Controls.Add(Me.txtSound3)
        Me.VistaPanel4.Controls.Add(Me.txtSound1)
        Me.VistaPanel4.Controls.Add(Me.Label50)
        Me.VistaPanel4.Location = New System.Drawing.Point(0, 32)
        Me.VistaPanel4.Name = "VistaPanel4"
        Me.VistaPanel4.Size = New System.Drawing.Size(784, 432)
        Me.VistaPanel4.Style3D = False
        Me.VistaPanel4.StyleNo = False
        Me.VistaPanel4.StyleNoOutLine = False
        Me.VistaPanel4.StyleToolBar = False
        Me.VistaPanel4.TabIndex = 1
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(16, 40)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(752, 23)
        Me.Label64.TabIndex = 73
        Me.Label64.Text = "프로그램의 기능별 소리를 설정합니다."
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSoundUseTF6
        '
        Me.chkSoundUseTF6.BackColor = System.Drawing.Color.Transparent
        Me.chkSoundUseTF6.Checked = True
        Me.chkSoundUseTF6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSoundUseTF6.Location = New System.Drawing.Point(120, 232)
        Me.chkSoundUseTF6.Name = "chkSoundUseTF6"
        Me.chkSoundUseTF6.Size = New System.Drawing.Size(64, 24)
        Me.chkSoundUseTF6.TabIndex = 72
        Me.chkSoundUseTF6.Text = "사용"
        Me.chkSoundUseTF6.UseVisualStyleBackColor = False
        '
        'chkSoundUseTF5
        '
        Me.chkSoundUseTF5.BackColor = System.Drawing.Color.Transparent
        Me.chkSoundUseTF5.Checked = True
        Me.chkSoundUseTF5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSoundUseTF5.Location = New System.Drawing.Point(120, 200)
        Me.chkSoundUseTF5.Name = "chkSoundUseTF5"
        Me.chkSoundUseTF5.Size = New System.Drawing.Size(64, 24)
        Me.chkSoundUseTF5.TabIndex = 72
        Me.chkSoundUseTF5.Text = "사용"
        Me.chkSoundUseTF5.UseVisualStyleBackColor = False
        '
        'chkSoundUseTF4
        '
        Me.chkSoundUseTF4.BackColor = System.Drawing.Color.Transparent
        Me.chkSoundUseTF4.Checked = True
        Me.chkSoundUseTF4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSoundUseTF4.Location = New System.Drawing.Point(120, 169)
        Me.chkSoundUseTF4.Name = "chkSoundUseTF4"
        Me.chkSoundUseTF4.Size = New System.Drawing.Size(64, 24)
        Me.chkSoundUseTF4.TabIndex = 72
        Me.chkSoundUseTF4.Text = "사용"
        Me.chkSoundUseTF4.UseVisualStyleBackColor = False
        '
        'chkSoundUseTF3
        '
        Me.chkSoundUseTF3.BackColor = System.Drawing.Color.Transparent
        Me.chkSoundUseTF3.Checked = True
        Me.chkSoundUseTF3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSoundUseTF3.Location = New System.Drawing.Point(120, 136)
        Me.chkSoundUseTF3.Name = "chkSoundUseTF3"
        Me.chkSoundUseTF3.Size = New System.Drawing.Size(64, 24)
        Me.chkSoundUseTF3.TabIndex = 72
        Me.chkSoundUseTF3.Text = "사용"
        Me.chkSoundUseTF3.UseVisualStyleBackColor = False
        '
        'chkSoundUseTF2
        '
        Me.chkSoundUseTF2.BackColor = System.Drawing.Color.Transparent
        Me.chkSoundUseTF2.Checked = True
        Me.chkSoundUseTF2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSoundUseTF2.Location = New System.Drawing.Point(120, 104)
        Me.chkSoundUseTF2.Name = "chkSoundUseTF2"
        Me.chkSoundUseTF2.Size = New System.Drawing.Size(64, 24)
        Me.chkSoundUseTF2.TabIndex = 72
        Me.chkSoundUseTF2.Text = "사용"
        Me.chkSoundUseTF2.UseVisualStyleBackColor = False
        '
        'chkSoundUseTF7
        '
        Me.chkSoundUseTF7.BackColor = System.Drawing.Color.Transparent
        Me.chkSoundUseTF7.Checked = True
        Me.chkSoundUseTF7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSoundUseTF7.Location = New System.Drawing.Point(120, 273)
        Me.chkSoundUseTF7.Name = "chkSoundUseTF7"
        Me.chkSoundUseTF7.Size = New System.Drawing.Size(64, 24)
        Me.chkSoundUseTF7.TabIndex = 72
        Me.chkSoundUseTF7.Text = "사용"
        Me.chkSoundUseTF7.UseVisualStyleBackColor = False
        '
        'chkSoundUseTF1
        '
        Me.chkSoundUseTF1.BackColor = System.Drawing.Color.Transparent
        Me.chkSoundUseTF1.Checked = True
        Me.chkSoundUseTF1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSoundUseTF1.Location = New System.Drawing.Point(120, 72)
        Me.chkSoundUseTF1.Name = "chkSoundUseTF1"
        Me.chkSoundUseTF1.Size = New System.Drawing.Size(64, 24)
        Me.chkSoundUseTF1.TabIndex = 72
        Me.chkSoundUseTF1.Text = "사용"
        Me.chkSoundUseTF1.UseVisualStyleBackColor = False
        '
        'btnSearch6
        '
        Me.btnSearch6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch6.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.gui_VIVID_DARKSLATEGRAY
        Me.btnSearch6.Location = New System.Drawing.Point(384, 233)
        Me.btnSearch6.Name = "btnSearch6"
        Me.btnSearch6.SetImageXGap = 0
        Me.btnSearch6.SetImageYGap = 0
        Me.btnSearch6.SetXGap = 0
        Me.btnSearch6.SetYGap = 0
        Me.btnSearch6.Size = New System.Drawing.Size(88, 24)
        Me.btnSearch6.TabIndex = 71
        Me.btnSearch6.Text = "찾아보기"
        Me.btnSearch6.UseVisualStyleBackColor = True
        '
        'btnSearch5
        '
        Me.btnSearch5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch5.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.gui_VIVID_DARKSLATEGRAY
        Me.btnSearch5.Location = New System.Drawing.Point(384, 201)
        Me.btnSearch5.Name = "btnSearch5"
        Me.btnSearch5.SetImageXGap = 0
        Me.btnSearch5.SetImageYGap = 0
        Me.btnSearch5.SetXGap = 0
        Me.btnSearch5.SetYGap = 0
        Me.btnSearch5.Size = New System.Drawing.Size(88, 24)
        Me.btnSearch5.TabIndex = 71
        Me.btnSearch5.Text = "찾아보기"
        Me.btnSearch5.UseVisualStyleBackColor = True
        '
        'btnSoundPlay6
        '
        Me.btnSoundPlay6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSoundPlay6.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.gui_VIVID_DARKSLATEGRAY
        Me.btnSoundPlay6.Location = New System.Drawing.Point(480, 233)
        Me.btnSoundPlay6.Name = "btnSoundPlay6"
        Me.btnSoundPlay6.SetImageXGap = 0
        Me.btnSoundPlay6.SetImageYGap = 0
        Me.btnSoundPlay6.SetXGap = 0
        Me.btnSoundPlay6.SetYGap = 0
        Me.btnSoundPlay6.Size = New System.Drawing.Size(40, 24)
        Me.btnSoundPlay6.TabIndex = 70
        Me.btnSoundPlay6.Text = "▶"
        Me.btnSoundPlay6.UseVisualStyleBackColor = True
        '
        'btnSearch4
        '
        Me.btnSearch4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch4.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.gui_VIVID_DARKSLATEGRAY
        Me.btnSearch4.Location = New System.Drawing.Point(384, 170)
        Me.btnSearch4.Name = "btnSearch4"
        Me.btnSearch4.SetImageXGap = 0
        Me.btnSearch4.SetImageYGap = 0
        Me.btnSearch4.SetXGap = 0
        Me.btnSearch4.SetYGap = 0
        Me.btnSearch4.Size = New System.Drawing.Size(88, 24)
        Me.btnSearch4.TabIndex = 71
        Me.btnSearch4.Text = "찾아보기"
        Me.btnSearch4.UseVisualStyleBackColor = True
        '
        'btnSoundPlay5
        '
        Me.btnSoundPlay5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSoundPlay5.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.gui_VIVID_DARKSLATEGRAY
        Me.btnSoundPlay5.Location = New System.Drawing.Point(480, 201)
        Me.btnSoundPlay5.Name = "btnSoundPlay5"
        Me.btnSoundPlay5.SetImageXGap = 0
        Me.btnSoundPlay5.SetImageYGap = 0
        Me.btnSoundPlay5.SetXGap = 0
        Me.btnSoundPlay5.SetYGap = 0
        Me.btnSoundPlay5.Size = New System.Drawing.Size(40, 24)
        Me.btnSoundPlay5.TabIndex = 70
        Me.btnSoundPlay5.Text = "▶"
        Me.btnSoundPlay5.UseVisualStyleBackColor = True
        '
        'btnSearch3
        '
        Me.btnSearch3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch3.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.gui_VIVID_DARKSLATEGRAY
        Me.btnSearch3.Location = New System.Drawing.Point(384, 137)
        Me.btnSearch3.Name = "btnSearch3"
        Me.btnSearch3.SetImageXGap = 0
        Me.btnSearch3.SetImageYGap = 0
        Me.btnSearch3.SetXGap = 0
        Me.btnSearch3.SetYGap = 0
        Me.btnSearch3.Size = New System.Drawing.Size(88, 24)
        Me.btnSearch3.TabIndex = 71
        Me.btnSearch3.Text = "찾아보기"
        Me.btnSearch3.UseVisualStyleBackColor = True
        '
        'btnSoundPlay4
        '
        Me.btnSoundPlay4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSoundPlay4.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.gui_VIVID_DARKSLATEGRAY
        Me.btnSoundPlay4.Location = New System.Drawing.Point(480, 170)
        Me.btnSoundPlay4.Name = "btnSoundPlay4"
        Me.btnSoundPlay4.SetImageXGap = 0
        Me.btnSoundPlay4.SetImageYGap = 0
        Me.btnSoundPlay4.SetXGap = 0
        Me.btnSoundPlay4.SetYGap = 0
        Me.btnSoundPlay4.Size = New System.Drawing.Size(40, 24)
        Me.btnSoundPlay4.TabIndex = 70
        Me.btnSoundPlay4.Text = "▶"
        Me.btnSoundPlay4.UseVisualStyleBackColor = True
        '
        'btnSearch2
        '
        Me.btnSearch2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch2.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.gui_VIVID_DARKSLATEGRAY
        Me.btnSearch2.Location = New System.Drawing.Point(384, 105)
        Me.btnSearch2.Name = "btnSearch2"
        Me.btnSearch2.SetImageXGap = 0
        Me.btnSearch2.SetImageYGap = 0
        Me.btnSearch2.SetXGap = 0
        Me.btnSearch2.SetYGap = 0
        Me.btnSearch2.Size = New System.Drawing.Size(88, 24)
        Me.btnSearch2.TabIndex = 71
        Me.btnSearch2.Text = "찾아보기"
        Me.btnSearch2.UseVisualStyleBackColor = True
        '
        'btnSoundPlay3
        '
        Me.btnSoundPlay3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSoundPlay3.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.gui_VIVID_DARKSLATEGRAY
        Me.btnSoundPlay3.Location = New System.Drawing.Point(480, 137)
        Me.btnSoundPlay3.Name = "btnSoundPlay3"
        Me.btnSoundPlay3.SetImageXGap = 0
        Me.btnSoundPlay3.SetImageYGap = 0
        Me.btnSoundPlay3.SetXGap = 0
        Me.btnSoundPlay3.SetYGap = 0
        Me.btnSoundPlay3.Size = New System.Drawing.Size(40, 24)
        Me.btnSoundPlay3.TabIndex = 70
        Me.btnSoundPlay3.Text = "▶"
        Me.btnSoundPlay3.UseVisualStyleBackColor = True
        '
        'btnSearch1
        '
        Me.btnSearch1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch1.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.gui_VIVID_DARKSLATEGRAY
        Me.btnSearch1.Location = New System.Drawing.Point(384, 73)
        Me.btnSearch1.Name = "btnSearch1"
        Me.btnSearch1.SetImageXGap = 0
        Me.btnSearch1.SetImageYGap = 0
        Me.btnSearch1.SetXGap = 0
        Me.btnSearch1.SetYGap = 0
        Me.btnSearch1.Size = New System.Drawing.Size(88, 24)
        Me.btnSearch1.TabIndex = 71
        Me.btnSearch1.Text = "찾아보기"
        Me.btnSearch1.UseVisualStyleBackColor = True
        '
        'btnSoundPlay2
        '
        Me.btnSoundPlay2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSoundPlay2.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.gui_VIVID_DARKSLATEGRAY
        Me.btnSoundPlay2.Location = New System.Drawing.Point(480, 105)
        Me.btnSoundPlay2.Name = "btnSoundPlay2"
        Me.btnSoundPlay2.SetImageXGap = 0
        Me.btnSoundPlay2.SetImageYGap = 0
        Me.btnSoundPlay2.SetXGap = 0
        Me.btnSoundPlay2.SetYGap = 0
        Me.btnSoundPlay2.Size = New System.Drawing.Size(40, 24)
        Me.btnSoundPlay2.TabIndex = 70
        Me.btnSoundPlay2.Text = "▶"
        Me.btnSoundPlay2.UseVisualStyleBackColor = True
        '
        'btnSoundPlay1
        '
        Me.btnSoundPlay1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSoundPlay1.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.gui_VIVID_DARKSLATEGRAY
        Me.btnSoundPlay1.Location = New System.Drawing.Point(480, 73)
        Me.btnSoundPlay1.Name = "btnSoundPlay1"
        Me.btnSoundPlay1.SetImageXGap = 0
        Me.btnSoundPlay1.SetImageYGap = 0
        Me.btnSoundPlay1.SetXGap = 0
        Me.btnSoundPlay1.SetYGap = 0
        Me.btnSoundPlay1.Size = New System.Drawing.Size(40, 24)
        Me.btnSoundPlay1.TabIndex = 70
        Me.btnSoundPlay1.Text = "▶"
        Me.btnSoundPlay1.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.Red
        Me.Label33.Location = New System.Drawing.Point(16, 233)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(96, 23)
        Me.Label33.TabIndex = 17
        Me.Label33.Text = "출입안됨:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSound6
        '
        Me.txtSound6.BackColor = System.Drawing.Color.White
        Me.txtSound6.fnSetEnterToTabTF = False
        Me.txtSound6.ForeColor = System.Drawing.Color.Black
        Me.txtSound6.InputAutoComma = False
        Me.txtSound6.InputDecimalPoint = False
        Me.txtSound6.InputMinus = False
        Me.txtSound6.InputNumber = False
        Me.txtSound6.InputPlus = False
        Me.txtSound6.InputRequire = False
        Me.txtSound6.Location = New System.Drawing.Point(184, 234)
        Me.txtSound6.MaxLength = 100
        Me.txtSound6.Name = "txtSound6"
        Me.txtSound6.ReadOnly = True
        Me.txtSound6.SetBackColorChange = True
        Me.txtSound6.Size = New System.Drawing.Size(192, 21)
        Me.txtSound6.TabIndex = 18
        Me.txtSound6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSound6.TextDefault = ""
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.Green
        Me.Label32.Location = New System.Drawing.Point(16, 201)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(96, 23)
        Me.Label32.TabIndex = 17
        Me.Label32.Text = "납부일:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSound5
        '
        Me.txtSound5.BackColor = System.Drawing.Color.White
        Me.txtSound5.fnSetEnterToTabTF = False
        Me.txtSound5.ForeColor = System.Drawing.Color.Black
        Me.txtSound5.InputAutoComma = False
        Me.txtSound5.InputDecimalPoint = False
        Me.txtSound5.InputMinus = False
        Me.txtSound5.InputNumber = False
        Me.txtSound5.InputPlus = False
        Me.txtSound5.InputRequire = False
        Me.txtSound5.Location = New System.Drawing.Point(184, 202)
        Me.txtSound5.MaxLength = 100
        Me.txtSound5.Name = "txtSound5"
        Me.txtSound5.ReadOnly = True
        Me.txtSound5.SetBackColorChange = True
        Me.txtSound5.Size = New System.Drawing.Size(192, 21)
        Me.txtSound5.TabIndex = 18
        Me.txtSound5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSound5.TextDefault = ""
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.ForeColor = System.Drawing.Color.Green
        Me.Label38.Location = New System.Drawing.Point(16, 170)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 23)
        Me.Label38.TabIndex = 15
        Me.Label38.Text = "생일:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.Location = New System.Drawing.Point(16, 137)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(96, 23)
        Me.Label40.TabIndex = 13
        Me.Label40.Text = "귀가:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.ForeColor = System.Drawing.Color.Blue
        Me.Label44.Location = New System.Drawing.Point(16, 274)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(96, 23)
        Me.Label44.TabIndex = 9
        Me.Label44.Text = "기타소리:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.ForeColor = System.Drawing.Color.Blue
        Me.Label43.Location = New System.Drawing.Point(16, 105)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(96, 23)
        Me.Label43.TabIndex = 11
        Me.Label43.Text = "지각:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.ForeColor = System.Drawing.Color.Blue
        Me.Label45.Location = New System.Drawing.Point(16, 73)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(96, 23)
        Me.Label45.TabIndex = 9
        Me.Label45.Text = "출입:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label47.Location = New System.Drawing.Point(184, 273)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(584, 23)
        Me.Label47.TabIndex = 22
        Me.Label47.Text = "*지문인식 도움말, 등록되지 않은 카드 도움말이 재생됩니다."
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label34.Location = New System.Drawing.Point(528, 234)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(240, 23)
        Me.Label34.TabIndex = 22
        Me.Label34.Text = "*유효한 체크가 아닐때 재생됩니다."
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label46.Location = New System.Drawing.Point(528, 202)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(240, 23)
        Me.Label46.TabIndex = 22
        Me.Label46.Text = "*납부일과 납부일 3일후까지 재생됩니다."
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSound4
        '
        Me.txtSound4.BackColor = System.Drawing.Color.White
        Me.txtSound4.fnSetEnterToTabTF = False
        Me.txtSound4.ForeColor = System.Drawing.Color.Black
        Me.txtSound4.InputAutoComma = False
        Me.txtSound4.InputDecimalPoint = False
        Me.txtSound4.InputMinus = False
        Me.txtSound4.InputNumber = False
        Me.txtSound4.InputPlus = False
        Me.txtSound4.InputRequire = False
        Me.txtSound4.Location = New System.Drawing.Point(184, 171)
        Me.txtSound4.MaxLength = 100
        Me.txtSound4.Name = "txtSound4"
        Me.txtSound4.ReadOnly = True
        Me.txtSound4.SetBackColorChange = True
        Me.txtSound4.Size = New System.Drawing.Size(192, 21)
        Me.txtSound4.TabIndex = 16
        Me.txtSound4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSound4.TextDefault = ""
        '
        'txtSound2
        '
        Me.txtSound2.BackColor = System.Drawing.Color.White
        Me.txtSound2.fnSetEnterToTabTF = False
        Me.txtSound2.ForeColor = System.Drawing.Color.Black
        Me.txtSound2.InputAutoComma = False
        Me.txtSound2.InputDecimalPoint = False
        Me.txtSound2.InputMinus = False
        Me.txtSound2.InputNumber = False
        Me.txtSound2.InputPlus = False
        Me.txtSound2.InputRequire = False
        Me.txtSound2.Location = New System.Drawing.Point(184, 106)
        Me.txtSound2.MaxLength = 100
        Me.txtSound2.Name = "txtSound2"
        Me.txtSound2.ReadOnly = True
        Me.txtSound2.SetBackColorChange = True
        Me.txtSound2.Size = New System.Drawing.Size(192, 21)
        Me.txtSound2.TabIndex = 12
        Me.txtSound2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSound2.TextDefault = ""
        '
        'txtSound3
        '
        Me.txtSound3.BackColor = System.Drawing.Color.White
        Me.txtSound3.fnSetEnterToTabTF = False
        Me.txtSound3.ForeColor = System.Drawing.Color.Black
        Me.txtSound3.InputAutoComma = False
        Me.txtSound3.InputDecimalPoint = False
        Me.txtSound3.InputMinus = False
        Me.txtSound3.InputNumber = False
        Me.txtSound3.InputPlus = False
        Me.txtSound3.InputRequire = False
        Me.txtSound3.Location = New System.Drawing.Point(184, 138)
        Me.txtSound3.MaxLength = 100
        Me.txtSound3.Name = "txtSound3"
        Me.txtSound3.ReadOnly = True
        Me.txtSound3.SetBackColorChange = True
        Me.txtSound3.Size = New System.Drawing.Size(192, 21)
        Me.txtSound3.TabIndex = 14
        Me.txtSound3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSound3.TextDefault = ""
        '
        'txtSound1
        '
        Me.txtSound1.BackColor = System.Drawing.Color.White
        Me.txtSound1.fnSetEnterToTabTF = False
        Me.txtSound1.ForeColor = System.Drawing.Color.Black
        Me.txtSound1.InputAutoComma = False
        Me.txtSound1.InputDecimalPoint = False
        Me.txtSound1.InputMinus = False
        Me.txtSound1.InputNumber = False
        Me.txtSound1.InputPlus = False
        Me.txtSound1.InputRequire = False
        Me.txtSound1.Location = New System.Drawing.Point(184, 74)
        Me.txtSound1.MaxLength = 100
        Me.txtSound1.Name = "txtSound1"
        Me.txtSound1.ReadOnly = True
        Me.txtSound1.SetBackColorChange = True
        Me.txtSound1.Size = New System.Drawing.Size(192, 21)
        Me.txtSound1.TabIndex = 10
        Me.txtSound1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSound1.TextDefault = ""
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
