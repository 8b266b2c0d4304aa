Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property


        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CONFIG_AUTO_DETACT_CAM() As Boolean
            Get
                Return CType(Me("CONFIG_AUTO_DETACT_CAM"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CONFIG_AUTO_DETACT_CAM") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("A")> _
        Public Property INTERFACE_COUNSEL_TEACHER() As String
            Get
                Return CType(Me("INTERFACE_COUNSEL_TEACHER"), String)
            End Get
            Set(ByVal value As String)
                Me("INTERFACE_COUNSEL_TEACHER") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property SET_CFG_AttendManager_Skin_Idx() As String
            Get
                Return CType(Me("SET_CFG_AttendManager_Skin_Idx"), String)
            End Get
            Set(ByVal value As String)
                Me("SET_CFG_AttendManager_Skin_Idx") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SET_CFG_AttendManager_Skin_TopMost() As Boolean
            Get
                Return CType(Me("SET_CFG_AttendManager_Skin_TopMost"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SET_CFG_AttendManager_Skin_TopMost") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SET_CFG_Attend_FngerDB_Path() As String
            Get
                Return CType(Me("SET_CFG_Attend_FngerDB_Path"), String)
            End Get
            Set(ByVal value As String)
                Me("SET_CFG_Attend_FngerDB_Path") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SET_CFG_Attend_Sound() As String
            Get
                Return CType(Me("SET_CFG_Attend_Sound"), String)
            End Get
            Set(ByVal value As String)
                Me("SET_CFG_Attend_Sound") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SET_CFG_AutoAbsent() As Boolean
            Get
                Return CType(Me("SET_CFG_AutoAbsent"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SET_CFG_AutoAbsent") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SET_CFG_AutoSendSms_MainPC() As Boolean
            Get
                Return CType(Me("SET_CFG_AutoSendSms_MainPC"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SET_CFG_AutoSendSms_MainPC") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SET_CFG_Background() As String
            Get
                Return CType(Me("SET_CFG_Background"), String)
            End Get
            Set(ByVal value As String)
                Me("SET_CFG_Background") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property SET_CFG_BarcodePORT() As Integer
            Get
                Return CType(Me("SET_CFG_BarcodePORT"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SET_CFG_BarcodePORT") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SET_CFG_CidPC() As Boolean
            Get
                Return CType(Me("SET_CFG_CidPC"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SET_CFG_CidPC") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SET_CFG_JUMINSHOW() As Boolean
            Get
                Return CType(Me("SET_CFG_JUMINSHOW"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SET_CFG_JUMINSHOW") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")> _
        Public Property SET_CFG_LGSC_CID_IP() As String
            Get
                Return CType(Me("SET_CFG_LGSC_CID_IP"), String)
            End Get
            Set(ByVal value As String)
                Me("SET_CFG_LGSC_CID_IP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("B")> _
        Public Property SET_CFG_ReaderKeyPad() As String
            Get
                Return CType(Me("SET_CFG_ReaderKeyPad"), String)
            End Get
            Set(ByVal value As String)
                Me("SET_CFG_ReaderKeyPad") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property SET_CFG_ReaderPORT() As Integer
            Get
                Return CType(Me("SET_CFG_ReaderPORT"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SET_CFG_ReaderPORT") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SET_CFG_START_Attend() As Boolean
            Get
                Return CType(Me("SET_CFG_START_Attend"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SET_CFG_START_Attend") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SET_CFG_START_MemberInfo() As Boolean
            Get
                Return CType(Me("SET_CFG_START_MemberInfo"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SET_CFG_START_MemberInfo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1")> _
        Public Property SET_CFG_WiseMentorURL() As String
            Get
                Return CType(Me("SET_CFG_WiseMentorURL"), String)
            End Get
            Set(ByVal value As String)
                Me("SET_CFG_WiseMentorURL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SET_IS_TALNEMEX_PC() As Boolean
            Get
                Return CType(Me("SET_IS_TALNEMEX_PC"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SET_IS_TALNEMEX_PC") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SET_IS_UPDATE() As Boolean
            Get
                Return CType(Me("SET_IS_UPDATE"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SET_IS_UPDATE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SET_LOGIN_AUTOLOGIN() As Boolean
            Get
                Return CType(Me("SET_LOGIN_AUTOLOGIN"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SET_LOGIN_AUTOLOGIN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SET_LOGIN_SAVE_USERID() As String
            Get
                Return CType(Me("SET_LOGIN_SAVE_USERID"), String)
            End Get
            Set(ByVal value As String)
                Me("SET_LOGIN_SAVE_USERID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SET_LOGIN_SAVE_USERPWD() As String
            Get
                Return CType(Me("SET_LOGIN_SAVE_USERPWD"), String)
            End Get
            Set(ByVal value As String)
                Me("SET_LOGIN_SAVE_USERPWD") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SET_MAINFORM_IS_ATTENDTOOL() As Boolean
            Get
                Return CType(Me("SET_MAINFORM_IS_ATTENDTOOL"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SET_MAINFORM_IS_ATTENDTOOL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SET_MAINFORM_IS_STATUSBAR() As Boolean
            Get
                Return CType(Me("SET_MAINFORM_IS_STATUSBAR"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SET_MAINFORM_IS_STATUSBAR") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SET_MAINFORM_IS_TOOLBAR() As Boolean
            Get
                Return CType(Me("SET_MAINFORM_IS_TOOLBAR"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SET_MAINFORM_IS_TOOLBAR") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property SET_MAINFORM_LOCATION() As Global.System.Drawing.Point
            Get
                Return CType(Me("SET_MAINFORM_LOCATION"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("SET_MAINFORM_LOCATION") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1024, 768")> _
        Public Property SET_MAINFORM_SIZE() As Global.System.Drawing.Size
            Get
                Return CType(Me("SET_MAINFORM_SIZE"), Global.System.Drawing.Size)
            End Get
            Set(ByVal value As Global.System.Drawing.Size)
                Me("SET_MAINFORM_SIZE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property SET_MAINFORM_WINDOW_STATUS() As Integer
            Get
                Return CType(Me("SET_MAINFORM_WINDOW_STATUS"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SET_MAINFORM_WINDOW_STATUS") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SMS_SENDER_NUMBER() As String
            Get
                Return CType(Me("SMS_SENDER_NUMBER"), String)
            End Get
            Set(ByVal value As String)
                Me("SMS_SENDER_NUMBER") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SMS_SENDER_RECEIVERDIV() As String
            Get
                Return CType(Me("SMS_SENDER_RECEIVERDIV"), String)
            End Get
            Set(ByVal value As String)
                Me("SMS_SENDER_RECEIVERDIV") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property VARS_KSNET_DONGLE_PORT() As Integer
            Get
                Return CType(Me("VARS_KSNET_DONGLE_PORT"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("VARS_KSNET_DONGLE_PORT") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("9600")> _
        Public Property VARS_KSNET_DONGLE_SPEED() As String
            Get
                Return CType(Me("VARS_KSNET_DONGLE_SPEED"), String)
            End Get
            Set(ByVal value As String)
                Me("VARS_KSNET_DONGLE_SPEED") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property VARS_KSNET_DONGLE_USE_TF() As Boolean
            Get
                Return CType(Me("VARS_KSNET_DONGLE_USE_TF"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("VARS_KSNET_DONGLE_USE_TF") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property VARS_KSNET_MODEL() As Boolean
            Get
                Return CType(Me("VARS_KSNET_MODEL"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("VARS_KSNET_MODEL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property VARS_KSNET_PORT() As Integer
            Get
                Return CType(Me("VARS_KSNET_PORT"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("VARS_KSNET_PORT") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("9600")> _
        Public Property VARS_KSNET_SPEED() As String
            Get
                Return CType(Me("VARS_KSNET_SPEED"), String)
            End Get
            Set(ByVal value As String)
                Me("VARS_KSNET_SPEED") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property VARS_KSNET_USE_TF() As Boolean
            Get
                Return CType(Me("VARS_KSNET_USE_TF"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("VARS_KSNET_USE_TF") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.RaldeLin.My.MySettings
            Get
                Return Global.RaldeLin.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
