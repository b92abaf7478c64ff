' Runs the local web and database server, backups, restores and vehicle generation as background
' jobs, and docks another program's window inside a panel. Each job is a public BackgroundWorker:
' a caller starts it with RunWorkerAsync, passing in any argument, and its DoWork handler logs the
' step, launches an external program or a batch file it writes to Paths.Path_Temp, and reports
' success or failure in a message box. Executable and file locations come from Paths, credentials
' and names come from My.Settings, and Config.Template picks which world database is used.
' SetApplicationAsChild and ReleaseApplicationAsChild share the DockedWindow handle, so a release
' undoes the most recent dock.
Imports System.Net
Imports System.ComponentModel
Imports System.IO
Imports System.Diagnostics
Imports Microsoft.Win32
Imports System.Xml

Module Tools

#Region "Declarations and RuntimeImports"

    Private Declare Function ShowWindow Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal flag As Integer) As IntPtr
    Private Declare Function SetParent Lib "user32.dll" (ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr

    ''' <summary>
    ''' Each worker runs its DoWork handler on a thread-pool thread, and RunWorkerAsync throws
    ''' InvalidOperationException if it is called again while that worker is still busy.
    ''' </summary>
    Public WithEvents Apache_Start As New BackgroundWorker
    Public WithEvents Apache_Stop As New BackgroundWorker
    Public WithEvents MySQL_Start As New BackgroundWorker
    Public WithEvents MySQL_Stop As New BackgroundWorker
    Public WithEvents MySQL_Update_Password As New BackgroundWorker
    Public WithEvents Backup_Database As New BackgroundWorker
    Public WithEvents Backup_Config As New BackgroundWorker
    ''' <summary>
    ''' Assigning Nothing to an Integer stores 0, so the interval starts at zero until something
    ''' else sets it.
    ''' </summary>
    Public Backup_Interval As Integer = Nothing
    Public WithEvents Restore_Database As New BackgroundWorker
    Public WithEvents Restore_Config As New BackgroundWorker
    Public WithEvents GenerateVehicles As New BackgroundWorker

    Const SW_MAXIMIZE As Integer = 3
    Const SW_NORMAL As Integer = 1
    ''' <summary>
    ''' Window handle of the last docked program, written by SetApplicationAsChild and read by
    ''' ReleaseApplicationAsChild; it stays zero until a dock succeeds.
    ''' </summary>
    Dim DockedWindow As IntPtr

#End Region

#Region "Apache"

    ''' <summary>
    ''' Starts httpd.exe from the Path_XAMPP tree in a hidden window and returns at once without
    ''' waiting, so a server that quits during startup is not reported here.
    ''' </summary>
    Private Sub Apache_Start_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Apache_Start.DoWork
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Apache Start", TraceEventType.Information)

        'Start Apache via Procces start
        Dim Apache_Start_Process As New ProcessStartInfo

        Try
            ' The path is built fresh on each run, so a change to Paths.Path_XAMPP affects the
            ' next start.
            Apache_Start_Process.FileName = Paths.Path_XAMPP & "\apache\bin\httpd.exe"
            Apache_Start_Process.WindowStyle = ProcessWindowStyle.Hidden
            Process.Start(Apache_Start_Process)
        Catch ex As Exception
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Error while starting Apache!" & vbNewLine & vbNewLine & Paths.Path_XAMPP & "\apache\bin\httpd.exe" & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x0023", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Writes a two-line batch file that runs the pv tool against httpd.exe and removes httpd.pid,
    ''' runs it hidden, and deletes it afterwards.
    ''' </summary>
    Private Sub Apache_Stop_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Apache_Stop.DoWork
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Apache Stop", TraceEventType.Information)
        'Stop Apache via BAT file
        Dim Apache_Stop_Process As New Process

        Try
            ' The writer appends (True), so the file only starts empty because the delete at the
            ' end of this block removed the previous copy; if an earlier run failed before that
            ' delete, its lines run again here.
            Using Apache_Stop_Process_File As New StreamWriter(Paths.Path_Temp & "\apache_stop.bat", True)
                Apache_Stop_Process_File.WriteLine("""" & Paths.Path_XAMPP & "\apache\bin\pv"" -f -k httpd.exe -q")
                ' Doubled quotes inside the VB strings put literal quotes around each path in the
                ' batch file, so paths containing spaces still work for cmd.
                Apache_Stop_Process_File.WriteLine("if exist """ & Paths.Path_XAMPP & "\apache\logs\httpd.pid"" (del """ & Paths.Path_XAMPP & "\apache\logs\httpd.pid"")")
            End Using
            Apache_Stop_Process.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            Apache_Stop_Process.StartInfo.FileName = Paths.Path_Temp & "\apache_stop.bat"
            Apache_Stop_Process.Start()
            ' Waits at most 1500 ms; if the batch file is still running after that, the delete
            ' below can fail and the exception box is shown.
            Apache_Stop_Process.WaitForExit(1500)
            File.Delete(Paths.Path_Temp & "\apache_stop.bat")
        Catch ex As Exception
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Error while stopping Apache!" & vbNewLine & vbNewLine & Paths.Path_Temp & "\apache_stop.bat" & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x0024", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "MySQL"

    ''' <summary>
    ''' Starts the MySQL server executable from Paths.Path_MySQL_Server with --defaults-file set to
    ''' the my.ini under the Path_XAMPP tree, hidden and without waiting.
    ''' </summary>
    Private Sub MySQL_Start_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles MySQL_Start.DoWork
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: MySQL Start", TraceEventType.Information)
        'Start MySQL via Procces start
        Dim MySQL_Start_Process As New ProcessStartInfo

        Try
            MySQL_Start_Process.FileName = Paths.Path_MySQL_Server
            MySQL_Start_Process.Arguments = "--defaults-file=""" & Paths.Path_XAMPP & "\mysql\bin\my.ini"""
            MySQL_Start_Process.WindowStyle = ProcessWindowStyle.Hidden
            Process.Start(MySQL_Start_Process)
        Catch ex As Exception
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Error while starting MySQL!" & vbNewLine & vbNewLine & Paths.Path_XAMPP & "\mysql\bin\mysqld.exe" & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x0023", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as Apache_Stop_DoWork: a temporary batch file ends mysqld.exe through pv and
    ''' then deletes the error log and the pid file.
    ''' </summary>
    Private Sub MySQL_Stop_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles MySQL_Stop.DoWork
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: MySQL Stop", TraceEventType.Information)
        'Stop MySQL via BAT file
        Dim MySQL_Stop_Process As New Process

        Try

            Using MySQL_Stop_Process_File As New StreamWriter(Paths.Path_Temp & "\mysql_stop.bat", True)
                MySQL_Stop_Process_File.WriteLine("""" & Paths.Path_XAMPP & "\apache\bin\pv"" -f -k mysqld.exe -q")
                ' %computername% is not expanded here; cmd replaces it when the batch file runs,
                ' so the .err file name matches the local machine name.
                MySQL_Stop_Process_File.WriteLine("if exist """ & Paths.Path_XAMPP & "\mysql\data\%computername%.err"" (del """ & Paths.Path_XAMPP & "\mysql\data\%computername%.err"")")
                MySQL_Stop_Process_File.WriteLine("if exist """ & Paths.Path_XAMPP & "\mysql\data\mysql.pid"" (del """ & Paths.Path_XAMPP & "\mysql\data\mysql.pid"")")
            End Using
            MySQL_Stop_Process.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            MySQL_Stop_Process.StartInfo.FileName = Paths.Path_Temp & "\mysql_stop.bat"
            MySQL_Stop_Process.Start()
            MySQL_Stop_Process.WaitForExit(1500)
            File.Delete(Paths.Path_Temp & "\mysql_stop.bat")
        Catch ex As Exception
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Error while stopping MySQL!" & vbNewLine & vbNewLine & Paths.Path_Temp & "\mysql_stop.bat" & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x0024", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Changes the MySQL root password with mysqladmin; e.Argument is the new password, and
    ''' My.Settings.Database_Password_Root holds the current one.
    ''' </summary>
    Private Sub MySQL_Update_Password_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles MySQL_Update_Password.DoWork
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: MySQL Password Change", TraceEventType.Information)
        'Change MySQL Password via Procces Start
        Dim MySQL_Update_Password_Process As New ProcessStartInfo

        Try
            MySQL_Update_Password_Process.FileName = Paths.Path_MySQL_Admin
            ' An empty stored password means root currently has none, so the -p option is left out
            ' entirely rather than passed an empty value.
            If My.Settings.Database_Password_Root = String.Empty Then
                MySQL_Update_Password_Process.Arguments = "-u root password " & QuoteArgument(CStr(e.Argument))
            Else
                ' QuoteArgument is placed directly after -p with no space, giving -p"old" on the
                ' command line.
                MySQL_Update_Password_Process.Arguments = "-u root -p" & QuoteArgument(My.Settings.Database_Password_Root) & " password " & QuoteArgument(CStr(e.Argument))
            End If
            MySQL_Update_Password_Process.WorkingDirectory = Paths.Path_XAMPP & "\mysql\bin"
            MySQL_Update_Password_Process.WindowStyle = ProcessWindowStyle.Hidden
            ' The setting changes only when mysqladmin has changed the password.
            Dim Password_Process As Process = Process.Start(MySQL_Update_Password_Process)
            ' Waits with no time limit, so this worker stays busy until mysqladmin exits.
            Password_Process.WaitForExit()
            If Password_Process.ExitCode = 0 Then
                ' Updating the setting only after exit code 0 keeps the stored password equal to
                ' the one the server accepts.
                My.Settings.Database_Password_Root = e.Argument
                My.Application.Log.WriteEntry("MySQL Password changed.", TraceEventType.Information)
            Else
                My.Application.Log.WriteEntry("An error occured!", TraceEventType.Critical)
                My.Application.Log.WriteEntry("Exit code: " & Password_Process.ExitCode, TraceEventType.Error)
                MessageBox.Show("Error while changing the MySQL password: Unknown!", "Errorcode: 0x0029", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Error while changing the MySQL password!" & vbNewLine & vbNewLine & Paths.Path_XAMPP & "\mysql\bin\mysqladmin.exe" & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x0029", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Wraps a value in double quotes and escapes each inner quote with a backslash; for example
    ''' ab"c becomes "ab\"c", and Nothing becomes "" so a missing password still yields a valid
    ''' argument.
    ''' </summary>
    Private Function QuoteArgument(ByVal value As String) As String
        If value Is Nothing Then value = String.Empty
        Return """" & value.Replace("""", "\""") & """"
    End Function

#End Region

#Region "Backups"

    ''' <summary>
    ''' Dumps one world database with the MySQL dump tool into My.Settings.Path_Backup; passing
    ''' exactly the Boolean False as the argument suppresses the message boxes, while errors are
    ''' still logged.
    ''' </summary>
    Private Sub Backup_Database_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Backup_Database.DoWork
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Database Backup", TraceEventType.Information)
        'Backup database via MySQL dumper
        Dim Database_Backup_Process As New Process
        ' Date parts are not zero-padded, so hour 9 and minute 5 give "9-5"; two dumps in the same
        ' minute produce the same file name.
        Dim Backupstring_Chernarus As String = Date.Now.Year.ToString() & "-" & Date.Now.Month.ToString() & "-" & Date.Now.Day.ToString() & "_" & Date.Now.Hour.ToString() & "-" & Date.Now.Minute.ToString() & "_dayz_chernarus_backup.sql"
        Dim Backupstring_Lingor As String = Date.Now.Year.ToString() & "-" & Date.Now.Month.ToString() & "-" & Date.Now.Day.ToString() & "_" & Date.Now.Hour.ToString() & "-" & Date.Now.Minute.ToString() & "_dayz_lingor_backup.sql"
        ' The backup folder is created outside the Try, so a failure here is not caught by this
        ' handler.
        If Not Directory.Exists(My.Settings.Path_Backup) Then Directory.CreateDirectory(My.Settings.Path_Backup)

        Try
            Database_Backup_Process.StartInfo.FileName = Paths.Path_MySQL_Dumper
            ' Only the exact value "dayz.lingor" selects the lingor database and file name; any
            ' other template, including an empty one, uses chernarus.
            If Config.Template = "dayz.lingor" Then
                Database_Backup_Process.StartInfo.Arguments = "--host=localhost --user=root --password=" & QuoteArgument(My.Settings.Database_Password_Root) & " --port=" & My.Settings.Database_Port & " --routines --databases " & My.Settings.Database_Name_Lingor & " --result-file=""" & My.Settings.Path_Backup & "\" & Backupstring_Lingor & """"
            Else
                Database_Backup_Process.StartInfo.Arguments = "--host=localhost --user=root --password=" & QuoteArgument(My.Settings.Database_Password_Root) & " --port=" & My.Settings.Database_Port & " --routines --databases " & My.Settings.Database_Name_Chernarus & " --result-file=""" & My.Settings.Path_Backup & "\" & Backupstring_Chernarus & """"
            End If
            Database_Backup_Process.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            Database_Backup_Process.Start()
            Database_Backup_Process.WaitForExit()
            ' False.Equals is True only for a boxed Boolean False, so Nothing or any other
            ' argument still shows the dialogs.
            If Not False.Equals(e.Argument) Then
                Select Case Database_Backup_Process.ExitCode
                    Case 0
                        My.Application.Log.WriteEntry("Dumped to '" & My.Settings.Path_Backup & "'.", TraceEventType.Information)
                        MessageBox.Show("Sucessfully dumped database to backup directory!", "Sucess!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Exit code 2 is reported to the user as MySQL not running, with a warning
                    ' instead of an error icon.
                    Case 2
                        My.Application.Log.WriteEntry("An error occured!", TraceEventType.Error)
                        My.Application.Log.WriteEntry("MySQL is not running.", TraceEventType.Error)
                        MessageBox.Show("Error while dumping the database: MySQL is not running!", "Errorcode: 0x1225", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case Else
                        My.Application.Log.WriteEntry("An error occured!", TraceEventType.Critical)
                        My.Application.Log.WriteEntry("Exit code: " & Database_Backup_Process.ExitCode, TraceEventType.Error)
                        MessageBox.Show("Error while dumping the database: Unknown!", "Errorcode: 0x1025", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Select
            End If
        Catch ex As Exception
            My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            If Not False.Equals(e.Argument) Then
                MessageBox.Show("Error while dumping the database: Exception!" & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x1025", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Copies Paths.Path_ServerConfig into the backup folder under a time-stamped .cfg name and
    ''' reports the result.
    ''' </summary>
    Private Sub Backup_Config_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Backup_Config.DoWork
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Config Backup", TraceEventType.Information)
        'Backup config via copy
        Dim Backupstring As String = Date.Now.Year.ToString() & "-" & Date.Now.Month.ToString() & "-" & Date.Now.Day.ToString() & "_" & Date.Now.Hour.ToString() & "-" & Date.Now.Minute.ToString() & "_config_backup.cfg"
        If Not Directory.Exists(My.Settings.Path_Backup) Then Directory.CreateDirectory(My.Settings.Path_Backup)

        Try
            ' Overwrite is True, so a second backup within the same minute replaces the first.
            File.Copy(Paths.Path_ServerConfig, My.Settings.Path_Backup & "\" & Backupstring, True)
            ' Checks that the target exists after the copy, which separates a copy that silently
            ' produced nothing from one that threw.
            If File.Exists(My.Settings.Path_Backup & "\" & Backupstring) Then
                My.Application.Log.WriteEntry("Sucessfully copied '" & Paths.Path_ServerConfig & "' to '" & My.Settings.Path_Backup & "\" & Backupstring & "'.", TraceEventType.Information)
                MessageBox.Show("Sucessfully copied config file to backup directory!", "Sucess!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                My.Application.Log.WriteEntry("An error occured!", TraceEventType.Critical)
                My.Application.Log.WriteEntry("File does not exist after copying.", TraceEventType.Error)
                MessageBox.Show("Error while copying the config file: Unknown!", "Errorcode: 0x20025", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Error while copying the configuration: Exception!" & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x20025", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "Restores"

    ''' <summary>
    ''' Restores a dump by writing a batch file that feeds the file named in e.Argument into the
    ''' MySQL client through cmd input redirection, then waits for it.
    ''' </summary>
    Private Sub Restore_Database_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Restore_Database.DoWork
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Database Restore", TraceEventType.Information)
        'Restore database via MySQL restore
        Dim Restore_Process As New Process

        Try
            ' Opened with False, so any earlier restoredatabase.bat is overwritten and only this
            ' one command runs.
            Using RestoreProcessFile As New StreamWriter(Paths.Path_Temp & "\restoredatabase.bat", False)
                ' e.Argument is inserted inside quotes as it stands, so it must be a full file
                ' path; no --databases option is given, so the dump itself must select its
                ' database.
                RestoreProcessFile.WriteLine("""" & Paths.Path_MySQL_Executable & """ --host=localhost --user=root --password=" & QuoteArgument(My.Settings.Database_Password_Root) & " --port=" & My.Settings.Database_Port & " < """ & e.Argument & """")
            End Using
            Restore_Process.StartInfo.FileName = Paths.Path_Temp & "\restoredatabase.bat"
            Restore_Process.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            Restore_Process.Start()
            Restore_Process.WaitForExit()
            ' The batch file's exit code is the exit code of its last command, which here is the
            ' MySQL client, so 0 means the import finished without error.
            Select Case Restore_Process.ExitCode
                Case 0
                    My.Application.Log.WriteEntry("Restored to database", TraceEventType.Information)
                    MessageBox.Show("Sucessfully restored database from backup directory!", "Sucess!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Else
                    My.Application.Log.WriteEntry("An error occured!", TraceEventType.Critical)
                    My.Application.Log.WriteEntry("Exit code: " & Restore_Process.ExitCode, TraceEventType.Error)
                    MessageBox.Show("Error while restoring the database: Unknown!", "Errorcode: 0x3025", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
            ' The delete runs only after a normal result; if an exception is thrown earlier, the
            ' batch file stays in Path_Temp until the next restore overwrites it.
            File.Delete(Paths.Path_Temp & "\restoredatabase.bat")
        Catch ex As Exception
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Error while restoring the database: Exception!" & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x3025", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the file named in e.Argument over Paths.Path_ServerConfig, replacing it, and reports
    ''' the outcome; an empty or missing source path goes to the exception branch.
    ''' </summary>
    Private Sub Restore_Config_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Restore_Config.DoWork
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Config Restore", TraceEventType.Information)
        'Restore config via copy
        Try
            File.Copy(e.Argument, Paths.Path_ServerConfig, True)
            My.Application.Log.WriteEntry("Config copied from '" & e.Argument & "' to '" & Paths.Path_ServerConfig & "'", TraceEventType.Information)
            MessageBox.Show("Sucessfully restored config file from backup directory!", "Sucess!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Error while restoring the configuration: Exception!" & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x4025", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Vehicles"

    ''' <summary>
    ''' Runs the vehicles.pl script from the Path_XAMPP tree with Perl, connecting as the dayz user
    ''' and passing the vehicle limit, the world and --cleanup.
    ''' </summary>
    Private Sub GenerateVehicles_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles GenerateVehicles.DoWork
        'Generate new instances of vehicles per Perl script
        Dim GenerationProcess As New Process

        Try
            GenerationProcess.StartInfo.FileName = Paths.Path_XAMPP & "\perl\bin\perl.exe"
            ' The same template test as the database backup chooses the database name and the
            ' --world value, so both always refer to the same world.
            If Config.Template = "dayz.lingor" Then
                GenerationProcess.StartInfo.Arguments = "-w """ & Paths.Path_XAMPP & "\install\vehicles.pl"" --hostname localhost --username dayz --password " & QuoteArgument(My.Settings.Database_Password_DayZ) & " --database " & My.Settings.Database_Name_Lingor & " --port " & My.Settings.Database_Port & " --limit " & My.Settings.Config_MaxVehicles & " --world lingor --cleanup"
            Else
                GenerationProcess.StartInfo.Arguments = "-w """ & Paths.Path_XAMPP & "\install\vehicles.pl"" --hostname localhost --username dayz --password " & QuoteArgument(My.Settings.Database_Password_DayZ) & " --database " & My.Settings.Database_Name_Chernarus & " --port " & My.Settings.Database_Port & " --limit " & My.Settings.Config_MaxVehicles & " --world chernarus --cleanup"
            End If
            GenerationProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            GenerationProcess.Start()
            ' This log entry is written only after Start succeeds, so a missing perl.exe produces
            ' the exception entry without it.
            My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Vehicle Generation Scrip started", TraceEventType.Information)
            GenerationProcess.WaitForExit()
            ' The message box treats any nonzero exit code of the script as a failure and reports
            ' its code only in the log.
            If GenerationProcess.ExitCode = 0 Then
                My.Application.Log.WriteEntry("Vehicle script exited with code 0", TraceEventType.Information)
                MessageBox.Show("Sucessfully generated new randomly damaged vehicles!", "Sucess!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                My.Application.Log.WriteEntry("An error occured!", TraceEventType.Critical)
                My.Application.Log.WriteEntry("Exit code: " & GenerationProcess.ExitCode, TraceEventType.Error)
                MessageBox.Show("Error while generating vehicles: Unkown!", "Errorcode: 0x1026", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Error while generating vehicles!" & vbNewLine & vbNewLine & "Exception: " & ex.Message, "Errorcode: 0x0026", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Applications as Child"

    ''' <summary>
    ''' Docks the main window of a running process into panel p and maximizes it there;
    ''' CallingApplication is a process name without the .exe extension, as GetProcessesByName
    ''' expects.
    ''' </summary>
    Public Sub SetApplicationAsChild(ByVal CallingApplication As String, ByVal p As System.Windows.Forms.Panel)

        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Setting application '" & CallingApplication & "' as child to '" & p.Name & "'", TraceEventType.Information)
        ' Only the first matching process is used; with no match the array is empty and indexing
        ' it throws.
        Dim app As Process = System.Diagnostics.Process.GetProcessesByName(CallingApplication)(0)

        ' MainWindowHandle is zero until the process has a visible main window. In that case
        ' nothing is docked and DockedWindow keeps its previous value.
        If Not app.MainWindowHandle = 0 Then
            ' Reparenting happens before maximizing, so the window fills the panel and not the
            ' screen.
            SetParent(app.MainWindowHandle, p.Handle)
            ShowWindow(app.MainWindowHandle, SW_MAXIMIZE)
            DockedWindow = app.MainWindowHandle
        End If

    End Sub

    ''' <summary>
    ''' Gives the last docked window back to the desktop by setting a null parent, then restores it
    ''' to normal size; with no earlier dock both calls receive a zero handle.
    ''' </summary>
    Public Sub ReleaseApplicationAsChild()
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Releasing Applications, Deleting Parents", TraceEventType.Information)
        SetParent(DockedWindow, Nothing)
        ShowWindow(DockedWindow, SW_NORMAL)
    End Sub

#End Region

#Region "Registry Commands"

    ''' <summary>
    ''' Reads a registry value through the late-bound WScript.Shell COM object; any error, such as a
    ''' missing key, jumps to Failed and returns Nothing.
    ''' </summary>
    Function RegRead(ByVal path As String) As String
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Reading Registry value: '" & path & "'", TraceEventType.Information)
        On Error GoTo Failed
        Return CreateObject("WScript.Shell").RegRead(path)
' The label is reached only through the error handler, because a successful read has already
' returned.
Failed: Return Nothing
    End Function

    ''' <summary>
    ''' Writes a registry value through WScript.Shell with the given type, REG_SZ by default, and
    ''' returns True on success or False on any error.
    ''' </summary>
    Function RegWrite(ByVal path As String, ByVal value As String, Optional ByVal type As String = "REG_SZ") As Boolean
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Writing Registry value: '" & value & "' to '" & path & "'", TraceEventType.Information)
        On Error GoTo Failed
        CreateObject("WScript.Shell").RegWrite(path, value, type)
        Return True
Failed: Return False
    End Function

#End Region

#Region "Download Approveal and BattlEye Status"

    ''' <summary>
    ''' Downloads a page with a GET request and returns its body as a string, or "Not available" on
    ''' any failure, so callers cannot tell that text from a page that really contains it.
    ''' </summary>
    Public Function WebRead(ByVal page As String) As Object
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Requesting webpage '" & page & "'", TraceEventType.Information)
        Try
            Dim request = System.Net.WebRequest.Create(page)
            request.Method = "GET"
            ' The Using blocks dispose the reader and the response even though Return leaves from
            ' inside them.
            Using response = request.GetResponse
                Using reader As New System.IO.StreamReader(response.GetResponseStream)
                    Return reader.ReadToEnd
                End Using
            End Using
        Catch ex As Exception
            Return "Not available"
        End Try
    End Function

#End Region

#Region "IsProcessup"

    ''' <summary>
    ''' Returns True if any running process name begins with the given text; the test is a
    ''' case-sensitive prefix match, so "mysql" also matches "mysqld".
    ''' </summary>
    Public Function GetProcessState(ByVal name As String) As Boolean
        ' The process list is a snapshot, so a process can end between this call and reading its
        ' name.
        For Each p As Process In Process.GetProcesses
            ' Under Mono the name of a process that has ended since the list was taken cannot be
            ' read; such a process is passed over, as Windows leaves it out of the list.
            Try
                If p.ProcessName.StartsWith(name) Then Return True
            Catch ex As InvalidOperationException
            End Try
        Next
        Return False
    End Function

#End Region

#Region "Setup XML"

    ''' <summary>
    ''' Reads Setup.xml from Paths.Path_Controlcenter, if it exists, and copies the Path_ArmA
    ''' element's content into Paths.Path_ArmA; every other element is ignored.
    ''' </summary>
    Public Sub SetupRead()
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Reading Setup.xml", TraceEventType.Information)
        If File.Exists(Paths.Path_Controlcenter & "\Setup.xml") Then
            ' The reader is only closed at the end, so an exception thrown while reading leaves
            ' the file open.
            Dim aReader As XmlReader = New XmlTextReader(Paths.Path_Controlcenter & "\Setup.xml")
            Do While aReader.Read
                ' Only element nodes are inspected, so text, comments and end tags are passed over
                ' by the loop.
                Select Case aReader.NodeType
                    Case XmlNodeType.Element
                        Select Case aReader.Name
                            'Paths
                            Case "Path_ArmA"
                                ' ReadInnerXml returns raw markup, so entities such as &amp; are
                                ' kept as written and not decoded.
                                Paths.Path_ArmA = aReader.ReadInnerXml
                                ' If the element appears more than once, each occurrence
                                ' overwrites the previous one, so the last value in the file wins.
                                My.Application.Log.WriteEntry("Path_ArmA value updated to '" & Paths.Path_ArmA & "'", TraceEventType.Information)
                        End Select
                End Select
            Loop
            ' Close is reached only after Read returns False at the end of the document.
            aReader.Close()
        End If
    End Sub

#End Region

End Module
