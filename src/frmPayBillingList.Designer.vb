<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPayBillingList
    Inherits RaldeLin.frm1MdiChildeParent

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPayBillingList))
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.btnBillingAdd = New RaldeLin.ucMiniButton()
        Me.btnBillingPayment = New RaldeLin.ucMiniButton()
        Me.btnBillingReceipt = New RaldeLin.ucMiniButton()
        Me.dtpDate = New NControlLibrary3.NControlDateTermPicker()
        Me.cboPayStatus = New System.Windows.Forms.ComboBox()
        Me.cboPayMethod = New System.Windows.Forms.ComboBox()
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pnlMenuOutLine.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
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
        'pnlSearch
        '
        Me.pnlSearch.Controls.Add(Me.cboPayMethod)
        Me.pnlSearch.Controls.Add(Me.cboPayStatus)
        Me.pnlSearch.Controls.Add(Me.dtpDate)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnBillingReceipt)
        Me.VistaPanel1.Controls.Add(Me.btnBillingPayment)
        Me.VistaPanel1.Controls.Add(Me.btnBillingAdd)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnClose, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnExcel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnBillingAdd, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnBillingPayment, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnBillingReceipt, 0)
        Me.btnClose.Location = New System.Drawing.Point(359, 0)
        Me.btnExcel.Location = New System.Drawing.Point(239, 0)
        Me.btnPrint.Location = New System.Drawing.Point(299, 0)
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "신청일"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "상태"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "상품명"
        Me.ColumnHeader3.Width = 200
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "결제 금액"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "결제 방법"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "주문자"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "입금은행"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "결제일자"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 120
        '
        'btnBillingAdd
        '
        Me.btnBillingAdd.ButtonStyle = RaldeLin.ucMiniButton.ButtonType.CircleBlue
        Me.btnBillingAdd.ButtonText = "  이용권   구매"
        Me.btnBillingAdd.Location = New System.Drawing.Point(59, 0)
        Me.btnBillingAdd.Name = "btnBillingAdd"
        Me.btnBillingAdd.Size = New System.Drawing.Size(60, 30)
        Me.btnBillingAdd.TabIndex = 70
        '
        'btnBillingPayment
        '
        Me.btnBillingPayment.ButtonStyle = RaldeLin.ucMiniButton.ButtonType.CircleBlue
        Me.btnBillingPayment.ButtonText = "결제"
        Me.btnBillingPayment.Location = New System.Drawing.Point(119, 0)
        Me.btnBillingPayment.Name = "btnBillingPayment"
        Me.btnBillingPayment.Size = New System.Drawing.Size(60, 30)
        Me.btnBillingPayment.TabIndex = 70
        '
        'btnBillingReceipt
        '
        Me.btnBillingReceipt.ButtonStyle = RaldeLin.ucMiniButton.ButtonType.CircleBlue
        Me.btnBillingReceipt.ButtonText = "영수증"
        Me.btnBillingReceipt.Location = New System.Drawing.Point(179, 0)
        Me.btnBillingReceipt.Name = "btnBillingReceipt"
        Me.btnBillingReceipt.Size = New System.Drawing.Size(60, 30)
        Me.btnBillingReceipt.TabIndex = 70
        '
        'dtpDate
        '
        Me.dtpDate.BackColor = System.Drawing.Color.Transparent
        Me.dtpDate.fnSetCustomFormat = "yyyy년"
        Me.dtpDate.fnSetCustomFormatUseTF = False
        Me.dtpDate.fnSetEnterToTabTF = False
        Me.dtpDate.Location = New System.Drawing.Point(16, 16)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.SetCalendarEnentEnabled = False
        Me.dtpDate.SetMaxTerm = 12
        Me.dtpDate.SetPreNextTerm = NControlLibrary3.NControlDateTermPicker.PreNextTermDiv.ShowPreNextYearMonthV
        Me.dtpDate.SetViewDefaultTerm = False
        Me.dtpDate.SetViewTermEnabled = False
        Me.dtpDate.Size = New System.Drawing.Size(240, 21)
        Me.dtpDate.TabIndex = 1
        '
        'cboPayStatus
        '
        Me.cboPayStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayStatus.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboPayStatus.FormattingEnabled = True
        Me.cboPayStatus.Location = New System.Drawing.Point(224, 16)
        Me.cboPayStatus.Name = "cboPayStatus"
        Me.cboPayStatus.Size = New System.Drawing.Size(96, 21)
        Me.cboPayStatus.TabIndex = 2
        '
        'cboPayMethod
        '
        Me.cboPayMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayMethod.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboPayMethod.FormattingEnabled = True
        Me.cboPayMethod.Location = New System.Drawing.Point(328, 16)
        Me.cboPayMethod.Name = "cboPayMethod"
        Me.cboPayMethod.Size = New System.Drawing.Size(96, 21)
        Me.cboPayMethod.TabIndex = 2
        '
        'frmPayBillingList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Name = "frmPayBillingList"
        Me.Text = "이용권 구매 내역"
        Me.pnlSearch.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.pnlMenuOutLine.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnBillingReceipt As RaldeLin.ucMiniButton
    Friend WithEvents btnBillingPayment As RaldeLin.ucMiniButton
    Friend WithEvents btnBillingAdd As RaldeLin.ucMiniButton
    Friend WithEvents dtpDate As NControlLibrary3.NControlDateTermPicker
    Friend WithEvents cboPayMethod As ComboBox
    Friend WithEvents cboPayStatus As ComboBox
End Class
