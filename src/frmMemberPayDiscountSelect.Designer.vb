<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberPayDiscountSelect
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

    Friend VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend txtDisPrice As NControlLibrary3.VistaControls.VistaBox
    Friend txtOriPrice As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtDisAmount As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblProgramName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lvDiscount As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend txtProgramMessage As NControlLibrary3.VistaControls.PointLabel

    'Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    'Windows Form 디자이너에서는 절대로 코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel()
        Me.txtDisPrice = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtOriPrice = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtDisAmount = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblProgramName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lvDiscount = New NControlLibrary3.VistaControls.VistaList()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtProgramMessage = New NControlLibrary3.VistaControls.PointLabel()
        Me.VistaPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(456, 344)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(360, 344)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 344)
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.txtDisPrice)
        Me.VistaPanel2.Controls.Add(Me.txtOriPrice)
        Me.VistaPanel2.Controls.Add(Me.txtDisAmount)
        Me.VistaPanel2.Controls.Add(Me.Label4)
        Me.VistaPanel2.Controls.Add(Me.Label2)
        Me.VistaPanel2.Controls.Add(Me.lblProgramName)
        Me.VistaPanel2.Controls.Add(Me.Label3)
        Me.VistaPanel2.Controls.Add(Me.lvDiscount)
        Me.VistaPanel2.Controls.Add(Me.txtProgramMessage)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(536, 328)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 4
        '
        'txtDisPrice
        '
        Me.txtDisPrice.BackColor = System.Drawing.Color.White
        Me.txtDisPrice.fnSetEnterToTabTF = False
        Me.txtDisPrice.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtDisPrice.ForeColor = System.Drawing.Color.Black
        Me.txtDisPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDisPrice.InputAutoComma = True
        Me.txtDisPrice.InputDecimalPoint = False
        Me.txtDisPrice.InputMinus = False
        Me.txtDisPrice.InputNumber = True
        Me.txtDisPrice.InputPlus = False
        Me.txtDisPrice.InputRequire = False
        Me.txtDisPrice.Location = New System.Drawing.Point(128, 288)
        Me.txtDisPrice.MaxLength = 10
        Me.txtDisPrice.Name = "txtDisPrice"
        Me.txtDisPrice.ReadOnly = True
        Me.txtDisPrice.SetBackColorChange = True
        Me.txtDisPrice.Size = New System.Drawing.Size(112, 21)
        Me.txtDisPrice.TabIndex = 12
        Me.txtDisPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDisPrice.TextDefault = ""
        '
        'txtOriPrice
        '
        Me.txtOriPrice.BackColor = System.Drawing.Color.White
        Me.txtOriPrice.fnSetEnterToTabTF = False
        Me.txtOriPrice.ForeColor = System.Drawing.Color.Black
        Me.txtOriPrice.InputAutoComma = False
        Me.txtOriPrice.InputDecimalPoint = False
        Me.txtOriPrice.InputMinus = False
        Me.txtOriPrice.InputNumber = False
        Me.txtOriPrice.InputPlus = False
        Me.txtOriPrice.InputRequire = False
        Me.txtOriPrice.Location = New System.Drawing.Point(408, 321)
        Me.txtOriPrice.MaxLength = 20
        Me.txtOriPrice.Name = "txtOriPrice"
        Me.txtOriPrice.ReadOnly = True
        Me.txtOriPrice.SetBackColorChange = True
        Me.txtOriPrice.Size = New System.Drawing.Size(112, 21)
        Me.txtOriPrice.TabIndex = 11
        Me.txtOriPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtOriPrice.TextDefault = ""
        Me.txtOriPrice.Visible = False
        '
        'txtDisAmount
        '
        Me.txtDisAmount.BackColor = System.Drawing.Color.Transparent
        Me.txtDisAmount.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtDisAmount.Location = New System.Drawing.Point(248, 287)
        Me.txtDisAmount.Name = "txtDisAmount"
        Me.txtDisAmount.Size = New System.Drawing.Size(272, 23)
        Me.txtDisAmount.TabIndex = 8
        Me.txtDisAmount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtDisAmount.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 287)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "할인 적용 금액:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(296, 320)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "원 금액:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'lblProgramName
        '
        Me.lblProgramName.BackColor = System.Drawing.Color.Transparent
        Me.lblProgramName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblProgramName.ForeColor = System.Drawing.Color.Blue
        Me.lblProgramName.Location = New System.Drawing.Point(128, 256)
        Me.lblProgramName.Name = "lblProgramName"
        Me.lblProgramName.Size = New System.Drawing.Size(336, 23)
        Me.lblProgramName.TabIndex = 2
        Me.lblProgramName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 256)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "할인 프로그램:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvDiscount
        '
        Me.lvDiscount.AllowColumnReorder = True
        Me.lvDiscount.AutoSizeColumn = False
        Me.lvDiscount.AutoSort = True
        Me.lvDiscount.AutoSortEndUpdate = True
        Me.lvDiscount.CheckBoxes = True
        Me.lvDiscount.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvDiscount.fnSetColumnSizeSaveTF = True
        Me.lvDiscount.FullRowSelect = True
        Me.lvDiscount.GridLines = True
        Me.lvDiscount.HideSelection = False
        Me.lvDiscount.Location = New System.Drawing.Point(16, 16)
        Me.lvDiscount.Name = "lvDiscount"
        Me.lvDiscount.Size = New System.Drawing.Size(504, 232)
        Me.lvDiscount.TabIndex = 0
        Me.lvDiscount.UseCompatibleStateImageBehavior = False
        Me.lvDiscount.vcCurrentIndex = -1
        Me.lvDiscount.vcCurrentListItemKey = ""
        Me.lvDiscount.vcSelectedIndex = -1
        Me.lvDiscount.View = System.Windows.Forms.View.Details
        Me.lvDiscount.VScrollPosition = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "할인 프로그램"
        Me.ColumnHeader1.Width = 200
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "할인금액"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 90
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "절사"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 80
        '
        'txtProgramMessage
        '
        Me.txtProgramMessage.ActionPoint = False
        Me.txtProgramMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.txtProgramMessage.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtProgramMessage.Location = New System.Drawing.Point(128, 256)
        Me.txtProgramMessage.Name = "txtProgramMessage"
        Me.txtProgramMessage.Size = New System.Drawing.Size(392, 23)
        Me.txtProgramMessage.TabIndex = 3
        Me.txtProgramMessage.Text = "적용할 할인 프로그램을 위의 리스트에서 선택하여 주세요."
        Me.txtProgramMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberPayDiscountSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(552, 376)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "frmMemberPayDiscountSelect"
        Me.Text = "할인 프로그램 선택"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
