' Runs the Controlcenter's main window after startup: it sets up the performance counters and
' starting values, polls system and server state on timers, switches between four panels, and
' carries out the configuration and administration actions. Controlcenter_Start, or
' Controlcenter_Update after a Yes, fills the form and starts timer_worker, whose ticks refresh
' the usage bars and, depending on whether the server process runs, limit the trackbar and the
' console link. Entering the Configuration panel rereads the server files into the shared Config
' fields through sub_conf_display, and the three save buttons write those fields back, so a save
' works on what the last reread found. Long jobs such as backups, restores, service start and
' stop, and vehicle generation are handed to background workers on Tools with RunWorkerAsync. The
' rpt log monitor keeps its read position in _lastFileSize between ticks.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'PerfomanceCounter

    'logmonitor

#Region "Controlcenter Startup"

    ''' <summary>
    ''' Fills the form at startup and starts the polling timers; it is reached directly or from
    ''' Controlcenter_Update after the user agrees. Each step runs even when an earlier one failed,
    ''' because both try blocks report or swallow their error and fall through, so the form can open
    ''' with idle counters or empty log boxes.
    ''' </summary>
    Private Sub Controlcenter_Start()
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Found " & My.Settings.Path_Server & " folder", TraceEventType.Information)

        'Check if processorcounters exist
        Try
            'cpu
            counter_cpu_server.CategoryName = "Process"
            counter_cpu_server.CounterName = "% Processor Time"
            ' The instance is the server process name, so this counter only has data while that
            ' process runs; timer_worker_Tick reads it only after GetProcessState has found the
            ' process.
            counter_cpu_server.InstanceName = "arma2oaserver"
            'memory
            counter_mem.CategoryName = "Memory"
            ' Available MBytes is free memory, not a percentage; timer_worker_Tick turns it into a
            ' used share of total RAM.
            counter_mem.CounterName = "Available MBytes"
            'disk
            counter_disk.CategoryName = "PhysicalDisk"
            counter_disk.CounterName = "% Disk Time"
            ' The _Total instance covers all physical disks together.
            counter_disk.InstanceName = "_Total"
            'overall_cpu
            counter_cpu_overall.CategoryName = "Processor"
            counter_cpu_overall.CounterName = "% Processor Time"
            counter_cpu_overall.InstanceName = "_Total"
        Catch ex As Exception
            ' A failure anywhere above is logged and shown with code 1x0001, then startup carries
            ' on; counters after the failing line keep whatever names they had before.
            My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " ERROR: An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)

            MessageBox.Show("Failed to initialize the performance counters:" & vbNewLine & _
                            vbNewLine & _
                            ex.Message, _
                            "Errorcode: 1x0001", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
        End Try

        'Check if logfiles exist
        Try
            ' The rpt monitor starts on its own only when the rpt file already exists; otherwise
            ' it waits for the log monitor link. The server log is read either way, and a missing
            ' or locked file just leaves txt_adm_log empty without a message.
            If System.IO.File.Exists(Paths.Path_Logfile_Rpt) Then
                timer_monitor.Start()
            End If
            txt_adm_log.Text = System.IO.File.ReadAllText(Paths.Path_Logfile_Server)
        Catch ex As Exception
            'dont show anything ;) 
        End Try

        'Load startup values
        txt_adm_path.Text = My.Settings.Path_Backup
        txt_info_beta_installed.Text = Info.Version_Beta_Local
        txt_info_beta_needed.Text = My.Settings.Config_Beta
        lbl_version_local.Text = String.Format(My.Application.Info.Version.ToString)
        lbl_version_online.Text = Info.Version_Online
        ' A NumericUpDown rejects a value outside its Minimum and Maximum with an exception, and
        ' this line has no try, so a stored interval outside the control's range stops startup at
        ' this point.
        num_adm_interval.Value = My.Settings.Config_BackupInterval

        ' The three reads fill the shared Config fields from the server files before
        ' SetConfig_Admin below writes the admin tool file from those fields.
        Config.GetConfig_Admin()
        Config.GetConfig_Config()
        Config.GetConfig_BattlEye()

        ' The admin tool file is written back at every start with the "dayz" form of the template,
        ' the same form the save buttons pass, together with the rMod flag.
        Config.SetConfig_Admin(Config.Template.Replace("rmod", "dayz"), Config.rMod)

        'Version compare
        If Info.Version_Compare = False Then
            ' A version mismatch only informs; startup goes on once the box is closed.
            MessageBox.Show("Your local Controlcenter version does not match the online one! Please follow the instructions in the forums to update to latest ...", _
                            "New build available!", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
        End If

        'Start workertimer
        If timer_worker.Enabled = False Then
            ' From here on timer_worker drives all live readings and the running or not running
            ' switches of the form.
            timer_worker.Start()
        End If
    End Sub

    ''' <summary>
    ''' Reached when the server folder is missing: logs the error, tells the user to run the Set Up
    ''' Wizard and closes the form, so no timer is started.
    ''' </summary>
    Private Sub Controlcenter_Setup()
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " ERROR: Unable to find " & My.Settings.Path_Server & " folder", TraceEventType.Error)
        MessageBox.Show("Please install the server with the Set Up Wizard before using the Controlcenter!", _
                        "Error!", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reached when the stored version differs: Yes, the default button, continues with the normal
    ''' startup; No closes the form without starting anything.
    ''' </summary>
    Private Sub Controlcenter_Update()
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " WARNING: Version does not match registry value.", TraceEventType.Warning)
        If MessageBox.Show("It is highly recommended to update the server with the Set Up Wizard before using this version of the Controlcenter! Continue?", _
                           "Warning!", _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Warning, _
                           MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            Controlcenter_Start()
        Else
            Me.Close()
        End If
    End Sub

#End Region

#Region "Timer"
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, so every counter read and process lookup here
    ''' holds the form for as long as it takes.
    ''' </summary>
    Private Sub timer_worker_Tick(sender As System.Object, e As System.EventArgs) Handles timer_worker.Tick
        Try
            'write overall cpu usage
            pbr_info_cpu_overall.Value = counter_cpu_overall.NextValue()
            txt_info_cpu_overall.Text = pbr_info_cpu_overall.Value.ToString & "%"

            'write memory usage
            pbr_info_mem.Value = 100 - counter_mem.NextValue / Convert.ToInt32(My.Computer.Info.TotalPhysicalMemory / 1048576) * 100
            txt_info_mem.Text = pbr_info_mem.Value.ToString & "%"

            'write disk usage
            pbr_info_disk.Value = counter_disk.NextValue
            txt_info_disk.Text = pbr_info_disk.Value.ToString & "%"
        Catch ex As Exception
            'Don't show anything
        End Try

        ' Whether the server process runs decides three things: the server CPU reading, the
        ' highest trackbar position and whether the console link can be used.
        If Tools.GetProcessState("arma2oaserver") = True Then

            'write server cpu usage
            Try
                ' Process % Processor Time adds up all cores, so on a multi-core machine it can
                ' pass 100; such a value throws here and the old text stays.
                pbr_info_cpu_server.Value = counter_cpu_server.NextValue
                txt_info_cpu_server.Text = pbr_info_cpu_server.Value.ToString & "%"
            Catch ex As Exception
                'Don't show anything
            End Try

            ' With the server running the trackbar stops at 2, so the Configuration panel at
            ' position 3 can only be chosen while the server is stopped.
            tb_main.Maximum = 2

            btn_adm_catch.Enabled = True

        Else
            pbr_info_cpu_server.Value = 0
            txt_info_cpu_server.Text = "Not running ..."

            tb_main.Maximum = 3

            ' Catching the console needs a running server process, so the link is disabled while
            ' none is found.
            btn_adm_catch.Enabled = False
        End If

        'if administration: backgroundprogressbar
        If main_pnl_adm.Visible = True Then

            'check apache
            Dim apache_running As Boolean = Tools.GetProcessState("httpd")

            ' The Apache and MySQL buttons and bars are refreshed only while the Administration
            ' panel is visible; on the other panels they keep the state of the last refresh. For
            ' each service exactly one of start or stop is enabled, and the bar moves while the
            ' process runs.
            If apache_running = False Then
                btn_adm_apache_start.Enabled = True
                btn_adm_apache_stop.Enabled = False
                pbr_adm_apache.Style = ProgressBarStyle.Blocks

            ElseIf apache_running = True Then
                btn_adm_apache_start.Enabled = False
                btn_adm_apache_stop.Enabled = True
                pbr_adm_apache.Style = ProgressBarStyle.Marquee
            End If

            'check mysql
            Dim mysql_running As Boolean = Tools.GetProcessState("mysqld")

            If mysql_running = False Then
                btn_adm_mysql_start.Enabled = True
                btn_adm_mysql_stop.Enabled = False
                pbr_adm_mysql.Style = ProgressBarStyle.Blocks

            ElseIf mysql_running = True Then
                btn_adm_mysql_start.Enabled = False
                btn_adm_mysql_stop.Enabled = True
                pbr_adm_mysql.Style = ProgressBarStyle.Marquee
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fires every Config_BackupInterval minutes once btn_adm_timer has started it. A tick that
    ''' comes while the previous backup still runs is dropped, since RunWorkerAsync on a busy worker
    ''' throws InvalidOperationException. The tick passes False as the worker argument, where the
    ''' manual button passes none.
    ''' </summary>
    Private Sub timer_backup_Tick(sender As System.Object, e As System.EventArgs) Handles timer_backup.Tick
        If Tools.Backup_Database.IsBusy = False Then
            Tools.Backup_Database.RunWorkerAsync(False)
        End If
    End Sub

    ''' <summary>
    ''' Appends to txt_adm_rpt only what was added to the rpt file since the last tick, by
    ''' remembering the file length. Example: the last tick saw 1000 bytes and the file now has
    ''' 1250; reading starts at position 1000 and the 250 new bytes are appended. If the file got
    ''' shorter, as after a delete and recreate, the position stays 0 and the whole new file is
    ''' appended.
    ''' </summary>
    Private Sub timer_monitor_Tick(sender As System.Object, e As System.EventArgs) Handles timer_monitor.Tick
        ' A tick whose read fails or is skipped appends nothing.
        NewLogLines = ""
        If System.IO.File.Exists(Paths.Path_Logfile_Rpt) Then

            'read logfile
            Try
                ' FileShare.ReadWrite lets the file be opened while the server still holds it open
                ' for writing.
                Using fs = System.IO.File.Open(Paths.Path_Logfile_Rpt, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                    _newLength = fs.Length
                    If _newLength >= _lastFileSize Then
                        fs.Position = _lastFileSize
                    End If
                    Using sr = New System.IO.StreamReader(fs)
                        NewLogLines = sr.ReadToEnd()
                    End Using
                End Using
            Catch ex As Exception
                'if something happens dont show anything
            End Try
        End If

        'write new lines and update current file info variables
        _lastFileSize = _newLength

        If NewLogLines.Length = 0 Then
            Dim LastLFRIndex As Integer = NewLogLines.LastIndexOf(vbCr)
            If LastLFRIndex = -1 And LastLFRIndex > 0 Then
                If NewLogLines.Chars(LastLFRIndex - 1) = vbCr Then
                    NewLogLines = NewLogLines.Replace(vbCr, vbCrLf)
                End If
            End If
        End If
        ' Appending an empty string leaves the box as it is. When the file is missing, _newLength
        ' keeps its last value, so the remembered offset does not move either.
        txt_adm_rpt.AppendText(NewLogLines)
    End Sub


#End Region

#Region "Panel Switch"
    ''' <summary>
    ''' Shows exactly one of the four panels for the trackbar position and sets the window title; a
    ''' value outside 0 to 3 changes nothing. Position 3 rereads every config page from the files,
    ''' so edits left unsaved on those pages are lost each time the panel is entered again.
    ''' </summary>
    Private Sub tb_main_ValueChanged(sender As System.Object, e As System.EventArgs) Handles tb_main.ValueChanged
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Switched to panel '" & tb_main.Value & "'", TraceEventType.Information)

        Select Case tb_main.Value
            Case 0 'Information
                main_pnl_conf.Visible = False
                main_pnl_data.Visible = False
                main_pnl_adm.Visible = False
                main_pnl_info.Visible = True

                Me.Text = "DayZ Server Controlcenter - Information"

            Case 1 'Administration
                main_pnl_conf.Visible = False
                main_pnl_data.Visible = False
                main_pnl_adm.Visible = True
                main_pnl_info.Visible = False

                Me.Text = "DayZ Server Controlcenter - Administration"

            Case 2 'Database
                main_pnl_conf.Visible = False
                main_pnl_data.Visible = True
                main_pnl_adm.Visible = False
                main_pnl_info.Visible = False

                Me.Text = "DayZ Server Controlcenter - Database"

            Case 3 'Configuration
                main_pnl_conf.Visible = True
                main_pnl_data.Visible = False
                main_pnl_adm.Visible = False
                main_pnl_info.Visible = False

                Me.Text = "DayZ Server Controlcenter - Configuration"

                'forces to update the config by clicking the first button
                sub_conf_display()
        End Select
    End Sub

    ''' <summary>
    ''' Only updates the tooltip for the position the user scrolled to; the panel itself is switched
    ''' in tb_main_ValueChanged.
    ''' </summary>
    Private Sub tb_main_Scroll(sender As System.Object, e As System.EventArgs) Handles tb_main.Scroll

        Select Case tb_main.Value
            Case 0 'Information
                ttip_main.SetToolTip(tb_main, "Information Panel")
            Case 1 'Administration
                ttip_main.SetToolTip(tb_main, "Administration Panel")
            Case 2 'Database
                ttip_main.SetToolTip(tb_main, "Database Panel")
            Case 3 'Configuration
                ttip_main.SetToolTip(tb_main, "Configuration Panel")
        End Select
    End Sub
#End Region

#Region "Configuration"
    ''' <summary>
    ''' Reads every server file again and fills the three pages from it. The saves edit the lines
    ''' that these reads found, so this has to run before any of them.
    ''' </summary>
    Private Sub sub_conf_display()
        ' The reads fill the shared Config fields, and the control assignments below only copy
        ' from them, so they must follow all six calls.
        Config.GetConfig_Config()
        Config.GetConfig_Basic()
        Config.GetConfig_Profile()
        Config.GetConfig_BattlEye()
        Config.GetConfig_Admin()
        Config.GetConfig_Pbo()

        'Basic
        txt_conf_hostname.Text = Config.Hostname
        ' The numbers are held as text and converted with the current culture, so the values of
        ' basic.cfg, read with the local decimal separator, fit here.
        num_conf_maxplayers.Value = Config.MaxPlayers
        ' Each NumericUpDown assignment in this method, num_conf_maxplayers just above included,
        ' throws when the file value is outside the control's range, and with no try here every
        ' control after it keeps its previous value.
        txt_conf_portserver.Text = Config.ServerPort
        cbx_conf_reportingip.SelectedItem = Config.ReportingIP
        txt_conf_message.Text = Config.Message
        num_conf_messageinterval.Value = Config.MessageInterval
        txt_conf_build.Text = Config.RequiredBuild
        ' The box says voice is on, the file says it is disabled.
        chk_conf_von.Checked = Not Config.DisableVon
        num_conf_vonquality.Value = Config.VonCodecQuality
        chk_conf_persistent.Checked = Config.Persistent
        cbx_conf_difficulty.SelectedItem = Config.Difficulty
        cbx_conf_template.SelectedItem = Config.Template
        chk_conf_rmod.Checked = Config.rMod
        chk_conf_day.Checked = Config.DayTime

        'Security
        txt_conf_passserver.Text = Config.Password
        txt_conf_passadmin.Text = Config.AdminPassword
        chk_conf_battleye.Checked = Config.Battleye
        txt_conf_passrcon.Text = Config.RConPassword
        num_conf_maxping.Value = Config.MaxPing
        num_conf_verifysign.Value = Config.VerifySignatures
        chk_conf_kickduplicate.Checked = Config.KickDuplicate
        txt_conf_onuserconnected.Text = Config.onUserConnected
        txt_conf_onuserdisconnected.Text = Config.onUserDisconnected
        txt_conf_onunsigneddata.Text = Config.onUnsignedData
        txt_conf_onhackeddata.Text = Config.onHackedData
        txt_conf_ondifferentdata.Text = Config.onDifferentData
        txt_conf_doubleid.Text = Config.DoubleIdDetected
        txt_conf_regularcheck.Text = Config.RegularCheck

        'Tuning
        num_conf_viewdist.Value = Config.ViewDistance
        num_conf_terraingrid.Value = Config.TerrainGrid
        num_conf_minband.Value = Config.MinBandwidth
        num_conf_maxband.Value = Config.MaxBandwidth
        num_conf_maxmessagessent.Value = Config.MaxMessagesSent
        num_conf_maxsizeguaranteed.Value = Config.MaxSizeGuaranteed
        num_conf_maxsizenonguaranteed.Value = Config.MaxSizeNonguaranteed
        num_conf_minerrortosend.Value = Config.MinErrorToSend
        num_conf_minerrortosendnear.Value = Config.MinErrorToSendNear
        num_conf_maxcustomsize.Value = Config.MaxCustomFileSize
        ' Max vehicles comes from the application settings, not from the server files read above.
        num_conf_maxvehicles.Value = My.Settings.Config_MaxVehicles
    End Sub

    ''' <summary>
    ''' Template holds the "dayz" form between saves, as GetConfig_Config leaves it, because
    ''' SetConfig_Admin and SetConfig_Pbo compare it with "dayz.lingor". Only for SetConfig_Config
    ''' does it take the "rmod" form while rMod is on.
    ''' </summary>
    Private Sub btn_conf1_save_Click(sender As System.Object, e As System.EventArgs) Handles btn_conf1_save.Click
        ' Another map than the one in the file means the pbo is switched to that map.
        Dim ChangeTemplate As Boolean = Not cbx_conf_template.SelectedItem = Config.Template

        ' Every field of the page is copied into Config first, since the SetConfig calls below
        ' write from these shared fields.
        Config.Hostname = txt_conf_hostname.Text
        Config.MaxPlayers = num_conf_maxplayers.Value.ToString
        Config.ServerPort = txt_conf_portserver.Text
        Config.ReportingIP = cbx_conf_reportingip.SelectedItem
        Config.Message = txt_conf_message.Text
        Config.MessageInterval = num_conf_messageinterval.Value.ToString
        Config.RequiredBuild = txt_conf_build.Text
        Config.DisableVon = Not chk_conf_von.Checked
        Config.VonCodecQuality = num_conf_vonquality.Value.ToString
        Config.Persistent = chk_conf_persistent.Checked
        Config.Difficulty = cbx_conf_difficulty.SelectedItem
        Config.Template = cbx_conf_template.SelectedItem
        Config.rMod = chk_conf_rmod.Checked
        Config.DayTime = chk_conf_day.Checked

        ' Example: with rMod on, "dayz.lingor" becomes "rmod.lingor" only for SetConfig_Config and
        ' turns back into "dayz.lingor" on the next line.
        If Config.rMod Then Config.Template = Config.Template.Replace("dayz", "rmod")
        Config.SetConfig_Config()
        Config.Template = Config.Template.Replace("rmod", "dayz")
        Config.SetConfig_Admin(Config.Template.Replace("rmod", "dayz"), Config.rMod)
        ' ChangeTemplate was taken before Config.Template was overwritten above, so it still
        ' compares the chosen map with the one read from the file.
        Config.SetConfig_Pbo(ChangeTemplate)

        ' A new map starts from its variant without day time.
        If ChangeTemplate Then chk_conf_day.Checked = False
    End Sub

    ''' <summary>
    ''' Writes the security page into three files: the server config, the BattlEye config and the
    ''' admin tool file. The fields are copied into Config first, and the template takes its rmod
    ''' form only around SetConfig_Config, as on the first page.
    ''' </summary>
    Private Sub btn_conf2_save_Click(sender As System.Object, e As System.EventArgs) Handles btn_conf2_save.Click
        Config.Password = txt_conf_passserver.Text
        Config.AdminPassword = txt_conf_passadmin.Text
        Config.Battleye = chk_conf_battleye.Checked
        Config.RConPassword = txt_conf_passrcon.Text
        Config.MaxPing = num_conf_maxping.Value.ToString
        Config.VerifySignatures = num_conf_verifysign.Value.ToString
        Config.KickDuplicate = chk_conf_kickduplicate.Checked
        Config.onUserConnected = txt_conf_onuserconnected.Text
        Config.onUserDisconnected = txt_conf_onuserdisconnected.Text
        Config.onUnsignedData = txt_conf_onunsigneddata.Text
        Config.onHackedData = txt_conf_onhackeddata.Text
        Config.onDifferentData = txt_conf_ondifferentdata.Text
        Config.DoubleIdDetected = txt_conf_doubleid.Text
        Config.RegularCheck = txt_conf_regularcheck.Text

        ' SetConfig_Config writes the template back too, so it gets the "rmod" form here as well.
        If Config.rMod Then Config.Template = Config.Template.Replace("dayz", "rmod")
        Config.SetConfig_Config()
        Config.Template = Config.Template.Replace("rmod", "dayz")
        Config.SetConfig_BattlEye()
        ' The admin tool holds the RCon password too.
        Config.SetConfig_Admin(Config.Template.Replace("rmod", "dayz"), Config.rMod)
    End Sub

    ''' <summary>
    ''' Writes the tuning page through SetConfig_Profile and SetConfig_Basic, while max vehicles
    ''' goes only to the application settings. SetConfig_Config is not called here, so the template
    ''' needs no rmod swap.
    ''' </summary>
    Private Sub btn_conf3_save_Click(sender As System.Object, e As System.EventArgs) Handles btn_conf3_save.Click
        Config.ViewDistance = num_conf_viewdist.Value.ToString
        Config.TerrainGrid = num_conf_terraingrid.Value.ToString
        Config.MinBandwidth = num_conf_minband.Value.ToString
        Config.MaxBandwidth = num_conf_maxband.Value.ToString
        Config.MaxMessagesSent = num_conf_maxmessagessent.Value.ToString
        Config.MaxSizeGuaranteed = num_conf_maxsizeguaranteed.Value.ToString
        Config.MaxSizeNonguaranteed = num_conf_maxsizenonguaranteed.Value.ToString
        Config.MinErrorToSend = num_conf_minerrortosend.Value.ToString
        Config.MinErrorToSendNear = num_conf_minerrortosendnear.Value.ToString
        Config.MaxCustomFileSize = num_conf_maxcustomsize.Value.ToString
        ' Stored for the vehicle generator, which passes it as --limit.
        My.Settings.Config_MaxVehicles = num_conf_maxvehicles.Value.ToString

        Config.SetConfig_Profile()
        Config.SetConfig_Basic()
    End Sub
#End Region

#Region "Administration"

#Region "Administration - Database Backup/Restore"
    Private Sub btn_adm_backup_database_Click(sender As System.Object, e As System.EventArgs) Handles btn_adm_backup_database.Click
        ' As on the timer's tick, a click while a backup still runs starts no other.
        If Tools.Backup_Database.IsBusy = False Then Tools.Backup_Database.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' The config backup has its own worker and its own IsBusy guard, so it can run at the same
    ''' time as a database backup.
    ''' </summary>
    Private Sub btn_adm_backup_config_Click(sender As System.Object, e As System.EventArgs) Handles btn_adm_backup_config.Click
        If Tools.Backup_Config.IsBusy = False Then Tools.Backup_Config.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' A restore is offered only while the mysqld process runs; otherwise only a warning is shown.
    ''' The chosen dump path is the worker argument, and an empty name is skipped because in VB a
    ''' string compared with Nothing is also equal when it is empty.
    ''' </summary>
    Private Sub btn_adm_restore_database_Click(sender As System.Object, e As System.EventArgs) Handles btn_adm_restore_database.Click
        If Tools.GetProcessState("mysqld") = True Then
            Using rd = New OpenFileDialog
                rd.Filter = "SQL Dumps|*.sql"
                rd.InitialDirectory = My.Settings.Path_Backup
                If rd.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If rd.FileName = Nothing Then
                        'Do nothing
                    Else
                        Tools.Restore_Database.RunWorkerAsync(rd.FileName)
                    End If
                End If
            End Using
        Else
            MessageBox.Show("MySQL has to be running for restore!", _
                            "Warning!", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the database restore, the config restore has no process check; the chosen .cfg path
    ''' is handed to Restore_Config.
    ''' </summary>
    Private Sub btn_adm_restore_config_Click(sender As System.Object, e As System.EventArgs) Handles btn_adm_restore_config.Click
        Using rf = New OpenFileDialog
            rf.Filter = "Config Files|*.cfg"
            rf.InitialDirectory = My.Settings.Path_Backup
            If rf.ShowDialog = Windows.Forms.DialogResult.OK Then
                If rf.FileName = Nothing Then
                    'Do nothing
                Else
                    Tools.Restore_Config.RunWorkerAsync(rf.FileName)
                End If
            End If
        End Using
    End Sub

#End Region

#Region "Administration - Manual/Automatic Backup"
    ''' <summary>
    ''' Cancel keeps the old path, yet both log entries are still written and the text box is
    ''' refreshed with the unchanged value.
    ''' </summary>
    Private Sub btn_adm_backup_path_Click(sender As System.Object, e As System.EventArgs) Handles btn_adm_backup_path.Click
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Backup Path Change", TraceEventType.Information)

        'Open Dialog
        Using fd = New FolderBrowserDialog()
            If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                My.Settings.Path_Backup = fd.SelectedPath
            End If
        End Using

        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Backup Path Changed to '" & My.Settings.Path_Backup & "'", TraceEventType.Information)

        txt_adm_path.Text = My.Settings.Path_Backup
    End Sub

    ''' <summary>
    ''' The interval is saved when the box loses focus. A running backup timer keeps its old
    ''' interval until it is stopped and started again, because btn_adm_timer_Click reads the
    ''' setting only on Start.
    ''' </summary>
    Private Sub num_adm_interval_Leave(sender As System.Object, e As System.EventArgs) Handles num_adm_interval.Leave
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Backup Interval Change", TraceEventType.Information)

        My.Settings.Config_BackupInterval = num_adm_interval.Value

        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Backup Interval Changed to '" & My.Settings.Config_BackupInterval & "'", TraceEventType.Information)
    End Sub

    ''' <summary>
    ''' The button text holds the timer's state: "Start" starts it and switches to "Stop", "Stop"
    ''' does the reverse, and any other text does nothing.
    ''' </summary>
    Private Sub btn_adm_timer_Click(sender As System.Object, e As System.EventArgs) Handles btn_adm_timer.Click

        Select Case btn_adm_timer.Text
            Case "Start" 'Start the Timer
                My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Backup Timer Start", TraceEventType.Information)

                ' Minutes times 60000 ms; a setting of 15 gives 900000 ms. A timer interval below
                ' 1 is rejected with an exception, so the setting must be at least 1.
                timer_backup.Interval = My.Settings.Config_BackupInterval * 60000

                timer_backup.Start()

                btn_adm_timer.Text = "Stop"
                pbr_adm_timer.Style = ProgressBarStyle.Marquee

            Case "Stop" 'Stop the Timer
                My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Backup Timer Stop", TraceEventType.Information)

                timer_backup.Stop()

                btn_adm_timer.Text = "Start"
                pbr_adm_timer.Style = ProgressBarStyle.Blocks
        End Select
    End Sub

#End Region

#Region "Administration - Server Control"
    ''' <summary>
    ''' These four only hand the action to a worker. timer_worker_Tick enables the start or stop
    ''' button of each service depending on whether its process runs, so the result of a click shows
    ''' on a later tick while the Administration panel is visible.
    ''' </summary>
    Private Sub btn_adm_apache_start_Click(sender As System.Object, e As System.EventArgs) Handles btn_adm_apache_start.Click
        Tools.Apache_Start.RunWorkerAsync()
    End Sub

    Private Sub btn_adm_apache_stop_Click(sender As System.Object, e As System.EventArgs) Handles btn_adm_apache_stop.Click
        Tools.Apache_Stop.RunWorkerAsync()
    End Sub

    Private Sub btn_adm_mysql_start_Click(sender As System.Object, e As System.EventArgs) Handles btn_adm_mysql_start.Click
        Tools.MySQL_Start.RunWorkerAsync()
    End Sub

    Private Sub btn_adm_mysql_stop_Click(sender As System.Object, e As System.EventArgs) Handles btn_adm_mysql_stop.Click
        Tools.MySQL_Stop.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' The dialog is the shared default instance and is reset to root and an empty password each
    ''' time. Only the password text reaches MySQL_Update_Password, and only when the dialog returns
    ''' OK.
    ''' </summary>
    Private Sub btn_adm_pass_mysql_Click(sender As System.Object, e As System.EventArgs) Handles btn_adm_pass_mysql.Click

        'pass password back to mainform
        MainPassword.txt_username.Text = "root"
        MainPassword.txt_password.Text = ""

        If MainPassword.ShowDialog = Windows.Forms.DialogResult.OK Then
            Tools.MySQL_Update_Password.RunWorkerAsync(MainPassword.txt_password.Text)
        End If
    End Sub

    ''' <summary>
    ''' The link text holds the state, as with the backup timer button. Catching puts the server
    ''' window into pnl_server; timer_worker_Tick disables the link while the server process is not
    ''' running.
    ''' </summary>
    Private Sub btn_adm_catch_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btn_adm_catch.LinkClicked
        Select Case btn_adm_catch.Text
            Case "Catch Server Console" 'Catch the DayZ Server
                Tools.SetApplicationAsChild("arma2oaserver", pnl_server)
                btn_adm_catch.Text = "Release Server Console"
            Case "Release Server Console" 'Release the DayZ Server
                Tools.ReleaseApplicationAsChild()
                btn_adm_catch.Text = "Catch Server Console"
        End Select
    End Sub

#End Region

#Region "Administration - Log Monitor"
    ''' <summary>
    ''' The enabled state of timer_monitor is the toggle. Starting needs the rpt file to exist; if
    ''' it is missing, a warning is logged and shown and the timer stays off.
    ''' </summary>
    Private Sub btn_adm_monitor_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btn_adm_monitor.LinkClicked
        If timer_monitor.Enabled = True Then
            'Stop Monitoring
            My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Log Monitor Stop", TraceEventType.Information)

            timer_monitor.Stop()
            btn_adm_monitor.Text = "Start RPT Log Realtime Monitoring"
        Else
            'Start Monitoring
            My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Log Monitor Start", TraceEventType.Information)

            If System.IO.File.Exists(Paths.Path_Logfile_Rpt) = True Then
                timer_monitor.Start()
                btn_adm_monitor.Text = "Stop RPT Log Monitoring"
            Else
                My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & "  WARNING: Log not found: '" & Paths.Path_Logfile_Rpt & "'", TraceEventType.Warning)
                MessageBox.Show("Unable to find the logfile!" & vbNewLine & vbNewLine & Paths.Path_Logfile_Rpt, _
                                "Warning!", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rereads the whole server log instead of appending to it. A missing file only writes a
    ''' warning to the log, while a read failure is logged and shown with code 0x0291.
    ''' </summary>
    Private Sub btn_adm_reload_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btn_adm_reload.LinkClicked
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Log Reload", TraceEventType.Information)

        If System.IO.File.Exists(Paths.Path_Logfile_Server) = True Then
            Try
                txt_adm_log.Text = System.IO.File.ReadAllText(Paths.Path_Logfile_Server)
            Catch ex As Exception
                My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
                My.Application.Log.WriteException(ex)
                MessageBox.Show("Unable to reload the server log!" & vbNewLine & _
                                vbNewLine & _
                                "Exception: " & _
                                ex.Message, _
                                "Errorcode: 0x0291", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error, _
                                MessageBoxDefaultButton.Button1)
            End Try
        Else
            My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & "  WARNING: Log not found: '" & Paths.Path_Logfile_Server & "'", TraceEventType.Warning)
        End If
    End Sub

    ''' <summary>
    ''' The monitor timer is stopped before the delete and is not started again here. Any exception
    ''' in the block shows the close-the-server warning, and deleting a file that does not exist
    ''' raises none. Once a new rpt file appears, its length is below the remembered one, so the
    ''' next monitor tick appends it from the start.
    ''' </summary>
    Private Sub btn_adm_clear_rpt_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btn_adm_clear_rpt.LinkClicked
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Log Clear: '" & Paths.Path_Logfile_Rpt & "'", TraceEventType.Information)

        Try
            If MessageBox.Show("Are you sure you want to delete the log file?", _
                               "Warning!", _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question, _
                               MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                If timer_monitor.Enabled = True Then
                    timer_monitor.Stop()
                End If

                System.IO.File.Delete(Paths.Path_Logfile_Rpt)
                txt_adm_rpt.Clear()

                My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Log Cleared", TraceEventType.Information)
            End If

        Catch ex As Exception
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Please close the server before clearing the log file!", _
                            "Warning!", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning, _
                            MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the rpt clear, but for the server log; no timer in this form reads that file, so
    ''' none is stopped first.
    ''' </summary>
    Private Sub btn_adm_clear_log_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btn_adm_clear_log.LinkClicked
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Log Clear: '" & Paths.Path_Logfile_Server & "'", TraceEventType.Information)

        Try
            If MessageBox.Show("Are you sure you want to delete the log file?", _
                               "Warning!", _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question, _
                               MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                System.IO.File.Delete(Paths.Path_Logfile_Server)
                txt_adm_log.Clear()

                My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & " INFO: Log Cleared", TraceEventType.Information)
            End If

        Catch ex As Exception
            My.Application.Log.WriteEntry("An exception occured!", TraceEventType.Critical)
            My.Application.Log.WriteException(ex)
            MessageBox.Show("Please close the server before clearing the log file!", _
                            "Warning!", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning, _
                            MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

#Region "Administration - Modify vehicles.xml"
    ''' <summary>
    ''' Starts the vehicle generator worker with no argument; the limit it uses is the max vehicles
    ''' value stored by btn_conf3_save_Click.
    ''' </summary>
    Private Sub btn_adm_generate_Click(sender As System.Object, e As System.EventArgs) Handles btn_adm_generate.Click
        Tools.GenerateVehicles.RunWorkerAsync()
    End Sub
#End Region

#End Region

End Class
