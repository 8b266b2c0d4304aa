<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberPayItem
    Inherits RaldeLin.frm1ShowDialogParent

    'Form는 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.txtPrice = New NControlLibrary3.VistaControls.VistaBox
        Me.txtSubject = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.pnSubjectInfo = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.dtpStart = New System.Windows.Forms.DateTimePicker
        Me.cboMonthlyDay = New System.Windows.Forms.ComboBox
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker
        Me.rdoPaydate = New System.Windows.Forms.RadioButton
        Me.rdoPayday = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.VistaPanel2.SuspendLayout()
        Me.pnSubjectInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(400, 232)
        Me.btnCancel.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(304, 232)
        Me.btnOK.TabIndex = 1
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 232)
        Me.btnErrorReports.TabIndex = 3
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.txtPrice)
        Me.VistaPanel2.Controls.Add(Me.txtSubject)
        Me.VistaPanel2.Controls.Add(Me.Label4)
        Me.VistaPanel2.Controls.Add(Me.Label1)
        Me.VistaPanel2.Controls.Add(Me.Label3)
        Me.VistaPanel2.Controls.Add(Me.pnSubjectInfo)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(480, 216)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 0
        '
        'txtPrice
        '
        Me.txtPrice.BackColor = System.Drawing.Color.White
        Me.txtPrice.fnSetEnterToTabTF = False
        Me.txtPrice.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPrice.ForeColor = System.Drawing.Color.Black
        Me.txtPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPrice.InputAutoComma = True
        Me.txtPrice.InputDecimalPoint = False
        Me.txtPrice.InputMinus = True
        Me.txtPrice.InputNumber = True
        Me.txtPrice.InputPlus = False
        Me.txtPrice.InputRequire = False
        Me.txtPrice.Location = New System.Drawing.Point(104, 80)
        Me.txtPrice.MaxLength = 10
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.SetBackColorChange = True
        Me.txtPrice.Size = New System.Drawing.Size(128, 21)
        Me.txtPrice.TabIndex = 4
        Me.txtPrice.Text = "0"
        Me.txtPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPrice.TextDefault = ""
        '
        'txtSubject
        '
        Me.txtSubject.BackColor = System.Drawing.Color.Transparent
        Me.txtSubject.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSubject.ForeColor = System.Drawing.Color.Blue
        Me.txtSubject.Location = New System.Drawing.Point(104, 48)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(352, 23)
        Me.txtSubject.TabIndex = 2
        Me.txtSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "금액:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "수업명:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "수업 정보"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnSubjectInfo
        '
        Me.pnSubjectInfo.BackColor = System.Drawing.Color.Transparent
        Me.pnSubjectInfo.Controls.Add(Me.Label6)
        Me.pnSubjectInfo.Controls.Add(Me.Label12)
        Me.pnSubjectInfo.Controls.Add(Me.dtpStart)
        Me.pnSubjectInfo.Controls.Add(Me.cboMonthlyDay)
        Me.pnSubjectInfo.Controls.Add(Me.dtpEnd)
        Me.pnSubjectInfo.Controls.Add(Me.rdoPaydate)
        Me.pnSubjectInfo.Controls.Add(Me.rdoPayday)
        Me.pnSubjectInfo.Controls.Add(Me.Label5)
        Me.pnSubjectInfo.Location = New System.Drawing.Point(16, 104)
        Me.pnSubjectInfo.Name = "pnSubjectInfo"
        Me.pnSubjectInfo.Size = New System.Drawing.Size(456, 104)
        Me.pnSubjectInfo.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(216, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 23)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "~"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label12.Location = New System.Drawing.Point(224, 73)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(224, 23)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "*매달 지정일에 문자가 발송됩니다."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpStart
        '
        Me.dtpStart.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(88, 8)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(128, 21)
        Me.dtpStart.TabIndex = 1
        '
        'cboMonthlyDay
        '
        Me.cboMonthlyDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonthlyDay.Enabled = False
        Me.cboMonthlyDay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboMonthlyDay.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboMonthlyDay.FormattingEnabled = True
        Me.cboMonthlyDay.Location = New System.Drawing.Point(88, 74)
        Me.cboMonthlyDay.Name = "cboMonthlyDay"
        Me.cboMonthlyDay.Size = New System.Drawing.Size(128, 21)
        Me.cboMonthlyDay.TabIndex = 6
        '
        'dtpEnd
        '
        Me.dtpEnd.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(240, 8)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(128, 21)
        Me.dtpEnd.TabIndex = 2
        '
        'rdoPaydate
        '
        Me.rdoPaydate.BackColor = System.Drawing.Color.Transparent
        Me.rdoPaydate.Checked = True
        Me.rdoPaydate.Location = New System.Drawing.Point(0, 8)
        Me.rdoPaydate.Name = "rdoPaydate"
        Me.rdoPaydate.Size = New System.Drawing.Size(88, 24)
        Me.rdoPaydate.TabIndex = 0
        Me.rdoPaydate.TabStop = True
        Me.rdoPaydate.Text = "수강기간"
        Me.rdoPaydate.UseVisualStyleBackColor = False
        '
        'rdoPayday
        '
        Me.rdoPayday.BackColor = System.Drawing.Color.Transparent
        Me.rdoPayday.Location = New System.Drawing.Point(0, 72)
        Me.rdoPayday.Name = "rdoPayday"
        Me.rdoPayday.Size = New System.Drawing.Size(88, 24)
        Me.rdoPayday.TabIndex = 5
        Me.rdoPayday.Text = "매월지정일"
        Me.rdoPayday.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.Location = New System.Drawing.Point(88, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(280, 32)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "*수강종료일이 다음 납부일로 설정됩니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*해당납부일에 SMS가 한번 발송됩니다."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberPayItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(496, 264)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "frmMemberPayItem"
        Me.Text = "수납항목 수정"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel2.PerformLayout()
        Me.pnSubjectInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend txtPrice As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboMonthlyDay As System.Windows.Forms.ComboBox
    Friend WithEvents rdoPaydate As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rdoPayday As System.Windows.Forms.RadioButton
    Friend WithEvents txtSubject As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnSubjectInfo As System.Windows.Forms.Panel

End Class
