<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberRegFingerprint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberRegFingerprint))
        Me.tbxMessage = New NControlLibrary3.VistaControls.VistaBox
        Me.btnRead = New NControlLibrary3.VistaControls.VistaButton
        Me.btnRemove = New NControlLibrary3.VistaControls.VistaButton
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel
        Me.lblHelpMessage = New System.Windows.Forms.Label
        Me.VistaPanel3 = New NControlLibrary3.VistaControls.NgPanel
        Me.picFinger2 = New System.Windows.Forms.PictureBox
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.picFinger1 = New System.Windows.Forms.PictureBox
        Me.lblMessage = New System.Windows.Forms.Label
        Me.UcMemberNamePanel1 = New RaldeLin.ucMemberNamePanel
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.VistaPanel2.SuspendLayout()
        Me.VistaPanel3.SuspendLayout()
        CType(Me.picFinger2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VistaPanel1.SuspendLayout()
        CType(Me.picFinger1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(344, 400)
        '
        'btnOK
        '
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(248, 400)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(80, 400)
        '
        'tbxMessage
        '
        Me.tbxMessage.fnSetEnterToTabTF = False
        Me.tbxMessage.InputAutoComma = False
        Me.tbxMessage.InputDecimalPoint = False
        Me.tbxMessage.InputMinus = False
        Me.tbxMessage.InputNumber = False
        Me.tbxMessage.InputPlus = False
        Me.tbxMessage.InputRequire = False
        Me.tbxMessage.Location = New System.Drawing.Point(208, 8)
        Me.tbxMessage.MaxLength = 40
        Me.tbxMessage.Multiline = True
        Me.tbxMessage.Name = "tbxMessage"
        Me.tbxMessage.SetBackColorChange = True
        Me.tbxMessage.Size = New System.Drawing.Size(224, 88)
        Me.tbxMessage.TabIndex = 10
        Me.tbxMessage.TextDefault = ""
        Me.tbxMessage.Visible = False
        '
        'btnRead
        '
        Me.btnRead.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Green
        Me.btnRead.Enabled = False
        Me.btnRead.Location = New System.Drawing.Point(152, 400)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.SetImageXGap = 0
        Me.btnRead.SetImageYGap = 0
        Me.btnRead.SetXGap = 0
        Me.btnRead.SetYGap = 0
        Me.btnRead.Size = New System.Drawing.Size(88, 24)
        Me.btnRead.TabIndex = 8
        Me.btnRead.Text = "지문 읽기"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnRemove
        '
        Me.btnRemove.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Red
        Me.btnRemove.Location = New System.Drawing.Point(8, 400)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.SetImageXGap = 0
        Me.btnRemove.SetImageYGap = 0
        Me.btnRemove.SetXGap = 0
        Me.btnRemove.SetYGap = 0
        Me.btnRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnRemove.TabIndex = 9
        Me.btnRemove.Text = "지문 삭제"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.lblHelpMessage)
        Me.VistaPanel2.Controls.Add(Me.VistaPanel3)
        Me.VistaPanel2.Controls.Add(Me.VistaPanel1)
        Me.VistaPanel2.Controls.Add(Me.lblMessage)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 104)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(424, 288)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 7
        '
        'lblHelpMessage
        '
        Me.lblHelpMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblHelpMessage.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.lblHelpMessage.ForeColor = System.Drawing.Color.Black
        Me.lblHelpMessage.Location = New System.Drawing.Point(16, 40)
        Me.lblHelpMessage.Name = "lblHelpMessage"
        Me.lblHelpMessage.Size = New System.Drawing.Size(392, 32)
        Me.lblHelpMessage.TabIndex = 1
        Me.lblHelpMessage.Text = "보다 높은 지문 인식을 위해서 2개의 지문 등록이 가능하며, 같은 손가락을 등록하지 않아도 됩니다."
        Me.lblHelpMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel3
        '
        Me.VistaPanel3.Controls.Add(Me.picFinger2)
        Me.VistaPanel3.Location = New System.Drawing.Point(216, 80)
        Me.VistaPanel3.Name = "VistaPanel3"
        Me.VistaPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.VistaPanel3.Size = New System.Drawing.Size(192, 192)
        Me.VistaPanel3.Style3D = False
        Me.VistaPanel3.StyleNo = False
        Me.VistaPanel3.StyleNoOutLine = False
        Me.VistaPanel3.StyleToolBar = False
        Me.VistaPanel3.TabIndex = 3
        '
        'picFinger2
        '
        Me.picFinger2.BackgroundImage = CType(resources.GetObject("picFinger2.BackgroundImage"), System.Drawing.Image)
        Me.picFinger2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picFinger2.Location = New System.Drawing.Point(1, 1)
        Me.picFinger2.Name = "picFinger2"
        Me.picFinger2.Size = New System.Drawing.Size(190, 190)
        Me.picFinger2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFinger2.TabIndex = 1
        Me.picFinger2.TabStop = False
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.picFinger1)
        Me.VistaPanel1.Location = New System.Drawing.Point(16, 80)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.VistaPanel1.Size = New System.Drawing.Size(192, 192)
        Me.VistaPanel1.Style3D = False
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 2
        '
        'picFinger1
        '
        Me.picFinger1.BackgroundImage = CType(resources.GetObject("picFinger1.BackgroundImage"), System.Drawing.Image)
        Me.picFinger1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picFinger1.Location = New System.Drawing.Point(1, 1)
        Me.picFinger1.Name = "picFinger1"
        Me.picFinger1.Size = New System.Drawing.Size(190, 190)
        Me.picFinger1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFinger1.TabIndex = 0
        Me.picFinger1.TabStop = False
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblMessage.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMessage.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblMessage.Location = New System.Drawing.Point(16, 16)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(392, 23)
        Me.lblMessage.TabIndex = 0
        Me.lblMessage.Text = "지문을 등록하여 주세요."
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UcMemberNamePanel1
        '
        Me.UcMemberNamePanel1.Location = New System.Drawing.Point(8, 8)
        Me.UcMemberNamePanel1.Name = "UcMemberNamePanel1"
        Me.UcMemberNamePanel1.SetEtcCount = CType(0, Byte)
        Me.UcMemberNamePanel1.SetLeftStep = CType(0, Byte)
        Me.UcMemberNamePanel1.SetMemberCode = "0"
        Me.UcMemberNamePanel1.Size = New System.Drawing.Size(424, 88)
        Me.UcMemberNamePanel1.TabIndex = 16
        '
        'frmMemberRegFingerprint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(440, 432)
        Me.Controls.Add(Me.tbxMessage)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Controls.Add(Me.UcMemberNamePanel1)
        Me.Name = "frmMemberRegFingerprint"
        Me.Text = "지문 등록"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.UcMemberNamePanel1, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.Controls.SetChildIndex(Me.btnRemove, 0)
        Me.Controls.SetChildIndex(Me.btnRead, 0)
        Me.Controls.SetChildIndex(Me.tbxMessage, 0)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel3.ResumeLayout(False)
        CType(Me.picFinger2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VistaPanel1.ResumeLayout(False)
        CType(Me.picFinger1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbxMessage As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents btnRead As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnRemove As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents lblHelpMessage As System.Windows.Forms.Label
    Friend WithEvents VistaPanel3 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents picFinger2 As System.Windows.Forms.PictureBox
    Friend WithEvents VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents picFinger1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents UcMemberNamePanel1 As RaldeLin.ucMemberNamePanel
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
