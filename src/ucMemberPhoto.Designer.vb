<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMemberPhoto
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMemberPhoto))
        Me.imgBackground = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlMemberPhoto = New NControlLibrary3.VistaControls.NgPanel()
        Me.picMemberPhoto = New System.Windows.Forms.PictureBox()
        Me.pnlMemberPhoto.SuspendLayout()
        CType(Me.picMemberPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgBackground
        '
        Me.imgBackground.ImageStream = CType(resources.GetObject("imgBackground.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBackground.TransparentColor = System.Drawing.Color.Transparent
        Me.imgBackground.Images.SetKeyName(0, "0.png")
        Me.imgBackground.Images.SetKeyName(1, "1.png")
        Me.imgBackground.Images.SetKeyName(2, "노이미지_사진버튼.png")
        Me.imgBackground.Images.SetKeyName(3, "노이미지.png")
        Me.imgBackground.Images.SetKeyName(4, "노이미지.png")
        Me.imgBackground.Images.SetKeyName(5, "노이미지.png")
        '
        'pnlMemberPhoto
        '
        Me.pnlMemberPhoto.BackColor = System.Drawing.Color.White
        Me.pnlMemberPhoto.Controls.Add(Me.picMemberPhoto)
        Me.pnlMemberPhoto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMemberPhoto.Location = New System.Drawing.Point(0, 0)
        Me.pnlMemberPhoto.Name = "pnlMemberPhoto"
        Me.pnlMemberPhoto.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlMemberPhoto.Size = New System.Drawing.Size(180, 216)
        Me.pnlMemberPhoto.Style3D = True
        Me.pnlMemberPhoto.StyleNo = False
        Me.pnlMemberPhoto.StyleNoOutLine = False
        Me.pnlMemberPhoto.StyleToolBar = False
        Me.pnlMemberPhoto.TabIndex = 6
        '
        'picMemberPhoto
        '
        Me.picMemberPhoto.BackColor = System.Drawing.Color.White
        Me.picMemberPhoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMemberPhoto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picMemberPhoto.Image = CType(resources.GetObject("picMemberPhoto.Image"), System.Drawing.Image)
        Me.picMemberPhoto.Location = New System.Drawing.Point(1, 1)
        Me.picMemberPhoto.Name = "picMemberPhoto"
        Me.picMemberPhoto.Size = New System.Drawing.Size(178, 214)
        Me.picMemberPhoto.TabIndex = 0
        Me.picMemberPhoto.TabStop = False
        '
        'ucMemberPhoto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlMemberPhoto)
        Me.Name = "ucMemberPhoto"
        Me.Size = New System.Drawing.Size(180, 216)
        Me.pnlMemberPhoto.ResumeLayout(False)
        CType(Me.picMemberPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgBackground As System.Windows.Forms.ImageList
    Friend pnlMemberPhoto As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents picMemberPhoto As System.Windows.Forms.PictureBox

End Class
