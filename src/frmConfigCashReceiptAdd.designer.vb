<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigCashReceiptAdd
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
        Me.txtBusiness3 = New NControlLibrary3.VistaControls.VistaBox
        Me.txtBusiness2 = New NControlLibrary3.VistaControls.VistaBox
        Me.txtBusiness1 = New NControlLibrary3.VistaControls.VistaBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtDacomPwd = New NControlLibrary3.VistaControls.VistaBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtDacomID = New NControlLibrary3.VistaControls.VistaBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAcaTel = New NControlLibrary3.NControlPhoneValue
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtAcaTitle = New NControlLibrary3.VistaControls.VistaBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(488, 360)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(392, 360)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 360)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.txtBusiness3)
        Me.VistaPanel1.Controls.Add(Me.txtBusiness2)
        Me.VistaPanel1.Controls.Add(Me.txtBusiness1)
        Me.VistaPanel1.Controls.Add(Me.Label10)
        Me.VistaPanel1.Controls.Add(Me.Label9)
        Me.VistaPanel1.Controls.Add(Me.Label6)
        Me.VistaPanel1.Controls.Add(Me.Label7)
        Me.VistaPanel1.Controls.Add(Me.txtDacomPwd)
        Me.VistaPanel1.Controls.Add(Me.Label4)
        Me.VistaPanel1.Controls.Add(Me.txtDacomID)
        Me.VistaPanel1.Controls.Add(Me.Label2)
        Me.VistaPanel1.Controls.Add(Me.txtAcaTel)
        Me.VistaPanel1.Controls.Add(Me.Label8)
        Me.VistaPanel1.Controls.Add(Me.Label5)
        Me.VistaPanel1.Controls.Add(Me.Label1)
        Me.VistaPanel1.Controls.Add(Me.txtAcaTitle)
        Me.VistaPanel1.Controls.Add(Me.Label3)
        Me.VistaPanel1.Controls.Add(Me.Label11)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(568, 344)
        Me.VistaPanel1.Style3D = True
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 0
        '
        'txtBusiness3
        '
        Me.txtBusiness3.fnSetEnterToTabTF = False
        Me.txtBusiness3.ForeColor = System.Drawing.Color.Black
        Me.txtBusiness3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBusiness3.InputAutoComma = False
        Me.txtBusiness3.InputDecimalPoint = False
        Me.txtBusiness3.InputMinus = False
        Me.txtBusiness3.InputNumber = True
        Me.txtBusiness3.InputPlus = False
        Me.txtBusiness3.InputRequire = False
        Me.txtBusiness3.Location = New System.Drawing.Point(232, 137)
        Me.txtBusiness3.MaxLength = 5
        Me.txtBusiness3.Name = "txtBusiness3"
        Me.txtBusiness3.SetBackColorChange = True
        Me.txtBusiness3.Size = New System.Drawing.Size(88, 21)
        Me.txtBusiness3.TabIndex = 8
        Me.txtBusiness3.TextDefault = ""
        '
        'txtBusiness2
        '
        Me.txtBusiness2.fnSetEnterToTabTF = False
        Me.txtBusiness2.ForeColor = System.Drawing.Color.Black
        Me.txtBusiness2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBusiness2.InputAutoComma = False
        Me.txtBusiness2.InputDecimalPoint = False
        Me.txtBusiness2.InputMinus = False
        Me.txtBusiness2.InputNumber = True
        Me.txtBusiness2.InputPlus = False
        Me.txtBusiness2.InputRequire = False
        Me.txtBusiness2.Location = New System.Drawing.Point(184, 137)
        Me.txtBusiness2.MaxLength = 2
        Me.txtBusiness2.Name = "txtBusiness2"
        Me.txtBusiness2.SetBackColorChange = True
        Me.txtBusiness2.Size = New System.Drawing.Size(40, 21)
        Me.txtBusiness2.TabIndex = 7
        Me.txtBusiness2.TextDefault = ""
        '
        'txtBusiness1
        '
        Me.txtBusiness1.fnSetEnterToTabTF = False
        Me.txtBusiness1.ForeColor = System.Drawing.Color.Black
        Me.txtBusiness1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBusiness1.InputAutoComma = False
        Me.txtBusiness1.InputDecimalPoint = False
        Me.txtBusiness1.InputMinus = False
        Me.txtBusiness1.InputNumber = True
        Me.txtBusiness1.InputPlus = False
        Me.txtBusiness1.InputRequire = False
        Me.txtBusiness1.Location = New System.Drawing.Point(120, 137)
        Me.txtBusiness1.MaxLength = 3
        Me.txtBusiness1.Name = "txtBusiness1"
        Me.txtBusiness1.SetBackColorChange = True
        Me.txtBusiness1.Size = New System.Drawing.Size(56, 21)
        Me.txtBusiness1.TabIndex = 6
        Me.txtBusiness1.TextDefault = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label10.Location = New System.Drawing.Point(120, 304)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(432, 23)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "*연동을 위하여 가맹점 비밀번호를 정확히 입력하여 주세요."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Location = New System.Drawing.Point(120, 248)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(432, 23)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "*LG U+에서 발급받은 NTW0000 형식의 아이디를 입력하여 주세요."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(120, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(432, 23)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "*숫자만 입력하여 주세요."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.Location = New System.Drawing.Point(120, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(432, 23)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "*사업자등록증상의 상호를 정확히 입력하여 주세요."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDacomPwd
        '
        Me.txtDacomPwd.fnSetEnterToTabTF = False
        Me.txtDacomPwd.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtDacomPwd.ForeColor = System.Drawing.Color.Black
        Me.txtDacomPwd.InputAutoComma = False
        Me.txtDacomPwd.InputDecimalPoint = False
        Me.txtDacomPwd.InputMinus = False
        Me.txtDacomPwd.InputNumber = False
        Me.txtDacomPwd.InputPlus = False
        Me.txtDacomPwd.InputRequire = False
        Me.txtDacomPwd.Location = New System.Drawing.Point(120, 281)
        Me.txtDacomPwd.MaxLength = 10
        Me.txtDacomPwd.Name = "txtDacomPwd"
        Me.txtDacomPwd.SetBackColorChange = True
        Me.txtDacomPwd.Size = New System.Drawing.Size(152, 21)
        Me.txtDacomPwd.TabIndex = 16
        Me.txtDacomPwd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDacomPwd.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 280)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 23)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "비밀번호:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDacomID
        '
        Me.txtDacomID.fnSetEnterToTabTF = False
        Me.txtDacomID.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtDacomID.ForeColor = System.Drawing.Color.Black
        Me.txtDacomID.InputAutoComma = False
        Me.txtDacomID.InputDecimalPoint = False
        Me.txtDacomID.InputMinus = False
        Me.txtDacomID.InputNumber = False
        Me.txtDacomID.InputPlus = False
        Me.txtDacomID.InputRequire = False
        Me.txtDacomID.Location = New System.Drawing.Point(120, 225)
        Me.txtDacomID.MaxLength = 7
        Me.txtDacomID.Name = "txtDacomID"
        Me.txtDacomID.SetBackColorChange = True
        Me.txtDacomID.Size = New System.Drawing.Size(152, 21)
        Me.txtDacomID.TabIndex = 13
        Me.txtDacomID.Text = "NTW"
        Me.txtDacomID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDacomID.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 224)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 23)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "가맹점아이디:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAcaTel
        '
        Me.txtAcaTel.BackColor = System.Drawing.Color.Transparent
        Me.txtAcaTel.fnNumberType = NControlLibrary3.NControlPhoneValue.InputType.Tel
        Me.txtAcaTel.fnReadOnly = False
        Me.txtAcaTel.fnSetEnterToTabTF = False
        Me.txtAcaTel.fnSetLocalCodeDirectTF = False
        Me.txtAcaTel.fnSetNumber = "02--"
        Me.txtAcaTel.Location = New System.Drawing.Point(120, 192)
        Me.txtAcaTel.Name = "txtAcaTel"
        Me.txtAcaTel.NumberType = NControlLibrary3.NControlPhoneValue.InputType.Tel
        Me.txtAcaTel.SetNumber = "02--"
        Me.txtAcaTel.Size = New System.Drawing.Size(232, 23)
        Me.txtAcaTel.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(16, 136)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 23)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "사업자번호:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.Location = New System.Drawing.Point(16, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(536, 32)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "국세청 현금영수증 연동을 위해서 반드시 사전에 LG U+ 현금영수증 사이트의 아이디를 발급 받으시기 " & _
            "바랍니다."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(504, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "LG U+ 현금영수증 연동 신청"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAcaTitle
        '
        Me.txtAcaTitle.fnSetEnterToTabTF = False
        Me.txtAcaTitle.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAcaTitle.ForeColor = System.Drawing.Color.Black
        Me.txtAcaTitle.InputAutoComma = False
        Me.txtAcaTitle.InputDecimalPoint = False
        Me.txtAcaTitle.InputMinus = False
        Me.txtAcaTitle.InputNumber = False
        Me.txtAcaTitle.InputPlus = False
        Me.txtAcaTitle.InputRequire = False
        Me.txtAcaTitle.Location = New System.Drawing.Point(120, 81)
        Me.txtAcaTitle.MaxLength = 30
        Me.txtAcaTitle.Name = "txtAcaTitle"
        Me.txtAcaTitle.SetBackColorChange = True
        Me.txtAcaTitle.Size = New System.Drawing.Size(232, 21)
        Me.txtAcaTitle.TabIndex = 3
        Me.txtAcaTitle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAcaTitle.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "가맹점 상호:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(16, 192)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 23)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "전화번호:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmConfigCashReceiptAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(584, 392)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmConfigCashReceiptAdd"
        Me.Text = "현금영수증 연동 신청"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend txtBusiness3 As NControlLibrary3.VistaControls.VistaBox
    Friend txtBusiness2 As NControlLibrary3.VistaControls.VistaBox
    Friend txtBusiness1 As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend txtDacomPwd As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend txtDacomID As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAcaTel As NControlLibrary3.NControlPhoneValue
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend txtAcaTitle As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
