Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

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

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Database_Password_Root() As String
            Get
                Return CType(Me("Database_Password_Root"), String)
            End Get
            Set(ByVal value As String)
                Me("Database_Password_Root") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("123456")> _
        Public Property Database_Password_DayZ() As String
            Get
                Return CType(Me("Database_Password_DayZ"), String)
            End Get
            Set(ByVal value As String)
                Me("Database_Password_DayZ") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("dayz_chernarus")> _
        Public Property Database_Name_Chernarus() As String
            Get
                Return CType(Me("Database_Name_Chernarus"), String)
            End Get
            Set(ByVal value As String)
                Me("Database_Name_Chernarus") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("dayz_lingor")> _
        Public Property Database_Name_Lingor() As String
            Get
                Return CType(Me("Database_Name_Lingor"), String)
            End Get
            Set(ByVal value As String)
                Me("Database_Name_Lingor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3306")> _
        Public Property Database_Port() As String
            Get
                Return CType(Me("Database_Port"), String)
            End Get
            Set(ByVal value As String)
                Me("Database_Port") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Path_ArmA() As String
            Get
                Return CType(Me("Path_ArmA"), String)
            End Get
            Set(ByVal value As String)
                Me("Path_ArmA") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("C:\")> _
        Public Property Path_Backup() As String
            Get
                Return CType(Me("Path_Backup"), String)
            End Get
            Set(ByVal value As String)
                Me("Path_Backup") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Path_Controlcenter() As String
            Get
                Return CType(Me("Path_Controlcenter"), String)
            End Get
            Set(ByVal value As String)
                Me("Path_Controlcenter") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("@DayZ_Blizzard")> _
        Public Property Path_Server() As String
            Get
                Return CType(Me("Path_Server"), String)
            End Get
            Set(ByVal value As String)
                Me("Path_Server") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:78/dayz/")> _
        Public Property Config_Adress_Admin() As String
            Get
                Return CType(Me("Config_Adress_Admin"), String)
            End Get
            Set(ByVal value As String)
                Me("Config_Adress_Admin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:78/chive/")> _
        Public Property Config_Adress_Chive() As String
            Get
                Return CType(Me("Config_Adress_Chive"), String)
            End Get
            Set(ByVal value As String)
                Me("Config_Adress_Chive") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("60")> _
        Public Property Config_BackupInterval() As String
            Get
                Return CType(Me("Config_BackupInterval"), String)
            End Get
            Set(ByVal value As String)
                Me("Config_BackupInterval") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1.62.0.96584")> _
        Public Property Config_Beta() As String
            Get
                Return CType(Me("Config_Beta"), String)
            End Get
            Set(ByVal value As String)
                Me("Config_Beta") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("500")> _
        Public Property Config_MaxVehicles() As String
            Get
                Return CType(Me("Config_MaxVehicles"), String)
            End Get
            Set(ByVal value As String)
                Me("Config_MaxVehicles") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Config_Adress_Version() As String
            Get
                Return CType(Me("Config_Adress_Version"), String)
            End Get
            Set(ByVal value As String)
                Me("Config_Adress_Version") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.DayZ_Server_Controlcenter.My.MySettings
            Get
                Return Global.DayZ_Server_Controlcenter.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
