<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberPhotoTake
    Inherits frm1ShowDialogParent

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberPhotoTake))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnCamSource = New NControlLibrary3.VistaControls.VistaButton
        Me.VistaPanel3 = New NControlLibrary3.VistaControls.NgPanel
        Me.chkNoDetectCam = New System.Windows.Forms.CheckBox
        Me.btnPhotoTake = New NControlLibrary3.VistaControls.VistaButton
        Me.txtFile = New NControlLibrary3.VistaControls.VistaBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel
        Me.pnlNoCam = New NControlLibrary3.VistaControls.NgPanel
        Me.picNoCam = New System.Windows.Forms.PictureBox
        Me.VistaPanel4 = New NControlLibrary3.VistaControls.NgPanel
        Me.picPhoto = New System.Windows.Forms.PictureBox
        Me.picSource = New System.Windows.Forms.PictureBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnTake = New NControlLibrary3.VistaControls.VistaButton
        Me.UcMemberNamePanel1 = New ucMemberNamePanel
        Me.VistaPanel3.SuspendLayout()
        Me.VistaPanel2.SuspendLayout()
        Me.pnlNoCam.SuspendLayout()
        CType(Me.picNoCam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VistaPanel4.SuspendLayout()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(432, 496)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(336, 496)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(104, 496)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "이미지 파일(*.gif; *.jpg; *.jpeg)|*.gif; *.jpg; *.jpeg"
        Me.OpenFileDialog1.Title = "사진 선택"
        '
        'btnCamSource
        '
        Me.btnCamSource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCamSource.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.ColorType_02
        Me.btnCamSource.Location = New System.Drawing.Point(8, 496)
        Me.btnCamSource.Name = "btnCamSource"
        Me.btnCamSource.SetImageXGap = 0
        Me.btnCamSource.SetImageYGap = 0
        Me.btnCamSource.SetXGap = 0
        Me.btnCamSource.SetYGap = 0
        Me.btnCamSource.Size = New System.Drawing.Size(88, 24)
        Me.btnCamSource.TabIndex = 12
        Me.btnCamSource.Text = "설정"
        Me.btnCamSource.UseVisualStyleBackColor = True
        '
        'VistaPanel3
        '
        Me.VistaPanel3.Controls.Add(Me.chkNoDetectCam)
        Me.VistaPanel3.Controls.Add(Me.btnPhotoTake)
        Me.VistaPanel3.Controls.Add(Me.txtFile)
        Me.VistaPanel3.Controls.Add(Me.Label9)
        Me.VistaPanel3.Controls.Add(Me.Label11)
        Me.VistaPanel3.Controls.Add(Me.Label12)
        Me.VistaPanel3.Location = New System.Drawing.Point(8, 368)
        Me.VistaPanel3.Name = "VistaPanel3"
        Me.VistaPanel3.Size = New System.Drawing.Size(512, 120)
        Me.VistaPanel3.Style3D = True
        Me.VistaPanel3.StyleNo = False
        Me.VistaPanel3.StyleNoOutLine = False
        Me.VistaPanel3.StyleToolBar = False
        Me.VistaPanel3.TabIndex = 11
        '
        'chkNoDetectCam
        '
        Me.chkNoDetectCam.BackColor = System.Drawing.Color.Transparent
        Me.chkNoDetectCam.Location = New System.Drawing.Point(120, 80)
        Me.chkNoDetectCam.Name = "chkNoDetectCam"
        Me.chkNoDetectCam.Size = New System.Drawing.Size(168, 24)
        Me.chkNoDetectCam.TabIndex = 5
        Me.chkNoDetectCam.Text = "웹캠 사용하지 않음"
        Me.chkNoDetectCam.UseVisualStyleBackColor = False
        '
        'btnPhotoTake
        '
        Me.btnPhotoTake.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.ColorType_03
        Me.btnPhotoTake.Location = New System.Drawing.Point(408, 47)
        Me.btnPhotoTake.Name = "btnPhotoTake"
        Me.btnPhotoTake.SetImageXGap = 0
        Me.btnPhotoTake.SetImageYGap = 0
        Me.btnPhotoTake.SetXGap = 0
        Me.btnPhotoTake.SetYGap = 0
        Me.btnPhotoTake.Size = New System.Drawing.Size(88, 24)
        Me.btnPhotoTake.TabIndex = 3
        Me.btnPhotoTake.Text = "파일 찾기..."
        Me.btnPhotoTake.UseVisualStyleBackColor = True
        '
        'txtFile
        '
        Me.txtFile.fnSetEnterToTabTF = False
        Me.txtFile.ForeColor = System.Drawing.Color.Black
        Me.txtFile.InputAutoComma = False
        Me.txtFile.InputDecimalPoint = False
        Me.txtFile.InputMinus = False
        Me.txtFile.InputNumber = False
        Me.txtFile.InputPlus = False
        Me.txtFile.InputRequire = False
        Me.txtFile.Location = New System.Drawing.Point(120, 49)
        Me.txtFile.MaxLength = 20
        Me.txtFile.Name = "txtFile"
        Me.txtFile.SetBackColorChange = True
        Me.txtFile.Size = New System.Drawing.Size(280, 21)
        Me.txtFile.TabIndex = 2
        Me.txtFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFile.TextDefault = ""
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(16, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 23)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "설정:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(16, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 23)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "파일:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label12.Location = New System.Drawing.Point(16, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(488, 23)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "컴퓨터에 저장된 파일을 선택하여 사진 등록이 가능합니다."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.pnlNoCam)
        Me.VistaPanel2.Controls.Add(Me.VistaPanel4)
        Me.VistaPanel2.Controls.Add(Me.picSource)
        Me.VistaPanel2.Controls.Add(Me.Label8)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 104)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(512, 256)
        Me.VistaPanel2.Style3D = False
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 13
        '
        'pnlNoCam
        '
        Me.pnlNoCam.Controls.Add(Me.picNoCam)
        Me.pnlNoCam.Location = New System.Drawing.Point(120, 16)
        Me.pnlNoCam.Name = "pnlNoCam"
        Me.pnlNoCam.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlNoCam.Size = New System.Drawing.Size(182, 218)
        Me.pnlNoCam.Style3D = True
        Me.pnlNoCam.StyleNo = False
        Me.pnlNoCam.StyleNoOutLine = False
        Me.pnlNoCam.StyleToolBar = False
        Me.pnlNoCam.TabIndex = 1
        Me.pnlNoCam.Visible = False
        '
        'picNoCam
        '
        Me.picNoCam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picNoCam.Image = CType(resources.GetObject("picNoCam.Image"), System.Drawing.Image)
        Me.picNoCam.Location = New System.Drawing.Point(1, 1)
        Me.picNoCam.Name = "picNoCam"
        Me.picNoCam.Size = New System.Drawing.Size(180, 216)
        Me.picNoCam.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNoCam.TabIndex = 14
        Me.picNoCam.TabStop = False
        '
        'VistaPanel4
        '
        Me.VistaPanel4.Controls.Add(Me.picPhoto)
        Me.VistaPanel4.Location = New System.Drawing.Point(312, 16)
        Me.VistaPanel4.Name = "VistaPanel4"
        Me.VistaPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.VistaPanel4.Size = New System.Drawing.Size(182, 218)
        Me.VistaPanel4.Style3D = True
        Me.VistaPanel4.StyleNo = False
        Me.VistaPanel4.StyleNoOutLine = False
        Me.VistaPanel4.StyleToolBar = False
        Me.VistaPanel4.TabIndex = 2
        '
        'picPhoto
        '
        Me.picPhoto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picPhoto.Location = New System.Drawing.Point(1, 1)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(180, 216)
        Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPhoto.TabIndex = 14
        Me.picPhoto.TabStop = False
        '
        'picSource
        '
        Me.picSource.Location = New System.Drawing.Point(120, 16)
        Me.picSource.Name = "picSource"
        Me.picSource.Size = New System.Drawing.Size(182, 218)
        Me.picSource.TabIndex = 13
        Me.picSource.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(16, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "사진 선택:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnTake
        '
        Me.btnTake.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTake.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.ColorType_02
        Me.btnTake.Location = New System.Drawing.Point(240, 496)
        Me.btnTake.Name = "btnTake"
        Me.btnTake.SetImageXGap = 0
        Me.btnTake.SetImageYGap = 0
        Me.btnTake.SetXGap = 0
        Me.btnTake.SetYGap = 0
        Me.btnTake.Size = New System.Drawing.Size(88, 24)
        Me.btnTake.TabIndex = 14
        Me.btnTake.Text = "촬영"
        Me.btnTake.UseVisualStyleBackColor = True
        '
        'UcMemberNamePanel1
        '
        Me.UcMemberNamePanel1.Location = New System.Drawing.Point(8, 8)
        Me.UcMemberNamePanel1.Name = "UcMemberNamePanel1"
        Me.UcMemberNamePanel1.SetEtcCount = 0
        Me.UcMemberNamePanel1.SetLeftStep = 0
        Me.UcMemberNamePanel1.SetMemberCode = "0"
        Me.UcMemberNamePanel1.Size = New System.Drawing.Size(512, 88)
        Me.UcMemberNamePanel1.TabIndex = 15
        '
        'frmMemberPhotoTake
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(528, 528)
        Me.Controls.Add(Me.UcMemberNamePanel1)
        Me.Controls.Add(Me.btnTake)
        Me.Controls.Add(Me.btnCamSource)
        Me.Controls.Add(Me.VistaPanel3)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "frmMemberPhotoTake"
        Me.Text = "사진 등록"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel3, 0)
        Me.Controls.SetChildIndex(Me.btnCamSource, 0)
        Me.Controls.SetChildIndex(Me.btnTake, 0)
        Me.Controls.SetChildIndex(Me.UcMemberNamePanel1, 0)
        Me.VistaPanel3.ResumeLayout(False)
        Me.VistaPanel3.PerformLayout()
        Me.VistaPanel2.ResumeLayout(False)
        Me.pnlNoCam.ResumeLayout(False)
        CType(Me.picNoCam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VistaPanel4.ResumeLayout(False)
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnCamSource As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents VistaPanel3 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents chkNoDetectCam As System.Windows.Forms.CheckBox
    Friend WithEvents btnPhotoTake As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents txtFile As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents pnlNoCam As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents picNoCam As System.Windows.Forms.PictureBox
    Friend WithEvents VistaPanel4 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents picPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents picSource As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnTake As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents UcMemberNamePanel1 As RaldeLin.ucMemberNamePanel
End Class
