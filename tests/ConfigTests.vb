Imports DayZ_Server_Controlcenter

''' <summary>
''' MainForm's Configuration panel on the sample server tree: what it shows from the server files
''' and what each of its three save buttons writes back into them.
''' </summary>
<Collection("Program")>
Public Class ConfigTests
    Implements IDisposable

    Private Const Key_Decimal As String = "HKEY_CURRENT_USER\Control Panel\International\sDecimal"
    ''' <summary>
    ''' Root of the sample server in the tree. ResetServerFiles deletes its addons and config
    ''' folders, and World.ResetServerFiles then lays them out again.
    ''' </summary>
    Private Shared ReadOnly Server As String = World.Tree & "/ArmA/@DayZ_Blizzard"
    ''' <summary>
    ''' These paths are relative to Server and are what Snapshot reads. World.Changed reports each
    ''' changed line after the bare file name, as in "basic.cfg: MinErrorToSend = 0.01;".
    ''' </summary>
    Private Shared ReadOnly Files As String() = {"config/config.cfg", "config/basic.cfg", "config/Users/Server/Server.ArmA2OAProfile", "config/BattlEye/BEServer.cfg", "xampp/htdocs/dayz/config.php"}
    ''' <summary>
    ''' xUnit builds one instance per test, so this holds the value from before each test. Dispose
    ''' writes it back, because tests set 250 or save 300 into the shared settings.
    ''' </summary>
    Private ReadOnly Vehicles As String = Program.Settings.Config_MaxVehicles

    Sub New()
        ' Resetting first means a test starts from the sample layout even if an earlier run left
        ' renamed pbo or BattlEye files behind.
        ResetServerFiles()
        ' This must be set before any MainForm is created, so that the panel reads and writes the
        ' tree's sample server.
        Paths.Path_ArmA = World.Tree & "/ArmA"
    End Sub

    ''' <summary>
    ''' Leaves the sample files, Config's fields read from them and the settings as they were.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The files are reset before the Config reads. Reading first would load the values a save
        ' had just written, and later tests would see them in Config's fields.
        ResetServerFiles()
        Config.GetConfig_Config()
        Config.GetConfig_Basic()
        Config.GetConfig_Profile()
        Config.GetConfig_BattlEye()
        Config.GetConfig_Admin()
        Config.GetConfig_Pbo()
        Program.Settings.Config_MaxVehicles = Vehicles
    End Sub

    ''' <summary>
    ''' Lays the server files out as the sample has them, without the pbo variants or the
    ''' BEServer.cfg that a test left under other names.
    ''' </summary>
    Private Shared Sub ResetServerFiles()
        ' Recursive deletion also removes the pbo variants and the renamed BEServer.cfg that tests
        ' leave, which a plain re-copy of the sample files would keep.
        Directory.Delete(Server & "/addons", True)
        Directory.Delete(Server & "/config", True)
        World.ResetServerFiles()
    End Sub

    Private Shared Function Snapshot() As Dictionary(Of String, String())
        ' Maps each full path to its lines, which World.Changed later compares against the files'
        ' new contents.
        Return World.Snapshot(Files.Select(Function(f) Server & "/" & f))
    End Function

    ''' <summary>
    ''' The admin tool's server string line as a save writes it, with Config's memory limit.
    ''' </summary>
    Private Shared Function ServerString(ByVal mods As String, ByVal port As String) As String
        ' Only the mod list and the port vary. Tests pass "@DayZ;" with 2302 or 2310,
        ' "@DayZ_Lingor;@DayZ_Lingor_Island;" after a map change and "@DayZ;@rMod;" with rMod. The
        ' cpuCount and maxMem stay as written here.
        Return "config.php: $serverstring = "" -beta=Expansion"".DS.""beta;Expansion"".DS.""beta"".DS.""Expansion -mod=" & mods & "@DayZ_Blizzard -name=Server -config=@DayZ_Blizzard"".DS.""config"".DS.""config.cfg -cfg=@DayZ_Blizzard"".DS.""config"".DS.""basic.cfg -profiles=@DayZ_Blizzard"".DS.""config -port=" & port & " -cpuCount=2 -maxMem=1578"";"
    End Function

    ''' <summary>
    ''' True when the addon file holds the sample's variant of that name.
    ''' </summary>
    Private Shared Function Holds(ByVal name As String, ByVal sample As String) As Boolean
        ' AndAlso skips the read when the addon is missing, so a renamed-away file gives False.
        ' For example, Holds("dayz_server_chernarus.bak", "dayz_server.pbo") is True once the
        ' formerly active pbo carries its map's name.
        Return File.Exists(Server & "/addons/" & name) AndAlso File.ReadAllText(Server & "/addons/" & name) = File.ReadAllText(World.Repo & "/stubs/tree/ArmA/@DayZ_Blizzard/addons/" & sample)
    End Function

    <Fact>
    Public Sub Panel_shows_the_values_of_every_server_file()
        ' Making the daytime variant the active pbo is what the day box is read from, so it should
        ' show checked.
        File.Copy(Server & "/addons/dayz_server_chernarus_daytime.bak", Server & "/addons/dayz_server.pbo", True)
        ' Max vehicles comes from the program's settings rather than a server file, so 250 here
        ' must appear in the box.
        Program.Settings.Config_MaxVehicles = "250"
        Using boxes As New MessageBoxes, form As New MainForm
            ' Tab 3 is the Configuration panel. Selecting it makes the panel read every file, as
            ' the rMod test's switch away and back shows.
            form.tb_main.Value = 3
            'config.cfg
            Assert.Equal("DayZ Blizzard Sample Server", form.txt_conf_hostname.Text)
            Assert.Equal(40D, form.num_conf_maxplayers.Value)
            Assert.True(form.chk_conf_von.Checked)
            Assert.Equal("dayz.chernarus", form.cbx_conf_template.SelectedItem)
            'basic.cfg, profile, BEServer.cfg, config.php, pbo, settings
            Assert.Equal(104857600D, form.num_conf_maxband.Value)
            Assert.Equal(0.005D, form.num_conf_minerrortosend.Value)
            Assert.Equal(1500D, form.num_conf_viewdist.Value)
            Assert.Equal(250D, form.num_conf_maxping.Value)
            Assert.Equal("adminpass", form.txt_conf_passrcon.Text)
            Assert.Equal("2302", form.txt_conf_portserver.Text)
            Assert.True(form.chk_conf_day.Checked)
            Assert.Equal(250D, form.num_conf_maxvehicles.Value)
            ' No box means no file was missing or unreadable while the panel loaded.
            Assert.Empty(boxes.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub Panel_shows_basic_cfg_decimals_with_the_local_separator_and_saves_them_with_dots()
        ' Windows keeps the separator of the user's culture in the registry.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The comma in the registry and the de-DE culture together imitate a German Windows. The
        ' panel must still read basic.cfg's "0.005" as 0.005.
        Tools.RegWrite(Key_Decimal, ",")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Using boxes As New MessageBoxes, form As New MainForm
                form.tb_main.Value = 3
                Assert.Equal(0.005D, form.num_conf_minerrortosend.Value)
                Assert.Equal(0.02D, form.num_conf_minerrortosendnear.Value)
                Dim before = Snapshot()
                ' The save must write 0.01 with a dot, not "0,01", and touch no other line.
                form.num_conf_minerrortosend.Value = 0.01D
                World.Raise(form, "btn_conf3_save_Click")
                Assert.Equal({"basic.cfg: MinErrorToSend = 0.01;"}, World.Changed(before))
                Assert.Empty(boxes.Shown)
            End Using
        Finally
            ' The Finally block resets the culture and writes a dot back even when an assertion
            ' fails, so later tests run with the dot separator.
            Threading.Thread.CurrentThread.CurrentCulture = culture
            Tools.RegWrite(Key_Decimal, ".")
        End Try
    End Sub

    <Fact>
    Public Sub Each_save_changes_only_the_lines_of_its_page()
        Using boxes As New MessageBoxes, form As New MainForm
            form.tb_main.Value = 3

            ' A fresh snapshot before each save lets each assertion see only the lines of that one
            ' save.
            Dim before = Snapshot()
            form.txt_conf_hostname.Text = "Test Server"
            form.num_conf_maxplayers.Value = 60
            form.txt_conf_portserver.Text = "2310"
            World.Raise(form, "btn_conf1_save_Click")
            ' The port lands in config.php twice, as $serverport and as the -port of the server
            ' string. Hostname and maxPlayers go to config.cfg.
            Assert.Equal({"config.cfg: hostname = ""Test Server"";", "config.cfg: maxPlayers = 60;", "config.php: $serverport = 2310;", ServerString("@DayZ;", "2310")}, World.Changed(before))

            before = Snapshot()
            form.txt_conf_passadmin.Text = "newadmin"
            form.txt_conf_passrcon.Text = "newrcon"
            form.num_conf_maxping.Value = 300
            World.Raise(form, "btn_conf2_save_Click")
            ' The RCon password is written both to BEServer.cfg and to config.php. The admin
            ' password goes only to config.cfg.
            Assert.Equal({"config.cfg: passwordAdmin = ""newadmin"";", "BEServer.cfg: MaxPing 300", "BEServer.cfg: RConPassword newrcon", "config.php: $rconpassword = ""newrcon"";"}, World.Changed(before))

            before = Snapshot()
            form.num_conf_viewdist.Value = 1200
            form.num_conf_minerrortosend.Value = 0.01D
            form.num_conf_maxvehicles.Value = 300
            World.Raise(form, "btn_conf3_save_Click")
            ' Max vehicles reaches no server file, so only basic.cfg and the profile appear here,
            ' and the value is checked in the settings below.
            Assert.Equal({"basic.cfg: MinErrorToSend = 0.01;", "Server.ArmA2OAProfile: viewDistance=1200;"}, World.Changed(before))
            Assert.Equal("300", Program.Settings.Config_MaxVehicles)
            Assert.Empty(boxes.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub Saves_leave_the_lines_of_keys_that_the_files_lack_or_write_otherwise()
        ' config.cfg without regularCheck and with a template without instance digits, a profile
        ' with another key that names the view distance.
        Dim config As String = Server & "/config/config.cfg", profile As String = Server & "/config/Users/Server/Server.ArmA2OAProfile"
        ' Drops the regularCheck line and swaps the template for one without the instance digit.
        ' The saves that follow must not add the one back or rewrite the other.
        File.WriteAllLines(config, File.ReadAllLines(config).Where(Function(l) Not l.StartsWith("regularCheck")).Select(Function(l) l.Replace("dayz_1.chernarus", "dayz.chernarus")))
        ' The appended key also contains "ViewDistance". The panel must still show 1500 from
        ' viewDistance, and the save must change only that line.
        File.AppendAllText(profile, "preferredObjectViewDistance=1000;" & vbLf)
        Using boxes As New MessageBoxes, form As New MainForm
            form.tb_main.Value = 3
            Assert.Equal(1500D, form.num_conf_viewdist.Value)
            Dim before = Snapshot()
            form.txt_conf_hostname.Text = "Test Server"
            World.Raise(form, "btn_conf1_save_Click")
            form.num_conf_viewdist.Value = 1200
            World.Raise(form, "btn_conf3_save_Click")
            ' One snapshot spans both saves. The list holds no regularCheck or template line,
            ' though the first save rewrites the server string.
            Assert.Equal({"config.cfg: hostname = ""Test Server"";", "Server.ArmA2OAProfile: viewDistance=1200;", ServerString("@DayZ;", "2302")}, World.Changed(before))
            Assert.Empty(boxes.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub Another_map_and_then_day_time_swap_the_pbo_variants()
        Using boxes As New MessageBoxes, form As New MainForm
            form.tb_main.Value = 3
            Dim before = Snapshot()
            form.cbx_conf_template.SelectedItem = "dayz.lingor"
            form.chk_conf_day.Checked = True
            World.Raise(form, "btn_conf1_save_Click")
            ' The new map starts without day time; the active variant goes back to its own name.
            Assert.True(Holds("dayz_server.pbo", "dayz_server_lingor.bak"))
            Assert.True(Holds("dayz_server_chernarus.bak", "dayz_server.pbo"))
            Assert.False(File.Exists(Server & "/addons/dayz_server_lingor.bak"))
            Assert.False(form.chk_conf_day.Checked)
            ' The template is written with two tabs and the instance digit. The database name and
            ' the mod list follow the map.
            Assert.Equal({"config.cfg: " & vbTab & vbTab & "template = dayz_1.lingor;", "config.php: $dbName = ""dayz_lingor"";", ServerString("@DayZ_Lingor;@DayZ_Lingor_Island;", "2302")}, World.Changed(before))

            form.chk_conf_day.Checked = True
            World.Raise(form, "btn_conf1_save_Click")
            ' The second save with day checked activates Lingor's daytime variant and gives the
            ' plain Lingor pbo its .bak name back.
            Assert.True(Holds("dayz_server.pbo", "dayz_server_lingor_daytime.bak"))
            Assert.True(Holds("dayz_server_lingor.bak", "dayz_server_lingor.bak"))
            Assert.False(File.Exists(Server & "/addons/dayz_server_lingor_daytime.bak"))
            Assert.Empty(boxes.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub RMod_writes_its_template_and_mod_list()
        Using boxes As New MessageBoxes, form As New MainForm
            form.tb_main.Value = 3
            Dim before = Snapshot()
            form.chk_conf_rmod.Checked = True
            World.Raise(form, "btn_conf1_save_Click")
            ' rMod turns the template's prefix into rmod_1 and adds @rMod after @DayZ in the
            ' server string.
            Assert.Equal({"config.cfg: " & vbTab & vbTab & "template = rmod_1.chernarus;", ServerString("@DayZ;@rMod;", "2302")}, World.Changed(before))
            ' The security page writes config.cfg too, and keeps the rMod template.
            before = Snapshot()
            World.Raise(form, "btn_conf2_save_Click")
            ' An empty list means the security save wrote config.cfg's template exactly as the
            ' rMod save had left it.
            Assert.Empty(World.Changed(before))
            ' Shown again, the panel reads rMod back from the template.
            form.tb_main.Value = 0
            form.tb_main.Value = 3
            Assert.True(form.chk_conf_rmod.Checked)
            Assert.Equal("dayz.chernarus", form.cbx_conf_template.SelectedItem)
            Assert.Empty(boxes.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub A_BattlEye_config_left_renamed_is_reported_and_the_other_files_are_saved()
        ' With BEServer.cfg present only under another name, the panel cannot find it when it
        ' loads.
        File.Move(Server & "/config/BattlEye/BEServer.cfg", Server & "/config/BattlEye/BEServer_active_2302.cfg")
        Using boxes As New MessageBoxes, form As New MainForm
            form.tb_main.Value = 3
            ' The load reports the missing file in a box, but it still fills the fields from the
            ' other files.
            Assert.StartsWith("Errorcode: 0x4121: Could not found the BattlEye configuration file.", boxes.WaitFor(1))
            Assert.Equal("DayZ Blizzard Sample Server", form.txt_conf_hostname.Text)
            form.txt_conf_passadmin.Text = "newadmin"
            World.Raise(form, "btn_conf2_save_Click")
            boxes.WaitFor(2)
            ' The security save shows a second box for BattlEye, yet it still writes config.cfg
            ' and does not create a new BEServer.cfg.
            Assert.StartsWith("Errorcode: 0x4022: Unable to locate the BattlEye configuration!", boxes.Shown(1))
            Assert.Contains("passwordAdmin = ""newadmin"";", File.ReadAllLines(Server & "/config/config.cfg"))
            Assert.False(File.Exists(Server & "/config/BattlEye/BEServer.cfg"))
        End Using
    End Sub

End Class
