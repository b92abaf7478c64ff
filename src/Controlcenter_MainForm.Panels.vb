' Drives the main window of a server control center: starting the database and web server
' processes, switching between the configuration, database and administration panels, backing up
' and restoring, following the server logs, and writing each setting back to its file.
' Controlcenter_Start, also reached from Controlcenter_Update when the user accepts an outdated
' setup, sets the working folder, timers, services, runtime entries and the two embedded browsers.
' The shared Configuration object is the hub: DisplayConfiguration fills it from every file
' through the GetConfiguration_* readers and copies it into the controls, and most Leave handlers
' copy a control back into it and hand the value to the SetConfiguration_* writer for the file
' that setting belongs to. Long work runs in BackgroundWorker components started from clicks and
' timers, while three timers poll service state, tail the RPT log and trigger timed database
' backups.
Imports System.IO
Imports System.Reflection

Partial Public Class Controlcenter_MainForm
    Inherits System.Windows.Forms.Form

#Region "Program start and setup"

    ''' <summary>
    ''' Runs the startup sequence in a fixed order: working folder, timer, services, configuration
    ''' reads, runtime writes, template patch, server configuration, version check, then the two
    ''' browsers. The service test Not (running Xor busy) gives, for a stopped process with an idle
    ''' worker, Not (False Xor False) = True, so the worker starts; for a running process with an
    ''' idle worker it gives Not (True Xor False) = False and nothing is started. Because the
    ''' directory is changed first, any relative path used later in this sequence resolves against
    ''' the ArmA folder.
    ''' </summary>
    Private Sub Controlcenter_Start()
        ' Changing to ArmA path for proper start

        Directory.SetCurrentDirectory(Paths.Path_ArmA)

        ' Set backup path
        Config_Path_Backup.Text = Paths.Path_Backup

        ' Start timers if not allready running
        If ServiceStateTimer.Enabled = False Then ServiceStateTimer.Start()

        ' Starting database if not allready running and not busy to start/stop
        ' Yes, i know this complares are bad, but it will work for now, i am sure about it
        If Not (Tools.GetProcessState("mysqld") Xor MySQL_Start.IsBusy) Then MySQL_Start.RunWorkerAsync()

        ' Starting web server if not allready running and not busy to start/stop
        ' Yes, i know this complares are bad, but it will work for now, i am sure about it
        If Not (Tools.GetProcessState("httpd") Xor Apache_Start.IsBusy) Then Apache_Start.RunWorkerAsync()

        ' Get latest configuration
        GetConfiguration_DayZAdmin()
        ' GetConfiguration_Config runs before the Template test below, which reads
        ' Configuration.Template.
        GetConfiguration_Config()

        ' Update runtime information only
        SetConfiguration_DayZAdmin(Index_ToolDatabaseName, "")
        ' Each runtime entry is handed an empty string here; what the admin tool file ends up
        ' holding for it is decided inside SetConfiguration_DayZAdmin.
        SetConfiguration_DayZAdmin(Index_ToolDatabasePassword, "")
        SetConfiguration_DayZAdmin(Index_ToolGamePath, "")
        SetConfiguration_DayZAdmin(Index_ToolExePath, "")
        SetConfiguration_DayZAdmin(Index_ToolConfigPath, "")

        ' Prepare some patches against older versions
        If Configuration.Template = "dayz.lingor" Then
            ' Every start writes the server string chosen by Template, so any earlier value in
            ' this field is replaced.
            SetConfiguration_DayZAdmin(Index_ToolServerString, "@DayZ_Lingor;@DayZ_Lingor_Island")
        Else
            ' Every template other than exactly "dayz.lingor", including "dayz.chernarus", an
            ' empty one or an unknown one, gets the plain "@DayZ" list.
            SetConfiguration_DayZAdmin(Index_ToolServerString, "@DayZ")
        End If

        ' Read server configuration
        ConfigRead()

        ' Version check
        If Not Version_Online = "Not available" Then
            ' Version_Online is only compared against the literal "Not available"; any other text,
            ' even one that is not a version number, goes on to the comparison.
            Dim OnlineVersion As New AssemblyVersionAttribute(Version_Online)
            Dim LocalVersion As New AssemblyVersionAttribute(My.Application.Info.Version.ToString)

            If Not OnlineVersion.Match(LocalVersion) Then
                ' Only a notice is shown; startup carries on with the local version either way.
                MsgBox("Your local Controlcenter version does not match the online one! Please follow the instructions to update to latest found in the forums ...", MsgBoxStyle.Information, "New updates!")
            End If
        End If

        ' Launch admin tool
        Browser_AdminTool.Navigate(Paths.Adress_AdminTool)

        ' Launch chive
        Browser_Chive.Navigate(Paths.Adress_Chive)
    End Sub

    ''' <summary>
    ''' Used when no usable configuration exists: after the error box the form is closed, and none
    ''' of Controlcenter_Start runs.
    ''' </summary>
    Private Sub Controlcenter_Setup()
        ' Wath to do if no valid config present
        MessageBox.Show("Please install the server with the Set Up Wizard before using the Controlcenter!", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user carry on with an outdated configuration: OK runs the full startup, while
    ''' Cancel or closing the box with its close button closes the form.
    ''' </summary>
    Private Sub Controlcenter_Update()
        ' What to do if a outdated config present consist of needed vars but from a older version
        If MessageBox.Show("It is highly recommended to update the server with the Set Up Wizard before using this version of the Controlcenter!", "Warning!", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
            Controlcenter_Start()
        Else
            Me.Close()
        End If
    End Sub

#End Region

#Region "Display Functions"

    ''' <summary>
    ''' Reads every configuration file again before touching a control, so each opening of the
    ''' configuration panel shows what is on disk now. Setting the controls in code raises no Leave
    ''' event, so filling them writes nothing back; only a user leaving a control triggers its
    ''' writer.
    ''' </summary>
    Private Sub DisplayConfiguration()
        GetConfiguration_Config()
        GetConfiguration_Basic()
        GetConfiguration_BattlEye()
        GetConfiguration_Difficulty()
        GetConfiguration_VehicleScript()
        GetConfiguration_DayZAdmin()
        GetConfiguration_ServerPbo()

        ' config.cfg Tab
        Config_Name.Text = Configuration.Hostname
        Config_RequiredBuild.Text = Configuration.RequiredBuild
        Config_ReportingIP.SelectedItem = Configuration.ReportingIP
        Config_MaxPlayers.Value = Configuration.MaxPlayers
        Config_Message.Text = Configuration.Message
        Config_MessageInterval.Value = Configuration.MessageInterval
        ' The stored flag disables voice while the box enables it, so the mapping is inverted:
        ' DisableVon 0 checks the box and any other value unchecks it.
        If Configuration.DisableVon = 0 Then
            Config_VonEnabled.CheckState = CheckState.Checked
        Else
            Config_VonEnabled.CheckState = CheckState.Unchecked
        End If
        Config_VonCodecQuality.Value = Configuration.VonCodecQuality
        Config_VerifySignatures.Value = Configuration.VerifySignatures
        Config_RegularCheck.Text = Configuration.RegularCheck

        ' ServerDZ.pbo Tab
        Config_Difficulty.SelectedItem = Configuration.Difficulty
        Config_Template.SelectedItem = Configuration.Template
        ' Any non-zero Persistent checks the box and KickDuplicate below follows the same
        ' 0-means-off rule, whereas BattlEye is only checked for exactly 1, so a stored 2 would
        ' check Persistent but leave BattlEye unchecked.
        If Configuration.Persistent = 0 Then
            Config_Persistent.CheckState = CheckState.Unchecked
        Else
            Config_Persistent.CheckState = CheckState.Checked
        End If

        ' Security Tab
        If Configuration.KickDuplicate = 0 Then
            Config_KickDuplicate.CheckState = CheckState.Unchecked
        Else
            Config_KickDuplicate.CheckState = CheckState.Checked
        End If
        Config_onUserConnected.Text = Configuration.onUserConnected
        Config_onUserDisconnected.Text = Configuration.onUserDisconnected
        Config_onUnsignedData.Text = Configuration.onUnsignedData
        Config_onHackedData.Text = Configuration.onHackedData
        Config_onDifferentData.Text = Configuration.onDifferentData
        Config_DoubleIdDetected.Text = Configuration.DoubleIdDetected
        Config_Password.Text = Configuration.Password
        Config_AdminPassword.Text = Configuration.AdminPassword
        Config_RconPassword.Text = Configuration.RConPassword
        If Configuration.Battleye = 1 Then
            Config_BattlEyeEnabled.CheckState = CheckState.Checked
        Else
            Config_BattlEyeEnabled.CheckState = CheckState.Unchecked
        End If
        Config_MaxPing.Value = Configuration.MaxPing

        ' Vehicles Tab
        ' Initialize vehicle vightning
        Config_VehicleList.Items.Clear()
        ' Items are added in List_VehicleNames order and checked when VehicleList holds the name;
        ' Config_VehicleList_Leave uses these positions as indices into Vehicle_Limits and
        ' Vehicle_Chances. Clearing first keeps repeated openings of the panel from stacking
        ' duplicate entries.
        For Each name As String In List_VehicleNames
            If VehicleList.Contains(name) Then
                Config_VehicleList.Items.Add(name, True)
            Else
                Config_VehicleList.Items.Add(name, False)
            End If
        Next

        ' Tuning Tab
        Config_TerrainGrid.Value = Configuration.TerrainGrid
        Config_ViewDistance.Value = Configuration.ViewDistance
        Config_MinBandwidth.Value = Configuration.MinBandwidth
        Config_MaxBandwidth.Value = Configuration.MaxBandwidth
        Config_MaxMessagesSent.Value = Configuration.MaxMessagesSent
        Config_MaxSizeGuaranteed.Value = Configuration.MaxSizeGuaranteed
        Config_MaxSizeNonguaranteed.Value = Configuration.MaxSizeNonguaranteed
        Config_MinErrorToSend.Value = Configuration.MinErrorToSend
        Config_MinErrorToSendNear.Value = Configuration.MinErrorToSendNear
        Config_MaxPacketSize.Value = MaxPacketSize
        Config_MaxCustomFileSize.Value = Configuration.MaxCustomFileSize
        Config_MaxMem.Value = Configuration.MaxMemory
        Config_CPUCount.Value = Configuration.CpuCount
        ' A True value checks the box; Config_DayTimeMode_Leave later compares the box with
        ' Configuration.DayTimeMode to decide whether to swap packages.
        If DayTimeMode Then
            Config_DayTimeMode.CheckState = CheckState.Checked
        Else
            Config_DayTimeMode.CheckState = CheckState.Unchecked
        End If
    End Sub

#End Region

#Region "User Functions"

#Region "Menu"

#Region "Configuration"


    ''' <summary>
    ''' Pressed feedback: the menu button turns dark red while the mouse is held and white again on
    ''' release; the same pair is repeated for every menu button below.
    ''' </summary>
    Private Sub Button_Menu_Configuration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Menu_Configuration.MouseDown
        Button_Menu_Configuration.BackColor = Color.DarkRed
    End Sub

    Private Sub Button_Menu_Configuration_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Menu_Configuration.MouseUp
        Button_Menu_Configuration.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Switches to the configuration panel: only its four tab buttons stay enabled, the other two
    ''' panels are hidden, and the values are reloaded from disk through DisplayConfiguration on
    ''' every click.
    ''' </summary>
    Private Sub Button_Menu_Configuration_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Menu_Configuration.Click
        Button_Menu_Configuration.BackColor = Color.White
        Button_Menu_Basic.Enabled = True
        Button_Menu_Security.Enabled = True
        Button_Menu_Vehicles.Enabled = True
        Button_Menu_Tuning.Enabled = True
        Button_Menu_Server.Enabled = False
        Button_Menu_Local.Enabled = False
        Button_Menu_Logs.Enabled = False
        Button_Menu_Backup.Enabled = False
        Panel_Configuration.Visible = True
        Panel_Database.Visible = False
        Panel_Administration.Visible = False
        DisplayConfiguration()
    End Sub

    Private Sub Button_Menu_Configuration_Basic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Menu_Basic.Click
        ' Tab indices 0 to 3 map to Basic, Security, Vehicles and Tuning by position, so
        ' reordering the pages in Tabs_Configuration changes which page each button opens.
        Tabs_Configuration.SelectTab(0)
    End Sub

    Private Sub Button_Menu_Configuration_Security_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Menu_Security.Click
        Tabs_Configuration.SelectTab(1)
    End Sub

    Private Sub Button_Menu_Configuration_Vehicles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Menu_Vehicles.Click
        Tabs_Configuration.SelectTab(2)
    End Sub

    Private Sub Button_Menu_Configuration_Tuning_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Menu_Tuning.Click
        Tabs_Configuration.SelectTab(3)
    End Sub

