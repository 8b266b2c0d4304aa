<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCfgBasicAttendTime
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

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.VistaPanel1 = New NControlLibrary3.VistaControls.NgPanel
        Me.Label19 = New System.Windows.Forms.Label
        Me.pnAll = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.dtpAllE = New System.Windows.Forms.DateTimePicker
        Me.Label18 = New System.Windows.Forms.Label
        Me.dtpAllS = New System.Windows.Forms.DateTimePicker
        Me.pnSat = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.dtpSatE = New System.Windows.Forms.DateTimePicker
        Me.Label16 = New System.Windows.Forms.Label
        Me.dtpSatS = New System.Windows.Forms.DateTimePicker
        Me.pnThu = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.dtpThuE = New System.Windows.Forms.DateTimePicker
        Me.Label12 = New System.Windows.Forms.Label
        Me.dtpThuS = New System.Windows.Forms.DateTimePicker
        Me.pnTue = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.dtpTueE = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.dtpTueS = New System.Windows.Forms.DateTimePicker
        Me.pnFri = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.dtpFriE = New System.Windows.Forms.DateTimePicker
        Me.Label14 = New System.Windows.Forms.Label
        Me.dtpFriS = New System.Windows.Forms.DateTimePicker
        Me.pnWed = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.dtpWedE = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.dtpWedS = New System.Windows.Forms.DateTimePicker
        Me.pnMon = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtpMonE = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtpMonS = New System.Windows.Forms.DateTimePicker
        Me.pnSun = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpSunE = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpSunS = New System.Windows.Forms.DateTimePicker
        Me.chkSat = New System.Windows.Forms.CheckBox
        Me.chkThu = New System.Windows.Forms.CheckBox
        Me.chkTue = New System.Windows.Forms.CheckBox
        Me.chkFri = New System.Windows.Forms.CheckBox
        Me.chkWed = New System.Windows.Forms.CheckBox
        Me.chkMon = New System.Windows.Forms.CheckBox
        Me.chkSun = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtName = New NControlLibrary3.VistaControls.VistaBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkEarlyTF = New System.Windows.Forms.CheckBox
        Me.chkLate = New System.Windows.Forms.CheckBox
        Me.VistaPanel1.SuspendLayout()
        Me.pnAll.SuspendLayout()
        Me.pnSat.SuspendLayout()
        Me.pnThu.SuspendLayout()
        Me.pnTue.SuspendLayout()
        Me.pnFri.SuspendLayout()
        Me.pnWed.SuspendLayout()
        Me.pnMon.SuspendLayout()
        Me.pnSun.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(400, 384)
        Me.btnCancel.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(304, 384)
        Me.btnOK.TabIndex = 1
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 384)
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.chkEarlyTF)
        Me.VistaPanel1.Controls.Add(Me.chkLate)
        Me.VistaPanel1.Controls.Add(Me.Label19)
        Me.VistaPanel1.Controls.Add(Me.pnAll)
        Me.VistaPanel1.Controls.Add(Me.pnSat)
        Me.VistaPanel1.Controls.Add(Me.pnThu)
        Me.VistaPanel1.Controls.Add(Me.pnTue)
        Me.VistaPanel1.Controls.Add(Me.pnFri)
        Me.VistaPanel1.Controls.Add(Me.pnWed)
        Me.VistaPanel1.Controls.Add(Me.pnMon)
        Me.VistaPanel1.Controls.Add(Me.pnSun)
        Me.VistaPanel1.Controls.Add(Me.chkSat)
        Me.VistaPanel1.Controls.Add(Me.chkThu)
        Me.VistaPanel1.Controls.Add(Me.chkTue)
        Me.VistaPanel1.Controls.Add(Me.chkFri)
        Me.VistaPanel1.Controls.Add(Me.chkWed)
        Me.VistaPanel1.Controls.Add(Me.chkMon)
        Me.VistaPanel1.Controls.Add(Me.chkSun)
        Me.VistaPanel1.Controls.Add(Me.Label5)
        Me.VistaPanel1.Controls.Add(Me.txtName)
        Me.VistaPanel1.Controls.Add(Me.Label2)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(480, 368)
        Me.VistaPanel1.Style3D = True
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(16, 328)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 23)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "전체 수정:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnAll
        '
        Me.pnAll.BackColor = System.Drawing.Color.Transparent
        Me.pnAll.Controls.Add(Me.Label17)
        Me.pnAll.Controls.Add(Me.dtpAllE)
        Me.pnAll.Controls.Add(Me.Label18)
        Me.pnAll.Controls.Add(Me.dtpAllS)
        Me.pnAll.Location = New System.Drawing.Point(112, 327)
        Me.pnAll.Name = "pnAll"
        Me.pnAll.Size = New System.Drawing.Size(360, 24)
        Me.pnAll.TabIndex = 19
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(0, 1)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 23)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "수업시작:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpAllE
        '
        Me.dtpAllE.CustomFormat = "tt hh:mm"
        Me.dtpAllE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpAllE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAllE.Location = New System.Drawing.Point(256, 1)
        Me.dtpAllE.Name = "dtpAllE"
        Me.dtpAllE.ShowUpDown = True
        Me.dtpAllE.Size = New System.Drawing.Size(96, 22)
        Me.dtpAllE.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(184, 1)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 23)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "수업종료:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpAllS
        '
        Me.dtpAllS.CustomFormat = "tt hh:mm~"
        Me.dtpAllS.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpAllS.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAllS.Location = New System.Drawing.Point(72, 1)
        Me.dtpAllS.Name = "dtpAllS"
        Me.dtpAllS.ShowUpDown = True
        Me.dtpAllS.Size = New System.Drawing.Size(105, 22)
        Me.dtpAllS.TabIndex = 1
        '
        'pnSat
        '
        Me.pnSat.BackColor = System.Drawing.Color.Transparent
        Me.pnSat.Controls.Add(Me.Label15)
        Me.pnSat.Controls.Add(Me.dtpSatE)
        Me.pnSat.Controls.Add(Me.Label16)
        Me.pnSat.Controls.Add(Me.dtpSatS)
        Me.pnSat.Enabled = False
        Me.pnSat.Location = New System.Drawing.Point(112, 280)
        Me.pnSat.Name = "pnSat"
        Me.pnSat.Size = New System.Drawing.Size(360, 24)
        Me.pnSat.TabIndex = 17
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(0, 1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 23)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "수업시작:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpSatE
        '
        Me.dtpSatE.CustomFormat = "tt hh:mm"
        Me.dtpSatE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSatE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSatE.Location = New System.Drawing.Point(256, 1)
        Me.dtpSatE.Name = "dtpSatE"
        Me.dtpSatE.ShowUpDown = True
        Me.dtpSatE.Size = New System.Drawing.Size(96, 22)
        Me.dtpSatE.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(184, 1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 23)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "수업종료:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpSatS
        '
        Me.dtpSatS.CustomFormat = "tt hh:mm~"
        Me.dtpSatS.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSatS.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSatS.Location = New System.Drawing.Point(72, 1)
        Me.dtpSatS.Name = "dtpSatS"
        Me.dtpSatS.ShowUpDown = True
        Me.dtpSatS.Size = New System.Drawing.Size(105, 22)
        Me.dtpSatS.TabIndex = 1
        '
        'pnThu
        '
        Me.pnThu.BackColor = System.Drawing.Color.Transparent
        Me.pnThu.Controls.Add(Me.Label11)
        Me.pnThu.Controls.Add(Me.dtpThuE)
        Me.pnThu.Controls.Add(Me.Label12)
        Me.pnThu.Controls.Add(Me.dtpThuS)
        Me.pnThu.Location = New System.Drawing.Point(112, 216)
        Me.pnThu.Name = "pnThu"
        Me.pnThu.Size = New System.Drawing.Size(360, 24)
        Me.pnThu.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(0, 1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "수업시작:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpThuE
        '
        Me.dtpThuE.CustomFormat = "tt hh:mm"
        Me.dtpThuE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpThuE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpThuE.Location = New System.Drawing.Point(256, 1)
        Me.dtpThuE.Name = "dtpThuE"
        Me.dtpThuE.ShowUpDown = True
        Me.dtpThuE.Size = New System.Drawing.Size(96, 22)
        Me.dtpThuE.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(184, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 23)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "수업종료:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpThuS
        '
        Me.dtpThuS.CustomFormat = "tt hh:mm~"
        Me.dtpThuS.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpThuS.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpThuS.Location = New System.Drawing.Point(72, 1)
        Me.dtpThuS.Name = "dtpThuS"
        Me.dtpThuS.ShowUpDown = True
        Me.dtpThuS.Size = New System.Drawing.Size(105, 22)
        Me.dtpThuS.TabIndex = 1
        '
        'pnTue
        '
        Me.pnTue.BackColor = System.Drawing.Color.Transparent
        Me.pnTue.Controls.Add(Me.Label7)
        Me.pnTue.Controls.Add(Me.dtpTueE)
        Me.pnTue.Controls.Add(Me.Label8)
        Me.pnTue.Controls.Add(Me.dtpTueS)
        Me.pnTue.Location = New System.Drawing.Point(112, 152)
        Me.pnTue.Name = "pnTue"
        Me.pnTue.Size = New System.Drawing.Size(360, 24)
        Me.pnTue.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(0, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "수업시작:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpTueE
        '
        Me.dtpTueE.CustomFormat = "tt hh:mm"
        Me.dtpTueE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpTueE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTueE.Location = New System.Drawing.Point(256, 1)
        Me.dtpTueE.Name = "dtpTueE"
        Me.dtpTueE.ShowUpDown = True
        Me.dtpTueE.Size = New System.Drawing.Size(96, 22)
        Me.dtpTueE.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(184, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 23)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "수업종료:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpTueS
        '
        Me.dtpTueS.CustomFormat = "tt hh:mm~"
        Me.dtpTueS.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpTueS.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTueS.Location = New System.Drawing.Point(72, 1)
        Me.dtpTueS.Name = "dtpTueS"
        Me.dtpTueS.ShowUpDown = True
        Me.dtpTueS.Size = New System.Drawing.Size(105, 22)
        Me.dtpTueS.TabIndex = 1
        '
        'pnFri
        '
        Me.pnFri.BackColor = System.Drawing.Color.Transparent
        Me.pnFri.Controls.Add(Me.Label13)
        Me.pnFri.Controls.Add(Me.dtpFriE)
        Me.pnFri.Controls.Add(Me.Label14)
        Me.pnFri.Controls.Add(Me.dtpFriS)
        Me.pnFri.Location = New System.Drawing.Point(112, 248)
        Me.pnFri.Name = "pnFri"
        Me.pnFri.Size = New System.Drawing.Size(360, 24)
        Me.pnFri.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(0, 1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 23)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "수업시작:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpFriE
        '
        Me.dtpFriE.CustomFormat = "tt hh:mm"
        Me.dtpFriE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpFriE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFriE.Location = New System.Drawing.Point(256, 1)
        Me.dtpFriE.Name = "dtpFriE"
        Me.dtpFriE.ShowUpDown = True
        Me.dtpFriE.Size = New System.Drawing.Size(96, 22)
        Me.dtpFriE.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(184, 1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 23)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "수업종료:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpFriS
        '
        Me.dtpFriS.CustomFormat = "tt hh:mm~"
        Me.dtpFriS.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpFriS.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFriS.Location = New System.Drawing.Point(72, 1)
        Me.dtpFriS.Name = "dtpFriS"
        Me.dtpFriS.ShowUpDown = True
        Me.dtpFriS.Size = New System.Drawing.Size(105, 22)
        Me.dtpFriS.TabIndex = 1
        '
        'pnWed
        '
        Me.pnWed.BackColor = System.Drawing.Color.Transparent
        Me.pnWed.Controls.Add(Me.Label9)
        Me.pnWed.Controls.Add(Me.dtpWedE)
        Me.pnWed.Controls.Add(Me.Label10)
        Me.pnWed.Controls.Add(Me.dtpWedS)
        Me.pnWed.Location = New System.Drawing.Point(112, 184)
        Me.pnWed.Name = "pnWed"
        Me.pnWed.Size = New System.Drawing.Size(360, 24)
        Me.pnWed.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(0, 1)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "수업시작:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpWedE
        '
        Me.dtpWedE.CustomFormat = "tt hh:mm"
        Me.dtpWedE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpWedE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpWedE.Location = New System.Drawing.Point(256, 1)
        Me.dtpWedE.Name = "dtpWedE"
        Me.dtpWedE.ShowUpDown = True
        Me.dtpWedE.Size = New System.Drawing.Size(96, 22)
        Me.dtpWedE.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(184, 1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 23)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "수업종료:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpWedS
        '
        Me.dtpWedS.CustomFormat = "tt hh:mm~"
        Me.dtpWedS.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpWedS.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpWedS.Location = New System.Drawing.Point(72, 1)
        Me.dtpWedS.Name = "dtpWedS"
        Me.dtpWedS.ShowUpDown = True
        Me.dtpWedS.Size = New System.Drawing.Size(105, 22)
        Me.dtpWedS.TabIndex = 1
        '
        'pnMon
        '
        Me.pnMon.BackColor = System.Drawing.Color.Transparent
        Me.pnMon.Controls.Add(Me.Label4)
        Me.pnMon.Controls.Add(Me.dtpMonE)
        Me.pnMon.Controls.Add(Me.Label6)
        Me.pnMon.Controls.Add(Me.dtpMonS)
        Me.pnMon.Location = New System.Drawing.Point(112, 120)
        Me.pnMon.Name = "pnMon"
        Me.pnMon.Size = New System.Drawing.Size(360, 24)
        Me.pnMon.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(0, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "수업시작:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpMonE
        '
        Me.dtpMonE.CustomFormat = "tt hh:mm"
        Me.dtpMonE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpMonE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMonE.Location = New System.Drawing.Point(256, 1)
        Me.dtpMonE.Name = "dtpMonE"
        Me.dtpMonE.ShowUpDown = True
        Me.dtpMonE.Size = New System.Drawing.Size(96, 22)
        Me.dtpMonE.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(184, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 23)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "수업종료:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpMonS
        '
        Me.dtpMonS.CustomFormat = "tt hh:mm~"
        Me.dtpMonS.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpMonS.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMonS.Location = New System.Drawing.Point(72, 1)
        Me.dtpMonS.Name = "dtpMonS"
        Me.dtpMonS.ShowUpDown = True
        Me.dtpMonS.Size = New System.Drawing.Size(105, 22)
        Me.dtpMonS.TabIndex = 1
        '
        'pnSun
        '
        Me.pnSun.BackColor = System.Drawing.Color.Transparent
        Me.pnSun.Controls.Add(Me.Label1)
        Me.pnSun.Controls.Add(Me.dtpSunE)
        Me.pnSun.Controls.Add(Me.Label3)
        Me.pnSun.Controls.Add(Me.dtpSunS)
        Me.pnSun.Enabled = False
        Me.pnSun.Location = New System.Drawing.Point(112, 88)
        Me.pnSun.Name = "pnSun"
        Me.pnSun.Size = New System.Drawing.Size(360, 24)
        Me.pnSun.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(0, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "수업시작:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpSunE
        '
        Me.dtpSunE.CustomFormat = "tt hh:mm"
        Me.dtpSunE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSunE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSunE.Location = New System.Drawing.Point(256, 1)
        Me.dtpSunE.Name = "dtpSunE"
        Me.dtpSunE.ShowUpDown = True
        Me.dtpSunE.Size = New System.Drawing.Size(96, 22)
        Me.dtpSunE.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(184, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "수업종료:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpSunS
        '
        Me.dtpSunS.CustomFormat = "tt hh:mm~"
        Me.dtpSunS.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSunS.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSunS.Location = New System.Drawing.Point(72, 1)
        Me.dtpSunS.Name = "dtpSunS"
        Me.dtpSunS.ShowUpDown = True
        Me.dtpSunS.Size = New System.Drawing.Size(105, 22)
        Me.dtpSunS.TabIndex = 1
        '
        'chkSat
        '
        Me.chkSat.BackColor = System.Drawing.Color.Transparent
        Me.chkSat.ForeColor = System.Drawing.Color.Blue
        Me.chkSat.Location = New System.Drawing.Point(16, 280)
        Me.chkSat.Name = "chkSat"
        Me.chkSat.Size = New System.Drawing.Size(104, 24)
        Me.chkSat.TabIndex = 16
        Me.chkSat.Text = "토요일"
        Me.chkSat.UseVisualStyleBackColor = False
        '
        'chkThu
        '
        Me.chkThu.BackColor = System.Drawing.Color.Transparent
        Me.chkThu.Checked = True
        Me.chkThu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkThu.Location = New System.Drawing.Point(16, 216)
        Me.chkThu.Name = "chkThu"
        Me.chkThu.Size = New System.Drawing.Size(104, 24)
        Me.chkThu.TabIndex = 12
        Me.chkThu.Text = "목요일"
        Me.chkThu.UseVisualStyleBackColor = False
        '
        'chkTue
        '
        Me.chkTue.BackColor = System.Drawing.Color.Transparent
        Me.chkTue.Checked = True
        Me.chkTue.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTue.Location = New System.Drawing.Point(16, 152)
        Me.chkTue.Name = "chkTue"
        Me.chkTue.Size = New System.Drawing.Size(104, 24)
        Me.chkTue.TabIndex = 8
        Me.chkTue.Text = "화요일"
        Me.chkTue.UseVisualStyleBackColor = False
        '
        'chkFri
        '
        Me.chkFri.BackColor = System.Drawing.Color.Transparent
        Me.chkFri.Checked = True
        Me.chkFri.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFri.Location = New System.Drawing.Point(16, 248)
        Me.chkFri.Name = "chkFri"
        Me.chkFri.Size = New System.Drawing.Size(104, 24)
        Me.chkFri.TabIndex = 14
        Me.chkFri.Text = "금요일"
        Me.chkFri.UseVisualStyleBackColor = False
        '
        'chkWed
        '
        Me.chkWed.BackColor = System.Drawing.Color.Transparent
        Me.chkWed.Checked = True
        Me.chkWed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWed.Location = New System.Drawing.Point(16, 184)
        Me.chkWed.Name = "chkWed"
        Me.chkWed.Size = New System.Drawing.Size(104, 24)
        Me.chkWed.TabIndex = 10
        Me.chkWed.Text = "수요일"
        Me.chkWed.UseVisualStyleBackColor = False
        '
        'chkMon
        '
        Me.chkMon.BackColor = System.Drawing.Color.Transparent
        Me.chkMon.Checked = True
        Me.chkMon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMon.Location = New System.Drawing.Point(16, 120)
        Me.chkMon.Name = "chkMon"
        Me.chkMon.Size = New System.Drawing.Size(104, 24)
        Me.chkMon.TabIndex = 6
        Me.chkMon.Text = "월요일"
        Me.chkMon.UseVisualStyleBackColor = False
        '
        'chkSun
        '
        Me.chkSun.BackColor = System.Drawing.Color.Transparent
        Me.chkSun.ForeColor = System.Drawing.Color.Red
        Me.chkSun.Location = New System.Drawing.Point(16, 88)
        Me.chkSun.Name = "chkSun"
        Me.chkSun.Size = New System.Drawing.Size(104, 24)
        Me.chkSun.TabIndex = 4
        Me.chkSun.Text = "일요일"
        Me.chkSun.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "출입시간명:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.fnSetEnterToTabTF = False
        Me.txtName.InputAutoComma = False
        Me.txtName.InputDecimalPoint = False
        Me.txtName.InputMinus = False
        Me.txtName.InputNumber = False
        Me.txtName.InputPlus = False
        Me.txtName.InputRequire = False
        Me.txtName.Location = New System.Drawing.Point(112, 49)
        Me.txtName.MaxLength = 10
        Me.txtName.Name = "txtName"
        Me.txtName.SetBackColorChange = True
        Me.txtName.Size = New System.Drawing.Size(192, 21)
        Me.txtName.TabIndex = 2
        Me.txtName.TextDefault = ""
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
        Me.Label2.Text = "출입시간설정"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkEarlyTF
        '
        Me.chkEarlyTF.BackColor = System.Drawing.Color.Transparent
        Me.chkEarlyTF.Checked = True
        Me.chkEarlyTF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEarlyTF.Location = New System.Drawing.Point(392, 47)
        Me.chkEarlyTF.Name = "chkEarlyTF"
        Me.chkEarlyTF.Size = New System.Drawing.Size(80, 24)
        Me.chkEarlyTF.TabIndex = 21
        Me.chkEarlyTF.Text = "조퇴 사용"
        Me.chkEarlyTF.UseVisualStyleBackColor = False
        '
        'chkLate
        '
        Me.chkLate.BackColor = System.Drawing.Color.Transparent
        Me.chkLate.Checked = True
        Me.chkLate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLate.Location = New System.Drawing.Point(312, 47)
        Me.chkLate.Name = "chkLate"
        Me.chkLate.Size = New System.Drawing.Size(80, 24)
        Me.chkLate.TabIndex = 20
        Me.chkLate.Text = "지각 사용"
        Me.chkLate.UseVisualStyleBackColor = False
        '
        'frmCfgBasicAttendTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(496, 416)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmCfgBasicAttendTime"
        Me.Text = "출입시간 입력/수정"
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.pnAll.ResumeLayout(False)
        Me.pnSat.ResumeLayout(False)
        Me.pnThu.ResumeLayout(False)
        Me.pnTue.ResumeLayout(False)
        Me.pnFri.ResumeLayout(False)
        Me.pnWed.ResumeLayout(False)
        Me.pnMon.ResumeLayout(False)
        Me.pnSun.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend txtName As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkSun As System.Windows.Forms.CheckBox
    Friend WithEvents dtpSunE As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSunS As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnSun As System.Windows.Forms.Panel
    Friend WithEvents pnThu As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtpThuE As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dtpThuS As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnTue As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpTueE As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtpTueS As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnWed As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dtpWedE As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dtpWedS As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnMon As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpMonE As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtpMonS As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkThu As System.Windows.Forms.CheckBox
    Friend WithEvents chkTue As System.Windows.Forms.CheckBox
    Friend WithEvents chkWed As System.Windows.Forms.CheckBox
    Friend WithEvents chkMon As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents pnAll As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents dtpAllE As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtpAllS As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnSat As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents dtpSatE As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents dtpSatS As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnFri As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents dtpFriE As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dtpFriS As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkSat As System.Windows.Forms.CheckBox
    Friend WithEvents chkFri As System.Windows.Forms.CheckBox
    Friend WithEvents chkEarlyTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkLate As System.Windows.Forms.CheckBox

End Class
