<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCounselAdd
    Inherits frm1ShowDialogParent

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCounselAdd))
        Me.lblResult = New NControlLibrary3.VistaControls.NgPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboTargetName = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nudTakeTime = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkOnlineCommTF = New System.Windows.Forms.CheckBox()
        Me.cboViewMode = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.usvImportant = New NControlLibrary3.NControlStarValue()
        Me.cboCounselMethod = New System.Windows.Forms.ComboBox()
        Me.cboCounselDiv = New System.Windows.Forms.ComboBox()
        Me.cboTeacher = New System.Windows.Forms.ComboBox()
        Me.txtFeedBack = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtCounsel = New NControlLibrary3.VistaControls.VistaBox()
        Me.dtpRegDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpCounselReserve = New System.Windows.Forms.DateTimePicker()
        Me.chkCounselReserve = New System.Windows.Forms.CheckBox()
        Me.lblImportant = New System.Windows.Forms.Label()
        Me.lblFeedBack = New System.Windows.Forms.Label()
        Me.lblCounsel = New System.Windows.Forms.Label()
        Me.lblTeacher = New System.Windows.Forms.Label()
        Me.lblRegDate = New System.Windows.Forms.Label()
        Me.lblCounselWay = New System.Windows.Forms.Label()
        Me.lblCounselDiv = New System.Windows.Forms.Label()
        Me.MemberNamePanel = New RaldeLin.ucMemberNamePanel()
        Me.pnlRecentCounsel = New NControlLibrary3.VistaControls.NgPanel()
        Me.lblPastCounsel = New System.Windows.Forms.Label()
        Me.lblPastCounselDate = New System.Windows.Forms.Label()
        Me.txtPastCounselDate = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtPastCounsel = New NControlLibrary3.VistaControls.VistaBox()
        Me.btnDateNext = New NControlLibrary3.NControlMiniButton()
        Me.btnDatePrev = New NControlLibrary3.NControlMiniButton()
        Me.chkSendSmsTF = New System.Windows.Forms.CheckBox()
        Me.lblResult.SuspendLayout()
        CType(Me.nudTakeTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRecentCounsel.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(520, 648)
        Me.btnCancel.TabIndex = 4
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(424, 648)
        Me.btnOK.TabIndex = 3
        '
        'lblResult
        '
        Me.lblResult.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblResult.Controls.Add(Me.Label5)
        Me.lblResult.Controls.Add(Me.cboTargetName)
        Me.lblResult.Controls.Add(Me.Label4)
        Me.lblResult.Controls.Add(Me.Label3)
        Me.lblResult.Controls.Add(Me.nudTakeTime)
        Me.lblResult.Controls.Add(Me.Label2)
        Me.lblResult.Controls.Add(Me.chkOnlineCommTF)
        Me.lblResult.Controls.Add(Me.cboViewMode)
        Me.lblResult.Controls.Add(Me.Label1)
        Me.lblResult.Controls.Add(Me.usvImportant)
        Me.lblResult.Controls.Add(Me.cboCounselMethod)
        Me.lblResult.Controls.Add(Me.cboCounselDiv)
        Me.lblResult.Controls.Add(Me.cboTeacher)
        Me.lblResult.Controls.Add(Me.txtFeedBack)
        Me.lblResult.Controls.Add(Me.txtCounsel)
        Me.lblResult.Controls.Add(Me.dtpRegDate)
        Me.lblResult.Controls.Add(Me.dtpCounselReserve)
        Me.lblResult.Controls.Add(Me.chkCounselReserve)
        Me.lblResult.Controls.Add(Me.lblImportant)
        Me.lblResult.Controls.Add(Me.lblFeedBack)
        Me.lblResult.Controls.Add(Me.lblCounsel)
        Me.lblResult.Controls.Add(Me.lblTeacher)
        Me.lblResult.Controls.Add(Me.lblRegDate)
        Me.lblResult.Controls.Add(Me.lblCounselWay)
        Me.lblResult.Controls.Add(Me.lblCounselDiv)
        Me.lblResult.Location = New System.Drawing.Point(8, 104)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(600, 392)
        Me.lblResult.Style3D = True
        Me.lblResult.StyleNo = False
        Me.lblResult.StyleNoOutLine = False
        Me.lblResult.StyleToolBar = False
        Me.lblResult.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 320)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "다음 상담:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTargetName
        '
        Me.cboTargetName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTargetName.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboTargetName.FormattingEnabled = True
        Me.cboTargetName.Location = New System.Drawing.Point(408, 48)
        Me.cboTargetName.Name = "cboTargetName"
        Me.cboTargetName.Size = New System.Drawing.Size(128, 21)
        Me.cboTargetName.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(296, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "상담 대상:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(512, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 23)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "분"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudTakeTime
        '
        Me.nudTakeTime.Location = New System.Drawing.Point(408, 81)
        Me.nudTakeTime.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudTakeTime.Name = "nudTakeTime"
        Me.nudTakeTime.Size = New System.Drawing.Size(104, 21)
        Me.nudTakeTime.TabIndex = 11
        Me.nudTakeTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTakeTime.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(296, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "소요 시간:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkOnlineCommTF
        '
        Me.chkOnlineCommTF.AutoSize = True
        Me.chkOnlineCommTF.BackColor = System.Drawing.Color.Transparent
        Me.chkOnlineCommTF.Location = New System.Drawing.Point(128, 355)
        Me.chkOnlineCommTF.Name = "chkOnlineCommTF"
        Me.chkOnlineCommTF.Size = New System.Drawing.Size(140, 16)
        Me.chkOnlineCommTF.TabIndex = 23
        Me.chkOnlineCommTF.Text = "온라인 커뮤니티 연동"
        Me.chkOnlineCommTF.UseVisualStyleBackColor = False
        '
        'cboViewMode
        '
        Me.cboViewMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboViewMode.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboViewMode.FormattingEnabled = True
        Me.cboViewMode.Location = New System.Drawing.Point(288, 353)
        Me.cboViewMode.Name = "cboViewMode"
        Me.cboViewMode.Size = New System.Drawing.Size(192, 21)
        Me.cboViewMode.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 352)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "공개 수준:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'usvImportant
        '
        Me.usvImportant.BackColor = System.Drawing.Color.Transparent
        Me.usvImportant.Location = New System.Drawing.Point(128, 288)
        Me.usvImportant.Name = "usvImportant"
        Me.usvImportant.Size = New System.Drawing.Size(152, 24)
        Me.usvImportant.TabIndex = 18
        Me.usvImportant.Tag = ""
        Me.usvImportant.Value = 3
        '
        'cboCounselMethod
        '
        Me.cboCounselMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCounselMethod.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboCounselMethod.FormattingEnabled = True
        Me.cboCounselMethod.Location = New System.Drawing.Point(408, 18)
        Me.cboCounselMethod.Name = "cboCounselMethod"
        Me.cboCounselMethod.Size = New System.Drawing.Size(128, 21)
        Me.cboCounselMethod.TabIndex = 3
        '
        'cboCounselDiv
        '
        Me.cboCounselDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCounselDiv.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboCounselDiv.FormattingEnabled = True
        Me.cboCounselDiv.Location = New System.Drawing.Point(128, 18)
        Me.cboCounselDiv.Name = "cboCounselDiv"
        Me.cboCounselDiv.Size = New System.Drawing.Size(128, 21)
        Me.cboCounselDiv.TabIndex = 1
        '
        'cboTeacher
        '
        Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacher.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboTeacher.FormattingEnabled = True
        Me.cboTeacher.Location = New System.Drawing.Point(128, 48)
        Me.cboTeacher.Name = "cboTeacher"
        Me.cboTeacher.Size = New System.Drawing.Size(128, 21)
        Me.cboTeacher.TabIndex = 5
        '
        'txtFeedBack
        '
        Me.txtFeedBack.AcceptsReturn = True
        Me.txtFeedBack.fnSetEnterToTabTF = False
        Me.txtFeedBack.ForeColor = System.Drawing.Color.Black
        Me.txtFeedBack.InputAutoComma = False
        Me.txtFeedBack.InputDecimalPoint = False
        Me.txtFeedBack.InputMinus = False
        Me.txtFeedBack.InputNumber = False
        Me.txtFeedBack.InputPlus = False
        Me.txtFeedBack.InputRequire = False
        Me.txtFeedBack.Location = New System.Drawing.Point(128, 201)
        Me.txtFeedBack.MaxLength = 1000
        Me.txtFeedBack.Multiline = True
        Me.txtFeedBack.Name = "txtFeedBack"
        Me.txtFeedBack.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFeedBack.SetBackColorChange = True
        Me.txtFeedBack.Size = New System.Drawing.Size(464, 80)
        Me.txtFeedBack.TabIndex = 16
        Me.txtFeedBack.TextDefault = ""
        '
        'txtCounsel
        '
        Me.txtCounsel.AcceptsReturn = True
        Me.txtCounsel.fnSetEnterToTabTF = False
        Me.txtCounsel.ForeColor = System.Drawing.Color.Black
        Me.txtCounsel.InputAutoComma = False
        Me.txtCounsel.InputDecimalPoint = False
        Me.txtCounsel.InputMinus = False
        Me.txtCounsel.InputNumber = False
        Me.txtCounsel.InputPlus = False
        Me.txtCounsel.InputRequire = False
        Me.txtCounsel.Location = New System.Drawing.Point(128, 113)
        Me.txtCounsel.MaxLength = 1000
        Me.txtCounsel.Multiline = True
        Me.txtCounsel.Name = "txtCounsel"
        Me.txtCounsel.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCounsel.SetBackColorChange = True
        Me.txtCounsel.Size = New System.Drawing.Size(464, 80)
        Me.txtCounsel.TabIndex = 14
        Me.txtCounsel.TextDefault = ""
        '
        'dtpRegDate
        '
        Me.dtpRegDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpRegDate.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpRegDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRegDate.Location = New System.Drawing.Point(128, 81)
        Me.dtpRegDate.Name = "dtpRegDate"
        Me.dtpRegDate.Size = New System.Drawing.Size(128, 21)
        Me.dtpRegDate.TabIndex = 9
        '
        'dtpCounselReserve
        '
        Me.dtpCounselReserve.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpCounselReserve.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpCounselReserve.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCounselReserve.Location = New System.Drawing.Point(288, 321)
        Me.dtpCounselReserve.Name = "dtpCounselReserve"
        Me.dtpCounselReserve.Size = New System.Drawing.Size(128, 21)
        Me.dtpCounselReserve.TabIndex = 21
        '
        'chkCounselReserve
        '
        Me.chkCounselReserve.AutoSize = True
        Me.chkCounselReserve.BackColor = System.Drawing.Color.Transparent
        Me.chkCounselReserve.Location = New System.Drawing.Point(128, 323)
        Me.chkCounselReserve.Name = "chkCounselReserve"
        Me.chkCounselReserve.Size = New System.Drawing.Size(144, 16)
        Me.chkCounselReserve.TabIndex = 20
        Me.chkCounselReserve.Text = "다음 상담 예정일 설정"
        Me.chkCounselReserve.UseVisualStyleBackColor = False
        '
        'lblImportant
        '
        Me.lblImportant.BackColor = System.Drawing.Color.Transparent
        Me.lblImportant.Location = New System.Drawing.Point(16, 289)
        Me.lblImportant.Name = "lblImportant"
        Me.lblImportant.Size = New System.Drawing.Size(100, 23)
        Me.lblImportant.TabIndex = 17
        Me.lblImportant.Text = "중요도:"
        Me.lblImportant.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFeedBack
        '
        Me.lblFeedBack.BackColor = System.Drawing.Color.Transparent
        Me.lblFeedBack.Location = New System.Drawing.Point(16, 201)
        Me.lblFeedBack.Name = "lblFeedBack"
        Me.lblFeedBack.Size = New System.Drawing.Size(100, 23)
        Me.lblFeedBack.TabIndex = 15
        Me.lblFeedBack.Text = "조치 사항:"
        Me.lblFeedBack.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCounsel
        '
        Me.lblCounsel.BackColor = System.Drawing.Color.Transparent
        Me.lblCounsel.Location = New System.Drawing.Point(16, 113)
        Me.lblCounsel.Name = "lblCounsel"
        Me.lblCounsel.Size = New System.Drawing.Size(100, 23)
        Me.lblCounsel.TabIndex = 13
        Me.lblCounsel.Text = "상담 내용:"
        Me.lblCounsel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTeacher
        '
        Me.lblTeacher.BackColor = System.Drawing.Color.Transparent
        Me.lblTeacher.Location = New System.Drawing.Point(16, 48)
        Me.lblTeacher.Name = "lblTeacher"
        Me.lblTeacher.Size = New System.Drawing.Size(100, 23)
        Me.lblTeacher.TabIndex = 4
        Me.lblTeacher.Text = "상담 선생님:"
        Me.lblTeacher.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRegDate
        '
        Me.lblRegDate.BackColor = System.Drawing.Color.Transparent
        Me.lblRegDate.Location = New System.Drawing.Point(16, 80)
        Me.lblRegDate.Name = "lblRegDate"
        Me.lblRegDate.Size = New System.Drawing.Size(100, 23)
        Me.lblRegDate.TabIndex = 8
        Me.lblRegDate.Text = "상담 일자:"
        Me.lblRegDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCounselWay
        '
        Me.lblCounselWay.BackColor = System.Drawing.Color.Transparent
        Me.lblCounselWay.Location = New System.Drawing.Point(296, 17)
        Me.lblCounselWay.Name = "lblCounselWay"
        Me.lblCounselWay.Size = New System.Drawing.Size(100, 23)
        Me.lblCounselWay.TabIndex = 2
        Me.lblCounselWay.Text = "상담 방법:"
        Me.lblCounselWay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCounselDiv
        '
        Me.lblCounselDiv.BackColor = System.Drawing.Color.Transparent
        Me.lblCounselDiv.Location = New System.Drawing.Point(16, 17)
        Me.lblCounselDiv.Name = "lblCounselDiv"
        Me.lblCounselDiv.Size = New System.Drawing.Size(100, 23)
        Me.lblCounselDiv.TabIndex = 0
        Me.lblCounselDiv.Text = "상담 구분:"
        Me.lblCounselDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MemberNamePanel
        '
        Me.MemberNamePanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MemberNamePanel.Location = New System.Drawing.Point(8, 8)
        Me.MemberNamePanel.Name = "MemberNamePanel"
        Me.MemberNamePanel.SetEtcCount = 0
        Me.MemberNamePanel.SetLeftStep = 0
        Me.MemberNamePanel.SetMemberCode = "0"
        Me.MemberNamePanel.Size = New System.Drawing.Size(600, 88)
        Me.MemberNamePanel.TabIndex = 0
        Me.MemberNamePanel.TabStop = False
        '
        'pnlRecentCounsel
        '
        Me.pnlRecentCounsel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRecentCounsel.Controls.Add(Me.lblPastCounsel)
        Me.pnlRecentCounsel.Controls.Add(Me.lblPastCounselDate)
        Me.pnlRecentCounsel.Controls.Add(Me.txtPastCounselDate)
        Me.pnlRecentCounsel.Controls.Add(Me.txtPastCounsel)
        Me.pnlRecentCounsel.Controls.Add(Me.btnDateNext)
        Me.pnlRecentCounsel.Controls.Add(Me.btnDatePrev)
        Me.pnlRecentCounsel.Location = New System.Drawing.Point(8, 504)
        Me.pnlRecentCounsel.Name = "pnlRecentCounsel"
        Me.pnlRecentCounsel.Size = New System.Drawing.Size(600, 136)
        Me.pnlRecentCounsel.Style3D = True
        Me.pnlRecentCounsel.StyleNo = False
        Me.pnlRecentCounsel.StyleNoOutLine = False
        Me.pnlRecentCounsel.StyleToolBar = False
        Me.pnlRecentCounsel.TabIndex = 2
        '
        'lblPastCounsel
        '
        Me.lblPastCounsel.BackColor = System.Drawing.Color.Transparent
        Me.lblPastCounsel.Location = New System.Drawing.Point(16, 48)
        Me.lblPastCounsel.Name = "lblPastCounsel"
        Me.lblPastCounsel.Size = New System.Drawing.Size(100, 23)
        Me.lblPastCounsel.TabIndex = 4
        Me.lblPastCounsel.Text = "과거 상담 내역:"
        Me.lblPastCounsel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPastCounselDate
        '
        Me.lblPastCounselDate.BackColor = System.Drawing.Color.Transparent
        Me.lblPastCounselDate.Location = New System.Drawing.Point(16, 16)
        Me.lblPastCounselDate.Name = "lblPastCounselDate"
        Me.lblPastCounselDate.Size = New System.Drawing.Size(100, 23)
        Me.lblPastCounselDate.TabIndex = 0
        Me.lblPastCounselDate.Text = "과거 상담:"
        Me.lblPastCounselDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPastCounselDate
        '
        Me.txtPastCounselDate.BackColor = System.Drawing.Color.White
        Me.txtPastCounselDate.fnSetEnterToTabTF = False
        Me.txtPastCounselDate.ForeColor = System.Drawing.Color.Black
        Me.txtPastCounselDate.InputAutoComma = False
        Me.txtPastCounselDate.InputDecimalPoint = False
        Me.txtPastCounselDate.InputMinus = False
        Me.txtPastCounselDate.InputNumber = False
        Me.txtPastCounselDate.InputPlus = False
        Me.txtPastCounselDate.InputRequire = False
        Me.txtPastCounselDate.Location = New System.Drawing.Point(128, 16)
        Me.txtPastCounselDate.MaxLength = 13
        Me.txtPastCounselDate.Name = "txtPastCounselDate"
        Me.txtPastCounselDate.ReadOnly = True
        Me.txtPastCounselDate.SetBackColorChange = True
        Me.txtPastCounselDate.Size = New System.Drawing.Size(378, 21)
        Me.txtPastCounselDate.TabIndex = 1
        Me.txtPastCounselDate.TextDefault = ""
        '
        'txtPastCounsel
        '
        Me.txtPastCounsel.AcceptsReturn = True
        Me.txtPastCounsel.BackColor = System.Drawing.Color.White
        Me.txtPastCounsel.fnSetEnterToTabTF = False
        Me.txtPastCounsel.ForeColor = System.Drawing.Color.Black
        Me.txtPastCounsel.InputAutoComma = False
        Me.txtPastCounsel.InputDecimalPoint = False
        Me.txtPastCounsel.InputMinus = False
        Me.txtPastCounsel.InputNumber = False
        Me.txtPastCounsel.InputPlus = False
        Me.txtPastCounsel.InputRequire = False
        Me.txtPastCounsel.Location = New System.Drawing.Point(128, 48)
        Me.txtPastCounsel.MaxLength = 2000
        Me.txtPastCounsel.Multiline = True
        Me.txtPastCounsel.Name = "txtPastCounsel"
        Me.txtPastCounsel.ReadOnly = True
        Me.txtPastCounsel.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPastCounsel.SetBackColorChange = True
        Me.txtPastCounsel.Size = New System.Drawing.Size(456, 72)
        Me.txtPastCounsel.TabIndex = 5
        Me.txtPastCounsel.TextDefault = ""
        '
        'btnDateNext
        '
        Me.btnDateNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnDateNext.BackgroundImage = CType(resources.GetObject("btnDateNext.BackgroundImage"), System.Drawing.Image)
        Me.btnDateNext.ButtonEnabled = True
        Me.btnDateNext.ButtonType = 2
        Me.btnDateNext.ButtonType2 = CType(2, NControlLibrary3.NControlMiniButton.ButonTypeText)
        Me.btnDateNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDateNext.Location = New System.Drawing.Point(544, 16)
        Me.btnDateNext.Name = "btnDateNext"
        Me.btnDateNext.Size = New System.Drawing.Size(40, 21)
        Me.btnDateNext.TabIndex = 3
        '
        'btnDatePrev
        '
        Me.btnDatePrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnDatePrev.BackgroundImage = CType(resources.GetObject("btnDatePrev.BackgroundImage"), System.Drawing.Image)
        Me.btnDatePrev.ButtonEnabled = True
        Me.btnDatePrev.ButtonType = 1
        Me.btnDatePrev.ButtonType2 = CType(1, NControlLibrary3.NControlMiniButton.ButonTypeText)
        Me.btnDatePrev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDatePrev.Location = New System.Drawing.Point(505, 16)
        Me.btnDatePrev.Name = "btnDatePrev"
        Me.btnDatePrev.Size = New System.Drawing.Size(40, 21)
        Me.btnDatePrev.TabIndex = 2
        '
        'chkSendSmsTF
        '
        Me.chkSendSmsTF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkSendSmsTF.AutoSize = True
        Me.chkSendSmsTF.Location = New System.Drawing.Point(8, 652)
        Me.chkSendSmsTF.Name = "chkSendSmsTF"
        Me.chkSendSmsTF.Size = New System.Drawing.Size(163, 16)
        Me.chkSendSmsTF.TabIndex = 6
        Me.chkSendSmsTF.Text = "상담 등록 알림 SMS 전송"
        Me.chkSendSmsTF.UseVisualStyleBackColor = True
        '
        'frmCounselAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(616, 680)
        Me.Controls.Add(Me.chkSendSmsTF)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.MemberNamePanel)
        Me.Controls.Add(Me.pnlRecentCounsel)
        Me.Name = "frmCounselAdd"
        Me.Text = "상담 등록"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.pnlRecentCounsel, 0)
        Me.Controls.SetChildIndex(Me.MemberNamePanel, 0)
        Me.Controls.SetChildIndex(Me.lblResult, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.chkSendSmsTF, 0)
        Me.lblResult.ResumeLayout(False)
        Me.lblResult.PerformLayout()
        CType(Me.nudTakeTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRecentCounsel.ResumeLayout(False)
        Me.pnlRecentCounsel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend lblResult As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents usvImportant As NControlLibrary3.NControlStarValue
    Friend WithEvents cboCounselMethod As System.Windows.Forms.ComboBox
    Friend WithEvents cboCounselDiv As System.Windows.Forms.ComboBox
    Friend WithEvents cboTeacher As System.Windows.Forms.ComboBox
    Friend txtFeedBack As NControlLibrary3.VistaControls.VistaBox
    Friend txtCounsel As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents dtpRegDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpCounselReserve As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkCounselReserve As System.Windows.Forms.CheckBox
    Friend WithEvents lblImportant As System.Windows.Forms.Label
    Friend WithEvents lblFeedBack As System.Windows.Forms.Label
    Friend WithEvents lblCounsel As System.Windows.Forms.Label
    Friend WithEvents lblTeacher As System.Windows.Forms.Label
    Friend WithEvents lblRegDate As System.Windows.Forms.Label
    Friend WithEvents lblCounselWay As System.Windows.Forms.Label
    Friend WithEvents lblCounselDiv As System.Windows.Forms.Label
    Friend WithEvents MemberNamePanel As RaldeLin.ucMemberNamePanel
    Friend pnlRecentCounsel As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents lblPastCounsel As System.Windows.Forms.Label
    Friend WithEvents lblPastCounselDate As System.Windows.Forms.Label
    Friend txtPastCounselDate As NControlLibrary3.VistaControls.VistaBox
    Friend txtPastCounsel As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents btnDateNext As NControlLibrary3.NControlMiniButton
    Friend WithEvents btnDatePrev As NControlLibrary3.NControlMiniButton
    Friend WithEvents chkOnlineCommTF As System.Windows.Forms.CheckBox
    Friend WithEvents cboViewMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboTargetName As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nudTakeTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkSendSmsTF As System.Windows.Forms.CheckBox
End Class
