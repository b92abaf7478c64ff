''' <summary>
''' Where the program, the server, its bundled XAMPP and their files are. Every path follows
''' Path_ArmA, so a new value from Setup.xml or Settings.xml moves them all.
''' </summary>
Module Paths

    ''' <summary>
    ''' The program's own folder (Setup.xml, Settings.xml, Readme).
    ''' </summary>
    Public ReadOnly Property Path_Controlcenter As String
        Get
            If My.Settings.Path_Controlcenter = String.Empty Then Return My.Application.Info.DirectoryPath
            Return My.Settings.Path_Controlcenter
        End Get
    End Property

    ''' <summary>
    ''' Starts from the setting and is then read from Setup.xml, which My.Settings.Reload at start-up
    ''' leaves alone.
    ''' </summary>
    Public Path_ArmA As String = My.Settings.Path_ArmA

    Public Property Path_Backup As String
        Get
            Return My.Settings.Path_Backup
        End Get
        Set(ByVal value As String)
            My.Settings.Path_Backup = value
        End Set
    End Property

    ''' <summary>
    ''' The server folder that the set-up wizard installs, with the bundled XAMPP in it.
    ''' </summary>
    Private ReadOnly Property Path_ServerFolder As String
        Get
            Return Path_ArmA & "\" & My.Settings.Path_Server
        End Get
    End Property

    Public ReadOnly Property Path_XAMPP As String
        Get
            Return Path_ServerFolder & "\xampp"
        End Get
    End Property

    Public ReadOnly Property Path_MySQL_Server As String
        Get
            Return Path_XAMPP & "\mysql\bin\mysqld.exe"
        End Get
    End Property

    Public ReadOnly Property Path_MySQL_Admin As String
        Get
            Return Path_XAMPP & "\mysql\bin\mysqladmin.exe"
        End Get
    End Property

    Public ReadOnly Property Path_MySQL_Dumper As String
        Get
            Return Path_XAMPP & "\mysql\bin\mysqldump.exe"
        End Get
    End Property

    Public ReadOnly Property Path_MySQL_Executable As String
        Get
            Return Path_XAMPP & "\mysql\bin\mysql.exe"
        End Get
    End Property

    Public ReadOnly Property Path_ServerPbo As String
        Get
            Return Path_ServerFolder & "\addons\dayz_server.pbo"
        End Get
    End Property

    ''' <summary>
    ''' The server's config and profiles folder, handed to the server as -profiles=.
    ''' </summary>
    Public ReadOnly Property Path_ConfigFiles As String
        Get
            Return Path_ServerFolder & "\config"
        End Get
    End Property

    Public ReadOnly Property Path_ServerConfig As String
        Get
            Return Path_ConfigFiles & "\config.cfg"
        End Get
    End Property

    Public ReadOnly Property Path_ServerCfg As String
        Get
            Return Path_ConfigFiles & "\basic.cfg"
        End Get
    End Property

    ''' <summary>
    ''' The profile of the server started with -name=Server, which holds the difficulty settings.
    ''' </summary>
    Public ReadOnly Property Path_ProfileConfig As String
        Get
            Return Path_ConfigFiles & "\Users\Server\Server.ArmA2OAProfile"
        End Get
    End Property

    Public ReadOnly Property Path_DifficultyConfig As String
        Get
            Return Path_ProfileConfig
        End Get
    End Property

    Public ReadOnly Property Path_BattlEyeConfig As String
        Get
            Return Path_ConfigFiles & "\BattlEye\BEServer.cfg"
        End Get
    End Property

    Public ReadOnly Property Path_BattlEyeExtended As String
        Get
            Return Path_ConfigFiles & "\BEC\BEC.exe"
        End Get
    End Property

    Public ReadOnly Property Path_Logfile_Rpt As String
        Get
            Return Path_ConfigFiles & "\arma2oaserver.RPT"
        End Get
    End Property

    Public ReadOnly Property Path_Logfile_Server As String
        Get
            Return Path_ConfigFiles & "\server.log"
        End Get
    End Property

    Public ReadOnly Property Path_ToolConfig As String
        Get
            Return Path_XAMPP & "\htdocs\dayz\config.php"
        End Get
    End Property

    Public ReadOnly Property Path_VehicleScript As String
        Get
            Return Path_XAMPP & "\install\vehicles.pl"
        End Get
    End Property

    Public ReadOnly Property Path_Readme As String
        Get
            Return Path_Controlcenter & "\Readme.txt"
        End Get
    End Property

    Public ReadOnly Property Path_Temp As String
        Get
            Return System.IO.Path.GetTempPath.TrimEnd("\"c, "/"c)
        End Get
    End Property

    Public ReadOnly Property Adress_AdminTool As String
        Get
            Return My.Settings.Config_Adress_Admin
        End Get
    End Property

    Public ReadOnly Property Adress_Chive As String
        Get
            Return My.Settings.Config_Adress_Chive
        End Get
    End Property

End Module
