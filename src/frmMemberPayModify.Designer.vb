<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberPayModify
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
        Me.UcMemberNamePanel1 = New RaldeLin.ucMemberNamePanel()
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel
        Me.txtPayTitle = New NControlLibrary3.VistaControls.VistaBox
        Me.dtpPayDate = New System.Windows.Forms.DateTimePicker
        Me.txtPayMoney = New NControlLibrary3.VistaControls.VistaBox
        Me.cboPaymentDiv = New System.Windows.Forms.ComboBox
        Me.txtMemo = New NControlLibrary3.VistaControls.VistaBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.VistaPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(400, 336)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(304, 336)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 336)
        Me.btnErrorReports.TabIndex = 0
        '
        'UcMemberNamePanel1
        '
        Me.UcMemberNamePanel1.Location = New System.Drawing.Point(8, 8)
        Me.UcMemberNamePanel1.Name = "UcMemberNamePanel1"
        Me.UcMemberNamePanel1.SetEtcCount = 0
        Me.UcMemberNamePanel1.SetLeftStep = -2
        Me.UcMemberNamePanel1.SetMemberCode = "0"
        Me.UcMemberNamePanel1.Size = New System.Drawing.Size(480, 88)
        Me.UcMemberNamePanel1.TabIndex = 0
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.txtPayTitle)
        Me.VistaPanel2.Controls.Add(Me.dtpPayDate)
        Me.VistaPanel2.Controls.Add(Me.txtPayMoney)
        Me.VistaPanel2.Controls.Add(Me.cboPaymentDiv)
        Me.VistaPanel2.Controls.Add(Me.txtMemo)
        Me.VistaPanel2.Controls.Add(Me.Label3)
        Me.VistaPanel2.Controls.Add(Me.Label1)
        Me.VistaPanel2.Controls.Add(Me.Label2)
        Me.VistaPanel2.Controls.Add(Me.Label4)
        Me.VistaPanel2.Controls.Add(Me.Label5)
        Me.VistaPanel2.Controls.Add(Me.Label6)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 104)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(480, 220)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 1
        '
        'txtPayTitle
        '
        Me.txtPayTitle.BackColor = System.Drawing.Color.White
        Me.txtPayTitle.fnSetEnterToTabTF = False
        Me.txtPayTitle.ForeColor = System.Drawing.Color.Black
        Me.txtPayTitle.Location = New System.Drawing.Point(104, 48)
        Me.txtPayTitle.MaxLength = 100
        Me.txtPayTitle.Name = "txtPayTitle"
        Me.txtPayTitle.SetBackColorChange = True
        Me.txtPayTitle.Size = New System.Drawing.Size(368, 21)
        Me.txtPayTitle.TabIndex = 1
        Me.txtPayTitle.TextDefault = ""
        '
        'dtpPayDate
        '
        Me.dtpPayDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpPayDate.Location = New System.Drawing.Point(104, 80)
        Me.dtpPayDate.Name = "dtpPayDate"
        Me.dtpPayDate.Size = New System.Drawing.Size(128, 21)
        Me.dtpPayDate.TabIndex = 2
        '
        'txtPayMoney
        '
        Me.txtPayMoney.BackColor = System.Drawing.Color.White
        Me.txtPayMoney.fnSetEnterToTabTF = False
        Me.txtPayMoney.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPayMoney.ForeColor = System.Drawing.Color.Black
        Me.txtPayMoney.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPayMoney.InputAutoComma = True
        Me.txtPayMoney.InputMinus = True
        Me.txtPayMoney.InputNumber = True
        Me.txtPayMoney.Location = New System.Drawing.Point(104, 112)
        Me.txtPayMoney.MaxLength = 10
        Me.txtPayMoney.Name = "txtPayMoney"
        Me.txtPayMoney.SetBackColorChange = True
        Me.txtPayMoney.Size = New System.Drawing.Size(128, 21)
        Me.txtPayMoney.TabIndex = 3
        Me.txtPayMoney.Text = "0"
        Me.txtPayMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPayMoney.TextDefault = ""
        '
        'cboPaymentDiv
        '
        Me.cboPaymentDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaymentDiv.FormattingEnabled = True
        Me.cboPaymentDiv.Location = New System.Drawing.Point(104, 144)
        Me.cboPaymentDiv.Name = "cboPaymentDiv"
        Me.cboPaymentDiv.Size = New System.Drawing.Size(128, 20)
        Me.cboPaymentDiv.TabIndex = 4
        '
        'txtMemo
        '
        Me.txtMemo.BackColor = System.Drawing.Color.White
        Me.txtMemo.fnSetEnterToTabTF = False
        Me.txtMemo.ForeColor = System.Drawing.Color.Black
        Me.txtMemo.Location = New System.Drawing.Point(104, 176)
        Me.txtMemo.MaxLength = 1000
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.SetBackColorChange = True
        Me.txtMemo.Size = New System.Drawing.Size(368, 21)
        Me.txtMemo.TabIndex = 5
        Me.txtMemo.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "수납 내역"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.Text = "수납 항목:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.Text = "수납 일자:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.Text = "금액:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.Text = "결제 방법:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.Text = "메모:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberPayModify
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(496, 368)
        Me.Controls.Add(Me.UcMemberNamePanel1)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "frmMemberPayModify"
        Me.Text = "수납 내역 수정"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.Controls.SetChildIndex(Me.UcMemberNamePanel1, 0)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UcMemberNamePanel1 As RaldeLin.ucMemberNamePanel
    Friend VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend txtPayTitle As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents dtpPayDate As System.Windows.Forms.DateTimePicker
    Friend txtPayMoney As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents cboPaymentDiv As System.Windows.Forms.ComboBox
    Friend txtMemo As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
