<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberCounselReg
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
        Me.UcMemberNamePanel1 = New RaldeLin.ucMemberNamePanel()
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel()
        Me.txtMemo = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtTitle = New NControlLibrary3.VistaControls.VistaBox()
        Me.dtpRegDate = New System.Windows.Forms.DateTimePicker()
        Me.cboCounselDiv = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.VistaPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(424, 384)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(328, 384)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 384)
        '
        'UcMemberNamePanel1
        '
        Me.UcMemberNamePanel1.Location = New System.Drawing.Point(8, 8)
        Me.UcMemberNamePanel1.Name = "UcMemberNamePanel1"
        Me.UcMemberNamePanel1.SetLeftStep = -2
        Me.UcMemberNamePanel1.SetMemberCode = "0"
        Me.UcMemberNamePanel1.Size = New System.Drawing.Size(504, 88)
        Me.UcMemberNamePanel1.TabIndex = 0
        Me.UcMemberNamePanel1.TabStop = False
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.txtMemo)
        Me.VistaPanel2.Controls.Add(Me.txtTitle)
        Me.VistaPanel2.Controls.Add(Me.dtpRegDate)
        Me.VistaPanel2.Controls.Add(Me.cboCounselDiv)
        Me.VistaPanel2.Controls.Add(Me.Label9)
        Me.VistaPanel2.Controls.Add(Me.Label6)
        Me.VistaPanel2.Controls.Add(Me.Label4)
        Me.VistaPanel2.Controls.Add(Me.Label7)
        Me.VistaPanel2.Controls.Add(Me.Label3)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 104)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(504, 272)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 1
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.InputAutoComma = False
        Me.txtMemo.InputDecimalPoint = False
        Me.txtMemo.InputMinus = False
        Me.txtMemo.InputNumber = False
        Me.txtMemo.InputPlus = False
        Me.txtMemo.InputRequire = False
        Me.txtMemo.Location = New System.Drawing.Point(112, 112)
        Me.txtMemo.MaxLength = 1000
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.SetBackColorChange = True
        Me.txtMemo.Size = New System.Drawing.Size(376, 144)
        Me.txtMemo.TabIndex = 8
        '
        'txtTitle
        '
        Me.txtTitle.AcceptsReturn = True
        Me.txtTitle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtTitle.InputAutoComma = False
        Me.txtTitle.InputDecimalPoint = False
        Me.txtTitle.InputMinus = False
        Me.txtTitle.InputNumber = False
        Me.txtTitle.InputPlus = False
        Me.txtTitle.InputRequire = False
        Me.txtTitle.Location = New System.Drawing.Point(112, 81)
        Me.txtTitle.MaxLength = 100
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTitle.SetBackColorChange = True
        Me.txtTitle.Size = New System.Drawing.Size(376, 21)
        Me.txtTitle.TabIndex = 6
        '
        'dtpRegDate
        '
        Me.dtpRegDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpRegDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRegDate.Location = New System.Drawing.Point(112, 49)
        Me.dtpRegDate.Name = "dtpRegDate"
        Me.dtpRegDate.Size = New System.Drawing.Size(128, 21)
        Me.dtpRegDate.TabIndex = 2
        '
        'cboCounselDiv
        '
        Me.cboCounselDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCounselDiv.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboCounselDiv.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboCounselDiv.FormattingEnabled = True
        Me.cboCounselDiv.Location = New System.Drawing.Point(352, 49)
        Me.cboCounselDiv.Name = "cboCounselDiv"
        Me.cboCounselDiv.Size = New System.Drawing.Size(136, 21)
        Me.cboCounselDiv.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(16, 112)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 23)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "상담내용:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "제목:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "등록일:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(264, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 23)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "구분:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label3.Text = "상담정보"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberCounselReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(520, 416)
        Me.Controls.Add(Me.UcMemberNamePanel1)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "frmMemberCounselReg"
        Me.Text = "상담 입력/수정"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.Controls.SetChildIndex(Me.UcMemberNamePanel1, 0)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UcMemberNamePanel1 As RaldeLin.ucMemberNamePanel
    Friend VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend txtMemo As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend txtTitle As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents dtpRegDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboCounselDiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
