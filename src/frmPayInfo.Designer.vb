<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPayInfo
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
        Me.VistaPanel19 = New NControlLibrary3.VistaControls.NgPanel
        Me.btnSMSAdd = New NControlLibrary3.VistaControls.VistaButton
        Me.btnBillingAdd = New NControlLibrary3.VistaControls.VistaButton
        Me.txtBillingDate = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPriceLms = New System.Windows.Forms.Label
        Me.txtPriceSms = New System.Windows.Forms.Label
        Me.txtRemindSMS = New System.Windows.Forms.Label
        Me.txtBillingDay = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPriceMms = New System.Windows.Forms.Label
        Me.VistaPanel19.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(104, 336)
        Me.btnCancel.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(496, 336)
        '
        'VistaPanel19
        '
        Me.VistaPanel19.Controls.Add(Me.btnSMSAdd)
        Me.VistaPanel19.Controls.Add(Me.btnBillingAdd)
        Me.VistaPanel19.Controls.Add(Me.txtBillingDate)
        Me.VistaPanel19.Controls.Add(Me.Label8)
        Me.VistaPanel19.Controls.Add(Me.Label11)
        Me.VistaPanel19.Controls.Add(Me.Label2)
        Me.VistaPanel19.Controls.Add(Me.Label4)
        Me.VistaPanel19.Controls.Add(Me.Label10)
        Me.VistaPanel19.Controls.Add(Me.Label6)
        Me.VistaPanel19.Controls.Add(Me.txtPriceMms)
        Me.VistaPanel19.Controls.Add(Me.txtPriceLms)
        Me.VistaPanel19.Controls.Add(Me.txtPriceSms)
        Me.VistaPanel19.Controls.Add(Me.txtRemindSMS)
        Me.VistaPanel19.Controls.Add(Me.txtBillingDay)
        Me.VistaPanel19.Controls.Add(Me.Label5)
        Me.VistaPanel19.Controls.Add(Me.Label3)
        Me.VistaPanel19.Controls.Add(Me.Label1)
        Me.VistaPanel19.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel19.Name = "VistaPanel19"
        Me.VistaPanel19.Size = New System.Drawing.Size(576, 320)
        Me.VistaPanel19.Style3D = True
        Me.VistaPanel19.StyleNo = False
        Me.VistaPanel19.StyleNoOutLine = False
        Me.VistaPanel19.StyleToolBar = False
        Me.VistaPanel19.TabIndex = 0
        '
        'btnSMSAdd
        '
        Me.btnSMSAdd.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Normal
        Me.btnSMSAdd.Location = New System.Drawing.Point(328, 144)
        Me.btnSMSAdd.Name = "btnSMSAdd"
        Me.btnSMSAdd.SetImageXGap = 0
        Me.btnSMSAdd.SetImageYGap = 0
        Me.btnSMSAdd.SetXGap = 0
        Me.btnSMSAdd.SetYGap = 0
        Me.btnSMSAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnSMSAdd.TabIndex = 10
        Me.btnSMSAdd.Text = "SMS 충전"
        Me.btnSMSAdd.UseVisualStyleBackColor = True
        '
        'btnBillingAdd
        '
        Me.btnBillingAdd.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Normal
        Me.btnBillingAdd.Location = New System.Drawing.Point(328, 48)
        Me.btnBillingAdd.Name = "btnBillingAdd"
        Me.btnBillingAdd.SetImageXGap = 0
        Me.btnBillingAdd.SetImageYGap = 0
        Me.btnBillingAdd.SetXGap = 0
        Me.btnBillingAdd.SetYGap = 0
        Me.btnBillingAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnBillingAdd.TabIndex = 4
        Me.btnBillingAdd.Text = "이용권 구매"
        Me.btnBillingAdd.UseVisualStyleBackColor = True
        '
        'txtBillingDate
        '
        Me.txtBillingDate.BackColor = System.Drawing.Color.Transparent
        Me.txtBillingDate.Location = New System.Drawing.Point(208, 48)
        Me.txtBillingDate.Name = "txtBillingDate"
        Me.txtBillingDate.Size = New System.Drawing.Size(112, 23)
        Me.txtBillingDate.TabIndex = 3
        Me.txtBillingDate.Text = "~2012년 3월 14일"
        Me.txtBillingDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 23)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "문자메시지"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(16, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(336, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "현재 이용중이신 에듀하이 요금 정보입니다."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "이용권"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(112, 208)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 23)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "LMS:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(112, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "SMS:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPriceLms
        '
        Me.txtPriceLms.BackColor = System.Drawing.Color.Transparent
        Me.txtPriceLms.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPriceLms.Location = New System.Drawing.Point(208, 208)
        Me.txtPriceLms.Name = "txtPriceLms"
        Me.txtPriceLms.Size = New System.Drawing.Size(112, 23)
        Me.txtPriceLms.TabIndex = 6
        Me.txtPriceLms.Text = "80원"
        Me.txtPriceLms.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPriceSms
        '
        Me.txtPriceSms.BackColor = System.Drawing.Color.Transparent
        Me.txtPriceSms.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPriceSms.Location = New System.Drawing.Point(208, 176)
        Me.txtPriceSms.Name = "txtPriceSms"
        Me.txtPriceSms.Size = New System.Drawing.Size(112, 23)
        Me.txtPriceSms.TabIndex = 6
        Me.txtPriceSms.Text = "20원"
        Me.txtPriceSms.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRemindSMS
        '
        Me.txtRemindSMS.BackColor = System.Drawing.Color.Transparent
        Me.txtRemindSMS.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtRemindSMS.Location = New System.Drawing.Point(208, 144)
        Me.txtRemindSMS.Name = "txtRemindSMS"
        Me.txtRemindSMS.Size = New System.Drawing.Size(112, 23)
        Me.txtRemindSMS.TabIndex = 6
        Me.txtRemindSMS.Text = "2,000원(100건)"
        Me.txtRemindSMS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBillingDay
        '
        Me.txtBillingDay.BackColor = System.Drawing.Color.Transparent
        Me.txtBillingDay.Location = New System.Drawing.Point(208, 80)
        Me.txtBillingDay.Name = "txtBillingDay"
        Me.txtBillingDay.Size = New System.Drawing.Size(112, 23)
        Me.txtBillingDay.TabIndex = 6
        Me.txtBillingDay.Text = "5일"
        Me.txtBillingDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(112, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "SMS 머니:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(112, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "잔여 일수:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(112, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "기간:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(112, 240)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "MMS:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPriceMms
        '
        Me.txtPriceMms.BackColor = System.Drawing.Color.Transparent
        Me.txtPriceMms.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPriceMms.Location = New System.Drawing.Point(208, 240)
        Me.txtPriceMms.Name = "txtPriceMms"
        Me.txtPriceMms.Size = New System.Drawing.Size(112, 23)
        Me.txtPriceMms.TabIndex = 6
        Me.txtPriceMms.Text = "200원"
        Me.txtPriceMms.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmPayInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(592, 368)
        Me.Controls.Add(Me.VistaPanel19)
        Me.Name = "frmPayInfo"
        Me.Text = "이용 요금 정보"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel19, 0)
        Me.VistaPanel19.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VistaPanel19 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents txtBillingDate As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtBillingDay As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' SMS 충전
    ''' </summary>
    ''' <remarks></remarks>
    Public WithEvents btnSMSAdd As NControlLibrary3.VistaControls.VistaButton
    ''' <summary>
    ''' 이용권 구매
    ''' </summary>
    ''' <remarks></remarks>
    Public WithEvents btnBillingAdd As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents txtRemindSMS As System.Windows.Forms.Label
    Friend WithEvents txtPriceLms As System.Windows.Forms.Label
    Friend WithEvents txtPriceSms As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPriceMms As System.Windows.Forms.Label
End Class
