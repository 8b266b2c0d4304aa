<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKsNetManager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKsNetManager))
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.cboTranDiv = New System.Windows.Forms.ComboBox
        Me.dtpRegDate = New NControlLibrary3.NControlDateTermPicker
        Me.btnKsNetCancel = New NControlLibrary3.NCMiniButton
        Me.btnPrintReceipt = New NControlLibrary3.NCMiniButton
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pnlMenuOutLine.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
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
        Me.pnlSearch.Controls.Add(Me.cboTranDiv)
        Me.pnlSearch.Controls.Add(Me.dtpRegDate)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnPrintReceipt)
        Me.VistaPanel1.Controls.Add(Me.btnKsNetCancel)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnClose, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnExcel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnKsNetCancel, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnPrintReceipt, 0)
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(119, 0)
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(424, 0)
        Me.btnPrint.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "학번"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "이름"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "상태"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "거래구분"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "거래금액"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "할부"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "카드발급사"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "카드매입사"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 100
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "거래일자"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 100
        '
        'cboTranDiv
        '
        Me.cboTranDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTranDiv.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboTranDiv.Location = New System.Drawing.Point(280, 16)
        Me.cboTranDiv.Name = "cboTranDiv"
        Me.cboTranDiv.Size = New System.Drawing.Size(152, 21)
        Me.cboTranDiv.TabIndex = 3
        '
        'dtpRegDate
        '
        Me.dtpRegDate.BackColor = System.Drawing.Color.Transparent
        Me.dtpRegDate.fnSetCustomFormat = "yyyy년 MM월"
        Me.dtpRegDate.fnSetCustomFormatUseTF = False
        Me.dtpRegDate.fnSetEnterToTabTF = False
        Me.dtpRegDate.Location = New System.Drawing.Point(16, 16)
        Me.dtpRegDate.Name = "dtpRegDate"
        Me.dtpRegDate.SetCalendarEnentEnabled = True
        Me.dtpRegDate.SetMaxTerm = CType(12, Short)
        Me.dtpRegDate.SetPreNextTerm = NControlLibrary3.NControlDateTermPicker.PreNextTermDiv.Month
        Me.dtpRegDate.SetViewDefaultTerm = False
        Me.dtpRegDate.SetViewTermEnabled = True
        Me.dtpRegDate.Size = New System.Drawing.Size(252, 21)
        Me.dtpRegDate.TabIndex = 2
        '
        'btnKsNetCancel
        '
        Me.btnKsNetCancel.ButtonStyle = CType(1, Short)
        Me.btnKsNetCancel.ButtonText = "거래취소"
        Me.btnKsNetCancel.Location = New System.Drawing.Point(59, 0)
        Me.btnKsNetCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnKsNetCancel.Name = "btnKsNetCancel"
        Me.btnKsNetCancel.Size = New System.Drawing.Size(60, 30)
        Me.btnKsNetCancel.TabIndex = 70
        Me.btnKsNetCancel.Tag = ""
        '
        'btnPrintReceipt
        '
        Me.btnPrintReceipt.ButtonStyle = CType(1, Short)
        Me.btnPrintReceipt.ButtonText = "전표출력"
        Me.btnPrintReceipt.Location = New System.Drawing.Point(584, 0)
        Me.btnPrintReceipt.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrintReceipt.Name = "btnPrintReceipt"
        Me.btnPrintReceipt.Size = New System.Drawing.Size(60, 30)
        Me.btnPrintReceipt.TabIndex = 71
        Me.btnPrintReceipt.Tag = ""
        Me.btnPrintReceipt.Visible = False
        '
        'frmKsNetManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Name = "frmKsNetManager"
        Me.Text = "KSNET 결제 현황"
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
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboTranDiv As System.Windows.Forms.ComboBox
    Friend WithEvents dtpRegDate As NControlLibrary3.NControlDateTermPicker
    Friend WithEvents btnKsNetCancel As NControlLibrary3.NCMiniButton
    Friend WithEvents btnPrintReceipt As NControlLibrary3.NCMiniButton
End Class
