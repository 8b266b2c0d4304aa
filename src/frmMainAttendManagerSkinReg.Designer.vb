<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainAttendManagerSkinReg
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
        Me.VistaPanel7 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtTitle = New NControlLibrary3.VistaControls.VistaBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSizeWidth = New NControlLibrary3.VistaControls.VistaBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSizeHigh = New NControlLibrary3.VistaControls.VistaBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtFileName = New NControlLibrary3.VistaControls.VistaBox
        Me.VistaPanel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(312, 168)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(216, 168)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 168)
        '
        'VistaPanel7
        '
        Me.VistaPanel7.Controls.Add(Me.txtSizeHigh)
        Me.VistaPanel7.Controls.Add(Me.txtSizeWidth)
        Me.VistaPanel7.Controls.Add(Me.txtFileName)
        Me.VistaPanel7.Controls.Add(Me.txtTitle)
        Me.VistaPanel7.Controls.Add(Me.Label3)
        Me.VistaPanel7.Controls.Add(Me.Label1)
        Me.VistaPanel7.Controls.Add(Me.Label4)
        Me.VistaPanel7.Controls.Add(Me.Label2)
        Me.VistaPanel7.Controls.Add(Me.Label11)
        Me.VistaPanel7.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel7.Name = "VistaPanel7"
        Me.VistaPanel7.Size = New System.Drawing.Size(392, 152)
        Me.VistaPanel7.Style3D = True
        Me.VistaPanel7.StyleNo = False
        Me.VistaPanel7.StyleNoOutLine = False
        Me.VistaPanel7.StyleToolBar = False
        Me.VistaPanel7.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(16, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "스킨정보"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTitle
        '
        Me.txtTitle.InputAutoComma = False
        Me.txtTitle.InputDecimalPoint = False
        Me.txtTitle.InputMinus = False
        Me.txtTitle.InputNumber = False
        Me.txtTitle.InputPlus = False
        Me.txtTitle.InputRequire = False
        Me.txtTitle.Location = New System.Drawing.Point(112, 48)
        Me.txtTitle.MaxLength = 100
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.SetBackColorChange = True
        Me.txtTitle.Size = New System.Drawing.Size(224, 21)
        Me.txtTitle.TabIndex = 2
        Me.txtTitle.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "스킨제목:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSizeWidth
        '
        Me.txtSizeWidth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSizeWidth.InputAutoComma = True
        Me.txtSizeWidth.InputDecimalPoint = False
        Me.txtSizeWidth.InputMinus = False
        Me.txtSizeWidth.InputNumber = True
        Me.txtSizeWidth.InputPlus = False
        Me.txtSizeWidth.InputRequire = False
        Me.txtSizeWidth.Location = New System.Drawing.Point(112, 80)
        Me.txtSizeWidth.MaxLength = 10
        Me.txtSizeWidth.Name = "txtSizeWidth"
        Me.txtSizeWidth.SetBackColorChange = True
        Me.txtSizeWidth.Size = New System.Drawing.Size(48, 21)
        Me.txtSizeWidth.TabIndex = 4
        Me.txtSizeWidth.Text = "1024"
        Me.txtSizeWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSizeWidth.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "스킨사이즈:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(168, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "X"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSizeHigh
        '
        Me.txtSizeHigh.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSizeHigh.InputAutoComma = True
        Me.txtSizeHigh.InputDecimalPoint = False
        Me.txtSizeHigh.InputMinus = False
        Me.txtSizeHigh.InputNumber = True
        Me.txtSizeHigh.InputPlus = False
        Me.txtSizeHigh.InputRequire = False
        Me.txtSizeHigh.Location = New System.Drawing.Point(192, 80)
        Me.txtSizeHigh.MaxLength = 10
        Me.txtSizeHigh.Name = "txtSizeHigh"
        Me.txtSizeHigh.SetBackColorChange = True
        Me.txtSizeHigh.Size = New System.Drawing.Size(48, 21)
        Me.txtSizeHigh.TabIndex = 6
        Me.txtSizeHigh.Text = "768"
        Me.txtSizeHigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSizeHigh.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "파일명:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFileName
        '
        Me.txtFileName.InputAutoComma = False
        Me.txtFileName.InputDecimalPoint = False
        Me.txtFileName.InputMinus = False
        Me.txtFileName.InputNumber = False
        Me.txtFileName.InputPlus = False
        Me.txtFileName.InputRequire = False
        Me.txtFileName.Location = New System.Drawing.Point(112, 112)
        Me.txtFileName.MaxLength = 100
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.SetBackColorChange = True
        Me.txtFileName.Size = New System.Drawing.Size(264, 21)
        Me.txtFileName.TabIndex = 8
        Me.txtFileName.TextDefault = ""
        '
        'frmMainAttendManagerSkinReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(408, 200)
        Me.Controls.Add(Me.VistaPanel7)
        Me.Name = "frmMainAttendManagerSkinReg"
        Me.Text = "스킨 입력/수정"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel7, 0)
        Me.VistaPanel7.ResumeLayout(False)
        Me.VistaPanel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel7 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend txtTitle As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend txtSizeHigh As NControlLibrary3.VistaControls.VistaBox
    Friend txtSizeWidth As NControlLibrary3.VistaControls.VistaBox
    Friend txtFileName As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
