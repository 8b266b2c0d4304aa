<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMessageCallReg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMessageCallReg))
        Me.btnMemberModify = New NControlLibrary3.VistaControls.VistaButton
        Me.btnSendSms = New NControlLibrary3.VistaControls.VistaButton
        Me.btnMemberAdd = New NControlLibrary3.VistaControls.VistaButton
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel
        Me.lvSender = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.mnuPhoneList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.txtSenderNumber = New NControlLibrary3.VistaControls.VistaBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtMemo = New NControlLibrary3.VistaControls.VistaBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtRegDate = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtTitle = New NControlLibrary3.VistaControls.VistaBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnCallList = New NControlLibrary3.VistaControls.NgPanel
        Me.lvCall = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.dtpCall = New NControlLibrary3.NControlDateTermPicker
        Me.UcMemberNamePanel1 = New RaldeLin.ucMemberNamePanel
        Me.btnSearch = New NControlLibrary3.VistaControls.VistaButton
        Me.imgCall = New System.Windows.Forms.ImageList(Me.components)
        Me.VistaPanel2.SuspendLayout()
        Me.mnuPhoneList.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnCallList.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(337, 509)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(241, 509)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 509)
        Me.btnErrorReports.Visible = False
        '
        'btnMemberModify
        '
        Me.btnMemberModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMemberModify.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Mint
        Me.btnMemberModify.Location = New System.Drawing.Point(200, 509)
        Me.btnMemberModify.Name = "btnMemberModify"
        Me.btnMemberModify.SetImageXGap = 0
        Me.btnMemberModify.SetImageYGap = 0
        Me.btnMemberModify.SetXGap = 0
        Me.btnMemberModify.SetYGap = 0
        Me.btnMemberModify.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberModify.TabIndex = 77
        Me.btnMemberModify.Text = "수정"
        Me.btnMemberModify.UseVisualStyleBackColor = True
        Me.btnMemberModify.Visible = False
        '
        'btnSendSms
        '
        Me.btnSendSms.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSendSms.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Mint
        Me.btnSendSms.Location = New System.Drawing.Point(296, 509)
        Me.btnSendSms.Name = "btnSendSms"
        Me.btnSendSms.SetImageXGap = 0
        Me.btnSendSms.SetImageYGap = 0
        Me.btnSendSms.SetXGap = 0
        Me.btnSendSms.SetYGap = 0
        Me.btnSendSms.Size = New System.Drawing.Size(88, 24)
        Me.btnSendSms.TabIndex = 78
        Me.btnSendSms.Text = "SMS전송"
        Me.btnSendSms.UseVisualStyleBackColor = True
        Me.btnSendSms.Visible = False
        '
        'btnMemberAdd
        '
        Me.btnMemberAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMemberAdd.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Mint
        Me.btnMemberAdd.Location = New System.Drawing.Point(104, 509)
        Me.btnMemberAdd.Name = "btnMemberAdd"
        Me.btnMemberAdd.SetImageXGap = 0
        Me.btnMemberAdd.SetImageYGap = 0
        Me.btnMemberAdd.SetXGap = 0
        Me.btnMemberAdd.SetYGap = 0
        Me.btnMemberAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberAdd.TabIndex = 76
        Me.btnMemberAdd.Text = "신규등록"
        Me.btnMemberAdd.UseVisualStyleBackColor = True
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.lvSender)
        Me.VistaPanel2.Controls.Add(Me.txtSenderNumber)
        Me.VistaPanel2.Controls.Add(Me.Label6)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 64)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(416, 136)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 73
        Me.VistaPanel2.Visible = False
        '
        'lvSender
        '
        Me.lvSender.AllowColumnReorder = True
        Me.lvSender.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvSender.AutoSizeColumn = False
        Me.lvSender.AutoSort = True
        Me.lvSender.AutoSortEndUpdate = True
        Me.lvSender.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4})
        Me.lvSender.ContextMenuStrip = Me.mnuPhoneList
        Me.lvSender.fnSetColumnSizeSaveTF = True
        Me.lvSender.FullRowSelect = True
        Me.lvSender.GridLines = True
        Me.lvSender.HideSelection = False
        Me.lvSender.Location = New System.Drawing.Point(88, 16)
        Me.lvSender.Name = "lvSender"
        Me.lvSender.Size = New System.Drawing.Size(312, 104)
        Me.lvSender.TabIndex = 59
        Me.lvSender.UseCompatibleStateImageBehavior = False
        Me.lvSender.vcCurrentIndex = -1
        Me.lvSender.vcCurrentListItemKey = ""
        Me.lvSender.vcSelectedIndex = -1
        Me.lvSender.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "발신정보"
        Me.ColumnHeader4.Width = 200
        '
        'mnuPhoneList
        '
        Me.mnuPhoneList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnDelete})
        Me.mnuPhoneList.Name = "mnuPhoneList"
        Me.mnuPhoneList.Size = New System.Drawing.Size(99, 26)
        '
        'btnDelete
        '
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(98, 22)
        Me.btnDelete.Text = "삭제"
        '
        'txtSenderNumber
        '
        Me.txtSenderNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSenderNumber.BackColor = System.Drawing.Color.White
        Me.txtSenderNumber.fnSetEnterToTabTF = False
        Me.txtSenderNumber.ForeColor = System.Drawing.Color.Black
        Me.txtSenderNumber.InputAutoComma = False
        Me.txtSenderNumber.InputDecimalPoint = False
        Me.txtSenderNumber.InputMinus = False
        Me.txtSenderNumber.InputNumber = False
        Me.txtSenderNumber.InputPlus = False
        Me.txtSenderNumber.InputRequire = False
        Me.txtSenderNumber.Location = New System.Drawing.Point(24, 40)
        Me.txtSenderNumber.MaxLength = 100
        Me.txtSenderNumber.Name = "txtSenderNumber"
        Me.txtSenderNumber.ReadOnly = True
        Me.txtSenderNumber.SetBackColorChange = True
        Me.txtSenderNumber.Size = New System.Drawing.Size(160, 21)
        Me.txtSenderNumber.TabIndex = 2
        Me.txtSenderNumber.TabStop = False
        Me.txtSenderNumber.TextDefault = ""
        Me.txtSenderNumber.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(8, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "발신정보"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.Label1)
        Me.VistaPanel1.Controls.Add(Me.txtMemo)
        Me.VistaPanel1.Controls.Add(Me.Label3)
        Me.VistaPanel1.Controls.Add(Me.Label4)
        Me.VistaPanel1.Controls.Add(Me.txtRegDate)
        Me.VistaPanel1.Controls.Add(Me.Label5)
        Me.VistaPanel1.Controls.Add(Me.txtTitle)
        Me.VistaPanel1.Controls.Add(Me.Label2)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 104)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(416, 200)
        Me.VistaPanel1.Style3D = True
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 74
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "통화메모:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMemo.fnSetEnterToTabTF = False
        Me.txtMemo.ForeColor = System.Drawing.Color.Black
        Me.txtMemo.InputAutoComma = False
        Me.txtMemo.InputDecimalPoint = False
        Me.txtMemo.InputMinus = False
        Me.txtMemo.InputNumber = False
        Me.txtMemo.InputPlus = False
        Me.txtMemo.InputRequire = False
        Me.txtMemo.Location = New System.Drawing.Point(88, 80)
        Me.txtMemo.MaxLength = 1000
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.SetBackColorChange = True
        Me.txtMemo.Size = New System.Drawing.Size(312, 80)
        Me.txtMemo.TabIndex = 4
        Me.txtMemo.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(8, 360)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "통화일시"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "통화일시:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRegDate
        '
        Me.txtRegDate.BackColor = System.Drawing.Color.Transparent
        Me.txtRegDate.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtRegDate.Location = New System.Drawing.Point(88, 168)
        Me.txtRegDate.Name = "txtRegDate"
        Me.txtRegDate.Size = New System.Drawing.Size(144, 23)
        Me.txtRegDate.TabIndex = 1
        Me.txtRegDate.Text = "2010-05-06 오후 3:03"
        Me.txtRegDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 23)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "통화제목:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitle.fnSetEnterToTabTF = False
        Me.txtTitle.ForeColor = System.Drawing.Color.Black
        Me.txtTitle.InputAutoComma = False
        Me.txtTitle.InputDecimalPoint = False
        Me.txtTitle.InputMinus = False
        Me.txtTitle.InputNumber = False
        Me.txtTitle.InputPlus = False
        Me.txtTitle.InputRequire = False
        Me.txtTitle.Location = New System.Drawing.Point(88, 48)
        Me.txtTitle.MaxLength = 100
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.SetBackColorChange = True
        Me.txtTitle.Size = New System.Drawing.Size(312, 21)
        Me.txtTitle.TabIndex = 2
        Me.txtTitle.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "통화메모"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnCallList
        '
        Me.pnCallList.Controls.Add(Me.lvCall)
        Me.pnCallList.Controls.Add(Me.dtpCall)
        Me.pnCallList.Location = New System.Drawing.Point(8, 312)
        Me.pnCallList.Name = "pnCallList"
        Me.pnCallList.Size = New System.Drawing.Size(416, 192)
        Me.pnCallList.Style3D = True
        Me.pnCallList.StyleNo = False
        Me.pnCallList.StyleNoOutLine = False
        Me.pnCallList.StyleToolBar = False
        Me.pnCallList.TabIndex = 75
        '
        'lvCall
        '
        Me.lvCall.AllowColumnReorder = True
        Me.lvCall.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvCall.AutoSizeColumn = False
        Me.lvCall.AutoSort = True
        Me.lvCall.AutoSortEndUpdate = True
        Me.lvCall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader17})
        Me.lvCall.fnSetColumnSizeSaveTF = True
        Me.lvCall.FullRowSelect = True
        Me.lvCall.GridLines = True
        Me.lvCall.HideSelection = False
        Me.lvCall.Location = New System.Drawing.Point(8, 40)
        Me.lvCall.Name = "lvCall"
        Me.lvCall.Size = New System.Drawing.Size(392, 136)
        Me.lvCall.SmallImageList = Me.imgCall
        Me.lvCall.TabIndex = 59
        Me.lvCall.UseCompatibleStateImageBehavior = False
        Me.lvCall.vcCurrentIndex = -1
        Me.lvCall.vcCurrentListItemKey = ""
        Me.lvCall.vcSelectedIndex = -1
        Me.lvCall.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "통화일시"
        Me.ColumnHeader12.Width = 120
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "제목"
        Me.ColumnHeader13.Width = 230
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "통화시간"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader17.Width = 65
        '
        'dtpCall
        '
        Me.dtpCall.BackColor = System.Drawing.Color.Transparent
        Me.dtpCall.fnSetCustomFormat = "yyyy년 MM월"
        Me.dtpCall.fnSetCustomFormatUseTF = False
        Me.dtpCall.fnSetEnterToTabTF = False
        Me.dtpCall.Location = New System.Drawing.Point(8, 8)
        Me.dtpCall.Name = "dtpCall"
        Me.dtpCall.SetCalendarEnentEnabled = False
        Me.dtpCall.SetMaxTerm = 12
        Me.dtpCall.SetPreNextTerm = NControlLibrary3.NControlDateTermPicker.PreNextTermDiv.Second
        Me.dtpCall.SetViewDefaultTerm = False
        Me.dtpCall.SetViewTermEnabled = True
        Me.dtpCall.Size = New System.Drawing.Size(252, 21)
        Me.dtpCall.TabIndex = 58
        '
        'UcMemberNamePanel1
        '
        Me.UcMemberNamePanel1.Location = New System.Drawing.Point(8, 8)
        Me.UcMemberNamePanel1.Name = "UcMemberNamePanel1"
        Me.UcMemberNamePanel1.SetEtcCount = 0
        Me.UcMemberNamePanel1.SetLeftStep = -5
        Me.UcMemberNamePanel1.SetMemberCode = "0"
        Me.UcMemberNamePanel1.Size = New System.Drawing.Size(416, 88)
        Me.UcMemberNamePanel1.TabIndex = 79
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Mint
        Me.btnSearch.Location = New System.Drawing.Point(8, 509)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.SetImageXGap = 0
        Me.btnSearch.SetImageYGap = 0
        Me.btnSearch.SetXGap = 0
        Me.btnSearch.SetYGap = 0
        Me.btnSearch.Size = New System.Drawing.Size(88, 24)
        Me.btnSearch.TabIndex = 77
        Me.btnSearch.Text = "검색"
        Me.ToolTip1.SetToolTip(Me.btnSearch, "기존에 등록된 전화번호에 추가할 경우 검색해주세요.")
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'imgCall
        '
        Me.imgCall.ImageStream = CType(resources.GetObject("imgCall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCall.TransparentColor = System.Drawing.Color.Transparent
        Me.imgCall.Images.SetKeyName(0, "call 2-18.png")
        Me.imgCall.Images.SetKeyName(1, "call 1-18.png")
        Me.imgCall.Images.SetKeyName(2, "call 3-18.png")
        '
        'frmMessageCallReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(433, 541)
        Me.Controls.Add(Me.UcMemberNamePanel1)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.btnMemberAdd)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Controls.Add(Me.pnCallList)
        Me.Controls.Add(Me.btnMemberModify)
        Me.Controls.Add(Me.btnSendSms)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "frmMessageCallReg"
        Me.Text = "통화메모"
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.Controls.SetChildIndex(Me.btnSendSms, 0)
        Me.Controls.SetChildIndex(Me.btnMemberModify, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.pnCallList, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.Controls.SetChildIndex(Me.btnMemberAdd, 0)
        Me.Controls.SetChildIndex(Me.btnSearch, 0)
        Me.Controls.SetChildIndex(Me.UcMemberNamePanel1, 0)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel2.PerformLayout()
        Me.mnuPhoneList.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.pnCallList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents btnMemberModify As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnSendSms As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnMemberAdd As NControlLibrary3.VistaControls.VistaButton
    Friend VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents lvSender As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend txtSenderNumber As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend txtMemo As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend txtTitle As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend pnCallList As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents lvCall As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents dtpCall As NControlLibrary3.NControlDateTermPicker
    Friend WithEvents mnuPhoneList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UcMemberNamePanel1 As RaldeLin.ucMemberNamePanel
    Public WithEvents btnSearch As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRegDate As System.Windows.Forms.Label
    Friend WithEvents imgCall As System.Windows.Forms.ImageList
End Class
