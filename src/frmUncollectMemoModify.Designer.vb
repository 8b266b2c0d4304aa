<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUncollectMemoModify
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
        Me.MemberNamePanel = New RaldeLin.ucMemberNamePanel
        Me.VistaPanel3 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.chkPayPlan = New System.Windows.Forms.CheckBox
        Me.txtMemo = New NControlLibrary3.VistaControls.VistaBox
        Me.dtpPayPlanDate = New System.Windows.Forms.DateTimePicker
        Me.VistaPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(400, 312)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(304, 312)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 312)
        '
        'MemberNamePanel
        '
        Me.MemberNamePanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MemberNamePanel.Location = New System.Drawing.Point(8, 8)
        Me.MemberNamePanel.Name = "MemberNamePanel"
        Me.MemberNamePanel.SetEtcCount = 0
        Me.MemberNamePanel.SetLeftStep = -2
        Me.MemberNamePanel.SetMemberCode = "0"
        Me.MemberNamePanel.Size = New System.Drawing.Size(480, 88)
        Me.MemberNamePanel.TabIndex = 0
        '
        'VistaPanel3
        '
        Me.VistaPanel3.Controls.Add(Me.Label4)
        Me.VistaPanel3.Controls.Add(Me.Label3)
        Me.VistaPanel3.Controls.Add(Me.Label6)
        Me.VistaPanel3.Controls.Add(Me.Label7)
        Me.VistaPanel3.Controls.Add(Me.chkPayPlan)
        Me.VistaPanel3.Controls.Add(Me.txtMemo)
        Me.VistaPanel3.Controls.Add(Me.dtpPayPlanDate)
        Me.VistaPanel3.Location = New System.Drawing.Point(8, 104)
        Me.VistaPanel3.Name = "VistaPanel3"
        Me.VistaPanel3.Size = New System.Drawing.Size(480, 200)
        Me.VistaPanel3.Style3D = True
        Me.VistaPanel3.StyleNo = False
        Me.VistaPanel3.StyleNoOutLine = False
        Me.VistaPanel3.StyleToolBar = False
        Me.VistaPanel3.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(128, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(336, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "*납부를 하기로 약속한 날짜를 지정합니다."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(448, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "미납에 대한 메모를 기록할 수 있습니다."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "납부 예정일:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(16, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 23)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "미납 메모:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkPayPlan
        '
        Me.chkPayPlan.BackColor = System.Drawing.Color.Transparent
        Me.chkPayPlan.Location = New System.Drawing.Point(264, 47)
        Me.chkPayPlan.Name = "chkPayPlan"
        Me.chkPayPlan.Size = New System.Drawing.Size(128, 24)
        Me.chkPayPlan.TabIndex = 3
        Me.chkPayPlan.Text = "예정일 없음"
        Me.chkPayPlan.UseVisualStyleBackColor = False
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.BackColor = System.Drawing.SystemColors.Window
        Me.txtMemo.fnSetEnterToTabTF = False
        Me.txtMemo.ForeColor = System.Drawing.Color.Black
        Me.txtMemo.InputAutoComma = False
        Me.txtMemo.InputDecimalPoint = False
        Me.txtMemo.InputMinus = False
        Me.txtMemo.InputNumber = False
        Me.txtMemo.InputPlus = False
        Me.txtMemo.InputRequire = False
        Me.txtMemo.Location = New System.Drawing.Point(128, 104)
        Me.txtMemo.MaxLength = 1000
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.SetBackColorChange = True
        Me.txtMemo.Size = New System.Drawing.Size(336, 80)
        Me.txtMemo.TabIndex = 6
        Me.txtMemo.TextDefault = ""
        '
        'dtpPayPlanDate
        '
        Me.dtpPayPlanDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpPayPlanDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPayPlanDate.Location = New System.Drawing.Point(128, 49)
        Me.dtpPayPlanDate.Name = "dtpPayPlanDate"
        Me.dtpPayPlanDate.Size = New System.Drawing.Size(128, 21)
        Me.dtpPayPlanDate.TabIndex = 2
        '
        'frmUncollectMemoModify
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(496, 344)
        Me.Controls.Add(Me.VistaPanel3)
        Me.Controls.Add(Me.MemberNamePanel)
        Me.Name = "frmUncollectMemoModify"
        Me.Text = "미납 메모"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.MemberNamePanel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel3, 0)
        Me.VistaPanel3.ResumeLayout(False)
        Me.VistaPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MemberNamePanel As ucMemberNamePanel
    Friend VistaPanel3 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkPayPlan As System.Windows.Forms.CheckBox
    Friend txtMemo As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents dtpPayPlanDate As System.Windows.Forms.DateTimePicker
End Class
