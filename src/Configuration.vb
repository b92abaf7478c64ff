' Loads several server configuration text files into in-memory line lists, cuts individual setting
' values out of them by searching each line for a key, and records the zero-based line where each
' key was found. The Set routines later rewrite only that recorded line in the cached list and
' then write the whole list back to disk. For that reason each Get routine must run before its
' matching Set routine, and the file should not change on disk in between. Values are cut with
' SplitString between quotes, braces, or '=' and ';', and every exception is caught and shown as a
' critical message box instead of being passed to the caller. A separate pair of routines inspects
' the server addon file and swaps variants of it by renaming.
Imports System.IO

Module Configuration

    ''' <summary>
    ''' Starts empty and is written out by SetConfiguration_VehicleScript as the quoted vehicle
    ''' list. It must be filled in the same order as List_VehicleLimits and List_VehicleChances
    ''' before that call, because the three lines are written independently by position.
    ''' </summary>
    Public List_Vehicles As New List(Of String)
    ''' <summary>
    ''' Holds 24 name patterns that run parallel to Vehicle_Limits and Vehicle_Chances: position i
    ''' of each array belongs together. For example, "A10" at position 2 pairs with limit "1" and
    ''' chance "0.1".
    ''' </summary>
    Public List_VehicleNames As New List(Of String)(New String() {"%boat%", "%civil%", "A10", "ATV%", "car%", "hilux%", "Ikarus%", "Landrover%", "Lada%", "M1030", "Old_bike%", "PBX", "S1203%", "Skoda%", "SUV%", "Tractor", "TT650%", "UAZ%", "UH1H%", "UralCivil", "UralCivil2", "V3S_Civ", "Volha%", "VWGolf"})
    ''' <summary>
    ''' All limits and chances, from which Config_VehicleList_Leave trims the two lists below.
    ''' </summary>
    Public ReadOnly Vehicle_Limits As String() = {"6", "3", "1", "3", "5", "3", "3", "3", "2", "1", "10", "1", "4", "3", "1", "3", "1", "4", "4", "3", "2", "2", "3", "2"}
    ''' <summary>
    ''' Chances are kept as text and are joined verbatim into the script line, so no numeric parsing
    ''' or culture formatting takes place.
    ''' </summary>
    Public ReadOnly Vehicle_Chances As String() = {"0.65", "0.55", "0.1", "0.7", "0.75", "0.55", "0.55", "0.55", "0.45", "0.45", "0.95", "0.55", "0.55", "0.65", "0.45", "0.55", "0.7", "0.65", "0.25", "0.55", "0.45", "0.55", "0.55", "0.6"}
    ''' <summary>
    ''' The List constructor copies the array elements, so removing items from these working lists
    ''' leaves the ReadOnly arrays as the full reference set.
    ''' </summary>
    Public List_VehicleLimits As New List(Of String)(Vehicle_Limits)
    Public List_VehicleChances As New List(Of String)(Vehicle_Chances)

    ''' <summary>
    ''' Each Text_ list holds every line of one file as last read by its Get routine. Until that
    ''' routine runs the list is Nothing, and the matching Set routine then throws, which its Catch
    ''' turns into a message box.
    ''' </summary>
    Public Text_ServerConfig As List(Of String)
    Public Text_ServerCfg As List(Of String)
    Public Text_BattlEyeConfig As List(Of String)
    Public Text_VehicleScript As List(Of String)
    Public Text_DifficultyConfig As List(Of String)
    Public Text_AdminToolConfig As List(Of String)

    ''' <summary>
    ''' Index_ fields are zero-based positions into the matching Text_ list. Fields without an
    ''' initializer start at 0 and keep their last value when a key is not found in the file.
    ''' </summary>
    Public Index_Hostname As Integer
    Public Index_Password As Integer
    Public Index_AdminPassword As Integer
    Public Index_MaxPlayers As Integer
    Public Index_BattlEye As Integer
    Public Index_ReportingIP As Integer
    Public Index_Message As Integer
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
    ''' <summary>
    ''' These preset positions stay in effect until a Get routine finds the key. If the key is
    ''' missing from the file, a Set call edits whatever line sits at the preset position. Equal
    ''' numbers here refer to different files, so they do not collide.
    ''' </summary>
    Public Index_MaxCustomFileSize As Integer = 1
    Public Index_MinBandwidth As Integer = 0
    Public Index_MaxBandwidth As Integer = 1
    Public Index_MaxMessagesSent As Integer = 2
    Public Index_MaxSizeGuaranteed As Integer = 3
    Public Index_MaxSizeNonguaranteed As Integer = 4
    Public Index_MinErrorToSend As Integer = 6
    Public Index_MinErrorToSendNear As Integer = 5
    Public Index_MaxPacketSize As Integer = 14
    Public Index_ViewDistance As Integer = 136
    Public Index_TerrainGrid As Integer = 137
    Public Index_MaxPing As Integer = 0
    Public Index_RconPassword As Integer = 1
    Public Index_VehicleList As Integer = 36
    Public Index_VehicleLimits As Integer = 37
    Public Index_VehicleChances As Integer = 38
    Public Index_ToolRconPassword As Integer = 6
    Public Index_ToolDatabaseName As Integer = 11
    Public Index_ToolDatabasePassword As Integer = 10
    Public Index_ToolGamePath As Integer = 15
    Public Index_ToolExePath As Integer = 17
    Public Index_ToolConfigPath As Integer = 20
    Public Index_ToolServerString As Integer = 19

    ''' <summary>
    ''' Every value is stored as the raw text cut from its file, with no numeric conversion, and the
    ''' Set routines write text back the same way.
    ''' </summary>
    Public Hostname As String
    Public Password As String
    Public AdminPassword As String
    Public MaxPlayers As String
    Public Battleye As String
    Public ReportingIP As String
    Public Message As String
    Public MessageInterval As String
    Public KickDuplicate As String
    Public VerifySignatures As String
    Public RegularCheck As String
    Public RequiredBuild As String
    Public VonCodecQuality As String
    Public DisableVon As String
    Public Persistent As String
    Public DoubleIdDetected As String
    Public onUserConnected As String
    Public onUserDisconnected As String
    Public onUnsignedData As String
    Public onHackedData As String
    Public onDifferentData As String
    Public Difficulty As String
    Public Template As String
    Public MaxCustomFileSize As String
    Public MinBandwidth As String
    Public MaxBandwidth As String
    Public MaxMessagesSent As String
    Public MaxSizeGuaranteed As String
    Public MaxSizeNonguaranteed As String
    Public MinErrorToSend As String
    Public MinErrorToSendNear As String
    Public MaxPacketSize As String
    Public ViewDistance As String
    Public TerrainGrid As String
    Public MaxPing As String
    Public RConPassword As String
    ''' <summary>
    ''' Receives the names parsed from the script file. It is separate from List_Vehicles, which is
    ''' the list that SetConfiguration_VehicleScript actually writes.
    ''' </summary>
    Public VehicleList As List(Of String)
    Public VehicleLimits As String
    Public VehicleChances As String
    Public ServerString As String
    ''' <summary>
    ''' These defaults are kept unless GetConfiguration_DayZAdmin parses a $serverstring line.
    ''' SetConfiguration_DayZAdmin writes them into the rebuilt server string.
    ''' </summary>
    Public CpuCount As String = "2"
    Public MaxMemory As String = "1578"

    ''' <summary>
    ''' Set by GetConfiguration_ServerPbo from the text it finds inside the addon file.
    ''' </summary>
    Public DayTimeMode As Boolean = False
    Public MaxVehicles As String

    ''' <summary>
    ''' Takes the text after the first chr1 and up to the next chr2. For example, hostname = "My
    ''' Server"; with quote and quote gives My Server, and maxPlayers=60; with '=' and ';' gives 60.
    ''' If chr1 is absent, indexing (1) throws IndexOutOfRangeException. If chr2 is absent, the rest
    ''' of the line is returned.
    ''' </summary>
    Private Function SplitString(str As String, chr1 As Char, chr2 As Char) As String
        Return Split(Split(str, chr1)(1), chr2)(0)
    End Function

    ''' <summary>
    ''' Reads Path_ServerConfig into Text_ServerConfig and tests every line against every key, so a
    ''' key appearing on several lines ends up with the value and position of the last one. Index is
    ''' advanced manually so that Text_ServerConfig(Index) is always the current Line.
    ''' </summary>
    Public Sub GetConfiguration_Config()
        Dim Index As Integer
        Try
            Text_ServerConfig = New List(Of String)(File.ReadAllLines(Path_ServerConfig))

            For Each Line As String In Text_ServerConfig

                ' Lowercasing makes the key's case in the file irrelevant. Xor accepts a line when
                ' exactly one of the "key=" and "key =" spellings occurs in it.
                If Line.ToLower.Contains("hostname=") Xor Line.ToLower.Contains("hostname =") Then
                    Hostname = SplitString(Text_ServerConfig(Index), """"c, """"c)
                    Index_Hostname = Index
                End If
                If Line.ToLower.Contains("password=") Xor Line.ToLower.Contains("password =") Then
                    Password = SplitString(Text_ServerConfig(Index), """"c, """"c)
                    Index_Password = Index
                End If
                If Line.ToLower.Contains("passwordadmin=") Xor Line.ToLower.Contains("passwordadmin =") Then
                    AdminPassword = SplitString(Text_ServerConfig(Index), """"c, """"c)
                    Index_AdminPassword = Index
                End If
                If Line.ToLower.Contains("maxplayers=") Xor Line.ToLower.Contains("maxplayers =") Then
                    ' Spaces are removed first, so maxPlayers = 60; becomes maxPlayers=60; and the
                    ' cut yields 60.
                    MaxPlayers = SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c)
                    Index_MaxPlayers = Index
                End If
                If Line.ToLower.Contains("battleye=") Xor Line.ToLower.Contains("battleye =") Then
                    Battleye = SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c)
                    Index_BattlEye = Index
                End If
                If Line.ToLower.Contains("reportingip=") Xor Line.ToLower.Contains("reportingip =") Then
                    ReportingIP = SplitString(Text_ServerConfig(Index), """"c, """"c)
                    Index_ReportingIP = Index
                End If
                ' This test is case-sensitive, unlike the lowercased keys. The value is the text
                ' between the first { and the following }, quotes included, so motd[] = {"Hi"};
                ' stores "Hi" with its quote characters.
                If Line.Contains("motd[]=") Xor Line.Contains("motd[] =") Then
                    Message = SplitString(Text_ServerConfig(Index), "{"c, "}"c)
                    Index_Message = Index
                End If
                If Line.ToLower.Contains("motdinterval=") Xor Line.ToLower.Contains("motdinterval =") Then
                    MessageInterval = SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c)
                    Index_MessageInterval = Index
                End If
                If Line.ToLower.Contains("kickduplicate=") Xor Line.ToLower.Contains("kickduplicate =") Then
                    KickDuplicate = SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c)
                    Index_KickDuplicate = Index
                End If
                If Line.ToLower.Contains("verifysignatures=") Xor Line.ToLower.Contains("verifysignatures =") Then
                    VerifySignatures = SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c)
                    Index_VerifySignatures = Index
                End If
                If Line.ToLower.Contains("regularcheck=") Xor Line.ToLower.Contains("regularcheck =") Then
                    RegularCheck = SplitString(Text_ServerConfig(Index), """"c, """"c)
                    Index_RegularCheck = Index
                End If
                If Line.ToLower.Contains("requiredbuild=") Xor Line.ToLower.Contains("requiredbuild =") Then
                    RequiredBuild = SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c)
                    Index_RequiredBuild = Index
                End If
                If Line.ToLower.Contains("voncodecquality=") Xor Line.ToLower.Contains("voncodecquality =") Then
                    VonCodecQuality = SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c)
                    Index_VonCodecQuality = Index
                End If
                If Line.ToLower.Contains("disablevon=") Xor Line.ToLower.Contains("disablevon =") Then
                    DisableVon = SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c)
                    Index_DisableVon = Index
                End If
                If Line.ToLower.Contains("persistent=") Xor Line.ToLower.Contains("persistent =") Then
                    Persistent = SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c)
                    Index_Persistent = Index
                End If
                If Line.ToLower.Contains("doubleiddetected=") Xor Line.ToLower.Contains("doubleiddetected =") Then
                    DoubleIdDetected = SplitString(Text_ServerConfig(Index), """"c, """"c)
                    Index_doubleIdDetected = Index
                End If
                ' The on* event keys are matched case-sensitively, so a differently cased key in
                ' the file is not recognised.
                If Line.Contains("onUserConnected=") Xor Line.Contains("onUserConnected =") Then
                    onUserConnected = SplitString(Text_ServerConfig(Index), """"c, """"c)
                    Index_OnUserConnected = Index
                End If
                If Line.Contains("onUserDisconnected=") Xor Line.Contains("onUserDisconnected =") Then
                    onUserDisconnected = SplitString(Text_ServerConfig(Index), """"c, """"c)
                    Index_OnUserDisconnected = Index
                End If
                If Line.Contains("onUnsignedData=") Xor Line.Contains("onUnsignedData =") Then
                    onUnsignedData = SplitString(Text_ServerConfig(Index), """"c, """"c)
                    Index_OnUnsignedData = Index
                End If
                If Line.Contains("onHackedData=") Xor Line.Contains("onHackedData =") Then
                    onHackedData = SplitString(Text_ServerConfig(Index), """"c, """"c)
                    Index_OnHackedData = Index
                End If
                If Line.Contains("onDifferentData=") Xor Line.Contains("onDifferentData =") Then
                    onDifferentData = SplitString(Text_ServerConfig(Index), """"c, """"c)
                    Index_OnDifferentData = Index
                End If
                If Line.ToLower.Contains("difficulty=") Xor Line.ToLower.Contains("difficulty =") Then
                    Difficulty = SplitString(Text_ServerConfig(Index), """"c, """"c)
                    Index_Difficulty = Index
                End If
                If Line.ToLower.Contains("template=") Xor Line.ToLower.Contains("template =") Then
                    ' The template may be written quoted or bare. Quoted form is cut between the
                    ' quotes; bare form is cut between '=' and ';' after removing spaces.
                    If Line.Contains("""") Then
                        Template = SplitString(Text_ServerConfig(Index), """"c, """"c)
                    Else
                        Template = SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c)
                    End If
                    Index_Template = Index
                End If

                ' Must run on every iteration, including lines that matched nothing, or every
                ' recorded position would drift away from its line.
                Index += 1

            Next
        Catch exc As Exception
            ' Values and positions assigned before the failing line remain set. The routine
            ' returns normally after the message.
            MsgBox("Error while reading a configuration file (config.cfg). Please make sure the path is set right, file exists and the format can be read by this application!" & vbNewLine & vbNewLine & "Exception: " + exc.Message, MsgBoxStyle.Critical, "Errorcode: 0x1021")
        End Try
    End Sub
    ''' <summary>
    ''' Reads Path_ServerCfg and records the value and line of each networking key. Matching is
    ''' case-sensitive except for the packet-size key, and any line containing the key text counts,
    ''' regardless of what follows it.
    ''' </summary>
    Public Sub GetConfiguration_Basic()
        Dim index As Integer = 0
        Try
            Text_ServerCfg = New List(Of String)(File.ReadAllLines(Path_ServerCfg))

            For Each Line As String In Text_ServerCfg

                If Line.Contains("MaxCustomFileSize") Then
                    MaxCustomFileSize = SplitString(Text_ServerCfg(index).Replace(" ", ""), "="c, ";"c)
                    Index_MaxCustomFileSize = index
                End If
                If Line.Contains("MinBandwidth") Then
                    MinBandwidth = SplitString(Text_ServerCfg(index).Replace(" ", ""), "="c, ";"c)
                    Index_MinBandwidth = index
                End If
                If Line.Contains("MaxBandwidth") Then
                    MaxBandwidth = SplitString(Text_ServerCfg(index).Replace(" ", ""), "="c, ";"c)
                    Index_MaxBandwidth = index
                End If
                If Line.Contains("MaxMsgSend") Then
                    MaxMessagesSent = SplitString(Text_ServerCfg(index).Replace(" ", ""), "="c, ";"c)
                    Index_MaxMessagesSent = index
                End If
                If Line.Contains("MaxSizeGuaranteed") Then
                    MaxSizeGuaranteed = SplitString(Text_ServerCfg(index).Replace(" ", ""), "="c, ";"c)
                    Index_MaxSizeGuaranteed = index
                End If
                If Line.Contains("MaxSizeNonguaranteed") Then
                    MaxSizeNonguaranteed = SplitString(Text_ServerCfg(index).Replace(" ", ""), "="c, ";"c)
                    Index_MaxSizeNonguaranteed = index
                End If
                ' The line for MinErrorToSendNear also contains "MinErrorToSend", so that line is
                ' excluded here and handled only by the next test.
                If Line.Contains("MinErrorToSend") And Not Line.Contains("MinErrorToSendNear") Then
                    MinErrorToSend = SplitString(Text_ServerCfg(index).Replace(" ", ""), "="c, ";"c)
                    Index_MinErrorToSend = index
                End If
                If Line.Contains("MinErrorToSendNear") Then
                    MinErrorToSendNear = SplitString(Text_ServerCfg(index).Replace(" ", ""), "="c, ";"c)
                    Index_MinErrorToSendNear = index
                End If
                ' Matched after lowercasing, so MaxPacketSize in any letter case is found.
                If Line.ToLower.Contains("maxpacketsize") Then
                    MaxPacketSize = SplitString(Text_ServerCfg(index).Replace(" ", ""), "="c, ";"c)
                    Index_MaxPacketSize = index

                End If

                index += 1

            Next
        Catch exc As Exception
            MsgBox("Error while reading a configuration file (basic.cfg). Please make sure the path is set right, file exists and the format can be read by this application!" & vbNewLine & vbNewLine & "Exception: " + exc.Message, MsgBoxStyle.Critical, "Errorcode: 0x2021")
        End Try
    End Sub
    ''' <summary>
    ''' Reads Path_DifficultyConfig and records the view distance and terrain grid values with their
    ''' lines. Both are cut between '=' and ';' after removing spaces.
    ''' </summary>
    Public Sub GetConfiguration_Difficulty()
        Dim index As Integer = 0
        Try
            Text_DifficultyConfig = New List(Of String)(File.ReadAllLines(Path_DifficultyConfig))

            For Each line As String In Text_DifficultyConfig

                ' "preferredObjectViewDistance" also contains "viewdistance", so that line is
                ' excluded.
                If line.ToLower.Contains("viewdistance") And Not line.ToLower.Contains("objectviewdistance") Then
                    ViewDistance = SplitString(Text_DifficultyConfig(index).Replace(" ", ""), "="c, ";"c)
                    Index_ViewDistance = index
                End If
                ' Matched after lowercasing. For example, terrainGrid = 25; gives 25.
                If line.ToLower.Contains("terraingrid") Then
                    TerrainGrid = SplitString(Text_DifficultyConfig(index).Replace(" ", ""), "="c, ";"c)
                    Index_TerrainGrid = index
                End If

                index += 1

            Next
        Catch exc As Exception
            MsgBox("Error while reading a configuration file (Server.ArmA2OAProfile). Please make sure the path is set right, file exists and the format can be read by this application!" & vbNewLine & vbNewLine & "Exception: " + exc.Message, MsgBoxStyle.Critical, "Errorcode: 0x3021")
        End Try
    End Sub
    ''' <summary>
    ''' Reads Path_BattlEyeConfig only when the file exists. Its lines take the form key, space,
    ''' value, with no '=' or ';'.
    ''' </summary>
    Public Sub GetConfiguration_BattlEye()
        Dim Index As Integer = 0
        If File.Exists(Path_BattlEyeConfig) Then
            Try
                Text_BattlEyeConfig = New List(Of String)(File.ReadAllLines(Path_BattlEyeConfig))
                For Each Line As String In Text_BattlEyeConfig
                    If Line.Contains("MaxPing") Then
                        ' Deletes the key name and every space from the line, so MaxPing 250 gives
                        ' 250. Any spaces inside a value are stripped as well.
                        MaxPing = Text_BattlEyeConfig(Index).Replace("MaxPing", "").Replace(" ", "")
                        Index_MaxPing = Index
                    End If
                    If Line.Contains("RConPassword") Then
                        RConPassword = Text_BattlEyeConfig(Index).Replace("RConPassword", "").Replace(" ", "")
                        Index_RconPassword = Index
                    End If
                    Index += 1
                Next
            Catch exc As Exception
                MsgBox("Error while reading a configuration file (BEServer.cfg). Please make sure the path is set right and the format can be read by this application!" & vbNewLine & vbNewLine & "Exception: " + exc.Message, MsgBoxStyle.Critical, "Errorcode: 0x4021")
            End Try
        Else
            ' When the file is absent, neither the fields nor Text_BattlEyeConfig are touched, so
            ' an earlier read or Nothing remains in place.
            MsgBox("The BEServer.cfg file seems to be still renamed because the server was not shutdown properly. Please rename the file right!", MsgBoxStyle.Critical, "Errorcode: 0x4121")
        End If
    End Sub
    ''' <summary>
    ''' Reads Path_VehicleScript and records where the three array assignment lines sit. Of these,
    ''' only the vehicle names are parsed into values.
    ''' </summary>
    Public Sub GetConfiguration_VehicleScript()
        Dim index As Integer = 0
        Try
            Text_VehicleScript = New List(Of String)(File.ReadAllLines(Path_VehicleScript))

            For Each line As String In Text_VehicleScript

                If line.Contains("my @vehicles") Then
                    ' Removes all quotes, takes the text between the first ( and ), and splits it
                    ' on commas. For example, my @vehicles = ("A10","PBX"); gives A10 and PBX.
                    VehicleList = New List(Of String)(SplitString(Text_VehicleScript(index).Replace("""", ""), "("c, ")"c).Split(","c))
                    Index_VehicleList = index
                End If

                ' Only the position of the limits and chances lines is stored. Their old contents
                ' are never parsed, because SetConfiguration_VehicleScript replaces both lines
                ' whole from the lists.
                If line.Contains("my @vehicleLimits") Then
                    Index_VehicleLimits = index
                End If

                If line.Contains("my @chances") Then
                    Index_VehicleChances = index
                End If

                index += 1

            Next
        Catch exc As Exception
            MsgBox("Error while reading a configuration file (vehicles.pl). Please make sure the path is set right, file exists and the format can be read by this application!" & vbNewLine & vbNewLine & "Exception: " + exc.Message, MsgBoxStyle.Critical, "Errorcode: 0x5021")
        End Try
    End Sub
    ''' <summary>
    ''' Reads Path_ToolConfig and records the line of each variable assignment, using case-sensitive
    ''' matching. Apart from the server string, no values are read here; the matching Set routine
    ''' builds them from other fields.
    ''' </summary>
    Public Sub GetConfiguration_DayZAdmin()
        Dim index As Integer = 0
        Try
            Text_AdminToolConfig = New List(Of String)(File.ReadAllLines(Path_ToolConfig))

            For Each line As String In Text_AdminToolConfig

                If line.Contains("$rconpassword =") Xor line.Contains("$rconpassword=") Then
                    Index_ToolRconPassword = index
                End If
                ' "$rconpassword =" does not contain "$password =" because the dollar sign must
                ' directly precede "password". The database password line therefore stays distinct
                ' from the rcon line.
                If line.Contains("$password =") Xor line.Contains("$password=") Then
                    Index_ToolDatabasePassword = index
                End If
                If line.Contains("$dbName =") Xor line.Contains("$dbName=") Then
                    Index_ToolDatabaseName = index
                End If
                If line.Contains("$gamepath =") Xor line.Contains("$gamepath=") Then
                    Index_ToolGamePath = index
                End If
                If line.Contains("$exepath =") Xor line.Contains("$exepath=") Then
                    Index_ToolExePath = index
                End If

                If line.Contains("$serverstring =") Xor line.Contains("$serverstring=") Then
                    ' The value runs from "-maxMem=" to the next quote or space, so -maxMem=1578";
                    ' gives "1578". If "-maxMem" is absent, IndexOf returns -1 and Substring
                    ' throws.
                    MaxMemory = Text_AdminToolConfig(index).Substring(Text_AdminToolConfig(index).IndexOf("-maxMem")).Replace("-maxMem=", "").Split(""""c, " "c)(0)
                    ' Takes exactly 11 characters starting at "-cpuCount", which is the
                    ' 10-character "-cpuCount=" plus one character. So -cpuCount=2 gives 2, and it
                    ' throws if fewer than 11 characters remain on the line.
                    CpuCount = Text_AdminToolConfig(index).Substring(Text_AdminToolConfig(index).IndexOf("-cpuCount"), 11).Replace("-cpuCount=", "")
                    Index_ToolServerString = index
                End If

                If line.Contains("$config =") Xor line.Contains("$config=") Then
                    Index_ToolConfigPath = index
                End If

                index += 1

            Next
        Catch exc As Exception
            MsgBox("Error while reading a configuration file (config.php). Please make sure the path is set right, file exists and the format can be read by this application!" & vbNewLine & vbNewLine & "Exception: " + exc.Message, MsgBoxStyle.Critical, "Errorcode: 0x6021")
            ' Unlike the other readers, a failure here also closes the main form.
            Controlcenter_MainForm.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the whole addon file as text, twice, and sets DayTimeMode from which marker it
    ''' contains. If neither marker is present the flag keeps its previous value. If both are
    ''' present, the later check wins and the flag is True.
    ''' </summary>
    Public Sub GetConfiguration_ServerPbo()
        Try
            If File.ReadAllText(Path_ServerPbo).Contains("_h = call compile (_time select 0);") Then
                DayTimeMode = False
            End If
            If File.ReadAllText(Path_ServerPbo).Contains("_h = 12;") Then
                DayTimeMode = True
            End If
        Catch ex As Exception
            MsgBox("Error while reading to a configuration file (dayz_server.pbo). Please make sure the path is set right!" & vbNewLine & vbNewLine & "Exception: " & ex.Message, MsgBoxStyle.Critical, "Errorcode: 0x7022")
        End Try
    End Sub
    ''' <summary>
    ''' Index is a line position and is compared against the Index_ fields in Case order, so if two
    ''' fields share a position, the earlier Case handles it. The whole cached list is written back
    ''' even when no Case matched, which rewrites the file unchanged.
    ''' </summary>
    Public Sub SetConfiguration_Config(Index As Integer, Value As String, Optional ByVal StandardValue As String = "")
        If File.Exists(Path_ServerConfig) Then
            Try
                Select Case Index
                    Case Index_Hostname, Index_Password, Index_AdminPassword, Index_doubleIdDetected, Index_OnUserConnected, Index_OnUserDisconnected, Index_OnUnsignedData, Index_OnHackedData, Index_OnDifferentData, Index_RegularCheck
                        ' When the quoted value is non-empty, the old value is replaced together
                        ' with its quotes, which narrows the match to that quoted text. When it is
                        ' empty, the whole line is rebuilt as StandardValue = "Value";, so
                        ' StandardValue must be the key name.
                        If Not SplitString(Text_ServerConfig(Index), """"c, """"c) = "" Then Text_ServerConfig(Index) = Text_ServerConfig(Index).Replace("""" + SplitString(Text_ServerConfig(Index), """"c, """"c) + """", """" + Value + """") Else Text_ServerConfig(Index) = StandardValue + " = " + """" + Value + """" + ";"
                    Case Index_Message
                        ' Replaces the text between the first braces with Value, so Value must
                        ' carry its own quotes if the file format needs them.
                        Text_ServerConfig(Index) = Text_ServerConfig(Index).Replace(SplitString(Text_ServerConfig(Index), "{"c, "}"c), Value)
                    Case Index_DisableVon
                        ' This key is inverted: "Checked" writes 0 and any other Value writes 1.
                        If Value = "Checked" Then Text_ServerConfig(Index) = Text_ServerConfig(Index).Replace(SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c), "0") Else Text_ServerConfig(Index) = Text_ServerConfig(Index).Replace(SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c), "1")
                    Case Index_BattlEye, Index_KickDuplicate, Index_Persistent
                        ' "Checked" writes 1 and anything else writes 0. Replace swaps every
                        ' occurrence of the old value text in the line, not only the one after
                        ' '='.
                        If Value = "Checked" Then Text_ServerConfig(Index) = Text_ServerConfig(Index).Replace(SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c), "1") Else Text_ServerConfig(Index) = Text_ServerConfig(Index).Replace(SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c), "0")
                    Case Index_ReportingIP, Index_Difficulty
                        Text_ServerConfig(Index) = Text_ServerConfig(Index).Replace(SplitString(Text_ServerConfig(Index), """"c, """"c), Value)
                    Case Index_MaxPlayers, Index_MessageInterval, Index_VerifySignatures, Index_RequiredBuild, Index_VonCodecQuality
                        ' The old value is cut from the space-free copy but replaced in the
                        ' original line. For example, maxPlayers = 60; with Value 50 becomes
                        ' maxPlayers = 50;.
                        Text_ServerConfig(Index) = Text_ServerConfig(Index).Replace(SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c), Value)
                    Case Index_Template
                        ' Uses the same quoted or bare test as the reader, so the cut matches the
                        ' form the line already has.
                        If Text_ServerConfig(Index).Contains("""") Then Text_ServerConfig(Index) = Text_ServerConfig(Index).Replace(SplitString(Text_ServerConfig(Index), """"c, """"c), Value) Else Text_ServerConfig(Index) = Text_ServerConfig(Index).Replace(SplitString(Text_ServerConfig(Index).Replace(" ", ""), "="c, ";"c), Value)
                End Select
                File.WriteAllLines(Path_ServerConfig, Text_ServerConfig.ToArray())
            Catch exc As Exception
                MsgBox("Error while writing to a configuration file (config.cfg)." & vbNewLine & vbNewLine & "Exception: " + exc.Message, MsgBoxStyle.Critical, "Errorcode: 0x1122")
            End Try
        Else
            MsgBox("Could not find a configuration file for writing. Please make sure the path is set right!" + vbNewLine + vbNewLine + Path_ServerConfig, MsgBoxStyle.Critical, "Errorcode: 0x1022")
        End If
    End Sub
    ''' <summary>
    ''' Applies one '='/';' cut to whichever line Index names. Index should therefore come from an
    ''' Index_ field filled by GetConfiguration_Basic or from its preset.
    ''' </summary>
    Public Sub SetConfiguration_Basic(Index As Integer, Value As String)
        If File.Exists(Path_ServerCfg) Then
            Try
                Text_ServerCfg(Index) = Text_ServerCfg(Index).Replace(SplitString(Text_ServerCfg(Index).Replace(" ", ""), "="c, ";"c), Value)
                File.WriteAllLines(Path_ServerCfg, Text_ServerCfg.ToArray())
            Catch exc As Exception
                MsgBox("Error while writing to a configuration file (basic.cfg)." & vbNewLine & vbNewLine & vbNewLine & "Exception: " + exc.Message, MsgBoxStyle.Critical, "Errorcode: 0x2022")
            End Try
        Else
            MsgBox("Could not find a configuration file for writing. Please make sure the path is set right!" + vbNewLine + vbNewLine + Path_ServerCfg, MsgBoxStyle.Critical, "Errorcode: 0x2122")
        End If
    End Sub
    ''' <summary>
    ''' Uses the same cut-and-replace as the basic file, applied to the cached difficulty lines.
    ''' </summary>
    Public Sub SetConfiguration_Difficulty(Index As Integer, Value As String)
        If File.Exists(Path_DifficultyConfig) Then
            Try
                Text_DifficultyConfig(Index) = Text_DifficultyConfig(Index).Replace(SplitString(Text_DifficultyConfig(Index).Replace(" ", ""), "="c, ";"c), Value)
                File.WriteAllLines(Path_DifficultyConfig, Text_DifficultyConfig.ToArray())
            Catch exc As Exception
                MsgBox("Error while writing to a configuration file (Serevr.ArmA2OAProfile)." & vbNewLine & vbNewLine & "Exception: " + exc.Message, MsgBoxStyle.Critical, "Errorcode: 0x3122")
            End Try
        Else
            MsgBox("Could not find a configuration file for writing. Please make sure the path is set right!" + vbNewLine + vbNewLine + Path_DifficultyConfig, MsgBoxStyle.Critical, "Errorcode: 0x3022")
        End If
    End Sub
    ''' <summary>
    ''' The matching line is rebuilt whole as key, space, value, so any other text on that line is
    ''' dropped.
    ''' </summary>
    Public Sub SetConfiguration_BattlEye(Index As Integer, Value As String)
        If File.Exists(Path_BattlEyeConfig) Then
            Try
                Select Case Index
                    Case Index_MaxPing
                        Text_BattlEyeConfig(Index) = "MaxPing" + " " + Value
                    Case Index_RconPassword
                        Text_BattlEyeConfig(Index) = "RConPassword" + " " + Value
                End Select
                File.WriteAllLines(Path_BattlEyeConfig, Text_BattlEyeConfig.ToArray())
            Catch exc As Exception
                MsgBox("Error while writing to a configuration file (BEServer.cfg)." & vbNewLine & vbNewLine & "Exception: " + exc.Message, MsgBoxStyle.Critical, "Errorcode: 0x4122")
            End Try
        Else
            MsgBox("Could not find a configuration file for writing. Please make sure the path is set right!" + vbNewLine + vbNewLine + Path_BattlEyeConfig, MsgBoxStyle.Critical, "Errorcode: 0x4022")
        End If
    End Sub
    ''' <summary>
    ''' Overwrites the three recorded lines whole from List_Vehicles, List_VehicleLimits and
    ''' List_VehicleChances. The file is then written from the cache, so the script must have been
    ''' read first.
    ''' </summary>
    Public Sub SetConfiguration_VehicleScript()
        If File.Exists(Path_VehicleScript) Then
            Try
                ' Joining with "," between quotes wraps each name, so A10 and PBX become my
                ' @vehicles = ("A10","PBX");. Limits and chances are joined unquoted.
                Text_VehicleScript(Index_VehicleList) = "my @vehicles = (" + """" + String.Join(""",""", List_Vehicles.ToArray) + """" + ");"
                Text_VehicleScript(Index_VehicleLimits) = "my @vehicleLimits = (" + String.Join(",", List_VehicleLimits.ToArray) + ");"
                Text_VehicleScript(Index_VehicleChances) = "my @chances = (" + String.Join(",", List_VehicleChances.ToArray) + ");"
                File.WriteAllLines(Path_VehicleScript, Text_VehicleScript.ToArray())
            Catch exc As Exception
                MsgBox("Error while writing to a configuration file (vehicles.pl)." & vbNewLine & vbNewLine & "Exception: " + exc.Message, MsgBoxStyle.Critical, "Errorcode: 0x5122")
            End Try
        Else
            MsgBox("Could not find a configuration file for writing. Please make sure the path is set right!" + vbNewLine + vbNewLine + Path_VehicleScript, MsgBoxStyle.Critical, "Errorcode: 0x5022")
        End If
    End Sub
    ''' <summary>
    ''' Each value written comes from module or global fields (RConPassword, Password_DayZ,
    ''' Database_Name, and the Path_ fields), not from a parameter. ModList is only used for the
    ''' server string.
    ''' </summary>
    Public Sub SetConfiguration_DayZAdmin(Index As Integer, Optional ByVal ModList As String = "")
        If File.Exists(Path_ToolConfig) Then
            Try
                Select Case Index
                    Case Index_ToolRconPassword
                        ' Replaces the text between the first pair of quotes on the line, so the
                        ' line must already hold a quoted value.
                        Text_AdminToolConfig(Index) = Text_AdminToolConfig(Index).Replace(SplitString(Text_AdminToolConfig(Index), """"c, """"c), RConPassword)
                    Case Index_ToolDatabasePassword
                        Text_AdminToolConfig(Index) = Text_AdminToolConfig(Index).Replace(SplitString(Text_AdminToolConfig(Index), """"c, """"c), Password_DayZ)
                    Case Index_ToolDatabaseName
                        Text_AdminToolConfig(Index) = Text_AdminToolConfig(Index).Replace(SplitString(Text_AdminToolConfig(Index), """"c, """"c), Database_Name)
                    Case Index_ToolGamePath
                        ' Each backslash becomes ".DS.", so C:\Games\Server is written as
                        ' $gamepath = "C:".DS."Games".DS."Server";.
                        Text_AdminToolConfig(Index) = vbTab + "$gamepath = " + """" + Path_ArmA.Replace("\", """.DS.""") + """" + ";"
                    Case Index_ToolExePath
                        ' Removing Path_ArmA plus a backslash makes the path relative. With
                        ' Path_ArmA C:\G and Path_ConfigFiles C:\G\cfg, the value becomes "cfg"
                        ' joined between $gamepath and $gameexe.
                        Text_AdminToolConfig(Index) = vbTab + "$exepath = $gamepath.DS." + """" + Path_ConfigFiles.Replace(Path_ArmA + "\", "").Replace("\", """.DS.""") + """" + ".DS.$gameexe" + ";"
                    Case Index_ToolConfigPath
                        Text_AdminToolConfig(Index) = vbTab + "$config = " + """" + Path_ServerConfig.Replace(Path_ArmA + "\", "").Replace("\", """.DS.""") + """" + ";"
                    Case Index_ToolServerString
                        ' Builds the launch string from relative paths, ModList, CpuCount and
                        ' MaxMemory. The line ends in -maxMem=<MaxMemory>"; and has -cpuCount=
                        ' followed by a space, which is exactly the shape
                        ' GetConfiguration_DayZAdmin later parses back.
                        Text_AdminToolConfig(Index) = vbTab + "$serverstring = " + """" + " -beta=Expansion" + """" + ".DS." + """" + "beta;Expansion" + """" + ".DS." + """" + "beta" + """" + ".DS." + """" + "Expansion" + " -mod=" + ModList + ";" + Directory_Server + " -name=Server" + " " + "-config=" + Path_ServerConfig.Replace(Path_ArmA + "\", "").Replace("\", """.DS.""") _
                                                    + " " + "-cfg=" + Path_ServerCfg.Replace(Path_ArmA + "\", "").Replace("\", """.DS.""") + " " + "-profiles=" + Path_ConfigFiles.Replace(Path_ArmA + "\", "").Replace("\", """.DS.""") + " " + "-cpuCount=" + CpuCount _
                                                    + " " + "-maxMem=" + MaxMemory + """" + ";"
                End Select
                File.WriteAllLines(Path_ToolConfig, Text_AdminToolConfig.ToArray())
            Catch exc As Exception
                MsgBox("Error while writing to a configuration file (config.php)." & vbNewLine & vbNewLine & "Exception: " + exc.Message, MsgBoxStyle.Critical, "Errorcode: 0x6122")
            End Try
        Else
            MsgBox("Could not find a configuration file for writing. Please make sure the path is set right!" + vbNewLine + vbNewLine + Path_ToolConfig, MsgBoxStyle.Critical, "Errorcode: 0x6022")
        End If
    End Sub
    ''' <summary>
    ''' Swaps addon files by renaming, with no rebuilding. Only PboOption values 1, 2 and 3 act. If
    ''' the second Rename in a pair throws, the first has already moved the active file away, and
    ''' the message box is the only report.
    ''' </summary>
    Public Sub SetConfiguration_ServerPbo(PboOption As Integer, Template As String)
        If File.Exists(Path_ServerPbo) Then
            Try
                Select Case PboOption
                    ' Saves the active file as the "_daytime.bak" variant and activates the plain
                    ' ".bak" variant. Any Template other than "dayz.lingor" selects the chernarus
                    ' file names.
                    Case 1
                        If Template = "dayz.lingor" Then
                            Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_lingor_daytime.bak")
                            Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_lingor.bak", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo")
                        Else
                            Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_chernarus_daytime.bak")
                            Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_chernarus.bak", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo")
                        End If
                    ' This is the reverse of option 1: the active file becomes the plain ".bak",
                    ' and the "_daytime.bak" variant is activated.
                    Case 2
                        If Template = "dayz.lingor" Then
                            Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_lingor.bak")
                            Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_lingor_daytime.bak", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo")
                        Else
                            Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_chernarus.bak")
                            Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_chernarus_daytime.bak", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo")
                        End If
                    ' Switches to the other template. Whether the other template's plain ".bak"
                    ' already exists decides if the active file is saved under that template's
                    ' "_daytime.bak" or plain ".bak" name. Templates other than the two listed do
                    ' nothing.
                    Case 3
                        Select Case Template
                            Case "dayz.lingor"
                                If File.Exists(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_chernarus.bak") Then
                                    Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_chernarus_daytime.bak")
                                    Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_lingor.bak", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo")
                                Else
                                    Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_chernarus.bak")
                                    Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_lingor.bak", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo")
                                End If
                            Case "dayz.chernarus"
                                If File.Exists(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_lingor.bak") Then
                                    Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_lingor_daytime.bak")
                                    Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_chernarus.bak", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo")
                                Else
                                    Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_lingor.bak")
                                    Rename(Path_ArmA + "\" + Directory_Server + "\addons\dayz_server_chernarus.bak", Path_ArmA + "\" + Directory_Server + "\addons\dayz_server.pbo")
                                End If
                        End Select
                End Select
            Catch exc As Exception
                MsgBox("Error while changing configuration files (dayz_server.pbo)." & vbNewLine & vbNewLine & "Exception: " + exc.Message, MsgBoxStyle.Critical, "Errorcode: 0x7122")
            End Try
        Else
            MsgBox("Could not find a necessary file. Please make sure the path is set right!" + vbNewLine + vbNewLine + Path_ServerPbo, MsgBoxStyle.Critical, "Errorcode: 0x7022")
        End If
    End Sub
End Module
