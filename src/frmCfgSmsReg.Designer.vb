<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCfgSmsReg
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
        Me.VistaPanel19 = New NControlLibrary3.VistaControls.NgPanel()
        Me.lblSmsDivText = New System.Windows.Forms.Label()
        Me.chkUseTF = New System.Windows.Forms.CheckBox()
        Me.rdoDirectSend = New System.Windows.Forms.RadioButton()
        Me.rdoTimeSend = New System.Windows.Forms.RadioButton()
        Me.dtpSendTime = New System.Windows.Forms.DateTimePicker()
        Me.txtMessage = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtCallBack = New NControlLibrary3.NControlPhoneValue()
        Me.cboReceiverDiv = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.VistaPanel19.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(344, 296)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(248, 296)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 296)
        '
        'VistaPanel19
        '
        Me.VistaPanel19.Controls.Add(Me.lblSmsDivText)
        Me.VistaPanel19.Controls.Add(Me.chkUseTF)
        Me.VistaPanel19.Controls.Add(Me.Label1)
        Me.VistaPanel19.Controls.Add(Me.rdoDirectSend)
        Me.VistaPanel19.Controls.Add(Me.rdoTimeSend)
        Me.VistaPanel19.Controls.Add(Me.dtpSendTime)
        Me.VistaPanel19.Controls.Add(Me.Label2)
        Me.VistaPanel19.Controls.Add(Me.txtMessage)
        Me.VistaPanel19.Controls.Add(Me.Label3)
        Me.VistaPanel19.Controls.Add(Me.txtCallBack)
        Me.VistaPanel19.Controls.Add(Me.Label4)
        Me.VistaPanel19.Controls.Add(Me.cboReceiverDiv)
        Me.VistaPanel19.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel19.Name = "VistaPanel19"
        Me.VistaPanel19.Size = New System.Drawing.Size(424, 280)
        Me.VistaPanel19.Style3D = True
        Me.VistaPanel19.StyleNo = False
        Me.VistaPanel19.StyleNoOutLine = False
        Me.VistaPanel19.StyleToolBar = False
        Me.VistaPanel19.TabIndex = 4
        '
        'lblSmsDivText
        '
        Me.lblSmsDivText.BackColor = System.Drawing.Color.Transparent
        Me.lblSmsDivText.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSmsDivText.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblSmsDivText.Location = New System.Drawing.Point(16, 16)
        Me.lblSmsDivText.Name = "lblSmsDivText"
        Me.lblSmsDivText.Size = New System.Drawing.Size(280, 23)
        Me.lblSmsDivText.TabIndex = 0
        Me.lblSmsDivText.Text = "자동 SMS"
        Me.lblSmsDivText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUseTF
        '
        Me.chkUseTF.BackColor = System.Drawing.Color.Transparent
        Me.chkUseTF.Location = New System.Drawing.Point(320, 16)
        Me.chkUseTF.Name = "chkUseTF"
        Me.chkUseTF.Size = New System.Drawing.Size(88, 23)
        Me.chkUseTF.TabIndex = 1
        Me.chkUseTF.Text = "사용"
        Me.chkUseTF.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "발송시간:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoDirectSend
        '
        Me.rdoDirectSend.BackColor = System.Drawing.Color.Transparent
        Me.rdoDirectSend.Checked = True
        Me.rdoDirectSend.Location = New System.Drawing.Point(96, 48)
        Me.rdoDirectSend.Name = "rdoDirectSend"
        Me.rdoDirectSend.Size = New System.Drawing.Size(88, 23)
        Me.rdoDirectSend.TabIndex = 3
        Me.rdoDirectSend.TabStop = True
        Me.rdoDirectSend.Text = "즉시발송"
        Me.rdoDirectSend.UseVisualStyleBackColor = False
        '
        'rdoTimeSend
        '
        Me.rdoTimeSend.BackColor = System.Drawing.Color.Transparent
        Me.rdoTimeSend.Location = New System.Drawing.Point(192, 48)
        Me.rdoTimeSend.Name = "rdoTimeSend"
        Me.rdoTimeSend.Size = New System.Drawing.Size(88, 23)
        Me.rdoTimeSend.TabIndex = 4
        Me.rdoTimeSend.Text = "예약발송"
        Me.rdoTimeSend.UseVisualStyleBackColor = False
        '
        'dtpSendTime
        '
        Me.dtpSendTime.CustomFormat = "HH:mm"
        Me.dtpSendTime.Enabled = False
        Me.dtpSendTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSendTime.Location = New System.Drawing.Point(288, 48)
        Me.dtpSendTime.Name = "dtpSendTime"
        Me.dtpSendTime.ShowUpDown = True
        Me.dtpSendTime.Size = New System.Drawing.Size(120, 21)
        Me.dtpSendTime.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "메세지:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMessage
        '
        Me.txtMessage.fnSetEnterToTabTF = False
        Me.txtMessage.ForeColor = System.Drawing.Color.Black
        Me.txtMessage.InputRequire = True
        Me.txtMessage.Location = New System.Drawing.Point(96, 80)
        Me.txtMessage.MaxLength = 2000
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(312, 112)
        Me.txtMessage.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 200)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "회신번호:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCallBack
        '
        Me.txtCallBack.BackColor = System.Drawing.Color.Transparent
        Me.txtCallBack.fnNumberType = NControlLibrary3.NControlPhoneValue.InputType.Phone
        Me.txtCallBack.fnReadOnly = False
        Me.txtCallBack.fnSetEnterToTabTF = False
        Me.txtCallBack.fnSetLocalCodeDirectTF = False
        Me.txtCallBack.Location = New System.Drawing.Point(96, 200)
        Me.txtCallBack.Name = "txtCallBack"
        Me.txtCallBack.NumberType = NControlLibrary3.NControlPhoneValue.InputType.Phone
        Me.txtCallBack.Size = New System.Drawing.Size(232, 23)
        Me.txtCallBack.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 232)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "받는사람:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboReceiverDiv
        '
        Me.cboReceiverDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReceiverDiv.FormattingEnabled = True
        Me.cboReceiverDiv.Location = New System.Drawing.Point(96, 232)
        Me.cboReceiverDiv.Name = "cboReceiverDiv"
        Me.cboReceiverDiv.Size = New System.Drawing.Size(160, 20)
        Me.cboReceiverDiv.TabIndex = 11
        '
        'frmCfgSmsReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(440, 328)
        Me.Controls.Add(Me.VistaPanel19)
        Me.Name = "frmCfgSmsReg"
        Me.Text = "자동 SMS 설정"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel19, 0)
        Me.VistaPanel19.ResumeLayout(False)
        Me.VistaPanel19.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend VistaPanel19 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents lblSmsDivText As System.Windows.Forms.Label
    Friend WithEvents chkUseTF As System.Windows.Forms.CheckBox
    Friend WithEvents rdoDirectSend As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTimeSend As System.Windows.Forms.RadioButton
    Friend WithEvents dtpSendTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtMessage As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtCallBack As NControlLibrary3.NControlPhoneValue
    Friend WithEvents cboReceiverDiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
