<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFileChangePWD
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
        Me.pnRegInfo = New NControlLibrary3.VistaControls.NgPanel()
        Me.UcPasswordSafeLevel1 = New NControlLibrary3.NControlPasswordLevel()
        Me.txtNewPWD1 = New NControlLibrary3.VistaControls.VistaBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.lblUserID = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtNewPWD2 = New NControlLibrary3.VistaControls.VistaBox()
        Me.txtOldPWD = New NControlLibrary3.VistaControls.VistaBox()
        Me.pnRegInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(400, 232)
        Me.btnCancel.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(304, 232)
        Me.btnOK.TabIndex = 1
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 232)
        '
        'pnRegInfo
        '
        Me.pnRegInfo.Controls.Add(Me.UcPasswordSafeLevel1)
        Me.pnRegInfo.Controls.Add(Me.Label4)
        Me.pnRegInfo.Controls.Add(Me.Label30)
        Me.pnRegInfo.Controls.Add(Me.lblUserName)
        Me.pnRegInfo.Controls.Add(Me.lblUserID)
        Me.pnRegInfo.Controls.Add(Me.Label2)
        Me.pnRegInfo.Controls.Add(Me.Label3)
        Me.pnRegInfo.Controls.Add(Me.Label1)
        Me.pnRegInfo.Controls.Add(Me.Label31)
        Me.pnRegInfo.Controls.Add(Me.txtNewPWD2)
        Me.pnRegInfo.Controls.Add(Me.txtOldPWD)
        Me.pnRegInfo.Controls.Add(Me.txtNewPWD1)
        Me.pnRegInfo.Location = New System.Drawing.Point(8, 8)
        Me.pnRegInfo.Name = "pnRegInfo"
        Me.pnRegInfo.Size = New System.Drawing.Size(480, 216)
        Me.pnRegInfo.Style3D = True
        Me.pnRegInfo.StyleNo = False
        Me.pnRegInfo.StyleNoOutLine = False
        Me.pnRegInfo.StyleToolBar = False
        Me.pnRegInfo.TabIndex = 0
        '
        'UcPasswordSafeLevel1
        '
        Me.UcPasswordSafeLevel1.Location = New System.Drawing.Point(304, 145)
        Me.UcPasswordSafeLevel1.Name = "UcPasswordSafeLevel1"
        Me.UcPasswordSafeLevel1.SetTextBox = Me.txtNewPWD1
        Me.UcPasswordSafeLevel1.Size = New System.Drawing.Size(160, 21)
        Me.UcPasswordSafeLevel1.TabIndex = 12
        '
        'txtNewPWD1
        '
        Me.txtNewPWD1.InputAutoComma = False
        Me.txtNewPWD1.InputDecimalPoint = False
        Me.txtNewPWD1.InputMinus = False
        Me.txtNewPWD1.InputNumber = False
        Me.txtNewPWD1.InputPlus = False
        Me.txtNewPWD1.InputRequire = False
        Me.txtNewPWD1.Location = New System.Drawing.Point(136, 145)
        Me.txtNewPWD1.MaxLength = 20
        Me.txtNewPWD1.Name = "txtNewPWD1"
        Me.txtNewPWD1.SetBackColorChange = True
        Me.txtNewPWD1.Size = New System.Drawing.Size(160, 21)
        Me.txtNewPWD1.TabIndex = 8
        Me.txtNewPWD1.UseSystemPasswordChar = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(16, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(464, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "에듀하이 로그인 계정의 비밀번호를 변경합니다."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(16, 48)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(112, 23)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "사용자 이름:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUserName
        '
        Me.lblUserName.BackColor = System.Drawing.Color.Transparent
        Me.lblUserName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblUserName.Location = New System.Drawing.Point(136, 48)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(112, 23)
        Me.lblUserName.TabIndex = 2
        Me.lblUserName.Text = "[사용자 이름]"
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUserID
        '
        Me.lblUserID.BackColor = System.Drawing.Color.Transparent
        Me.lblUserID.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblUserID.Location = New System.Drawing.Point(136, 80)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(96, 23)
        Me.lblUserID.TabIndex = 4
        Me.lblUserID.Text = "[사용자 ID]"
        Me.lblUserID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 23)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "비밀번호 확인:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "현재 비밀번호:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "새 비밀번호:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(16, 80)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(112, 23)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "사용자 ID:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNewPWD2
        '
        Me.txtNewPWD2.InputAutoComma = False
        Me.txtNewPWD2.InputDecimalPoint = False
        Me.txtNewPWD2.InputMinus = False
        Me.txtNewPWD2.InputNumber = False
        Me.txtNewPWD2.InputPlus = False
        Me.txtNewPWD2.InputRequire = False
        Me.txtNewPWD2.Location = New System.Drawing.Point(136, 177)
        Me.txtNewPWD2.MaxLength = 20
        Me.txtNewPWD2.Name = "txtNewPWD2"
        Me.txtNewPWD2.SetBackColorChange = True
        Me.txtNewPWD2.Size = New System.Drawing.Size(160, 21)
        Me.txtNewPWD2.TabIndex = 11
        Me.txtNewPWD2.UseSystemPasswordChar = True
        '
        'txtOldPWD
        '
        Me.txtOldPWD.InputAutoComma = False
        Me.txtOldPWD.InputDecimalPoint = False
        Me.txtOldPWD.InputMinus = False
        Me.txtOldPWD.InputNumber = False
        Me.txtOldPWD.InputPlus = False
        Me.txtOldPWD.InputRequire = False
        Me.txtOldPWD.Location = New System.Drawing.Point(136, 113)
        Me.txtOldPWD.MaxLength = 20
        Me.txtOldPWD.Name = "txtOldPWD"
        Me.txtOldPWD.SetBackColorChange = True
        Me.txtOldPWD.Size = New System.Drawing.Size(160, 21)
        Me.txtOldPWD.TabIndex = 6
        Me.txtOldPWD.UseSystemPasswordChar = True
        '
        'frmFileChangePWD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(496, 264)
        Me.Controls.Add(Me.pnRegInfo)
        Me.Name = "frmFileChangePWD"
        Me.Text = "비밀번호 변경"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.pnRegInfo, 0)
        Me.pnRegInfo.ResumeLayout(False)
        Me.pnRegInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnRegInfo As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents lblUserID As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtNewPWD2 As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtOldPWD As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents txtNewPWD1 As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UcPasswordSafeLevel1 As NControlLibrary3.NControlPasswordLevel
End Class
