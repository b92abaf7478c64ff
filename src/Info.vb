''' <summary>
''' Versions of the installed package, of the latest release and of the installed beta build.
''' </summary>
Module Info

    ''' <summary>
    ''' The registry key where the set-up wizard stores what it installed.
    ''' </summary>
    Private Const Key_Setup As String = "HKEY_CURRENT_USER\Software\DayZ Server Controlcenter\"

    Public ReadOnly Property Version_Registry As String
        Get
            Return Tools.RegRead(Key_Setup & "Version")
        End Get
    End Property

    Public ReadOnly Property Version_Beta_Local As String
        Get
            Return Tools.RegRead(Key_Setup & "Beta")
        End Get
    End Property

    ''' <summary>
    ''' "Not available" when the address cannot be reached.
    ''' </summary>
    Public ReadOnly Property Version_Online As String
        Get
            Return CStr(Tools.WebRead(My.Settings.Config_Adress_Version)).Trim
        End Get
    End Property

    ''' <summary>
    ''' False only when an online version was read and differs from this build.
    ''' </summary>
    Public ReadOnly Property Version_Compare As Boolean
        Get
            Dim Online As String = Version_Online
            Return Online = "Not available" Or Online = My.Application.Info.Version.ToString
        End Get
    End Property

End Module
