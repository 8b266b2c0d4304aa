<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMmsImage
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

    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents lvImage As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents imgMMS As System.Windows.Forms.ImageList

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel()
        Me.lvImage = New NControlLibrary3.VistaControls.VistaList()
        Me.imgMMS = New System.Windows.Forms.ImageList(Me.components)
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(376, 328)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(280, 328)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 328)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.lvImage)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(456, 312)
        Me.VistaPanel1.TabIndex = 0
        '
        'lvImage
        '
        Me.lvImage.LargeImageList = Me.imgMMS
        Me.lvImage.HideSelection = False
        Me.lvImage.Location = New System.Drawing.Point(8, 8)
        Me.lvImage.MultiSelect = False
        Me.lvImage.Name = "lvImage"
        Me.lvImage.Size = New System.Drawing.Size(440, 296)
        Me.lvImage.TabIndex = 0
        Me.lvImage.UseCompatibleStateImageBehavior = False
        Me.lvImage.View = System.Windows.Forms.View.LargeIcon
        '
        'imgMMS
        '
        Me.imgMMS.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgMMS.ImageSize = New System.Drawing.Size(64, 64)
        Me.imgMMS.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmMmsImage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(472, 360)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmMmsImage"
        Me.Text = "MMS 이미지 선택"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
