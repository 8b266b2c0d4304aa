<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCfgRegInfo
    Inherits RaldeLin.frm1ShowDialogParent

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents UcCompanyInfo1 As RaldeLin.ucCompanyInfo
    Friend WithEvents UcUserInfo1 As RaldeLin.ucUserInfo
    Friend WithEvents pnCfg As System.Windows.Forms.Panel
    Friend WithEvents lblPageTitle As System.Windows.Forms.Label
    Friend VistaPanel7 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkAutoLogin As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoStart As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboRederPort As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend txtBirth As NControlLibrary3.VistaControls.VistaBox
    Friend txtAttendAttendLate As NControlLibrary3.VistaControls.VistaBox
    Friend txtAttendHome As NControlLibrary3.VistaControls.VistaBox
    Friend txtAttendAttend As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents pnAttend As System.Windows.Forms.Panel
    Friend VistaPanel3 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend txtAttendMoto As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboAttendSkin As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend txtSkinSize As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents pnlAttendSkin As System.Windows.Forms.Panel
    Friend VistaPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents picSkin As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtSkinFileNotFound As System.Windows.Forms.Label
    Friend WithEvents btnPortConfirm As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents txtCurrentResolution As System.Windows.Forms.Label
    Friend WithEvents nudAbsentLimit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents chkStartAttend As System.Windows.Forms.CheckBox
    Friend WithEvents chkStartMemberInfo As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend txtPayday As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents nudLateLimit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents pnAttendSound As System.Windows.Forms.Panel
    Friend VistaPanel4 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend txtSound5 As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend txtSound4 As NControlLibrary3.VistaControls.VistaBox
    Friend txtSound2 As NControlLibrary3.VistaControls.VistaBox
    Friend txtSound3 As NControlLibrary3.VistaControls.VistaBox
    Friend txtSound1 As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend txtSound6 As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents btnSoundPlay1 As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnSearch6 As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnSearch5 As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnSoundPlay6 As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnSearch4 As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnSoundPlay5 As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnSearch3 As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnSoundPlay4 As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnSearch2 As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnSoundPlay3 As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnSearch1 As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnSoundPlay2 As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents chkSoundUseTF6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSoundUseTF5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSoundUseTF4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSoundUseTF3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSoundUseTF2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSoundUseTF1 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents nudHomeLimite As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents cboAttendKeypad As System.Windows.Forms.ComboBox
    Friend WithEvents lblAttendKeypad As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend txtAttendFingerDB As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents chkSoundUseTF7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents pnCid As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend VistaPanel5 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents btnCidVoipSSRemove As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnCidVoIpSSAdd As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents lvCidVoIp_SS As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkCidUsePCTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlwaysTOP As System.Windows.Forms.CheckBox
    Friend WithEvents chkJumin As System.Windows.Forms.CheckBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents chkAutoAbsent As System.Windows.Forms.CheckBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents chkMainComTF As System.Windows.Forms.CheckBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents rdoAttendCheckMember As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAttendCheckClass As System.Windows.Forms.RadioButton
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents imgConfigType As System.Windows.Forms.ImageList
    Friend WithEvents pnBankground As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend VistaPanel6 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents btnSearchBankground As NControlLibrary3.VistaControls.VistaButton
    Friend txtBackground As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents rdoBackgroundUser As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBackgroundBasic As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBackgroundNothing As System.Windows.Forms.RadioButton
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend VistaPanel8 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents picBackgroundInfo As System.Windows.Forms.Panel
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtBackgroundFileNotFound As System.Windows.Forms.Label
    Friend WithEvents imgConfigType1 As System.Windows.Forms.ImageList
    Friend WithEvents pnAttendTime As System.Windows.Forms.Panel
    Friend VistaPanel9 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents nudEarlyLimit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents cboBarcodePort As System.Windows.Forms.ComboBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents lvCidVoIp_LG As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnCidVoIpLGAdd As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnCidVoipLGRemove As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents pnlCashReceipt As System.Windows.Forms.Panel
    Friend VistaPanel10 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents txtDacomStatus As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents txtDacomDate As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents txtDacomBNum As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents txtDacomName As System.Windows.Forms.Label
    Friend WithEvents txtDacomID As System.Windows.Forms.Label
    Friend WithEvents txtDacomTitle As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents btnCashReceiptAdd As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents pnlConfigCompany As System.Windows.Forms.Panel
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend NgPanel1 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents lblCustomerCenter As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend txtCompanyName As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents lblBusiness As System.Windows.Forms.Label
    Friend txtCompanyNum As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend txtCompanyTitle As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend txtCompanyAddress As NControlLibrary3.VistaControls.VistaBox
    Friend txtCompanyItem As NControlLibrary3.VistaControls.VistaBox
    Friend txtCompanyCondition As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents pnlKsNet As System.Windows.Forms.Panel
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend NgPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents pnlKsNetModel As System.Windows.Forms.Panel
    Friend WithEvents rdoKsNet_9050 As System.Windows.Forms.RadioButton
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents chkForCardTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkForAcademyTF As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents btnBPortConfirm As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents rodCreditCheckC As System.Windows.Forms.RadioButton
    Friend WithEvents rodCreditCheckB As System.Windows.Forms.RadioButton
    Friend WithEvents rodCreditCheckA As System.Windows.Forms.RadioButton
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend txtKeNetMessage As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents cboKsNetSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents chkKsNetUseTF As System.Windows.Forms.CheckBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents cboKsNetPort As System.Windows.Forms.ComboBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents pnlCashReceiptType As System.Windows.Forms.Panel
    Friend WithEvents rdoCashReceiptTypeFalse As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCashReceiptTypeTrue As System.Windows.Forms.RadioButton
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents cboDongleSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents chkDongleUseTF As System.Windows.Forms.CheckBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents cboDonglePort As System.Windows.Forms.ComboBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
End Class
