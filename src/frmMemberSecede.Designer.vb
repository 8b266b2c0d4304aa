<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberSecede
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
        Me.lblMemberName = New System.Windows.Forms.Label
        Me.lblEndDate = New System.Windows.Forms.Label
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker
        Me.lvUncollect = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.btnUncollectModify = New NControlLibrary3.VistaControls.VistaButton
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(360, 264)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(264, 264)
        Me.btnOK.Text = "퇴원"
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnUncollectModify)
        Me.VistaPanel1.Controls.Add(Me.lvUncollect)
        Me.VistaPanel1.Controls.Add(Me.dtpEndDate)
        Me.VistaPanel1.Controls.Add(Me.lblEndDate)
        Me.VistaPanel1.Controls.Add(Me.lblMemberName)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(440, 248)
        Me.VistaPanel1.Style3D = True
        '
        'lblMemberName
        '
        Me.lblMemberName.BackColor = System.Drawing.Color.Transparent
        Me.lblMemberName.Location = New System.Drawing.Point(16, 12)
        Me.lblMemberName.Name = "lblMemberName"
        Me.lblMemberName.Size = New System.Drawing.Size(408, 23)
        Me.lblMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEndDate
        '
        Me.lblEndDate.BackColor = System.Drawing.Color.Transparent
        Me.lblEndDate.Location = New System.Drawing.Point(16, 44)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(72, 23)
        Me.lblEndDate.Text = "퇴원일"
        Me.lblEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEndDate.Location = New System.Drawing.Point(88, 44)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(120, 21)
        '
        'lvUncollect
        '
        Me.lvUncollect.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvUncollect.FullRowSelect = True
        Me.lvUncollect.Location = New System.Drawing.Point(16, 76)
        Me.lvUncollect.MultiSelect = False
        Me.lvUncollect.Name = "lvUncollect"
        Me.lvUncollect.Size = New System.Drawing.Size(408, 128)
        Me.lvUncollect.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "수업"
        Me.ColumnHeader1.Width = 260
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "미납금"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 120
        '
        'btnUncollectModify
        '
        Me.btnUncollectModify.Location = New System.Drawing.Point(312, 212)
        Me.btnUncollectModify.Name = "btnUncollectModify"
        Me.btnUncollectModify.Size = New System.Drawing.Size(112, 25)
        Me.btnUncollectModify.Text = "미납금 수정"
        '
        'frmMemberSecede
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(456, 296)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmMemberSecede"
        Me.Text = "학생 퇴원"
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents lblMemberName As System.Windows.Forms.Label
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lvUncollect As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnUncollectModify As NControlLibrary3.VistaControls.VistaButton
End Class
