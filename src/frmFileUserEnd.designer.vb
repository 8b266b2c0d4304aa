<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFileUserEnd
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
        Me.txtJumin = New NControlLibrary3.NControlJumin
        Me.chkAgree = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtUserPWD = New NControlLibrary3.VistaControls.VistaBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMemo = New NControlLibrary3.VistaControls.VistaBox
        Me.txtUserID = New NControlLibrary3.VistaControls.VistaBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtUserName = New NControlLibrary3.VistaControls.VistaBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.VistaPanel7.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 488)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(400, 488)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 488)
        '
        'VistaPanel7
        '
        Me.VistaPanel7.Controls.Add(Me.txtJumin)
        Me.VistaPanel7.Controls.Add(Me.chkAgree)
        Me.VistaPanel7.Controls.Add(Me.Label6)
        Me.VistaPanel7.Controls.Add(Me.Label4)
        Me.VistaPanel7.Controls.Add(Me.Label5)
        Me.VistaPanel7.Controls.Add(Me.txtUserPWD)
        Me.VistaPanel7.Controls.Add(Me.Label9)
        Me.VistaPanel7.Controls.Add(Me.Label8)
        Me.VistaPanel7.Controls.Add(Me.Label2)
        Me.VistaPanel7.Controls.Add(Me.txtMemo)
        Me.VistaPanel7.Controls.Add(Me.txtUserID)
        Me.VistaPanel7.Controls.Add(Me.Label31)
        Me.VistaPanel7.Controls.Add(Me.txtUserName)
        Me.VistaPanel7.Controls.Add(Me.Label3)
        Me.VistaPanel7.Controls.Add(Me.Label11)
        Me.VistaPanel7.Controls.Add(Me.Label30)
        Me.VistaPanel7.Location = New System.Drawing.Point(8, 152)
        Me.VistaPanel7.Name = "VistaPanel7"
        Me.VistaPanel7.Size = New System.Drawing.Size(576, 328)
        Me.VistaPanel7.Style3D = True
        Me.VistaPanel7.StyleNo = False
        Me.VistaPanel7.StyleNoOutLine = False
        Me.VistaPanel7.StyleToolBar = False
        Me.VistaPanel7.TabIndex = 1
        '
        'txtJumin
        '
        Me.txtJumin.BackColor = System.Drawing.Color.Transparent
        Me.txtJumin.fnSetEnterToTabTF = False
        Me.txtJumin.fnSetPasswordModeTF = False
        Me.txtJumin.fnSetReadNameCheckTF = False
        Me.txtJumin.fnSetSexCombo = Nothing
        Me.txtJumin.fnSetTextBox = Nothing
        Me.txtJumin.Location = New System.Drawing.Point(408, 103)
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.Size = New System.Drawing.Size(152, 24)
        Me.txtJumin.TabIndex = 5
        Me.txtJumin.Visible = False
        '
        'chkAgree
        '
        Me.chkAgree.BackColor = System.Drawing.Color.Transparent
        Me.chkAgree.Location = New System.Drawing.Point(136, 288)
        Me.chkAgree.Name = "chkAgree"
        Me.chkAgree.Size = New System.Drawing.Size(424, 24)
        Me.chkAgree.TabIndex = 15
        Me.chkAgree.Text = "에듀하이 이용 종료시 등록된 모든 정보는 삭제됩니다."
        Me.chkAgree.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 289)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 23)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "데이터 삭제:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 23)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "종료사유:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 23)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "비밀번호:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserPWD
        '
        Me.txtUserPWD.fnSetEnterToTabTF = False
        Me.txtUserPWD.InputAutoComma = False
        Me.txtUserPWD.InputDecimalPoint = False
        Me.txtUserPWD.InputMinus = False
        Me.txtUserPWD.InputNumber = False
        Me.txtUserPWD.InputPlus = False
        Me.txtUserPWD.InputRequire = False
        Me.txtUserPWD.Location = New System.Drawing.Point(136, 137)
        Me.txtUserPWD.MaxLength = 20
        Me.txtUserPWD.Name = "txtUserPWD"
        Me.txtUserPWD.SetBackColorChange = True
        Me.txtUserPWD.Size = New System.Drawing.Size(144, 21)
        Me.txtUserPWD.TabIndex = 10
        Me.txtUserPWD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserPWD.TextDefault = ""
        Me.txtUserPWD.UseSystemPasswordChar = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(16, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(496, 23)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "에듀하이의 탈퇴 진행을 위해서 계약자의 정보를 정확하게 입력하여 주시기 바랍니다."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(136, 168)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(424, 23)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "*에듀하이의 부족한 점이나 해지 사유를 입력해주세요."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(288, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(272, 23)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "*본인만 이용 종료 신청이 가능합니다."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.fnSetEnterToTabTF = False
        Me.txtMemo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemo.InputAutoComma = False
        Me.txtMemo.InputDecimalPoint = False
        Me.txtMemo.InputMinus = False
        Me.txtMemo.InputNumber = False
        Me.txtMemo.InputPlus = False
        Me.txtMemo.InputRequire = False
        Me.txtMemo.Location = New System.Drawing.Point(16, 201)
        Me.txtMemo.MaxLength = 1000
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.SetBackColorChange = True
        Me.txtMemo.Size = New System.Drawing.Size(544, 80)
        Me.txtMemo.TabIndex = 13
        Me.txtMemo.TextDefault = ""
        '
        'txtUserID
        '
        Me.txtUserID.BackColor = System.Drawing.Color.White
        Me.txtUserID.fnSetEnterToTabTF = False
        Me.txtUserID.ForeColor = System.Drawing.Color.Black
        Me.txtUserID.InputAutoComma = False
        Me.txtUserID.InputDecimalPoint = False
        Me.txtUserID.InputMinus = False
        Me.txtUserID.InputNumber = False
        Me.txtUserID.InputPlus = False
        Me.txtUserID.InputRequire = False
        Me.txtUserID.Location = New System.Drawing.Point(136, 105)
        Me.txtUserID.MaxLength = 15
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.ReadOnly = True
        Me.txtUserID.SetBackColorChange = True
        Me.txtUserID.Size = New System.Drawing.Size(144, 21)
        Me.txtUserID.TabIndex = 8
        Me.txtUserID.TabStop = False
        Me.txtUserID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserID.TextDefault = ""
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(16, 104)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(112, 23)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "아이디:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserName
        '
        Me.txtUserName.BackColor = System.Drawing.Color.White
        Me.txtUserName.fnSetEnterToTabTF = False
        Me.txtUserName.ForeColor = System.Drawing.Color.Black
        Me.txtUserName.InputAutoComma = False
        Me.txtUserName.InputDecimalPoint = False
        Me.txtUserName.InputMinus = False
        Me.txtUserName.InputNumber = False
        Me.txtUserName.InputPlus = False
        Me.txtUserName.InputRequire = False
        Me.txtUserName.Location = New System.Drawing.Point(136, 73)
        Me.txtUserName.MaxLength = 10
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.ReadOnly = True
        Me.txtUserName.SetBackColorChange = True
        Me.txtUserName.Size = New System.Drawing.Size(144, 21)
        Me.txtUserName.TabIndex = 3
        Me.txtUserName.TabStop = False
        Me.txtUserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserName.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(288, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "주민등록번호:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(16, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "정보 입력"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(16, 72)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(112, 23)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "사용자 이름:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.Label1)
        Me.VistaPanel1.Controls.Add(Me.Label52)
        Me.VistaPanel1.Controls.Add(Me.Label17)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(576, 136)
        Me.VistaPanel1.Style3D = False
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(16, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(536, 32)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "이용 종료 신청과 동시에 바로 해지가 되며, 이용 하신 모든 정보는 삭제되어 복구가" & _
            " 불가능하니 주의하시기 바랍니다. 그동안 에듀하이 서비스를 이용해 주셔서 대단히 " & _
            "감사드립니다."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(16, 48)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(536, 32)
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "그동안 에듀하이 서비스를 이용해주셔서 대단히 감사드립니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "이용 종료 신청에 앞" & _
            "서 안내사항을 공지해 드립니다."
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label17.Location = New System.Drawing.Point(16, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 23)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "이용 종료 안내"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmFileUserEnd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(592, 520)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Controls.Add(Me.VistaPanel7)
        Me.Name = "frmFileUserEnd"
        Me.Text = "이용 종료 신청"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel7, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel7.ResumeLayout(False)
        Me.VistaPanel7.PerformLayout()
        Me.VistaPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel7 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend txtUserID As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend txtUserName As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend txtUserPWD As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents chkAgree As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtJumin As NControlLibrary3.NControlJumin
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend txtMemo As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
End Class
