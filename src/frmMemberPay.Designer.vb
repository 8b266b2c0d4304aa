<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberPay
#Region "Windows Form 디자이너에서 필요합니다."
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberPay))
        Me.UcMemberNamePanel1 = New RaldeLin.ucMemberNamePanel()
        Me.imgSubject1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlPayInfo = New NControlLibrary3.VistaControls.NgPanel()
        Me.cboCreditCard = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDiscountPrice = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnAllDiscount = New NControlLibrary3.NControlMiniButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPayPrice = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtCashReceiptNum = New System.Windows.Forms.Label()
        Me.chkCashReceipt = New System.Windows.Forms.CheckBox()
        Me.chkSendSmsParent = New System.Windows.Forms.CheckBox()
        Me.chkSendSmsMember = New System.Windows.Forms.CheckBox()
        Me.cboPaymentDiv = New System.Windows.Forms.ComboBox()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.txtTotal = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtMemo = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnItemModify = New NControlLibrary3.VistaControls.VistaButton()
        Me.lvPayment = New NControlLibrary3.VistaControls.VistaList()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnlPayList = New NControlLibrary3.VistaControls.NgPanel()
        Me.pnlKsNetPayment = New NControlLibrary3.VistaControls.NgPanel()
        Me.pnlSign = New NControlLibrary3.VistaControls.NgPanel()
        Me.txtKsNetNotice = New System.Windows.Forms.Label()
        Me.btnEtcAdd = New NControlLibrary3.VistaControls.VistaButton()
        Me.lblCreditAble = New System.Windows.Forms.Label()
        Me.UcKsNet_Sign1 = New RaldeLin.ucKsNet_Sign()
        Me.pnlPayInfo.SuspendLayout()
        Me.pnlPayList.SuspendLayout()
        Me.pnlKsNetPayment.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(600, 636)
        Me.btnCancel.TabIndex = 4
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(504, 636)
        Me.btnOK.TabIndex = 3
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 636)
        Me.btnErrorReports.TabIndex = 5
        '
        'UcMemberNamePanel1
        '
        Me.UcMemberNamePanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UcMemberNamePanel1.Location = New System.Drawing.Point(8, 8)
        Me.UcMemberNamePanel1.Name = "UcMemberNamePanel1"
        Me.UcMemberNamePanel1.SetEtcCount = 0
        Me.UcMemberNamePanel1.SetLeftStep = -2
        Me.UcMemberNamePanel1.SetMemberCode = "0"
        Me.UcMemberNamePanel1.Size = New System.Drawing.Size(680, 88)
        Me.UcMemberNamePanel1.TabIndex = 0
        '
        'imgSubject1
        '
        Me.imgSubject1.ImageStream = CType(resources.GetObject("imgSubject1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSubject1.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSubject1.Images.SetKeyName(0, "book_open _ 수업.png")
        Me.imgSubject1.Images.SetKeyName(1, "book_delete _ 수업종료.png")
        Me.imgSubject1.Images.SetKeyName(2, "Etc.png")
        '
        'pnlPayInfo
        '
        Me.pnlPayInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlPayInfo.Controls.Add(Me.cboCreditCard)
        Me.pnlPayInfo.Controls.Add(Me.Label10)
        Me.pnlPayInfo.Controls.Add(Me.Label9)
        Me.pnlPayInfo.Controls.Add(Me.txtDiscountPrice)
        Me.pnlPayInfo.Controls.Add(Me.Label8)
        Me.pnlPayInfo.Controls.Add(Me.btnAllDiscount)
        Me.pnlPayInfo.Controls.Add(Me.Label4)
        Me.pnlPayInfo.Controls.Add(Me.Label7)
        Me.pnlPayInfo.Controls.Add(Me.txtPayPrice)
        Me.pnlPayInfo.Controls.Add(Me.txtCashReceiptNum)
        Me.pnlPayInfo.Controls.Add(Me.chkCashReceipt)
        Me.pnlPayInfo.Controls.Add(Me.chkSendSmsParent)
        Me.pnlPayInfo.Controls.Add(Me.chkSendSmsMember)
        Me.pnlPayInfo.Controls.Add(Me.cboPaymentDiv)
        Me.pnlPayInfo.Controls.Add(Me.dtpDate)
        Me.pnlPayInfo.Controls.Add(Me.txtTotal)
        Me.pnlPayInfo.Controls.Add(Me.txtMemo)
        Me.pnlPayInfo.Controls.Add(Me.Label5)
        Me.pnlPayInfo.Controls.Add(Me.Label1)
        Me.pnlPayInfo.Controls.Add(Me.Label3)
        Me.pnlPayInfo.Controls.Add(Me.Label2)
        Me.pnlPayInfo.Location = New System.Drawing.Point(8, 448)
        Me.pnlPayInfo.Name = "pnlPayInfo"
        Me.pnlPayInfo.Size = New System.Drawing.Size(680, 180)
        Me.pnlPayInfo.Style3D = True
        Me.pnlPayInfo.StyleNo = False
        Me.pnlPayInfo.StyleNoOutLine = False
        Me.pnlPayInfo.StyleToolBar = False
        Me.pnlPayInfo.TabIndex = 2
        '
        'cboCreditCard
        '
        Me.cboCreditCard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCreditCard.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboCreditCard.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboCreditCard.FormattingEnabled = True
        Me.cboCreditCard.Location = New System.Drawing.Point(456, 17)
        Me.cboCreditCard.Name = "cboCreditCard"
        Me.cboCreditCard.Size = New System.Drawing.Size(104, 21)
        Me.cboCreditCard.TabIndex = 33
        Me.cboCreditCard.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(264, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 23)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "납부 방법:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(16, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 23)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "할인 금액:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDiscountPrice
        '
        Me.txtDiscountPrice.BackColor = System.Drawing.Color.White
        Me.txtDiscountPrice.fnSetEnterToTabTF = False
        Me.txtDiscountPrice.ForeColor = System.Drawing.Color.Black
        Me.txtDiscountPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDiscountPrice.InputAutoComma = True
        Me.txtDiscountPrice.InputDecimalPoint = False
        Me.txtDiscountPrice.InputMinus = False
        Me.txtDiscountPrice.InputNumber = True
        Me.txtDiscountPrice.InputPlus = False
        Me.txtDiscountPrice.InputRequire = False
        Me.txtDiscountPrice.Location = New System.Drawing.Point(97, 81)
        Me.txtDiscountPrice.MaxLength = 10
        Me.txtDiscountPrice.Name = "txtDiscountPrice"
        Me.txtDiscountPrice.ReadOnly = True
        Me.txtDiscountPrice.SetBackColorChange = True
        Me.txtDiscountPrice.Size = New System.Drawing.Size(112, 21)
        Me.txtDiscountPrice.TabIndex = 30
        Me.txtDiscountPrice.TabStop = False
        Me.txtDiscountPrice.Text = "0"
        Me.txtDiscountPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDiscountPrice.TextDefault = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(209, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 23)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "원"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAllDiscount
        '
        Me.btnAllDiscount.BackColor = System.Drawing.SystemColors.Control
        Me.btnAllDiscount.BackgroundImage = CType(resources.GetObject("btnAllDiscount.BackgroundImage"), System.Drawing.Image)
        Me.btnAllDiscount.ButtonEnabled = True
        Me.btnAllDiscount.ButtonType = 12
        Me.btnAllDiscount.ButtonType2 = CType(12, NControlLibrary3.NControlMiniButton.ButonTypeText)
        Me.btnAllDiscount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAllDiscount.Location = New System.Drawing.Point(208, 17)
        Me.btnAllDiscount.Name = "btnAllDiscount"
        Me.btnAllDiscount.Size = New System.Drawing.Size(40, 21)
        Me.btnAllDiscount.TabIndex = 28
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(209, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 23)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "원"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(16, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 23)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "납부 금액:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayPrice
        '
        Me.txtPayPrice.BackColor = System.Drawing.Color.White
        Me.txtPayPrice.fnSetEnterToTabTF = False
        Me.txtPayPrice.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPayPrice.ForeColor = System.Drawing.Color.Black
        Me.txtPayPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPayPrice.InputAutoComma = True
        Me.txtPayPrice.InputDecimalPoint = False
        Me.txtPayPrice.InputMinus = False
        Me.txtPayPrice.InputNumber = True
        Me.txtPayPrice.InputPlus = False
        Me.txtPayPrice.InputRequire = False
        Me.txtPayPrice.Location = New System.Drawing.Point(97, 49)
        Me.txtPayPrice.MaxLength = 10
        Me.txtPayPrice.Name = "txtPayPrice"
        Me.txtPayPrice.ReadOnly = True
        Me.txtPayPrice.SetBackColorChange = True
        Me.txtPayPrice.Size = New System.Drawing.Size(112, 21)
        Me.txtPayPrice.TabIndex = 13
        Me.txtPayPrice.TabStop = False
        Me.txtPayPrice.Text = "0"
        Me.txtPayPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPayPrice.TextDefault = ""
        '
        'txtCashReceiptNum
        '
        Me.txtCashReceiptNum.BackColor = System.Drawing.Color.Transparent
        Me.txtCashReceiptNum.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCashReceiptNum.ForeColor = System.Drawing.Color.Black
        Me.txtCashReceiptNum.Location = New System.Drawing.Point(560, 48)
        Me.txtCashReceiptNum.Name = "txtCashReceiptNum"
        Me.txtCashReceiptNum.Size = New System.Drawing.Size(112, 23)
        Me.txtCashReceiptNum.TabIndex = 4
        Me.txtCashReceiptNum.Text = "010-1111-2222"
        Me.txtCashReceiptNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCashReceiptNum.Visible = False
        '
        'chkCashReceipt
        '
        Me.chkCashReceipt.BackColor = System.Drawing.Color.Transparent
        Me.chkCashReceipt.Location = New System.Drawing.Point(568, 16)
        Me.chkCashReceipt.Name = "chkCashReceipt"
        Me.chkCashReceipt.Size = New System.Drawing.Size(104, 24)
        Me.chkCashReceipt.TabIndex = 3
        Me.chkCashReceipt.Text = "현금영수증"
        Me.chkCashReceipt.UseVisualStyleBackColor = False
        '
        'chkSendSmsParent
        '
        Me.chkSendSmsParent.BackColor = System.Drawing.Color.Transparent
        Me.chkSendSmsParent.Location = New System.Drawing.Point(200, 144)
        Me.chkSendSmsParent.Name = "chkSendSmsParent"
        Me.chkSendSmsParent.Size = New System.Drawing.Size(112, 24)
        Me.chkSendSmsParent.TabIndex = 11
        Me.chkSendSmsParent.Text = "학부모님께 발송"
        Me.chkSendSmsParent.UseVisualStyleBackColor = False
        Me.chkSendSmsParent.Visible = False
        '
        'chkSendSmsMember
        '
        Me.chkSendSmsMember.BackColor = System.Drawing.Color.Transparent
        Me.chkSendSmsMember.Location = New System.Drawing.Point(88, 144)
        Me.chkSendSmsMember.Name = "chkSendSmsMember"
        Me.chkSendSmsMember.Size = New System.Drawing.Size(104, 24)
        Me.chkSendSmsMember.TabIndex = 10
        Me.chkSendSmsMember.Text = "학생에게 발송"
        Me.chkSendSmsMember.UseVisualStyleBackColor = False
        Me.chkSendSmsMember.Visible = False
        '
        'cboPaymentDiv
        '
        Me.cboPaymentDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaymentDiv.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboPaymentDiv.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboPaymentDiv.FormattingEnabled = True
        Me.cboPaymentDiv.Location = New System.Drawing.Point(344, 17)
        Me.cboPaymentDiv.Name = "cboPaymentDiv"
        Me.cboPaymentDiv.Size = New System.Drawing.Size(104, 21)
        Me.cboPaymentDiv.TabIndex = 2
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "yyyy-MM-dd"
        Me.dtpDate.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(344, 48)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(112, 23)
        Me.dtpDate.TabIndex = 1
        '
        'txtTotal
        '
        Me.txtTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotal.fnSetEnterToTabTF = False
        Me.txtTotal.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTotal.ForeColor = System.Drawing.Color.Black
        Me.txtTotal.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTotal.InputAutoComma = True
        Me.txtTotal.InputDecimalPoint = False
        Me.txtTotal.InputMinus = False
        Me.txtTotal.InputNumber = True
        Me.txtTotal.InputPlus = False
        Me.txtTotal.InputRequire = False
        Me.txtTotal.Location = New System.Drawing.Point(97, 17)
        Me.txtTotal.MaxLength = 10
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.SetBackColorChange = True
        Me.txtTotal.Size = New System.Drawing.Size(112, 21)
        Me.txtTotal.TabIndex = 6
        Me.txtTotal.Text = "0"
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotal.TextDefault = ""
        '
        'txtMemo
        '
        Me.txtMemo.fnSetEnterToTabTF = False
        Me.txtMemo.ForeColor = System.Drawing.Color.Black
        Me.txtMemo.InputAutoComma = False
        Me.txtMemo.InputDecimalPoint = False
        Me.txtMemo.InputMinus = False
        Me.txtMemo.InputNumber = False
        Me.txtMemo.InputPlus = False
        Me.txtMemo.InputRequire = False
        Me.txtMemo.Location = New System.Drawing.Point(96, 112)
        Me.txtMemo.MaxLength = 100
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.SetBackColorChange = True
        Me.txtMemo.Size = New System.Drawing.Size(576, 48)
        Me.txtMemo.TabIndex = 8
        Me.txtMemo.TextDefault = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 23)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "SMS발송:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "납부메모:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "금액 합계:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(264, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "납부 일자:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "tag_blue.gif")
        Me.imgList.Images.SetKeyName(1, "tag_red.gif")
        Me.imgList.Images.SetKeyName(2, "tag_violet.gif")
        Me.imgList.Images.SetKeyName(3, "i_1.gif")
        Me.imgList.Images.SetKeyName(4, "sh1.gif")
        Me.imgList.Images.SetKeyName(5, "sh2.gif")
        Me.imgList.Images.SetKeyName(6, "sh3.gif")
        Me.imgList.Images.SetKeyName(7, "subject1.gif")
        Me.imgList.Images.SetKeyName(8, "subject2.gif")
        Me.imgList.Images.SetKeyName(9, "subject3.gif")
        Me.imgList.Images.SetKeyName(10, "attend1.gif")
        Me.imgList.Images.SetKeyName(11, "attend2.gif")
        Me.imgList.Images.SetKeyName(12, "book1.gif")
        Me.imgList.Images.SetKeyName(13, "book3.gif")
        Me.imgList.Images.SetKeyName(14, "cash1.gif")
        Me.imgList.Images.SetKeyName(15, "cash2.gif")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(16, 304)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(639, 24)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "*수업의 수납금액와 미납금은 별개이며 현재기준 수강종료일을 자동 계산하여 미납금이 산정됩니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*수업의 미납금은 설정된 수강료를 현재기준 수강종료일을 계산하여 산정되며 실납부" & _
    " 금액에 대한 미납금이 아닙니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Visible = False
        '
        'btnItemModify
        '
        Me.btnItemModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnItemModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.ButtonThree
        Me.btnItemModify.Location = New System.Drawing.Point(576, 304)
        Me.btnItemModify.Name = "btnItemModify"
        Me.btnItemModify.SetImageXGap = 0
        Me.btnItemModify.SetImageYGap = 0
        Me.btnItemModify.SetXGap = 0
        Me.btnItemModify.SetYGap = 0
        Me.btnItemModify.Size = New System.Drawing.Size(96, 24)
        Me.btnItemModify.TabIndex = 2
        Me.btnItemModify.Text = "납부수정"
        Me.btnItemModify.UseVisualStyleBackColor = True
        '
        'lvPayment
        '
        Me.lvPayment.AllowColumnReorder = True
        Me.lvPayment.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvPayment.AutoSizeColumn = False
        Me.lvPayment.AutoSort = True
        Me.lvPayment.AutoSortEndUpdate = True
        Me.lvPayment.CheckBoxes = True
        Me.lvPayment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader6, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader7})
        Me.lvPayment.fnSetColumnSizeSaveTF = True
        Me.lvPayment.FullRowSelect = True
        Me.lvPayment.GridLines = True
        Me.lvPayment.HideSelection = False
        Me.lvPayment.Location = New System.Drawing.Point(8, 16)
        Me.lvPayment.Name = "lvPayment"
        Me.lvPayment.Size = New System.Drawing.Size(664, 280)
        Me.lvPayment.SmallImageList = Me.imgSubject1
        Me.lvPayment.TabIndex = 0
        Me.lvPayment.UseCompatibleStateImageBehavior = False
        Me.lvPayment.vcCurrentIndex = -1
        Me.lvPayment.vcCurrentListItemKey = ""
        Me.lvPayment.vcSelectedIndex = -1
        Me.lvPayment.View = System.Windows.Forms.View.Details
        Me.lvPayment.VScrollPosition = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "수업명"
        Me.ColumnHeader1.Width = 145
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "상태"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "수강시작일"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "수강종료일"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "다음납부일"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "수납금액"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "미납금"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 80
        '
        'pnlPayList
        '
        Me.pnlPayList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlPayList.Controls.Add(Me.pnlKsNetPayment)
        Me.pnlPayList.Controls.Add(Me.btnEtcAdd)
        Me.pnlPayList.Controls.Add(Me.lvPayment)
        Me.pnlPayList.Controls.Add(Me.btnItemModify)
        Me.pnlPayList.Controls.Add(Me.Label6)
        Me.pnlPayList.Location = New System.Drawing.Point(8, 104)
        Me.pnlPayList.Name = "pnlPayList"
        Me.pnlPayList.Size = New System.Drawing.Size(680, 336)
        Me.pnlPayList.Style3D = True
        Me.pnlPayList.StyleNo = False
        Me.pnlPayList.StyleNoOutLine = False
        Me.pnlPayList.StyleToolBar = False
        Me.pnlPayList.TabIndex = 1
        '
        'pnlKsNetPayment
        '
        Me.pnlKsNetPayment.BackColor = System.Drawing.Color.White
        Me.pnlKsNetPayment.Controls.Add(Me.pnlSign)
        Me.pnlKsNetPayment.Controls.Add(Me.txtKsNetNotice)
        Me.pnlKsNetPayment.Location = New System.Drawing.Point(168, 144)
        Me.pnlKsNetPayment.Name = "pnlKsNetPayment"
        Me.pnlKsNetPayment.Size = New System.Drawing.Size(340, 52)
        Me.pnlKsNetPayment.Style3D = True
        Me.pnlKsNetPayment.StyleNo = False
        Me.pnlKsNetPayment.StyleNoOutLine = False
        Me.pnlKsNetPayment.StyleToolBar = False
        Me.pnlKsNetPayment.TabIndex = 17
        Me.pnlKsNetPayment.Visible = False
        '
        'pnlSign
        '
        Me.pnlSign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSign.Location = New System.Drawing.Point(42, 48)
        Me.pnlSign.Name = "pnlSign"
        Me.pnlSign.Size = New System.Drawing.Size(256, 128)
        Me.pnlSign.Style3D = True
        Me.pnlSign.StyleNo = False
        Me.pnlSign.StyleNoOutLine = False
        Me.pnlSign.StyleToolBar = False
        Me.pnlSign.TabIndex = 17
        Me.pnlSign.Visible = False
        '
        'txtKsNetNotice
        '
        Me.txtKsNetNotice.BackColor = System.Drawing.Color.Transparent
        Me.txtKsNetNotice.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtKsNetNotice.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtKsNetNotice.Location = New System.Drawing.Point(16, 16)
        Me.txtKsNetNotice.Name = "txtKsNetNotice"
        Me.txtKsNetNotice.Size = New System.Drawing.Size(304, 23)
        Me.txtKsNetNotice.TabIndex = 0
        Me.txtKsNetNotice.Text = "신용카드 단말기에서 결제를 진행하세요."
        Me.txtKsNetNotice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnEtcAdd
        '
        Me.btnEtcAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEtcAdd.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.ButtonThree
        Me.btnEtcAdd.Location = New System.Drawing.Point(472, 304)
        Me.btnEtcAdd.Name = "btnEtcAdd"
        Me.btnEtcAdd.SetImageXGap = 0
        Me.btnEtcAdd.SetImageYGap = 0
        Me.btnEtcAdd.SetXGap = 0
        Me.btnEtcAdd.SetYGap = 0
        Me.btnEtcAdd.Size = New System.Drawing.Size(96, 24)
        Me.btnEtcAdd.TabIndex = 3
        Me.btnEtcAdd.Text = "기타추가"
        Me.btnEtcAdd.UseVisualStyleBackColor = True
        '
        'lblCreditAble
        '
        Me.lblCreditAble.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCreditAble.Image = CType(resources.GetObject("lblCreditAble.Image"), System.Drawing.Image)
        Me.lblCreditAble.Location = New System.Drawing.Point(600, 8)
        Me.lblCreditAble.Name = "lblCreditAble"
        Me.lblCreditAble.Size = New System.Drawing.Size(88, 88)
        Me.lblCreditAble.TabIndex = 14
        Me.lblCreditAble.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCreditAble.Visible = False
        '
        'UcKsNet_Sign1
        '
        Me.UcKsNet_Sign1.Location = New System.Drawing.Point(384, 24)
        Me.UcKsNet_Sign1.Name = "UcKsNet_Sign1"
        Me.UcKsNet_Sign1.Size = New System.Drawing.Size(128, 64)
        Me.UcKsNet_Sign1.TabIndex = 15
        Me.UcKsNet_Sign1.Visible = False
        '
        'frmMemberPay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(696, 668)
        Me.Controls.Add(Me.UcKsNet_Sign1)
        Me.Controls.Add(Me.lblCreditAble)
        Me.Controls.Add(Me.pnlPayInfo)
        Me.Controls.Add(Me.pnlPayList)
        Me.Controls.Add(Me.UcMemberNamePanel1)
        Me.Name = "frmMemberPay"
        Me.Text = "수납"
        Me.Controls.SetChildIndex(Me.UcMemberNamePanel1, 0)
        Me.Controls.SetChildIndex(Me.pnlPayList, 0)
        Me.Controls.SetChildIndex(Me.pnlPayInfo, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.lblCreditAble, 0)
        Me.Controls.SetChildIndex(Me.UcKsNet_Sign1, 0)
        Me.pnlPayInfo.ResumeLayout(False)
        Me.pnlPayInfo.PerformLayout()
        Me.pnlPayList.ResumeLayout(False)
        Me.pnlPayList.PerformLayout()
        Me.pnlKsNetPayment.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UcMemberNamePanel1 As ucMemberNamePanel
    Friend pnlPayInfo As NControlLibrary3.VistaControls.NgPanel
    Friend txtMemo As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend txtTotal As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents cboPaymentDiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkSendSmsParent As System.Windows.Forms.CheckBox
    Friend WithEvents chkSendSmsMember As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnItemModify As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents imgSubject1 As System.Windows.Forms.ImageList
    Friend WithEvents chkCashReceipt As System.Windows.Forms.CheckBox
    Friend WithEvents txtCashReceiptNum As System.Windows.Forms.Label
    Public WithEvents lvPayment As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend pnlPayList As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents btnEtcAdd As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend txtPayPrice As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents btnAllDiscount As NControlLibrary3.NControlMiniButton
    Friend WithEvents cboCreditCard As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend txtDiscountPrice As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblCreditAble As System.Windows.Forms.Label
    Friend WithEvents UcKsNet_Sign1 As RaldeLin.ucKsNet_Sign
    Friend pnlKsNetPayment As NControlLibrary3.VistaControls.NgPanel
    Friend pnlSign As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents txtKsNetNotice As System.Windows.Forms.Label

#End Region

End Class
