Imports DayZ_Server_Controlcenter

''' <summary>
''' MainForm's Administration panel driven as a user drives it, against the stand-in XAMPP and its
''' real MariaDB: the servers, the root password, backups and restores, the vehicle script, the
''' logs and the server console. A test starts the servers it needs; the world stops them at the
''' end.
''' </summary>
<Collection("Program")>
Public Class AdminTests
    Implements IDisposable

    Private Shared ReadOnly XAMPP As String = World.Tree & "/ArmA/@DayZ_Blizzard/xampp"
    Private Shared ReadOnly Logs As String = World.Tree & "/ArmA/@DayZ_Blizzard/config"
    Private Shared ReadOnly Backup As String = World.Tree & "/Backup"
    Private ReadOnly Boxes As New MessageBoxes
    Private ReadOnly Window As New MainForm

    ''' <summary>
    ''' Shows the window on the Administration panel, with the server files and settings of the
    ''' sample tree.
    ''' </summary>
    Sub New()
        World.ResetServerFiles()
        World.Configure()
        Directory.CreateDirectory(Backup)
        Tools.RegWrite(World.Key_Version, Program.MyProject.Application.Info.Version.ToString)
        Window.Show()
        Window.tb_main.Value = 1
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Window.Close()
        Boxes.Dispose()
        World.ResetServerFiles()
    End Sub

    ''' <summary>
    ''' Runs a program of the stand-in XAMPP (e.g. "mysql/bin/mysql.exe") and returns its exit code
    ''' and, in output, what it printed.
    ''' </summary>
    Private Shared Function Client(ByVal exe As String, ByVal arguments As String, Optional ByRef output As String = Nothing) As Integer
        Using p As Process = Process.Start(New ProcessStartInfo(XAMPP & "/" & exe, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            output = p.StandardOutput.ReadToEnd.Trim
            p.StandardError.ReadToEnd()
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

    Private Shared Function Sql(ByVal query As String) As String
        Dim output As String = Nothing
        Assert.Equal(0, Client("mysql/bin/mysql.exe", "-u root -N -e """ & query & """", output))
        Return output
    End Function

    ''' <summary>
    ''' Whether a server of the tree ("mysql/bin/mysqld", "apache/bin/httpd") runs.
    ''' </summary>
    Private Shared Function Runs(ByVal server As String) As Boolean
        Return World.Run("pkill", "-0 -f """ & XAMPP & "/" & server & """") = 0
    End Function

    ''' <summary>
    ''' Stops a server of the tree, as the batch file's pv would on Windows, and waits until it is
    ''' gone.
    ''' </summary>
    Private Shared Sub Kill(ByVal server As String)
        World.Run("pkill", "-f """ & XAMPP & "/" & server & """")
        Assert.True(World.WaitFor(Function() Not Runs(server), 60))
    End Sub

    ''' <summary>
    ''' Starts the servers through the program's workers unless they run, and waits until MySQL
    ''' answers.
    ''' </summary>
    Private Shared Sub StartServers(ByVal apache As Boolean)
        If apache AndAlso Not Runs("apache/bin/httpd") Then Tools.Apache_Start.RunWorkerAsync()
        If Not Runs("mysql/bin/mysqld") Then Tools.MySQL_Start.RunWorkerAsync()
        Assert.True(World.WaitFor(Function() (Not apache OrElse Runs("apache/bin/httpd")) AndAlso Client("mysql/bin/mysqladmin.exe", "-u root ping") = 0, 60))
    End Sub

    Private Sub Tick()
        World.Raise(Window, "timer_worker_Tick")
    End Sub

    Private Sub Click(ByVal link As String)
        World.Raise(Window, link & "_LinkClicked", Window, Nothing)
    End Sub

    ''' <summary>
    ''' Clicks a button that starts a worker, waits until the worker is done and returns what the
    ''' message boxes said so far. A worker shows its box on its own thread, which disables the
    ''' window, and Mono's drawing is not thread-safe: the window is hidden meanwhile, so that only
    ''' the box is drawn.
    ''' </summary>
    Private Function Press(ByVal button As Button, ByVal worker As ComponentModel.BackgroundWorker) As String
        button.PerformClick()
        Window.Hide()
        Assert.True(World.WaitFor(Function() Not worker.IsBusy, 60))
        Window.Show()
        Return Boxes.WaitFor(0, 0)
    End Function

    ''' <summary>
    ''' Whether the worker timer's ticks come to enable (in this order) Apache start, Apache stop,
    ''' MySQL start and MySQL stop as given. A process that was just stopped may linger a moment.
    ''' </summary>
    Private Function Follow(ByVal ParamArray enabled As Boolean()) As Boolean
        Return World.WaitFor(Function()
                                 Tick()
                                 Return {Window.btn_adm_apache_start.Enabled, Window.btn_adm_apache_stop.Enabled, Window.btn_adm_mysql_start.Enabled, Window.btn_adm_mysql_stop.Enabled}.SequenceEqual(enabled)
                             End Function)
    End Function

    Private Shared Function Field(ByVal target As Object, ByVal name As String) As Object
        Dim type As Type = target.GetType
        Do While type.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic) Is Nothing
            type = type.BaseType
        Loop
        Return type.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target)
    End Function

    ''' <summary>
    ''' Answers the next dialog whose type has that name on the UI thread. Dialogs are forms under
    ''' Mono; a common dialog's form is a DialogForm whose owner is the dialog.
    ''' </summary>
    Private Shared Sub Answer(ByVal name As String, ByVal respond As Action(Of Form))
        Dim watcher As New Threading.Thread(
            Sub()
                Dim until As Date = Date.Now.AddSeconds(20)
                Do Until Date.Now > until
                    Try
                        Dim dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType.Name = name AndAlso f.Visible AndAlso f.IsHandleCreated)
                        If dialog IsNot Nothing Then
                            dialog.BeginInvoke(respond, dialog)
                            Return
                        End If
                    Catch ex As InvalidOperationException
                        ' The list of open forms changed while it was read.
                    End Try
                    Threading.Thread.Sleep(50)
                Loop
            End Sub) With {.IsBackground = True}
        watcher.Start()
    End Sub

    ''' <summary>
    ''' Types the file into the next OpenFileDialog and clicks Open.
    ''' </summary>
    Private Shared Sub ChooseFile(ByVal file As String)
        Answer("DialogForm", Sub(f)
                                 Dim dialog As Object = Field(f, "owner")
                                 CType(Field(dialog, "fileNameComboBox"), ComboBox).Text = file
                                 CType(Field(dialog, "openSaveButton"), Button).PerformClick()
                             End Sub)
    End Sub

    ''' <summary>
    ''' Enters the password in the MainPassword dialog that the button opens, saves it and waits
    ''' for the worker, with the window hidden as in Press.
    ''' </summary>
    Private Sub ChangePassword(ByVal password As String)
        Answer("MainPassword", Sub(f)
                                   CType(f, MainPassword).txt_password.Text = password
                                   CType(f, MainPassword).btn_save.PerformClick()
                               End Sub)
        Window.btn_adm_pass_mysql.PerformClick()
        Window.Hide()
        Assert.True(World.WaitFor(Function() Not Tools.MySQL_Update_Password.IsBusy))
        Window.Show()
    End Sub

    <Fact>
    Public Sub Apache_and_MySQL_start_from_their_buttons_which_follow_the_processes()
        Kill("apache/bin/httpd")
        Kill("mysql/bin/mysqld")
        Window.tab_adm.SelectedTab = Window.tab_adm_page4
        Assert.True(Follow(True, False, True, False))
        Window.btn_adm_apache_start.PerformClick()
        Window.btn_adm_mysql_start.PerformClick()
        Assert.True(World.WaitFor(Function() Runs("apache/bin/httpd") AndAlso Client("mysql/bin/mysqladmin.exe", "-u root ping") = 0, 60))
        Using web As New Net.WebClient
            Assert.Contains("DayZ admin tool", web.DownloadString("http://localhost:78/dayz/"))
        End Using
        Assert.True(Follow(False, True, False, True))
        Kill("apache/bin/httpd")
        Kill("mysql/bin/mysqld")
        Assert.True(Follow(True, False, True, False))
        Assert.Empty(Boxes.Shown)
    End Sub

    <Fact>
    Public Sub Apache_stop_MySQL_stop_and_database_restore_leave_the_batch_file_that_Windows_would_run()
        For Each bat As String In {"apache_stop.bat", "mysql_stop.bat"}
            File.Delete(Paths.Path_Temp & "/" & bat)
        Next
        ' A batch file that an earlier failed restore left behind is not run again.
        File.WriteAllText(Paths.Path_Temp & "/restoredatabase.bat", "stale restore" & vbCrLf)
        StartServers(True)
        Window.tab_adm.SelectedTab = Window.tab_adm_page4
        Assert.True(Follow(False, True, False, True))
        Assert.StartsWith("Errorcode: 0x0024: Error while stopping Apache!", Press(Window.btn_adm_apache_stop, Tools.Apache_Stop))
        Assert.Equal({"""" & Paths.Path_XAMPP & "\apache\bin\pv"" -f -k httpd.exe -q",
                      "if exist """ & Paths.Path_XAMPP & "\apache\logs\httpd.pid"" (del """ & Paths.Path_XAMPP & "\apache\logs\httpd.pid"")"},
                     File.ReadAllLines(Paths.Path_Temp & "/apache_stop.bat"))
        Assert.Contains(" | Errorcode: 0x0024: Error while stopping MySQL!", Press(Window.btn_adm_mysql_stop, Tools.MySQL_Stop))
        Assert.Equal({"""" & Paths.Path_XAMPP & "\apache\bin\pv"" -f -k mysqld.exe -q",
                      "if exist """ & Paths.Path_XAMPP & "\mysql\data\%computername%.err"" (del """ & Paths.Path_XAMPP & "\mysql\data\%computername%.err"")",
                      "if exist """ & Paths.Path_XAMPP & "\mysql\data\mysql.pid"" (del """ & Paths.Path_XAMPP & "\mysql\data\mysql.pid"")"},
                     File.ReadAllLines(Paths.Path_Temp & "/mysql_stop.bat"))
        Dim dump As String = Backup & "/restore.sql"
        File.WriteAllText(dump, "SELECT 1;" & vbLf)
        Window.tab_adm.SelectedTab = Window.tab_adm_page5
        ChooseFile(dump)
        Assert.Contains(" | Errorcode: 0x3025: Error while restoring the database: Exception!", Press(Window.btn_adm_restore_database, Tools.Restore_Database))
        Assert.Equal({"""" & Paths.Path_MySQL_Executable & """ --host=localhost --user=root --password="""" --port=3306 < """ & dump & """"},
                     File.ReadAllLines(Paths.Path_Temp & "/restoredatabase.bat"))
    End Sub

    <Fact>
    Public Sub MySQL_root_password_changes_in_its_dialog_and_the_new_one_logs_in()
        StartServers(False)
        Window.tab_adm.SelectedTab = Window.tab_adm_page4
        Try
            ChangePassword("New secret")
            Assert.Equal("New secret", Program.Settings.Database_Password_Root)
            Assert.True(World.WaitFor(Function() Client("mysql/bin/mysql.exe", "-u root ""-pNew secret"" -e ""SELECT 1""") = 0))
            Assert.NotEqual(0, Client("mysql/bin/mysql.exe", "-u root -e ""SELECT 1"""))
        Finally
            ChangePassword("")
        End Try
        Assert.Equal("", Program.Settings.Database_Password_Root)
        Assert.True(World.WaitFor(Function() Client("mysql/bin/mysql.exe", "-u root -e ""SELECT 1""") = 0))
        Assert.Empty(Boxes.Shown)
        ' mysqladmin refuses a wrong current password: the stored one stays.
        Program.Settings.Database_Password_Root = "wrong"
        Try
            ChangePassword("Other secret")
            Assert.Equal("wrong", Program.Settings.Database_Password_Root)
            Assert.StartsWith("Errorcode: 0x0029: Error while changing the MySQL password", Boxes.WaitFor(1))
        Finally
            Program.Settings.Database_Password_Root = ""
        End Try
        Assert.Equal(0, Client("mysql/bin/mysql.exe", "-u root -e ""SELECT 1"""))
    End Sub

    <Fact>
    Public Sub Backup_Database_dumps_the_database_by_hand_and_on_the_timer()
        StartServers(False)
        Window.tab_adm.SelectedTab = Window.tab_adm_page5
        For Each f As String In Directory.GetFiles(Backup, "*.sql")
            File.Delete(f)
        Next
        Dim dumps As Func(Of String()) = Function() Directory.GetFiles(Backup, "*_dayz_chernarus_backup.sql")
        ' A second click while the first backup runs starts no other.
        Window.btn_adm_backup_database.PerformClick()
        Assert.Equal("Sucess!: Sucessfully dumped database to backup directory!", Press(Window.btn_adm_backup_database, Tools.Backup_Database))
        Assert.Matches("CREATE DATABASE .*`dayz_chernarus`", File.ReadAllText(dumps().Single))
        File.Delete(dumps().Single)

        Window.btn_adm_timer.PerformClick()
        Assert.Equal("Stop", Window.btn_adm_timer.Text)
        Assert.True(Window.timer_backup.Enabled)
        Assert.Equal(CInt(Program.Settings.Config_BackupInterval) * 60000, Window.timer_backup.Interval)
        World.Raise(Window, "timer_backup_Tick")
        Assert.True(World.WaitFor(Function() dumps().Length = 1 AndAlso Not Tools.Backup_Database.IsBusy))
        Assert.Matches("CREATE DATABASE .*`dayz_chernarus`", File.ReadAllText(dumps().Single))
        Window.btn_adm_timer.PerformClick()
        Assert.Equal("Start", Window.btn_adm_timer.Text)
        Assert.False(Window.timer_backup.Enabled)
        Assert.Single(Boxes.Shown)

        ' mysqldump ends with exit code 2 when no server answers.
        Kill("mysql/bin/mysqld")
        Assert.EndsWith(" | Errorcode: 0x1225: Error while dumping the database: MySQL is not running!", Press(Window.btn_adm_backup_database, Tools.Backup_Database))
    End Sub

    <Fact>
    Public Sub Backup_Configuration_copies_config_cfg_and_Restore_Configuration_copies_a_chosen_one_back()
        Dim config As String = Logs & "/config.cfg"
        For Each f As String In Directory.GetFiles(Backup, "*.cfg")
            File.Delete(f)
        Next
        Window.tab_adm.SelectedTab = Window.tab_adm_page5
        Assert.Equal("Sucess!: Sucessfully copied config file to backup directory!", Press(Window.btn_adm_backup_config, Tools.Backup_Config))
        Dim copy As String = Directory.GetFiles(Backup, "*_config_backup.cfg").Single
        Assert.Equal(File.ReadAllText(config), File.ReadAllText(copy))
        File.AppendAllText(copy, "// restored" & vbLf)
        ChooseFile(copy)
        Assert.EndsWith(" | Sucess!: Sucessfully restored config file from backup directory!", Press(Window.btn_adm_restore_config, Tools.Restore_Config))
        Assert.Equal(File.ReadAllText(copy), File.ReadAllText(config))
    End Sub

    <Fact>
    Public Sub Generate_Vehicles_runs_the_script_against_the_database_and_reports_its_exit_code()
        Dim password As String = Program.Settings.Database_Password_DayZ
        StartServers(False)
        Sql("INSERT INTO dayz_chernarus.instance_vehicle (class_name, damage) VALUES ('Skoda', 1)")
        Window.tab_adm.SelectedTab = Window.tab_adm_page4
        Assert.Equal("Sucess!: Sucessfully generated new randomly damaged vehicles!", Press(Window.btn_adm_generate, Tools.GenerateVehicles))
        ' --cleanup removed the destroyed vehicles.
        Assert.Equal("0", Sql("SELECT COUNT(*) FROM dayz_chernarus.instance_vehicle WHERE damage >= 1"))
        Program.Settings.Database_Password_DayZ = "wrong"
        Try
            Assert.EndsWith(" | Errorcode: 0x1026: Error while generating vehicles: Unkown!", Press(Window.btn_adm_generate, Tools.GenerateVehicles))
        Finally
            Program.Settings.Database_Password_DayZ = password
        End Try
        ' A script that runs longer than two seconds is waited for.
        Dim script As String = XAMPP & "/install/vehicles.pl", text As String = File.ReadAllText(script)
        File.WriteAllText(script, text.Replace("use strict;", "use strict;" & vbLf & "sleep 3;"))
        Try
            Assert.EndsWith(" | Sucess!: Sucessfully generated new randomly damaged vehicles!", Press(Window.btn_adm_generate, Tools.GenerateVehicles))
        Finally
            File.WriteAllText(script, text)
        End Try
    End Sub

    <Fact>
    Public Sub RPT_monitor_appends_new_lines_Reload_shows_the_server_log_and_Clear_deletes_either_log()
        Dim rpt As String = Logs & "/arma2oaserver.RPT", log As String = Logs & "/server.log"
        Window.tab_adm.SelectedTab = Window.tab_adm_page3
        ' The start runs the monitor already, as the RPT log exists: the first click stops it.
        Click("btn_adm_monitor")
        Assert.Equal("Start RPT Log Realtime Monitoring", Window.btn_adm_monitor.Text)
        Assert.False(Window.timer_monitor.Enabled)
        Click("btn_adm_monitor")
        Assert.Equal("Stop RPT Log Monitoring", Window.btn_adm_monitor.Text)
        Assert.True(Window.timer_monitor.Enabled)
        World.Raise(Window, "timer_monitor_Tick")
        Dim line As String = "Line " & Guid.NewGuid.ToString
        File.AppendAllText(rpt, line & vbLf)
        World.Raise(Window, "timer_monitor_Tick")
        Assert.Equal(File.ReadAllText(rpt), Window.txt_adm_rpt.Text)

        File.WriteAllText(log, "Reloaded " & Guid.NewGuid.ToString & vbLf)
        Click("btn_adm_reload")
        Assert.Equal(File.ReadAllText(log), Window.txt_adm_log.Text)

        Boxes.Answer = DialogResult.No
        Click("btn_adm_clear_rpt")
        Click("btn_adm_clear_log")
        Assert.True(File.Exists(rpt) AndAlso File.Exists(log))
        Assert.NotEmpty(Window.txt_adm_rpt.Text)
        Assert.NotEmpty(Window.txt_adm_log.Text)
        Boxes.Answer = DialogResult.Yes
        Click("btn_adm_clear_rpt")
        Click("btn_adm_clear_log")
        Assert.False(File.Exists(rpt) OrElse File.Exists(log))
        Assert.Empty(Window.txt_adm_rpt.Text)
        Assert.Empty(Window.txt_adm_log.Text)
        Assert.False(Window.timer_monitor.Enabled)
        Assert.Equal(Enumerable.Repeat("Warning!: Are you sure you want to delete the log file?", 4), Boxes.Shown)
    End Sub

    <Fact>
    Public Sub Catch_Server_Console_finds_the_game_server_and_releases_it()
        Window.tab_adm.SelectedTab = Window.tab_adm_page2
        Using server As Process = Process.Start(World.Tree & "/ArmA/arma2oaserver", "60")
            Tick()
            Assert.True(Window.btn_adm_catch.Enabled)
            Click("btn_adm_catch")
            Assert.Equal("Release Server Console", Window.btn_adm_catch.Text)
            Click("btn_adm_catch")
            Assert.Equal("Catch Server Console", Window.btn_adm_catch.Text)
            server.Kill()
            server.WaitForExit()
        End Using
        ' Without the process the link is disabled; SetApplicationAsChild throws, as it says.
        Tick()
        Assert.False(Window.btn_adm_catch.Enabled)
        Dim e As Exception = Assert.Throws(Of TargetInvocationException)(Sub() Click("btn_adm_catch"))
        Assert.IsType(Of IndexOutOfRangeException)(e.InnerException)
        Assert.Equal("Catch Server Console", Window.btn_adm_catch.Text)
        Assert.Empty(Boxes.Shown)
    End Sub

    <Fact>
    Public Sub Backup_folder_is_chosen_in_its_dialog_and_the_interval_is_kept_when_left()
        Dim folder As String = World.Tree & "/Backup2", interval As String = Program.Settings.Config_BackupInterval
        Directory.CreateDirectory(folder)
        Window.tab_adm.SelectedTab = Window.tab_adm_page5
        Try
            Answer("DialogForm", Sub(f)
                                     Dim dialog As FolderBrowserDialog = Field(f, "owner")
                                     dialog.SelectedPath = folder
                                     CType(Field(dialog, "okButton"), Button).PerformClick()
                                 End Sub)
            Window.btn_adm_backup_path.PerformClick()
            Assert.Equal(folder, Program.Settings.Path_Backup)
            Assert.Equal(folder, Window.txt_adm_path.Text)
            Window.num_adm_interval.Value = 7
            World.Leave(Window.num_adm_interval)
            Assert.Equal("7", Program.Settings.Config_BackupInterval)
        Finally
            World.Configure()
            Program.Settings.Config_BackupInterval = interval
        End Try
    End Sub

End Class
