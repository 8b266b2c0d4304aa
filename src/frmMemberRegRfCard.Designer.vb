<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberRegRfCard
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblMemberName = New System.Windows.Forms.Label
        Me.txtCardNumber = New NControlLibrary3.VistaControls.VistaBox
        Me.btnDelete = New NControlLibrary3.VistaControls.VistaButton
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(264, 112)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(168, 112)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnDelete)
        Me.VistaPanel1.Controls.Add(Me.txtCardNumber)
        Me.VistaPanel1.Controls.Add(Me.lblMemberName)
        Me.VistaPanel1.Controls.Add(Me.Label1)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(344, 96)
        Me.VistaPanel1.Style3D = True
        '
        'lblMemberName
        '
        Me.lblMemberName.BackColor = System.Drawing.Color.Transparent
        Me.lblMemberName.Location = New System.Drawing.Point(16, 16)
        Me.lblMemberName.Name = "lblMemberName"
        Me.lblMemberName.Size = New System.Drawing.Size(312, 23)
        Me.lblMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.Text = "카드번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCardNumber
        '
        Me.txtCardNumber.Location = New System.Drawing.Point(88, 52)
        Me.txtCardNumber.Name = "txtCardNumber"
        Me.txtCardNumber.Size = New System.Drawing.Size(160, 21)
        Me.txtCardNumber.TabIndex = 0
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(256, 50)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(72, 25)
        Me.btnDelete.Text = "삭제"
        '
        'frmMemberRegRfCard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(360, 144)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmMemberRegRfCard"
        Me.Text = "출입카드 등록"
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMemberName As System.Windows.Forms.Label
    Friend WithEvents txtCardNumber As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents btnDelete As NControlLibrary3.VistaControls.VistaButton
End Class
