Imports NControlLibrary3
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberPointReg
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
        Me.UcMemberNamePanel1 = New RaldeLin.ucMemberNamePanel
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel
        Me.rdoPlus = New System.Windows.Forms.RadioButton
        Me.rdoMinus = New System.Windows.Forms.RadioButton
        Me.txtPoint = New NControlLibrary3.VistaControls.VistaBox
        Me.txtMemo = New NControlLibrary3.VistaControls.VistaBox
        Me.dtpRegDate = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.VistaPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(360, 264)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(264, 264)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 264)
        '
        'UcMemberNamePanel1
        '
        Me.UcMemberNamePanel1.Location = New System.Drawing.Point(8, 8)
        Me.UcMemberNamePanel1.Name = "UcMemberNamePanel1"
        Me.UcMemberNamePanel1.SetLeftStep = -2
        Me.UcMemberNamePanel1.SetMemberCode = "0"
        Me.UcMemberNamePanel1.Size = New System.Drawing.Size(440, 88)
        Me.UcMemberNamePanel1.TabIndex = 0
        Me.UcMemberNamePanel1.TabStop = False
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.rdoPlus)
        Me.VistaPanel2.Controls.Add(Me.rdoMinus)
        Me.VistaPanel2.Controls.Add(Me.txtPoint)
        Me.VistaPanel2.Controls.Add(Me.txtMemo)
        Me.VistaPanel2.Controls.Add(Me.dtpRegDate)
        Me.VistaPanel2.Controls.Add(Me.Label1)
        Me.VistaPanel2.Controls.Add(Me.Label6)
        Me.VistaPanel2.Controls.Add(Me.Label4)
        Me.VistaPanel2.Controls.Add(Me.Label3)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 104)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(440, 152)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 1
        '
        'rdoPlus
        '
        Me.rdoPlus.AutoSize = True
        Me.rdoPlus.BackColor = System.Drawing.Color.Transparent
        Me.rdoPlus.Checked = True
        Me.rdoPlus.ForeColor = System.Drawing.Color.Red
        Me.rdoPlus.Location = New System.Drawing.Point(256, 83)
        Me.rdoPlus.Name = "rdoPlus"
        Me.rdoPlus.Size = New System.Drawing.Size(47, 16)
        Me.rdoPlus.TabIndex = 2
        Me.rdoPlus.TabStop = True
        Me.rdoPlus.Text = "적립"
        Me.rdoPlus.UseVisualStyleBackColor = False
        '
        'rdoMinus
        '
        Me.rdoMinus.AutoSize = True
        Me.rdoMinus.BackColor = System.Drawing.Color.Transparent
        Me.rdoMinus.ForeColor = System.Drawing.Color.Blue
        Me.rdoMinus.Location = New System.Drawing.Point(320, 83)
        Me.rdoMinus.Name = "rdoMinus"
        Me.rdoMinus.Size = New System.Drawing.Size(47, 16)
        Me.rdoMinus.TabIndex = 3
        Me.rdoMinus.Text = "차감"
        Me.rdoMinus.UseVisualStyleBackColor = False
        '
        'txtPoint
        '
        Me.txtPoint.AcceptsReturn = True
        Me.txtPoint.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPoint.InputAutoComma = True
        Me.txtPoint.InputDecimalPoint = False
        Me.txtPoint.InputMinus = True
        Me.txtPoint.InputNumber = True
        Me.txtPoint.InputPlus = False
        Me.txtPoint.InputRequire = False
        Me.txtPoint.Location = New System.Drawing.Point(112, 81)
        Me.txtPoint.MaxLength = 10
        Me.txtPoint.Name = "txtPoint"
        Me.txtPoint.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPoint.SetBackColorChange = True
        Me.txtPoint.Size = New System.Drawing.Size(128, 21)
        Me.txtPoint.TabIndex = 1
        Me.txtPoint.Text = "0"
        Me.txtPoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtMemo.InputAutoComma = False
        Me.txtMemo.InputDecimalPoint = False
        Me.txtMemo.InputMinus = False
        Me.txtMemo.InputNumber = False
        Me.txtMemo.InputPlus = False
        Me.txtMemo.InputRequire = False
        Me.txtMemo.Location = New System.Drawing.Point(112, 113)
        Me.txtMemo.MaxLength = 100
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.SetBackColorChange = True
        Me.txtMemo.Size = New System.Drawing.Size(312, 21)
        Me.txtMemo.TabIndex = 5
        '
        'dtpRegDate
        '
        Me.dtpRegDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpRegDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRegDate.Location = New System.Drawing.Point(112, 49)
        Me.dtpRegDate.Name = "dtpRegDate"
        Me.dtpRegDate.Size = New System.Drawing.Size(128, 21)
        Me.dtpRegDate.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "포인트:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "내역:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "등록일:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "포인트정보"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberPointReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(456, 296)
        Me.Controls.Add(Me.UcMemberNamePanel1)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "frmMemberPointReg"
        Me.Text = "포인트 적립/차감"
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
    Friend WithEvents VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents txtMemo As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents dtpRegDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPoint As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents rdoPlus As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMinus As System.Windows.Forms.RadioButton
End Class
