<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberSubjectPay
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
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboMonthlyDay = New System.Windows.Forms.ComboBox()
        Me.rdoPaydate = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rdoPayday = New System.Windows.Forms.RadioButton()
        Me.txtSubject = New System.Windows.Forms.Label()
        Me.txtPayDate = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpPayDateNew = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.VistaPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(400, 320)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(304, 320)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 320)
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
        Me.VistaPanel2.Controls.Add(Me.Label4)
        Me.VistaPanel2.Controls.Add(Me.Label12)
        Me.VistaPanel2.Controls.Add(Me.cboMonthlyDay)
        Me.VistaPanel2.Controls.Add(Me.rdoPaydate)
        Me.VistaPanel2.Controls.Add(Me.Label5)
        Me.VistaPanel2.Controls.Add(Me.rdoPayday)
        Me.VistaPanel2.Controls.Add(Me.txtSubject)
        Me.VistaPanel2.Controls.Add(Me.txtPayDate)
        Me.VistaPanel2.Controls.Add(Me.Label2)
        Me.VistaPanel2.Controls.Add(Me.dtpPayDateNew)
        Me.VistaPanel2.Controls.Add(Me.Label1)
        Me.VistaPanel2.Controls.Add(Me.Label3)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 104)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(480, 208)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label12.Location = New System.Drawing.Point(248, 160)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(224, 23)
        Me.Label12.TabIndex = 11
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
        Me.cboMonthlyDay.Location = New System.Drawing.Point(112, 161)
        Me.cboMonthlyDay.Name = "cboMonthlyDay"
        Me.cboMonthlyDay.Size = New System.Drawing.Size(128, 21)
        Me.cboMonthlyDay.TabIndex = 10
        '
        'rdoPaydate
        '
        Me.rdoPaydate.BackColor = System.Drawing.Color.Transparent
        Me.rdoPaydate.Checked = True
        Me.rdoPaydate.Location = New System.Drawing.Point(8, 112)
        Me.rdoPaydate.Name = "rdoPaydate"
        Me.rdoPaydate.Size = New System.Drawing.Size(96, 24)
        Me.rdoPaydate.TabIndex = 5
        Me.rdoPaydate.TabStop = True
        Me.rdoPaydate.Text = "다음납부일"
        Me.ToolTip1.SetToolTip(Me.rdoPaydate, "매달 납부일을 연장해 주어야 다음SMS가 발송되게 됩니다.")
        Me.rdoPaydate.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.Location = New System.Drawing.Point(248, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(224, 23)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "*해당납부일에 SMS가 한번 발송되니다."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoPayday
        '
        Me.rdoPayday.BackColor = System.Drawing.Color.Transparent
        Me.rdoPayday.Location = New System.Drawing.Point(8, 159)
        Me.rdoPayday.Name = "rdoPayday"
        Me.rdoPayday.Size = New System.Drawing.Size(96, 24)
        Me.rdoPayday.TabIndex = 9
        Me.rdoPayday.Text = "매월지정일"
        Me.rdoPayday.UseVisualStyleBackColor = False
        '
        'txtSubject
        '
        Me.txtSubject.BackColor = System.Drawing.Color.Transparent
        Me.txtSubject.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSubject.ForeColor = System.Drawing.Color.Blue
        Me.txtSubject.Location = New System.Drawing.Point(112, 48)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(352, 23)
        Me.txtSubject.TabIndex = 2
        Me.txtSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayDate
        '
        Me.txtPayDate.BackColor = System.Drawing.Color.Transparent
        Me.txtPayDate.Location = New System.Drawing.Point(112, 80)
        Me.txtPayDate.Name = "txtPayDate"
        Me.txtPayDate.Size = New System.Drawing.Size(256, 23)
        Me.txtPayDate.TabIndex = 4
        Me.txtPayDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(112, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(352, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "*다음 납부일자를 저장해 주세요."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "수강 기간:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpPayDateNew
        '
        Me.dtpPayDateNew.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpPayDateNew.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPayDateNew.Location = New System.Drawing.Point(112, 112)
        Me.dtpPayDateNew.Name = "dtpPayDateNew"
        Me.dtpPayDateNew.Size = New System.Drawing.Size(128, 21)
        Me.dtpPayDateNew.TabIndex = 6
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
        'frmMemberSubjectPay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(496, 352)
        Me.Controls.Add(Me.UcMemberNamePanel1)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "frmMemberSubjectPay"
        Me.Text = "기간연장"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.Controls.SetChildIndex(Me.UcMemberNamePanel1, 0)
        Me.VistaPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UcMemberNamePanel1 As ucMemberNamePanel
    Friend VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpPayDateNew As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPayDate As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboMonthlyDay As System.Windows.Forms.ComboBox
    Friend WithEvents rdoPaydate As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rdoPayday As System.Windows.Forms.RadioButton
End Class
