<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProductOrderSelectItem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProductOrderSelectItem))
        Me.imgThumbnail = New System.Windows.Forms.ImageList(Me.components)
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblPrice = New System.Windows.Forms.Label
        Me.VistaPanel3 = New NControlLibrary3.VistaControls.NgPanel
        Me.lblProductImage = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.nudAmount = New System.Windows.Forms.NumericUpDown
        Me.txtOrderPriceSum = New NControlLibrary3.VistaControls.VistaBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblProductDesc = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblProductName = New System.Windows.Forms.Label
        Me.VistaPanel1.SuspendLayout()
        Me.VistaPanel3.SuspendLayout()
        CType(Me.nudAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(368, 200)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(272, 200)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 200)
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
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.Label2)
        Me.VistaPanel1.Controls.Add(Me.lblPrice)
        Me.VistaPanel1.Controls.Add(Me.VistaPanel3)
        Me.VistaPanel1.Controls.Add(Me.Label1)
        Me.VistaPanel1.Controls.Add(Me.nudAmount)
        Me.VistaPanel1.Controls.Add(Me.txtOrderPriceSum)
        Me.VistaPanel1.Controls.Add(Me.Label4)
        Me.VistaPanel1.Controls.Add(Me.lblProductDesc)
        Me.VistaPanel1.Controls.Add(Me.Label5)
        Me.VistaPanel1.Controls.Add(Me.lblProductName)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(448, 184)
        Me.VistaPanel1.Style3D = True
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(240, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "원"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPrice
        '
        Me.lblPrice.BackColor = System.Drawing.Color.Transparent
        Me.lblPrice.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPrice.ForeColor = System.Drawing.Color.Red
        Me.lblPrice.Location = New System.Drawing.Point(112, 72)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(152, 23)
        Me.lblPrice.TabIndex = 2
        Me.lblPrice.Text = "0원"
        Me.lblPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.VistaPanel3.TabIndex = 10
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
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(208, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 23)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "*수량을 선택하여 주세요."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudAmount
        '
        Me.nudAmount.Location = New System.Drawing.Point(128, 113)
        Me.nudAmount.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudAmount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudAmount.Name = "nudAmount"
        Me.nudAmount.Size = New System.Drawing.Size(72, 21)
        Me.nudAmount.TabIndex = 4
        Me.nudAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAmount.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtOrderPriceSum
        '
        Me.txtOrderPriceSum.BackColor = System.Drawing.Color.White
        Me.txtOrderPriceSum.fnSetEnterToTabTF = False
        Me.txtOrderPriceSum.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtOrderPriceSum.ForeColor = System.Drawing.Color.Black
        Me.txtOrderPriceSum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtOrderPriceSum.InputAutoComma = True
        Me.txtOrderPriceSum.InputDecimalPoint = False
        Me.txtOrderPriceSum.InputMinus = False
        Me.txtOrderPriceSum.InputNumber = True
        Me.txtOrderPriceSum.InputPlus = False
        Me.txtOrderPriceSum.InputRequire = False
        Me.txtOrderPriceSum.Location = New System.Drawing.Point(128, 145)
        Me.txtOrderPriceSum.MaxLength = 10
        Me.txtOrderPriceSum.Name = "txtOrderPriceSum"
        Me.txtOrderPriceSum.ReadOnly = True
        Me.txtOrderPriceSum.SetBackColorChange = True
        Me.txtOrderPriceSum.Size = New System.Drawing.Size(112, 21)
        Me.txtOrderPriceSum.TabIndex = 7
        Me.txtOrderPriceSum.TabStop = False
        Me.txtOrderPriceSum.Text = "0"
        Me.txtOrderPriceSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtOrderPriceSum.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "합계 금액:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProductDesc
        '
        Me.lblProductDesc.BackColor = System.Drawing.Color.Transparent
        Me.lblProductDesc.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblProductDesc.ForeColor = System.Drawing.Color.Gray
        Me.lblProductDesc.Location = New System.Drawing.Point(112, 40)
        Me.lblProductDesc.Name = "lblProductDesc"
        Me.lblProductDesc.Size = New System.Drawing.Size(320, 32)
        Me.lblProductDesc.TabIndex = 1
        Me.lblProductDesc.Text = "상품 간단 설명"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "수량:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProductName
        '
        Me.lblProductName.BackColor = System.Drawing.Color.Transparent
        Me.lblProductName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblProductName.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblProductName.Location = New System.Drawing.Point(112, 16)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(320, 23)
        Me.lblProductName.TabIndex = 0
        Me.lblProductName.Text = "상품명"
        Me.lblProductName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmProductOrderSelectItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(464, 232)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmProductOrderSelectItem"
        Me.Text = "상품 선택"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.VistaPanel3.ResumeLayout(False)
        CType(Me.nudAmount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgThumbnail As System.Windows.Forms.ImageList
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend VistaPanel3 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents lblProductImage As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudAmount As System.Windows.Forms.NumericUpDown
    Friend txtOrderPriceSum As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblProductDesc As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblProductName As System.Windows.Forms.Label

End Class
