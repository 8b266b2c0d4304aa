<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWmTestRestart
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
        Me.wbTest = New System.Windows.Forms.WebBrowser
        Me.Panel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.txtRegDate = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtWmTestName = New System.Windows.Forms.Label
        Me.lblTarget = New System.Windows.Forms.Label
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(344, 208)
        Me.btnCancel.Text = "닫기"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(248, 208)
        Me.btnOK.Visible = False
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 208)
        '
        'wbTest
        '
        Me.wbTest.Location = New System.Drawing.Point(8, 208)
        Me.wbTest.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbTest.Name = "wbTest"
        Me.wbTest.Size = New System.Drawing.Size(200, 24)
        Me.wbTest.TabIndex = 8
        Me.wbTest.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtRegDate)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtWmTestName)
        Me.Panel1.Controls.Add(Me.lblTarget)
        Me.Panel1.Location = New System.Drawing.Point(8, 112)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(424, 88)
        Me.Panel1.Style3D = True
        Me.Panel1.StyleNo = False
        Me.Panel1.StyleNoOutLine = False
        Me.Panel1.StyleToolBar = False
        Me.Panel1.TabIndex = 7
        '
        'txtRegDate
        '
        Me.txtRegDate.BackColor = System.Drawing.Color.Transparent
        Me.txtRegDate.Location = New System.Drawing.Point(128, 48)
        Me.txtRegDate.Name = "txtRegDate"
        Me.txtRegDate.Size = New System.Drawing.Size(280, 23)
        Me.txtRegDate.TabIndex = 3
        Me.txtRegDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "검사 일자:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWmTestName
        '
        Me.txtWmTestName.BackColor = System.Drawing.Color.Transparent
        Me.txtWmTestName.Location = New System.Drawing.Point(128, 16)
        Me.txtWmTestName.Name = "txtWmTestName"
        Me.txtWmTestName.Size = New System.Drawing.Size(280, 23)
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
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.Label1)
        Me.VistaPanel1.Controls.Add(Me.Label4)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(424, 96)
        Me.VistaPanel1.Style3D = False
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(16, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 40)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "애크미가 진로/교육/취업에 대한 최첨단 설계 노하우를 지닌 와이즈멘토의 솔루션을 제휴하여 학습 및 진로 선택 종합 컨설팅 서비스입니다."
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(400, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "진로적성 검사"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmWmTestRestart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(440, 240)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Controls.Add(Me.wbTest)
        Me.Name = "frmWmTestRestart"
        Me.Text = "와이즈멘트 재검사"
        Me.Controls.SetChildIndex(Me.wbTest, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Panel1.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wbTest As System.Windows.Forms.WebBrowser
    Friend Panel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents txtRegDate As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtWmTestName As System.Windows.Forms.Label
    Friend WithEvents lblTarget As System.Windows.Forms.Label
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
