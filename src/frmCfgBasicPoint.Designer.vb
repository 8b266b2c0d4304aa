<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCfgBasicPoint
    Inherits RaldeLin.frm1ShowDialogParent

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend txtPoint As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend txtPointText As NControlLibrary3.VistaControls.VistaBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtPointText = New NControlLibrary3.VistaControls.VistaBox
        Me.txtPoint = New NControlLibrary3.VistaControls.VistaBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(296, 136)
        Me.btnCancel.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(200, 136)
        Me.btnOK.TabIndex = 1
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 136)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.Label1)
        Me.VistaPanel1.Controls.Add(Me.Label5)
        Me.VistaPanel1.Controls.Add(Me.txtPointText)
        Me.VistaPanel1.Controls.Add(Me.txtPoint)
        Me.VistaPanel1.Controls.Add(Me.Label2)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(376, 120)
        Me.VistaPanel1.Style3D = True
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "포인트구분:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "적립포인트:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPointText
        '
        Me.txtPointText.BackColor = System.Drawing.Color.White
        Me.txtPointText.fnSetEnterToTabTF = False
        Me.txtPointText.ForeColor = System.Drawing.Color.Black
        Me.txtPointText.InputAutoComma = False
        Me.txtPointText.InputDecimalPoint = False
        Me.txtPointText.InputMinus = False
        Me.txtPointText.InputNumber = False
        Me.txtPointText.InputPlus = False
        Me.txtPointText.InputRequire = False
        Me.txtPointText.Location = New System.Drawing.Point(112, 48)
        Me.txtPointText.MaxLength = 10
        Me.txtPointText.Name = "txtPointText"
        Me.txtPointText.ReadOnly = True
        Me.txtPointText.SetBackColorChange = True
        Me.txtPointText.Size = New System.Drawing.Size(248, 21)
        Me.txtPointText.TabIndex = 2
        Me.txtPointText.TabStop = False
        Me.txtPointText.TextDefault = ""
        '
        'txtPoint
        '
        Me.txtPoint.fnSetEnterToTabTF = False
        Me.txtPoint.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPoint.InputAutoComma = True
        Me.txtPoint.InputDecimalPoint = False
        Me.txtPoint.InputMinus = True
        Me.txtPoint.InputNumber = True
        Me.txtPoint.InputPlus = False
        Me.txtPoint.InputRequire = False
        Me.txtPoint.Location = New System.Drawing.Point(112, 80)
        Me.txtPoint.MaxLength = 10
        Me.txtPoint.Name = "txtPoint"
        Me.txtPoint.SetBackColorChange = True
        Me.txtPoint.Size = New System.Drawing.Size(128, 21)
        Me.txtPoint.TabIndex = 4
        Me.txtPoint.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "포인트정보"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCfgBasicPoint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(392, 168)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmCfgBasicPoint"
        Me.Text = "포인트 설정"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
