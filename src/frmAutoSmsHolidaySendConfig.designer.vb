<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutoSmsHolidaySendConfig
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

    Friend WithEvents VistaPanel19 As NControlLibrary3.VistaControls.NgPanel
    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.VistaPanel19 = New NControlLibrary3.VistaControls.NgPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkSendHolidayTF = New System.Windows.Forms.CheckBox()
        Me.chkSendSunTF = New System.Windows.Forms.CheckBox()
        Me.chkSendSatTF = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VistaPanel19.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(400, 168)
        Me.btnCancel.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(304, 168)
        '
        'VistaPanel19
        '
        Me.VistaPanel19.Controls.Add(Me.Label4)
        Me.VistaPanel19.Controls.Add(Me.Label3)
        Me.VistaPanel19.Controls.Add(Me.Label1)
        Me.VistaPanel19.Controls.Add(Me.chkSendHolidayTF)
        Me.VistaPanel19.Controls.Add(Me.chkSendSunTF)
        Me.VistaPanel19.Controls.Add(Me.chkSendSatTF)
        Me.VistaPanel19.Controls.Add(Me.Label2)
        Me.VistaPanel19.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel19.Name = "VistaPanel19"
        Me.VistaPanel19.Size = New System.Drawing.Size(480, 152)
        Me.VistaPanel19.Style3D = True
        Me.VistaPanel19.StyleNo = False
        Me.VistaPanel19.StyleNoOutLine = False
        Me.VistaPanel19.StyleToolBar = False
        Me.VistaPanel19.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(16, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "휴무 전송 설정"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(16, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(440, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "*특별한 경우 SMS 예약 현황에서 수동으로 전송을 할 수 있습니다."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(448, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "납부일 알림 메시지, 생일 알림등의 해당 일자에 자동으로 전송되는 SMS 항목의 주말, 공휴" & _
            "일 전송 여부를 지정합니다."
        '
        'chkSendHolidayTF
        '
        Me.chkSendHolidayTF.BackColor = System.Drawing.Color.Transparent
        Me.chkSendHolidayTF.Location = New System.Drawing.Point(352, 88)
        Me.chkSendHolidayTF.Name = "chkSendHolidayTF"
        Me.chkSendHolidayTF.Size = New System.Drawing.Size(104, 24)
        Me.chkSendHolidayTF.TabIndex = 4
        Me.chkSendHolidayTF.Text = "공휴일"
        Me.chkSendHolidayTF.UseVisualStyleBackColor = False
        '
        'chkSendSunTF
        '
        Me.chkSendSunTF.BackColor = System.Drawing.Color.Transparent
        Me.chkSendSunTF.Location = New System.Drawing.Point(240, 88)
        Me.chkSendSunTF.Name = "chkSendSunTF"
        Me.chkSendSunTF.Size = New System.Drawing.Size(104, 24)
        Me.chkSendSunTF.TabIndex = 3
        Me.chkSendSunTF.Text = "일요일"
        Me.chkSendSunTF.UseVisualStyleBackColor = False
        '
        'chkSendSatTF
        '
        Me.chkSendSatTF.BackColor = System.Drawing.Color.Transparent
        Me.chkSendSatTF.Location = New System.Drawing.Point(128, 88)
        Me.chkSendSatTF.Name = "chkSendSatTF"
        Me.chkSendSatTF.Size = New System.Drawing.Size(104, 24)
        Me.chkSendSatTF.TabIndex = 2
        Me.chkSendSatTF.Text = "토요일"
        Me.chkSendSatTF.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "전송 여부:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAutoSmsHolidaySendConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(496, 200)
        Me.Controls.Add(Me.VistaPanel19)
        Me.Name = "frmAutoSmsHolidaySendConfig"
        Me.Text = "휴무 전송 설정"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel19, 0)
        Me.VistaPanel19.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkSendHolidayTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkSendSunTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkSendSatTF As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label


End Class
