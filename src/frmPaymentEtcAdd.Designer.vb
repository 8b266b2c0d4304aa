<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPaymentEtcAdd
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
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel
        Me.txtEtcName = New NControlLibrary3.VistaControls.VistaBox
        Me.txtPrice = New NControlLibrary3.VistaControls.VistaBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.VistaPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(400, 140)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(304, 140)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 140)
        Me.btnErrorReports.TabIndex = 0
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.txtEtcName)
        Me.VistaPanel2.Controls.Add(Me.txtPrice)
        Me.VistaPanel2.Controls.Add(Me.Label4)
        Me.VistaPanel2.Controls.Add(Me.Label1)
        Me.VistaPanel2.Controls.Add(Me.Label3)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(480, 120)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 1
        '
        'txtEtcName
        '
        Me.txtEtcName.BackColor = System.Drawing.Color.White
        Me.txtEtcName.fnSetEnterToTabTF = False
        Me.txtEtcName.ForeColor = System.Drawing.Color.Black
        Me.txtEtcName.InputAutoComma = False
        Me.txtEtcName.InputDecimalPoint = False
        Me.txtEtcName.InputMinus = False
        Me.txtEtcName.InputNumber = False
        Me.txtEtcName.InputPlus = False
        Me.txtEtcName.InputRequire = False
        Me.txtEtcName.Location = New System.Drawing.Point(104, 48)
        Me.txtEtcName.MaxLength = 20
        Me.txtEtcName.Name = "txtEtcName"
        Me.txtEtcName.SetBackColorChange = True
        Me.txtEtcName.Size = New System.Drawing.Size(368, 21)
        Me.txtEtcName.TabIndex = 1
        Me.txtEtcName.TextDefault = ""
        '
        'txtPrice
        '
        Me.txtPrice.BackColor = System.Drawing.Color.White
        Me.txtPrice.fnSetEnterToTabTF = False
        Me.txtPrice.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPrice.ForeColor = System.Drawing.Color.Black
        Me.txtPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPrice.InputAutoComma = True
        Me.txtPrice.InputDecimalPoint = False
        Me.txtPrice.InputMinus = True
        Me.txtPrice.InputNumber = True
        Me.txtPrice.InputPlus = False
        Me.txtPrice.InputRequire = False
        Me.txtPrice.Location = New System.Drawing.Point(104, 80)
        Me.txtPrice.MaxLength = 10
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.SetBackColorChange = True
        Me.txtPrice.Size = New System.Drawing.Size(128, 21)
        Me.txtPrice.TabIndex = 2
        Me.txtPrice.Text = "0"
        Me.txtPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPrice.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "금액:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "기타 항목 명:"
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
        Me.Label3.Text = "기타 항목"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmPaymentEtcAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(496, 172)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "frmPaymentEtcAdd"
        Me.Text = "기타 납부 항목 추가"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend txtEtcName As NControlLibrary3.VistaControls.VistaBox
    Friend txtPrice As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
