<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCashReceiptAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCashReceiptAdd))
        Me.pnlInfo = New NControlLibrary3.VistaControls.NgPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel()
        Me.lblLogo = New System.Windows.Forms.Label()
        Me.txtIdentityNumber = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lvNumber = New NControlLibrary3.VistaControls.VistaList()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtpAccountTime = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtpAccountDate = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblInputCount = New System.Windows.Forms.Label()
        Me.pnlInfo.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(368, 416)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(272, 416)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 416)
        '
        'pnlInfo
        '
        Me.pnlInfo.Controls.Add(Me.Label1)
        Me.pnlInfo.Controls.Add(Me.VistaPanel1)
        Me.pnlInfo.Controls.Add(Me.txtIdentityNumber)
        Me.pnlInfo.Controls.Add(Me.Label3)
        Me.pnlInfo.Controls.Add(Me.lvNumber)
        Me.pnlInfo.Controls.Add(Me.Label6)
        Me.pnlInfo.Controls.Add(Me.dtpAccountTime)
        Me.pnlInfo.Controls.Add(Me.Label5)
        Me.pnlInfo.Controls.Add(Me.dtpAccountDate)
        Me.pnlInfo.Controls.Add(Me.Label4)
        Me.pnlInfo.Controls.Add(Me.Label2)
        Me.pnlInfo.Controls.Add(Me.lblInputCount)
        Me.pnlInfo.Location = New System.Drawing.Point(8, 8)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(448, 400)
        Me.pnlInfo.Style3D = True
        Me.pnlInfo.StyleNo = False
        Me.pnlInfo.StyleNoOutLine = False
        Me.pnlInfo.StyleToolBar = False
        Me.pnlInfo.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(96, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(344, 48)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "한빛매니저를 통한 인터넷 현금영수증 발급은 국세청에 정상 등록되니 주의하시기 바랍니다. 원치 않으면 [창 닫기]버튼을 클릭하여 주세요."
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.lblLogo)
        Me.VistaPanel1.Location = New System.Drawing.Point(16, 16)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.VistaPanel1.Size = New System.Drawing.Size(72, 64)
        Me.VistaPanel1.Style3D = False
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 15
        '
        'lblLogo
        '
        Me.lblLogo.BackColor = System.Drawing.Color.Transparent
        Me.lblLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLogo.Image = CType(resources.GetObject("lblLogo.Image"), System.Drawing.Image)
        Me.lblLogo.Location = New System.Drawing.Point(1, 1)
        Me.lblLogo.Name = "lblLogo"
        Me.lblLogo.Size = New System.Drawing.Size(70, 62)
        Me.lblLogo.TabIndex = 0
        Me.lblLogo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIdentityNumber
        '
        Me.txtIdentityNumber.BackColor = System.Drawing.Color.White
        Me.txtIdentityNumber.fnSetEnterToTabTF = False
        Me.txtIdentityNumber.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtIdentityNumber.ForeColor = System.Drawing.Color.Black
        Me.txtIdentityNumber.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIdentityNumber.InputAutoComma = False
        Me.txtIdentityNumber.InputDecimalPoint = False
        Me.txtIdentityNumber.InputMinus = False
        Me.txtIdentityNumber.InputNumber = True
        Me.txtIdentityNumber.InputPlus = False
        Me.txtIdentityNumber.InputRequire = False
        Me.txtIdentityNumber.Location = New System.Drawing.Point(104, 297)
        Me.txtIdentityNumber.MaxLength = 13
        Me.txtIdentityNumber.Name = "txtIdentityNumber"
        Me.txtIdentityNumber.SetBackColorChange = True
        Me.txtIdentityNumber.Size = New System.Drawing.Size(328, 21)
        Me.txtIdentityNumber.TabIndex = 5
        Me.txtIdentityNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIdentityNumber.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 296)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "확인번호:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvNumber
        '
        Me.lvNumber.AllowColumnReorder = True
        Me.lvNumber.AutoSizeColumn = False
        Me.lvNumber.AutoSort = True
        Me.lvNumber.AutoSortEndUpdate = True
        Me.lvNumber.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvNumber.fnSetColumnSizeSaveTF = True
        Me.lvNumber.FullRowSelect = True
        Me.lvNumber.GridLines = True
        Me.lvNumber.HideSelection = False
        Me.lvNumber.Location = New System.Drawing.Point(16, 128)
        Me.lvNumber.MultiSelect = False
        Me.lvNumber.Name = "lvNumber"
        Me.lvNumber.Size = New System.Drawing.Size(416, 160)
        Me.lvNumber.SmallImageList = Me.imgIcon
        Me.lvNumber.TabIndex = 3
        Me.lvNumber.UseCompatibleStateImageBehavior = False
        Me.lvNumber.vcCurrentIndex = -1
        Me.lvNumber.vcCurrentListItemKey = ""
        Me.lvNumber.vcSelectedIndex = -1
        Me.lvNumber.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "구분"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "번호구분"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "확인번호"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 120
        '
        'imgIcon
        '
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcon.Images.SetKeyName(0, "mobile.gif")
        Me.imgIcon.Images.SetKeyName(1, "e_1.gif")
        Me.imgIcon.Images.SetKeyName(2, "ew_1.gif")
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(248, 328)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(184, 23)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "*1일 전까지 지정 가능"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpAccountTime
        '
        Me.dtpAccountTime.CustomFormat = "tt HH시 mm분 ss초"
        Me.dtpAccountTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAccountTime.Location = New System.Drawing.Point(104, 361)
        Me.dtpAccountTime.Name = "dtpAccountTime"
        Me.dtpAccountTime.ShowUpDown = True
        Me.dtpAccountTime.Size = New System.Drawing.Size(136, 21)
        Me.dtpAccountTime.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 360)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 23)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "발급시간:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpAccountDate
        '
        Me.dtpAccountDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpAccountDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAccountDate.Location = New System.Drawing.Point(104, 329)
        Me.dtpAccountDate.Name = "dtpAccountDate"
        Me.dtpAccountDate.Size = New System.Drawing.Size(136, 21)
        Me.dtpAccountDate.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 328)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "발급일자:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(424, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "현금영수증 발급을 위한 신분확인번호를 선택 또는 입력하여 주세요."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInputCount
        '
        Me.lblInputCount.BackColor = System.Drawing.Color.Transparent
        Me.lblInputCount.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblInputCount.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblInputCount.Location = New System.Drawing.Point(96, 16)
        Me.lblInputCount.Name = "lblInputCount"
        Me.lblInputCount.Size = New System.Drawing.Size(344, 23)
        Me.lblInputCount.TabIndex = 0
        Me.lblInputCount.Text = "국세청 인터넷 현금영수증 발급"
        Me.lblInputCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCashReceiptAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(464, 448)
        Me.Controls.Add(Me.pnlInfo)
        Me.Name = "frmCashReceiptAdd"
        Me.Text = "국세청 현금영수증 발급"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.pnlInfo, 0)
        Me.pnlInfo.ResumeLayout(False)
        Me.pnlInfo.PerformLayout()
        Me.VistaPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlInfo As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents lblLogo As System.Windows.Forms.Label
    Friend WithEvents txtIdentityNumber As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lvNumber As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtpAccountTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpAccountDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblInputCount As System.Windows.Forms.Label
    Friend WithEvents imgIcon As System.Windows.Forms.ImageList
End Class
