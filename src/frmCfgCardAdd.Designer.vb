<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCfgCardAdd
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

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다. 
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다. 
    Friend VistaPanel19 As NControlLibrary3.VistaControls.NgPanel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.VistaPanel19 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPayCycle = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboCredit = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCardRate = New NControlLibrary3.VistaControls.VistaBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtCardName = New NControlLibrary3.VistaControls.VistaBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnCancel.SuspendLayout()
        Me.btnOK.SuspendLayout()
        Me.btnErrorReports.SuspendLayout()
        Me.VistaPanel19.SuspendLayout()
        CType(Me.txtPayCycle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(424, 108)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(328, 108)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 108)
        '
        'VistaPanel19
        '
        Me.VistaPanel19.Controls.Add(Me.Label5)
        Me.VistaPanel19.Controls.Add(Me.Label4)
        Me.VistaPanel19.Controls.Add(Me.txtPayCycle)
        Me.VistaPanel19.Controls.Add(Me.Label3)
        Me.VistaPanel19.Controls.Add(Me.cboCredit)
        Me.VistaPanel19.Controls.Add(Me.Label2)
        Me.VistaPanel19.Controls.Add(Me.txtCardRate)
        Me.VistaPanel19.Controls.Add(Me.Label1)
        Me.VistaPanel19.Controls.Add(Me.Label48)
        Me.VistaPanel19.Controls.Add(Me.txtCardName)
        Me.VistaPanel19.Controls.Add(Me.Label6)
        Me.VistaPanel19.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel19.Name = "VistaPanel19"
        Me.VistaPanel19.Size = New System.Drawing.Size(504, 88)
        Me.VistaPanel19.Style3D = True
        Me.VistaPanel19.StyleNo = False
        Me.VistaPanel19.StyleNoOutLine = False
        Me.VistaPanel19.StyleToolBar = False
        Me.VistaPanel19.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.Location = New System.Drawing.Point(128, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(368, 48)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "*신용카드, 전자결제의 경우 결제시점과 통장입금 시점이 다르기 때문에 정산 주기를 설정하여 실제 통장에 입금된 날짜를 맞" & _
            "추도록 합니다."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(192, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "일"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Visible = False
        '
        'txtPayCycle
        '
        Me.txtPayCycle.Location = New System.Drawing.Point(128, 113)
        Me.txtPayCycle.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.txtPayCycle.Name = "txtPayCycle"
        Me.txtPayCycle.Size = New System.Drawing.Size(64, 21)
        Me.txtPayCycle.TabIndex = 8
        Me.txtPayCycle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPayCycle.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "지급 주기:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Visible = False
        '
        'cboCredit
        '
        Me.cboCredit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCredit.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboCredit.FormattingEnabled = True
        Me.cboCredit.Location = New System.Drawing.Point(128, 49)
        Me.cboCredit.Name = "cboCredit"
        Me.cboCredit.Size = New System.Drawing.Size(152, 21)
        Me.cboCredit.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(192, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 23)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "%"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'txtCardRate
        '
        Me.txtCardRate.fnSetEnterToTabTF = False
        Me.txtCardRate.ForeColor = System.Drawing.Color.Black
        Me.txtCardRate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCardRate.InputAutoComma = False
        Me.txtCardRate.InputDecimalPoint = True
        Me.txtCardRate.InputMinus = False
        Me.txtCardRate.InputNumber = True
        Me.txtCardRate.InputPlus = False
        Me.txtCardRate.InputRequire = False
        Me.txtCardRate.Location = New System.Drawing.Point(128, 81)
        Me.txtCardRate.MaxLength = 5
        Me.txtCardRate.Name = "txtCardRate"
        Me.txtCardRate.SetBackColorChange = True
        Me.txtCardRate.Size = New System.Drawing.Size(64, 21)
        Me.txtCardRate.TabIndex = 5
        Me.txtCardRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCardRate.TextDefault = ""
        Me.txtCardRate.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "수수료:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label48.Location = New System.Drawing.Point(16, 16)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(472, 23)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "신용카드 등록"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCardName
        '
        Me.txtCardName.fnSetEnterToTabTF = False
        Me.txtCardName.ForeColor = System.Drawing.Color.Black
        Me.txtCardName.InputAutoComma = False
        Me.txtCardName.InputDecimalPoint = False
        Me.txtCardName.InputMinus = False
        Me.txtCardName.InputNumber = False
        Me.txtCardName.InputPlus = False
        Me.txtCardName.InputRequire = False
        Me.txtCardName.Location = New System.Drawing.Point(288, 49)
        Me.txtCardName.MaxLength = 20
        Me.txtCardName.Name = "txtCardName"
        Me.txtCardName.SetBackColorChange = True
        Me.txtCardName.Size = New System.Drawing.Size(136, 21)
        Me.txtCardName.TabIndex = 3
        Me.txtCardName.TextDefault = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "신용카드 구분:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCfgCardAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(520, 140)
        Me.Controls.Add(Me.VistaPanel19)
        Me.Name = "frmCfgCardAdd"
        Me.Text = "신용카드 등록"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel19, 0)
        Me.btnCancel.ResumeLayout(False)
        Me.btnOK.ResumeLayout(False)
        Me.btnErrorReports.ResumeLayout(False)
        Me.VistaPanel19.ResumeLayout(False)
        Me.VistaPanel19.PerformLayout()
        CType(Me.txtPayCycle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPayCycle As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboCredit As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend txtCardRate As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend txtCardName As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
