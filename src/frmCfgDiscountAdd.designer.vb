<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCfgDiscountAdd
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
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.cboUseTF = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkThousandCutTF = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtRate1 = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtRate2 = New NControlLibrary3.VistaControls.VistaBox()
        Me.rdoRateType1 = New System.Windows.Forms.RadioButton()
        Me.rdoRateType2 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDiscountProgram = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.VistaPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(408, 200)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(312, 200)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 200)
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.Label48)
        Me.VistaPanel2.Controls.Add(Me.cboUseTF)
        Me.VistaPanel2.Controls.Add(Me.Label6)
        Me.VistaPanel2.Controls.Add(Me.chkThousandCutTF)
        Me.VistaPanel2.Controls.Add(Me.Label4)
        Me.VistaPanel2.Controls.Add(Me.Label2)
        Me.VistaPanel2.Controls.Add(Me.txtRate1)
        Me.VistaPanel2.Controls.Add(Me.txtRate2)
        Me.VistaPanel2.Controls.Add(Me.rdoRateType1)
        Me.VistaPanel2.Controls.Add(Me.rdoRateType2)
        Me.VistaPanel2.Controls.Add(Me.Label1)
        Me.VistaPanel2.Controls.Add(Me.txtDiscountProgram)
        Me.VistaPanel2.Controls.Add(Me.Label3)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(488, 184)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 4
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label48.Location = New System.Drawing.Point(16, 16)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(456, 23)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "할인 프로그램"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboUseTF
        '
        Me.cboUseTF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUseTF.FormattingEnabled = True
        Me.cboUseTF.Location = New System.Drawing.Point(128, 145)
        Me.cboUseTF.Name = "cboUseTF"
        Me.cboUseTF.Size = New System.Drawing.Size(121, 20)
        Me.cboUseTF.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "사용:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkThousandCutTF
        '
        Me.chkThousandCutTF.BackColor = System.Drawing.Color.Transparent
        Me.chkThousandCutTF.Location = New System.Drawing.Point(368, 79)
        Me.chkThousandCutTF.Name = "chkThousandCutTF"
        Me.chkThousandCutTF.Size = New System.Drawing.Size(104, 24)
        Me.chkThousandCutTF.TabIndex = 7
        Me.chkThousandCutTF.Text = "천단위 절사"
        Me.chkThousandCutTF.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(320, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "%"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(320, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 23)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "원"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRate1
        '
        Me.txtRate1.fnSetEnterToTabTF = False
        Me.txtRate1.ForeColor = System.Drawing.Color.Black
        Me.txtRate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRate1.InputAutoComma = False
        Me.txtRate1.InputDecimalPoint = False
        Me.txtRate1.InputMinus = False
        Me.txtRate1.InputNumber = True
        Me.txtRate1.InputPlus = False
        Me.txtRate1.InputRequire = False
        Me.txtRate1.Location = New System.Drawing.Point(240, 81)
        Me.txtRate1.MaxLength = 3
        Me.txtRate1.Name = "txtRate1"
        Me.txtRate1.SetBackColorChange = True
        Me.txtRate1.Size = New System.Drawing.Size(80, 21)
        Me.txtRate1.TabIndex = 5
        Me.txtRate1.Text = "0"
        Me.txtRate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRate1.TextDefault = ""
        '
        'txtRate2
        '
        Me.txtRate2.Enabled = False
        Me.txtRate2.fnSetEnterToTabTF = False
        Me.txtRate2.ForeColor = System.Drawing.Color.Black
        Me.txtRate2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRate2.InputAutoComma = True
        Me.txtRate2.InputDecimalPoint = False
        Me.txtRate2.InputMinus = False
        Me.txtRate2.InputNumber = True
        Me.txtRate2.InputPlus = False
        Me.txtRate2.InputRequire = False
        Me.txtRate2.Location = New System.Drawing.Point(240, 113)
        Me.txtRate2.MaxLength = 10
        Me.txtRate2.Name = "txtRate2"
        Me.txtRate2.SetBackColorChange = True
        Me.txtRate2.Size = New System.Drawing.Size(80, 21)
        Me.txtRate2.TabIndex = 9
        Me.txtRate2.Text = "0"
        Me.txtRate2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRate2.TextDefault = ""
        '
        'rdoRateType1
        '
        Me.rdoRateType1.BackColor = System.Drawing.Color.Transparent
        Me.rdoRateType1.Checked = True
        Me.rdoRateType1.Location = New System.Drawing.Point(128, 79)
        Me.rdoRateType1.Name = "rdoRateType1"
        Me.rdoRateType1.Size = New System.Drawing.Size(104, 24)
        Me.rdoRateType1.TabIndex = 4
        Me.rdoRateType1.TabStop = True
        Me.rdoRateType1.Text = "퍼센트 할인"
        Me.rdoRateType1.UseVisualStyleBackColor = False
        '
        'rdoRateType2
        '
        Me.rdoRateType2.BackColor = System.Drawing.Color.Transparent
        Me.rdoRateType2.Location = New System.Drawing.Point(128, 111)
        Me.rdoRateType2.Name = "rdoRateType2"
        Me.rdoRateType2.Size = New System.Drawing.Size(104, 24)
        Me.rdoRateType2.TabIndex = 8
        Me.rdoRateType2.Text = "금액 할인"
        Me.rdoRateType2.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "할인 방법:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDiscountProgram
        '
        Me.txtDiscountProgram.fnSetEnterToTabTF = False
        Me.txtDiscountProgram.ForeColor = System.Drawing.Color.Black
        Me.txtDiscountProgram.InputAutoComma = False
        Me.txtDiscountProgram.InputDecimalPoint = False
        Me.txtDiscountProgram.InputMinus = False
        Me.txtDiscountProgram.InputNumber = False
        Me.txtDiscountProgram.InputPlus = False
        Me.txtDiscountProgram.InputRequire = False
        Me.txtDiscountProgram.Location = New System.Drawing.Point(128, 49)
        Me.txtDiscountProgram.MaxLength = 20
        Me.txtDiscountProgram.Name = "txtDiscountProgram"
        Me.txtDiscountProgram.SetBackColorChange = True
        Me.txtDiscountProgram.Size = New System.Drawing.Size(344, 21)
        Me.txtDiscountProgram.TabIndex = 2
        Me.txtDiscountProgram.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "할인 프로그램:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCfgDiscountAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(504, 232)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "frmCfgDiscountAdd"
        Me.Text = "할인 프로그램 등록"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents cboUseTF As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkThousandCutTF As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend txtRate1 As NControlLibrary3.VistaControls.VistaBox
    Friend txtRate2 As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents rdoRateType1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRateType2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend txtDiscountProgram As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