#End Region

#Region "Database"

    Private Sub Button_Menu_Database_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Menu_Database.MouseDown
        Button_Menu_Database.BackColor = Color.DarkRed
    End Sub

    Private Sub Button_Menu_Database_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Menu_Database.MouseUp
        Button_Menu_Database.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The database panel has no sub-pages, so all eight sub-buttons are disabled; unlike the
    ''' configuration button, nothing is reloaded here.
    ''' </summary>
    Private Sub Button_Menu_Database_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Menu_Database.Click
        Button_Menu_Database.BackColor = Color.White
        Button_Menu_Basic.Enabled = False
        Button_Menu_Security.Enabled = False
        Button_Menu_Vehicles.Enabled = False
        Button_Menu_Tuning.Enabled = False
        Button_Menu_Server.Enabled = False
        Button_Menu_Local.Enabled = False
        Button_Menu_Logs.Enabled = False
        Button_Menu_Backup.Enabled = False
        Panel_Configuration.Visible = False
        Panel_Database.Visible = True
        Panel_Administration.Visible = False
    End Sub


#End Region

#Region "Administration"

    Private Sub Button_Menu_Administration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Menu_Administration.MouseDown
        Button_Menu_Administration.BackColor = Color.DarkRed
    End Sub

    Private Sub Button_Menu_Administration_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Menu_Administration.MouseUp
        Button_Menu_Administration.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Enables the four administration sub-buttons; making this panel visible is also what lets
    ''' ServiceStateTimer_Tick refresh the service buttons.
    ''' </summary>
    Private Sub Button_Menu_Administration_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Menu_Administration.Click
        Button_Menu_Administration.BackColor = Color.White
        Button_Menu_Basic.Enabled = False
        Button_Menu_Security.Enabled = False
        Button_Menu_Vehicles.Enabled = False
        Button_Menu_Tuning.Enabled = False
        Button_Menu_Server.Enabled = True
        Button_Menu_Local.Enabled = True
        Button_Menu_Logs.Enabled = True
        Button_Menu_Backup.Enabled = True
        Panel_Configuration.Visible = False
        Panel_Database.Visible = False
        Panel_Administration.Visible = True
    End Sub

    ''' <summary>
    ''' Indices 0 to 3 select Server, Local, Logs and Backup by position in Tabs_Administration.
    ''' </summary>
    Private Sub Button_Menu_Administration_Server_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Menu_Server.Click
        Tabs_Administration.SelectTab(0)
    End Sub

    Private Sub Button_Menu_Administration_Local_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Menu_Local.Click
        Tabs_Administration.SelectTab(1)
    End Sub

    Private Sub Button_Menu_Administration_Logs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Menu_Logs.Click
        Tabs_Administration.SelectTab(2)
    End Sub

    Private Sub Button_Menu_Administration_Backup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Menu_Backup.Click
        Tabs_Administration.SelectTab(3)
    End Sub

#End Region

#Region "Info"

    Private Sub Button_Menu_Info_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Menu_Info.MouseDown
        Button_Menu_Info.BackColor = Color.DarkRed
    End Sub

    Private Sub Button_Menu_Info_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Menu_Info.MouseUp
        Button_Menu_Info.BackColor = Color.White
    End Sub

    Private Sub Button_Menu_Info_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Menu_Info.Click
        ' Show opens the info window without blocking, so the main form stays usable while it is
        ' open.
        InfoForm.Show()
    End Sub

#End Region

#Region "Exit"

    Private Sub Button_Menu_Exit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Menu_Exit.MouseDown
        Button_Menu_Exit.BackColor = Color.DarkRed
    End Sub

    Private Sub Button_Menu_Exit_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Menu_Exit.MouseUp
        Button_Menu_Exit.BackColor = Color.White
    End Sub

    Private Sub Button_Menu_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Menu_Exit.Click
        Me.Close()
    End Sub

#End Region

#End Region

#Region "Backup"

    Private Sub Button_BackupDatabase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Backup_Database.Click
        ' RunWorkerAsync throws InvalidOperationException while the worker is still busy, so a
        ' click before the previous run has finished starts no other.
        If Backup_Database.IsBusy = False Then Backup_Database.RunWorkerAsync()
    End Sub

    Private Sub Button_BackupConfig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Backup_Config.Click
        ' Same busy guard as the database backup. Both buttons start their worker with no
        ' argument, while BackupTimer_Tick passes False.
        If Backup_Config.IsBusy = False Then Backup_Config.RunWorkerAsync()
    End Sub

#End Region

#Region "Restore"

    Private Sub Button_RestoreDatabase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Restore_Database.Click
        ' A restore is only offered while a mysqld process exists; the check is made once, at the
        ' click, before the dialog opens.
        If Tools.GetProcessState("mysqld") Then
            Using Dialog_File As New OpenFileDialog
                Dialog_File.Filter = "SQL Dumps|*.sql"
                ' The dialog opens in the backup folder currently held in Paths.Path_Backup, which
                ' Button_Path_Backup_Click can change.
                Dialog_File.InitialDirectory = Paths.Path_Backup

                If Dialog_File.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' In VB, comparing a String to Nothing with = treats Nothing as an empty
                    ' string, so both a missing and an empty file name are skipped.
                    If Not Dialog_File.FileName = Nothing Then
                        ' The chosen path goes to the worker as its argument, so the restore runs
                        ' off the UI thread.
                        Restore_Database.RunWorkerAsync(Dialog_File.FileName)
                    End If
                End If
            End Using
        Else
            MsgBox("MySQL has to be running for restore!", MsgBoxStyle.Exclamation, "Warning!")
        End If
    End Sub

    ''' <summary>
    ''' Unlike the database restore, no process has to be running; the chosen .cfg path is handed to
    ''' Restore_Config the same way.
    ''' </summary>
    Private Sub Button_RestoreConfig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Restore_Config.Click
        Using Dialog_File As New OpenFileDialog
            Dialog_File.Filter = "Config Files|*.cfg"
            Dialog_File.InitialDirectory = Paths.Path_Backup

            If Dialog_File.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Not Dialog_File.FileName = Nothing Then
                    Restore_Config.RunWorkerAsync(Dialog_File.FileName)
                End If
            End If
        End Using
    End Sub

#End Region

#Region "Path_Backup"

    ''' <summary>
    ''' Cancel leaves both the shared path and the box unchanged; after OK, later backups and the
    ''' restore dialogs use the new folder.
    ''' </summary>
    Private Sub Button_Path_Backup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Path_Backup.Click
        If Dialog_Path_Backup.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Paths.Path_Backup = Dialog_Path_Backup.SelectedPath
            Config_Path_Backup.Text = Dialog_Path_Backup.SelectedPath
        End If
    End Sub

#End Region

#Region "Logs"

    ''' <summary>
    ''' The length of the RPT log that is already shown, so each tick appends only what the log
    ''' gained since.
    ''' </summary>
    Private Monitoring_LastFileSize As Long = 0

    ''' <summary>
    ''' The timer's state decides whether the link starts or stops the monitor, and the caption
    ''' follows it.
    ''' </summary>
    Private Sub Button_StartMonitoring_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Button_StartMonitoring.LinkClicked
        If MonitoringTimer.Enabled Then
            ' Stopping leaves Monitoring_LastFileSize as it is, so a later restart resumes after
            ' the text already shown instead of appending the whole log again.
            MonitoringTimer.Stop()
            Button_StartMonitoring.Text = "arma2oaserver.rpt (Start monitoring)"
        Else
            If File.Exists(Paths.Path_Logfile_Rpt) Then
                MonitoringTimer.Start()
                Button_StartMonitoring.Text = "arma2oaserver.rpt (Stop monitoring)"
            Else
                ' The timer is not started when the file is missing, so the caption keeps offering
                ' Start.
                MsgBox("Unable to find the logfile!" & vbNewLine & vbNewLine & Paths.Path_Logfile_Rpt, MsgBoxStyle.Exclamation, "Warning!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends only the new part of the RPT log. Trace: the first tick, with offset 0, reads the
    ''' whole file; if the log then grows from 1000 to 1200 bytes, the next tick seeks to 1000 and
    ''' appends 200 bytes; if it shrinks to 500 bytes, the seek is skipped, all 500 are read again
    ''' and the offset becomes 500. A missing file makes the tick do nothing while the timer keeps
    ''' running.
    ''' </summary>
    Private Sub MonitoringTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonitoringTimer.Tick
        If File.Exists(Paths.Path_Logfile_Rpt) Then
            Try
                ' The server keeps the log open for writing, so it is shared for reading and writing.
                Using Log_Stream As FileStream = File.Open(Paths.Path_Logfile_Rpt, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    ' A log shorter than the part already shown was started anew, so it is read
                    ' from its beginning.
                    If Log_Stream.Length >= Monitoring_LastFileSize Then Log_Stream.Position = Monitoring_LastFileSize
                    ' Disposing the reader also closes the underlying stream; the outer Using then
                    ' disposes it again, which FileStream tolerates.
                    Using Log_Reader As New StreamReader(Log_Stream)
                        ' The box is never cleared, so it keeps everything read since monitoring
                        ' first started.
                        LogText_RptLog.AppendText(Log_Reader.ReadToEnd())
                        ' After ReadToEnd the stream sits at the end of the file, so Position is
                        ' the byte length read so far and becomes the next starting offset.
                        Monitoring_LastFileSize = Log_Stream.Position
                    End Using
                End Using
            Catch exc As Exception
                ' A failed read is tried again on the next tick
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Unlike the RPT monitor, this reads on demand only; a missing file does nothing and shows no
    ''' message, and a failed read leaves the box with its previous text.
    ''' </summary>
    Private Sub Button_ReloadServerLog_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Button_ReloadServerLog.LinkClicked
        If File.Exists(Paths.Path_Logfile_Server) Then
            Try
                ' The box is replaced with the whole log on each reload.
                LogText_ServerLog.Text = File.ReadAllText(Paths.Path_Logfile_Server)
            Catch exc As Exception
                MsgBox("Unable to reload the server log!" & vbNewLine & vbNewLine & "Exception: " + exc.Message, MsgBoxStyle.Critical, "Errorcode: 0x0291")
            End Try
        End If
    End Sub

#End Region

#Region "Configuration"

#Region "Tools"

#Region "MySQL_Password"

    ''' <summary>
    ''' Only the in-memory Password_Root changes; it is taken when the box loses focus and is not
    ''' written to any file here.
    ''' </summary>
    Private Sub Config_MySQL_Password_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_MySQL_Password.Leave
        Password_Root = Config_MySQL_Password.Text
    End Sub

#End Region

#Region "Database Functions"

    ''' <summary>
    ''' Navigation is requested right after the worker is started, without waiting for it to finish.
    ''' </summary>
    Private Sub Button_ApacheStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Apache_Start.Click
        Apache_Start.RunWorkerAsync()
        Browser_AdminTool.Navigate(Paths.Adress_AdminTool)
        Browser_Chive.Navigate(Paths.Adress_Chive)
    End Sub

    Private Sub Button_ApacheStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Apache_Stop.Click
        Apache_Stop.RunWorkerAsync()
    End Sub

    Private Sub Button_MySQLStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_MySQL_Start.Click
        MySQL_Start.RunWorkerAsync()
    End Sub

    Private Sub Button_MySQLStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_MySQL_Stop.Click
        MySQL_Stop.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Each service offers only Start or only Stop, as its process is running or not. The buttons
    ''' are refreshed only while the administration panel is visible.
    ''' </summary>
    Private Sub ServiceStateTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ServiceStateTimer.Tick
        If Panel_Administration.Visible Then
            Dim Apache_Running As Boolean = Tools.GetProcessState("httpd")
            Button_Apache_Start.Enabled = Not Apache_Running
            Button_Apache_Stop.Enabled = Apache_Running

            Dim MySQL_Running As Boolean = Tools.GetProcessState("mysqld")
            Button_MySQL_Start.Enabled = Not MySQL_Running
            Button_MySQL_Stop.Enabled = MySQL_Running
        End If
    End Sub

#End Region

#Region "Tuning - VehicleScript"

    Private Sub Button_RunVehicleScript_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_GenerateVehicles.Click
        GenerateVehicles.RunWorkerAsync()
    End Sub

#End Region

#End Region

#Region "BackupTimer"

#Region "BackupTimerInterval"

    Private Sub BackupTimerInterval_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackupTimerInterval.ValueChanged
        ' The control holds minutes and the timer takes milliseconds: 15 becomes 15 * 60000 =
        ' 900000.
        BackupTimer.Interval = BackupTimerInterval.Value * 60000
    End Sub

    Private Sub Button_BackupTimer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_BackupTimer.Click
        ' The toggle state lives in the caption itself; a caption other than exactly "Start" or
        ' "Stop" matches no case and the click does nothing.
        Select Case Button_BackupTimer.Text
            Case "Start"
                BackupTimer.Start()
                Button_BackupTimer.Text = "Stop"
            Case "Stop"
                BackupTimer.Stop()
                Button_BackupTimer.Text = "Start"
        End Select
    End Sub

#End Region

#Region "BackupTimer Tick"

    Private Sub BackupTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackupTimer.Tick
        ' A tick that comes while the previous backup still runs is skipped. False keeps the
        ' worker's result dialogs away, so timed backups only write the log.
        If Backup_Database.IsBusy = False Then Backup_Database.RunWorkerAsync(False)
    End Sub

#End Region

#End Region

#Region "config.cfg"

#Region "Name"

    ''' <summary>
    ''' Each config.cfg handler in this region keeps Configuration and the file in step: the field
    ''' is set first, then SetConfiguration_Config writes the same value. Hostname, password,
    ''' passwordAdmin, regularCheck and the script handlers pass an entry name as the third
    ''' argument, while the rest pass an empty string. Leave fires on every focus loss, so the entry
    ''' is rewritten even when the text did not change.
    ''' </summary>
    Private Sub Config_Name_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_Name.Leave
        Configuration.Hostname = Config_Name.Text
        SetConfiguration_Config(Configuration.Index_Hostname, Config_Name.Text, "hostname")
    End Sub

#End Region

#Region "Password"

    Private Sub Config_Password_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Config_Password.Leave
        Configuration.Password = Config_Password.Text
        SetConfiguration_Config(Configuration.Index_Password, Config_Password.Text, "password")
    End Sub

#End Region

#Region "AdminPassword"

    Private Sub Config_AdminPassword_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_AdminPassword.Leave
        Configuration.AdminPassword = Config_AdminPassword.Text
        SetConfiguration_Config(Configuration.Index_AdminPassword, Config_AdminPassword.Text, "passwordAdmin")
    End Sub

#End Region

#Region "MaxPlayers"

    Private Sub Config_MaxPlayers_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_MaxPlayers.Leave
        Configuration.MaxPlayers = Config_MaxPlayers.Value.ToString
        ' Numeric settings are kept and written as the text of the control's Value.
        SetConfiguration_Config(Configuration.Index_MaxPlayers, Config_MaxPlayers.Value.ToString, "")
    End Sub

#End Region

#Region "BattlEye"

    Private Sub Config_BattlEyeEnabled_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_BattlEyeEnabled.Leave
        ' Configuration keeps "1" or "0", but the writer receives the CheckState name, "Checked"
        ' or "Unchecked"; an Indeterminate box counts as "0" in Configuration and is passed as
        ' "Indeterminate".
        If Config_BattlEyeEnabled.CheckState = CheckState.Checked Then
            Configuration.Battleye = "1"
        Else
            Configuration.Battleye = "0"
        End If
        SetConfiguration_Config(Configuration.Index_BattlEye, Config_BattlEyeEnabled.CheckState.ToString, "")
    End Sub

#End Region

#Region "ReportingIP"

    Private Sub Config_ReportingIP_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_ReportingIP.Leave
        ' SelectedItem is Nothing when no entry is selected, and that is what both Configuration
        ' and the writer then receive.
        Configuration.ReportingIP = Config_ReportingIP.SelectedItem
        SetConfiguration_Config(Configuration.Index_ReportingIP, Config_ReportingIP.SelectedItem, "")
    End Sub

#End Region

#Region "Message"

    Private Sub Config_Message_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_Message.Leave
        Configuration.Message = Config_Message.Text
        SetConfiguration_Config(Configuration.Index_Message, Config_Message.Text, "")
    End Sub

#End Region

#Region "MessageInterval"

    Private Sub Config_MessageInterval_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_MessageInterval.Leave
        Configuration.MessageInterval = Config_MessageInterval.Value.ToString
        SetConfiguration_Config(Configuration.Index_MessageInterval, Config_MessageInterval.Value.ToString, "")
    End Sub

#End Region

#Region "KickDuplicate"

    Private Sub Config_KickDuplicate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_KickDuplicate.Leave
        ' Same split as the BattlEye handler: 1 or 0 in Configuration, the CheckState name for the
        ' writer.
        If Config_KickDuplicate.CheckState = CheckState.Checked Then
            Configuration.KickDuplicate = "1"
        Else
            Configuration.KickDuplicate = "0"
        End If
        SetConfiguration_Config(Configuration.Index_KickDuplicate, Config_KickDuplicate.CheckState.ToString, "")
    End Sub

#End Region

#Region "VerifySignatures"

    Private Sub Config_VerifySignatures_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_VerifySignatures.Leave
        Configuration.VerifySignatures = Config_VerifySignatures.Value.ToString
        SetConfiguration_Config(Configuration.Index_VerifySignatures, Config_VerifySignatures.Value.ToString, "")
    End Sub

#End Region

#Region "RegularCheck"

    Private Sub Config_RegularCheck_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_RegularCheck.Leave
        Configuration.RegularCheck = Config_RegularCheck.Text
        SetConfiguration_Config(Configuration.Index_RegularCheck, Config_RegularCheck.Text, "regularCheck")
    End Sub

#End Region

#Region "RequiredBuild"

    Private Sub Config_RequiredBuild_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_RequiredBuild.Leave
        Configuration.RequiredBuild = Config_RequiredBuild.Text
        SetConfiguration_Config(Configuration.Index_RequiredBuild, Config_RequiredBuild.Text, "")
    End Sub

#End Region

#Region "VonCodecQuality"

    Private Sub Config_VonCodecQuality_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_VonCodecQuality.Leave
        Configuration.VonCodecQuality = Config_VonCodecQuality.Value.ToString
        SetConfiguration_Config(Configuration.Index_VonCodecQuality, Config_VonCodecQuality.Value.ToString, "")
    End Sub

#End Region

#Region "Von under Basic Settings"

#Region "Von Handling"

    Private Sub Config_VonEnabled_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_VonEnabled.Leave
        ' Inverted as in DisplayConfiguration: a checked box stores DisableVon "0", while the
        ' writer again receives the CheckState name.
        If Config_VonEnabled.CheckState = CheckState.Checked Then
            Configuration.DisableVon = "0"
        Else
            Configuration.DisableVon = "1"
        End If
        SetConfiguration_Config(Configuration.Index_DisableVon, Config_VonEnabled.CheckState.ToString, "")
    End Sub

#End Region

#End Region

#End Region

#Region "serverDZ.pbo"

#Region "Persistent"

    Private Sub Config_Persistent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_Persistent.Leave
        ' Same pattern: "1" for a checked box in Configuration, the CheckState name for the
        ' writer.
        If Config_Persistent.CheckState = CheckState.Checked Then
            Configuration.Persistent = "1"
        Else
            Configuration.Persistent = "0"
        End If
        SetConfiguration_Config(Configuration.Index_Persistent, Config_Persistent.CheckState.ToString, "")
    End Sub

#End Region

#End Region

#Region "Security"

#Region "Scripts in config.cfg under Scripts"
#Region "onDoubleIdDetected"

    Private Sub Config_DoubleIdDetected_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_DoubleIdDetected.Leave
        Configuration.DoubleIdDetected = Config_DoubleIdDetected.Text
        SetConfiguration_Config(Configuration.Index_doubleIdDetected, Config_DoubleIdDetected.Text, "doubleIdDetected")
    End Sub

#End Region

#Region "onUserConnected"

    Private Sub Config_onUserConnected_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_onUserConnected.Leave
        Configuration.onUserConnected = Config_onUserConnected.Text
        SetConfiguration_Config(Configuration.Index_OnUserConnected, Config_onUserConnected.Text, "onUserConnected")
    End Sub

#End Region

#Region "onUserDisconnected"

    Private Sub Config_onUserDisconnected_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_onUserDisconnected.Leave
        Configuration.onUserDisconnected = Config_onUserDisconnected.Text
        SetConfiguration_Config(Configuration.Index_OnUserDisconnected, Config_onUserDisconnected.Text, "onUserDisconnected")
    End Sub

#End Region

#Region "onUnsignedData"

    Private Sub Config_onUnsignedData_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_onUnsignedData.Leave
        Configuration.onUnsignedData = Config_onUnsignedData.Text
        SetConfiguration_Config(Configuration.Index_OnUnsignedData, Config_onUnsignedData.Text, "onUnsignedData")
    End Sub

#End Region

#Region "onHackedData"

    Private Sub Config_onHackedData_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_onHackedData.Leave
        Configuration.onHackedData = Config_onHackedData.Text
        SetConfiguration_Config(Configuration.Index_OnHackedData, Config_onHackedData.Text, "onHackedData")
    End Sub

#End Region

#Region "onDifferentData"

    Private Sub Config_onDifferentData_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_onDifferentData.Leave
        Configuration.onDifferentData = Config_onDifferentData.Text
        SetConfiguration_Config(Configuration.Index_OnDifferentData, Config_onDifferentData.Text, "onDifferentData")
    End Sub

#End Region

#End Region

#End Region

#Region "Basic Settings"

#Region "config.cfg"

#Region "Template"

    ''' <summary>
    ''' Switching the template touches three files in order: config.cfg through
    ''' SetConfiguration_Config, the server package through SetConfiguration_ServerPbo with option
    ''' 3, and the admin tool's server string. Leave fires on every focus loss, so all three are
    ''' rewritten even when the selection did not change.
    ''' </summary>
    Private Sub Config_Template_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_Template.Leave
        Configuration.Template = Config_Template.SelectedItem
        SetConfiguration_Config(Configuration.Index_Template, Config_Template.SelectedItem, "")
        SetConfiguration_ServerPbo(3, Config_Template.SelectedItem)
        ' The box is cleared in code without changing Configuration.DayTimeMode;
        ' Config_DayTimeMode_Leave re-reads the package state before acting, so the two are
        ' brought together there.
        Config_DayTimeMode.CheckState = CheckState.Unchecked
        ' Only the two named templates set the server string here; any other selection leaves the
        ' previous string in place, whereas Controlcenter_Start and SetServerString give every
        ' non-Lingor template "@DayZ".
        Select Case Config_Template.SelectedItem
            Case "dayz.lingor"
                SetConfiguration_DayZAdmin(Index_ToolServerString, "@DayZ_Lingor;@DayZ_Lingor_Island")
            Case "dayz.chernarus"
                SetConfiguration_DayZAdmin(Index_ToolServerString, "@DayZ")
        End Select
    End Sub

#End Region

#End Region

#Region "serverDZ.pbo"

#Region "difficulty"

    Private Sub Config_Difficulty_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_Difficulty.Leave
        Configuration.Difficulty = Config_Difficulty.SelectedItem
        SetConfiguration_Config(Configuration.Index_Difficulty, Config_Difficulty.SelectedItem, "")
    End Sub

#End Region

#End Region

#End Region

#Region "Security"

#Region "Security under Scripts in config.cfg"

    Private Sub Config_MaxPing_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_MaxPing.Leave
        Configuration.MaxPing = Config_MaxPing.Value.ToString
        ' The ping limit goes through the BattlEye writer, not SetConfiguration_Config.
        SetConfiguration_BattlEye(Configuration.Index_MaxPing, Config_MaxPing.Text)
    End Sub

#End Region

#Region "RconPassword"

    Private Sub Config_RconPassword_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_RconPassword.Leave
        ' VB names are case-insensitive, so RconPassword here and RConPassword in
        ' DisplayConfiguration are the same member.
        Configuration.RconPassword = Config_RconPassword.Text
        SetConfiguration_BattlEye(Configuration.Index_RconPassword, Config_RconPassword.Text)
        ' Set the runtime information to empty if changed here
        SetConfiguration_DayZAdmin(Index_ToolRconPassword, "")
    End Sub

#End Region

#End Region

#Region "Vehicles"

#Region "Vehicles under Config"

#Region "List"

    ''' <summary>
    ''' Rebuilds three parallel lists from the check boxes and then writes the vehicle script. The
    ''' removal indices come from the list items, so Vehicle_Limits and Vehicle_Chances must line up
    ''' with them index for index. Each unchecked item is removed at its own index minus the
    ''' removals already made, because each RemoveAt shifts later entries left. Trace with five
    ''' items and items 1 and 3 unchecked: index 1 is removed, then 3 - 1 = 2, which now holds the
    ''' original fourth entry.
    ''' </summary>
    Private Sub Config_VehicleList_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_VehicleList.Leave
        Dim RemovedLimits As Integer
        Dim RemovedChances As Integer

        ' Both lists start again from all their entries, so a second leave does not trim them twice.
        List_VehicleLimits = New List(Of String)(Vehicle_Limits)
        List_VehicleChances = New List(Of String)(Vehicle_Chances)

        RemovedLimits = 0
        For Each item As String In Config_VehicleList.Items
            ' Items.IndexOf returns the first match, so if two items share a name, each loop uses
            ' the position of the first for both.
            If Config_VehicleList.GetItemChecked(Config_VehicleList.Items.IndexOf(item)) = False Then
                List_VehicleLimits.RemoveAt(Config_VehicleList.Items.IndexOf(item) - RemovedLimits)
                RemovedLimits += 1
            End If
        Next

        ' The chances list is trimmed with its own counter in the same way, so both lists end up
        ' with one entry per checked vehicle, in list order.
        RemovedChances = 0
        For Each item As String In Config_VehicleList.Items
            If Config_VehicleList.GetItemChecked(Config_VehicleList.Items.IndexOf(item)) = False Then
                List_VehicleChances.RemoveAt(Config_VehicleList.Items.IndexOf(item) - RemovedChances)
                RemovedChances += 1
            End If
        Next

        ' Cleared in place and refilled with the checked names in display order, so it stays
        ' aligned with the two trimmed lists.
        List_Vehicles.Clear()
        For Each item As String In Config_VehicleList.Items
            If Config_VehicleList.GetItemChecked(Config_VehicleList.Items.IndexOf(item)) = True Then
                List_Vehicles.Add(item)
            End If
        Next

        ' The script is written only after all three lists are rebuilt.
        SetConfiguration_VehicleScript()
    End Sub

#End Region

#Region "MaxVehicles"

    Private Sub Config_MaxVehicles_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_MaxVehicles.Leave
        ' No file is written here: ConfigWrite stores the value in Settings.xml when the window
        ' closes.
        Configuration.MaxVehicles = Config_MaxVehicles.Value.ToString
    End Sub

#End Region

#End Region

#End Region

#Region "Tuning"

#Region "Tuning under Basic Settings"

#Region "config.cfg"

#Region "Tuning under Security in config.cfg"

#Region "maxCustomFileSize"

    ''' <summary>
    ''' The tuning values in this group go to SetConfiguration_Basic rather than the config.cfg
    ''' writer; each is stored as the text of the control's Value.
    ''' </summary>
    Private Sub Config_MaxCustomFileSize_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_MaxCustomFileSize.Leave
        Configuration.MaxCustomFileSize = Config_MaxCustomFileSize.Value.ToString
        SetConfiguration_Basic(Configuration.Index_MaxCustomFileSize, Config_MaxCustomFileSize.Value.ToString)
    End Sub

#End Region

#Region "minBandwidth"

    Private Sub Config_MinBandwidth_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_MinBandwidth.Leave
        Configuration.MinBandwidth = Config_MinBandwidth.Value.ToString
        SetConfiguration_Basic(Configuration.Index_MinBandwidth, Config_MinBandwidth.Value.ToString)
    End Sub

#End Region

#Region "maxBandwidth"

    Private Sub Config_MaxBandwidth_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_MaxBandwidth.Leave
        Configuration.MaxBandwidth = Config_MaxBandwidth.Value.ToString
        SetConfiguration_Basic(Configuration.Index_MaxBandwidth, Config_MaxBandwidth.Value.ToString)
    End Sub

#End Region

#Region "maxMsgSend"

    Private Sub Config_MaxMessagesSent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_MaxMessagesSent.Leave
        Configuration.MaxMessagesSent = Config_MaxMessagesSent.Value.ToString
        SetConfiguration_Basic(Configuration.Index_MaxMessagesSent, Config_MaxMessagesSent.Value.ToString)
    End Sub

#End Region

#Region "maxSizeGuaranteed"

    Private Sub Config_MaxSizeGuaranteed_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_MaxSizeGuaranteed.Leave
        Configuration.MaxSizeGuaranteed = Config_MaxSizeGuaranteed.Value.ToString
        SetConfiguration_Basic(Configuration.Index_MaxSizeGuaranteed, Config_MaxSizeGuaranteed.Value.ToString)
    End Sub

#End Region

#Region "maxSizeNonguaranteed"

    Private Sub Config_MaxSizeNonguaranteed_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_MaxSizeNonguaranteed.Leave
        Configuration.MaxSizeNonguaranteed = Config_MaxSizeNonguaranteed.Value.ToString
        SetConfiguration_Basic(Configuration.Index_MaxSizeNonguaranteed, Config_MaxSizeNonguaranteed.Value.ToString)
    End Sub

#End Region

#Region "minErrorToSend"

    Private Sub Config_MinErrorToSend_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_MinErrorToSend.Leave
        Configuration.MinErrorToSend = Config_MinErrorToSend.Value.ToString
        SetConfiguration_Basic(Configuration.Index_MinErrorToSend, Config_MinErrorToSend.Value.ToString)
    End Sub

#End Region

#Region "minErrorToSendNear"

    Private Sub Config_MinErrorToSendNear_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_MinErrorToSendNear.Leave
        Configuration.MinErrorToSendNear = Config_MinErrorToSendNear.Value.ToString
        SetConfiguration_Basic(Configuration.Index_MinErrorToSendNear, Config_MinErrorToSendNear.Value.ToString)
    End Sub

#End Region

#Region "maxPacketSize"

    Private Sub Config_MaxPacketSize_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_MaxPacketSize.Leave
        Configuration.MaxPacketSize = Config_MaxPacketSize.Value.ToString
        SetConfiguration_Basic(Configuration.Index_MaxPacketSize, Config_MaxPacketSize.Value.ToString)
    End Sub

#End Region

#End Region

#End Region

#Region "Server.ArmA2OAProfile"

#Region "terrainGrid"

    ''' <summary>
    ''' Terrain grid and view distance go through SetConfiguration_Difficulty.
    ''' </summary>
    Private Sub Config_TerrainGrid_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_TerrainGrid.Leave
        Configuration.TerrainGrid = Config_TerrainGrid.Value.ToString
        SetConfiguration_Difficulty(Configuration.Index_TerrainGrid, Config_TerrainGrid.Value.ToString)
    End Sub

#End Region

#Region "viewDistance"

    Private Sub Config_ViewDistance_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_ViewDistance.Leave
        Configuration.ViewDistance = Config_ViewDistance.Value.ToString
        SetConfiguration_Difficulty(Configuration.Index_ViewDistance, Config_ViewDistance.Value.ToString)
    End Sub

#End Region

#End Region

#Region "config.php"

#Region "cpuCount"

    ''' <summary>
    ''' CPU count and memory live in the admin tool's server string, which is rebuilt whole with
    ''' the mod list of the current template in the form Config_Template_Leave writes. As in
    ''' Controlcenter_Start, every template but "dayz.lingor" takes the Chernarus list.
    ''' </summary>
    Private Sub Config_CPUCount_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_CPUCount.Leave
        Configuration.CpuCount = Config_CPUCount.Value.ToString
        SetServerString()
    End Sub

    Private Sub SetServerString()
        If Configuration.Template = "dayz.lingor" Then
            SetConfiguration_DayZAdmin(Index_ToolServerString, "@DayZ_Lingor;@DayZ_Lingor_Island")
        Else
            SetConfiguration_DayZAdmin(Index_ToolServerString, "@DayZ")
        End If
    End Sub

#End Region

#Region "maxMem"

    Private Sub Config_MaxMem_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_MaxMem.Leave
        Configuration.MaxMemory = Config_MaxMem.Value.ToString
        SetServerString()
    End Sub

#End Region

#End Region

#Region "dayz_server.pbo"

#Region "DayTimeMode"

    ''' <summary>
    ''' Option 2 puts the map's day time package in place and option 1 its plain one. The active
    ''' package is read first, because Config_Template_Leave swaps it without touching DayTimeMode,
    ''' and the packages are only swapped when the box differs from it.
    ''' </summary>
    Private Sub Config_DayTimeMode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config_DayTimeMode.Leave
        ' The package state is reloaded first so that Configuration.DayTimeMode matches the files.
        ' And does not short-circuit in VB, so both tests are evaluated, which has no side effect
        ' here. An Indeterminate box matches neither branch and nothing changes; a box that
        ' already agrees with the package likewise causes no write.
        GetConfiguration_ServerPbo()
        If Config_DayTimeMode.CheckState = CheckState.Checked And Not Configuration.DayTimeMode Then
            Configuration.DayTimeMode = True
            ' Configuration.DayTimeMode is set before the swap, so it records the state just
            ' requested.
            SetConfiguration_ServerPbo(2, Configuration.Template)
        ElseIf Config_DayTimeMode.CheckState = CheckState.Unchecked And Configuration.DayTimeMode Then
            Configuration.DayTimeMode = False
            SetConfiguration_ServerPbo(1, Configuration.Template)
        End If
    End Sub

#End Region

#End Region

#End Region

#End Region

#End Region

#End Region

End Class
