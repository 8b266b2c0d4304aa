<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWmTestSelect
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWmTestSelect))
        Me.wbTest = New System.Windows.Forms.WebBrowser()
        Me.lblResult = New NControlLibrary3.VistaControls.NgPanel()
        Me.btnTest3Detail = New System.Windows.Forms.Label()
        Me.btnTest2Detail = New System.Windows.Forms.Label()
        Me.btnTest3Sample = New System.Windows.Forms.Label()
        Me.btnTest2Sample = New System.Windows.Forms.Label()
        Me.btnTest1Sample = New System.Windows.Forms.Label()
        Me.btnTest1Detail = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnTest3 = New NControlLibrary3.VistaControls.VistaButton()
        Me.btnTest2 = New NControlLibrary3.VistaControls.VistaButton()
        Me.btnTest1 = New NControlLibrary3.VistaControls.VistaButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblResult.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(592, 424)
        Me.btnCancel.Text = "닫기"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(496, 424)
        Me.btnOK.Text = "검사비 안내"
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 424)
        '
        'wbTest
        '
        Me.wbTest.Location = New System.Drawing.Point(8, 424)
        Me.wbTest.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbTest.Name = "wbTest"
        Me.wbTest.Size = New System.Drawing.Size(408, 24)
        Me.wbTest.TabIndex = 7
        Me.wbTest.Visible = False
        '
        'lblResult
        '
        Me.lblResult.Controls.Add(Me.btnTest3Detail)
        Me.lblResult.Controls.Add(Me.btnTest2Detail)
        Me.lblResult.Controls.Add(Me.btnTest3Sample)
        Me.lblResult.Controls.Add(Me.btnTest2Sample)
        Me.lblResult.Controls.Add(Me.btnTest1Sample)
        Me.lblResult.Controls.Add(Me.btnTest1Detail)
        Me.lblResult.Controls.Add(Me.Label6)
        Me.lblResult.Controls.Add(Me.Label5)
        Me.lblResult.Controls.Add(Me.Label3)
        Me.lblResult.Controls.Add(Me.btnTest3)
        Me.lblResult.Controls.Add(Me.btnTest2)
        Me.lblResult.Controls.Add(Me.btnTest1)
        Me.lblResult.Controls.Add(Me.Label2)
        Me.lblResult.Location = New System.Drawing.Point(8, 104)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(672, 312)
        Me.lblResult.Style3D = True
        Me.lblResult.StyleNo = False
        Me.lblResult.StyleNoOutLine = False
        Me.lblResult.StyleToolBar = False
        Me.lblResult.TabIndex = 6
        '
        'btnTest3Detail
        '
        Me.btnTest3Detail.BackColor = System.Drawing.Color.Transparent
        Me.btnTest3Detail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTest3Detail.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTest3Detail.Location = New System.Drawing.Point(560, 272)
        Me.btnTest3Detail.Name = "btnTest3Detail"
        Me.btnTest3Detail.Size = New System.Drawing.Size(92, 23)
        Me.btnTest3Detail.TabIndex = 45
        Me.btnTest3Detail.Text = "자세히 보기"
        Me.btnTest3Detail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnTest2Detail
        '
        Me.btnTest2Detail.BackColor = System.Drawing.Color.Transparent
        Me.btnTest2Detail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTest2Detail.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTest2Detail.Location = New System.Drawing.Point(472, 184)
        Me.btnTest2Detail.Name = "btnTest2Detail"
        Me.btnTest2Detail.Size = New System.Drawing.Size(84, 23)
        Me.btnTest2Detail.TabIndex = 43
        Me.btnTest2Detail.Text = "자세히 보기"
        Me.btnTest2Detail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnTest3Sample
        '
        Me.btnTest3Sample.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTest3Sample.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTest3Sample.Location = New System.Drawing.Point(560, 272)
        Me.btnTest3Sample.Name = "btnTest3Sample"
        Me.btnTest3Sample.Size = New System.Drawing.Size(92, 23)
        Me.btnTest3Sample.TabIndex = 46
        Me.btnTest3Sample.Text = "검사 결과 샘플"
        Me.btnTest3Sample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTest3Sample.Visible = False
        '
        'btnTest2Sample
        '
        Me.btnTest2Sample.BackColor = System.Drawing.Color.Transparent
        Me.btnTest2Sample.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTest2Sample.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTest2Sample.Location = New System.Drawing.Point(560, 184)
        Me.btnTest2Sample.Name = "btnTest2Sample"
        Me.btnTest2Sample.Size = New System.Drawing.Size(92, 23)
        Me.btnTest2Sample.TabIndex = 44
        Me.btnTest2Sample.Text = "검사 결과 샘플"
        Me.btnTest2Sample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnTest1Sample
        '
        Me.btnTest1Sample.BackColor = System.Drawing.Color.Transparent
        Me.btnTest1Sample.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTest1Sample.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTest1Sample.Location = New System.Drawing.Point(560, 96)
        Me.btnTest1Sample.Name = "btnTest1Sample"
        Me.btnTest1Sample.Size = New System.Drawing.Size(92, 23)
        Me.btnTest1Sample.TabIndex = 42
        Me.btnTest1Sample.Text = "검사 결과 샘플"
        Me.btnTest1Sample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnTest1Detail
        '
        Me.btnTest1Detail.BackColor = System.Drawing.Color.Transparent
        Me.btnTest1Detail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTest1Detail.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTest1Detail.Location = New System.Drawing.Point(472, 96)
        Me.btnTest1Detail.Name = "btnTest1Detail"
        Me.btnTest1Detail.Size = New System.Drawing.Size(84, 23)
        Me.btnTest1Detail.TabIndex = 41
        Me.btnTest1Detail.Text = "자세히 보기"
        Me.btnTest1Detail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(208, 232)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(448, 40)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "학부모님의 유형을 진단하고, 유형별 올바른 자녀 교육 방법을 제시해 드립니다. 검사를 통하여 학부모 스스로 부족한 부분을 되짚어 보고 자녀를 더욱 발전 시킬 수 있는 부모로 거듭날" & _
    " 수 있습니다."
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(208, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(448, 40)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "특목고 진학이 올바른 선택인지 아닌지에 대한 명확한 기준을 제시하며, 특목고 선택이 본인에게 현명한 선택이 될 것인지, 또한 적합한 특목고는 어디인지에 대한 훌륭한 안내자가 될 것" & _
    "입니다."
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(208, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(448, 40)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "전공 선택이 고민 된다면? 자신에게 적합한 '학과'와 '계열'을 진단해주는 국내 유일의 특허등록 검사로 결과만 나열하는 기존 적성검사와 달리, 실질적이고 과학적인 대한민국 실정에 " & _
    "적합한 검사"
        '
        'btnTest3
        '
        Me.btnTest3.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.ColorPattern2
        Me.btnTest3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTest3.Image = CType(resources.GetObject("btnTest3.Image"), System.Drawing.Image)
        Me.btnTest3.Location = New System.Drawing.Point(24, 232)
        Me.btnTest3.Name = "btnTest3"
        Me.btnTest3.SetImageXGap = 0
        Me.btnTest3.SetImageYGap = -10
        Me.btnTest3.SetXGap = 0
        Me.btnTest3.SetYGap = 10
        Me.btnTest3.Size = New System.Drawing.Size(176, 56)
        Me.btnTest3.TabIndex = 37
        Me.btnTest3.Text = "학부모 유형 검사"
        '
        'btnTest2
        '
        Me.btnTest2.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.ColorPattern2
        Me.btnTest2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTest2.Image = CType(resources.GetObject("btnTest2.Image"), System.Drawing.Image)
        Me.btnTest2.Location = New System.Drawing.Point(24, 144)
        Me.btnTest2.Name = "btnTest2"
        Me.btnTest2.SetImageXGap = 0
        Me.btnTest2.SetImageYGap = -10
        Me.btnTest2.SetXGap = 0
        Me.btnTest2.SetYGap = 10
        Me.btnTest2.Size = New System.Drawing.Size(176, 56)
        Me.btnTest2.TabIndex = 36
        Me.btnTest2.Text = "특목고 적합도 검사"
        '
        'btnTest1
        '
        Me.btnTest1.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.ColorPattern2
        Me.btnTest1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTest1.Image = CType(resources.GetObject("btnTest1.Image"), System.Drawing.Image)
        Me.btnTest1.Location = New System.Drawing.Point(24, 56)
        Me.btnTest1.Name = "btnTest1"
        Me.btnTest1.SetImageXGap = 0
        Me.btnTest1.SetImageYGap = -10
        Me.btnTest1.SetXGap = 0
        Me.btnTest1.SetYGap = 10
        Me.btnTest1.Size = New System.Drawing.Size(176, 56)
        Me.btnTest1.TabIndex = 35
        Me.btnTest1.Text = "학과계열 선정검사"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(456, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "아래의 검사 항목을 선택하여 주세요."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.Label1)
        Me.VistaPanel1.Controls.Add(Me.Label4)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(672, 88)
        Me.VistaPanel1.Style3D = False
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(16, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(648, 40)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "에듀하이가 진로/교육/취업에 대한 최첨단 설계 노하우를 지닌 와이즈멘토의 솔루션을 제휴하여 학습 및 진로 선택 종합 컨설팅 서비스입니다."
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(552, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "와이즈멘토 적성검사"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmWmTestSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(688, 456)
        Me.Controls.Add(Me.wbTest)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmWmTestSelect"
        Me.Text = "검사 항목 선택"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.Controls.SetChildIndex(Me.lblResult, 0)
        Me.Controls.SetChildIndex(Me.wbTest, 0)
        Me.lblResult.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wbTest As System.Windows.Forms.WebBrowser
    Friend lblResult As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents btnTest3Detail As System.Windows.Forms.Label
    Friend WithEvents btnTest2Detail As System.Windows.Forms.Label
    Friend WithEvents btnTest3Sample As System.Windows.Forms.Label
    Friend WithEvents btnTest2Sample As System.Windows.Forms.Label
    Friend WithEvents btnTest1Sample As System.Windows.Forms.Label
    Friend WithEvents btnTest1Detail As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnTest3 As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnTest2 As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnTest1 As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
