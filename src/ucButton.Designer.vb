<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucButton
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucButton))
        Me.imgButtons = New System.Windows.Forms.ImageList(Me.components)
        Me.btnMyButtons = New System.Windows.Forms.Label()
        Me.imgButtons2 = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'imgButtons
        '
        Me.imgButtons.ImageStream = CType(resources.GetObject("imgButtons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgButtons.TransparentColor = System.Drawing.Color.Transparent
        Me.imgButtons.Images.SetKeyName(0, "5.png")
        Me.imgButtons.Images.SetKeyName(1, "4.png")
        Me.imgButtons.Images.SetKeyName(2, "3.png")
        Me.imgButtons.Images.SetKeyName(3, "2.png")
        Me.imgButtons.Images.SetKeyName(4, "1.png")
        Me.imgButtons.Images.SetKeyName(5, "5-over.png")
        Me.imgButtons.Images.SetKeyName(6, "4-over.png")
        Me.imgButtons.Images.SetKeyName(7, "3-over.png")
        Me.imgButtons.Images.SetKeyName(8, "2-over.png")
        Me.imgButtons.Images.SetKeyName(9, "1-over.png")
        Me.imgButtons.Images.SetKeyName(10, "5-down.png")
        Me.imgButtons.Images.SetKeyName(11, "4-down.png")
        Me.imgButtons.Images.SetKeyName(12, "3-down.png")
        Me.imgButtons.Images.SetKeyName(13, "2-down.png")
        Me.imgButtons.Images.SetKeyName(14, "1-down.png")
        '
        'btnMyButtons
        '
        Me.btnMyButtons.BackColor = System.Drawing.Color.Transparent
        Me.btnMyButtons.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMyButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMyButtons.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMyButtons.ForeColor = System.Drawing.Color.Black
        Me.btnMyButtons.ImageIndex = 0
        Me.btnMyButtons.ImageList = Me.imgButtons2
        Me.btnMyButtons.Location = New System.Drawing.Point(0, 0)
        Me.btnMyButtons.Name = "btnMyButtons"
        Me.btnMyButtons.Size = New System.Drawing.Size(64, 32)
        Me.btnMyButtons.TabIndex = 3
        Me.btnMyButtons.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgButtons2
        '
        Me.imgButtons2.ImageStream = CType(resources.GetObject("imgButtons2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgButtons2.TransparentColor = System.Drawing.Color.Transparent
        Me.imgButtons2.Images.SetKeyName(0, "버튼_블루.png")
        Me.imgButtons2.Images.SetKeyName(1, "버튼_주황.png")
        Me.imgButtons2.Images.SetKeyName(2, "버튼_초록.png")
        Me.imgButtons2.Images.SetKeyName(3, "버튼_보라.png")
        Me.imgButtons2.Images.SetKeyName(4, "5.png")
        Me.imgButtons2.Images.SetKeyName(5, "버튼_블루1.png")
        Me.imgButtons2.Images.SetKeyName(6, "버튼_주황1.png")
        Me.imgButtons2.Images.SetKeyName(7, "버튼_초록1.png")
        Me.imgButtons2.Images.SetKeyName(8, "버튼_피플1.png")
        Me.imgButtons2.Images.SetKeyName(9, "5-down.png")
        Me.imgButtons2.Images.SetKeyName(10, "버튼_블루2.png")
        Me.imgButtons2.Images.SetKeyName(11, "버튼_주황2.png")
        Me.imgButtons2.Images.SetKeyName(12, "버튼_초록2.png")
        Me.imgButtons2.Images.SetKeyName(13, "버튼_피플2.png")
        Me.imgButtons2.Images.SetKeyName(14, "5-over.png")
        '
        'ucButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnMyButtons)
        Me.Name = "ucButton"
        Me.Size = New System.Drawing.Size(64, 32)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgButtons As System.Windows.Forms.ImageList
    Friend WithEvents btnMyButtons As System.Windows.Forms.Label
    Friend WithEvents imgButtons2 As System.Windows.Forms.ImageList

End Class
