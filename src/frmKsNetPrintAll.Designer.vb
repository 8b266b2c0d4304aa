<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKsNetPrintAll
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
        Me.VistaPanel2 = New NControlLibrary3.VistaControls.NgPanel
        Me.txtPrintCount = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkForCardTF = New System.Windows.Forms.CheckBox
        Me.chkForAcademyTF = New System.Windows.Forms.CheckBox
        Me.chkForMemberTF = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.VistaPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(448, 176)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(352, 176)
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 176)
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.txtPrintCount)
        Me.VistaPanel2.Controls.Add(Me.Label1)
        Me.VistaPanel2.Controls.Add(Me.chkForCardTF)
        Me.VistaPanel2.Controls.Add(Me.chkForAcademyTF)
        Me.VistaPanel2.Controls.Add(Me.chkForMemberTF)
        Me.VistaPanel2.Controls.Add(Me.Label2)
        Me.VistaPanel2.Controls.Add(Me.Label13)
        Me.VistaPanel2.Controls.Add(Me.Label14)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(528, 160)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 30
        '
        'txtPrintCount
        '
        Me.txtPrintCount.BackColor = System.Drawing.Color.Transparent
        Me.txtPrintCount.Location = New System.Drawing.Point(104, 104)
        Me.txtPrintCount.Name = "txtPrintCount"
        Me.txtPrintCount.Size = New System.Drawing.Size(80, 23)
        Me.txtPrintCount.TabIndex = 48
        Me.txtPrintCount.Text = "0건"
        Me.txtPrintCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "출력 건수:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkForCardTF
        '
        Me.chkForCardTF.AutoSize = True
        Me.chkForCardTF.BackColor = System.Drawing.Color.Transparent
        Me.chkForCardTF.Checked = True
        Me.chkForCardTF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkForCardTF.Location = New System.Drawing.Point(320, 75)
        Me.chkForCardTF.Name = "chkForCardTF"
        Me.chkForCardTF.Size = New System.Drawing.Size(72, 16)
        Me.chkForCardTF.TabIndex = 45
        Me.chkForCardTF.Text = "카드사용"
        Me.chkForCardTF.UseVisualStyleBackColor = False
        '
        'chkForAcademyTF
        '
        Me.chkForAcademyTF.AutoSize = True
        Me.chkForAcademyTF.BackColor = System.Drawing.Color.Transparent
        Me.chkForAcademyTF.Checked = True
        Me.chkForAcademyTF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkForAcademyTF.Location = New System.Drawing.Point(184, 75)
        Me.chkForAcademyTF.Name = "chkForAcademyTF"
        Me.chkForAcademyTF.Size = New System.Drawing.Size(118, 16)
        Me.chkForAcademyTF.TabIndex = 44
        Me.chkForAcademyTF.Text = "가맹점용(학원용)"
        Me.chkForAcademyTF.UseVisualStyleBackColor = False
        '
        'chkForMemberTF
        '
        Me.chkForMemberTF.AutoSize = True
        Me.chkForMemberTF.BackColor = System.Drawing.Color.Transparent
        Me.chkForMemberTF.Location = New System.Drawing.Point(104, 75)
        Me.chkForMemberTF.Name = "chkForMemberTF"
        Me.chkForMemberTF.Size = New System.Drawing.Size(60, 16)
        Me.chkForMemberTF.TabIndex = 43
        Me.chkForMemberTF.Text = "고객용"
        Me.chkForMemberTF.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "출력 항목:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label13.Location = New System.Drawing.Point(16, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(168, 23)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "전표 일괄 출력"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(16, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(496, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "승인된 내역의 전표를 일괄 출력합니다."
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmKsNetPrintAll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(544, 208)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "frmKsNetPrintAll"
        Me.Text = "전표 일괄 출력"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents txtPrintCount As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkForCardTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkForAcademyTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkForMemberTF As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
