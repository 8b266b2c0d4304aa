<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCfgSchoolGradeUp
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
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel()
        Me.chkUniversityTF = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkElementaryTF = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkSchoolNameTF = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rdoHighOption3 = New System.Windows.Forms.RadioButton()
        Me.rdoHighOption2 = New System.Windows.Forms.RadioButton()
        Me.lblHighMessage = New System.Windows.Forms.Label()
        Me.rdoHighOption1 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdoMiddleOption2 = New System.Windows.Forms.RadioButton()
        Me.lblMiddleOption = New System.Windows.Forms.Label()
        Me.rdoMiddleOption1 = New System.Windows.Forms.RadioButton()
        Me.rdoGradeDown = New System.Windows.Forms.RadioButton()
        Me.rdoGradeUp = New System.Windows.Forms.RadioButton()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.lblMemberCount = New System.Windows.Forms.Label()
        Me.VistaPanel19 = New NControlLibrary3.VistaControls.NgPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblFormTitle = New System.Windows.Forms.Label()
        Me.VistaPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.VistaPanel19.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(488, 456)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(392, 456)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 456)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.chkUniversityTF)
        Me.VistaPanel1.Controls.Add(Me.Label7)
        Me.VistaPanel1.Controls.Add(Me.chkElementaryTF)
        Me.VistaPanel1.Controls.Add(Me.Label6)
        Me.VistaPanel1.Controls.Add(Me.chkSchoolNameTF)
        Me.VistaPanel1.Controls.Add(Me.Label5)
        Me.VistaPanel1.Controls.Add(Me.Panel2)
        Me.VistaPanel1.Controls.Add(Me.Label3)
        Me.VistaPanel1.Controls.Add(Me.Panel1)
        Me.VistaPanel1.Controls.Add(Me.rdoGradeDown)
        Me.VistaPanel1.Controls.Add(Me.rdoGradeUp)
        Me.VistaPanel1.Controls.Add(Me.lblSubject)
        Me.VistaPanel1.Controls.Add(Me.lblMemberCount)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 96)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(568, 352)
        Me.VistaPanel1.Style3D = True
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 5
        '
        'chkUniversityTF
        '
        Me.chkUniversityTF.AutoSize = True
        Me.chkUniversityTF.BackColor = System.Drawing.Color.Transparent
        Me.chkUniversityTF.Location = New System.Drawing.Point(128, 312)
        Me.chkUniversityTF.Name = "chkUniversityTF"
        Me.chkUniversityTF.Size = New System.Drawing.Size(88, 16)
        Me.chkUniversityTF.TabIndex = 12
        Me.chkUniversityTF.Text = "기타로 변경"
        Me.chkUniversityTF.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(16, 309)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 23)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "대학(원)생:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkElementaryTF
        '
        Me.chkElementaryTF.AutoSize = True
        Me.chkElementaryTF.BackColor = System.Drawing.Color.Transparent
        Me.chkElementaryTF.Location = New System.Drawing.Point(128, 280)
        Me.chkElementaryTF.Name = "chkElementaryTF"
        Me.chkElementaryTF.Size = New System.Drawing.Size(158, 16)
        Me.chkElementaryTF.TabIndex = 10
        Me.chkElementaryTF.Text = "초등학교 1학년으로 변경"
        Me.chkElementaryTF.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 277)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "유치원생:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSchoolNameTF
        '
        Me.chkSchoolNameTF.AutoSize = True
        Me.chkSchoolNameTF.BackColor = System.Drawing.Color.Transparent
        Me.chkSchoolNameTF.Location = New System.Drawing.Point(128, 248)
        Me.chkSchoolNameTF.Name = "chkSchoolNameTF"
        Me.chkSchoolNameTF.Size = New System.Drawing.Size(196, 16)
        Me.chkSchoolNameTF.TabIndex = 8
        Me.chkSchoolNameTF.Text = "마지막 학년의 학교 이름 초기화"
        Me.chkSchoolNameTF.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 245)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "학교 이름:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.rdoHighOption3)
        Me.Panel2.Controls.Add(Me.rdoHighOption2)
        Me.Panel2.Controls.Add(Me.lblHighMessage)
        Me.Panel2.Controls.Add(Me.rdoHighOption1)
        Me.Panel2.Location = New System.Drawing.Point(128, 128)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(432, 112)
        Me.Panel2.TabIndex = 6
        '
        'rdoHighOption3
        '
        Me.rdoHighOption3.AutoSize = True
        Me.rdoHighOption3.Location = New System.Drawing.Point(0, 88)
        Me.rdoHighOption3.Name = "rdoHighOption3"
        Me.rdoHighOption3.Size = New System.Drawing.Size(87, 16)
        Me.rdoHighOption3.TabIndex = 3
        Me.rdoHighOption3.TabStop = True
        Me.rdoHighOption3.Text = "기타로 변경"
        Me.rdoHighOption3.UseVisualStyleBackColor = True
        '
        'rdoHighOption2
        '
        Me.rdoHighOption2.AutoSize = True
        Me.rdoHighOption2.Location = New System.Drawing.Point(0, 64)
        Me.rdoHighOption2.Name = "rdoHighOption2"
        Me.rdoHighOption2.Size = New System.Drawing.Size(145, 16)
        Me.rdoHighOption2.TabIndex = 2
        Me.rdoHighOption2.TabStop = True
        Me.rdoHighOption2.Text = "대학교 1학년으로 변경"
        Me.rdoHighOption2.UseVisualStyleBackColor = True
        '
        'lblHighMessage
        '
        Me.lblHighMessage.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblHighMessage.Location = New System.Drawing.Point(0, 8)
        Me.lblHighMessage.Name = "lblHighMessage"
        Me.lblHighMessage.Size = New System.Drawing.Size(424, 23)
        Me.lblHighMessage.TabIndex = 0
        Me.lblHighMessage.Text = "고등학교 3학년의 학년 변경 방법을 선택합니다."
        Me.lblHighMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoHighOption1
        '
        Me.rdoHighOption1.AutoSize = True
        Me.rdoHighOption1.Location = New System.Drawing.Point(0, 40)
        Me.rdoHighOption1.Name = "rdoHighOption1"
        Me.rdoHighOption1.Size = New System.Drawing.Size(157, 16)
        Me.rdoHighOption1.TabIndex = 1
        Me.rdoHighOption1.TabStop = True
        Me.rdoHighOption1.Text = "고등학교 4학년으로 변경"
        Me.rdoHighOption1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "고3 변경:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.rdoMiddleOption2)
        Me.Panel1.Controls.Add(Me.lblMiddleOption)
        Me.Panel1.Controls.Add(Me.rdoMiddleOption1)
        Me.Panel1.Location = New System.Drawing.Point(128, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(432, 88)
        Me.Panel1.TabIndex = 4
        '
        'rdoMiddleOption2
        '
        Me.rdoMiddleOption2.AutoSize = True
        Me.rdoMiddleOption2.Location = New System.Drawing.Point(0, 64)
        Me.rdoMiddleOption2.Name = "rdoMiddleOption2"
        Me.rdoMiddleOption2.Size = New System.Drawing.Size(235, 16)
        Me.rdoMiddleOption2.TabIndex = 2
        Me.rdoMiddleOption2.TabStop = True
        Me.rdoMiddleOption2.Text = "중학교 1학년, 고등학교 1학년으로 변경"
        Me.rdoMiddleOption2.UseVisualStyleBackColor = True
        '
        'lblMiddleOption
        '
        Me.lblMiddleOption.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblMiddleOption.Location = New System.Drawing.Point(0, 8)
        Me.lblMiddleOption.Name = "lblMiddleOption"
        Me.lblMiddleOption.Size = New System.Drawing.Size(424, 23)
        Me.lblMiddleOption.TabIndex = 0
        Me.lblMiddleOption.Text = "초등학교 6학년, 중학교 3학년의 학년 변경 방법을 선택합니다."
        Me.lblMiddleOption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoMiddleOption1
        '
        Me.rdoMiddleOption1.AutoSize = True
        Me.rdoMiddleOption1.Location = New System.Drawing.Point(0, 40)
        Me.rdoMiddleOption1.Name = "rdoMiddleOption1"
        Me.rdoMiddleOption1.Size = New System.Drawing.Size(235, 16)
        Me.rdoMiddleOption1.TabIndex = 1
        Me.rdoMiddleOption1.TabStop = True
        Me.rdoMiddleOption1.Text = "초등학교 7학년, 중학교 4학년으로 변경"
        Me.rdoMiddleOption1.UseVisualStyleBackColor = True
        '
        'rdoGradeDown
        '
        Me.rdoGradeDown.AutoSize = True
        Me.rdoGradeDown.BackColor = System.Drawing.Color.Transparent
        Me.rdoGradeDown.Location = New System.Drawing.Point(224, 16)
        Me.rdoGradeDown.Name = "rdoGradeDown"
        Me.rdoGradeDown.Size = New System.Drawing.Size(75, 16)
        Me.rdoGradeDown.TabIndex = 2
        Me.rdoGradeDown.Text = "학년 감소"
        Me.rdoGradeDown.UseVisualStyleBackColor = False
        '
        'rdoGradeUp
        '
        Me.rdoGradeUp.AutoSize = True
        Me.rdoGradeUp.BackColor = System.Drawing.Color.Transparent
        Me.rdoGradeUp.Checked = True
        Me.rdoGradeUp.Location = New System.Drawing.Point(128, 16)
        Me.rdoGradeUp.Name = "rdoGradeUp"
        Me.rdoGradeUp.Size = New System.Drawing.Size(75, 16)
        Me.rdoGradeUp.TabIndex = 1
        Me.rdoGradeUp.TabStop = True
        Me.rdoGradeUp.Text = "학년 증가"
        Me.rdoGradeUp.UseVisualStyleBackColor = False
        '
        'lblSubject
        '
        Me.lblSubject.BackColor = System.Drawing.Color.Transparent
        Me.lblSubject.Location = New System.Drawing.Point(16, 48)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(100, 23)
        Me.lblSubject.TabIndex = 3
        Me.lblSubject.Text = "초6, 중3 변경:"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMemberCount
        '
        Me.lblMemberCount.BackColor = System.Drawing.Color.Transparent
        Me.lblMemberCount.Location = New System.Drawing.Point(16, 16)
        Me.lblMemberCount.Name = "lblMemberCount"
        Me.lblMemberCount.Size = New System.Drawing.Size(104, 23)
        Me.lblMemberCount.TabIndex = 0
        Me.lblMemberCount.Text = "변경 구분:"
        Me.lblMemberCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel19
        '
        Me.VistaPanel19.Controls.Add(Me.Label2)
        Me.VistaPanel19.Controls.Add(Me.lblFormTitle)
        Me.VistaPanel19.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel19.Name = "VistaPanel19"
        Me.VistaPanel19.Size = New System.Drawing.Size(568, 80)
        Me.VistaPanel19.Style3D = False
        Me.VistaPanel19.StyleNo = False
        Me.VistaPanel19.StyleNoOutLine = False
        Me.VistaPanel19.StyleToolBar = False
        Me.VistaPanel19.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(544, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "새 학년이 시작되거나, 기타 이유로 학년이 변경될 경우 사용합니다."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFormTitle
        '
        Me.lblFormTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblFormTitle.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblFormTitle.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblFormTitle.Location = New System.Drawing.Point(16, 16)
        Me.lblFormTitle.Name = "lblFormTitle"
        Me.lblFormTitle.Size = New System.Drawing.Size(544, 23)
        Me.lblFormTitle.TabIndex = 0
        Me.lblFormTitle.Text = "학년 변경은 원생의 학년을 일괄적으로 변경합니다."
        Me.lblFormTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCfgSchoolGradeUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(584, 488)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Controls.Add(Me.VistaPanel19)
        Me.Name = "frmCfgSchoolGradeUp"
        Me.Text = "학년 변경"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel19, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.VistaPanel19.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents chkUniversityTF As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkElementaryTF As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkSchoolNameTF As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rdoHighOption3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoHighOption2 As System.Windows.Forms.RadioButton
    Friend WithEvents lblHighMessage As System.Windows.Forms.Label
    Friend WithEvents rdoHighOption1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdoMiddleOption2 As System.Windows.Forms.RadioButton
    Friend WithEvents lblMiddleOption As System.Windows.Forms.Label
    Friend WithEvents rdoMiddleOption1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoGradeDown As System.Windows.Forms.RadioButton
    Friend WithEvents rdoGradeUp As System.Windows.Forms.RadioButton
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents lblMemberCount As System.Windows.Forms.Label
    Friend VistaPanel19 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblFormTitle As System.Windows.Forms.Label

End Class
