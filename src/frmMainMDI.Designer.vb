Partial Class frmMainMDI
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너를 사용해서 수정할 수 있습니다.  
    '코드 편집기를 사용해서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainMDI))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileAttendManager = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileChagePWD = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileLock = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileLogout = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMember = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMemberInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuMemberList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMemberAlbum = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuMemberPaydayList = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuMemberRfCard = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMemberSmsDeline = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuMemberLeave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMemberCounsel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAttend = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAttendTimeList = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAttendDaliyList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAttendMonthList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAttendTimeTable = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAttendStandTime = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMessage = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMessageSend = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMemberCallList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMemberSmsList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMemberLmsList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCfg = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCfgRegInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCfgBasic = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCfgSchoolGradeUp = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCfgSms = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPayment = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPayInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPayBilling = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPayGoodsBuy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPayTaxList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPaySmsCharge = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPayEnd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMemberStatus = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMemberStatusUncollect = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMemberStatusPayList = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuMemberStatusNewReg = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMemberStatusForClassDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileJobList = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWindowAttendList = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpManual = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOnlineSupport = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelpUrlTalnemex = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpUrlNgram = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelpInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpError = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpErrorList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdmin = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdminChangeLogin = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.btnAttendManager = New System.Windows.Forms.ToolStripButton
        Me.btnMember = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSmsList = New System.Windows.Forms.ToolStripButton
        Me.btnAttendListByTime = New System.Windows.Forms.ToolStripButton
        Me.btnAttendTimeTable = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.btnCfg = New System.Windows.Forms.ToolStripButton
        Me.btnCfgBasic = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.btnLogOut = New System.Windows.Forms.ToolStripButton
        Me.btnExit = New System.Windows.Forms.ToolStripButton
        Me.btnHomepage = New System.Windows.Forms.ToolStripButton
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.lblStatus1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblUser = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblStatus3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblBillingDate = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblSmsCount = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblStatusCID = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pnTester = New System.Windows.Forms.Panel
        Me.AxLGUBaseOpenApi4 = New AxLGUBASEOPENAPILib.AxLGUBaseOpenApi
        Me.AxLGUBaseOpenApi3 = New AxLGUBASEOPENAPILib.AxLGUBaseOpenApi
        Me.AxLGUBaseOpenApi2 = New AxLGUBASEOPENAPILib.AxLGUBaseOpenApi
        Me.AxLGUBaseOpenApi1 = New AxLGUBASEOPENAPILib.AxLGUBaseOpenApi
        Me.txtPhone = New NControlLibrary3.NControlPhoneValue
        Me.btnTestPopup = New NControlLibrary3.VistaControls.VistaButton
        Me.btnTestLogout = New NControlLibrary3.VistaControls.VistaButton
        Me.btnTestInternetphoneLogin = New NControlLibrary3.VistaControls.VistaButton
        Me.btnTestInternetphoneInit = New NControlLibrary3.VistaControls.VistaButton
        Me.txtMessage = New NControlLibrary3.VistaControls.VistaBox
        Me.lvInterNetCidNumberLGPre = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.lvInterNetCidNumber = New NControlLibrary3.VistaControls.VistaList
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnLock = New System.Windows.Forms.Panel
        Me.pnUnlock = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtUserID = New NControlLibrary3.VistaControls.VistaBox
        Me.txtUserPWD = New NControlLibrary3.VistaControls.VistaBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnUnLock = New NControlLibrary3.VistaControls.VistaButton
        Me.UcMdiAttendListPanel1 = New RaldeLin.ucMdiAttendListPanel
        Me.mnuMemberKsNetPayList = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.pnTester.SuspendLayout()
        CType(Me.AxLGUBaseOpenApi4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxLGUBaseOpenApi3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxLGUBaseOpenApi2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxLGUBaseOpenApi1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnLock.SuspendLayout()
        Me.pnUnlock.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuMember, Me.mnuAttend, Me.mnuMessage, Me.mnuCfg, Me.mnuPayment, Me.mnuMemberStatus, Me.WindowsMenu, Me.mnuHelp, Me.mnuAdmin})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip.Size = New System.Drawing.Size(1083, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileAttendManager, Me.ToolStripMenuItem3, Me.mnuFileChagePWD, Me.ToolStripSeparator5, Me.mnuFileLock, Me.ToolStripMenuItem2, Me.mnuFileLogout, Me.mnuFileExit})
        Me.mnuFile.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(50, 20)
        Me.mnuFile.Text = "1파일"
        '
        'mnuFileAttendManager
        '
        Me.mnuFileAttendManager.Image = CType(resources.GetObject("mnuFileAttendManager.Image"), System.Drawing.Image)
        Me.mnuFileAttendManager.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuFileAttendManager.Name = "mnuFileAttendManager"
        Me.mnuFileAttendManager.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.mnuFileAttendManager.Size = New System.Drawing.Size(163, 26)
        Me.mnuFileAttendManager.Text = "출석체크..."
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(160, 6)
        '
        'mnuFileChagePWD
        '
        Me.mnuFileChagePWD.Name = "mnuFileChagePWD"
        Me.mnuFileChagePWD.Size = New System.Drawing.Size(163, 26)
        Me.mnuFileChagePWD.Text = "비밀번호 변경..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(160, 6)
        '
        'mnuFileLock
        '
        Me.mnuFileLock.Name = "mnuFileLock"
        Me.mnuFileLock.Size = New System.Drawing.Size(163, 26)
        Me.mnuFileLock.Text = "기능 잠금"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(160, 6)
        '
        'mnuFileLogout
        '
        Me.mnuFileLogout.Image = CType(resources.GetObject("mnuFileLogout.Image"), System.Drawing.Image)
        Me.mnuFileLogout.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuFileLogout.Name = "mnuFileLogout"
        Me.mnuFileLogout.Size = New System.Drawing.Size(163, 26)
        Me.mnuFileLogout.Text = "로그아웃"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Image = CType(resources.GetObject("mnuFileExit.Image"), System.Drawing.Image)
        Me.mnuFileExit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(163, 26)
        Me.mnuFileExit.Text = "프로그램 종료"
        '
        'mnuMember
        '
        Me.mnuMember.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMemberInfo, Me.ToolStripSeparator1, Me.mnuMemberList, Me.mnuMemberAlbum, Me.ToolStripMenuItem6, Me.mnuMemberPaydayList, Me.ToolStripSeparator7, Me.mnuMemberRfCard, Me.mnuMemberSmsDeline, Me.ToolStripMenuItem4, Me.mnuMemberLeave, Me.mnuMemberCounsel})
        Me.mnuMember.Name = "mnuMember"
        Me.mnuMember.Size = New System.Drawing.Size(74, 20)
        Me.mnuMember.Text = "2학생업무"
        '
        'mnuMemberInfo
        '
        Me.mnuMemberInfo.Image = CType(resources.GetObject("mnuMemberInfo.Image"), System.Drawing.Image)
        Me.mnuMemberInfo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuMemberInfo.Name = "mnuMemberInfo"
        Me.mnuMemberInfo.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuMemberInfo.Size = New System.Drawing.Size(195, 26)
        Me.mnuMemberInfo.Text = "학생 종합 정보..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(192, 6)
        '
        'mnuMemberList
        '
        Me.mnuMemberList.Name = "mnuMemberList"
        Me.mnuMemberList.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.mnuMemberList.Size = New System.Drawing.Size(195, 26)
        Me.mnuMemberList.Text = "학생 명부..."
        '
        'mnuMemberAlbum
        '
        Me.mnuMemberAlbum.Name = "mnuMemberAlbum"
        Me.mnuMemberAlbum.Size = New System.Drawing.Size(195, 26)
        Me.mnuMemberAlbum.Text = "학생 앨범..."
        Me.mnuMemberAlbum.Visible = False
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(192, 6)
        '
        'mnuMemberPaydayList
        '
        Me.mnuMemberPaydayList.Name = "mnuMemberPaydayList"
        Me.mnuMemberPaydayList.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.mnuMemberPaydayList.Size = New System.Drawing.Size(195, 26)
        Me.mnuMemberPaydayList.Text = "납부일별 수강생..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(192, 6)
        '
        'mnuMemberRfCard
        '
        Me.mnuMemberRfCard.Name = "mnuMemberRfCard"
        Me.mnuMemberRfCard.Size = New System.Drawing.Size(195, 26)
        Me.mnuMemberRfCard.Text = "카드 등록 현황..."
        '
        'mnuMemberSmsDeline
        '
        Me.mnuMemberSmsDeline.Name = "mnuMemberSmsDeline"
        Me.mnuMemberSmsDeline.Size = New System.Drawing.Size(195, 26)
        Me.mnuMemberSmsDeline.Text = "수신 거부 현황..."
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(192, 6)
        '
        'mnuMemberLeave
        '
        Me.mnuMemberLeave.Name = "mnuMemberLeave"
        Me.mnuMemberLeave.Size = New System.Drawing.Size(195, 26)
        Me.mnuMemberLeave.Text = "졸업생 관리..."
        '
        'mnuMemberCounsel
        '
        Me.mnuMemberCounsel.Name = "mnuMemberCounsel"
        Me.mnuMemberCounsel.Size = New System.Drawing.Size(195, 26)
        Me.mnuMemberCounsel.Text = "상담 관리..."
        '
        'mnuAttend
        '
        Me.mnuAttend.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAttendTimeList, Me.ToolStripSeparator2, Me.mnuAttendDaliyList, Me.mnuAttendMonthList, Me.mnuAttendTimeTable, Me.ToolStripSeparator4, Me.mnuAttendStandTime})
        Me.mnuAttend.Name = "mnuAttend"
        Me.mnuAttend.Size = New System.Drawing.Size(74, 20)
        Me.mnuAttend.Text = "3출결정보"
        '
        'mnuAttendTimeList
        '
        Me.mnuAttendTimeList.Image = CType(resources.GetObject("mnuAttendTimeList.Image"), System.Drawing.Image)
        Me.mnuAttendTimeList.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuAttendTimeList.Name = "mnuAttendTimeList"
        Me.mnuAttendTimeList.Size = New System.Drawing.Size(179, 26)
        Me.mnuAttendTimeList.Text = "시간별 출입 현황..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(176, 6)
        '
        'mnuAttendDaliyList
        '
        Me.mnuAttendDaliyList.Name = "mnuAttendDaliyList"
        Me.mnuAttendDaliyList.Size = New System.Drawing.Size(179, 26)
        Me.mnuAttendDaliyList.Text = "일별 출결 현황..."
        '
        'mnuAttendMonthList
        '
        Me.mnuAttendMonthList.Name = "mnuAttendMonthList"
        Me.mnuAttendMonthList.Size = New System.Drawing.Size(179, 26)
        Me.mnuAttendMonthList.Text = "월별 출결 현황..."
        '
        'mnuAttendTimeTable
        '
        Me.mnuAttendTimeTable.Image = CType(resources.GetObject("mnuAttendTimeTable.Image"), System.Drawing.Image)
        Me.mnuAttendTimeTable.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuAttendTimeTable.Name = "mnuAttendTimeTable"
        Me.mnuAttendTimeTable.Size = New System.Drawing.Size(179, 26)
        Me.mnuAttendTimeTable.Text = "출석부..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(176, 6)
        '
        'mnuAttendStandTime
        '
        Me.mnuAttendStandTime.Name = "mnuAttendStandTime"
        Me.mnuAttendStandTime.Size = New System.Drawing.Size(179, 26)
        Me.mnuAttendStandTime.Text = "규정 출입 시간..."
        '
        'mnuMessage
        '
        Me.mnuMessage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMessageSend, Me.mnuMemberCallList, Me.mnuMemberSmsList, Me.mnuMemberLmsList})
        Me.mnuMessage.Name = "mnuMessage"
        Me.mnuMessage.Size = New System.Drawing.Size(62, 20)
        Me.mnuMessage.Text = "4메시지"
        '
        'mnuMessageSend
        '
        Me.mnuMessageSend.Name = "mnuMessageSend"
        Me.mnuMessageSend.Size = New System.Drawing.Size(172, 26)
        Me.mnuMessageSend.Text = "SMS개별전송..."
        '
        'mnuMemberCallList
        '
        Me.mnuMemberCallList.Name = "mnuMemberCallList"
        Me.mnuMemberCallList.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.mnuMemberCallList.Size = New System.Drawing.Size(172, 26)
        Me.mnuMemberCallList.Text = "통화목록..."
        '
        'mnuMemberSmsList
        '
        Me.mnuMemberSmsList.Image = CType(resources.GetObject("mnuMemberSmsList.Image"), System.Drawing.Image)
        Me.mnuMemberSmsList.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuMemberSmsList.Name = "mnuMemberSmsList"
        Me.mnuMemberSmsList.Size = New System.Drawing.Size(172, 26)
        Me.mnuMemberSmsList.Text = "SMS 전송 현황..."
        '
        'mnuMemberLmsList
        '
        Me.mnuMemberLmsList.Name = "mnuMemberLmsList"
        Me.mnuMemberLmsList.Size = New System.Drawing.Size(172, 26)
        Me.mnuMemberLmsList.Text = "MMS 전송 현황..."
        '
        'mnuCfg
        '
        Me.mnuCfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCfgRegInfo, Me.mnuCfgBasic, Me.mnuCfgSchoolGradeUp, Me.ToolStripSeparator6, Me.mnuCfgSms})
        Me.mnuCfg.Name = "mnuCfg"
        Me.mnuCfg.Size = New System.Drawing.Size(50, 20)
        Me.mnuCfg.Text = "5설정"
        '
        'mnuCfgRegInfo
        '
        Me.mnuCfgRegInfo.Image = CType(resources.GetObject("mnuCfgRegInfo.Image"), System.Drawing.Image)
        Me.mnuCfgRegInfo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuCfgRegInfo.Name = "mnuCfgRegInfo"
        Me.mnuCfgRegInfo.Size = New System.Drawing.Size(168, 26)
        Me.mnuCfgRegInfo.Text = "환경설정..."
        '
        'mnuCfgBasic
        '
        Me.mnuCfgBasic.Image = CType(resources.GetObject("mnuCfgBasic.Image"), System.Drawing.Image)
        Me.mnuCfgBasic.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuCfgBasic.Name = "mnuCfgBasic"
        Me.mnuCfgBasic.Size = New System.Drawing.Size(168, 26)
        Me.mnuCfgBasic.Text = "기초 자료 설정..."
        '
        'mnuCfgSchoolGradeUp
        '
        Me.mnuCfgSchoolGradeUp.Name = "mnuCfgSchoolGradeUp"
        Me.mnuCfgSchoolGradeUp.Size = New System.Drawing.Size(168, 26)
        Me.mnuCfgSchoolGradeUp.Text = "학년 일괄 증가"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(165, 6)
        '
        'mnuCfgSms
        '
        Me.mnuCfgSms.Name = "mnuCfgSms"
        Me.mnuCfgSms.Size = New System.Drawing.Size(168, 26)
        Me.mnuCfgSms.Text = "SMS 전송 설정..."
        '
        'mnuPayment
        '
        Me.mnuPayment.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPayInfo, Me.ToolStripSeparator13, Me.mnuPayBilling, Me.mnuPayGoodsBuy, Me.mnuPayTaxList, Me.mnuPaySmsCharge, Me.ToolStripSeparator3, Me.mnuPayEnd})
        Me.mnuPayment.Name = "mnuPayment"
        Me.mnuPayment.Size = New System.Drawing.Size(50, 20)
        Me.mnuPayment.Text = "6요금"
        '
        'mnuPayInfo
        '
        Me.mnuPayInfo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuPayInfo.Name = "mnuPayInfo"
        Me.mnuPayInfo.Size = New System.Drawing.Size(187, 22)
        Me.mnuPayInfo.Text = "이용 요금 정보..."
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(184, 6)
        '
        'mnuPayBilling
        '
        Me.mnuPayBilling.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuPayBilling.Name = "mnuPayBilling"
        Me.mnuPayBilling.Size = New System.Drawing.Size(187, 22)
        Me.mnuPayBilling.Text = "이용권 구매 내역..."
        '
        'mnuPayGoodsBuy
        '
        Me.mnuPayGoodsBuy.Name = "mnuPayGoodsBuy"
        Me.mnuPayGoodsBuy.Size = New System.Drawing.Size(187, 22)
        Me.mnuPayGoodsBuy.Text = "부가장비 구매 내역..."
        '
        'mnuPayTaxList
        '
        Me.mnuPayTaxList.Name = "mnuPayTaxList"
        Me.mnuPayTaxList.Size = New System.Drawing.Size(187, 22)
        Me.mnuPayTaxList.Text = "세금계산서 내역..."
        '
        'mnuPaySmsCharge
        '
        Me.mnuPaySmsCharge.Name = "mnuPaySmsCharge"
        Me.mnuPaySmsCharge.Size = New System.Drawing.Size(187, 22)
        Me.mnuPaySmsCharge.Text = "SMS 충전 내역..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(184, 6)
        '
        'mnuPayEnd
        '
        Me.mnuPayEnd.Name = "mnuPayEnd"
        Me.mnuPayEnd.Size = New System.Drawing.Size(187, 22)
        Me.mnuPayEnd.Text = "이용 종료 신청..."
        '
        'mnuMemberStatus
        '
        Me.mnuMemberStatus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMemberStatusUncollect, Me.mnuMemberStatusPayList, Me.mnuMemberKsNetPayList, Me.ToolStripMenuItem7, Me.mnuMemberStatusNewReg, Me.mnuMemberStatusForClassDetail, Me.ToolStripMenuItem8, Me.mnuFileJobList})
        Me.mnuMemberStatus.Name = "mnuMemberStatus"
        Me.mnuMemberStatus.Size = New System.Drawing.Size(50, 20)
        Me.mnuMemberStatus.Text = "7통계"
        '
        'mnuMemberStatusUncollect
        '
        Me.mnuMemberStatusUncollect.Name = "mnuMemberStatusUncollect"
        Me.mnuMemberStatusUncollect.Size = New System.Drawing.Size(171, 22)
        Me.mnuMemberStatusUncollect.Text = "미납 현황..."
        '
        'mnuMemberStatusPayList
        '
        Me.mnuMemberStatusPayList.Name = "mnuMemberStatusPayList"
        Me.mnuMemberStatusPayList.Size = New System.Drawing.Size(171, 22)
        Me.mnuMemberStatusPayList.Text = "납부 현황..."
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(168, 6)
        '
        'mnuMemberStatusNewReg
        '
        Me.mnuMemberStatusNewReg.Name = "mnuMemberStatusNewReg"
        Me.mnuMemberStatusNewReg.Size = New System.Drawing.Size(171, 22)
        Me.mnuMemberStatusNewReg.Text = "신규등록 현황..."
        '
        'mnuMemberStatusForClassDetail
        '
        Me.mnuMemberStatusForClassDetail.Name = "mnuMemberStatusForClassDetail"
        Me.mnuMemberStatusForClassDetail.Size = New System.Drawing.Size(171, 22)
        Me.mnuMemberStatusForClassDetail.Text = "수업별 인원현황..."
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(168, 6)
        '
        'mnuFileJobList
        '
        Me.mnuFileJobList.Name = "mnuFileJobList"
        Me.mnuFileJobList.Size = New System.Drawing.Size(171, 22)
        Me.mnuFileJobList.Text = "작업내역..."
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem, Me.mnuWindowAttendList, Me.ToolStripMenuItem1, Me.CascadeToolStripMenuItem, Me.CloseAllToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(38, 20)
        Me.WindowsMenu.Text = "8창"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.ToolBarToolStripMenuItem.Text = "도구 모음"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.StatusBarToolStripMenuItem.Text = "상태 표시줄"
        '
        'mnuWindowAttendList
        '
        Me.mnuWindowAttendList.Checked = True
        Me.mnuWindowAttendList.CheckOnClick = True
        Me.mnuWindowAttendList.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuWindowAttendList.Name = "mnuWindowAttendList"
        Me.mnuWindowAttendList.Size = New System.Drawing.Size(154, 22)
        Me.mnuWindowAttendList.Text = "출결 리스트"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(151, 6)
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.CascadeToolStripMenuItem.Text = "계단식 배열(&C)"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.CloseAllToolStripMenuItem.Text = "모두 닫기(&L)"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpManual, Me.mnuOnlineSupport, Me.ToolStripSeparator9, Me.mnuHelpUrlTalnemex, Me.mnuHelpUrlNgram, Me.ToolStripSeparator8, Me.mnuHelpInfo, Me.mnuHelpError, Me.mnuHelpErrorList})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(62, 20)
        Me.mnuHelp.Text = "9도움말"
        '
        'mnuHelpManual
        '
        Me.mnuHelpManual.Image = CType(resources.GetObject("mnuHelpManual.Image"), System.Drawing.Image)
        Me.mnuHelpManual.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuHelpManual.Name = "mnuHelpManual"
        Me.mnuHelpManual.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnuHelpManual.Size = New System.Drawing.Size(166, 26)
        Me.mnuHelpManual.Text = "매뉴얼"
        '
        'mnuOnlineSupport
        '
        Me.mnuOnlineSupport.Name = "mnuOnlineSupport"
        Me.mnuOnlineSupport.Size = New System.Drawing.Size(166, 26)
        Me.mnuOnlineSupport.Text = "원격 지원"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(163, 6)
        '
        'mnuHelpUrlTalnemex
        '
        Me.mnuHelpUrlTalnemex.Name = "mnuHelpUrlTalnemex"
        Me.mnuHelpUrlTalnemex.Size = New System.Drawing.Size(166, 26)
        Me.mnuHelpUrlTalnemex.Text = "개발사 홈페이지"
        '
        'mnuHelpUrlNgram
        '
        Me.mnuHelpUrlNgram.Name = "mnuHelpUrlNgram"
        Me.mnuHelpUrlNgram.Size = New System.Drawing.Size(166, 26)
        Me.mnuHelpUrlNgram.Text = "엔그램 홈페이지"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(163, 6)
        '
        'mnuHelpInfo
        '
        Me.mnuHelpInfo.Name = "mnuHelpInfo"
        Me.mnuHelpInfo.Size = New System.Drawing.Size(166, 26)
        Me.mnuHelpInfo.Text = "프로그램 정보"
        '
        'mnuHelpError
        '
        Me.mnuHelpError.Name = "mnuHelpError"
        Me.mnuHelpError.Size = New System.Drawing.Size(166, 26)
        Me.mnuHelpError.Text = "오류보고"
        '
        'mnuHelpErrorList
        '
        Me.mnuHelpErrorList.Name = "mnuHelpErrorList"
        Me.mnuHelpErrorList.Size = New System.Drawing.Size(166, 26)
        Me.mnuHelpErrorList.Text = "오류보고 보기"
        '
        'mnuAdmin
        '
        Me.mnuAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAdminChangeLogin})
        Me.mnuAdmin.Name = "mnuAdmin"
        Me.mnuAdmin.Size = New System.Drawing.Size(86, 20)
        Me.mnuAdmin.Text = "Z관리자기능"
        Me.mnuAdmin.Visible = False
        '
        'mnuAdminChangeLogin
        '
        Me.mnuAdminChangeLogin.Name = "mnuAdminChangeLogin"
        Me.mnuAdminChangeLogin.Size = New System.Drawing.Size(134, 22)
        Me.mnuAdminChangeLogin.Text = "로그인변경"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAttendManager, Me.btnMember, Me.ToolStripSeparator11, Me.btnSmsList, Me.btnAttendListByTime, Me.btnAttendTimeTable, Me.ToolStripSeparator10, Me.btnCfg, Me.btnCfgBasic, Me.ToolStripSeparator12, Me.btnLogOut, Me.btnExit, Me.btnHomepage})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1083, 59)
        Me.ToolStrip.TabIndex = 6
        '
        'btnAttendManager
        '
        Me.btnAttendManager.Image = CType(resources.GetObject("btnAttendManager.Image"), System.Drawing.Image)
        Me.btnAttendManager.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnAttendManager.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAttendManager.Name = "btnAttendManager"
        Me.btnAttendManager.Size = New System.Drawing.Size(91, 56)
        Me.btnAttendManager.Text = "출석체크"
        '
        'btnMember
        '
        Me.btnMember.Image = CType(resources.GetObject("btnMember.Image"), System.Drawing.Image)
        Me.btnMember.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnMember.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnMember.Name = "btnMember"
        Me.btnMember.Size = New System.Drawing.Size(91, 56)
        Me.btnMember.Text = "학생정보"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 59)
        '
        'btnSmsList
        '
        Me.btnSmsList.Image = CType(resources.GetObject("btnSmsList.Image"), System.Drawing.Image)
        Me.btnSmsList.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnSmsList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSmsList.Name = "btnSmsList"
        Me.btnSmsList.Size = New System.Drawing.Size(124, 56)
        Me.btnSmsList.Text = "SMS 전송 현황"
        '
        'btnAttendListByTime
        '
        Me.btnAttendListByTime.Image = CType(resources.GetObject("btnAttendListByTime.Image"), System.Drawing.Image)
        Me.btnAttendListByTime.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnAttendListByTime.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAttendListByTime.Name = "btnAttendListByTime"
        Me.btnAttendListByTime.Size = New System.Drawing.Size(135, 56)
        Me.btnAttendListByTime.Text = "시간별 출입 현황"
        '
        'btnAttendTimeTable
        '
        Me.btnAttendTimeTable.Image = CType(resources.GetObject("btnAttendTimeTable.Image"), System.Drawing.Image)
        Me.btnAttendTimeTable.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnAttendTimeTable.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAttendTimeTable.Name = "btnAttendTimeTable"
        Me.btnAttendTimeTable.Size = New System.Drawing.Size(79, 56)
        Me.btnAttendTimeTable.Text = "출석부"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 59)
        '
        'btnCfg
        '
        Me.btnCfg.Image = CType(resources.GetObject("btnCfg.Image"), System.Drawing.Image)
        Me.btnCfg.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnCfg.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCfg.Name = "btnCfg"
        Me.btnCfg.Size = New System.Drawing.Size(91, 56)
        Me.btnCfg.Text = "환경설정"
        '
        'btnCfgBasic
        '
        Me.btnCfgBasic.Image = CType(resources.GetObject("btnCfgBasic.Image"), System.Drawing.Image)
        Me.btnCfgBasic.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnCfgBasic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCfgBasic.Name = "btnCfgBasic"
        Me.btnCfgBasic.Size = New System.Drawing.Size(91, 56)
        Me.btnCfgBasic.Text = "기초자료"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 59)
        '
        'btnLogOut
        '
        Me.btnLogOut.Image = CType(resources.GetObject("btnLogOut.Image"), System.Drawing.Image)
        Me.btnLogOut.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnLogOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnLogOut.Name = "btnLogOut"
        Me.btnLogOut.Size = New System.Drawing.Size(91, 56)
        Me.btnLogOut.Text = "로그아웃"
        Me.btnLogOut.Visible = False
        '
        'btnExit
        '
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(119, 56)
        Me.btnExit.Text = "프로그램 종료"
        '
        'btnHomepage
        '
        Me.btnHomepage.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnHomepage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnHomepage.Image = CType(resources.GetObject("btnHomepage.Image"), System.Drawing.Image)
        Me.btnHomepage.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnHomepage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnHomepage.Name = "btnHomepage"
        Me.btnHomepage.Size = New System.Drawing.Size(242, 56)
        Me.btnHomepage.Text = "에듀하이 홈페이지"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus1, Me.lblUser, Me.lblStatus3, Me.lblBillingDate, Me.lblSmsCount, Me.lblStatusCID, Me.ToolStripStatusLabel1})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 650)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(1083, 22)
        Me.StatusStrip.TabIndex = 9
        Me.StatusStrip.Text = "StatusStrip"
        '
        'lblStatus1
        '
        Me.lblStatus1.AutoSize = False
        Me.lblStatus1.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatus1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatus1.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblStatus1.Name = "lblStatus1"
        Me.lblStatus1.Size = New System.Drawing.Size(80, 17)
        Me.lblStatus1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUser
        '
        Me.lblUser.AutoSize = False
        Me.lblUser.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblUser.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(160, 17)
        Me.lblUser.Text = "사용자아이디(이름)"
        '
        'lblStatus3
        '
        Me.lblStatus3.AutoSize = False
        Me.lblStatus3.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatus3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatus3.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblStatus3.Name = "lblStatus3"
        Me.lblStatus3.Size = New System.Drawing.Size(200, 17)
        Me.lblStatus3.Text = "2009-02-03 오전 12:23:40"
        '
        'lblBillingDate
        '
        Me.lblBillingDate.AutoSize = False
        Me.lblBillingDate.BackColor = System.Drawing.SystemColors.Control
        Me.lblBillingDate.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblBillingDate.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblBillingDate.Name = "lblBillingDate"
        Me.lblBillingDate.Size = New System.Drawing.Size(200, 17)
        '
        'lblSmsCount
        '
        Me.lblSmsCount.AutoSize = False
        Me.lblSmsCount.BackColor = System.Drawing.SystemColors.Control
        Me.lblSmsCount.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblSmsCount.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblSmsCount.Name = "lblSmsCount"
        Me.lblSmsCount.Size = New System.Drawing.Size(200, 17)
        '
        'lblStatusCID
        '
        Me.lblStatusCID.AutoSize = False
        Me.lblStatusCID.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatusCID.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatusCID.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblStatusCID.Image = CType(resources.GetObject("lblStatusCID.Image"), System.Drawing.Image)
        Me.lblStatusCID.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusCID.Name = "lblStatusCID"
        Me.lblStatusCID.Size = New System.Drawing.Size(160, 17)
        Me.lblStatusCID.Text = "Off Line - 사용하지 않음"
        Me.lblStatusCID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusCID.ToolTipText = "발신번호 표시 서비스 상태 정보"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(120, 15)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = "고객센터 1500-0000"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'pnTester
        '
        Me.pnTester.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnTester.BackColor = System.Drawing.Color.Transparent
        Me.pnTester.Controls.Add(Me.AxLGUBaseOpenApi4)
        Me.pnTester.Controls.Add(Me.AxLGUBaseOpenApi3)
        Me.pnTester.Controls.Add(Me.AxLGUBaseOpenApi2)
        Me.pnTester.Controls.Add(Me.AxLGUBaseOpenApi1)
        Me.pnTester.Controls.Add(Me.txtPhone)
        Me.pnTester.Controls.Add(Me.btnTestPopup)
        Me.pnTester.Controls.Add(Me.btnTestLogout)
        Me.pnTester.Controls.Add(Me.btnTestInternetphoneLogin)
        Me.pnTester.Controls.Add(Me.btnTestInternetphoneInit)
        Me.pnTester.Controls.Add(Me.txtMessage)
        Me.pnTester.Controls.Add(Me.lvInterNetCidNumberLGPre)
        Me.pnTester.Controls.Add(Me.lvInterNetCidNumber)
        Me.pnTester.Location = New System.Drawing.Point(8, 80)
        Me.pnTester.Name = "pnTester"
        Me.pnTester.Size = New System.Drawing.Size(360, 562)
        Me.pnTester.TabIndex = 64
        Me.pnTester.Visible = False
        '
        'AxLGUBaseOpenApi4
        '
        Me.AxLGUBaseOpenApi4.Enabled = True
        Me.AxLGUBaseOpenApi4.Location = New System.Drawing.Point(96, 232)
        Me.AxLGUBaseOpenApi4.Name = "AxLGUBaseOpenApi4"
        Me.AxLGUBaseOpenApi4.OcxState = CType(resources.GetObject("AxLGUBaseOpenApi4.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxLGUBaseOpenApi4.Size = New System.Drawing.Size(32, 24)
        Me.AxLGUBaseOpenApi4.TabIndex = 68
        Me.AxLGUBaseOpenApi4.Visible = False
        '
        'AxLGUBaseOpenApi3
        '
        Me.AxLGUBaseOpenApi3.Enabled = True
        Me.AxLGUBaseOpenApi3.Location = New System.Drawing.Point(64, 232)
        Me.AxLGUBaseOpenApi3.Name = "AxLGUBaseOpenApi3"
        Me.AxLGUBaseOpenApi3.OcxState = CType(resources.GetObject("AxLGUBaseOpenApi3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxLGUBaseOpenApi3.Size = New System.Drawing.Size(32, 24)
        Me.AxLGUBaseOpenApi3.TabIndex = 67
        Me.AxLGUBaseOpenApi3.Visible = False
        '
        'AxLGUBaseOpenApi2
        '
        Me.AxLGUBaseOpenApi2.Enabled = True
        Me.AxLGUBaseOpenApi2.Location = New System.Drawing.Point(32, 232)
        Me.AxLGUBaseOpenApi2.Name = "AxLGUBaseOpenApi2"
        Me.AxLGUBaseOpenApi2.OcxState = CType(resources.GetObject("AxLGUBaseOpenApi2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxLGUBaseOpenApi2.Size = New System.Drawing.Size(32, 24)
        Me.AxLGUBaseOpenApi2.TabIndex = 66
        Me.AxLGUBaseOpenApi2.Visible = False
        '
        'AxLGUBaseOpenApi1
        '
        Me.AxLGUBaseOpenApi1.Enabled = True
        Me.AxLGUBaseOpenApi1.Location = New System.Drawing.Point(0, 232)
        Me.AxLGUBaseOpenApi1.Name = "AxLGUBaseOpenApi1"
        Me.AxLGUBaseOpenApi1.OcxState = CType(resources.GetObject("AxLGUBaseOpenApi1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxLGUBaseOpenApi1.Size = New System.Drawing.Size(32, 24)
        Me.AxLGUBaseOpenApi1.TabIndex = 65
        Me.AxLGUBaseOpenApi1.Visible = False
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.Transparent
        Me.txtPhone.fnNumberType = NControlLibrary3.NControlPhoneValue.InputType.Phone
        Me.txtPhone.fnReadOnly = False
        Me.txtPhone.fnSetEnterToTabTF = False
        Me.txtPhone.fnSetLocalCodeDirectTF = False
        Me.txtPhone.fnSetNumber = "02-1500-0000"
        Me.txtPhone.Location = New System.Drawing.Point(0, 32)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.NumberType = NControlLibrary3.NControlPhoneValue.InputType.Phone
        Me.txtPhone.SetNumber = "02-1500-0000"
        Me.txtPhone.Size = New System.Drawing.Size(176, 23)
        Me.txtPhone.TabIndex = 78
        '
        'btnTestPopup
        '
        Me.btnTestPopup.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Blue
        Me.btnTestPopup.Location = New System.Drawing.Point(184, 32)
        Me.btnTestPopup.Name = "btnTestPopup"
        Me.btnTestPopup.SetImageXGap = 0
        Me.btnTestPopup.SetImageYGap = 0
        Me.btnTestPopup.SetXGap = 0
        Me.btnTestPopup.SetYGap = 0
        Me.btnTestPopup.Size = New System.Drawing.Size(72, 24)
        Me.btnTestPopup.TabIndex = 77
        Me.btnTestPopup.Text = "팝업테스트"
        Me.btnTestPopup.UseVisualStyleBackColor = True
        '
        'btnTestLogout
        '
        Me.btnTestLogout.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Blue
        Me.btnTestLogout.Location = New System.Drawing.Point(192, 0)
        Me.btnTestLogout.Name = "btnTestLogout"
        Me.btnTestLogout.SetImageXGap = 0
        Me.btnTestLogout.SetImageYGap = 0
        Me.btnTestLogout.SetXGap = 0
        Me.btnTestLogout.SetYGap = 0
        Me.btnTestLogout.Size = New System.Drawing.Size(88, 24)
        Me.btnTestLogout.TabIndex = 77
        Me.btnTestLogout.Text = "로그아웃"
        Me.btnTestLogout.UseVisualStyleBackColor = True
        '
        'btnTestInternetphoneLogin
        '
        Me.btnTestInternetphoneLogin.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Blue
        Me.btnTestInternetphoneLogin.Location = New System.Drawing.Point(96, 0)
        Me.btnTestInternetphoneLogin.Name = "btnTestInternetphoneLogin"
        Me.btnTestInternetphoneLogin.SetImageXGap = 0
        Me.btnTestInternetphoneLogin.SetImageYGap = 0
        Me.btnTestInternetphoneLogin.SetXGap = 0
        Me.btnTestInternetphoneLogin.SetYGap = 0
        Me.btnTestInternetphoneLogin.Size = New System.Drawing.Size(88, 24)
        Me.btnTestInternetphoneLogin.TabIndex = 76
        Me.btnTestInternetphoneLogin.Text = "로그인"
        Me.btnTestInternetphoneLogin.UseVisualStyleBackColor = True
        '
        'btnTestInternetphoneInit
        '
        Me.btnTestInternetphoneInit.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Blue
        Me.btnTestInternetphoneInit.Location = New System.Drawing.Point(0, 0)
        Me.btnTestInternetphoneInit.Name = "btnTestInternetphoneInit"
        Me.btnTestInternetphoneInit.SetImageXGap = 0
        Me.btnTestInternetphoneInit.SetImageYGap = 0
        Me.btnTestInternetphoneInit.SetXGap = 0
        Me.btnTestInternetphoneInit.SetYGap = 0
        Me.btnTestInternetphoneInit.Size = New System.Drawing.Size(88, 24)
        Me.btnTestInternetphoneInit.TabIndex = 75
        Me.btnTestInternetphoneInit.Text = "초기화"
        Me.btnTestInternetphoneInit.UseVisualStyleBackColor = True
        '
        'txtMessage
        '
        Me.txtMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMessage.fnSetEnterToTabTF = False
        Me.txtMessage.ForeColor = System.Drawing.Color.Black
        Me.txtMessage.InputAutoComma = False
        Me.txtMessage.InputDecimalPoint = False
        Me.txtMessage.InputMinus = False
        Me.txtMessage.InputNumber = False
        Me.txtMessage.InputPlus = False
        Me.txtMessage.InputRequire = False
        Me.txtMessage.Location = New System.Drawing.Point(0, 256)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.SetBackColorChange = True
        Me.txtMessage.Size = New System.Drawing.Size(352, 298)
        Me.txtMessage.TabIndex = 74
        Me.txtMessage.TextDefault = ""
        '
        'lvInterNetCidNumberLGPre
        '
        Me.lvInterNetCidNumberLGPre.AllowColumnReorder = True
        Me.lvInterNetCidNumberLGPre.AutoSizeColumn = False
        Me.lvInterNetCidNumberLGPre.AutoSort = True
        Me.lvInterNetCidNumberLGPre.AutoSortEndUpdate = True
        Me.lvInterNetCidNumberLGPre.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lvInterNetCidNumberLGPre.fnSetColumnSizeSaveTF = True
        Me.lvInterNetCidNumberLGPre.FullRowSelect = True
        Me.lvInterNetCidNumberLGPre.GridLines = True
        Me.lvInterNetCidNumberLGPre.HideSelection = False
        Me.lvInterNetCidNumberLGPre.Location = New System.Drawing.Point(0, 152)
        Me.lvInterNetCidNumberLGPre.MultiSelect = False
        Me.lvInterNetCidNumberLGPre.Name = "lvInterNetCidNumberLGPre"
        Me.lvInterNetCidNumberLGPre.Size = New System.Drawing.Size(352, 72)
        Me.lvInterNetCidNumberLGPre.TabIndex = 64
        Me.lvInterNetCidNumberLGPre.UseCompatibleStateImageBehavior = False
        Me.lvInterNetCidNumberLGPre.vcCurrentIndex = -1
        Me.lvInterNetCidNumberLGPre.vcCurrentListItemKey = ""
        Me.lvInterNetCidNumberLGPre.vcSelectedIndex = -1
        Me.lvInterNetCidNumberLGPre.View = System.Windows.Forms.View.Details
        Me.lvInterNetCidNumberLGPre.VScrollPosition = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "070번호"
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "원번호"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "로그인"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "내선번호"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lvInterNetCidNumber
        '
        Me.lvInterNetCidNumber.AllowColumnReorder = True
        Me.lvInterNetCidNumber.AutoSizeColumn = False
        Me.lvInterNetCidNumber.AutoSort = True
        Me.lvInterNetCidNumber.AutoSortEndUpdate = True
        Me.lvInterNetCidNumber.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvInterNetCidNumber.fnSetColumnSizeSaveTF = True
        Me.lvInterNetCidNumber.FullRowSelect = True
        Me.lvInterNetCidNumber.GridLines = True
        Me.lvInterNetCidNumber.HideSelection = False
        Me.lvInterNetCidNumber.Location = New System.Drawing.Point(0, 64)
        Me.lvInterNetCidNumber.MultiSelect = False
        Me.lvInterNetCidNumber.Name = "lvInterNetCidNumber"
        Me.lvInterNetCidNumber.Size = New System.Drawing.Size(352, 72)
        Me.lvInterNetCidNumber.TabIndex = 64
        Me.lvInterNetCidNumber.UseCompatibleStateImageBehavior = False
        Me.lvInterNetCidNumber.vcCurrentIndex = -1
        Me.lvInterNetCidNumber.vcCurrentListItemKey = ""
        Me.lvInterNetCidNumber.vcSelectedIndex = -1
        Me.lvInterNetCidNumber.View = System.Windows.Forms.View.Details
        Me.lvInterNetCidNumber.VScrollPosition = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "전화번호"
        Me.ColumnHeader1.Width = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "로그인"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "connect.gif")
        Me.ImageList1.Images.SetKeyName(1, "disconnect.gif")
        '
        'pnLock
        '
        Me.pnLock.BackColor = System.Drawing.Color.White
        Me.pnLock.BackgroundImage = CType(resources.GetObject("pnLock.BackgroundImage"), System.Drawing.Image)
        Me.pnLock.Controls.Add(Me.pnUnlock)
        Me.pnLock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnLock.Location = New System.Drawing.Point(0, 0)
        Me.pnLock.Name = "pnLock"
        Me.pnLock.Size = New System.Drawing.Size(1083, 672)
        Me.pnLock.TabIndex = 66
        Me.pnLock.Visible = False
        '
        'pnUnlock
        '
        Me.pnUnlock.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnUnlock.BackColor = System.Drawing.Color.Transparent
        Me.pnUnlock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnUnlock.Controls.Add(Me.Label1)
        Me.pnUnlock.Controls.Add(Me.txtUserID)
        Me.pnUnlock.Controls.Add(Me.txtUserPWD)
        Me.pnUnlock.Controls.Add(Me.Label2)
        Me.pnUnlock.Controls.Add(Me.btnUnLock)
        Me.pnUnlock.Location = New System.Drawing.Point(412, 243)
        Me.pnUnlock.Name = "pnUnlock"
        Me.pnUnlock.Size = New System.Drawing.Size(320, 88)
        Me.pnUnlock.TabIndex = 64
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(9, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "이용자 ID:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserID
        '
        Me.txtUserID.BackColor = System.Drawing.Color.White
        Me.txtUserID.fnSetEnterToTabTF = False
        Me.txtUserID.ForeColor = System.Drawing.Color.Black
        Me.txtUserID.InputAutoComma = False
        Me.txtUserID.InputDecimalPoint = False
        Me.txtUserID.InputMinus = False
        Me.txtUserID.InputNumber = False
        Me.txtUserID.InputPlus = False
        Me.txtUserID.InputRequire = False
        Me.txtUserID.Location = New System.Drawing.Point(97, 20)
        Me.txtUserID.MaxLength = 20
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.ReadOnly = True
        Me.txtUserID.SetBackColorChange = True
        Me.txtUserID.Size = New System.Drawing.Size(128, 21)
        Me.txtUserID.TabIndex = 1
        Me.txtUserID.TabStop = False
        Me.txtUserID.TextDefault = ""
        '
        'txtUserPWD
        '
        Me.txtUserPWD.fnSetEnterToTabTF = False
        Me.txtUserPWD.ForeColor = System.Drawing.Color.Black
        Me.txtUserPWD.InputAutoComma = False
        Me.txtUserPWD.InputDecimalPoint = False
        Me.txtUserPWD.InputMinus = False
        Me.txtUserPWD.InputNumber = False
        Me.txtUserPWD.InputPlus = False
        Me.txtUserPWD.InputRequire = False
        Me.txtUserPWD.Location = New System.Drawing.Point(97, 52)
        Me.txtUserPWD.MaxLength = 20
        Me.txtUserPWD.Name = "txtUserPWD"
        Me.txtUserPWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtUserPWD.SetBackColorChange = True
        Me.txtUserPWD.Size = New System.Drawing.Size(128, 21)
        Me.txtUserPWD.TabIndex = 3
        Me.txtUserPWD.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(9, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "비밀번호:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUnLock
        '
        Me.btnUnLock.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.Blue
        Me.btnUnLock.Location = New System.Drawing.Point(232, 16)
        Me.btnUnLock.Name = "btnUnLock"
        Me.btnUnLock.SetImageXGap = 0
        Me.btnUnLock.SetImageYGap = 0
        Me.btnUnLock.SetXGap = 0
        Me.btnUnLock.SetYGap = 0
        Me.btnUnLock.Size = New System.Drawing.Size(72, 56)
        Me.btnUnLock.TabIndex = 4
        Me.btnUnLock.Text = "잠금해제"
        Me.btnUnLock.UseVisualStyleBackColor = True
        '
        'UcMdiAttendListPanel1
        '
        Me.UcMdiAttendListPanel1.BackColor = System.Drawing.Color.White
        Me.UcMdiAttendListPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UcMdiAttendListPanel1.Location = New System.Drawing.Point(803, 83)
        Me.UcMdiAttendListPanel1.Name = "UcMdiAttendListPanel1"
        Me.UcMdiAttendListPanel1.Size = New System.Drawing.Size(280, 567)
        Me.UcMdiAttendListPanel1.TabIndex = 11
        '
        'mnuMemberKsNetPayList
        '
        Me.mnuMemberKsNetPayList.Name = "mnuMemberKsNetPayList"
        Me.mnuMemberKsNetPayList.Size = New System.Drawing.Size(171, 22)
        Me.mnuMemberKsNetPayList.Text = "KSNET 현황..."
        '
        'frmMainMDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1083, 672)
        Me.Controls.Add(Me.UcMdiAttendListPanel1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.pnTester)
        Me.Controls.Add(Me.pnLock)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmMainMDI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "에듀하이"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.pnTester.ResumeLayout(False)
        Me.pnTester.PerformLayout()
        CType(Me.AxLGUBaseOpenApi4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxLGUBaseOpenApi3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxLGUBaseOpenApi2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxLGUBaseOpenApi1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnLock.ResumeLayout(False)
        Me.pnUnlock.ResumeLayout(False)
        Me.pnUnlock.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
