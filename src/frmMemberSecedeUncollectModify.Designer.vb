<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberSecedeUncollectModify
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
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.txtPriceDiv = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblEtcMemo = New System.Windows.Forms.Label
        Me.lblEndReason = New System.Windows.Forms.Label
        Me.lblEndDate = New System.Windows.Forms.Label
        Me.txtPriceTitle = New System.Windows.Forms.Label
        Me.txtBeforePrice = New System.Windows.Forms.Label
        Me.txtAfterPrice = New NControlLibrary3.VistaControls.VistaBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(360, 168)
        Me.btnCancel.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(264, 168)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.Label4)
        Me.VistaPanel1.Controls.Add(Me.txtAfterPrice)
        Me.VistaPanel1.Controls.Add(Me.txtBeforePrice)
        Me.VistaPanel1.Controls.Add(Me.txtPriceTitle)
        Me.VistaPanel1.Controls.Add(Me.txtPriceDiv)
        Me.VistaPanel1.Controls.Add(Me.Label3)
        Me.VistaPanel1.Controls.Add(Me.lblEtcMemo)
        Me.VistaPanel1.Controls.Add(Me.lblEndReason)
        Me.VistaPanel1.Controls.Add(Me.lblEndDate)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(440, 152)
        Me.VistaPanel1.Style3D = True
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 0
        '
        'txtPriceDiv
        '
        Me.txtPriceDiv.BackColor = System.Drawing.Color.Transparent
        Me.txtPriceDiv.Location = New System.Drawing.Point(112, 16)
        Me.txtPriceDiv.Name = "txtPriceDiv"
        Me.txtPriceDiv.Size = New System.Drawing.Size(312, 23)
        Me.txtPriceDiv.TabIndex = 1
        Me.txtPriceDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "구분:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEtcMemo
        '
        Me.lblEtcMemo.BackColor = System.Drawing.Color.Transparent
        Me.lblEtcMemo.Location = New System.Drawing.Point(16, 112)
        Me.lblEtcMemo.Name = "lblEtcMemo"
        Me.lblEtcMemo.Size = New System.Drawing.Size(88, 23)
        Me.lblEtcMemo.TabIndex = 6
        Me.lblEtcMemo.Text = "변경 후 금액:"
        Me.lblEtcMemo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEndReason
        '
        Me.lblEndReason.BackColor = System.Drawing.Color.Transparent
        Me.lblEndReason.Location = New System.Drawing.Point(16, 80)
        Me.lblEndReason.Name = "lblEndReason"
        Me.lblEndReason.Size = New System.Drawing.Size(88, 23)
        Me.lblEndReason.TabIndex = 4
        Me.lblEndReason.Text = "변경 전 금액:"
        Me.lblEndReason.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEndDate
        '
        Me.lblEndDate.BackColor = System.Drawing.Color.Transparent
        Me.lblEndDate.Location = New System.Drawing.Point(16, 48)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(88, 23)
        Me.lblEndDate.TabIndex = 2
        Me.lblEndDate.Text = "납부 항목:"
        Me.lblEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPriceTitle
        '
        Me.txtPriceTitle.BackColor = System.Drawing.Color.Transparent
        Me.txtPriceTitle.Location = New System.Drawing.Point(112, 48)
        Me.txtPriceTitle.Name = "txtPriceTitle"
        Me.txtPriceTitle.Size = New System.Drawing.Size(312, 23)
        Me.txtPriceTitle.TabIndex = 3
        Me.txtPriceTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBeforePrice
        '
        Me.txtBeforePrice.BackColor = System.Drawing.Color.Transparent
        Me.txtBeforePrice.Location = New System.Drawing.Point(112, 80)
        Me.txtBeforePrice.Name = "txtBeforePrice"
        Me.txtBeforePrice.Size = New System.Drawing.Size(312, 23)
        Me.txtBeforePrice.TabIndex = 5
        Me.txtBeforePrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAfterPrice
        '
        Me.txtAfterPrice.BackColor = System.Drawing.Color.White
        Me.txtAfterPrice.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAfterPrice.ForeColor = System.Drawing.Color.Black
        Me.txtAfterPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAfterPrice.InputAutoComma = True
        Me.txtAfterPrice.InputDecimalPoint = False
        Me.txtAfterPrice.InputMinus = False
        Me.txtAfterPrice.InputNumber = True
        Me.txtAfterPrice.InputPlus = False
        Me.txtAfterPrice.InputRequire = False
        Me.txtAfterPrice.Location = New System.Drawing.Point(112, 113)
        Me.txtAfterPrice.MaxLength = 10
        Me.txtAfterPrice.Name = "txtAfterPrice"
        Me.txtAfterPrice.SetBackColorChange = True
        Me.txtAfterPrice.Size = New System.Drawing.Size(112, 21)
        Me.txtAfterPrice.TabIndex = 7
        Me.txtAfterPrice.TabStop = False
        Me.txtAfterPrice.Text = "0"
        Me.txtAfterPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(224, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 23)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "원"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberSecedeUncollectModify
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(456, 200)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmMemberSecedeUncollectModify"
        Me.Text = "미납금 수정"
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents txtPriceDiv As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblEtcMemo As System.Windows.Forms.Label
    Friend WithEvents lblEndReason As System.Windows.Forms.Label
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents txtBeforePrice As System.Windows.Forms.Label
    Friend WithEvents txtPriceTitle As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend txtAfterPrice As NControlLibrary3.VistaControls.VistaBox
End Class
