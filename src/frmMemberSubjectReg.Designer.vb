<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberSubjectReg
    Inherits RaldeLin.frm1ShowDialogParent

    'Form이 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel()
        Me.chkAutoTermTF = New System.Windows.Forms.CheckBox()
        Me.pnPayDate = New System.Windows.Forms.Panel()
        Me.rdoPaydate = New System.Windows.Forms.RadioButton()
        Me.rdoPayday = New System.Windows.Forms.RadioButton()
        Me.pn = New System.Windows.Forms.Panel()
        Me.rdoSubjectStatusB = New System.Windows.Forms.RadioButton()
        Me.rdoSubjectStatusA = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpPayDate = New System.Windows.Forms.DateTimePicker()
        Me.txtEtcMemo = New NControlLibrary3.VistaControls.VistaBox()
        Me.dtpRegDate = New System.Windows.Forms.DateTimePicker()
        Me.txtPrice = New NControlLibrary3.VistaControls.VistaBox()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.cboMonthlyDay = New System.Windows.Forms.ComboBox()
        Me.cboTeacher = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboSubject = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnUncollectMoney = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtUncollectMoney = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.UcMemberNamePanel1 = New RaldeLin.ucMemberNamePanel()
        Me.VistaPanel2.SuspendLayout()
        Me.pnPayDate.SuspendLayout()
        Me.pn.SuspendLayout()
        Me.pnUncollectMoney.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(472, 504)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(376, 504)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 504)
        Me.btnErrorReports.TabIndex = 4
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.VistaPanel2.Controls.Add(Me.chkAutoTermTF)
        Me.VistaPanel2.Controls.Add(Me.pnPayDate)
        Me.VistaPanel2.Controls.Add(Me.pn)
        Me.VistaPanel2.Controls.Add(Me.Label5)
        Me.VistaPanel2.Controls.Add(Me.Label11)
        Me.VistaPanel2.Controls.Add(Me.Label12)
        Me.VistaPanel2.Controls.Add(Me.Label4)
        Me.VistaPanel2.Controls.Add(Me.Label2)
        Me.VistaPanel2.Controls.Add(Me.dtpPayDate)
        Me.VistaPanel2.Controls.Add(Me.txtEtcMemo)
        Me.VistaPanel2.Controls.Add(Me.dtpRegDate)
        Me.VistaPanel2.Controls.Add(Me.txtPrice)
        Me.VistaPanel2.Controls.Add(Me.cboClass)
        Me.VistaPanel2.Controls.Add(Me.cboMonthlyDay)
        Me.VistaPanel2.Controls.Add(Me.cboTeacher)
        Me.VistaPanel2.Controls.Add(Me.Label10)
        Me.VistaPanel2.Controls.Add(Me.Label9)
        Me.VistaPanel2.Controls.Add(Me.cboSubject)
        Me.VistaPanel2.Controls.Add(Me.Label6)
        Me.VistaPanel2.Controls.Add(Me.Label8)
        Me.VistaPanel2.Controls.Add(Me.Label7)
        Me.VistaPanel2.Controls.Add(Me.Label1)
        Me.VistaPanel2.Controls.Add(Me.Label3)
        Me.VistaPanel2.Controls.Add(Me.pnUncollectMoney)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 104)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(552, 392)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 1
        '
        'chkAutoTermTF
        '
        Me.chkAutoTermTF.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoTermTF.Checked = True
        Me.chkAutoTermTF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoTermTF.Location = New System.Drawing.Point(112, 240)
        Me.chkAutoTermTF.Name = "chkAutoTermTF"
        Me.chkAutoTermTF.Size = New System.Drawing.Size(48, 24)
        Me.chkAutoTermTF.TabIndex = 20
        Me.chkAutoTermTF.Text = "설정"
        Me.chkAutoTermTF.UseVisualStyleBackColor = False
        '
        'pnPayDate
        '
        Me.pnPayDate.BackColor = System.Drawing.Color.Transparent
        Me.pnPayDate.Controls.Add(Me.rdoPaydate)
        Me.pnPayDate.Controls.Add(Me.rdoPayday)
        Me.pnPayDate.Location = New System.Drawing.Point(8, 176)
        Me.pnPayDate.Name = "pnPayDate"
        Me.pnPayDate.Size = New System.Drawing.Size(104, 56)
        Me.pnPayDate.TabIndex = 14
        '
        'rdoPaydate
        '
        Me.rdoPaydate.BackColor = System.Drawing.Color.Transparent
        Me.rdoPaydate.Checked = True
        Me.rdoPaydate.Location = New System.Drawing.Point(8, 0)
        Me.rdoPaydate.Name = "rdoPaydate"
        Me.rdoPaydate.Size = New System.Drawing.Size(96, 24)
        Me.rdoPaydate.TabIndex = 0
        Me.rdoPaydate.TabStop = True
        Me.rdoPaydate.Text = "다음납부일"
        Me.ToolTip1.SetToolTip(Me.rdoPaydate, "매달 납부일을 연장해 주어야 다음SMS가 발송되게 됩니다.")
        Me.rdoPaydate.UseVisualStyleBackColor = False
        '
        'rdoPayday
        '
        Me.rdoPayday.BackColor = System.Drawing.Color.Transparent
        Me.rdoPayday.Location = New System.Drawing.Point(8, 32)
        Me.rdoPayday.Name = "rdoPayday"
        Me.rdoPayday.Size = New System.Drawing.Size(96, 24)
        Me.rdoPayday.TabIndex = 1
        Me.rdoPayday.Text = "매월지정일"
        Me.rdoPayday.UseVisualStyleBackColor = False
        '
        'pn
        '
        Me.pn.BackColor = System.Drawing.Color.Transparent
        Me.pn.Controls.Add(Me.rdoSubjectStatusB)
        Me.pn.Controls.Add(Me.rdoSubjectStatusA)
        Me.pn.Location = New System.Drawing.Point(392, 48)
        Me.pn.Name = "pn"
        Me.pn.Size = New System.Drawing.Size(136, 28)
        Me.pn.TabIndex = 3
        '
        'rdoSubjectStatusB
        '
        Me.rdoSubjectStatusB.BackColor = System.Drawing.Color.Transparent
        Me.rdoSubjectStatusB.ForeColor = System.Drawing.Color.Red
        Me.rdoSubjectStatusB.Location = New System.Drawing.Point(88, 0)
        Me.rdoSubjectStatusB.Name = "rdoSubjectStatusB"
        Me.rdoSubjectStatusB.Size = New System.Drawing.Size(48, 21)
        Me.rdoSubjectStatusB.TabIndex = 1
        Me.rdoSubjectStatusB.Text = "종료"
        Me.rdoSubjectStatusB.UseVisualStyleBackColor = False
        '
        'rdoSubjectStatusA
        '
        Me.rdoSubjectStatusA.BackColor = System.Drawing.Color.Transparent
        Me.rdoSubjectStatusA.Checked = True
        Me.rdoSubjectStatusA.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdoSubjectStatusA.ForeColor = System.Drawing.Color.Green
        Me.rdoSubjectStatusA.Location = New System.Drawing.Point(0, 0)
        Me.rdoSubjectStatusA.Name = "rdoSubjectStatusA"
        Me.rdoSubjectStatusA.Size = New System.Drawing.Size(56, 21)
        Me.rdoSubjectStatusA.TabIndex = 0
        Me.rdoSubjectStatusA.TabStop = True
        Me.rdoSubjectStatusA.Text = "정상"
        Me.rdoSubjectStatusA.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(240, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 23)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "원"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(168, 240)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(368, 23)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "*종료일에 자동으로 수업기간을 연장합니다."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label12.Location = New System.Drawing.Point(264, 208)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(272, 23)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "*매달 지정일에 문자가 발송됩니다."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(264, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(272, 23)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "*해당납부일에 SMS가 한번 발송되니다."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "수강등록일:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpPayDate
        '
        Me.dtpPayDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpPayDate.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.dtpPayDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPayDate.Location = New System.Drawing.Point(112, 176)
        Me.dtpPayDate.Name = "dtpPayDate"
        Me.dtpPayDate.Size = New System.Drawing.Size(144, 23)
        Me.dtpPayDate.TabIndex = 15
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
        Me.txtEtcMemo.Location = New System.Drawing.Point(112, 272)
        Me.txtEtcMemo.MaxLength = 1000
        Me.txtEtcMemo.Multiline = True
        Me.txtEtcMemo.Name = "txtEtcMemo"
        Me.txtEtcMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEtcMemo.SetBackColorChange = True
        Me.txtEtcMemo.Size = New System.Drawing.Size(424, 104)
        Me.txtEtcMemo.TabIndex = 23
        Me.txtEtcMemo.TextDefault = ""
        '
        'dtpRegDate
        '
        Me.dtpRegDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpRegDate.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.dtpRegDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRegDate.Location = New System.Drawing.Point(112, 144)
        Me.dtpRegDate.Name = "dtpRegDate"
        Me.dtpRegDate.Size = New System.Drawing.Size(144, 23)
        Me.dtpRegDate.TabIndex = 13
        '
        'txtPrice
        '
        Me.txtPrice.AcceptsReturn = True
        Me.txtPrice.fnSetEnterToTabTF = False
        Me.txtPrice.ForeColor = System.Drawing.Color.Black
        Me.txtPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPrice.InputAutoComma = True
        Me.txtPrice.InputDecimalPoint = False
        Me.txtPrice.InputMinus = False
        Me.txtPrice.InputNumber = True
        Me.txtPrice.InputPlus = False
        Me.txtPrice.InputRequire = False
        Me.txtPrice.Location = New System.Drawing.Point(112, 113)
        Me.txtPrice.MaxLength = 10
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPrice.SetBackColorChange = True
        Me.txtPrice.Size = New System.Drawing.Size(128, 21)
        Me.txtPrice.TabIndex = 9
        Me.txtPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPrice.TextDefault = ""
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboClass.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(392, 80)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(136, 21)
        Me.cboClass.TabIndex = 7
        '
        'cboMonthlyDay
        '
        Me.cboMonthlyDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonthlyDay.Enabled = False
        Me.cboMonthlyDay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboMonthlyDay.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboMonthlyDay.FormattingEnabled = True
        Me.cboMonthlyDay.Location = New System.Drawing.Point(112, 208)
        Me.cboMonthlyDay.Name = "cboMonthlyDay"
        Me.cboMonthlyDay.Size = New System.Drawing.Size(144, 21)
        Me.cboMonthlyDay.TabIndex = 17
        '
        'cboTeacher
        '
        Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacher.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboTeacher.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboTeacher.FormattingEnabled = True
        Me.cboTeacher.Location = New System.Drawing.Point(112, 80)
        Me.cboTeacher.Name = "cboTeacher"
        Me.cboTeacher.Size = New System.Drawing.Size(144, 21)
        Me.cboTeacher.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(16, 272)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 23)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "메모:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(16, 240)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 23)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "자동기간연장:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSubject
        '
        Me.cboSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboSubject.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboSubject.FormattingEnabled = True
        Me.cboSubject.Location = New System.Drawing.Point(112, 49)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.Size = New System.Drawing.Size(264, 21)
        Me.cboSubject.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "수강료:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(320, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 23)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "강의실:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(16, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 23)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "선생님:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "수업:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "수업 정보"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnUncollectMoney
        '
        Me.pnUncollectMoney.BackColor = System.Drawing.Color.Transparent
        Me.pnUncollectMoney.Controls.Add(Me.Label14)
        Me.pnUncollectMoney.Controls.Add(Me.txtUncollectMoney)
        Me.pnUncollectMoney.Controls.Add(Me.Label15)
        Me.pnUncollectMoney.Location = New System.Drawing.Point(320, 112)
        Me.pnUncollectMoney.Name = "pnUncollectMoney"
        Me.pnUncollectMoney.Size = New System.Drawing.Size(216, 28)
        Me.pnUncollectMoney.TabIndex = 11
        Me.pnUncollectMoney.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "미납금:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUncollectMoney
        '
        Me.txtUncollectMoney.AcceptsReturn = True
        Me.txtUncollectMoney.fnSetEnterToTabTF = False
        Me.txtUncollectMoney.ForeColor = System.Drawing.Color.Black
        Me.txtUncollectMoney.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUncollectMoney.InputAutoComma = True
        Me.txtUncollectMoney.InputDecimalPoint = False
        Me.txtUncollectMoney.InputMinus = False
        Me.txtUncollectMoney.InputNumber = True
        Me.txtUncollectMoney.InputPlus = False
        Me.txtUncollectMoney.InputRequire = False
        Me.txtUncollectMoney.Location = New System.Drawing.Point(72, 0)
        Me.txtUncollectMoney.MaxLength = 10
        Me.txtUncollectMoney.Name = "txtUncollectMoney"
        Me.txtUncollectMoney.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtUncollectMoney.SetBackColorChange = True
        Me.txtUncollectMoney.Size = New System.Drawing.Size(120, 21)
        Me.txtUncollectMoney.TabIndex = 1
        Me.txtUncollectMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUncollectMoney.TextDefault = ""
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(192, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 23)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "원"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UcMemberNamePanel1
        '
        Me.UcMemberNamePanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UcMemberNamePanel1.Location = New System.Drawing.Point(8, 8)
        Me.UcMemberNamePanel1.Name = "UcMemberNamePanel1"
        Me.UcMemberNamePanel1.SetEtcCount = 0
        Me.UcMemberNamePanel1.SetLeftStep = -2
        Me.UcMemberNamePanel1.SetMemberCode = "0"
        Me.UcMemberNamePanel1.Size = New System.Drawing.Size(552, 88)
        Me.UcMemberNamePanel1.TabIndex = 0
        Me.UcMemberNamePanel1.TabStop = False
        '
        'frmMemberSubjectReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(568, 536)
        Me.Controls.Add(Me.UcMemberNamePanel1)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "frmMemberSubjectReg"
        Me.Text = "수업등록"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.Controls.SetChildIndex(Me.UcMemberNamePanel1, 0)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel2.PerformLayout()
        Me.pnPayDate.ResumeLayout(False)
        Me.pn.ResumeLayout(False)
        Me.pnUncollectMoney.ResumeLayout(False)
        Me.pnUncollectMoney.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend txtEtcMemo As NControlLibrary3.VistaControls.VistaBox
    Friend txtPrice As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents dtpPayDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpRegDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents cboTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboSubject As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UcMemberNamePanel1 As RaldeLin.ucMemberNamePanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdoSubjectStatusA As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSubjectStatusB As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents pn As System.Windows.Forms.Panel
    Friend WithEvents pnPayDate As System.Windows.Forms.Panel
    Friend WithEvents rdoPaydate As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPayday As System.Windows.Forms.RadioButton
    Friend WithEvents cboMonthlyDay As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkAutoTermTF As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend txtUncollectMoney As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pnUncollectMoney As System.Windows.Forms.Panel
End Class
