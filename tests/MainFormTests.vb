Imports DayZ_Server_Controlcenter

''' <summary>
''' xUnit builds a new instance for each test, so the constructor runs before every test and undoes
''' what earlier tests changed. It restores the server files, points the ArmA path back at the tree
''' after the first test moved it, and rewrites the installed version after the update test set
''' another.
''' </summary>
<Collection("Program")>
Public Class MainFormTests

    ''' <summary>
    ''' Written to the registry as the installed version, so Load finds the two equal and asks
    ''' nothing about updating.
    ''' </summary>
    Private ReadOnly Version As String = Program.MyProject.Application.Info.Version.ToString

    Sub New()
        World.ResetServerFiles()
        Paths.Path_ArmA = World.Tree & "/ArmA"
        Tools.RegWrite(World.Key_Version, Version)
    End Sub

    <Fact>
    Public Sub Start_without_XAMPP_asks_for_the_setup_and_closes()
        ' A path with no installation under it makes Load show the set-up error and dispose the
        ' form before the worker timer is enabled.
        Paths.Path_ArmA = World.Tree & "/NotInstalled"
        ' The watcher starts before Show, so it is already polling when Load's message box opens,
        ' and it answers OK.
        Using boxes As New MessageBoxes, form As New MainForm
            form.Show()
            Assert.Equal("Error!: Please install the server with the Set Up Wizard before using the Controlcenter!", boxes.WaitFor(1))
            Assert.True(World.WaitFor(Function() form.IsDisposed))
            Assert.False(form.timer_worker.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Start_with_another_installed_version_asks_to_update()
        ' Any version other than the assembly's raises the warning. Answering No closes the form,
        ' while Yes lets startup go on to the worker timer.
        Tools.RegWrite(World.Key_Version, "0.9.0.0")
        Using boxes As New MessageBoxes With {.Answer = DialogResult.No}, form As New MainForm
            form.Show()
            Assert.StartsWith("Warning!: It is highly recommended to update", boxes.WaitFor(1))
            Assert.True(World.WaitFor(Function() form.IsDisposed))
        End Using
        Using boxes As New MessageBoxes With {.Answer = DialogResult.Yes}, form As New MainForm
            form.Show()
            boxes.WaitFor(1)
            Assert.True(World.WaitFor(Function() form.timer_worker.Enabled))
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Start_with_the_same_version_shows_the_information_panel()
        Using boxes As New MessageBoxes, form As New MainForm
            form.Show()
            ' The worker timer being enabled marks the end of startup, after which no message box
            ' may have appeared.
            Assert.True(World.WaitFor(Function() form.timer_worker.Enabled))
            Assert.Empty(boxes.Shown)
            Assert.Equal("DayZ Server Controlcenter - Information", form.Text)
            Assert.True(form.main_pnl_info.Visible)
            Assert.Equal(File.ReadAllText(Paths.Path_Logfile_Server), form.txt_adm_log.Text)
            ' The beta version found in the sample tree.
            Assert.Equal("1.62.0.96584", form.txt_info_beta_installed.Text)
            Assert.Equal("Not available", form.lbl_version_online.Text)
            Assert.True(form.timer_monitor.Enabled)
            Assert.Equal(New Uri(Program.Settings.Config_Adress_Admin), form.browser_dayz.Url)
            Assert.Equal(New Uri(Program.Settings.Config_Adress_Chive), form.browser_chive.Url)
            form.Close()
            Assert.False(form.timer_worker.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Start_reports_another_online_version()
        Dim online As String = World.Tree & "/version.txt"
        File.WriteAllText(online, "9.9.9.9" & vbLf)
        ' A file URI lets the form read the online version from the tree; the label shows it
        ' without the trailing line feed.
        Program.Settings.Config_Adress_Version = New Uri(online).ToString
        Try
            Using boxes As New MessageBoxes, form As New MainForm
                form.Show()
                Assert.StartsWith("New build available!: Your local Controlcenter version does not match", boxes.WaitFor(1))
                Assert.Equal("9.9.9.9", form.lbl_version_online.Text)
                form.Close()
            End Using
            ' Holds exactly the local version, so the second start reports nothing.
            File.WriteAllText(online & ".same", Version)
            Program.Settings.Config_Adress_Version = New Uri(online & ".same").ToString
            Using boxes As New MessageBoxes, form As New MainForm
                form.Show()
                Assert.True(World.WaitFor(Function() form.timer_worker.Enabled))
                Assert.Empty(boxes.Shown)
                form.Close()
            End Using
        Finally
            ' Cleared in Finally so later tests see no version address even when an assertion
            ' fails.
            Program.Settings.Config_Adress_Version = ""
        End Try
    End Sub

    <Fact>
    Public Sub Trackbar_shows_one_panel_a_position_and_stops_at_2_while_the_server_runs()
        Using boxes As New MessageBoxes, form As New MainForm
            form.Show()
            ' Indexed by trackbar position, so position n must show only panels(n) and titles(n).
            Dim panels = {form.main_pnl_info, form.main_pnl_adm, form.main_pnl_data, form.main_pnl_conf}
            Dim titles = {"Information", "Administration", "Database", "Configuration"}
            ' The form starts on position 0, so counting down from 3 makes every assignment change
            ' the value.
            For position As Integer = 3 To 0 Step -1
                form.tb_main.Value = position
                Assert.Equal({panels(position)}, panels.Where(Function(p) p.Visible))
                Assert.Equal("DayZ Server Controlcenter - " & titles(position), form.Text)
            Next
            ' The tree's server stub; raising the tick directly checks its effect at once instead
            ' of waiting for the timer.
            Using server As Process = Process.Start(World.Tree & "/ArmA/arma2oaserver", "60")
                World.Raise(form, "timer_worker_Tick")
                ' While the server runs the Configuration position 3 is out of reach.
                Assert.Equal(2, form.tb_main.Maximum)
                Assert.True(form.btn_adm_catch.Enabled)
                server.Kill()
                ' The next tick must not find the process, so the test waits for it to exit.
                server.WaitForExit()
            End Using
            World.Raise(form, "timer_worker_Tick")
            Assert.Equal(3, form.tb_main.Maximum)
            Assert.Equal("Not running ...", form.txt_info_cpu_server.Text)
            Assert.Empty(boxes.Shown)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Information_buttons_open_readme_log_and_info_window_and_exit()
        Dim notepad As String = World.Tree & "/notepad.log"
        File.Delete(notepad)
        ' The notepad stub that World puts first on PATH records the file it is asked to open in
        ' this file.
        Environment.SetEnvironmentVariable("NOTEPAD_LOG", notepad)
        Using boxes As New MessageBoxes, form As New MainForm
            form.Show()
            form.btn_info_readme.PerformClick()
            Assert.True(World.WaitFor(Function() File.Exists(notepad)))
            ' The stub records forward slashes where Path_Readme has backslashes.
            Assert.Equal({Paths.Path_Readme.Replace("\", "/")}, File.ReadAllLines(notepad))
            File.Delete(notepad)
            ' A unique entry proves the opened log is the one this run writes.
            Dim entry As String = "Entry " & Guid.NewGuid.ToString
            Program.MyProject.Application.Log.WriteEntry(entry)
            form.btn_info_log.PerformClick()
            Assert.True(World.WaitFor(Function() File.Exists(notepad)))
            ' The first recorded line is the log file's path, and that file must hold the entry.
            Assert.Contains(entry, File.ReadAllText(File.ReadAllLines(notepad)(0)))
            form.btn_info_view.PerformClick()
            ' Single fails if the button opened no info window or more than one.
            Dim info As InfoForm = Application.OpenForms.OfType(Of InfoForm).Single
            info.Close()
            form.btn_info_exit.PerformClick()
            Assert.True(World.WaitFor(Function() form.IsDisposed))
        End Using
    End Sub

End Class
