<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProductOrderPayment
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProductOrderPayment))
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel()
        Me.lvOrder = New NControlLibrary3.VistaControls.VistaList()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.VistaPanel19 = New NControlLibrary3.VistaControls.NgPanel()
        Me.rdoPayDivSelMobile = New System.Windows.Forms.RadioButton()
        Me.NControlJumin1 = New NControlLibrary3.NControlJumin()
        Me.txtMobile = New NControlLibrary3.NControlPhoneValue()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAddress = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rdoPayDivSelBank = New System.Windows.Forms.RadioButton()
        Me.rdoPayDivOnline = New System.Windows.Forms.RadioButton()
        Me.txtPriceSum = New NControlLibrary3.VistaControls.VistaBox()
        Me.rdoPayDivCredit = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtName = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.VistaPanel1.SuspendLayout()
        Me.VistaPanel19.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(560, 464)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(464, 464)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 464)
        '
        'imgIcon
        '
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcon.Images.SetKeyName(0, "note1.gif")
        Me.imgIcon.Images.SetKeyName(1, "sms_disable.gif")
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.lvOrder)
        Me.VistaPanel1.Controls.Add(Me.Label18)
        Me.VistaPanel1.Controls.Add(Me.Label3)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(640, 192)
        Me.VistaPanel1.Style3D = True
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 0
        '
        'lvOrder
        '
        Me.lvOrder.AllowColumnReorder = True
        Me.lvOrder.AutoSizeColumn = False
        Me.lvOrder.AutoSort = True
        Me.lvOrder.AutoSortEndUpdate = True
        Me.lvOrder.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lvOrder.fnSetColumnSizeSaveTF = True
        Me.lvOrder.FullRowSelect = True
        Me.lvOrder.GridLines = True
        Me.lvOrder.HideSelection = False
        Me.lvOrder.Location = New System.Drawing.Point(16, 40)
        Me.lvOrder.MultiSelect = False
        Me.lvOrder.Name = "lvOrder"
        Me.lvOrder.Size = New System.Drawing.Size(608, 136)
        Me.lvOrder.SmallImageList = Me.imgIcon
        Me.lvOrder.TabIndex = 1
        Me.lvOrder.UseCompatibleStateImageBehavior = False
        Me.lvOrder.vcCurrentIndex = -1
        Me.lvOrder.vcCurrentListItemKey = ""
        Me.lvOrder.vcSelectedIndex = -1
        Me.lvOrder.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "상품명"
        Me.ColumnHeader4.Width = 400
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "수량"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "금액"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 100
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label18.Location = New System.Drawing.Point(16, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(440, 23)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "아래의 주문 내역을 확인하여 주세요."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(528, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "(VAT 별도)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VistaPanel19
        '
        Me.VistaPanel19.Controls.Add(Me.rdoPayDivSelMobile)
        Me.VistaPanel19.Controls.Add(Me.NControlJumin1)
        Me.VistaPanel19.Controls.Add(Me.txtMobile)
        Me.VistaPanel19.Controls.Add(Me.Label4)
        Me.VistaPanel19.Controls.Add(Me.txtAddress)
        Me.VistaPanel19.Controls.Add(Me.Label8)
        Me.VistaPanel19.Controls.Add(Me.Label7)
        Me.VistaPanel19.Controls.Add(Me.Label6)
        Me.VistaPanel19.Controls.Add(Me.Label1)
        Me.VistaPanel19.Controls.Add(Me.rdoPayDivSelBank)
        Me.VistaPanel19.Controls.Add(Me.rdoPayDivOnline)
        Me.VistaPanel19.Controls.Add(Me.txtPriceSum)
        Me.VistaPanel19.Controls.Add(Me.rdoPayDivCredit)
        Me.VistaPanel19.Controls.Add(Me.Label9)
        Me.VistaPanel19.Controls.Add(Me.Label2)
        Me.VistaPanel19.Controls.Add(Me.Label12)
        Me.VistaPanel19.Controls.Add(Me.txtName)
        Me.VistaPanel19.Controls.Add(Me.Label15)
        Me.VistaPanel19.Location = New System.Drawing.Point(8, 208)
        Me.VistaPanel19.Name = "VistaPanel19"
        Me.VistaPanel19.Size = New System.Drawing.Size(640, 248)
        Me.VistaPanel19.Style3D = True
        Me.VistaPanel19.StyleNo = False
        Me.VistaPanel19.StyleNoOutLine = False
        Me.VistaPanel19.StyleToolBar = False
        Me.VistaPanel19.TabIndex = 1
        '
        'rdoPayDivSelMobile
        '
        Me.rdoPayDivSelMobile.BackColor = System.Drawing.Color.Transparent
        Me.rdoPayDivSelMobile.Enabled = False
        Me.rdoPayDivSelMobile.Location = New System.Drawing.Point(336, 79)
        Me.rdoPayDivSelMobile.Name = "rdoPayDivSelMobile"
        Me.rdoPayDivSelMobile.Size = New System.Drawing.Size(120, 24)
        Me.rdoPayDivSelMobile.TabIndex = 7
        Me.rdoPayDivSelMobile.Text = "휴대전화"
        Me.rdoPayDivSelMobile.UseVisualStyleBackColor = False
        Me.rdoPayDivSelMobile.Visible = False
        '
        'NControlJumin1
        '
        Me.NControlJumin1.BackColor = System.Drawing.Color.Transparent
        Me.NControlJumin1.fnSetEnterToTabTF = False
        Me.NControlJumin1.fnSetPasswordModeTF = False
        Me.NControlJumin1.fnSetReadNameCheckTF = False
        Me.NControlJumin1.fnSetSexCombo = Nothing
        Me.NControlJumin1.fnSetTextBox = Nothing
        Me.NControlJumin1.Location = New System.Drawing.Point(128, 143)
        Me.NControlJumin1.Name = "NControlJumin1"
        Me.NControlJumin1.Size = New System.Drawing.Size(242, 24)
        Me.NControlJumin1.TabIndex = 13
        '
        'txtMobile
        '
        Me.txtMobile.BackColor = System.Drawing.Color.Transparent
        Me.txtMobile.fnNumberType = NControlLibrary3.NControlPhoneValue.InputType.Mobile
        Me.txtMobile.fnReadOnly = False
        Me.txtMobile.fnSetEnterToTabTF = False
        Me.txtMobile.fnSetLocalCodeDirectTF = False
        Me.txtMobile.fnSetNumber = "010--"
        Me.txtMobile.Location = New System.Drawing.Point(128, 176)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.NumberType = NControlLibrary3.NControlPhoneValue.InputType.Mobile
        Me.txtMobile.SetNumber = "010--"
        Me.txtMobile.Size = New System.Drawing.Size(200, 23)
        Me.txtMobile.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(16, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(576, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "주문이 완료되었습니다. 입금 확인 후 배송이 되며, 7일 이내 미입금시 자동 취소됩니다."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress
        '
        Me.txtAddress.fnSetEnterToTabTF = False
        Me.txtAddress.ForeColor = System.Drawing.Color.Black
        Me.txtAddress.InputAutoComma = False
        Me.txtAddress.InputDecimalPoint = False
        Me.txtAddress.InputMinus = False
        Me.txtAddress.InputNumber = False
        Me.txtAddress.InputPlus = False
        Me.txtAddress.InputRequire = False
        Me.txtAddress.Location = New System.Drawing.Point(128, 209)
        Me.txtAddress.MaxLength = 50
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.SetBackColorChange = True
        Me.txtAddress.Size = New System.Drawing.Size(496, 21)
        Me.txtAddress.TabIndex = 17
        Me.txtAddress.TextDefault = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(256, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 23)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "원 (VAT 포함)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(16, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 23)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "배송 주소:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "연락처:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 23)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "입금자 주민번호:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoPayDivSelBank
        '
        Me.rdoPayDivSelBank.BackColor = System.Drawing.Color.Transparent
        Me.rdoPayDivSelBank.Location = New System.Drawing.Point(208, 79)
        Me.rdoPayDivSelBank.Name = "rdoPayDivSelBank"
        Me.rdoPayDivSelBank.Size = New System.Drawing.Size(120, 24)
        Me.rdoPayDivSelBank.TabIndex = 6
        Me.rdoPayDivSelBank.Text = "실시간 계좌이체"
        Me.rdoPayDivSelBank.UseVisualStyleBackColor = False
        '
        'rdoPayDivOnline
        '
        Me.rdoPayDivOnline.BackColor = System.Drawing.Color.Transparent
        Me.rdoPayDivOnline.Enabled = False
        Me.rdoPayDivOnline.Location = New System.Drawing.Point(464, 79)
        Me.rdoPayDivOnline.Name = "rdoPayDivOnline"
        Me.rdoPayDivOnline.Size = New System.Drawing.Size(104, 24)
        Me.rdoPayDivOnline.TabIndex = 8
        Me.rdoPayDivOnline.Text = "무통장 입금"
        Me.rdoPayDivOnline.UseVisualStyleBackColor = False
        Me.rdoPayDivOnline.Visible = False
        '
        'txtPriceSum
        '
        Me.txtPriceSum.BackColor = System.Drawing.Color.White
        Me.txtPriceSum.fnSetEnterToTabTF = False
        Me.txtPriceSum.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPriceSum.ForeColor = System.Drawing.Color.Black
        Me.txtPriceSum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPriceSum.InputAutoComma = True
        Me.txtPriceSum.InputDecimalPoint = False
        Me.txtPriceSum.InputMinus = False
        Me.txtPriceSum.InputNumber = True
        Me.txtPriceSum.InputPlus = False
        Me.txtPriceSum.InputRequire = False
        Me.txtPriceSum.Location = New System.Drawing.Point(128, 49)
        Me.txtPriceSum.MaxLength = 20
        Me.txtPriceSum.Name = "txtPriceSum"
        Me.txtPriceSum.ReadOnly = True
        Me.txtPriceSum.SetBackColorChange = True
        Me.txtPriceSum.Size = New System.Drawing.Size(128, 21)
        Me.txtPriceSum.TabIndex = 2
        Me.txtPriceSum.TabStop = False
        Me.txtPriceSum.Text = "0"
        Me.txtPriceSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPriceSum.TextDefault = ""
        '
        'rdoPayDivCredit
        '
        Me.rdoPayDivCredit.BackColor = System.Drawing.Color.Transparent
        Me.rdoPayDivCredit.Checked = True
        Me.rdoPayDivCredit.Location = New System.Drawing.Point(128, 79)
        Me.rdoPayDivCredit.Name = "rdoPayDivCredit"
        Me.rdoPayDivCredit.Size = New System.Drawing.Size(72, 24)
        Me.rdoPayDivCredit.TabIndex = 5
        Me.rdoPayDivCredit.TabStop = True
        Me.rdoPayDivCredit.Text = "신용카드"
        Me.rdoPayDivCredit.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(16, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 23)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "결제 금액:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "결제 방법:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label12.Location = New System.Drawing.Point(280, 117)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(327, 12)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "*입금자와 실제 입금자가 일치해야 입금 확인이 가능합니다."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.fnSetEnterToTabTF = False
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.InputAutoComma = False
        Me.txtName.InputDecimalPoint = False
        Me.txtName.InputMinus = False
        Me.txtName.InputNumber = False
        Me.txtName.InputPlus = False
        Me.txtName.InputRequire = False
        Me.txtName.Location = New System.Drawing.Point(128, 113)
        Me.txtName.MaxLength = 20
        Me.txtName.Name = "txtName"
        Me.txtName.SetBackColorChange = True
        Me.txtName.Size = New System.Drawing.Size(144, 21)
        Me.txtName.TabIndex = 10
        Me.txtName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtName.TextDefault = ""
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(16, 112)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 23)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "입금자 성명:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmProductOrderPayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(656, 496)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Controls.Add(Me.VistaPanel19)
        Me.Name = "frmProductOrderPayment"
        Me.Text = "부가 장비 주문 확인 및 결제"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel19, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel19.ResumeLayout(False)
        Me.VistaPanel19.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgIcon As System.Windows.Forms.ImageList
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend lvOrder As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend VistaPanel19 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents txtMobile As NControlLibrary3.NControlPhoneValue
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend txtAddress As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdoPayDivSelBank As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPayDivOnline As System.Windows.Forms.RadioButton
    Friend txtPriceSum As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents rdoPayDivCredit As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend txtName As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents NControlJumin1 As NControlLibrary3.NControlJumin
    Friend WithEvents rdoPayDivSelMobile As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
