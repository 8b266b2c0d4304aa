<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProductOrderAdd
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProductOrderAdd))
        Me.imgThumbnail = New System.Windows.Forms.ImageList(Me.components)
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label2 = New System.Windows.Forms.Label
        Me.lvOrder = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtPaymentPrice = New NControlLibrary3.VistaControls.VistaBox
        Me.txtAllPrice = New NControlLibrary3.VistaControls.VistaBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.VistaPanel19 = New NControlLibrary3.VistaControls.NgPanel
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.btnProductAdd = New NControlLibrary3.VistaControls.VistaButton
        Me.VistaPanel3 = New NControlLibrary3.VistaControls.NgPanel
        Me.lblProductImage = New System.Windows.Forms.Label
        Me.btnProductDetail = New NControlLibrary3.VistaControls.VistaButton
        Me.lblProductDesc = New System.Windows.Forms.Label
        Me.lblProductTitle = New System.Windows.Forms.Label
        Me.lvProduct = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.VistaPanel2.SuspendLayout()
        Me.VistaPanel19.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.VistaPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(560, 544)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(464, 544)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 544)
        '
        'imgThumbnail
        '
        Me.imgThumbnail.ImageStream = CType(resources.GetObject("imgThumbnail.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgThumbnail.TransparentColor = System.Drawing.Color.Transparent
        Me.imgThumbnail.Images.SetKeyName(0, "image_0.gif")
        Me.imgThumbnail.Images.SetKeyName(1, "image_1.gif")
        Me.imgThumbnail.Images.SetKeyName(2, "image_2.gif")
        Me.imgThumbnail.Images.SetKeyName(3, "image_3.gif")
        Me.imgThumbnail.Images.SetKeyName(4, "image_4.gif")
        Me.imgThumbnail.Images.SetKeyName(5, "image_5.gif")
        Me.imgThumbnail.Images.SetKeyName(6, "image_6.gif")
        Me.imgThumbnail.Images.SetKeyName(7, "image_7.gif")
        Me.imgThumbnail.Images.SetKeyName(8, "image_8.gif")
        Me.imgThumbnail.Images.SetKeyName(9, "kr-6900.jpg")
        Me.imgThumbnail.Images.SetKeyName(10, "80x80 _ rf1.png")
        Me.imgThumbnail.Images.SetKeyName(11, "80x80 _ rf2.png")
        '
        'imgIcon
        '
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcon.Images.SetKeyName(0, "note1.gif")
        Me.imgIcon.Images.SetKeyName(1, "sms_disable.gif")
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.Label2)
        Me.VistaPanel2.Controls.Add(Me.lvOrder)
        Me.VistaPanel2.Controls.Add(Me.Label5)
        Me.VistaPanel2.Controls.Add(Me.Label8)
        Me.VistaPanel2.Controls.Add(Me.txtPaymentPrice)
        Me.VistaPanel2.Controls.Add(Me.txtAllPrice)
        Me.VistaPanel2.Controls.Add(Me.Label4)
        Me.VistaPanel2.Controls.Add(Me.Label9)
        Me.VistaPanel2.Controls.Add(Me.Label3)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 352)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(640, 184)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(608, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "고객님께서 구매할 상품 목록입니다. 삭제를 원하시면 더블클릭하여 주세요."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.lvOrder.Size = New System.Drawing.Size(608, 96)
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
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(256, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 23)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "원"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(600, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 23)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "원"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPaymentPrice
        '
        Me.txtPaymentPrice.BackColor = System.Drawing.Color.White
        Me.txtPaymentPrice.fnSetEnterToTabTF = False
        Me.txtPaymentPrice.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPaymentPrice.ForeColor = System.Drawing.Color.Red
        Me.txtPaymentPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPaymentPrice.InputAutoComma = True
        Me.txtPaymentPrice.InputDecimalPoint = False
        Me.txtPaymentPrice.InputMinus = False
        Me.txtPaymentPrice.InputNumber = True
        Me.txtPaymentPrice.InputPlus = False
        Me.txtPaymentPrice.InputRequire = False
        Me.txtPaymentPrice.Location = New System.Drawing.Point(128, 145)
        Me.txtPaymentPrice.MaxLength = 20
        Me.txtPaymentPrice.Name = "txtPaymentPrice"
        Me.txtPaymentPrice.ReadOnly = True
        Me.txtPaymentPrice.SetBackColorChange = True
        Me.txtPaymentPrice.Size = New System.Drawing.Size(128, 21)
        Me.txtPaymentPrice.TabIndex = 3
        Me.txtPaymentPrice.TabStop = False
        Me.txtPaymentPrice.Text = "0"
        Me.txtPaymentPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaymentPrice.TextDefault = ""
        '
        'txtAllPrice
        '
        Me.txtAllPrice.BackColor = System.Drawing.Color.White
        Me.txtAllPrice.fnSetEnterToTabTF = False
        Me.txtAllPrice.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAllPrice.ForeColor = System.Drawing.Color.Black
        Me.txtAllPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAllPrice.InputAutoComma = True
        Me.txtAllPrice.InputDecimalPoint = False
        Me.txtAllPrice.InputMinus = False
        Me.txtAllPrice.InputNumber = True
        Me.txtAllPrice.InputPlus = False
        Me.txtAllPrice.InputRequire = False
        Me.txtAllPrice.Location = New System.Drawing.Point(472, 145)
        Me.txtAllPrice.MaxLength = 20
        Me.txtAllPrice.Name = "txtAllPrice"
        Me.txtAllPrice.ReadOnly = True
        Me.txtAllPrice.SetBackColorChange = True
        Me.txtAllPrice.Size = New System.Drawing.Size(128, 21)
        Me.txtAllPrice.TabIndex = 3
        Me.txtAllPrice.TabStop = False
        Me.txtAllPrice.Text = "0"
        Me.txtAllPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAllPrice.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "결제금액:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(360, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 23)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "합계금액:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(280, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(344, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "*주문 합계가 100,000원 미만시 택배비가 자동 부가됩니다."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Visible = False
        '
        'VistaPanel19
        '
        Me.VistaPanel19.Controls.Add(Me.VistaPanel1)
        Me.VistaPanel19.Controls.Add(Me.lvProduct)
        Me.VistaPanel19.Controls.Add(Me.Label6)
        Me.VistaPanel19.Controls.Add(Me.Label1)
        Me.VistaPanel19.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel19.Name = "VistaPanel19"
        Me.VistaPanel19.Size = New System.Drawing.Size(640, 336)
        Me.VistaPanel19.Style3D = True
        Me.VistaPanel19.StyleNo = False
        Me.VistaPanel19.StyleNoOutLine = False
        Me.VistaPanel19.StyleToolBar = False
        Me.VistaPanel19.TabIndex = 0
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnProductAdd)
        Me.VistaPanel1.Controls.Add(Me.VistaPanel3)
        Me.VistaPanel1.Controls.Add(Me.btnProductDetail)
        Me.VistaPanel1.Controls.Add(Me.lblProductDesc)
        Me.VistaPanel1.Controls.Add(Me.lblProductTitle)
        Me.VistaPanel1.Location = New System.Drawing.Point(16, 208)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(608, 112)
        Me.VistaPanel1.Style3D = False
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 2
        '
        'btnProductAdd
        '
        Me.btnProductAdd.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Purple
        Me.btnProductAdd.Location = New System.Drawing.Point(504, 72)
        Me.btnProductAdd.Name = "btnProductAdd"
        Me.btnProductAdd.SetImageXGap = 0
        Me.btnProductAdd.SetImageYGap = 0
        Me.btnProductAdd.SetXGap = 0
        Me.btnProductAdd.SetYGap = 0
        Me.btnProductAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnProductAdd.TabIndex = 4
        Me.btnProductAdd.Text = "상품 추가"
        Me.btnProductAdd.UseVisualStyleBackColor = True
        '
        'VistaPanel3
        '
        Me.VistaPanel3.Controls.Add(Me.lblProductImage)
        Me.VistaPanel3.Location = New System.Drawing.Point(16, 16)
        Me.VistaPanel3.Name = "VistaPanel3"
        Me.VistaPanel3.Size = New System.Drawing.Size(82, 82)
        Me.VistaPanel3.Style3D = True
        Me.VistaPanel3.StyleNo = False
        Me.VistaPanel3.StyleNoOutLine = False
        Me.VistaPanel3.StyleToolBar = False
        Me.VistaPanel3.TabIndex = 0
        '
        'lblProductImage
        '
        Me.lblProductImage.BackColor = System.Drawing.Color.Transparent
        Me.lblProductImage.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblProductImage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblProductImage.ImageKey = "image_0.gif"
        Me.lblProductImage.ImageList = Me.imgThumbnail
        Me.lblProductImage.Location = New System.Drawing.Point(1, 1)
        Me.lblProductImage.Name = "lblProductImage"
        Me.lblProductImage.Size = New System.Drawing.Size(80, 80)
        Me.lblProductImage.TabIndex = 0
        '
        'btnProductDetail
        '
        Me.btnProductDetail.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Purple
        Me.btnProductDetail.Location = New System.Drawing.Point(360, 72)
        Me.btnProductDetail.Name = "btnProductDetail"
        Me.btnProductDetail.SetImageXGap = 0
        Me.btnProductDetail.SetImageYGap = 0
        Me.btnProductDetail.SetXGap = 0
        Me.btnProductDetail.SetYGap = 0
        Me.btnProductDetail.Size = New System.Drawing.Size(136, 24)
        Me.btnProductDetail.TabIndex = 3
        Me.btnProductDetail.Text = "보다 자세한 설명 보기"
        Me.btnProductDetail.UseVisualStyleBackColor = True
        '
        'lblProductDesc
        '
        Me.lblProductDesc.BackColor = System.Drawing.Color.Transparent
        Me.lblProductDesc.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblProductDesc.ForeColor = System.Drawing.Color.Gray
        Me.lblProductDesc.Location = New System.Drawing.Point(104, 40)
        Me.lblProductDesc.Name = "lblProductDesc"
        Me.lblProductDesc.Size = New System.Drawing.Size(488, 32)
        Me.lblProductDesc.TabIndex = 2
        '
        'lblProductTitle
        '
        Me.lblProductTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblProductTitle.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblProductTitle.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblProductTitle.Location = New System.Drawing.Point(104, 16)
        Me.lblProductTitle.Name = "lblProductTitle"
        Me.lblProductTitle.Size = New System.Drawing.Size(488, 23)
        Me.lblProductTitle.TabIndex = 1
        Me.lblProductTitle.Text = "해당 장비를 선택하면 설명을 볼 수 있습니다."
        Me.lblProductTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvProduct
        '
        Me.lvProduct.AllowColumnReorder = True
        Me.lvProduct.AutoSizeColumn = False
        Me.lvProduct.AutoSort = True
        Me.lvProduct.AutoSortEndUpdate = True
        Me.lvProduct.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvProduct.fnSetColumnSizeSaveTF = True
        Me.lvProduct.FullRowSelect = True
        Me.lvProduct.GridLines = True
        Me.lvProduct.HideSelection = False
        Me.lvProduct.Location = New System.Drawing.Point(16, 40)
        Me.lvProduct.MultiSelect = False
        Me.lvProduct.Name = "lvProduct"
        Me.lvProduct.Size = New System.Drawing.Size(608, 160)
        Me.lvProduct.SmallImageList = Me.imgIcon
        Me.lvProduct.TabIndex = 1
        Me.lvProduct.UseCompatibleStateImageBehavior = False
        Me.lvProduct.vcCurrentIndex = -1
        Me.lvProduct.vcCurrentListItemKey = ""
        Me.lvProduct.vcSelectedIndex = -1
        Me.lvProduct.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "상품명"
        Me.ColumnHeader1.Width = 400
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "금액"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "인기"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(520, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "(VAT 별도)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(608, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "신청할 장비를 선택한 후 [상품 추가]를 하여 주세요."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmProductOrderAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(656, 576)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Controls.Add(Me.VistaPanel19)
        Me.Name = "frmProductOrderAdd"
        Me.Text = "부가 장비 신청"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel19, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel2.PerformLayout()
        Me.VistaPanel19.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgThumbnail As System.Windows.Forms.ImageList
    Friend WithEvents imgIcon As System.Windows.Forms.ImageList
    Friend WithEvents VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lvOrder As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAllPrice As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents VistaPanel19 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents btnProductAdd As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents VistaPanel3 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents lblProductImage As System.Windows.Forms.Label
    Friend WithEvents btnProductDetail As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents lblProductDesc As System.Windows.Forms.Label
    Friend WithEvents lblProductTitle As System.Windows.Forms.Label
    Friend WithEvents lvProduct As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend txtPaymentPrice As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
