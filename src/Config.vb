' Reads the server's text configuration files into cached line lists and public module fields, and
' writes edited field values back into the same lines. Each GetConfig_ method loads a whole file
' with File.ReadAllLines and walks it with a running counter. Where a line contains a known key,
' it parses the value, mostly with SplitString, and records that line's position. The matching
' SetConfig_ method swaps new text into only those recorded lines and saves the complete list with
' File.WriteAllLines, so lines it does not know go back unchanged. The server pbo is handled
' differently: GetConfig_Pbo searches it for two code markers, and SetConfig_Pbo changes the
' active copy by renaming files. Exceptions raised inside each method's Try block are logged and
' shown in a message box rather than passed to the caller.
Imports System.IO

''' <summary>
''' Holds the loaded lines of each server file, the line index of every key found in them, and the
''' current setting values. Each SetConfig_ method edits the list filled by the matching GetConfig_
''' method at the stored indexes and writes the whole list back. So the Get must run first, and the
''' file must not gain or lose lines in between. GetConfig_Config sets the index of a config.cfg
''' key that it does not find to -1; any other index whose key was never found keeps its earlier
''' value, which is 0 before any read.
''' </summary>
Module Config
    'Config Arrays
    Public Text_ServerConfig As List(Of String)
    ''' <summary>
    ''' Each list holds every line of one file as its GetConfig_ method read it, comments and blank
    ''' lines included, so writing the list back keeps the rest of the file as it was; this one
    ''' holds Paths.Path_ServerCfg, filled by GetConfig_Basic and saved by SetConfig_Basic.
    ''' </summary>
    Public Text_ServerCfg As List(Of String)
    ''' <summary>
    ''' Lines of Paths.Path_BattlEyeConfig. The list stays Nothing until GetConfig_BattlEye finds
    ''' the file; if SetConfig_BattlEye runs while it is Nothing, the resulting exception is caught
    ''' and reported, and nothing is written.
    ''' </summary>
    Public Text_BattlEyeConfig As List(Of String)
    ''' <summary>
    ''' Despite its name, this holds the lines of Paths.Path_ProfileConfig, the file
    ''' GetConfig_Profile scans for view distance and terrain grid.
    ''' </summary>
    Public Text_DifficultyConfig As List(Of String)
    ''' <summary>
    ''' Lines of Paths.Path_ToolConfig; GetConfig_Admin records only line positions from it, apart
    ''' from ServerPort, and SetConfig_Admin rebuilds most of those lines whole.
    ''' </summary>
    Public Text_AdminToolConfig As List(Of String)

    'Config - Config Indexvariables

    Public Index_Hostname As Integer
    ''' <summary>
    ''' Zero-based positions into Text_ServerConfig, one per key, from Index_Hostname down to
    ''' Index_Template; SetConfig_Config writes each value back only at the line its index names.
    ''' </summary>
    Public Index_Password As Integer
    Public Index_AdminPassword As Integer
    Public Index_MaxPlayers As Integer
    Public Index_BattlEye As Integer
    Public Index_ReportingIP As Integer
    Public Index_Message As Integer 'Single Config-line weil praktischer
    Public Index_MessageInterval As Integer
    Public Index_KickDuplicate As Integer
    Public Index_VerifySignatures As Integer
    Public Index_RegularCheck As Integer
    Public Index_RequiredBuild As Integer
    Public Index_VonCodecQuality As Integer
    Public Index_DisableVon As Integer
    Public Index_Persistent As Integer
    Public Index_doubleIdDetected As Integer
    Public Index_OnUserConnected As Integer
    Public Index_OnUserDisconnected As Integer
    Public Index_OnUnsignedData As Integer
    Public Index_OnHackedData As Integer
    Public Index_OnDifferentData As Integer
    Public Index_Difficulty As Integer
    Public Index_Template As Integer

    'Config - Config Variables

    Public Hostname As String = "Blizzard DayZ Zombie RPG Private Server - Hosted with Ixretia's Server Controlcenter"
    ''' <summary>
    ''' The values from here down to Template are defaults that stand until GetConfig_Config finds
    ''' the matching key; the Boolean ones are kept as True/False here and written to the file as 1
    ''' or 0.
    ''' </summary>
    Public Password As String = ""
    Public AdminPassword As String = "adminpass"
    Public MaxPlayers As String = "50"
    Public Battleye As Boolean = True
    Public ReportingIP As String = "master.gamespy.com" 'leicht abgeändert
    ''' <summary>
    ''' Holds the text between the braces of the motd line: each entry in its own double quotes,
    ''' entries separated by commas, in the form SetConfig_Config puts back between the braces.
    ''' </summary>
    Public Message As String = """Welcome to my own private DayZ Server!"",""It was installed and is managed through Ixretia's Server Controlcenter!"",""Have fun!"""
    Public MessageInterval As String = "1"
    Public KickDuplicate As Boolean = True
    Public VerifySignatures As String = "2"
    Public RegularCheck As String = ""
    ''' <summary>
    ''' Taken from My.Settings.Config_Beta when the module's fields are initialised;
    ''' GetConfig_Config replaces it with the requiredBuild value whenever the file has that key.
    ''' </summary>
    Public RequiredBuild As String = My.Settings.Config_Beta
    Public VonCodecQuality As String = "3"
    Public DisableVon As Boolean = False
    Public Persistent As Boolean = True
    Public DoubleIdDetected As String = ""
    Public onUserConnected As String = ""
    Public onUserDisconnected As String = ""
    Public onUnsignedData As String = "kick (_this select 0)"
    Public onHackedData As String = "kick (_this select 0)"
    Public onDifferentData As String = ""
    Public Difficulty As String = "veteran"
    Public Template As String = "dayz.chernarus"

    'Config - Basic Indexvariables
    Public Index_MaxCustomFileSize As Integer
    ''' <summary>
    ''' Positions into Text_ServerCfg, set by GetConfig_Basic and used by SetConfig_Basic.
    ''' </summary>
    Public Index_MinBandwidth As Integer
    Public Index_MaxBandwidth As Integer
    Public Index_MaxMessagesSent As Integer
    Public Index_MaxSizeGuaranteed As Integer
    Public Index_MaxSizeNonguaranteed As Integer
    Public Index_MinErrorToSend As Integer
    Public Index_MinErrorToSendNear As Integer

    'Config - Basic Variables

    Public MaxCustomFileSize As String = "0"
    ''' <summary>
    ''' This and the following fields without a default stay Nothing until GetConfig_Basic reads
    ''' their key; the numbers are kept as text using the local decimal separator.
    ''' </summary>
    Public MinBandwidth As String 'leicht abgeändert
    Public MaxBandwidth As String 'leicht abgeändert
    Public MaxMessagesSent As String 'leicht abgeändert
    Public MaxSizeGuaranteed As String 'leicht abgeändert
    Public MaxSizeNonguaranteed As String 'leicht abgeändert
    Public MinErrorToSend As String 'leicht abgeändert
    Public MinErrorToSendNear As String 'leicht abgeändert

    'Config - Profile Indexvariables
    Public Index_ViewDistance As Integer
    ''' <summary>
    ''' Positions into Text_DifficultyConfig, the lines of the profile file.
    ''' </summary>
    Public Index_TerrainGrid As Integer

    'Config - Profile Variables
    Public ViewDistance As String 'leicht abgeändert
    Public TerrainGrid As String 'leicht abgeändert

    'Config - BattlEye Indexvariables
    Public Index_MaxPing As Integer
    ''' <summary>
    ''' Positions into Text_BattlEyeConfig, found by the case-sensitive key words in
    ''' GetConfig_BattlEye.
    ''' </summary>
    Public Index_RconPassword As Integer

    'Config - BattlEye Variables
    Public MaxPing As String = "350"
    Public RConPassword As String = "adminpass"

    'Config - Admin Indexvariables
    Public Index_VehicleList As Integer
    Public Index_VehicleLimits As Integer
    Public Index_VehicleChances As Integer
    ''' <summary>
    ''' The Index_Tool_ fields are positions into Text_AdminToolConfig; GetConfig_Admin finds them
    ''' by the lower-cased "$name = " start of each entry.
    ''' </summary>
    Public Index_Tool_ServerPort As Integer
    Public Index_Tool_RconPassword As Integer
    Public Index_Tool_DatabaseName As Integer
    Public Index_Tool_DatabasePassword As Integer
    Public Index_Tool_ServerPath As Integer
    Public Index_Tool_ServerExePath As Integer
    Public Index_Tool_ServerConfigPath As Integer
    Public Index_Tool_ServerString As Integer
    Public Index_Tool_BecPath As Integer

    'Config - Admin Variables
    Public CpuCount As String = "2"
    Public MaxMemory As String = "1578"
    ''' <summary>
    ''' Instance digits that GetConfig_Config takes out of the template name and SetConfig_Config
    ''' puts back into it; an empty value means the name carries no digits.
    ''' </summary>
    Public ServerInstance As String = "1"
    ''' <summary>
    ''' Read from the -port option of the server string line by GetConfig_Admin, and written both to
    ''' the $serverport line and to the -port option by SetConfig_Admin.
    ''' </summary>
    Public ServerPort As String = "2302"
    Public ServerString As String 'leicht abgeändert

    'Config - Pbo Variables
    Public DayTime As Boolean = False
    ''' <summary>
    ''' True when the template read by GetConfig_Config contains "rmod"; SetConfig_Admin uses its
    ''' own RMod argument, not this field.
    ''' </summary>
    Public rMod As Boolean = False

    ''' <summary>
    ''' Returns the text after the first chr1, cut at the next chr2, or at the next chr1 if that
    ''' comes first, since the first Split already breaks there. Example: 'hostname = "My Server";'
    ''' with both characters a double quote gives My Server; 'maxPlayers=50;' with '=' and ';' gives
    ''' 50. If chr1 does not occur, Split yields one element and index 1 throws
    ''' IndexOutOfRangeException; if chr2 does not occur, the whole piece after chr1 is returned.
    ''' </summary>
    Private Function SplitString(ByVal str As String, ByVal chr1 As Char, ByVal chr2 As Char) As String
        Return Split(Split(str, chr1)(1), chr2)(0)
        'Leicht abgeändert ^^
    End Function

    ''' <summary>
    ''' Reads the main server config line by line, storing each recognised value and its line index.
    ''' An exception stops the loop: values and indexes from lines already read stay, the rest keep
    ''' their earlier values, and their indexes are -1.
    ''' </summary>
    Sub GetConfig_Config() 'Externe Config Einlesen
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Config Get '" & Paths.Path_ServerConfig & "'", TraceEventType.Information)
        ' Counter starts at 0 and advances once per line at the bottom of the loop, so it matches
        ' the position of str in Text_ServerConfig; Item(Counter) in the tests is the same text as
        ' str.
        Dim Counter As Integer
        ' The resets happen before the Try, so even a failed read leaves every index of this
        ' method at -1 rather than pointing at a line of an earlier file.
        Index_Hostname = -1 : Index_Password = -1 : Index_AdminPassword = -1 : Index_MaxPlayers = -1 : Index_BattlEye = -1 : Index_ReportingIP = -1
        Index_Message = -1 : Index_MessageInterval = -1 : Index_KickDuplicate = -1 : Index_VerifySignatures = -1 : Index_RegularCheck = -1 : Index_RequiredBuild = -1
        Index_VonCodecQuality = -1 : Index_DisableVon = -1 : Index_Persistent = -1 : Index_doubleIdDetected = -1 : Index_OnUserConnected = -1 : Index_OnUserDisconnected = -1
        Index_OnUnsignedData = -1 : Index_OnHackedData = -1 : Index_OnDifferentData = -1 : Index_Difficulty = -1 : Index_Template = -1
        Try
            ' Replaces the cached list; if ReadAllLines throws, the earlier list stays in place
            ' while the indexes are already -1.
            Text_ServerConfig = New List(Of String)(File.ReadAllLines(Paths.Path_ServerConfig))
            For Each str As String In Text_ServerConfig
                ' Lower-casing makes the match case-insensitive, and the two forms accept the key
                ' with or without one space before '='. A later line containing the key overwrites
                ' the value and index from an earlier one, so the last match wins.
                If str.ToLower.Contains("hostname=") Xor str.ToLower.Contains("hostname =") Then
                    ' Quoted values are the text between the first pair of double quotes, e.g.
                    ' 'hostname = "Test";' gives Test; a matching line with no quote makes
                    ' SplitString throw, which ends the whole scan.
                    Hostname = SplitString(Text_ServerConfig.Item(Counter), CChar(""""), CChar(""""))
                    Index_Hostname = Counter
                End If
                If str.ToLower.Contains("password=") Xor str.ToLower.Contains("password =") Then
                    Password = SplitString(Text_ServerConfig.Item(Counter), CChar(""""), CChar(""""))
                    Index_Password = Counter
                End If
                If str.ToLower.Contains("passwordadmin=") Xor str.ToLower.Contains("passwordadmin =") Then
                    AdminPassword = SplitString(Text_ServerConfig.Item(Counter), CChar(""""), CChar(""""))
                    Index_AdminPassword = Counter
                End If
                If str.ToLower.Contains("maxplayers=") Xor str.ToLower.Contains("maxplayers =") Then
                    ' Spaces are removed before the split, so 'maxPlayers = 60 ;' becomes
                    ' 'maxPlayers=60;' and gives 60.
                    MaxPlayers = SplitString(Text_ServerConfig.Item(Counter).Replace(" ", ""), CChar("="), CChar(";"))
                    Index_MaxPlayers = Counter
                End If
                If str.ToLower.Contains("battleye=") Xor str.ToLower.Contains("battleye =") Then
                    ' Only the exact text "0" reads as off; any other value, such as "1" or "2",
                    ' sets Battleye to True.
                    If SplitString(Text_ServerConfig.Item(Counter).Replace(" ", ""), CChar("="), CChar(";")) = "0" Then
                        Battleye = False
                    Else
                        Battleye = True
                    End If
                    Index_BattlEye = Counter
                End If
                If str.ToLower.Contains("reportingip=") Xor str.ToLower.Contains("reportingip =") Then
                    ReportingIP = SplitString(Text_ServerConfig.Item(Counter), CChar(""""), CChar(""""))
                    Index_ReportingIP = Counter
                End If
                ' Unlike the other keys this test is case-sensitive, so the key has to be written
                ' in lower case as motd[].
                If str.Contains("motd[]=") Xor str.Contains("motd[] =") Then
                    ' Takes everything between '{' and the next '}', quotes included, e.g. 'motd[]
                    ' = {"Hi","Bye"};' gives "Hi","Bye".
                    Message = SplitString(Text_ServerConfig.Item(Counter), CChar("{"), CChar("}"))
                    Index_Message = Counter
                End If
                ' This test is lower-cased, unlike motd[] above; "motdinterval=" does not contain
                ' "motd[]=", so the two keys never match the same line.
                If str.ToLower.Contains("motdinterval=") Xor str.ToLower.Contains("motdinterval =") Then
                    MessageInterval = SplitString(Text_ServerConfig.Item(Counter).Replace(" ", ""), CChar("="), CChar(";"))
                    Index_MessageInterval = Counter
                End If
                If str.ToLower.Contains("kickduplicate=") Xor str.ToLower.Contains("kickduplicate =") Then
                    If SplitString(Text_ServerConfig.Item(Counter).Replace(" ", ""), CChar("="), CChar(";")) = "0" Then
                        KickDuplicate = False
                    Else
                        KickDuplicate = True
                    End If
                    Index_KickDuplicate = Counter
                End If
                If str.ToLower.Contains("verifysignatures=") Xor str.ToLower.Contains("verifysignatures =") Then
                    VerifySignatures = SplitString(Text_ServerConfig.Item(Counter).Replace(" ", ""), CChar("="), CChar(";"))
                    Index_VerifySignatures = Counter
                End If
                If str.ToLower.Contains("regularcheck=") Xor str.ToLower.Contains("regularcheck =") Then
                    RegularCheck = SplitString(Text_ServerConfig.Item(Counter), CChar(""""), CChar(""""))
                    Index_RegularCheck = Counter
                End If
                If str.ToLower.Contains("requiredbuild=") Xor str.ToLower.Contains("requiredbuild =") Then
                    RequiredBuild = SplitString(Text_ServerConfig.Item(Counter).Replace(" ", ""), CChar("="), CChar(";"))
                    Index_RequiredBuild = Counter
                End If
                If str.ToLower.Contains("voncodecquality=") Xor str.ToLower.Contains("voncodecquality =") Then
                    VonCodecQuality = SplitString(Text_ServerConfig.Item(Counter).Replace(" ", ""), CChar("="), CChar(";"))
                    Index_VonCodecQuality = Counter
                End If
                If str.ToLower.Contains("disablevon=") Xor str.ToLower.Contains("disablevon =") Then
                    If SplitString(Text_ServerConfig.Item(Counter).Replace(" ", ""), CChar("="), CChar(";")) = "0" Then
                        DisableVon = False
                    Else
                        DisableVon = True
                    End If
                    Index_DisableVon = Counter
                End If
                If str.ToLower.Contains("persistent=") Xor str.ToLower.Contains("persistent =") Then
                    ' The value is compared with the number 0, not the text "0", so it is
                    ' converted to a number first: "0" and "00" both give False, and text that is
                    ' not a number throws and ends the scan.
                    If SplitString(Text_ServerConfig.Item(Counter).Replace(" ", ""), CChar("="), CChar(";")) = 0 Then
                        Persistent = False
                    Else
                        Persistent = True
                    End If
                    Index_Persistent = Counter
                End If
                If str.ToLower.Contains("doubleiddetected=") Xor str.ToLower.Contains("doubleiddetected =") Then
                    DoubleIdDetected = SplitString(Text_ServerConfig.Item(Counter), CChar(""""), CChar(""""))
                    Index_doubleIdDetected = Counter
                End If
                ' These event-handler keys are matched with their exact case, for example
                ' onUserConnected and not onuserconnected.
                If str.Contains("onUserConnected=") Xor str.Contains("onUserConnected =") Then
                    onUserConnected = SplitString(Text_ServerConfig.Item(Counter), CChar(""""), CChar(""""))
                    Index_OnUserConnected = Counter
                End If
                If str.Contains("onUserDisconnected=") Xor str.Contains("onUserDisconnected =") Then
                    onUserDisconnected = SplitString(Text_ServerConfig.Item(Counter), CChar(""""), CChar(""""))
                    Index_OnUserDisconnected = Counter
                End If
                If str.Contains("onUnsignedData=") Xor str.Contains("onUnsignedData =") Then
                    onUnsignedData = SplitString(Text_ServerConfig.Item(Counter), CChar(""""), CChar(""""))
                    Index_OnUnsignedData = Counter
                End If
                If str.Contains("onHackedData=") Xor str.Contains("onHackedData =") Then
                    onHackedData = SplitString(Text_ServerConfig.Item(Counter), CChar(""""), CChar(""""))
                    Index_OnHackedData = Counter
                End If
                If str.Contains("onDifferentData=") Xor str.Contains("onDifferentData =") Then
                    onDifferentData = SplitString(Text_ServerConfig.Item(Counter), CChar(""""), CChar(""""))
                    Index_OnDifferentData = Counter
                End If
                If str.ToLower.Contains("difficulty=") Xor str.ToLower.Contains("difficulty =") Then
                    Difficulty = SplitString(Text_ServerConfig.Item(Counter), CChar(""""), CChar(""""))
                    Index_Difficulty = Counter
                End If
                If str.ToLower.Contains("template=") Xor str.ToLower.Contains("template =") Then
                    ' The template may be written quoted or bare. A bare one is read between '='
                    ' and ';' like the numeric keys, and SetConfig_Config keeps whichever form it
                    ' finds.
                    If str.Contains("""") Then
                        Template = SplitString(Text_ServerConfig.Item(Counter), CChar(""""), CChar(""""))
                    Else
                        Template = SplitString(Text_ServerConfig.Item(Counter).Replace(" ", ""), CChar("="), CChar(";"))
                    End If
                    ' This is checked before the instance digits and prefix are folded away, so
                    ' after this block the rmod mark is kept only in this flag.
                    If Template.Contains("rmod") Then
                        rMod = True
                    Else
                        rMod = False
                    End If
                    ' Example: 'dayz_1.chernarus' gives ServerInstance "1" and Template
                    ' "dayz.chernarus". 'rmod_2.lingor' gives ServerInstance "2", rMod True and
                    ' Template "dayz.lingor". Only instance numbers 1 and 2 are folded back to the
                    ' plain "dayz." name. A name without instance digits, such as 'dayz.chernarus',
                    ' gives an empty ServerInstance.
                    ServerInstance = Template.Replace("dayz_", "").Replace("rmod_", "").Replace(".chernarus", "").Replace(".lingor", "").Replace("dayz", "").Replace("rmod", "")
                    Template = Template.Replace("rmod_1", "dayz").Replace("rmod_2", "dayz")
                    Template = Template.Replace("dayz_1", "dayz").Replace("dayz_2", "dayz")
                    Index_Template = Counter
                End If
                Counter += 1
            Next
        Catch ex As Exception
            ' The exception is logged and shown with code 0x1021 but not rethrown, so the caller
            ' cannot tell from the call itself that the read failed.
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Unable to read a server configuration file." & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x1021", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the numeric settings of Paths.Path_ServerCfg by case-sensitive key substring, storing
    ''' each value with the local decimal separator together with its line index.
    ''' </summary>
    Sub GetConfig_Basic() 'Die Basic Config einlesen
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Config Get '" & Paths.Path_ServerCfg & "'", TraceEventType.Information)
        Dim Counter As Integer = 0
        ' Read outside the Try, so an exception from Tools.RegRead is not caught by this method;
        ' the separator comes from the current user's regional setting.
        Dim Decimalseperator As String = Tools.RegRead("HKEY_CURRENT_USER\Control Panel\International\sDecimal")
        Try
            Text_ServerCfg = New List(Of String)(File.ReadAllLines(Paths.Path_ServerCfg))
            For Each str As String In Text_ServerCfg
                If str.Contains("MaxCustomFileSize") Then
                    ' Both ',' and '.' become the local separator; e.g. '0.003' becomes '0,003'
                    ' when that separator is a comma.
                    MaxCustomFileSize = SplitString(Text_ServerCfg.Item(Counter).Replace(" ", ""), CChar("="), CChar(";")).Replace(",", Decimalseperator).Replace(".", Decimalseperator)
                    Index_MaxCustomFileSize = Counter
                End If
                ' Key names are matched case-sensitively anywhere in the line, and the last line
                ' containing the name wins.
                If str.Contains("MinBandwidth") Then
                    MinBandwidth = SplitString(Text_ServerCfg.Item(Counter).Replace(" ", ""), CChar("="), CChar(";")).Replace(",", Decimalseperator).Replace(".", Decimalseperator)
                    Index_MinBandwidth = Counter
                End If
                If str.Contains("MaxBandwidth") Then
                    MaxBandwidth = SplitString(Text_ServerCfg.Item(Counter).Replace(" ", ""), CChar("="), CChar(";")).Replace(",", Decimalseperator).Replace(".", Decimalseperator)
                    Index_MaxBandwidth = Counter
                End If
                ' The key in the file is MaxMsgSend; its value goes into MaxMessagesSent.
                If str.Contains("MaxMsgSend") Then
                    MaxMessagesSent = SplitString(Text_ServerCfg.Item(Counter).Replace(" ", ""), CChar("="), CChar(";")).Replace(",", Decimalseperator).Replace(".", Decimalseperator)
                    Index_MaxMessagesSent = Counter
                End If
                If str.Contains("MaxSizeGuaranteed") Then
                    MaxSizeGuaranteed = SplitString(Text_ServerCfg.Item(Counter).Replace(" ", ""), CChar("="), CChar(";")).Replace(",", Decimalseperator).Replace(".", Decimalseperator)
                    Index_MaxSizeGuaranteed = Counter
                End If
                If str.Contains("MaxSizeNonguaranteed") Then
                    MaxSizeNonguaranteed = SplitString(Text_ServerCfg.Item(Counter).Replace(" ", ""), CChar("="), CChar(";")).Replace(",", Decimalseperator).Replace(".", Decimalseperator)
                    Index_MaxSizeNonguaranteed = Counter
                End If
                ' "MinErrorToSendNear" contains "MinErrorToSend", so that line is excluded here
                ' and handled only by the next test.
                If str.Contains("MinErrorToSend") And Not str.Contains("MinErrorToSendNear") Then
                    MinErrorToSend = SplitString(Text_ServerCfg.Item(Counter).Replace(" ", ""), CChar("="), CChar(";")).Replace(",", Decimalseperator).Replace(".", Decimalseperator)
                    Index_MinErrorToSend = Counter
                End If
                If str.Contains("MinErrorToSendNear") Then
                    MinErrorToSendNear = SplitString(Text_ServerCfg.Item(Counter).Replace(" ", ""), CChar("="), CChar(";")).Replace(",", Decimalseperator).Replace(".", Decimalseperator)
                    Index_MinErrorToSendNear = Counter
                End If
                Counter += 1
            Next
        Catch ex As Exception
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Unable to read a server configuration file." & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x2021", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reads Paths.Path_ProfileConfig into Text_DifficultyConfig and takes the view distance and
    ''' terrain grid values between '=' and ';', with spaces removed.
    ''' </summary>
    Sub GetConfig_Profile() 'Die Profile Config einlesen
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Config Get '" & Paths.Path_ProfileConfig & "'", TraceEventType.Information)
        Dim Counter As Integer = 0
        Try
            Text_DifficultyConfig = New List(Of String)(File.ReadAllLines(Paths.Path_ProfileConfig))
            For Each str As String In Text_DifficultyConfig
                ' Matches case-insensitively anywhere in the line, and the last line naming the
                ' key wins.
                ' "preferredObjectViewDistance" also contains "viewdistance", so that line is
                ' excluded.
                If str.ToLower.Contains("viewdistance") And Not str.ToLower.Contains("objectviewdistance") Then
                    ' The index is stored before the value is parsed, so if the split throws, the
                    ' index already points at that line.
                    Index_ViewDistance = Counter
                    ViewDistance = SplitString(Text_DifficultyConfig.Item(Counter).Replace(" ", ""), CChar("="), CChar(";"))
                End If
                If str.ToLower.Contains("terraingrid") Then
                    Index_TerrainGrid = Counter
                    TerrainGrid = SplitString(Text_DifficultyConfig.Item(Counter).Replace(" ", ""), CChar("="), CChar(";"))
                End If
                Counter += 1
            Next
        Catch ex As Exception
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Unable to read the profile file." & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x3021", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other readers, this one checks that the file exists first and shows a warning
    ''' when it is missing; the list and indexes then keep their earlier state.
    ''' </summary>
    Sub GetConfig_BattlEye() 'Die BattlEye Config einlesen
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Config Get '" & Paths.Path_BattlEyeConfig & "'", TraceEventType.Information)
        Dim Counter As Integer = 0
        If File.Exists(Paths.Path_BattlEyeConfig) Then
            Try
                Text_BattlEyeConfig = New List(Of String)(File.ReadAllLines(Paths.Path_BattlEyeConfig))
                For Each str As String In Text_BattlEyeConfig
                    If str.Contains("MaxPing") Then
                        ' The value is the line with the word MaxPing and every space removed,
                        ' e.g. 'MaxPing 300' gives 300; the match is case-sensitive.
                        MaxPing = Text_BattlEyeConfig.Item(Counter).Replace("MaxPing", "").Replace(" ", "")
                        Index_MaxPing = Counter
                    End If
                    If str.Contains("RConPassword") Then
                        ' Same scheme: 'RConPassword abc' gives abc. Spaces inside the value are
                        ' removed as well, and SetConfig_BattlEye writes the line back as the key,
                        ' one space and this value.
                        RConPassword = Text_BattlEyeConfig.Item(Counter).Replace("RConPassword", "").Replace(" ", "")
                        Index_RconPassword = Counter
                    End If
                    Counter += 1
                Next
            Catch ex As Exception
                My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
                My.Application.Log.WriteException(ex)
                MessageBox.Show("An error showed up while reading the BattlEye configuration file." & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x4021", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            My.Application.Log.WriteEntry("An error occured!", TraceEventType.Error)
            My.Application.Log.WriteEntry("File not found.", TraceEventType.Error)
            MessageBox.Show("Could not found the BattlEye configuration file. It might be still renamed if server was not shutdowned properly. Please rename the 'BEServer_active_....cfg' back to 'BEServer.cfg'!" & vbNewLine & vbNewLine & Paths.Path_BattlEyeConfig, "Errorcode: 0x4121", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Records the line of each $name entry in Paths.Path_ToolConfig so that SetConfig_Admin can
    ''' overwrite it; of the values, only ServerPort is read here.
    ''' </summary>
    Sub GetConfig_Admin() 'Die Admin Tool Config einlesen
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Config Get '" & Paths.Path_ToolConfig & "'", TraceEventType.Information)
        Dim Counter As Integer = 0
        Try
            Text_AdminToolConfig = New List(Of String)(File.ReadAllLines(Paths.Path_ToolConfig))
            For Each str As String In Text_AdminToolConfig
                ' Each key must be followed by exactly one space, '=' and one space; the line is
                ' lower-cased before the test, so the key's case does not matter.
                If str.ToLower.Contains("$password = ") Then
                    Index_Tool_DatabasePassword = Counter
                End If
                If str.ToLower.Contains("$rconpassword = ") Then
                    Index_Tool_RconPassword = Counter
                End If
                If str.ToLower.Contains("$dbname = ") Then
                    Index_Tool_DatabaseName = Counter
                End If
                If str.ToLower.Contains("$serverport = ") Then
                    Index_Tool_ServerPort = Counter
                End If
                If str.ToLower.Contains("$serverpath = ") Then
                    Index_Tool_ServerPath = Counter
                End If
                If str.ToLower.Contains("$serverexepath = ") Then
                    Index_Tool_ServerExePath = Counter
                End If
                If str.ToLower.Contains("$serverconfig = ") Then
                    Index_Tool_ServerConfigPath = Counter
                End If
                If str.ToLower.Contains("$serverstring = ") Then
                    Index_Tool_ServerString = Counter
                    ' Takes 10 characters starting at "-port" and removes "-port=", e.g.
                    ' '-port=2302' gives 2302. The line must contain "-port" followed by at least
                    ' 10 characters, or Substring throws and the rest of the scan is lost.
                    ServerPort = Text_AdminToolConfig(Counter).Substring(Text_AdminToolConfig(Counter).IndexOf("-port"), 10).Replace("-port=", "")
                End If
                If str.ToLower.Contains("$becpath = ") Then
                    Index_Tool_BecPath = Counter
                End If
                Counter += 1
            Next
        Catch ex As Exception
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Unable to read the dayz admin config file." & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x6021", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Decides DayTime by searching the active server pbo's content as text: the first marker sets
    ''' False, otherwise the second sets True, and with neither DayTime keeps its value. The file is
    ''' read once for each test.
    ''' </summary>
    Sub GetConfig_Pbo() 'Daytime Config einlesen
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Config Get '" & Paths.Path_ServerPbo & "'", TraceEventType.Information)
        Try
            If File.ReadAllText(Paths.Path_ServerPbo).Contains("_h = call compile (_time select 0);") Then
                DayTime = False
            ElseIf File.ReadAllText(Paths.Path_ServerPbo).Contains("_h = 12;") Then
                DayTime = True
            End If
        Catch ex As Exception
            ' If the pbo cannot be read, DayTime keeps its earlier value and only this message
            ' reports the failure.
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Unable to open the dayz_server.pbo." & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x7022", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current field values into the cached Text_ServerConfig lines and saves the whole
    ''' file. Nothing is written when the file is missing or when any step throws, because
    ''' WriteAllLines comes last.
    ''' </summary>
    Sub SetConfig_Config() 'Alle Config Änderungen in die Server Config übertragen
        If File.Exists(Paths.Path_ServerConfig) Then
            My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Config Set '" & Paths.Path_ServerConfig & "'", TraceEventType.Information)
            Try
                ' A key that the file lacks (index -1) is left out. String.Replace throws on an
                ' empty search text, so a line whose quoted value is empty cannot be swapped in
                ' place. It is rebuilt from the key name instead, which drops anything else that
                ' stood on that line.
                If Index_Hostname <> -1 AndAlso Not SplitString(Text_ServerConfig.Item(Index_Hostname), CChar(""""), CChar("""")) = String.Empty Then
                    ' Every occurrence of the old quoted text in the line is replaced, e.g.
                    ' 'hostname = "Old";' with Hostname New becomes 'hostname = "New";'.
                    Text_ServerConfig.Item(Index_Hostname) = Text_ServerConfig.Item(Index_Hostname).Replace(SplitString(Text_ServerConfig.Item(Index_Hostname), CChar(""""), CChar("""")), Hostname)
                ElseIf Index_Hostname <> -1 Then
                    Text_ServerConfig.Item(Index_Hostname) = "hostname = """ & Hostname & """;"
                End If
                If Index_Password <> -1 AndAlso Not SplitString(Text_ServerConfig.Item(Index_Password), CChar(""""), CChar("""")) = String.Empty Then
                    ' The search includes the quotes: for 'password = "password";' with Password
                    ' pw, only the quoted part changes, giving 'password = "pw";'.
                    Text_ServerConfig.Item(Index_Password) = Text_ServerConfig.Item(Index_Password).Replace("""" & SplitString(Text_ServerConfig.Item(Index_Password), CChar(""""), CChar("""")) & """", """" & Password & """")
                ElseIf Index_Password <> -1 Then
                    Text_ServerConfig.Item(Index_Password) = "password = """ & Password & """;"
                End If
                If Index_AdminPassword <> -1 AndAlso Not SplitString(Text_ServerConfig.Item(Index_AdminPassword), CChar(""""), CChar("""")) = String.Empty Then
                    Text_ServerConfig.Item(Index_AdminPassword) = Text_ServerConfig.Item(Index_AdminPassword).Replace("""" & SplitString(Text_ServerConfig.Item(Index_AdminPassword), CChar(""""), CChar("""")) & """", """" & AdminPassword & """")
                ElseIf Index_AdminPassword <> -1 Then
                    ' The rebuilt line spells the key passwordAdmin; the reader accepts any case.
                    Text_ServerConfig.Item(Index_AdminPassword) = "passwordAdmin = """ & AdminPassword & """;"
                End If
                If Index_RegularCheck <> -1 AndAlso Not SplitString(Text_ServerConfig.Item(Index_RegularCheck), CChar(""""), CChar("""")) = String.Empty Then
                    Text_ServerConfig.Item(Index_RegularCheck) = Text_ServerConfig.Item(Index_RegularCheck).Replace(SplitString(Text_ServerConfig.Item(Index_RegularCheck), CChar(""""), CChar("""")), RegularCheck)
                ElseIf Index_RegularCheck <> -1 Then
                    Text_ServerConfig.Item(Index_RegularCheck) = "regularCheck = """ & RegularCheck & """;"
                End If
                If Index_doubleIdDetected <> -1 AndAlso Not SplitString(Text_ServerConfig.Item(Index_doubleIdDetected), CChar(""""), CChar("""")) = String.Empty Then
                    Text_ServerConfig.Item(Index_doubleIdDetected) = Text_ServerConfig.Item(Index_doubleIdDetected).Replace(SplitString(Text_ServerConfig.Item(Index_doubleIdDetected), CChar(""""), CChar("""")), DoubleIdDetected)
                ElseIf Index_doubleIdDetected <> -1 Then
                    Text_ServerConfig.Item(Index_doubleIdDetected) = "doubleIdDetected = """ & DoubleIdDetected & """;"
                End If
                If Index_OnUserConnected <> -1 AndAlso Not SplitString(Text_ServerConfig.Item(Index_OnUserConnected), CChar(""""), CChar("""")) = String.Empty Then
                    Text_ServerConfig.Item(Index_OnUserConnected) = Text_ServerConfig.Item(Index_OnUserConnected).Replace(SplitString(Text_ServerConfig.Item(Index_OnUserConnected), CChar(""""), CChar("""")), onUserConnected)
                ElseIf Index_OnUserConnected <> -1 Then
                    Text_ServerConfig.Item(Index_OnUserConnected) = "onUserConnected = """ & onUserConnected & """;"
                End If
                If Index_OnUserDisconnected <> -1 AndAlso Not SplitString(Text_ServerConfig.Item(Index_OnUserDisconnected), CChar(""""), CChar("""")) = String.Empty Then
                    Text_ServerConfig.Item(Index_OnUserDisconnected) = Text_ServerConfig.Item(Index_OnUserDisconnected).Replace(SplitString(Text_ServerConfig.Item(Index_OnUserDisconnected), CChar(""""), CChar("""")), onUserDisconnected)
                ElseIf Index_OnUserDisconnected <> -1 Then
                    Text_ServerConfig.Item(Index_OnUserDisconnected) = "onUserDisconnected = """ & onUserDisconnected & """;"
                End If
                If Index_OnUnsignedData <> -1 AndAlso Not SplitString(Text_ServerConfig.Item(Index_OnUnsignedData), CChar(""""), CChar("""")) = String.Empty Then
                    Text_ServerConfig.Item(Index_OnUnsignedData) = Text_ServerConfig.Item(Index_OnUnsignedData).Replace(SplitString(Text_ServerConfig.Item(Index_OnUnsignedData), CChar(""""), CChar("""")), onUnsignedData)
                ElseIf Index_OnUnsignedData <> -1 Then
                    Text_ServerConfig.Item(Index_OnUnsignedData) = "onUnsignedData = """ & onUnsignedData & """;"
                End If
                If Index_OnHackedData <> -1 AndAlso Not SplitString(Text_ServerConfig.Item(Index_OnHackedData), CChar(""""), CChar("""")) = String.Empty Then
                    Text_ServerConfig.Item(Index_OnHackedData) = Text_ServerConfig.Item(Index_OnHackedData).Replace(SplitString(Text_ServerConfig.Item(Index_OnHackedData), CChar(""""), CChar("""")), onHackedData)
                ElseIf Index_OnHackedData <> -1 Then
                    Text_ServerConfig.Item(Index_OnHackedData) = "onHackedData = """ & onHackedData & """;"
                End If
                If Index_OnDifferentData <> -1 AndAlso Not SplitString(Text_ServerConfig.Item(Index_OnDifferentData), CChar(""""), CChar("""")) = String.Empty Then
                    Text_ServerConfig.Item(Index_OnDifferentData) = Text_ServerConfig.Item(Index_OnDifferentData).Replace(SplitString(Text_ServerConfig.Item(Index_OnDifferentData), CChar(""""), CChar("""")), onDifferentData)
                ElseIf Index_OnDifferentData <> -1 Then
                    Text_ServerConfig.Item(Index_OnDifferentData) = "onDifferentData = """ & onDifferentData & """;"
                End If
                ' From here on the indexes are used without a -1 check, so each of these keys must
                ' have been found. Item(-1) throws ArgumentOutOfRangeException, which ends the
                ' method before the file is written.
                If Not DisableVon Then
                    ' The current value is found in a space-free copy of the line and then
                    ' replaced in the original, so the spacing is kept: 'disableVon = 1;' becomes
                    ' 'disableVon = 0;'.
                    Text_ServerConfig.Item(Index_DisableVon) = Text_ServerConfig.Item(Index_DisableVon).Replace(SplitString(Text_ServerConfig.Item(Index_DisableVon).Replace(" ", ""), CChar("="), CChar(";")), "0")
                Else
                    Text_ServerConfig.Item(Index_DisableVon) = Text_ServerConfig.Item(Index_DisableVon).Replace(SplitString(Text_ServerConfig.Item(Index_DisableVon).Replace(" ", ""), CChar("="), CChar(";")), "1")
                End If
                ' True writes 1 and False writes 0, the same mapping KickDuplicate and Persistent
                ' use below.
                If Battleye Then
                    Text_ServerConfig.Item(Index_BattlEye) = Text_ServerConfig.Item(Index_BattlEye).Replace(SplitString(Text_ServerConfig.Item(Index_BattlEye).Replace(" ", ""), CChar("="), CChar(";")), "1")
                Else
                    Text_ServerConfig.Item(Index_BattlEye) = Text_ServerConfig.Item(Index_BattlEye).Replace(SplitString(Text_ServerConfig.Item(Index_BattlEye).Replace(" ", ""), CChar("="), CChar(";")), "0")
                End If
                If KickDuplicate Then
                    Text_ServerConfig.Item(Index_KickDuplicate) = Text_ServerConfig.Item(Index_KickDuplicate).Replace(SplitString(Text_ServerConfig.Item(Index_KickDuplicate).Replace(" ", ""), CChar("="), CChar(";")), "1")
                Else
                    Text_ServerConfig.Item(Index_KickDuplicate) = Text_ServerConfig.Item(Index_KickDuplicate).Replace(SplitString(Text_ServerConfig.Item(Index_KickDuplicate).Replace(" ", ""), CChar("="), CChar(";")), "0")
                End If
                If Persistent Then
                    Text_ServerConfig.Item(Index_Persistent) = Text_ServerConfig.Item(Index_Persistent).Replace(SplitString(Text_ServerConfig.Item(Index_Persistent).Replace(" ", ""), CChar("="), CChar(";")), "1")
                Else
                    Text_ServerConfig.Item(Index_Persistent) = Text_ServerConfig.Item(Index_Persistent).Replace(SplitString(Text_ServerConfig.Item(Index_Persistent).Replace(" ", ""), CChar("="), CChar(";")), "0")
                End If
                ' An empty ServerInstance writes the name without instance digits.
                Dim Instance As String = If(ServerInstance = String.Empty, "", "_" & ServerInstance)
                ' The quoted or bare form found by GetConfig_Config decides how the old name is
                ' located. The new name is Template with the instance inserted after the prefix,
                ' e.g. dayz.chernarus with ServerInstance 1 gives dayz_1.chernarus.
                If Text_ServerConfig.Item(Index_Template).Contains("""") Then
                    Text_ServerConfig.Item(Index_Template) = Text_ServerConfig.Item(Index_Template).Replace(SplitString(Text_ServerConfig.Item(Index_Template), CChar(""""), CChar("""")), Template.Replace("dayz", "dayz" & Instance).Replace("rmod", "rmod" & Instance))
                Else
                    Text_ServerConfig.Item(Index_Template) = Text_ServerConfig.Item(Index_Template).Replace(SplitString(Text_ServerConfig.Item(Index_Template).Replace(" ", ""), CChar("="), CChar(";")), Template.Replace("dayz", "dayz" & Instance).Replace("rmod", "rmod" & Instance))
                End If
                ' Message replaces only the text between the braces, so the key and the braces
                ' stay as they were.
                Text_ServerConfig.Item(Index_Message) = Text_ServerConfig.Item(Index_Message).Replace(SplitString(Text_ServerConfig.Item(Index_Message), CChar("{"), CChar("}")), Message)
                ' These keys also need a found index; numeric values are located between '=' and
                ' ';', quoted ones between the first pair of quotes.
                Text_ServerConfig.Item(Index_MessageInterval) = Text_ServerConfig.Item(Index_MessageInterval).Replace(SplitString(Text_ServerConfig.Item(Index_MessageInterval).Replace(" ", ""), CChar("="), CChar(";")), MessageInterval)
                Text_ServerConfig.Item(Index_ReportingIP) = Text_ServerConfig.Item(Index_ReportingIP).Replace(SplitString(Text_ServerConfig.Item(Index_ReportingIP), CChar(""""), CChar("""")), ReportingIP)
                Text_ServerConfig.Item(Index_Difficulty) = Text_ServerConfig.Item(Index_Difficulty).Replace(SplitString(Text_ServerConfig.Item(Index_Difficulty), CChar(""""), CChar("""")), Difficulty)
                Text_ServerConfig.Item(Index_MaxPlayers) = Text_ServerConfig.Item(Index_MaxPlayers).Replace(SplitString(Text_ServerConfig.Item(Index_MaxPlayers).Replace(" ", ""), CChar("="), CChar(";")), MaxPlayers)
                Text_ServerConfig.Item(Index_VerifySignatures) = Text_ServerConfig.Item(Index_VerifySignatures).Replace(SplitString(Text_ServerConfig.Item(Index_VerifySignatures).Replace(" ", ""), CChar("="), CChar(";")), VerifySignatures)
                Text_ServerConfig.Item(Index_RequiredBuild) = Text_ServerConfig.Item(Index_RequiredBuild).Replace(SplitString(Text_ServerConfig.Item(Index_RequiredBuild).Replace(" ", ""), CChar("="), CChar(";")), RequiredBuild)
                Text_ServerConfig.Item(Index_VonCodecQuality) = Text_ServerConfig.Item(Index_VonCodecQuality).Replace(SplitString(Text_ServerConfig.Item(Index_VonCodecQuality).Replace(" ", ""), CChar("="), CChar(";")), VonCodecQuality)
                ' Writes every cached line back, including lines no index points at, so the file
                ' keeps its other content and its line count.
                File.WriteAllLines(Paths.Path_ServerConfig, Text_ServerConfig.ToArray)
            Catch ex As Exception
                My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
                My.Application.Log.WriteException(ex)
                MessageBox.Show("An error showed up while writing to the server configuration file." & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x1122", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            My.Application.Log.WriteEntry("An error occured!", TraceEventType.Error)
            My.Application.Log.WriteEntry("File not found.", TraceEventType.Error)
            MessageBox.Show("Unable to locate the server configuration file!" & vbNewLine & vbNewLine & Paths.Path_ServerConfig, "Errorcode: 0x1022", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Writes the numeric values back into their stored Text_ServerCfg lines and saves the file;
    ''' nothing is written if the file is missing.
    ''' </summary>
    Sub SetConfig_Basic() 'Alle Config Änderungen in der Basic Config speichern
        If File.Exists(Paths.Path_ServerCfg) Then
            My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Config Set '" & Paths.Path_ServerCfg & "'", TraceEventType.Information)
            Try
                ' Decimal values go back with a dot, whatever the local decimal separator. An empty
                ' current value in a line makes Replace throw, and nothing is written.
                Text_ServerCfg.Item(Index_MaxCustomFileSize) = Text_ServerCfg.Item(Index_MaxCustomFileSize).Replace(SplitString(Text_ServerCfg.Item(Index_MaxCustomFileSize).Replace(" ", ""), CChar("="), CChar(";")), MaxCustomFileSize)
                Text_ServerCfg.Item(Index_MinBandwidth) = Text_ServerCfg.Item(Index_MinBandwidth).Replace(SplitString(Text_ServerCfg.Item(Index_MinBandwidth).Replace(" ", ""), CChar("="), CChar(";")), MinBandwidth)
                Text_ServerCfg.Item(Index_MaxBandwidth) = Text_ServerCfg.Item(Index_MaxBandwidth).Replace(SplitString(Text_ServerCfg.Item(Index_MaxBandwidth).Replace(" ", ""), CChar("="), CChar(";")), MaxBandwidth)
                Text_ServerCfg.Item(Index_MaxMessagesSent) = Text_ServerCfg.Item(Index_MaxMessagesSent).Replace(SplitString(Text_ServerCfg.Item(Index_MaxMessagesSent).Replace(" ", ""), CChar("="), CChar(";")), MaxMessagesSent)
                Text_ServerCfg.Item(Index_MaxSizeGuaranteed) = Text_ServerCfg.Item(Index_MaxSizeGuaranteed).Replace(SplitString(Text_ServerCfg.Item(Index_MaxSizeGuaranteed).Replace(" ", ""), CChar("="), CChar(";")), MaxSizeGuaranteed)
                Text_ServerCfg.Item(Index_MaxSizeNonguaranteed) = Text_ServerCfg.Item(Index_MaxSizeNonguaranteed).Replace(SplitString(Text_ServerCfg.Item(Index_MaxSizeNonguaranteed).Replace(" ", ""), CChar("="), CChar(";")), MaxSizeNonguaranteed)
                Text_ServerCfg.Item(Index_MinErrorToSend) = Text_ServerCfg.Item(Index_MinErrorToSend).Replace(SplitString(Text_ServerCfg.Item(Index_MinErrorToSend).Replace(" ", ""), CChar("="), CChar(";")), MinErrorToSend.Replace(",", "."))
                Text_ServerCfg.Item(Index_MinErrorToSendNear) = Text_ServerCfg.Item(Index_MinErrorToSendNear).Replace(SplitString(Text_ServerCfg.Item(Index_MinErrorToSendNear).Replace(" ", ""), CChar("="), CChar(";")), MinErrorToSendNear.Replace(",", "."))
                ' Saves all lines at once; an exception on any earlier line skips this write.
                File.WriteAllLines(Paths.Path_ServerCfg, Text_ServerCfg.ToArray)
            Catch ex As Exception
                My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
                My.Application.Log.WriteException(ex)
                MessageBox.Show("An error showed up while writing to a server configuration file." & vbNewLine & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x2022", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            My.Application.Log.WriteEntry("An error occured!", TraceEventType.Error)
            My.Application.Log.WriteEntry("File not found.", TraceEventType.Error)
            MessageBox.Show("Unable to locate a server configuartion file!" & vbNewLine & vbNewLine & Paths.Path_ServerCfg, "Errorcode: 0x2122", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Writes ViewDistance and TerrainGrid into their profile lines, keeping each line's spacing.
    ''' </summary>
    Sub SetConfig_Profile() 'Alle Änderungen in die <profile>.cfg übertragen
        If File.Exists(Paths.Path_ProfileConfig) Then
            My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Config Set '" & Paths.Path_ProfileConfig & "'", TraceEventType.Information)
            Try
                ' The old value is found between '=' and ';' of the space-free line and replaced
                ' wherever it appears in the original, e.g. 'viewDistance = 1600;' with
                ' ViewDistance 2000 becomes 'viewDistance = 2000;'.
                Text_DifficultyConfig.Item(Index_ViewDistance) = Text_DifficultyConfig.Item(Index_ViewDistance).Replace(SplitString(Text_DifficultyConfig.Item(Index_ViewDistance).Replace(" ", ""), CChar("="), CChar(";")), ViewDistance)
                Text_DifficultyConfig.Item(Index_TerrainGrid) = Text_DifficultyConfig.Item(Index_TerrainGrid).Replace(SplitString(Text_DifficultyConfig.Item(Index_TerrainGrid).Replace(" ", ""), CChar("="), CChar(";")), TerrainGrid)
                File.WriteAllLines(Paths.Path_ProfileConfig, Text_DifficultyConfig.ToArray)
            Catch ex As Exception
                My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
                My.Application.Log.WriteException(ex)
                MessageBox.Show("An error showed up while writing to the profile file." & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x3122", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            My.Application.Log.WriteEntry("An error occured!", TraceEventType.Error)
            My.Application.Log.WriteEntry("File not found.", TraceEventType.Error)
            MessageBox.Show("Unable to locate the profile file!" & vbNewLine & vbNewLine & Paths.Path_ProfileConfig, "Errorcode: 0x3022", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the MaxPing and RConPassword lines from their values and saves the file.
    ''' </summary>
    Sub SetConfig_BattlEye() 'Alle Änderungen in BEServer.cfg übertragen
        If File.Exists(Paths.Path_BattlEyeConfig) Then
            My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Config Set '" & Paths.Path_BattlEyeConfig & "'", TraceEventType.Information)
            Try
                ' The whole line is replaced by the key, one space and the value, the form
                ' GetConfig_BattlEye strips off again when reading.
                Text_BattlEyeConfig.Item(Index_MaxPing) = "MaxPing " & MaxPing
                Text_BattlEyeConfig.Item(Index_RconPassword) = "RConPassword " & RConPassword
                File.WriteAllLines(Paths.Path_BattlEyeConfig, Text_BattlEyeConfig.ToArray)
            Catch ex As Exception
                My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
                My.Application.Log.WriteException(ex)
                MessageBox.Show("An error showed up while writing to BattlEye's configuration file." & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x4122", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            My.Application.Log.WriteEntry("An error occured!", TraceEventType.Error)
            My.Application.Log.WriteEntry("File not found.", TraceEventType.Error)
            MessageBox.Show("Unable to locate the BattlEye configuration!" & vbNewLine & vbNewLine & Paths.Path_BattlEyeConfig, "Errorcode: 0x4022", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Rewrites the admin tool's entries from module fields, paths and settings. World picks the
    ''' map branch of the server string, and RMod adds the rMod entries to its -mod list. Because
    ''' names are case-insensitive, the parameter RMod hides the module field rMod inside this
    ''' method.
    ''' </summary>
    Sub SetConfig_Admin(ByVal World As String, ByVal RMod As Boolean) 'Alle Änderungen in die Admin Tool Config übertragen
        If File.Exists(Paths.Path_ToolConfig) Then
            My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Config Set '" & Paths.Path_ToolConfig & "'", TraceEventType.Information)
            Try
                ' The port line is rebuilt whole, as $serverport followed by the bare number.
                Text_AdminToolConfig.Item(Index_Tool_ServerPort) = "$serverport = " & ServerPort & ";"
                ' A non-empty quoted value is swapped together with its quotes; an empty one
                ' cannot be searched for, so the line is rebuilt from the key.
                If Not SplitString(Text_AdminToolConfig.Item(Index_Tool_RconPassword), CChar(""""), CChar("""")) = String.Empty Then
                    Text_AdminToolConfig.Item(Index_Tool_RconPassword) = Text_AdminToolConfig.Item(Index_Tool_RconPassword).Replace("""" & SplitString(Text_AdminToolConfig.Item(Index_Tool_RconPassword), CChar(""""), CChar("""")) & """", """" & RConPassword & """")
                Else
                    Text_AdminToolConfig.Item(Index_Tool_RconPassword) = "$rconpassword = """ & RConPassword & """;"
                End If
                If Not SplitString(Text_AdminToolConfig.Item(Index_Tool_DatabasePassword), CChar(""""), CChar("""")) = String.Empty Then
                    ' The database password comes from My.Settings.Database_Password_DayZ, not
                    ' from a module field.
                    Text_AdminToolConfig.Item(Index_Tool_DatabasePassword) = Text_AdminToolConfig.Item(Index_Tool_DatabasePassword).Replace("""" & SplitString(Text_AdminToolConfig.Item(Index_Tool_DatabasePassword), CChar(""""), CChar("""")) & """", """" & My.Settings.Database_Password_DayZ & """")
                Else
                    Text_AdminToolConfig.Item(Index_Tool_DatabasePassword) = "$password = """ & My.Settings.Database_Password_DayZ & """;"
                End If
                ' Each backslash becomes a closing quote, .DS. and an opening quote, so a path is
                ' written as quoted pieces joined by DS: C:\Games\Server gives $serverpath =
                ' "C:".DS."Games".DS."Server";.
                Text_AdminToolConfig.Item(Index_Tool_ServerPath) = "$serverpath = """ & Paths.Path_ArmA.Replace("\", """.DS.""") & """;"
                ' Paths below Path_ArmA are made relative by cutting that prefix and its
                ' backslash. A Path_ConfigFiles of Path_ArmA & "\cfg\a" gives $serverexepath =
                ' $serverpath.DS."cfg".DS."a".DS.$serverexe;.
                Text_AdminToolConfig.Item(Index_Tool_ServerExePath) = "$serverexepath = $serverpath.DS.""" & Paths.Path_ConfigFiles.Replace(Paths.Path_ArmA & "\", "").Replace("\", """.DS.""") & """.DS.$serverexe;"
                ' The config path is written relative to Path_ArmA, with no $serverpath prefix.
                Text_AdminToolConfig.Item(Index_Tool_ServerConfigPath) = "$serverconfig = """ & Paths.Path_ServerConfig.Replace(Paths.Path_ArmA & "\", "").Replace("\", """.DS.""") & """;"
                ' "\BEC.exe" is cut off, so the entry names the folder that holds that executable.
                Text_AdminToolConfig.Item(Index_Tool_BecPath) = "$becpath = $serverpath.DS.""" & Paths.Path_BattlEyeExtended.Replace(Paths.Path_ArmA & "\", "").Replace("\BEC.exe", "").Replace("\", """.DS.""") & """;"
                ' The database name follows Template, while the server string below follows the
                ' World argument; any template other than dayz.lingor gets the
                ' Database_Name_Chernarus setting.
                If Template = "dayz.lingor" Then
                    Text_AdminToolConfig.Item(Index_Tool_DatabaseName) = Text_AdminToolConfig.Item(Index_Tool_DatabaseName).Replace(SplitString(Text_AdminToolConfig.Item(Index_Tool_DatabaseName), CChar(""""), CChar("""")), My.Settings.Database_Name_Lingor)
                Else
                    Text_AdminToolConfig.Item(Index_Tool_DatabaseName) = Text_AdminToolConfig.Item(Index_Tool_DatabaseName).Replace(SplitString(Text_AdminToolConfig.Item(Index_Tool_DatabaseName), CChar(""""), CChar("""")), My.Settings.Database_Name_Chernarus)
                End If
                ' Only dayz.lingor and dayz.chernarus rebuild the server string; any other World
                ' leaves that line as it was read.
                Select Case World
                    Case "dayz.lingor"
                        If RMod Then
                            ' The string carries -port with ServerPort, which GetConfig_Admin
                            ' reads back from this line. The config, cfg and profiles paths are
                            ' made relative to Path_ArmA in the same DS form as above.
                            Text_AdminToolConfig(Index_Tool_ServerString) = "$serverstring = "" -beta=Expansion"".DS.""beta;Expansion"".DS.""beta"".DS.""Expansion -mod=@DayZ_Lingor;@DayZ_Lingor_Island;@rMod_Lingor;" & My.Settings.Path_Server & " -name=Server -config=" & Paths.Path_ServerConfig.Replace(Paths.Path_ArmA & "\", "").Replace("\", """.DS.""") & " -cfg=" & Paths.Path_ServerCfg.Replace(Paths.Path_ArmA & "\", "").Replace("\", """.DS.""") & " -profiles=" & Paths.Path_ConfigFiles.Replace(Paths.Path_ArmA & "\", "").Replace("\", """.DS.""") & " -port=" & ServerPort & " -cpuCount=" & CpuCount & " -maxMem=" & MaxMemory & """;"
                        Else
                            Text_AdminToolConfig(Index_Tool_ServerString) = "$serverstring = "" -beta=Expansion"".DS.""beta;Expansion"".DS.""beta"".DS.""Expansion -mod=@DayZ_Lingor;@DayZ_Lingor_Island;" & My.Settings.Path_Server & " -name=Server -config=" & Paths.Path_ServerConfig.Replace(Paths.Path_ArmA & "\", "").Replace("\", """.DS.""") & " -cfg=" & Paths.Path_ServerCfg.Replace(Paths.Path_ArmA & "\", "").Replace("\", """.DS.""") & " -profiles=" & Paths.Path_ConfigFiles.Replace(Paths.Path_ArmA & "\", "").Replace("\", """.DS.""") & " -port=" & ServerPort & " -cpuCount=" & CpuCount & " -maxMem=" & MaxMemory & """;"
                        End If
                    Case "dayz.chernarus"
                        If RMod Then
                            ' Same layout as the dayz.lingor branch, but with @DayZ as the mod
                            ' list, plus @rMod when RMod is set.
                            Text_AdminToolConfig(Index_Tool_ServerString) = "$serverstring = "" -beta=Expansion"".DS.""beta;Expansion"".DS.""beta"".DS.""Expansion -mod=@DayZ;@rMod;" & My.Settings.Path_Server & " -name=Server -config=" & Paths.Path_ServerConfig.Replace(Paths.Path_ArmA & "\", "").Replace("\", """.DS.""") & " -cfg=" & Paths.Path_ServerCfg.Replace(Paths.Path_ArmA & "\", "").Replace("\", """.DS.""") & " -profiles=" & Paths.Path_ConfigFiles.Replace(Paths.Path_ArmA & "\", "").Replace("\", """.DS.""") & " -port=" & ServerPort & " -cpuCount=" & CpuCount & " -maxMem=" & MaxMemory & """;"
                        Else
                            Text_AdminToolConfig(Index_Tool_ServerString) = "$serverstring = "" -beta=Expansion"".DS.""beta;Expansion"".DS.""beta"".DS.""Expansion -mod=@DayZ;" & My.Settings.Path_Server & " -name=Server -config=" & Paths.Path_ServerConfig.Replace(Paths.Path_ArmA & "\", "").Replace("\", """.DS.""") & " -cfg=" & Paths.Path_ServerCfg.Replace(Paths.Path_ArmA & "\", "").Replace("\", """.DS.""") & " -profiles=" & Paths.Path_ConfigFiles.Replace(Paths.Path_ArmA & "\", "").Replace("\", """.DS.""") & " -port=" & ServerPort & " -cpuCount=" & CpuCount & " -maxMem=" & MaxMemory & """;"
                        End If
                End Select
                ' Saves all lines; an exception earlier in the Try, such as from an index past the
                ' end of the list, skips this write.
                File.WriteAllLines(Paths.Path_ToolConfig, Text_AdminToolConfig.ToArray)
            Catch ex As Exception
                My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
                My.Application.Log.WriteException(ex)
                MessageBox.Show("An error showed up while writing to the admin tool's configuration file." & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x6122", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            My.Application.Log.WriteEntry("An error occured!", TraceEventType.Error)
            My.Application.Log.WriteEntry("File not found.", TraceEventType.Error)
            MessageBox.Show("Unable to find the admin tool configuration file!" & vbNewLine & vbNewLine & Paths.Path_ToolConfig, "Errorcode: 0x6022", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Swaps which copy of the server pbo is active by renaming. The active file sits at
    ''' Path_ServerPbo, and the other variants wait beside it as _chernarus, _chernarus_daytime,
    ''' _lingor and _lingor_daytime .bak files. With ChangeTemplate False it switches to the DayTime
    ''' variant of the current map; with True it switches to the non-daytime copy of the map named
    ''' in Template.
    ''' </summary>
    Sub SetConfig_Pbo(ByVal ChangeTemplate As Boolean) 'Die benötigten Pbos umbenennen und anpassen
        If File.Exists(Paths.Path_ServerPbo) Then
            My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Config Set '" & Paths.Path_ServerPbo & "'", TraceEventType.Information)
            Try
                If Not ChangeTemplate Then
                    ' The active file's content shows which variant it is, and a rename happens
                    ' only when it lacks the marker of the wanted variant.
                    Select Case DayTime
                        Case False
                            If Template = "dayz.lingor" And Not File.ReadAllText(Paths.Path_ServerPbo).Contains("_h = call compile (_time select 0);") Then
                                ' The active file is moved out first so that its name is free for
                                ' the copy moved in next; e.g. for dayz.lingor with DayTime False
                                ' and an active daytime copy, the pbo becomes _lingor_daytime.bak,
                                ' then _lingor.bak becomes the pbo.
                                Rename(Paths.Path_ServerPbo, Paths.Path_ServerPbo.Replace(".pbo", "_lingor_daytime.bak"))
                                Rename(Paths.Path_ServerPbo.Replace(".pbo", "_lingor.bak"), Paths.Path_ServerPbo)
                            ElseIf Not File.ReadAllText(Paths.Path_ServerPbo).Contains("_h = call compile (_time select 0);") Then
                                Rename(Paths.Path_ServerPbo, Paths.Path_ServerPbo.Replace(".pbo", "_chernarus_daytime.bak"))
                                Rename(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus.bak"), Paths.Path_ServerPbo)
                            End If
                        Case True
                            ' The mirror case: the normal copy is parked as _lingor.bak or
                            ' _chernarus.bak, and the matching _daytime.bak becomes active.
                            If Template = "dayz.lingor" And Not File.ReadAllText(Paths.Path_ServerPbo).Contains("_h = 12;") Then
                                Rename(Paths.Path_ServerPbo, Paths.Path_ServerPbo.Replace(".pbo", "_lingor.bak"))
                                Rename(Paths.Path_ServerPbo.Replace(".pbo", "_lingor_daytime.bak"), Paths.Path_ServerPbo)
                            ElseIf Not File.ReadAllText(Paths.Path_ServerPbo).Contains("_h = 12;") Then
                                Rename(Paths.Path_ServerPbo, Paths.Path_ServerPbo.Replace(".pbo", "_chernarus.bak"))
                                Rename(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus_daytime.bak"), Paths.Path_ServerPbo)
                            End If
                    End Select
                Else
                    ' Which three backups exist shows which variant is active, since the fourth is
                    ' the pbo itself. The matching branch parks the active file under its own
                    ' backup name and brings in the non-daytime copy of the target map; when no
                    ' branch matches, for example with a backup missing, nothing is renamed.
                    Select Case Template
                        Case "dayz.lingor"
                            ' Backups _chernarus, _lingor and _lingor_daytime mean the active file
                            ' is the _chernarus_daytime copy.
                            If File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_lingor.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_lingor_daytime.bak")) Then
                                Rename(Paths.Path_ServerPbo, Paths.Path_ServerPbo.Replace(".pbo", "_chernarus_daytime.bak"))
                                Rename(Paths.Path_ServerPbo.Replace(".pbo", "_lingor.bak"), Paths.Path_ServerPbo)
                            ElseIf File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus_daytime.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_lingor.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_lingor_daytime.bak")) Then
                                Rename(Paths.Path_ServerPbo, Paths.Path_ServerPbo.Replace(".pbo", "_chernarus.bak"))
                                Rename(Paths.Path_ServerPbo.Replace(".pbo", "_lingor.bak"), Paths.Path_ServerPbo)
                            ElseIf File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus_daytime.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_lingor_daytime.bak")) Then
                                Exit Sub
                            ElseIf File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus_daytime.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_lingor.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus.bak")) Then
                                Rename(Paths.Path_ServerPbo, Paths.Path_ServerPbo.Replace(".pbo", "_lingor_daytime.bak"))
                                Rename(Paths.Path_ServerPbo.Replace(".pbo", "_lingor.bak"), Paths.Path_ServerPbo)
                            End If
                        Case "dayz.chernarus"
                            ' Backups _lingor, _chernarus and _chernarus_daytime mean the active
                            ' file is the _lingor_daytime copy.
                            If File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_lingor.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus_daytime.bak")) Then
                                Rename(Paths.Path_ServerPbo, Paths.Path_ServerPbo.Replace(".pbo", "_lingor_daytime.bak"))
                                Rename(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus.bak"), Paths.Path_ServerPbo)
                            ElseIf File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_lingor_daytime.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus_daytime.bak")) Then
                                Rename(Paths.Path_ServerPbo, Paths.Path_ServerPbo.Replace(".pbo", "_lingor.bak"))
                                Rename(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus.bak"), Paths.Path_ServerPbo)
                            ElseIf File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_lingor_daytime.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_lingor.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus_daytime.bak")) Then
                                Exit Sub
                            ElseIf File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_lingor_daytime.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_lingor.bak")) And File.Exists(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus.bak")) Then
                                Rename(Paths.Path_ServerPbo, Paths.Path_ServerPbo.Replace(".pbo", "_chernarus_daytime.bak"))
                                Rename(Paths.Path_ServerPbo.Replace(".pbo", "_chernarus.bak"), Paths.Path_ServerPbo)
                            End If
                    End Select
                End If
            Catch ex As Exception
                ' If the second Rename fails after the first succeeded, no file is left at
                ' Path_ServerPbo; the error is only logged and shown.
                My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
                My.Application.Log.WriteException(ex)
                MessageBox.Show("An error occured while renaming and changing the server pbo files." & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x7122", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            My.Application.Log.WriteEntry("An error occured!", TraceEventType.Error)
            My.Application.Log.WriteEntry("File not found.", TraceEventType.Error)
            MessageBox.Show("Unable to find a necessary file to change server pbo files!" & vbNewLine & vbNewLine & Paths.Path_ServerPbo, "Errorcode: 0x7022", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Module
