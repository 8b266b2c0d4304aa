<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKsNetCancel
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
        Me.pnlSign = New NControlLibrary3.VistaControls.NgPanel()
        Me.pnlSign_I = New NControlLibrary3.VistaControls.NgPanel()
        Me.UcKsNet_Sign1 = New RaldeLin.ucKsNet_Sign()
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtKsNetNotice = New System.Windows.Forms.Label()
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel()
        Me.txtPrice = New System.Windows.Forms.Label()
        Me.txtRegDate = New System.Windows.Forms.Label()
        Me.txtResultCode = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlSign.SuspendLayout()
        Me.pnlSign_I.SuspendLayout()
        Me.VistaPanel2.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(448, 296)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(352, 296)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 296)
        '
        'pnlSign
        '
        Me.pnlSign.Controls.Add(Me.pnlSign_I)
        Me.pnlSign.Location = New System.Drawing.Point(128, 40)
        Me.pnlSign.Name = "pnlSign"
        Me.pnlSign.Size = New System.Drawing.Size(288, 160)
        Me.pnlSign.Style3D = True
        Me.pnlSign.StyleNo = False
        Me.pnlSign.StyleNoOutLine = False
        Me.pnlSign.StyleToolBar = False
        Me.pnlSign.TabIndex = 33
        Me.pnlSign.Visible = False
        '
        'pnlSign_I
        '
        Me.pnlSign_I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSign_I.Controls.Add(Me.UcKsNet_Sign1)
        Me.pnlSign_I.Location = New System.Drawing.Point(16, 16)
        Me.pnlSign_I.Name = "pnlSign_I"
        Me.pnlSign_I.Size = New System.Drawing.Size(256, 128)
        Me.pnlSign_I.Style3D = True
        Me.pnlSign_I.StyleNo = False
        Me.pnlSign_I.StyleNoOutLine = False
        Me.pnlSign_I.StyleToolBar = False
        Me.pnlSign_I.TabIndex = 30
        '
        'UcKsNet_Sign1
        '
        Me.UcKsNet_Sign1.Location = New System.Drawing.Point(63, 31)
        Me.UcKsNet_Sign1.Name = "UcKsNet_Sign1"
        Me.UcKsNet_Sign1.Size = New System.Drawing.Size(128, 64)
        Me.UcKsNet_Sign1.TabIndex = 16
        Me.UcKsNet_Sign1.Visible = False
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.Label13)
        Me.VistaPanel2.Controls.Add(Me.txtKsNetNotice)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 168)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(528, 120)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 32
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label13.Location = New System.Drawing.Point(16, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 23)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "거래 취소"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKsNetNotice
        '
        Me.txtKsNetNotice.BackColor = System.Drawing.Color.Transparent
        Me.txtKsNetNotice.Location = New System.Drawing.Point(16, 40)
        Me.txtKsNetNotice.Name = "txtKsNetNotice"
        Me.txtKsNetNotice.Size = New System.Drawing.Size(496, 23)
        Me.txtKsNetNotice.TabIndex = 0
        Me.txtKsNetNotice.Text = "최초 거래시 사용한 신용카드를 단말기에 리드하여 주세요."
        Me.txtKsNetNotice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.txtPrice)
        Me.VistaPanel1.Controls.Add(Me.txtRegDate)
        Me.VistaPanel1.Controls.Add(Me.txtResultCode)
        Me.VistaPanel1.Controls.Add(Me.Label4)
        Me.VistaPanel1.Controls.Add(Me.Label3)
        Me.VistaPanel1.Controls.Add(Me.Label1)
        Me.VistaPanel1.Controls.Add(Me.Label2)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(528, 152)
        Me.VistaPanel1.Style3D = False
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 31
        '
        'txtPrice
        '
        Me.txtPrice.BackColor = System.Drawing.Color.Transparent
        Me.txtPrice.Location = New System.Drawing.Point(104, 112)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(200, 23)
        Me.txtPrice.TabIndex = 32
        Me.txtPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRegDate
        '
        Me.txtRegDate.BackColor = System.Drawing.Color.Transparent
        Me.txtRegDate.Location = New System.Drawing.Point(104, 80)
        Me.txtRegDate.Name = "txtRegDate"
        Me.txtRegDate.Size = New System.Drawing.Size(200, 23)
        Me.txtRegDate.TabIndex = 31
        Me.txtRegDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtResultCode
        '
        Me.txtResultCode.BackColor = System.Drawing.Color.Transparent
        Me.txtResultCode.Location = New System.Drawing.Point(104, 48)
        Me.txtResultCode.Name = "txtResultCode"
        Me.txtResultCode.Size = New System.Drawing.Size(200, 23)
        Me.txtResultCode.TabIndex = 30
        Me.txtResultCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "거래 금액:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "승인 일자:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "원거래 정보"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "승인 번호:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmKsNetCancel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(544, 328)
        Me.Controls.Add(Me.pnlSign)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmKsNetCancel"
        Me.Text = "KSNET 거래 취소"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.Controls.SetChildIndex(Me.pnlSign, 0)
        Me.pnlSign.ResumeLayout(False)
        Me.pnlSign_I.ResumeLayout(False)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend pnlSign As NControlLibrary3.VistaControls.NgPanel
    Friend pnlSign_I As NControlLibrary3.VistaControls.NgPanel
    Friend VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtKsNetNotice As System.Windows.Forms.Label
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents txtPrice As System.Windows.Forms.Label
    Friend WithEvents txtRegDate As System.Windows.Forms.Label
    Friend WithEvents txtResultCode As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UcKsNet_Sign1 As RaldeLin.ucKsNet_Sign
End Class
