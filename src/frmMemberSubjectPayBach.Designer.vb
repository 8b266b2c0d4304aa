<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberSubjectPayBach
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
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel
        Me.rdoPayday = New System.Windows.Forms.RadioButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.cboMonthlyDay = New System.Windows.Forms.ComboBox
        Me.cboMonth = New System.Windows.Forms.ComboBox
        Me.rdoMonth = New System.Windows.Forms.RadioButton
        Me.rdoDate = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtpPayDateNew = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.VistaPanel7 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblMember = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.VistaPanel2.SuspendLayout()
        Me.VistaPanel7.SuspendLayout()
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
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.rdoPayday)
        Me.VistaPanel2.Controls.Add(Me.Label12)
        Me.VistaPanel2.Controls.Add(Me.cboMonthlyDay)
        Me.VistaPanel2.Controls.Add(Me.cboMonth)
        Me.VistaPanel2.Controls.Add(Me.rdoMonth)
        Me.VistaPanel2.Controls.Add(Me.rdoDate)
        Me.VistaPanel2.Controls.Add(Me.Label1)
        Me.VistaPanel2.Controls.Add(Me.Label4)
        Me.VistaPanel2.Controls.Add(Me.dtpPayDateNew)
        Me.VistaPanel2.Controls.Add(Me.Label3)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 104)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(480, 224)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 1
        '
        'rdoPayday
        '
        Me.rdoPayday.BackColor = System.Drawing.Color.Transparent
        Me.rdoPayday.Location = New System.Drawing.Point(16, 160)
        Me.rdoPayday.Name = "rdoPayday"
        Me.rdoPayday.Size = New System.Drawing.Size(96, 24)
        Me.rdoPayday.TabIndex = 7
        Me.rdoPayday.Text = "매월지정일"
        Me.rdoPayday.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label12.Location = New System.Drawing.Point(32, 184)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(432, 23)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "*매달 지정일에 문자가 발송됩니다."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMonthlyDay
        '
        Me.cboMonthlyDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonthlyDay.Enabled = False
        Me.cboMonthlyDay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboMonthlyDay.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboMonthlyDay.FormattingEnabled = True
        Me.cboMonthlyDay.Location = New System.Drawing.Point(128, 160)
        Me.cboMonthlyDay.Name = "cboMonthlyDay"
        Me.cboMonthlyDay.Size = New System.Drawing.Size(128, 21)
        Me.cboMonthlyDay.TabIndex = 8
        '
        'cboMonth
        '
        Me.cboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboMonth.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboMonth.FormattingEnabled = True
        Me.cboMonth.Location = New System.Drawing.Point(128, 48)
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.Size = New System.Drawing.Size(128, 21)
        Me.cboMonth.TabIndex = 2
        '
        'rdoMonth
        '
        Me.rdoMonth.BackColor = System.Drawing.Color.Transparent
        Me.rdoMonth.Checked = True
        Me.rdoMonth.Location = New System.Drawing.Point(16, 48)
        Me.rdoMonth.Name = "rdoMonth"
        Me.rdoMonth.Size = New System.Drawing.Size(104, 24)
        Me.rdoMonth.TabIndex = 1
        Me.rdoMonth.TabStop = True
        Me.rdoMonth.Text = "각각 연장"
        Me.rdoMonth.UseVisualStyleBackColor = False
        '
        'rdoDate
        '
        Me.rdoDate.BackColor = System.Drawing.Color.Transparent
        Me.rdoDate.Location = New System.Drawing.Point(16, 104)
        Me.rdoDate.Name = "rdoDate"
        Me.rdoDate.Size = New System.Drawing.Size(104, 24)
        Me.rdoDate.TabIndex = 4
        Me.rdoDate.Text = "특정일로 연장"
        Me.rdoDate.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(32, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(432, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "*선택(체크)된 수업의 다음 납부일을 선택한 만큼 연장합니다."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(32, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(432, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "*선택(체크)된 수업의 다음 납부일을 선택한 날짜로 변경하니다."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpPayDateNew
        '
        Me.dtpPayDateNew.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpPayDateNew.Enabled = False
        Me.dtpPayDateNew.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPayDateNew.Location = New System.Drawing.Point(128, 104)
        Me.dtpPayDateNew.Name = "dtpPayDateNew"
        Me.dtpPayDateNew.Size = New System.Drawing.Size(128, 21)
        Me.dtpPayDateNew.TabIndex = 5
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
        Me.Label3.Text = "연장 정보"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel7
        '
        Me.VistaPanel7.Controls.Add(Me.Label11)
        Me.VistaPanel7.Controls.Add(Me.lblMember)
        Me.VistaPanel7.Controls.Add(Me.Label2)
        Me.VistaPanel7.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel7.Name = "VistaPanel7"
        Me.VistaPanel7.Size = New System.Drawing.Size(480, 88)
        Me.VistaPanel7.Style3D = True
        Me.VistaPanel7.StyleNo = False
        Me.VistaPanel7.StyleNoOutLine = False
        Me.VistaPanel7.StyleToolBar = False
        Me.VistaPanel7.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(16, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "선택정보"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMember
        '
        Me.lblMember.BackColor = System.Drawing.Color.Transparent
        Me.lblMember.Location = New System.Drawing.Point(120, 48)
        Me.lblMember.Name = "lblMember"
        Me.lblMember.Size = New System.Drawing.Size(344, 23)
        Me.lblMember.TabIndex = 2
        Me.lblMember.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "선택:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberSubjectPayBach
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(496, 368)
        Me.Controls.Add(Me.VistaPanel7)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "frmMemberSubjectPayBach"
        Me.Text = "일괄 기간연장"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel7, 0)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpPayDateNew As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rdoMonth As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDate As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboMonth As System.Windows.Forms.ComboBox
    Friend VistaPanel7 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblMember As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdoPayday As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboMonthlyDay As System.Windows.Forms.ComboBox
End Class
