<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSmsEmoticon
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
    Friend WithEvents lvEmoticon As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel()
        Me.lvEmoticon = New NControlLibrary3.VistaControls.VistaList()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(256, 328)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(160, 328)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 328)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.lvEmoticon)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(336, 312)
        Me.VistaPanel1.TabIndex = 0
        '
        'lvEmoticon
        '
        Me.lvEmoticon.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvEmoticon.FullRowSelect = True
        Me.lvEmoticon.HideSelection = False
        Me.lvEmoticon.Location = New System.Drawing.Point(8, 8)
        Me.lvEmoticon.MultiSelect = False
        Me.lvEmoticon.Name = "lvEmoticon"
        Me.lvEmoticon.Size = New System.Drawing.Size(320, 296)
        Me.lvEmoticon.TabIndex = 0
        Me.lvEmoticon.UseCompatibleStateImageBehavior = False
        Me.lvEmoticon.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "이모티콘 문자"
        Me.ColumnHeader1.Width = 296
        '
        'frmSmsEmoticon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(352, 360)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmSmsEmoticon"
        Me.Text = "이모티콘 선택"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
