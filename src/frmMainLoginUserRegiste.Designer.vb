<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainLoginUserRegiste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainLoginUserRegiste))
        Me.UcCompanyInfo1 = New RaldeLin.ucCompanyInfo()
        Me.UcUserInfo1 = New RaldeLin.ucUserInfo()
        Me.UcRaldeLinOpening1 = New RaldeLin.ucRaldeLinOpening()
        Me.UcUserAgreement1 = New RaldeLin.ucUserAgreement()
        Me.btnPre = New NControlLibrary3.VistaControls.VistaButton()
        Me.btnNext = New NControlLibrary3.VistaControls.VistaButton()
        Me.pnlRegStep1 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.VistaPanel4 = New NControlLibrary3.VistaControls.NgPanel()
        Me.chkAgreement = New System.Windows.Forms.CheckBox()
        Me.btnFontSizeUp = New NControlLibrary3.VistaControls.VistaButton()
        Me.btnFontSizeDown = New NControlLibrary3.VistaControls.VistaButton()
        Me.txtAgreement = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.VistaButton7 = New NControlLibrary3.VistaControls.VistaButton()
        Me.pnlRegStep1.SuspendLayout()
        Me.VistaPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(704, 480)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(608, 480)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Visible = False
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 480)
        '
        'UcCompanyInfo1
        '
        Me.UcCompanyInfo1.BackColor = System.Drawing.Color.White
        Me.UcCompanyInfo1.Location = New System.Drawing.Point(8, 8)
        Me.UcCompanyInfo1.Name = "UcCompanyInfo1"
        Me.UcCompanyInfo1.Size = New System.Drawing.Size(784, 472)
        Me.UcCompanyInfo1.TabIndex = 3
        Me.UcCompanyInfo1.Tag = "5"
        Me.UcCompanyInfo1.Visible = False
        '
        'UcUserInfo1
        '
        Me.UcUserInfo1.BackColor = System.Drawing.Color.White
        Me.UcUserInfo1.fnCompanyKey = ""
        Me.UcUserInfo1.fnEmail = ""
        Me.UcUserInfo1.fnMobile = "010--"
        Me.UcUserInfo1.fnUserIdx = CType(0, Long)
        Me.UcUserInfo1.fnUserJumin = ""
        Me.UcUserInfo1.fnUserName = ""
        Me.UcUserInfo1.Location = New System.Drawing.Point(8, 8)
        Me.UcUserInfo1.Name = "UcUserInfo1"
        Me.UcUserInfo1.Size = New System.Drawing.Size(784, 472)
        Me.UcUserInfo1.TabIndex = 0
        Me.UcUserInfo1.Tag = "4"
        Me.UcUserInfo1.Visible = False
        '
        'UcRaldeLinOpening1
        '
        Me.UcRaldeLinOpening1.Location = New System.Drawing.Point(8, 8)
        Me.UcRaldeLinOpening1.Name = "UcRaldeLinOpening1"
        Me.UcRaldeLinOpening1.Size = New System.Drawing.Size(784, 496)
        Me.UcRaldeLinOpening1.TabIndex = 2
        Me.UcRaldeLinOpening1.Tag = "1"
        '
        'UcUserAgreement1
        '
        Me.UcUserAgreement1.BackColor = System.Drawing.Color.White
        Me.UcUserAgreement1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UcUserAgreement1.Location = New System.Drawing.Point(8, 8)
        Me.UcUserAgreement1.Name = "UcUserAgreement1"
        Me.UcUserAgreement1.Size = New System.Drawing.Size(784, 472)
        Me.UcUserAgreement1.TabIndex = 1
        Me.UcUserAgreement1.Tag = "2"
        Me.UcUserAgreement1.Visible = False
        '
        'btnPre
        '
        Me.btnPre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPre.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.CancelColor
        Me.btnPre.Location = New System.Drawing.Point(512, 480)
        Me.btnPre.Name = "btnPre"
        Me.btnPre.SetImageXGap = 0
        Me.btnPre.SetImageYGap = 0
        Me.btnPre.SetXGap = 0
        Me.btnPre.SetYGap = 0
        Me.btnPre.Size = New System.Drawing.Size(88, 24)
        Me.btnPre.TabIndex = 5
        Me.btnPre.Text = "이전"
        Me.btnPre.UseVisualStyleBackColor = True
        Me.btnPre.Visible = False
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.CancelColor
        Me.btnNext.Location = New System.Drawing.Point(608, 480)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.SetImageXGap = 0
        Me.btnNext.SetImageYGap = 0
        Me.btnNext.SetXGap = 0
        Me.btnNext.SetYGap = 0
        Me.btnNext.Size = New System.Drawing.Size(88, 24)
        Me.btnNext.TabIndex = 4
        Me.btnNext.Text = "다음"
        Me.btnNext.UseVisualStyleBackColor = True
        Me.btnNext.Visible = False
        '
        'pnlRegStep1
        '
        Me.pnlRegStep1.BackColor = System.Drawing.Color.White
        Me.pnlRegStep1.Controls.Add(Me.Label25)
        Me.pnlRegStep1.Controls.Add(Me.VistaPanel4)
        Me.pnlRegStep1.Location = New System.Drawing.Point(8, 8)
        Me.pnlRegStep1.Name = "pnlRegStep1"
        Me.pnlRegStep1.Size = New System.Drawing.Size(784, 472)
        Me.pnlRegStep1.TabIndex = 9
        Me.pnlRegStep1.Tag = "3"
        Me.pnlRegStep1.Visible = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label25.Location = New System.Drawing.Point(8, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(432, 24)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "에듀하이 이용자 약관"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel4
        '
        Me.VistaPanel4.Controls.Add(Me.chkAgreement)
        Me.VistaPanel4.Controls.Add(Me.btnFontSizeUp)
        Me.VistaPanel4.Controls.Add(Me.btnFontSizeDown)
        Me.VistaPanel4.Controls.Add(Me.txtAgreement)
        Me.VistaPanel4.Controls.Add(Me.Label37)
        Me.VistaPanel4.Controls.Add(Me.Label38)
        Me.VistaPanel4.Controls.Add(Me.VistaButton7)
        Me.VistaPanel4.Location = New System.Drawing.Point(0, 40)
        Me.VistaPanel4.Name = "VistaPanel4"
        Me.VistaPanel4.Size = New System.Drawing.Size(784, 424)
        Me.VistaPanel4.Style3D = False
        Me.VistaPanel4.StyleNo = False
        Me.VistaPanel4.StyleNoOutLine = False
        Me.VistaPanel4.StyleToolBar = False
        Me.VistaPanel4.TabIndex = 1
        '
        'chkAgreement
        '
        Me.chkAgreement.BackColor = System.Drawing.Color.Transparent
        Me.chkAgreement.Location = New System.Drawing.Point(520, 384)
        Me.chkAgreement.Name = "chkAgreement"
        Me.chkAgreement.Size = New System.Drawing.Size(248, 24)
        Me.chkAgreement.TabIndex = 3
        Me.chkAgreement.Text = "위의 개인정보 정책에 동의합니다."
        Me.chkAgreement.UseVisualStyleBackColor = False
        '
        'btnFontSizeUp
        '
        Me.btnFontSizeUp.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.BaseColor
        Me.btnFontSizeUp.Location = New System.Drawing.Point(112, 384)
        Me.btnFontSizeUp.Name = "btnFontSizeUp"
        Me.btnFontSizeUp.SetImageXGap = 0
        Me.btnFontSizeUp.SetImageYGap = 0
        Me.btnFontSizeUp.SetXGap = 0
        Me.btnFontSizeUp.SetYGap = 0
        Me.btnFontSizeUp.Size = New System.Drawing.Size(88, 24)
        Me.btnFontSizeUp.TabIndex = 5
        Me.btnFontSizeUp.Text = "▲ 폰트 크게"
        Me.btnFontSizeUp.UseVisualStyleBackColor = True
        '
        'btnFontSizeDown
        '
        Me.btnFontSizeDown.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.BaseColor
        Me.btnFontSizeDown.Location = New System.Drawing.Point(16, 384)
        Me.btnFontSizeDown.Name = "btnFontSizeDown"
        Me.btnFontSizeDown.SetImageXGap = 0
        Me.btnFontSizeDown.SetImageYGap = 0
        Me.btnFontSizeDown.SetXGap = 0
        Me.btnFontSizeDown.SetYGap = 0
        Me.btnFontSizeDown.Size = New System.Drawing.Size(88, 24)
        Me.btnFontSizeDown.TabIndex = 4
        Me.btnFontSizeDown.Text = "▼ 폰트 작게"
        Me.btnFontSizeDown.UseVisualStyleBackColor = True
        '
        'txtAgreement
        '
        Me.txtAgreement.BackColor = System.Drawing.SystemColors.Info
        Me.txtAgreement.fnSetEnterToTabTF = False
        Me.txtAgreement.ForeColor = System.Drawing.Color.Black
        Me.txtAgreement.InputAutoComma = False
        Me.txtAgreement.InputDecimalPoint = False
        Me.txtAgreement.InputMinus = False
        Me.txtAgreement.InputNumber = False
        Me.txtAgreement.InputPlus = False
        Me.txtAgreement.InputRequire = False
        Me.txtAgreement.Location = New System.Drawing.Point(16, 80)
        Me.txtAgreement.MaxLength = 10
        Me.txtAgreement.Multiline = True
        Me.txtAgreement.Name = "txtAgreement"
        Me.txtAgreement.ReadOnly = True
        Me.txtAgreement.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAgreement.SetBackColorChange = True
        Me.txtAgreement.Size = New System.Drawing.Size(752, 296)
        Me.txtAgreement.TabIndex = 2
        Me.txtAgreement.Text = resources.GetString("txtAgreement.Text")
        Me.txtAgreement.TextDefault = ""
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(16, 40)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(752, 32)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "항상 새로운 서비스를 위해 노력하고 있는 에듀하이의 회원으로 가입하시면 에듀하이에서 제공하는 다양한 서비스를 제공받으실 수 " & _
            "있습니다. 이제 에듀하이으로 편리한 출결 관리를 하시길 바랍니다."
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(16, 16)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(752, 23)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "안녕하세요. 간편 학원 관리 솔루션 - 에듀하이 입니다."
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaButton7
        '
        Me.VistaButton7.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.CancelColor
        Me.VistaButton7.Location = New System.Drawing.Point(504, 472)
        Me.VistaButton7.Name = "VistaButton7"
        Me.VistaButton7.SetImageXGap = 0
        Me.VistaButton7.SetImageYGap = 0
        Me.VistaButton7.SetXGap = 0
        Me.VistaButton7.SetYGap = 0
        Me.VistaButton7.Size = New System.Drawing.Size(88, 24)
        Me.VistaButton7.TabIndex = 3
        Me.VistaButton7.Text = "◀ 이전"
        Me.VistaButton7.UseVisualStyleBackColor = True
        '
        'frmMainLoginUserRegiste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(800, 512)
        Me.Controls.Add(Me.pnlRegStep1)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPre)
        Me.Controls.Add(Me.UcUserAgreement1)
        Me.Controls.Add(Me.UcUserInfo1)
        Me.Controls.Add(Me.UcRaldeLinOpening1)
        Me.Controls.Add(Me.UcCompanyInfo1)
        Me.Name = "frmMainLoginUserRegiste"
        Me.Text = "에듀하이UP 회원 가입"
        Me.Controls.SetChildIndex(Me.UcCompanyInfo1, 0)
        Me.Controls.SetChildIndex(Me.UcRaldeLinOpening1, 0)
        Me.Controls.SetChildIndex(Me.UcUserInfo1, 0)
        Me.Controls.SetChildIndex(Me.UcUserAgreement1, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnPre, 0)
        Me.Controls.SetChildIndex(Me.btnNext, 0)
        Me.Controls.SetChildIndex(Me.pnlRegStep1, 0)
        Me.pnlRegStep1.ResumeLayout(False)
        Me.VistaPanel4.ResumeLayout(False)
        Me.VistaPanel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UcCompanyInfo1 As RaldeLin.ucCompanyInfo
    Friend WithEvents UcUserInfo1 As RaldeLin.ucUserInfo
    Friend WithEvents UcRaldeLinOpening1 As RaldeLin.ucRaldeLinOpening
    Friend WithEvents UcUserAgreement1 As RaldeLin.ucUserAgreement
    Public WithEvents btnPre As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnNext As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents pnlRegStep1 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend VistaPanel4 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents chkAgreement As System.Windows.Forms.CheckBox
    Friend WithEvents btnFontSizeUp As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnFontSizeDown As NControlLibrary3.VistaControls.VistaButton
    Friend txtAgreement As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend VistaButton7 As NControlLibrary3.VistaControls.VistaButton

End Class
