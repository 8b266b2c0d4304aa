<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreditCheck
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
        Me.pnlPayList = New NControlLibrary3.VistaControls.NgPanel
        Me.rdoMultiMonth = New System.Windows.Forms.RadioButton
        Me.rdoOneMonth = New System.Windows.Forms.RadioButton
        Me.txtPrice = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboMultiMonth = New System.Windows.Forms.ComboBox
        Me.lblMessage = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.pnlPayList.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(416, 224)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(320, 224)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 224)
        '
        'pnlPayList
        '
        Me.pnlPayList.Controls.Add(Me.rdoMultiMonth)
        Me.pnlPayList.Controls.Add(Me.rdoOneMonth)
        Me.pnlPayList.Controls.Add(Me.txtPrice)
        Me.pnlPayList.Controls.Add(Me.Label1)
        Me.pnlPayList.Controls.Add(Me.Label2)
        Me.pnlPayList.Controls.Add(Me.cboMultiMonth)
        Me.pnlPayList.Controls.Add(Me.lblMessage)
        Me.pnlPayList.Location = New System.Drawing.Point(8, 8)
        Me.pnlPayList.Name = "pnlPayList"
        Me.pnlPayList.Size = New System.Drawing.Size(496, 176)
        Me.pnlPayList.Style3D = True
        Me.pnlPayList.StyleNo = False
        Me.pnlPayList.StyleNoOutLine = False
        Me.pnlPayList.StyleToolBar = False
        Me.pnlPayList.TabIndex = 6
        '
        'rdoMultiMonth
        '
        Me.rdoMultiMonth.AutoSize = True
        Me.rdoMultiMonth.BackColor = System.Drawing.SystemColors.Control
        Me.rdoMultiMonth.Location = New System.Drawing.Point(192, 83)
        Me.rdoMultiMonth.Name = "rdoMultiMonth"
        Me.rdoMultiMonth.Size = New System.Drawing.Size(47, 16)
        Me.rdoMultiMonth.TabIndex = 21
        Me.rdoMultiMonth.TabStop = True
        Me.rdoMultiMonth.Text = "할부"
        Me.rdoMultiMonth.UseVisualStyleBackColor = False
        '
        'rdoOneMonth
        '
        Me.rdoOneMonth.AutoSize = True
        Me.rdoOneMonth.BackColor = System.Drawing.SystemColors.Control
        Me.rdoOneMonth.Checked = True
        Me.rdoOneMonth.Location = New System.Drawing.Point(112, 83)
        Me.rdoOneMonth.Name = "rdoOneMonth"
        Me.rdoOneMonth.Size = New System.Drawing.Size(59, 16)
        Me.rdoOneMonth.TabIndex = 20
        Me.rdoOneMonth.TabStop = True
        Me.rdoOneMonth.Text = "일시불"
        Me.rdoOneMonth.UseVisualStyleBackColor = False
        '
        'txtPrice
        '
        Me.txtPrice.BackColor = System.Drawing.Color.Transparent
        Me.txtPrice.Location = New System.Drawing.Point(112, 48)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(184, 23)
        Me.txtPrice.TabIndex = 19
        Me.txtPrice.Text = "0원"
        Me.txtPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "할부 선택:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "결제 금액:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMultiMonth
        '
        Me.cboMultiMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMultiMonth.Enabled = False
        Me.cboMultiMonth.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboMultiMonth.FormattingEnabled = True
        Me.cboMultiMonth.Location = New System.Drawing.Point(256, 81)
        Me.cboMultiMonth.Name = "cboMultiMonth"
        Me.cboMultiMonth.Size = New System.Drawing.Size(96, 21)
        Me.cboMultiMonth.TabIndex = 17
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblMessage.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblMessage.Location = New System.Drawing.Point(16, 16)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(440, 23)
        Me.lblMessage.TabIndex = 12
        Me.lblMessage.Text = "신용카드 결제 내역을 확인하여 주시기 바랍니다."
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(8, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(448, 23)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "위와 같이 신용카드 결제를 진행하시겠습니까?"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCreditCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(512, 256)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pnlPayList)
        Me.Name = "frmCreditCheck"
        Me.Text = "신용카드 결제 확인"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.pnlPayList, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.pnlPayList.ResumeLayout(False)
        Me.pnlPayList.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend pnlPayList As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents rdoMultiMonth As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOneMonth As System.Windows.Forms.RadioButton
    Friend WithEvents txtPrice As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboMultiMonth As System.Windows.Forms.ComboBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
