Imports DayZ_Server_Controlcenter
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' The application's own events (start, shutdown, unhandled errors) and its info window.
''' </summary>
<Collection("Program")>
Public Class ProgramTests

    ''' <summary>
    ''' Typed as Object so World.Raise finds the private handlers through the runtime type.
    ''' </summary>
    Private ReadOnly Application As Object = Program.MyProject.Application

    <Fact>
    Public Sub Startup_reads_Setup_xml_and_starts_MySQL_and_Apache()
        ' Cleared so the assertion proves Startup itself set the path.
        Paths.Path_ArmA = ""
        ' Arguments are passed explicitly because Raise fills in defaults only when it gets none.
        World.Raise(Application, "MyApplication_Startup", Application, New StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({})))
        Assert.Equal(World.Tree & "/ArmA", Paths.Path_ArmA)
        Assert.Equal(Paths.Path_ArmA, Directory.GetCurrentDirectory)
        Assert.True(World.WaitFor(Function() World.Running("mysqld") And World.Running("httpd")))
        ' Restores the settings World points at the tree, in case Startup assigned others.
        World.Configure()
    End Sub

    <Fact>
    Public Sub Shutdown_saves_the_settings_and_logs_it()
        ' A marked value which, after Reload, proves Shutdown saved the settings.
        Program.Settings.Config_MaxVehicles = "123"
        World.Raise(Application, "MyApplication_Shutdown", Application, EventArgs.Empty)
        Program.Settings.Reload()
        Assert.Equal("123", Program.Settings.Config_MaxVehicles)
        ' Settings the run never assigned keep their defaults.
        Assert.Equal("@DayZ_Blizzard", Program.Settings.Path_Server)
        Assert.Equal("http://localhost:78/dayz/", Program.Settings.Config_Adress_Admin)
        ' Flushed so the buffered entry reaches the file before it is read.
        Program.MyProject.Application.Log.DefaultFileLogWriter.Flush()
        Assert.Contains("SHUTDOWN: Controlcenter closed", File.ReadAllText(Program.MyProject.Application.Log.DefaultFileLogWriter.FullLogFileName))
        ' Puts the value back and the tree paths in place for the tests that follow.
        Program.Settings.Config_MaxVehicles = "500"
        World.Configure()
    End Sub

    <Fact>
    Public Sub Unhandled_error_shows_its_window_and_keeps_the_program_running()
        ' ExitApplication starts True, so the check after the handler shows that the handler set
        ' it to False.
        Dim e As New UnhandledExceptionEventArgs(True, New InvalidOperationException("Broken"))
        Using boxes As New MessageBoxes
            World.Raise(Application, "MyApplication_UnhandledException", Application, e)
            Assert.Contains("Errorcode: 1x0000: An exception occured:", boxes.WaitFor(1))
            Assert.Contains("Broken", boxes.Shown(0))
        End Using
        Assert.False(e.ExitApplication)
    End Sub

    <Fact>
    Public Sub Info_window_shows_versions_opens_the_readme_and_closes()
        Dim notepad As String = World.Tree & "/notepad.log"
        File.Delete(notepad)
        Environment.SetEnvironmentVariable("NOTEPAD_LOG", notepad)
        Using form As New InfoForm
            form.Show()
            Assert.Equal(Program.MyProject.Application.Info.Version.ToString, form.Label_VersionLocal.Text)
            ' The info window shows the same text as the main form when no online version is
            ' known.
            Assert.Equal("Not available", form.Label_VersionOnline.Text)
            form.Button_Readme.PerformClick()
            Assert.True(World.WaitFor(Function() File.Exists(notepad)))
            Assert.Equal({Paths.Path_Readme.Replace("\", "/")}, File.ReadAllLines(notepad))
            form.Button_Close.PerformClick()
            Assert.True(form.IsDisposed)
        End Using
    End Sub

End Class
