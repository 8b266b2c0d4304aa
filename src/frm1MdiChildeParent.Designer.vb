<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm1MdiChildeParent
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm1MdiChildeParent))
        Me.lvList = New NControlLibrary3.VistaControls.VistaList()
        Me.lblStatus1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlSearch = New NControlLibrary3.VistaControls.NgPanel()
        Me.VistaPanel1 = New System.Windows.Forms.Panel()
        Me.btnErrorReports = New RaldeLin.ucMiniButton()
        Me.btnRefresh = New RaldeLin.ucMiniButton()
        Me.btnExcel = New RaldeLin.ucMiniButton()
        Me.btnPrint = New RaldeLin.ucMiniButton()
        Me.btnClose = New RaldeLin.ucMiniButton()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.lblStatus4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pnlContents = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlMenuOutLine = New System.Windows.Forms.Panel()
        Me.VistaPanel1.SuspendLayout()
        Me.StatusBar.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pnlMenuOutLine.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.AllowColumnReorder = True
        Me.lvList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvList.AutoSizeColumn = False
        Me.lvList.AutoSort = True
        Me.lvList.AutoSortEndUpdate = True
        Me.lvList.CheckBoxes = True
        Me.lvList.fnSetColumnSizeSaveTF = True
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.Location = New System.Drawing.Point(0, 64)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(976, 432)
        Me.lvList.TabIndex = 0
        Me.lvList.UseCompatibleStateImageBehavior = False
        Me.lvList.vcCurrentIndex = -1
        Me.lvList.vcCurrentListItemKey = ""
        Me.lvList.vcSelectedIndex = -1
        Me.lvList.vcSetToolStripLavel_1WorkComplete = Me.lblStatus1
        Me.lvList.vcSetToolStripLavel_2ListItemCount = Me.lblStatus2
        Me.lvList.vcSetToolStripLavel_3ListCheckedCount = Me.lblStatus3
        Me.lvList.View = System.Windows.Forms.View.Details
        Me.lvList.VScrollPosition = 0
        '
        'lblStatus1
        '
        Me.lblStatus1.AutoSize = False
        Me.lblStatus1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatus1.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblStatus1.Name = "lblStatus1"
        Me.lblStatus1.Size = New System.Drawing.Size(300, 17)
        Me.lblStatus1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatus2
        '
        Me.lblStatus2.AutoSize = False
        Me.lblStatus2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatus2.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblStatus2.Name = "lblStatus2"
        Me.lblStatus2.Size = New System.Drawing.Size(120, 17)
        '
        'lblStatus3
        '
        Me.lblStatus3.AutoSize = False
        Me.lblStatus3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatus3.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblStatus3.Name = "lblStatus3"
        Me.lblStatus3.Size = New System.Drawing.Size(120, 17)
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
        'pnlSearch
        '
        Me.pnlSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSearch.BackColor = System.Drawing.Color.White
        Me.pnlSearch.Location = New System.Drawing.Point(0, 0)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(976, 56)
        Me.pnlSearch.Style3D = True
        Me.pnlSearch.StyleNo = False
        Me.pnlSearch.StyleNoOutLine = False
        Me.pnlSearch.StyleToolBar = False
        Me.pnlSearch.TabIndex = 4
        '
        'VistaPanel1
        '
        Me.VistaPanel1.BackColor = System.Drawing.Color.Transparent
        Me.VistaPanel1.BackgroundImage = CType(resources.GetObject("VistaPanel1.BackgroundImage"), System.Drawing.Image)
        Me.VistaPanel1.Controls.Add(Me.btnErrorReports)
        Me.VistaPanel1.Controls.Add(Me.btnRefresh)
        Me.VistaPanel1.Controls.Add(Me.btnExcel)
        Me.VistaPanel1.Controls.Add(Me.btnPrint)
        Me.VistaPanel1.Controls.Add(Me.btnClose)
        Me.VistaPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VistaPanel1.Location = New System.Drawing.Point(1, 0)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(990, 30)
        Me.VistaPanel1.TabIndex = 3
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnErrorReports.ButtonStyle = RaldeLin.ucMiniButton.enButtonStyle.Refresh
        Me.btnErrorReports.ButtonText = "오류보고"
        Me.btnErrorReports.Location = New System.Drawing.Point(920, 0)
        Me.btnErrorReports.Name = "btnErrorReports"
        Me.btnErrorReports.Size = New System.Drawing.Size(60, 30)
        Me.btnErrorReports.TabIndex = 69
        '
        'btnRefresh
        '
        Me.btnRefresh.ButtonStyle = RaldeLin.ucMiniButton.enButtonStyle.Refresh
        Me.btnRefresh.ButtonText = "새로고침"
        Me.btnRefresh.Location = New System.Drawing.Point(-1, 0)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(60, 30)
        Me.btnRefresh.TabIndex = 68
        '
        'btnExcel
        '
        Me.btnExcel.ButtonStyle = RaldeLin.ucMiniButton.enButtonStyle.Print
        Me.btnExcel.ButtonText = "엑셀"
        Me.btnExcel.Location = New System.Drawing.Point(59, 0)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(60, 30)
        Me.btnExcel.TabIndex = 67
        '
        'btnPrint
        '
        Me.btnPrint.ButtonStyle = RaldeLin.ucMiniButton.enButtonStyle.Print
        Me.btnPrint.ButtonText = "출력"
        Me.btnPrint.Location = New System.Drawing.Point(119, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(60, 30)
        Me.btnPrint.TabIndex = 66
        '
        'btnClose
        '
        Me.btnClose.ButtonStyle = RaldeLin.ucMiniButton.enButtonStyle.Print
        Me.btnClose.ButtonText = "창 닫기"
        Me.btnClose.Location = New System.Drawing.Point(179, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 30)
        Me.btnClose.TabIndex = 1
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus1, Me.lblStatus2, Me.lblStatus3, Me.lblStatus4, Me.lblStatus5, Me.lblStatus6})
        Me.StatusBar.Location = New System.Drawing.Point(0, 544)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusBar.Size = New System.Drawing.Size(992, 22)
        Me.StatusBar.TabIndex = 7
        Me.StatusBar.Text = "StatusStrip"
        '
        'lblStatus4
        '
        Me.lblStatus4.AutoSize = False
        Me.lblStatus4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatus4.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblStatus4.Name = "lblStatus4"
        Me.lblStatus4.Size = New System.Drawing.Size(120, 17)
        '
        'lblStatus5
        '
        Me.lblStatus5.AutoSize = False
        Me.lblStatus5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatus5.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblStatus5.Name = "lblStatus5"
        Me.lblStatus5.Size = New System.Drawing.Size(120, 17)
        '
        'lblStatus6
        '
        Me.lblStatus6.AutoSize = False
        Me.lblStatus6.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatus6.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblStatus6.Name = "lblStatus6"
        Me.lblStatus6.Size = New System.Drawing.Size(195, 17)
        Me.lblStatus6.Spring = True
        '
        'pnlContents
        '
        Me.pnlContents.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlContents.Controls.Add(Me.pnlSearch)
        Me.pnlContents.Controls.Add(Me.lvList)
        Me.pnlContents.Location = New System.Drawing.Point(8, 40)
        Me.pnlContents.Name = "pnlContents"
        Me.pnlContents.Size = New System.Drawing.Size(976, 496)
        Me.pnlContents.TabIndex = 8
        '
        'pnlMenuOutLine
        '
        Me.pnlMenuOutLine.BackgroundImage = CType(resources.GetObject("pnlMenuOutLine.BackgroundImage"), System.Drawing.Image)
        Me.pnlMenuOutLine.Controls.Add(Me.VistaPanel1)
        Me.pnlMenuOutLine.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMenuOutLine.Location = New System.Drawing.Point(0, 0)
        Me.pnlMenuOutLine.Name = "pnlMenuOutLine"
        Me.pnlMenuOutLine.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.pnlMenuOutLine.Size = New System.Drawing.Size(992, 30)
        Me.pnlMenuOutLine.TabIndex = 9
        '
        'frm1MdiChildeParent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Controls.Add(Me.pnlMenuOutLine)
        Me.Controls.Add(Me.pnlContents)
        Me.Controls.Add(Me.StatusBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "frm1MdiChildeParent"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm1MdiChildeParent"
        Me.VistaPanel1.ResumeLayout(False)
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.pnlContents.ResumeLayout(False)
        Me.pnlMenuOutLine.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lvList As NControlLibrary3.VistaControls.VistaList
    Public WithEvents imgList As System.Windows.Forms.ImageList
    Protected pnlSearch As NControlLibrary3.VistaControls.NgPanel
    Protected VistaPanel1 As System.Windows.Forms.Panel
    Public WithEvents btnClose As RaldeLin.ucMiniButton
    Public WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Public WithEvents lblStatus1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents lblStatus2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents lblStatus3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents lblStatus4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents lblStatus5 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents pnlContents As System.Windows.Forms.Panel
    Public WithEvents lblStatus6 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents btnExcel As RaldeLin.ucMiniButton
    Public WithEvents btnPrint As RaldeLin.ucMiniButton
    Public WithEvents btnRefresh As RaldeLin.ucMiniButton
    Public WithEvents btnErrorReports As RaldeLin.ucMiniButton
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents pnlMenuOutLine As System.Windows.Forms.Panel
End Class
