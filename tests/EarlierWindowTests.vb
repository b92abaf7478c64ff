Imports DayZ_Server_Controlcenter

''' <summary>
''' The earlier version's window (Controlcenter_MainForm), created and shown on the sample server
''' tree as its Load runs Controlcenter_Start: its start paths, menu, configuration display, the
''' fields saved when left, its timers and log links. Closing it writes Settings.xml, which each
''' test's end removes again.
''' </summary>
<Collection("Program")>
Public Class EarlierWindowTests
    Implements IDisposable

    Private Shared ReadOnly Server As String = World.Tree & "/ArmA/@DayZ_Blizzard"
    ''' <summary>
    ''' Closing the window writes this file, and Dispose deletes it so the next test's window does
    ''' not start from it.
    ''' </summary>
    Private Shared ReadOnly Settings As String = World.Tree & "/Controlcenter/Settings.xml"
    ''' <summary>
    ''' Unlike the MainForm tests, this list includes vehicles.pl, which the window's vehicle list
    ''' rewrites.
    ''' </summary>
    Private Shared ReadOnly Files As String() = {"config/config.cfg", "config/basic.cfg", "config/Users/Server/Server.ArmA2OAProfile", "config/BattlEye/BEServer.cfg", "xampp/htdocs/dayz/config.php", "xampp/install/vehicles.pl"}
    ''' <summary>
    ''' New List copies the elements at construction. Dispose assigns these copies back, since
    ''' Configuration's lists are shared and tests change them through the vehicle list.
    ''' </summary>
    Private ReadOnly Limits As New List(Of String)(Configuration.List_VehicleLimits)
    Private ReadOnly Chances As New List(Of String)(Configuration.List_VehicleChances)
    Private ReadOnly MaxVehicles As String = Configuration.MaxVehicles

    Sub New()
        Reset()
        Tools.RegWrite(World.Key_Version, Program.MyProject.Application.Info.Version.ToString)
    End Sub

    ''' <summary>
    ''' Leaves the server files, the vehicle script, the settings and Configuration's vehicle values
    ''' as they were, and removes the Settings.xml and backups that the window wrote.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Reset()
        File.Delete(Settings)
        ' rm -rf does not fail when the backup folder was never created, which is the case in most
        ' tests.
        World.Run("rm", "-rf """ & World.Tree & "/Backup-earlier""")
        ' The copies go back after the reset, so Configuration holds the values from before the
        ' test.
        Configuration.List_VehicleLimits = Limits
        Configuration.List_VehicleChances = Chances
        Configuration.MaxVehicles = MaxVehicles
    End Sub

    ''' <summary>
    ''' Lays the server files out as the sample has them, without the pbo variants a day-time
    ''' switch leaves under other names.
    ''' </summary>
    Private Shared Sub Reset()
        ' Only addons is deleted here. A day-time switch renames files there, which a re-copy of
        ' the sample would not remove.
        Directory.Delete(Server & "/addons", True)
        World.ResetServerFiles()
        ' Copied with overwrite, because tests edit the script or let the vehicle list rewrite it.
        File.Copy(World.Repo & "/stubs/tree/ArmA/@DayZ_Blizzard/xampp/install/vehicles.pl", Server & "/xampp/install/vehicles.pl", True)
        World.Configure()
    End Sub

    Private Shared Function Snapshot() As Dictionary(Of String, String())
        Return World.Snapshot(Files.Select(Function(f) Server & "/" & f))
    End Function

    ''' <summary>
    ''' The lines that leaving the control changed.
    ''' </summary>
    Private Shared Function Leaving(ByVal control As Control) As String()
        ' The snapshot comes right before the leave, so the result holds only the lines that this
        ' control's leave wrote.
        Dim before = Snapshot()
        World.Leave(control)
        Return World.Changed(before)
    End Function

    ''' <summary>
    ''' The admin tool's server string line as the earlier window writes it (Chernarus mods unless
    ''' others are given).
    ''' </summary>
    Private Shared Function ServerString(ByVal cpus As String, ByVal memory As String, Optional ByVal mods As String = "@DayZ;") As String
        ' A tab precedes $serverstring, and there is no -port. The CPU count and memory vary, for
        ' example ServerString("4", "3000") after both fields are left.
        Return "config.php: " & vbTab & "$serverstring = "" -beta=Expansion"".DS.""beta;Expansion"".DS.""beta"".DS.""Expansion -mod=" & mods & "@DayZ_Blizzard -name=Server -config=@DayZ_Blizzard"".DS.""config"".DS.""config.cfg -cfg=@DayZ_Blizzard"".DS.""config"".DS.""basic.cfg -profiles=@DayZ_Blizzard"".DS.""config -cpuCount=" & cpus & " -maxMem=" & memory & """;"
    End Function

    ''' <summary>
    ''' True when the addon file holds the sample's variant of that name.
    ''' </summary>
    Private Shared Function Holds(ByVal name As String, ByVal sample As String) As Boolean
        Return File.Exists(Server & "/addons/" & name) AndAlso File.ReadAllText(Server & "/addons/" & name) = File.ReadAllText(World.Repo & "/stubs/tree/ArmA/@DayZ_Blizzard/addons/" & sample)
    End Function

    ''' <summary>
    ''' Raises an event of a control or timer (Click, LinkClicked, Tick) through its On... method,
    ''' as the user or the clock does.
    ''' </summary>
    Private Shared Sub Fire(ByVal target As Object, ByVal method As String, Optional ByVal e As EventArgs = Nothing)
        ' Instance Or NonPublic finds the protected On... methods. Nothing becomes
        ' EventArgs.Empty, which suits OnClick and OnTick.
        target.GetType.GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {If(e, EventArgs.Empty)})
    End Sub

    Private Shared Sub Click(ByVal link As LinkLabel)
        ' OnLinkClicked needs link arguments, built here from the label's first link.
        Fire(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    ''' <summary>
    ''' Whether MySQL of the tree answers.
    ''' </summary>
    Private Shared Function Ping() As Boolean
        ' mysqladmin ping exits with 0 only when the server answers. Its output is discarded, and
        ' only the exit code of the bash call is compared.
        Return World.Run("bash", "-c """ & Server & "/xampp/mysql/bin/mysqladmin.exe -u root ping >/dev/null 2>&1""") = 0
    End Function

    ''' <summary>
    ''' Whether Apache answers with the admin tool.
    ''' </summary>
    Private Shared Function Web() As Boolean
        Try
            Using client As New Net.WebClient
                ' The page must contain the admin tool's title, not merely answer. A refused
                ' connection raises a WebException and yields False.
                Return client.DownloadString(Paths.Adress_AdminTool).Contains("DayZ admin tool")
            End Using
        Catch ex As Net.WebException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows the window, whose Load starts MySQL and Apache through Tools' workers unless a process
    ''' of that name is found, and waits until both answer. Load counts a server that ended but is
    ''' not yet reaped (Mono lists it), and throws when a server runs while its worker's completion
    ''' is not yet pumped; so both are let settle first.
    ''' </summary>
    Private Shared Sub Open(ByVal form As Controlcenter_MainForm)
        ' Before Show, each worker must be idle and each server either absent from the process
        ' list or answering. This is the state Load is said to need.
        Assert.True(World.WaitFor(Function() Not Tools.MySQL_Start.IsBusy AndAlso Not Tools.Apache_Start.IsBusy AndAlso (Not World.Running("mysqld") OrElse Ping()) AndAlso (Not World.Running("httpd") OrElse Web()), 60))
        form.Show()
        ' After Show, Load has started whatever was missing, and both servers must answer within
        ' the limit of 60.
        Assert.True(World.WaitFor(Function() Ping() AndAlso Web(), 60))
    End Sub

    ''' <summary>
    ''' Stops the tree's servers, as the batch files would on Windows, and waits until Mono lists
    ''' them no more.
    ''' </summary>
    Private Shared Sub StopServers()
        ' pkill -f matches whole command lines, so it ends both httpd and mysqld started from the
        ' tree's xampp folder.
        World.Run("pkill", "-f """ & Server & "/xampp""")
        Assert.True(World.WaitFor(Function() Not World.Running("httpd") AndAlso Not World.Running("mysqld"), 60))
    End Sub

    <Fact>
    Public Sub Start_without_XAMPP_asks_for_the_setup_and_with_another_version_for_the_update()
        ' No server is installed under this path. Load shows the setup error and closes the window
        ' before the service timer is enabled.
        Paths.Path_ArmA = World.Tree & "/NotInstalled"
        Using boxes As New MessageBoxes, form As New Controlcenter_MainForm
            form.Show()
            Assert.Equal("Error!: Please install the server with the Set Up Wizard before using the Controlcenter!", boxes.WaitFor(1))
            Assert.True(World.WaitFor(Function() form.IsDisposed))
            Assert.False(form.ServiceStateTimer.Enabled)
        End Using
        ' The first window closed and wrote Settings.xml. Deleting it and configuring again gives
        ' the version checks a fresh start.
        File.Delete(Settings)
        World.Configure()
        Tools.RegWrite(World.Key_Version, "0.9.0.0")
        Try
            ' Cancel on the update warning closes the window. OK in the next block lets the start
            ' go on.
            Using boxes As New MessageBoxes With {.Answer = DialogResult.Cancel}, form As New Controlcenter_MainForm
                form.Show()
                Assert.Equal("Warning!: It is highly recommended to update the server with the Set Up Wizard before using this version of the Controlcenter!", boxes.WaitFor(1))
                Assert.True(World.WaitFor(Function() form.IsDisposed))
            End Using
            Using boxes As New MessageBoxes With {.Answer = DialogResult.OK}, form As New Controlcenter_MainForm
                Open(form)
                Assert.StartsWith("Warning!: It is highly recommended", boxes.WaitFor(1))
                Assert.True(form.ServiceStateTimer.Enabled)
                Assert.Equal(New Uri(Paths.Adress_AdminTool), form.Browser_AdminTool.Url)
                form.Close()
            End Using
        Finally
            ' The program's version goes back even when an assertion fails, so later tests get no
            ' update warning.
            Tools.RegWrite(World.Key_Version, Program.MyProject.Application.Info.Version.ToString)
        End Try
    End Sub

    <Fact>
    Public Sub Start_with_the_same_version_starts_the_servers_rewrites_config_php_and_opens_both_browsers()
        ' With the servers stopped, Load must start them itself.
        StopServers()
        Dim php As String = Server & "/xampp/htdocs/dayz/config.php", config As String = Server & "/config/config.cfg"
        ' A Lingor template in config.cfg makes Load write Lingor's mods into the server string.
        File.WriteAllText(config, File.ReadAllText(config).Replace("dayz_1.chernarus", "dayz.lingor"))
        Dim before = Snapshot()
        ' The stale values are written after the snapshot. Load must restore the sample's password
        ' and database name for Changed to leave those lines out.
        File.WriteAllText(php, File.ReadAllText(php).Replace("""123456""", """stale""").Replace("""dayz_chernarus""", """stale_db"""))
        Using boxes As New MessageBoxes, form As New Controlcenter_MainForm
            Open(form)
            Assert.True(form.ServiceStateTimer.Enabled)
            Assert.Equal(New Uri(Paths.Adress_AdminTool), form.Browser_AdminTool.Url)
            Assert.Equal(New Uri(Paths.Adress_Chive), form.Browser_Chive.Url)
            ' Load rewrites the server string and the three path lines with the tree's ArmA path.
            ' All four differ from the sample.
            Assert.Equal({ServerString("2", "2047", "@DayZ_Lingor;@DayZ_Lingor_Island;"),
                          "config.php: " & vbTab & "$gamepath = """ & World.Tree & "/ArmA"";",
                          "config.php: " & vbTab & "$exepath = $gamepath.DS.""@DayZ_Blizzard"".DS.""config"".DS.$gameexe;",
                          "config.php: " & vbTab & "$config = ""@DayZ_Blizzard"".DS.""config"".DS.""config.cfg"";"}, World.Changed(before))
            Assert.Empty(boxes.Shown)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Menu_labels_show_their_panel_and_tab_Info_opens_the_info_window_and_Exit_closes()
        Using boxes As New MessageBoxes, form As New Controlcenter_MainForm
            Open(form)
            Dim menus As Label() = {form.Button_Menu_Configuration, form.Button_Menu_Database, form.Button_Menu_Administration}
            Dim panels As Panel() = {form.Panel_Configuration, form.Panel_Database, form.Panel_Administration}
            ' The Database panel has no tabs and no sub-labels. Its loop below never runs, so the
            ' Nothing entry is never used.
            Dim tabs As TabControl() = {form.Tabs_Configuration, Nothing, form.Tabs_Administration}
            Dim labels As Label()() = {New Label() {form.Button_Menu_Basic, form.Button_Menu_Security, form.Button_Menu_Vehicles, form.Button_Menu_Tuning}, New Label() {},
                                       New Label() {form.Button_Menu_Server, form.Button_Menu_Local, form.Button_Menu_Logs, form.Button_Menu_Backup}}
            For i As Integer = 0 To 2
                Fire(menus(i), "OnClick")
                ' Clicking a menu label leaves only its own panel visible.
                Assert.Equal({panels(i)}, panels.Where(Function(p) p.Visible))
                ' Only the clicked menu's sub-labels are enabled, in the order listed.
                Assert.Equal(labels(i), labels.SelectMany(Function(l) l).Where(Function(l) l.Enabled))
                ' Going from the last tab down to the first means each click changes
                ' SelectedIndex. The final check of index 0 therefore proves the click, not the
                ' default.
                For tab As Integer = labels(i).Length - 1 To 0 Step -1
                    Fire(labels(i)(tab), "OnClick")
                    Assert.Equal(tab, tabs(i).SelectedIndex)
                Next
            Next
            Fire(form.Button_Menu_Info, "OnClick")
            ' Single throws unless exactly one info window is open, then closes it before Exit.
            Application.OpenForms.OfType(Of InfoForm).Single.Close()
            Fire(form.Button_Menu_Exit, "OnClick")
            Assert.True(World.WaitFor(Function() form.IsDisposed))
            Assert.Empty(boxes.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub Configuration_shows_the_values_of_every_server_file()
        Dim script As String = Server & "/xampp/install/vehicles.pl"
        ' Removing "A10", from the script leaves A10 in the list but unchecked. The list still
        ' holds 24 items.
        File.WriteAllText(script, File.ReadAllText(script).Replace("""A10"",", ""))
        ' The daytime variant as active pbo makes the day box read checked.
        File.Copy(Server & "/addons/dayz_server_chernarus_daytime.bak", Server & "/addons/dayz_server.pbo", True)
        Using boxes As New MessageBoxes, form As New Controlcenter_MainForm
            Open(form)
            Fire(form.Button_Menu_Configuration, "OnClick")
            'config.cfg, basic.cfg, profile, BEServer.cfg
            Assert.Equal("DayZ Blizzard Sample Server", form.Config_Name.Text)
            Assert.Equal(0.005D, form.Config_MinErrorToSend.Value)
            Assert.Equal(1400D, form.Config_MaxPacketSize.Value)
            Assert.Equal(1500D, form.Config_ViewDistance.Value)
            Assert.Equal(250D, form.Config_MaxPing.Value)
            'vehicles.pl, config.php, pbo
            Assert.Equal(Configuration.List_VehicleNames.Where(Function(n) n <> "A10"), form.Config_VehicleList.CheckedItems.Cast(Of String))
            Assert.Equal(24, form.Config_VehicleList.Items.Count)
            Assert.Equal(2D, form.Config_CPUCount.Value)
            Assert.Equal(2047D, form.Config_MaxMem.Value)
            Assert.True(form.Config_DayTimeMode.Checked)
            Assert.Empty(boxes.Shown)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Leaving_each_field_changes_its_line_and_max_vehicles_lands_in_Settings_xml_on_closing()
        ' Another key of the profile names the view distance too.
        File.AppendAllText(Server & "/config/Users/Server/Server.ArmA2OAProfile", "preferredObjectViewDistance=1000;" & vbLf)
        Using boxes As New MessageBoxes, form As New Controlcenter_MainForm
            Open(form)
            Fire(form.Button_Menu_Configuration, "OnClick")
            form.Config_Name.Text = "Test Server"
            Assert.Equal({"config.cfg: hostname = ""Test Server"";"}, Leaving(form.Config_Name))
            form.Config_MaxPacketSize.Value = 1300
            Assert.Equal({"basic.cfg: class sockets{maxPacketSize = 1300;};"}, Leaving(form.Config_MaxPacketSize))
            form.Config_MinErrorToSend.Value = 0.01D
            Assert.Equal({"basic.cfg: MinErrorToSend = 0.01;"}, Leaving(form.Config_MinErrorToSend))
            form.Config_MinErrorToSendNear.Value = 0.03D
            Assert.Equal({"basic.cfg: MinErrorToSendNear = 0.03;"}, Leaving(form.Config_MinErrorToSendNear))
            form.Config_TerrainGrid.Value = 12.5D
            Assert.Equal({"Server.ArmA2OAProfile: terrainGrid=12.5;"}, Leaving(form.Config_TerrainGrid))
            form.Config_ViewDistance.Value = 1200
            Assert.Equal({"Server.ArmA2OAProfile: viewDistance=1200;"}, Leaving(form.Config_ViewDistance))
            form.Config_MaxPing.Value = 300
            Assert.Equal({"BEServer.cfg: MaxPing 300"}, Leaving(form.Config_MaxPing))
            form.Config_CPUCount.Value = 4
            ' CPU count and memory share the server string. After the memory leave, the line still
            ' carries the 4 from the step before.
            Assert.Equal({ServerString("4", "2047")}, Leaving(form.Config_CPUCount))
            form.Config_MaxMem.Value = 3000
            Assert.Equal({ServerString("4", "3000")}, Leaving(form.Config_MaxMem))
            ' Unchecking the item at index 2 shortens all three arrays in vehicles.pl in step, to
            ' 23 entries each.
            form.Config_VehicleList.SetItemChecked(2, False)
            Assert.Equal({"vehicles.pl: my @vehicles = (""%boat%"",""%civil%"",""ATV%"",""car%"",""hilux%"",""Ikarus%"",""Landrover%"",""Lada%"",""M1030"",""Old_bike%"",""PBX"",""S1203%"",""Skoda%"",""SUV%"",""Tractor"",""TT650%"",""UAZ%"",""UH1H%"",""UralCivil"",""UralCivil2"",""V3S_Civ"",""Volha%"",""VWGolf"");",
                          "vehicles.pl: my @vehicleLimits = (6,3,3,5,3,3,3,2,1,10,1,4,3,1,3,1,4,4,3,2,2,3,2);",
                          "vehicles.pl: my @chances = (0.65,0.55,0.7,0.75,0.55,0.55,0.55,0.45,0.45,0.95,0.55,0.55,0.65,0.45,0.55,0.7,0.65,0.25,0.55,0.45,0.55,0.55,0.6);"}, Leaving(form.Config_VehicleList))
            ' Left again unchanged, the list writes the same lines.
            Assert.Empty(Leaving(form.Config_VehicleList))
            form.Config_MaxVehicles.Value = 321
            ' Max vehicles changes no server file. It appears only in Settings.xml, which Close
            ' writes.
            Assert.Empty(Leaving(form.Config_MaxVehicles))
            form.Close()
            Assert.Contains("<Config_MaxVehicles>321</Config_MaxVehicles>", File.ReadAllText(Settings))
            Assert.Empty(boxes.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub Day_time_box_swaps_the_pbo_variants_when_left()
        Using boxes As New MessageBoxes, form As New Controlcenter_MainForm
            Open(form)
            Fire(form.Button_Menu_Configuration, "OnClick")
            form.Config_DayTimeMode.Checked = True
            World.Leave(form.Config_DayTimeMode)
            ' The daytime variant becomes the active pbo, and the former active pbo takes the
            ' Chernarus name.
            Assert.True(Holds("dayz_server.pbo", "dayz_server_chernarus_daytime.bak"))
            Assert.True(Holds("dayz_server_chernarus.bak", "dayz_server.pbo"))
            Assert.False(File.Exists(Server & "/addons/dayz_server_chernarus_daytime.bak"))
            ' Left again unchanged, the box swaps nothing.
            World.Leave(form.Config_DayTimeMode)
            Assert.True(Holds("dayz_server.pbo", "dayz_server_chernarus_daytime.bak"))
            form.Config_DayTimeMode.Checked = False
            ' Unchecking swaps back: the sample's pbo is active again, and the daytime variant has
            ' its .bak name.
            World.Leave(form.Config_DayTimeMode)
            Assert.True(Holds("dayz_server.pbo", "dayz_server.pbo"))
            Assert.True(Holds("dayz_server_chernarus_daytime.bak", "dayz_server_chernarus_daytime.bak"))
            Assert.False(File.Exists(Server & "/addons/dayz_server_chernarus.bak"))
            Assert.Empty(boxes.Shown)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Monitor_appends_what_the_RPT_log_gains_and_reload_shows_the_server_log()
        Using boxes As New MessageBoxes, form As New Controlcenter_MainForm
            Open(form)
            Fire(form.Button_Menu_Administration, "OnClick")
            Fire(form.Button_Menu_Logs, "OnClick")
            Click(form.Button_StartMonitoring)
            Assert.True(form.MonitoringTimer.Enabled)
            ' The first tick takes in the log as it stands. The appended line carries a fresh
            ' Guid, so the second tick must add text no earlier run wrote.
            Fire(form.MonitoringTimer, "OnTick")
            File.AppendAllText(Paths.Path_Logfile_Rpt, "19:40:00 ""New line " & Guid.NewGuid.ToString & """" & vbLf)
            Fire(form.MonitoringTimer, "OnTick")
            Assert.Equal(File.ReadAllText(Paths.Path_Logfile_Rpt), form.LogText_RptLog.Text)
            Click(form.Button_StartMonitoring)
            Assert.False(form.MonitoringTimer.Enabled)
            ' The server log stays empty until Reload is clicked. Monitoring fills only the RPT
            ' box.
            Assert.Equal("", form.LogText_ServerLog.Text)
            Click(form.Button_ReloadServerLog)
            Assert.Equal(File.ReadAllText(Paths.Path_Logfile_Server), form.LogText_ServerLog.Text)
            Assert.Empty(boxes.Shown)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Backup_timer_writes_a_database_dump_without_a_box_and_a_click_with_one()
        ' The dump goes to a folder in the tree that Dispose removes.
        Program.Settings.Path_Backup = World.Tree & "/Backup-earlier"
        Using boxes As New MessageBoxes, form As New Controlcenter_MainForm
            Open(form)
            Fire(form.BackupTimer, "OnTick")
            Assert.True(World.WaitFor(Function() Not Tools.Backup_Database.IsBusy, 60))
            ' Single asserts that the timer's tick wrote exactly one dump for the Chernarus
            ' database.
            Dim dump As String = Directory.GetFiles(World.Tree & "/Backup-earlier", "*_dayz_chernarus_backup.sql").Single
            Assert.Contains("CREATE DATABASE /*!32312 IF NOT EXISTS*/ `dayz_chernarus`", File.ReadAllText(dump))
            Assert.Empty(boxes.Shown)
            ' A second click while the first backup by hand runs starts no other; the window is
            ' hidden while the worker's box shows, as Mono's drawing is not thread-safe.
            Fire(form.Button_Backup_Database, "OnClick")
            Fire(form.Button_Backup_Database, "OnClick")
            form.Hide()
            Assert.True(World.WaitFor(Function() Not Tools.Backup_Database.IsBusy, 60))
            ' The first box is the success message of the backup started by hand.
            Assert.Equal("Sucess!: Sucessfully dumped database to backup directory!", boxes.WaitFor(1))
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Service_buttons_follow_the_servers_while_the_Administration_panel_shows()
        Using boxes As New MessageBoxes, form As New Controlcenter_MainForm
            Open(form)
            Fire(form.Button_Menu_Administration, "OnClick")
            Dim buttons As Func(Of Boolean()) = Function() {form.Button_Apache_Start.Enabled, form.Button_Apache_Stop.Enabled, form.Button_MySQL_Start.Enabled, form.Button_MySQL_Stop.Enabled}
            ' While both servers run, each Start button is disabled and each Stop button enabled.
            Fire(form.ServiceStateTimer, "OnTick")
            Assert.Equal({False, True, False, True}, buttons())
            StopServers()
            Fire(form.ServiceStateTimer, "OnTick")
            ' After the servers stop, the next tick reverses all four buttons.
            Assert.Equal({True, False, True, False}, buttons())
            Assert.Empty(boxes.Shown)
            form.Close()
        End Using
    End Sub

End Class
