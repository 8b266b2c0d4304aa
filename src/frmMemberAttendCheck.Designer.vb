<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberAttendCheck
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.VistaPanel7 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblTarget = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpAttendDate = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboAttendDiv = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboSubject = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtMemo = New NControlLibrary3.VistaControls.VistaBox
        Me.chkSendSms = New System.Windows.Forms.CheckBox
        Me.chkPoint = New System.Windows.Forms.CheckBox
        Me.VistaPanel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(312, 248)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(216, 248)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 248)
        '
        'VistaPanel7
        '
        Me.VistaPanel7.Controls.Add(Me.Label11)
        Me.VistaPanel7.Controls.Add(Me.lblTarget)
        Me.VistaPanel7.Controls.Add(Me.Label1)
        Me.VistaPanel7.Controls.Add(Me.dtpAttendDate)
        Me.VistaPanel7.Controls.Add(Me.Label2)
        Me.VistaPanel7.Controls.Add(Me.cboAttendDiv)
        Me.VistaPanel7.Controls.Add(Me.Label3)
        Me.VistaPanel7.Controls.Add(Me.cboSubject)
        Me.VistaPanel7.Controls.Add(Me.Label4)
        Me.VistaPanel7.Controls.Add(Me.txtMemo)
        Me.VistaPanel7.Controls.Add(Me.chkSendSms)
        Me.VistaPanel7.Controls.Add(Me.chkPoint)
        Me.VistaPanel7.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel7.Name = "VistaPanel7"
        Me.VistaPanel7.Size = New System.Drawing.Size(392, 232)
        Me.VistaPanel7.Style3D = True
        Me.VistaPanel7.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(16, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 23)
        Me.Label11.Text = "출석 학생"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTarget
        '
        Me.lblTarget.BackColor = System.Drawing.Color.Transparent
        Me.lblTarget.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTarget.Location = New System.Drawing.Point(112, 16)
        Me.lblTarget.Name = "lblTarget"
        Me.lblTarget.Size = New System.Drawing.Size(264, 23)
        Me.lblTarget.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.Text = "출석 시간:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpAttendDate
        '
        Me.dtpAttendDate.CustomFormat = "yyyy-MM-dd HH:mm"
        Me.dtpAttendDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAttendDate.Location = New System.Drawing.Point(112, 48)
        Me.dtpAttendDate.Name = "dtpAttendDate"
        Me.dtpAttendDate.Size = New System.Drawing.Size(160, 21)
        Me.dtpAttendDate.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.Text = "출석 구분:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboAttendDiv
        '
        Me.cboAttendDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAttendDiv.Location = New System.Drawing.Point(112, 80)
        Me.cboAttendDiv.Name = "cboAttendDiv"
        Me.cboAttendDiv.Size = New System.Drawing.Size(160, 20)
        Me.cboAttendDiv.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.Text = "수업:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSubject
        '
        Me.cboSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject.Location = New System.Drawing.Point(112, 112)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.Size = New System.Drawing.Size(264, 20)
        Me.cboSubject.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.Text = "메모:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemo
        '
        Me.txtMemo.Location = New System.Drawing.Point(112, 144)
        Me.txtMemo.MaxLength = 1000
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.SetBackColorChange = True
        Me.txtMemo.Size = New System.Drawing.Size(264, 21)
        Me.txtMemo.TabIndex = 4
        Me.txtMemo.TextDefault = ""
        '
        'chkSendSms
        '
        Me.chkSendSms.BackColor = System.Drawing.Color.Transparent
        Me.chkSendSms.Location = New System.Drawing.Point(112, 176)
        Me.chkSendSms.Name = "chkSendSms"
        Me.chkSendSms.Size = New System.Drawing.Size(120, 24)
        Me.chkSendSms.TabIndex = 5
        Me.chkSendSms.Text = "SMS 자동 전송"
        '
        'chkPoint
        '
        Me.chkPoint.BackColor = System.Drawing.Color.Transparent
        Me.chkPoint.Checked = True
        Me.chkPoint.Location = New System.Drawing.Point(240, 176)
        Me.chkPoint.Name = "chkPoint"
        Me.chkPoint.Size = New System.Drawing.Size(120, 24)
        Me.chkPoint.TabIndex = 6
        Me.chkPoint.Text = "상벌점 적용"
        '
        'frmMemberAttendCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(408, 280)
        Me.Controls.Add(Me.VistaPanel7)
        Me.Name = "frmMemberAttendCheck"
        Me.Text = "학생 출석 체크"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel7, 0)
        Me.VistaPanel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel7 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend lblTarget As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend dtpAttendDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend cboAttendDiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend cboSubject As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend txtMemo As NControlLibrary3.VistaControls.VistaBox
    Friend chkSendSms As System.Windows.Forms.CheckBox
    Friend chkPoint As System.Windows.Forms.CheckBox
End Class
