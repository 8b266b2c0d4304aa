<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWmTestModify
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
        Me.Panel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.txtEndDate = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEtcMemo = New NControlLibrary3.VistaControls.VistaBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtRegDate = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtWmTestName = New System.Windows.Forms.Label
        Me.lblTarget = New System.Windows.Forms.Label
        Me.UcMemberNamePanel1 = New RaldeLin.ucMemberNamePanel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 304)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(400, 304)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 304)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtEndDate)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtEtcMemo)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtRegDate)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtWmTestName)
        Me.Panel1.Controls.Add(Me.lblTarget)
        Me.Panel1.Location = New System.Drawing.Point(8, 96)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(576, 200)
        Me.Panel1.Style3D = True
        Me.Panel1.StyleNo = False
        Me.Panel1.StyleNoOutLine = False
        Me.Panel1.StyleToolBar = False
        Me.Panel1.TabIndex = 4
        '
        'txtEndDate
        '
        Me.txtEndDate.BackColor = System.Drawing.Color.Transparent
        Me.txtEndDate.Location = New System.Drawing.Point(128, 80)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Size = New System.Drawing.Size(432, 23)
        Me.txtEndDate.TabIndex = 5
        Me.txtEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "검사 완료:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEtcMemo
        '
        Me.txtEtcMemo.AcceptsReturn = True
        Me.txtEtcMemo.InputAutoComma = False
        Me.txtEtcMemo.InputDecimalPoint = False
        Me.txtEtcMemo.InputMinus = False
        Me.txtEtcMemo.InputNumber = False
        Me.txtEtcMemo.InputPlus = False
        Me.txtEtcMemo.InputRequire = False
        Me.txtEtcMemo.Location = New System.Drawing.Point(128, 112)
        Me.txtEtcMemo.MaxLength = 200
        Me.txtEtcMemo.Multiline = True
        Me.txtEtcMemo.Name = "txtEtcMemo"
        Me.txtEtcMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEtcMemo.SetBackColorChange = True
        Me.txtEtcMemo.Size = New System.Drawing.Size(432, 72)
        Me.txtEtcMemo.TabIndex = 7
        Me.txtEtcMemo.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "선생님 메모:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRegDate
        '
        Me.txtRegDate.BackColor = System.Drawing.Color.Transparent
        Me.txtRegDate.Location = New System.Drawing.Point(128, 48)
        Me.txtRegDate.Name = "txtRegDate"
        Me.txtRegDate.Size = New System.Drawing.Size(432, 23)
        Me.txtRegDate.TabIndex = 3
        Me.txtRegDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "검사 일자:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWmTestName
        '
        Me.txtWmTestName.BackColor = System.Drawing.Color.Transparent
        Me.txtWmTestName.Location = New System.Drawing.Point(128, 16)
        Me.txtWmTestName.Name = "txtWmTestName"
        Me.txtWmTestName.Size = New System.Drawing.Size(432, 23)
        Me.txtWmTestName.TabIndex = 1
        Me.txtWmTestName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTarget
        '
        Me.lblTarget.BackColor = System.Drawing.Color.Transparent
        Me.lblTarget.Location = New System.Drawing.Point(16, 16)
        Me.lblTarget.Name = "lblTarget"
        Me.lblTarget.Size = New System.Drawing.Size(100, 23)
        Me.lblTarget.TabIndex = 0
        Me.lblTarget.Text = "검사 제목:"
        Me.lblTarget.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UcMemberNamePanel1
        '
        Me.UcMemberNamePanel1.Location = New System.Drawing.Point(8, 8)
        Me.UcMemberNamePanel1.Name = "UcMemberNamePanel1"
        Me.UcMemberNamePanel1.SetEtcCount = 0
        Me.UcMemberNamePanel1.SetLeftStep = 0
        Me.UcMemberNamePanel1.SetMemberCode = "0"
        Me.UcMemberNamePanel1.Size = New System.Drawing.Size(576, 80)
        Me.UcMemberNamePanel1.TabIndex = 5
        '
        'frmWmTestModify
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(592, 336)
        Me.Controls.Add(Me.UcMemberNamePanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmWmTestModify"
        Me.Text = "와이즈멘토 검사 메모"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.UcMemberNamePanel1, 0)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend Panel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents txtEndDate As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend txtEtcMemo As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRegDate As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtWmTestName As System.Windows.Forms.Label
    Friend WithEvents lblTarget As System.Windows.Forms.Label
    Friend WithEvents UcMemberNamePanel1 As RaldeLin.ucMemberNamePanel
End Class
