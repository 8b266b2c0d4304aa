<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCfgBasicSubject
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
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel()
        Me.lblAttendSat = New System.Windows.Forms.Label()
        Me.lblAttendFri = New System.Windows.Forms.Label()
        Me.lblAttendThu = New System.Windows.Forms.Label()
        Me.lblAttendWed = New System.Windows.Forms.Label()
        Me.lblAttendTue = New System.Windows.Forms.Label()
        Me.lblAttendMon = New System.Windows.Forms.Label()
        Me.lblAttendSun = New System.Windows.Forms.Label()
        Me.lblAttendLate = New System.Windows.Forms.Label()
        Me.cboAttend = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.rdoDoT = New System.Windows.Forms.RadioButton()
        Me.rdoDoF = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPrice = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtName = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(384, 168)
        Me.btnCancel.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(288, 168)
        Me.btnOK.TabIndex = 1
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 169)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.lblAttendSat)
        Me.VistaPanel1.Controls.Add(Me.lblAttendFri)
        Me.VistaPanel1.Controls.Add(Me.lblAttendThu)
        Me.VistaPanel1.Controls.Add(Me.lblAttendWed)
        Me.VistaPanel1.Controls.Add(Me.lblAttendTue)
        Me.VistaPanel1.Controls.Add(Me.lblAttendMon)
        Me.VistaPanel1.Controls.Add(Me.lblAttendSun)
        Me.VistaPanel1.Controls.Add(Me.lblAttendLate)
        Me.VistaPanel1.Controls.Add(Me.cboAttend)
        Me.VistaPanel1.Controls.Add(Me.Label11)
        Me.VistaPanel1.Controls.Add(Me.rdoDoT)
        Me.VistaPanel1.Controls.Add(Me.rdoDoF)
        Me.VistaPanel1.Controls.Add(Me.Label1)
        Me.VistaPanel1.Controls.Add(Me.Label4)
        Me.VistaPanel1.Controls.Add(Me.Label3)
        Me.VistaPanel1.Controls.Add(Me.txtPrice)
        Me.VistaPanel1.Controls.Add(Me.Label5)
        Me.VistaPanel1.Controls.Add(Me.txtName)
        Me.VistaPanel1.Controls.Add(Me.Label2)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(464, 152)
        Me.VistaPanel1.Style3D = True
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 0
        '
        'lblAttendSat
        '
        Me.lblAttendSat.BackColor = System.Drawing.Color.Transparent
        Me.lblAttendSat.Enabled = False
        Me.lblAttendSat.Font = New System.Drawing.Font("굴림", 8.0!)
        Me.lblAttendSat.ForeColor = System.Drawing.Color.Blue
        Me.lblAttendSat.Location = New System.Drawing.Point(400, 176)
        Me.lblAttendSat.Name = "lblAttendSat"
        Me.lblAttendSat.Size = New System.Drawing.Size(48, 23)
        Me.lblAttendSat.TabIndex = 18
        Me.lblAttendSat.Text = "토--:--"
        Me.lblAttendSat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAttendSat.Visible = False
        '
        'lblAttendFri
        '
        Me.lblAttendFri.BackColor = System.Drawing.Color.Transparent
        Me.lblAttendFri.Enabled = False
        Me.lblAttendFri.Font = New System.Drawing.Font("굴림", 8.0!)
        Me.lblAttendFri.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAttendFri.Location = New System.Drawing.Point(352, 176)
        Me.lblAttendFri.Name = "lblAttendFri"
        Me.lblAttendFri.Size = New System.Drawing.Size(48, 23)
        Me.lblAttendFri.TabIndex = 18
        Me.lblAttendFri.Text = "금--:--"
        Me.lblAttendFri.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAttendFri.Visible = False
        '
        'lblAttendThu
        '
        Me.lblAttendThu.BackColor = System.Drawing.Color.Transparent
        Me.lblAttendThu.Enabled = False
        Me.lblAttendThu.Font = New System.Drawing.Font("굴림", 8.0!)
        Me.lblAttendThu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAttendThu.Location = New System.Drawing.Point(304, 176)
        Me.lblAttendThu.Name = "lblAttendThu"
        Me.lblAttendThu.Size = New System.Drawing.Size(48, 23)
        Me.lblAttendThu.TabIndex = 18
        Me.lblAttendThu.Text = "목--:--"
        Me.lblAttendThu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAttendThu.Visible = False
        '
        'lblAttendWed
        '
        Me.lblAttendWed.BackColor = System.Drawing.Color.Transparent
        Me.lblAttendWed.Enabled = False
        Me.lblAttendWed.Font = New System.Drawing.Font("굴림", 8.0!)
        Me.lblAttendWed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAttendWed.Location = New System.Drawing.Point(256, 176)
        Me.lblAttendWed.Name = "lblAttendWed"
        Me.lblAttendWed.Size = New System.Drawing.Size(48, 23)
        Me.lblAttendWed.TabIndex = 18
        Me.lblAttendWed.Text = "수--:--"
        Me.lblAttendWed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAttendWed.Visible = False
        '
        'lblAttendTue
        '
        Me.lblAttendTue.BackColor = System.Drawing.Color.Transparent
        Me.lblAttendTue.Enabled = False
        Me.lblAttendTue.Font = New System.Drawing.Font("굴림", 8.0!)
        Me.lblAttendTue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAttendTue.Location = New System.Drawing.Point(208, 176)
        Me.lblAttendTue.Name = "lblAttendTue"
        Me.lblAttendTue.Size = New System.Drawing.Size(48, 23)
        Me.lblAttendTue.TabIndex = 18
        Me.lblAttendTue.Text = "화--:--"
        Me.lblAttendTue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAttendTue.Visible = False
        '
        'lblAttendMon
        '
        Me.lblAttendMon.BackColor = System.Drawing.Color.Transparent
        Me.lblAttendMon.Enabled = False
        Me.lblAttendMon.Font = New System.Drawing.Font("굴림", 8.0!)
        Me.lblAttendMon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAttendMon.Location = New System.Drawing.Point(160, 176)
        Me.lblAttendMon.Name = "lblAttendMon"
        Me.lblAttendMon.Size = New System.Drawing.Size(48, 23)
        Me.lblAttendMon.TabIndex = 18
        Me.lblAttendMon.Text = "월--:--"
        Me.lblAttendMon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAttendMon.Visible = False
        '
        'lblAttendSun
        '
        Me.lblAttendSun.BackColor = System.Drawing.Color.Transparent
        Me.lblAttendSun.Enabled = False
        Me.lblAttendSun.Font = New System.Drawing.Font("굴림", 8.0!)
        Me.lblAttendSun.ForeColor = System.Drawing.Color.Red
        Me.lblAttendSun.Location = New System.Drawing.Point(112, 176)
        Me.lblAttendSun.Name = "lblAttendSun"
        Me.lblAttendSun.Size = New System.Drawing.Size(48, 23)
        Me.lblAttendSun.TabIndex = 18
        Me.lblAttendSun.Text = "일--:--"
        Me.lblAttendSun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAttendSun.Visible = False
        '
        'lblAttendLate
        '
        Me.lblAttendLate.BackColor = System.Drawing.Color.Transparent
        Me.lblAttendLate.Enabled = False
        Me.lblAttendLate.Font = New System.Drawing.Font("굴림", 8.0!)
        Me.lblAttendLate.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblAttendLate.Location = New System.Drawing.Point(40, 176)
        Me.lblAttendLate.Name = "lblAttendLate"
        Me.lblAttendLate.Size = New System.Drawing.Size(64, 23)
        Me.lblAttendLate.TabIndex = 18
        Me.lblAttendLate.Text = "지각미사용"
        Me.lblAttendLate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAttendLate.Visible = False
        '
        'cboAttend
        '
        Me.cboAttend.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAttend.Enabled = False
        Me.cboAttend.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboAttend.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboAttend.FormattingEnabled = True
        Me.cboAttend.Location = New System.Drawing.Point(112, 145)
        Me.cboAttend.Name = "cboAttend"
        Me.cboAttend.Size = New System.Drawing.Size(184, 21)
        Me.cboAttend.TabIndex = 17
        Me.cboAttend.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Enabled = False
        Me.Label11.Location = New System.Drawing.Point(16, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 23)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "출입시간:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Visible = False
        '
        'rdoDoT
        '
        Me.rdoDoT.AutoSize = True
        Me.rdoDoT.BackColor = System.Drawing.Color.Transparent
        Me.rdoDoT.Checked = True
        Me.rdoDoT.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdoDoT.ForeColor = System.Drawing.Color.Green
        Me.rdoDoT.Location = New System.Drawing.Point(112, 115)
        Me.rdoDoT.Name = "rdoDoT"
        Me.rdoDoT.Size = New System.Drawing.Size(49, 16)
        Me.rdoDoT.TabIndex = 6
        Me.rdoDoT.TabStop = True
        Me.rdoDoT.Text = "진행"
        Me.rdoDoT.UseVisualStyleBackColor = False
        '
        'rdoDoF
        '
        Me.rdoDoF.AutoSize = True
        Me.rdoDoF.BackColor = System.Drawing.Color.Transparent
        Me.rdoDoF.ForeColor = System.Drawing.Color.Red
        Me.rdoDoF.Location = New System.Drawing.Point(176, 115)
        Me.rdoDoF.Name = "rdoDoF"
        Me.rdoDoF.Size = New System.Drawing.Size(47, 16)
        Me.rdoDoF.TabIndex = 7
        Me.rdoDoF.Text = "종료"
        Me.rdoDoF.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "진행여부:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(240, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "원"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "수강료:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrice
        '
        Me.txtPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPrice.InputAutoComma = True
        Me.txtPrice.InputDecimalPoint = False
        Me.txtPrice.InputMinus = False
        Me.txtPrice.InputNumber = True
        Me.txtPrice.InputPlus = False
        Me.txtPrice.InputRequire = False
        Me.txtPrice.Location = New System.Drawing.Point(112, 81)
        Me.txtPrice.MaxLength = 10
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.SetBackColorChange = True
        Me.txtPrice.Size = New System.Drawing.Size(128, 21)
        Me.txtPrice.TabIndex = 4
        Me.txtPrice.Text = "0"
        Me.txtPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPrice.TextDefault = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "수업명:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.InputAutoComma = False
        Me.txtName.InputDecimalPoint = False
        Me.txtName.InputMinus = False
        Me.txtName.InputNumber = False
        Me.txtName.InputPlus = False
        Me.txtName.InputRequire = False
        Me.txtName.Location = New System.Drawing.Point(112, 49)
        Me.txtName.MaxLength = 20
        Me.txtName.Name = "txtName"
        Me.txtName.SetBackColorChange = True
        Me.txtName.Size = New System.Drawing.Size(336, 21)
        Me.txtName.TabIndex = 2
        Me.txtName.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "수업정보"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCfgBasicSubject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(480, 200)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmCfgBasicSubject"
        Me.Text = "수업 입력/수정"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend txtName As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdoDoT As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDoF As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend txtPrice As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents lblAttendLate As System.Windows.Forms.Label
    Friend WithEvents cboAttend As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblAttendSat As System.Windows.Forms.Label
    Friend WithEvents lblAttendFri As System.Windows.Forms.Label
    Friend WithEvents lblAttendThu As System.Windows.Forms.Label
    Friend WithEvents lblAttendWed As System.Windows.Forms.Label
    Friend WithEvents lblAttendTue As System.Windows.Forms.Label
    Friend WithEvents lblAttendMon As System.Windows.Forms.Label
    Friend WithEvents lblAttendSun As System.Windows.Forms.Label
End Class
