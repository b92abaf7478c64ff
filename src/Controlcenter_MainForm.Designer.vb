Partial Class Controlcenter_MainForm
    Inherits System.Windows.Forms.Form

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Controlcenter_MainForm))
        Me.Panel_Container = New System.Windows.Forms.SplitContainer
        Me.Button_Menu_Logs = New System.Windows.Forms.Label
        Me.Button_Menu_Local = New System.Windows.Forms.Label
        Me.Button_Menu_Info = New System.Windows.Forms.Label
        Me.Button_Menu_Backup = New System.Windows.Forms.Label
        Me.Button_Menu_Server = New System.Windows.Forms.Label
        Me.Button_Menu_Exit = New System.Windows.Forms.Label
        Me.Button_Menu_Tuning = New System.Windows.Forms.Label
        Me.Button_Menu_Vehicles = New System.Windows.Forms.Label
        Me.Button_Menu_Security = New System.Windows.Forms.Label
        Me.Button_Menu_Basic = New System.Windows.Forms.Label
        Me.Button_Menu_Administration = New System.Windows.Forms.Label
        Me.Button_Menu_Database = New System.Windows.Forms.Label
        Me.Button_Menu_Configuration = New System.Windows.Forms.Label
        Me.Panel_Administration = New System.Windows.Forms.Panel
        Me.Tabs_Administration = New System.Windows.Forms.TabControl
        Me.Tabs_Administration_Page_Server = New System.Windows.Forms.TabPage
        Me.Browser_AdminTool = New WebKit.WebKitBrowser
        Me.Tabs_Administration_Page_Local = New System.Windows.Forms.TabPage
        Me.GroupBox_Administration_Login = New System.Windows.Forms.GroupBox
        Me.Label_LoginNote = New System.Windows.Forms.Label
        Me.Config_MySQL_Password = New System.Windows.Forms.TextBox
        Me.Config_MySQL_Username = New System.Windows.Forms.TextBox
        Me.Label_MySQLPassword = New System.Windows.Forms.Label
        Me.Label_MySQLUsername = New System.Windows.Forms.Label
        Me.GroupBox_Administration_MySQL = New System.Windows.Forms.GroupBox
        Me.Button_MySQL_Stop = New System.Windows.Forms.Button
        Me.Button_MySQL_Start = New System.Windows.Forms.Button
        Me.GroupBox_Administration_Apache = New System.Windows.Forms.GroupBox
        Me.Button_Apache_Stop = New System.Windows.Forms.Button
        Me.Button_Apache_Start = New System.Windows.Forms.Button
        Me.Tabs_Administration_Page_Logs = New System.Windows.Forms.TabPage
        Me.Button_ReloadServerLog = New System.Windows.Forms.LinkLabel
        Me.Button_StartMonitoring = New System.Windows.Forms.LinkLabel
        Me.LogText_ServerLog = New System.Windows.Forms.RichTextBox
        Me.LogText_RptLog = New System.Windows.Forms.RichTextBox
        Me.Tabs_Administration_Page_Backup = New System.Windows.Forms.TabPage
        Me.GroupBox_Administration_Restore = New System.Windows.Forms.GroupBox
        Me.Button_Restore_Config = New System.Windows.Forms.Button
        Me.Button_Restore_Database = New System.Windows.Forms.Button
        Me.GroupBox_Administration_Backup = New System.Windows.Forms.GroupBox
        Me.Button_Path_Backup = New System.Windows.Forms.Button
        Me.Config_Path_Backup = New System.Windows.Forms.TextBox
        Me.Label_Backupfolder = New System.Windows.Forms.Label
        Me.Button_Backup_Config = New System.Windows.Forms.Button
        Me.Button_Backup_Database = New System.Windows.Forms.Button
        Me.Panel_Database = New System.Windows.Forms.Panel
        Me.Browser_Chive = New WebKit.WebKitBrowser
        Me.Panel_Configuration = New System.Windows.Forms.Panel
        Me.Tabs_Configuration = New System.Windows.Forms.TabControl
        Me.Tabs_Configuration_Page_Basic = New System.Windows.Forms.TabPage
        Me.Config_Template = New System.Windows.Forms.ComboBox
        Me.Label_Template = New System.Windows.Forms.Label
        Me.Config_Difficulty = New System.Windows.Forms.ComboBox
        Me.Label_Difficulty = New System.Windows.Forms.Label
        Me.Config_KickDuplicate = New System.Windows.Forms.CheckBox
        Me.Config_RegularCheck = New System.Windows.Forms.TextBox
        Me.Config_VerifySignatures = New System.Windows.Forms.NumericUpDown
        Me.GroupBox_Config_Von = New System.Windows.Forms.GroupBox
        Me.Config_VonCodecQuality = New System.Windows.Forms.NumericUpDown
        Me.Label_VonCodecQuality = New System.Windows.Forms.Label
        Me.Config_VonEnabled = New System.Windows.Forms.CheckBox
        Me.Config_Persistent = New System.Windows.Forms.CheckBox
        Me.Label_VerifySignatures = New System.Windows.Forms.Label
        Me.Config_RequiredBuild = New System.Windows.Forms.TextBox
        Me.Label_RegularCheck = New System.Windows.Forms.Label
        Me.Label_RequiredBuild = New System.Windows.Forms.Label
        Me.GroupBox_Config_Scripting = New System.Windows.Forms.GroupBox
        Me.Config_onUnsignedData = New System.Windows.Forms.TextBox
        Me.Config_onDifferentData = New System.Windows.Forms.TextBox
        Me.Config_onHackedData = New System.Windows.Forms.TextBox
        Me.Config_onUserDisconnected = New System.Windows.Forms.TextBox
        Me.Config_onUserConnected = New System.Windows.Forms.TextBox
        Me.Config_DoubleIdDetected = New System.Windows.Forms.TextBox
        Me.Label_onUnsignedData = New System.Windows.Forms.Label
        Me.Label_onDifferentData = New System.Windows.Forms.Label
        Me.Label_onHackedData = New System.Windows.Forms.Label
        Me.Label_onUserDisconnected = New System.Windows.Forms.Label
        Me.Label_onUserConnected = New System.Windows.Forms.Label
        Me.Label_DoubleIdDetected = New System.Windows.Forms.Label
        Me.GroupBox_Config_Message = New System.Windows.Forms.GroupBox
        Me.Config_MessageInterval = New System.Windows.Forms.NumericUpDown
        Me.Label_MessageInterval = New System.Windows.Forms.Label
        Me.Config_Message = New System.Windows.Forms.RichTextBox
        Me.Config_MaxPlayers = New System.Windows.Forms.NumericUpDown
        Me.Label_MaxPlayers = New System.Windows.Forms.Label
        Me.Config_ServerPort = New System.Windows.Forms.TextBox
        Me.Config_ReportingIP = New System.Windows.Forms.ComboBox
        Me.Label_Port = New System.Windows.Forms.Label
        Me.Label_ReportingIP = New System.Windows.Forms.Label
        Me.Config_Name = New System.Windows.Forms.TextBox
        Me.Label_ServerName = New System.Windows.Forms.Label
        Me.Tabs_Configuration_Page_Security = New System.Windows.Forms.TabPage
        Me.GroupBox_Config_BattlEye = New System.Windows.Forms.GroupBox
        Me.Config_MaxPing = New System.Windows.Forms.NumericUpDown
        Me.Label_MaxPing = New System.Windows.Forms.Label
        Me.Config_BattlEyeEnabled = New System.Windows.Forms.CheckBox
        Me.Config_RconPassword = New System.Windows.Forms.TextBox
        Me.Label_RconPassword = New System.Windows.Forms.Label
        Me.Config_AdminPassword = New System.Windows.Forms.TextBox
        Me.Label_AdminPassword = New System.Windows.Forms.Label
        Me.Config_Password = New System.Windows.Forms.TextBox
        Me.Label_ConfigPassword = New System.Windows.Forms.Label
        Me.Tabs_Configuration_Page_Vehicles = New System.Windows.Forms.TabPage
        Me.Button_GenerateVehicles = New System.Windows.Forms.Button
        Me.Label_VehicleNote = New System.Windows.Forms.Label
        Me.Label_VehicleList = New System.Windows.Forms.Label
        Me.Config_VehicleList = New System.Windows.Forms.CheckedListBox
        Me.Config_MaxVehicles = New System.Windows.Forms.NumericUpDown
        Me.Label_MaxVehicles = New System.Windows.Forms.Label
        Me.Tabs_Configuration_Page_Tuning = New System.Windows.Forms.TabPage
        Me.Config_DayTimeMode = New System.Windows.Forms.CheckBox
        Me.GroupBox_Config_OtherTuning = New System.Windows.Forms.GroupBox
        Me.Config_CPUCount = New System.Windows.Forms.NumericUpDown
        Me.Label_CpuCount = New System.Windows.Forms.Label
        Me.Config_MaxMem = New System.Windows.Forms.NumericUpDown
        Me.Label_MaxMemory = New System.Windows.Forms.Label
        Me.Config_MaxCustomFileSize = New System.Windows.Forms.NumericUpDown
        Me.Label_MaxCustomFileSize = New System.Windows.Forms.Label
        Me.Label_MaxCustomFileSize_KiloBytes = New System.Windows.Forms.Label
        Me.GroupBox_Config_PerformanceTuning = New System.Windows.Forms.GroupBox
        Me.Label_ViewDistance_Meter = New System.Windows.Forms.Label
        Me.Config_ViewDistance = New System.Windows.Forms.NumericUpDown
        Me.Label_ViewDistance = New System.Windows.Forms.Label
        Me.Config_TerrainGrid = New System.Windows.Forms.NumericUpDown
        Me.Label_TerrainGrid = New System.Windows.Forms.Label
        Me.GroupBox_Config_NetworkTuning = New System.Windows.Forms.GroupBox
        Me.Config_MaxPacketSize = New System.Windows.Forms.NumericUpDown
        Me.Label_MaxPacketsSize = New System.Windows.Forms.Label
        Me.Config_MaxBandwidth = New System.Windows.Forms.NumericUpDown
        Me.Config_MinBandwidth = New System.Windows.Forms.NumericUpDown
        Me.Config_MaxMessagesSent = New System.Windows.Forms.NumericUpDown
        Me.Config_MaxSizeGuaranteed = New System.Windows.Forms.NumericUpDown
        Me.Config_MaxSizeNonguaranteed = New System.Windows.Forms.NumericUpDown
        Me.Config_MinErrorToSendNear = New System.Windows.Forms.NumericUpDown
        Me.Config_MinErrorToSend = New System.Windows.Forms.NumericUpDown
        Me.Label_MaxBandwidth_BytesSec = New System.Windows.Forms.Label
        Me.Label_MinBandwidth_BytesSec = New System.Windows.Forms.Label
        Me.Label_MaxSizeNonguaranteed_Bytes = New System.Windows.Forms.Label
        Me.Label_MaxSizeGuaranteed_Bytes = New System.Windows.Forms.Label
        Me.Label_MinErrorToSendNear = New System.Windows.Forms.Label
        Me.Label_MinErrorToSend = New System.Windows.Forms.Label
        Me.Label_MaxBandwidth = New System.Windows.Forms.Label
        Me.Label_MinBandwidth = New System.Windows.Forms.Label
        Me.Label_MaxSizeNonguaranteed = New System.Windows.Forms.Label
        Me.Label_MaxSizeGuaranteed = New System.Windows.Forms.Label
        Me.Label_MaxMessagesSent = New System.Windows.Forms.Label
        Me.ServiceStateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Dialog_Path_Backup = New System.Windows.Forms.FolderBrowserDialog
        Me.MonitoringTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BackupTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox_Administration_Timer = New System.Windows.Forms.GroupBox
        Me.Label_TimerInterval = New System.Windows.Forms.Label
        Me.BackupTimerInterval = New System.Windows.Forms.NumericUpDown
        Me.Button_BackupTimer = New System.Windows.Forms.Button
        Me.Panel_Container.Panel1.SuspendLayout()
        Me.Panel_Container.Panel2.SuspendLayout()
        Me.Panel_Container.SuspendLayout()
        Me.Panel_Administration.SuspendLayout()
        Me.Tabs_Administration.SuspendLayout()
        Me.Tabs_Administration_Page_Server.SuspendLayout()
        Me.Tabs_Administration_Page_Local.SuspendLayout()
        Me.GroupBox_Administration_Login.SuspendLayout()
        Me.GroupBox_Administration_MySQL.SuspendLayout()
        Me.GroupBox_Administration_Apache.SuspendLayout()
        Me.Tabs_Administration_Page_Logs.SuspendLayout()
        Me.Tabs_Administration_Page_Backup.SuspendLayout()
        Me.GroupBox_Administration_Restore.SuspendLayout()
        Me.GroupBox_Administration_Backup.SuspendLayout()
        Me.Panel_Database.SuspendLayout()
        Me.Panel_Configuration.SuspendLayout()
        Me.Tabs_Configuration.SuspendLayout()
        Me.Tabs_Configuration_Page_Basic.SuspendLayout()
        CType(Me.Config_VerifySignatures, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Config_Von.SuspendLayout()
        CType(Me.Config_VonCodecQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Config_Scripting.SuspendLayout()
        Me.GroupBox_Config_Message.SuspendLayout()
        CType(Me.Config_MessageInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Config_MaxPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tabs_Configuration_Page_Security.SuspendLayout()
        Me.GroupBox_Config_BattlEye.SuspendLayout()
        CType(Me.Config_MaxPing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tabs_Configuration_Page_Vehicles.SuspendLayout()
        CType(Me.Config_MaxVehicles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tabs_Configuration_Page_Tuning.SuspendLayout()
        Me.GroupBox_Config_OtherTuning.SuspendLayout()
        CType(Me.Config_CPUCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Config_MaxMem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Config_MaxCustomFileSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Config_PerformanceTuning.SuspendLayout()
        CType(Me.Config_ViewDistance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Config_TerrainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Config_NetworkTuning.SuspendLayout()
        CType(Me.Config_MaxPacketSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Config_MaxBandwidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Config_MinBandwidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Config_MaxMessagesSent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Config_MaxSizeGuaranteed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Config_MaxSizeNonguaranteed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Config_MinErrorToSendNear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Config_MinErrorToSend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Administration_Timer.SuspendLayout()
        CType(Me.BackupTimerInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Container
        '
        Me.Panel_Container.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Container.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Container.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.Panel_Container.IsSplitterFixed = True
        Me.Panel_Container.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Container.Name = "Panel_Container"
        '
        'Panel_Container.Panel1
        '
        Me.Panel_Container.Panel1.BackgroundImage = Global.DayZ_Server_Controlcenter.My.Resources.Resources.Banner
        Me.Panel_Container.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Container.Panel1.Controls.Add(Me.Button_Menu_Logs)
        Me.Panel_Container.Panel1.Controls.Add(Me.Button_Menu_Local)
        Me.Panel_Container.Panel1.Controls.Add(Me.Button_Menu_Info)
        Me.Panel_Container.Panel1.Controls.Add(Me.Button_Menu_Backup)
        Me.Panel_Container.Panel1.Controls.Add(Me.Button_Menu_Server)
        Me.Panel_Container.Panel1.Controls.Add(Me.Button_Menu_Exit)
        Me.Panel_Container.Panel1.Controls.Add(Me.Button_Menu_Tuning)
        Me.Panel_Container.Panel1.Controls.Add(Me.Button_Menu_Vehicles)
        Me.Panel_Container.Panel1.Controls.Add(Me.Button_Menu_Security)
        Me.Panel_Container.Panel1.Controls.Add(Me.Button_Menu_Basic)
        Me.Panel_Container.Panel1.Controls.Add(Me.Button_Menu_Administration)
        Me.Panel_Container.Panel1.Controls.Add(Me.Button_Menu_Database)
        Me.Panel_Container.Panel1.Controls.Add(Me.Button_Menu_Configuration)
        '
        'Panel_Container.Panel2
        '
        Me.Panel_Container.Panel2.Controls.Add(Me.Panel_Administration)
        Me.Panel_Container.Panel2.Controls.Add(Me.Panel_Database)
        Me.Panel_Container.Panel2.Controls.Add(Me.Panel_Configuration)
        Me.Panel_Container.Size = New System.Drawing.Size(784, 562)
        Me.Panel_Container.SplitterDistance = 200
        Me.Panel_Container.SplitterWidth = 2
        Me.Panel_Container.TabIndex = 0
        Me.Panel_Container.TabStop = False
        '
        'Button_Menu_Logs
        '
        Me.Button_Menu_Logs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Menu_Logs.BackColor = System.Drawing.Color.White
        Me.Button_Menu_Logs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button_Menu_Logs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Button_Menu_Logs.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Menu_Logs.Location = New System.Drawing.Point(32, 375)
        Me.Button_Menu_Logs.Name = "Button_Menu_Logs"
        Me.Button_Menu_Logs.Size = New System.Drawing.Size(156, 20)
        Me.Button_Menu_Logs.TabIndex = 10
        Me.Button_Menu_Logs.Text = "Logs"
        '
        'Button_Menu_Local
        '
        Me.Button_Menu_Local.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Menu_Local.BackColor = System.Drawing.Color.White
        Me.Button_Menu_Local.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button_Menu_Local.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Button_Menu_Local.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Menu_Local.Location = New System.Drawing.Point(32, 345)
        Me.Button_Menu_Local.Name = "Button_Menu_Local"
        Me.Button_Menu_Local.Size = New System.Drawing.Size(156, 20)
        Me.Button_Menu_Local.TabIndex = 9
        Me.Button_Menu_Local.Text = "Local"
        '
        'Button_Menu_Info
        '
        Me.Button_Menu_Info.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Menu_Info.BackColor = System.Drawing.Color.White
        Me.Button_Menu_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button_Menu_Info.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Menu_Info.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Menu_Info.Location = New System.Drawing.Point(12, 509)
        Me.Button_Menu_Info.Name = "Button_Menu_Info"
        Me.Button_Menu_Info.Size = New System.Drawing.Size(176, 20)
        Me.Button_Menu_Info.TabIndex = 12
        Me.Button_Menu_Info.Text = "Info"
        Me.Button_Menu_Info.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button_Menu_Backup
        '
        Me.Button_Menu_Backup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Menu_Backup.BackColor = System.Drawing.Color.White
        Me.Button_Menu_Backup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button_Menu_Backup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Button_Menu_Backup.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Menu_Backup.Location = New System.Drawing.Point(32, 405)
        Me.Button_Menu_Backup.Name = "Button_Menu_Backup"
        Me.Button_Menu_Backup.Size = New System.Drawing.Size(156, 20)
        Me.Button_Menu_Backup.TabIndex = 11
        Me.Button_Menu_Backup.Text = "Backup"
        '
        'Button_Menu_Server
        '
        Me.Button_Menu_Server.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Menu_Server.BackColor = System.Drawing.Color.White
        Me.Button_Menu_Server.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button_Menu_Server.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Button_Menu_Server.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Menu_Server.Location = New System.Drawing.Point(32, 315)
        Me.Button_Menu_Server.Name = "Button_Menu_Server"
        Me.Button_Menu_Server.Size = New System.Drawing.Size(156, 20)
        Me.Button_Menu_Server.TabIndex = 8
        Me.Button_Menu_Server.Text = "Server"
        '
        'Button_Menu_Exit
        '
        Me.Button_Menu_Exit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Menu_Exit.BackColor = System.Drawing.Color.White
        Me.Button_Menu_Exit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button_Menu_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Menu_Exit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Menu_Exit.Location = New System.Drawing.Point(12, 532)
        Me.Button_Menu_Exit.Name = "Button_Menu_Exit"
        Me.Button_Menu_Exit.Size = New System.Drawing.Size(176, 20)
        Me.Button_Menu_Exit.TabIndex = 13
        Me.Button_Menu_Exit.Text = "Exit"
        Me.Button_Menu_Exit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button_Menu_Tuning
        '
        Me.Button_Menu_Tuning.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Menu_Tuning.BackColor = System.Drawing.Color.White
        Me.Button_Menu_Tuning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button_Menu_Tuning.Enabled = False
        Me.Button_Menu_Tuning.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Button_Menu_Tuning.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Menu_Tuning.Location = New System.Drawing.Point(32, 145)
        Me.Button_Menu_Tuning.Name = "Button_Menu_Tuning"
        Me.Button_Menu_Tuning.Size = New System.Drawing.Size(156, 20)
        Me.Button_Menu_Tuning.TabIndex = 5
        Me.Button_Menu_Tuning.Text = "Tuning"
        '
        'Button_Menu_Vehicles
        '
        Me.Button_Menu_Vehicles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Menu_Vehicles.BackColor = System.Drawing.Color.White
        Me.Button_Menu_Vehicles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button_Menu_Vehicles.Enabled = False
        Me.Button_Menu_Vehicles.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Button_Menu_Vehicles.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Menu_Vehicles.Location = New System.Drawing.Point(32, 115)
        Me.Button_Menu_Vehicles.Name = "Button_Menu_Vehicles"
        Me.Button_Menu_Vehicles.Size = New System.Drawing.Size(156, 20)
        Me.Button_Menu_Vehicles.TabIndex = 4
        Me.Button_Menu_Vehicles.Text = "Vehicles"
        '
        'Button_Menu_Security
        '
        Me.Button_Menu_Security.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Menu_Security.BackColor = System.Drawing.Color.White
        Me.Button_Menu_Security.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button_Menu_Security.Enabled = False
        Me.Button_Menu_Security.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Button_Menu_Security.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Menu_Security.Location = New System.Drawing.Point(32, 85)
        Me.Button_Menu_Security.Name = "Button_Menu_Security"
        Me.Button_Menu_Security.Size = New System.Drawing.Size(156, 20)
        Me.Button_Menu_Security.TabIndex = 3
        Me.Button_Menu_Security.Text = "Security"
        '
        'Button_Menu_Basic
        '
        Me.Button_Menu_Basic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Menu_Basic.BackColor = System.Drawing.Color.White
        Me.Button_Menu_Basic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button_Menu_Basic.Enabled = False
        Me.Button_Menu_Basic.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Button_Menu_Basic.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Menu_Basic.Location = New System.Drawing.Point(32, 55)
        Me.Button_Menu_Basic.Name = "Button_Menu_Basic"
        Me.Button_Menu_Basic.Size = New System.Drawing.Size(156, 20)
        Me.Button_Menu_Basic.TabIndex = 2
        Me.Button_Menu_Basic.Text = "Basic"
        '
        'Button_Menu_Administration
        '
        Me.Button_Menu_Administration.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Menu_Administration.BackColor = System.Drawing.Color.White
        Me.Button_Menu_Administration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button_Menu_Administration.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Menu_Administration.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Menu_Administration.Location = New System.Drawing.Point(12, 285)
        Me.Button_Menu_Administration.Name = "Button_Menu_Administration"
        Me.Button_Menu_Administration.Size = New System.Drawing.Size(176, 20)
        Me.Button_Menu_Administration.TabIndex = 7
        Me.Button_Menu_Administration.Text = "3. &Administration"
        '
        'Button_Menu_Database
        '
        Me.Button_Menu_Database.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Menu_Database.BackColor = System.Drawing.Color.White
        Me.Button_Menu_Database.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button_Menu_Database.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Menu_Database.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Menu_Database.Location = New System.Drawing.Point(12, 215)
        Me.Button_Menu_Database.Name = "Button_Menu_Database"
        Me.Button_Menu_Database.Size = New System.Drawing.Size(176, 20)
        Me.Button_Menu_Database.TabIndex = 6
        Me.Button_Menu_Database.Text = "2. &Database"
        '
        'Button_Menu_Configuration
        '
        Me.Button_Menu_Configuration.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Menu_Configuration.BackColor = System.Drawing.Color.White
        Me.Button_Menu_Configuration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button_Menu_Configuration.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Menu_Configuration.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Menu_Configuration.Location = New System.Drawing.Point(12, 25)
        Me.Button_Menu_Configuration.Name = "Button_Menu_Configuration"
        Me.Button_Menu_Configuration.Size = New System.Drawing.Size(176, 20)
        Me.Button_Menu_Configuration.TabIndex = 1
        Me.Button_Menu_Configuration.Text = "1. &Configuration"
        '
        'Panel_Administration
        '
        Me.Panel_Administration.Controls.Add(Me.Tabs_Administration)
        Me.Panel_Administration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Administration.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Administration.Name = "Panel_Administration"
        Me.Panel_Administration.Size = New System.Drawing.Size(580, 560)
        Me.Panel_Administration.TabIndex = 3
        '
        'Tabs_Administration
        '
        Me.Tabs_Administration.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tabs_Administration.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.Tabs_Administration.Controls.Add(Me.Tabs_Administration_Page_Server)
        Me.Tabs_Administration.Controls.Add(Me.Tabs_Administration_Page_Local)
        Me.Tabs_Administration.Controls.Add(Me.Tabs_Administration_Page_Logs)
        Me.Tabs_Administration.Controls.Add(Me.Tabs_Administration_Page_Backup)
        Me.Tabs_Administration.ItemSize = New System.Drawing.Size(130, 21)
        Me.Tabs_Administration.Location = New System.Drawing.Point(0, 0)
        Me.Tabs_Administration.Name = "Tabs_Administration"
        Me.Tabs_Administration.SelectedIndex = 0
        Me.Tabs_Administration.Size = New System.Drawing.Size(581, 560)
        Me.Tabs_Administration.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tabs_Administration.TabIndex = 0
        '
        'Tabs_Administration_Page_Server
        '
        Me.Tabs_Administration_Page_Server.Controls.Add(Me.Browser_AdminTool)
        Me.Tabs_Administration_Page_Server.Location = New System.Drawing.Point(4, 25)
        Me.Tabs_Administration_Page_Server.Name = "Tabs_Administration_Page_Server"
        Me.Tabs_Administration_Page_Server.Padding = New System.Windows.Forms.Padding(3)
        Me.Tabs_Administration_Page_Server.Size = New System.Drawing.Size(573, 531)
        Me.Tabs_Administration_Page_Server.TabIndex = 0
        Me.Tabs_Administration_Page_Server.Text = "Server"
        Me.Tabs_Administration_Page_Server.UseVisualStyleBackColor = True
        '
        'Browser_AdminTool
        '
        Me.Browser_AdminTool.AllowNewWindows = False
        Me.Browser_AdminTool.BackColor = System.Drawing.Color.White
        Me.Browser_AdminTool.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Browser_AdminTool.DocumentText = "Please start Apache ..."
        Me.Browser_AdminTool.Location = New System.Drawing.Point(3, 3)
        Me.Browser_AdminTool.Name = "Browser_AdminTool"
        Me.Browser_AdminTool.Size = New System.Drawing.Size(567, 525)
        Me.Browser_AdminTool.TabIndex = 0
        Me.Browser_AdminTool.Url = New System.Uri("http://localhost", System.UriKind.Absolute)
        '
        'Tabs_Administration_Page_Local
        '
        Me.Tabs_Administration_Page_Local.Controls.Add(Me.GroupBox_Administration_Login)
        Me.Tabs_Administration_Page_Local.Controls.Add(Me.GroupBox_Administration_MySQL)
        Me.Tabs_Administration_Page_Local.Controls.Add(Me.GroupBox_Administration_Apache)
        Me.Tabs_Administration_Page_Local.Location = New System.Drawing.Point(4, 25)
        Me.Tabs_Administration_Page_Local.Name = "Tabs_Administration_Page_Local"
        Me.Tabs_Administration_Page_Local.Size = New System.Drawing.Size(573, 531)
        Me.Tabs_Administration_Page_Local.TabIndex = 2
        Me.Tabs_Administration_Page_Local.Text = "Local"
        Me.Tabs_Administration_Page_Local.UseVisualStyleBackColor = True
        '
        'GroupBox_Administration_Login
        '
        Me.GroupBox_Administration_Login.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Administration_Login.Controls.Add(Me.Label_LoginNote)
        Me.GroupBox_Administration_Login.Controls.Add(Me.Config_MySQL_Password)
        Me.GroupBox_Administration_Login.Controls.Add(Me.Config_MySQL_Username)
        Me.GroupBox_Administration_Login.Controls.Add(Me.Label_MySQLPassword)
        Me.GroupBox_Administration_Login.Controls.Add(Me.Label_MySQLUsername)
        Me.GroupBox_Administration_Login.Location = New System.Drawing.Point(6, 284)
        Me.GroupBox_Administration_Login.Name = "GroupBox_Administration_Login"
        Me.GroupBox_Administration_Login.Size = New System.Drawing.Size(559, 111)
        Me.GroupBox_Administration_Login.TabIndex = 5
        Me.GroupBox_Administration_Login.TabStop = False
        Me.GroupBox_Administration_Login.Text = "Login information"
        '
        'Label_LoginNote
        '
        Me.Label_LoginNote.AutoSize = True
        Me.Label_LoginNote.Location = New System.Drawing.Point(6, 88)
        Me.Label_LoginNote.Name = "Label_LoginNote"
        Me.Label_LoginNote.Size = New System.Drawing.Size(445, 13)
        Me.Label_LoginNote.TabIndex = 4
        Me.Label_LoginNote.Text = "Note: This information is not saved for security reasons! You have to enter it on" & _
            " every launch."
        '
        'Config_MySQL_Password
        '
        Me.Config_MySQL_Password.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_MySQL_Password.Location = New System.Drawing.Point(127, 55)
        Me.Config_MySQL_Password.Name = "Config_MySQL_Password"
        Me.Config_MySQL_Password.Size = New System.Drawing.Size(426, 20)
        Me.Config_MySQL_Password.TabIndex = 3
        Me.Config_MySQL_Password.UseSystemPasswordChar = True
        '
        'Config_MySQL_Username
        '
        Me.Config_MySQL_Username.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_MySQL_Username.Location = New System.Drawing.Point(127, 25)
        Me.Config_MySQL_Username.Name = "Config_MySQL_Username"
        Me.Config_MySQL_Username.ReadOnly = True
        Me.Config_MySQL_Username.Size = New System.Drawing.Size(426, 20)
        Me.Config_MySQL_Username.TabIndex = 2
        Me.Config_MySQL_Username.Text = "root"
        '
        'Label_MySQLPassword
        '
        Me.Label_MySQLPassword.AutoSize = True
        Me.Label_MySQLPassword.Location = New System.Drawing.Point(6, 58)
        Me.Label_MySQLPassword.Name = "Label_MySQLPassword"
        Me.Label_MySQLPassword.Size = New System.Drawing.Size(94, 13)
        Me.Label_MySQLPassword.TabIndex = 1
        Me.Label_MySQLPassword.Text = "MySQL Password:"
        '
        'Label_MySQLUsername
        '
        Me.Label_MySQLUsername.AutoSize = True
        Me.Label_MySQLUsername.Location = New System.Drawing.Point(6, 28)
        Me.Label_MySQLUsername.Name = "Label_MySQLUsername"
        Me.Label_MySQLUsername.Size = New System.Drawing.Size(96, 13)
        Me.Label_MySQLUsername.TabIndex = 0
        Me.Label_MySQLUsername.Text = "MySQL Username:"
        '
        'GroupBox_Administration_MySQL
        '
        Me.GroupBox_Administration_MySQL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Administration_MySQL.Controls.Add(Me.Button_MySQL_Stop)
        Me.GroupBox_Administration_MySQL.Controls.Add(Me.Button_MySQL_Start)
        Me.GroupBox_Administration_MySQL.Location = New System.Drawing.Point(6, 146)
        Me.GroupBox_Administration_MySQL.Name = "GroupBox_Administration_MySQL"
        Me.GroupBox_Administration_MySQL.Size = New System.Drawing.Size(559, 132)
        Me.GroupBox_Administration_MySQL.TabIndex = 3
        Me.GroupBox_Administration_MySQL.TabStop = False
        Me.GroupBox_Administration_MySQL.Text = "MySQL"
        '
        'Button_MySQL_Stop
        '
        Me.Button_MySQL_Stop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_MySQL_Stop.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_MySQL_Stop.Location = New System.Drawing.Point(10, 73)
        Me.Button_MySQL_Stop.Name = "Button_MySQL_Stop"
        Me.Button_MySQL_Stop.Size = New System.Drawing.Size(543, 50)
        Me.Button_MySQL_Stop.TabIndex = 4
        Me.Button_MySQL_Stop.Text = "Stop MySQL"
        Me.Button_MySQL_Stop.UseVisualStyleBackColor = True
        '
        'Button_MySQL_Start
        '
        Me.Button_MySQL_Start.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_MySQL_Start.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_MySQL_Start.Location = New System.Drawing.Point(10, 19)
        Me.Button_MySQL_Start.Name = "Button_MySQL_Start"
        Me.Button_MySQL_Start.Size = New System.Drawing.Size(543, 50)
        Me.Button_MySQL_Start.TabIndex = 3
        Me.Button_MySQL_Start.Text = "Start MySQL Server"
        Me.Button_MySQL_Start.UseVisualStyleBackColor = True
        '
        'GroupBox_Administration_Apache
        '
        Me.GroupBox_Administration_Apache.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Administration_Apache.Controls.Add(Me.Button_Apache_Stop)
        Me.GroupBox_Administration_Apache.Controls.Add(Me.Button_Apache_Start)
        Me.GroupBox_Administration_Apache.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox_Administration_Apache.Name = "GroupBox_Administration_Apache"
        Me.GroupBox_Administration_Apache.Size = New System.Drawing.Size(559, 133)
        Me.GroupBox_Administration_Apache.TabIndex = 2
        Me.GroupBox_Administration_Apache.TabStop = False
        Me.GroupBox_Administration_Apache.Text = "Apache"
        '
        'Button_Apache_Stop
        '
        Me.Button_Apache_Stop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Apache_Stop.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Apache_Stop.Location = New System.Drawing.Point(10, 73)
        Me.Button_Apache_Stop.Name = "Button_Apache_Stop"
        Me.Button_Apache_Stop.Size = New System.Drawing.Size(543, 50)
        Me.Button_Apache_Stop.TabIndex = 2
        Me.Button_Apache_Stop.Text = "Stop Apache"
        Me.Button_Apache_Stop.UseVisualStyleBackColor = True
        '
        'Button_Apache_Start
        '
        Me.Button_Apache_Start.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Apache_Start.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Apache_Start.Location = New System.Drawing.Point(10, 19)
        Me.Button_Apache_Start.Name = "Button_Apache_Start"
        Me.Button_Apache_Start.Size = New System.Drawing.Size(543, 50)
        Me.Button_Apache_Start.TabIndex = 1
        Me.Button_Apache_Start.Text = "Start Apache Webserver"
        Me.Button_Apache_Start.UseVisualStyleBackColor = True
        '
        'Tabs_Administration_Page_Logs
        '
        Me.Tabs_Administration_Page_Logs.Controls.Add(Me.Button_ReloadServerLog)
        Me.Tabs_Administration_Page_Logs.Controls.Add(Me.Button_StartMonitoring)
        Me.Tabs_Administration_Page_Logs.Controls.Add(Me.LogText_ServerLog)
        Me.Tabs_Administration_Page_Logs.Controls.Add(Me.LogText_RptLog)
        Me.Tabs_Administration_Page_Logs.Location = New System.Drawing.Point(4, 25)
        Me.Tabs_Administration_Page_Logs.Name = "Tabs_Administration_Page_Logs"
        Me.Tabs_Administration_Page_Logs.Size = New System.Drawing.Size(573, 531)
        Me.Tabs_Administration_Page_Logs.TabIndex = 3
        Me.Tabs_Administration_Page_Logs.Text = "Logs"
        Me.Tabs_Administration_Page_Logs.UseVisualStyleBackColor = True
        '
        'Button_ReloadServerLog
        '
        Me.Button_ReloadServerLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_ReloadServerLog.AutoSize = True
        Me.Button_ReloadServerLog.Location = New System.Drawing.Point(3, 360)
        Me.Button_ReloadServerLog.Name = "Button_ReloadServerLog"
        Me.Button_ReloadServerLog.Size = New System.Drawing.Size(96, 13)
        Me.Button_ReloadServerLog.TabIndex = 3
        Me.Button_ReloadServerLog.TabStop = True
        Me.Button_ReloadServerLog.Text = "server.log (Reload)"
        '
        'Button_StartMonitoring
        '
        Me.Button_StartMonitoring.AutoSize = True
        Me.Button_StartMonitoring.Location = New System.Drawing.Point(6, 5)
        Me.Button_StartMonitoring.Name = "Button_StartMonitoring"
        Me.Button_StartMonitoring.Size = New System.Drawing.Size(174, 13)
        Me.Button_StartMonitoring.TabIndex = 2
        Me.Button_StartMonitoring.TabStop = True
        Me.Button_StartMonitoring.Text = "arma2oaserver.rpt (Start monitoring)"
        '
        'LogText_ServerLog
        '
        Me.LogText_ServerLog.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogText_ServerLog.Location = New System.Drawing.Point(6, 378)
        Me.LogText_ServerLog.Name = "LogText_ServerLog"
        Me.LogText_ServerLog.ReadOnly = True
        Me.LogText_ServerLog.Size = New System.Drawing.Size(560, 141)
        Me.LogText_ServerLog.TabIndex = 1
        Me.LogText_ServerLog.Text = ""
        '
        'LogText_RptLog
        '
        Me.LogText_RptLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogText_RptLog.Location = New System.Drawing.Point(6, 23)
        Me.LogText_RptLog.Name = "LogText_RptLog"
        Me.LogText_RptLog.ReadOnly = True
        Me.LogText_RptLog.Size = New System.Drawing.Size(560, 334)
        Me.LogText_RptLog.TabIndex = 0
        Me.LogText_RptLog.Text = ""
        '
        'Tabs_Administration_Page_Backup
        '
        Me.Tabs_Administration_Page_Backup.Controls.Add(Me.GroupBox_Administration_Timer)
        Me.Tabs_Administration_Page_Backup.Controls.Add(Me.GroupBox_Administration_Restore)
        Me.Tabs_Administration_Page_Backup.Controls.Add(Me.GroupBox_Administration_Backup)
        Me.Tabs_Administration_Page_Backup.Location = New System.Drawing.Point(4, 25)
        Me.Tabs_Administration_Page_Backup.Name = "Tabs_Administration_Page_Backup"
        Me.Tabs_Administration_Page_Backup.Padding = New System.Windows.Forms.Padding(3)
        Me.Tabs_Administration_Page_Backup.Size = New System.Drawing.Size(573, 531)
        Me.Tabs_Administration_Page_Backup.TabIndex = 1
        Me.Tabs_Administration_Page_Backup.Text = "Backup"
        Me.Tabs_Administration_Page_Backup.UseVisualStyleBackColor = True
        '
        'GroupBox_Administration_Restore
        '
        Me.GroupBox_Administration_Restore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Administration_Restore.Controls.Add(Me.Button_Restore_Config)
        Me.GroupBox_Administration_Restore.Controls.Add(Me.Button_Restore_Database)
        Me.GroupBox_Administration_Restore.Location = New System.Drawing.Point(6, 200)
        Me.GroupBox_Administration_Restore.Name = "GroupBox_Administration_Restore"
        Me.GroupBox_Administration_Restore.Size = New System.Drawing.Size(559, 132)
        Me.GroupBox_Administration_Restore.TabIndex = 2
        Me.GroupBox_Administration_Restore.TabStop = False
        Me.GroupBox_Administration_Restore.Text = "Restore"
        '
        'Button_Restore_Config
        '
        Me.Button_Restore_Config.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Restore_Config.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Restore_Config.Location = New System.Drawing.Point(10, 73)
        Me.Button_Restore_Config.Name = "Button_Restore_Config"
        Me.Button_Restore_Config.Size = New System.Drawing.Size(543, 50)
        Me.Button_Restore_Config.TabIndex = 3
        Me.Button_Restore_Config.Text = "Restore Configuration"
        Me.Button_Restore_Config.UseVisualStyleBackColor = True
        '
        'Button_Restore_Database
        '
        Me.Button_Restore_Database.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Restore_Database.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Restore_Database.Location = New System.Drawing.Point(10, 19)
        Me.Button_Restore_Database.Name = "Button_Restore_Database"
        Me.Button_Restore_Database.Size = New System.Drawing.Size(543, 50)
        Me.Button_Restore_Database.TabIndex = 2
        Me.Button_Restore_Database.Text = "Restore Database"
        Me.Button_Restore_Database.UseVisualStyleBackColor = True
        '
        'GroupBox_Administration_Backup
        '
        Me.GroupBox_Administration_Backup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Administration_Backup.Controls.Add(Me.Button_Path_Backup)
        Me.GroupBox_Administration_Backup.Controls.Add(Me.Config_Path_Backup)
        Me.GroupBox_Administration_Backup.Controls.Add(Me.Label_Backupfolder)
        Me.GroupBox_Administration_Backup.Controls.Add(Me.Button_Backup_Config)
        Me.GroupBox_Administration_Backup.Controls.Add(Me.Button_Backup_Database)
        Me.GroupBox_Administration_Backup.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox_Administration_Backup.Name = "GroupBox_Administration_Backup"
        Me.GroupBox_Administration_Backup.Size = New System.Drawing.Size(559, 187)
        Me.GroupBox_Administration_Backup.TabIndex = 1
        Me.GroupBox_Administration_Backup.TabStop = False
        Me.GroupBox_Administration_Backup.Text = "Backup"
        '
        'Button_Path_Backup
        '
        Me.Button_Path_Backup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Path_Backup.Location = New System.Drawing.Point(478, 151)
        Me.Button_Path_Backup.Name = "Button_Path_Backup"
        Me.Button_Path_Backup.Size = New System.Drawing.Size(75, 23)
        Me.Button_Path_Backup.TabIndex = 4
        Me.Button_Path_Backup.Text = "Browse"
        Me.Button_Path_Backup.UseVisualStyleBackColor = True
        '
        'Config_Path_Backup
        '
        Me.Config_Path_Backup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_Path_Backup.Location = New System.Drawing.Point(10, 153)
        Me.Config_Path_Backup.Name = "Config_Path_Backup"
        Me.Config_Path_Backup.Size = New System.Drawing.Size(458, 20)
        Me.Config_Path_Backup.TabIndex = 3
        '
        'Label_Backupfolder
        '
        Me.Label_Backupfolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_Backupfolder.AutoSize = True
        Me.Label_Backupfolder.Location = New System.Drawing.Point(8, 137)
        Me.Label_Backupfolder.Name = "Label_Backupfolder"
        Me.Label_Backupfolder.Size = New System.Drawing.Size(113, 13)
        Me.Label_Backupfolder.TabIndex = 2
        Me.Label_Backupfolder.Text = "Path to Backup folder:"
        '
        'Button_Backup_Config
        '
        Me.Button_Backup_Config.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Backup_Config.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Backup_Config.Location = New System.Drawing.Point(10, 73)
        Me.Button_Backup_Config.Name = "Button_Backup_Config"
        Me.Button_Backup_Config.Size = New System.Drawing.Size(543, 50)
        Me.Button_Backup_Config.TabIndex = 1
        Me.Button_Backup_Config.Text = "Backup Configuration"
        Me.Button_Backup_Config.UseVisualStyleBackColor = True
        '
        'Button_Backup_Database
        '
        Me.Button_Backup_Database.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Backup_Database.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Backup_Database.Location = New System.Drawing.Point(10, 19)
        Me.Button_Backup_Database.Name = "Button_Backup_Database"
        Me.Button_Backup_Database.Size = New System.Drawing.Size(543, 50)
        Me.Button_Backup_Database.TabIndex = 0
        Me.Button_Backup_Database.Text = "Backup Database"
        Me.Button_Backup_Database.UseVisualStyleBackColor = True
        '
        'Panel_Database
        '
        Me.Panel_Database.Controls.Add(Me.Browser_Chive)
        Me.Panel_Database.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Database.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Database.Name = "Panel_Database"
        Me.Panel_Database.Size = New System.Drawing.Size(580, 560)
        Me.Panel_Database.TabIndex = 1
        Me.Panel_Database.Visible = False
        '
        'Browser_Chive
        '
        Me.Browser_Chive.AllowNewWindows = False
        Me.Browser_Chive.BackColor = System.Drawing.Color.White
        Me.Browser_Chive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Browser_Chive.DocumentText = "Please start Apache ..."
        Me.Browser_Chive.Location = New System.Drawing.Point(0, 0)
        Me.Browser_Chive.Name = "Browser_Chive"
        Me.Browser_Chive.Size = New System.Drawing.Size(580, 560)
        Me.Browser_Chive.TabIndex = 0
        Me.Browser_Chive.Url = New System.Uri("http://localhost", System.UriKind.Absolute)
        '
        'Panel_Configuration
        '
        Me.Panel_Configuration.Controls.Add(Me.Tabs_Configuration)
        Me.Panel_Configuration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Configuration.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Configuration.Name = "Panel_Configuration"
        Me.Panel_Configuration.Size = New System.Drawing.Size(580, 560)
        Me.Panel_Configuration.TabIndex = 2
        Me.Panel_Configuration.Visible = False
        '
        'Tabs_Configuration
        '
        Me.Tabs_Configuration.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.Tabs_Configuration.Controls.Add(Me.Tabs_Configuration_Page_Basic)
        Me.Tabs_Configuration.Controls.Add(Me.Tabs_Configuration_Page_Security)
        Me.Tabs_Configuration.Controls.Add(Me.Tabs_Configuration_Page_Vehicles)
        Me.Tabs_Configuration.Controls.Add(Me.Tabs_Configuration_Page_Tuning)
        Me.Tabs_Configuration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabs_Configuration.ItemSize = New System.Drawing.Size(130, 21)
        Me.Tabs_Configuration.Location = New System.Drawing.Point(0, 0)
        Me.Tabs_Configuration.Name = "Tabs_Configuration"
        Me.Tabs_Configuration.SelectedIndex = 0
        Me.Tabs_Configuration.Size = New System.Drawing.Size(580, 560)
        Me.Tabs_Configuration.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tabs_Configuration.TabIndex = 0
        Me.Tabs_Configuration.TabStop = False
        '
        'Tabs_Configuration_Page_Basic
        '
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Config_Template)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Label_Template)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Config_Difficulty)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Label_Difficulty)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Config_KickDuplicate)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Config_RegularCheck)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Config_VerifySignatures)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.GroupBox_Config_Von)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Config_Persistent)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Label_VerifySignatures)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Config_RequiredBuild)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Label_RegularCheck)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Label_RequiredBuild)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.GroupBox_Config_Scripting)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.GroupBox_Config_Message)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Config_MaxPlayers)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Label_MaxPlayers)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Config_ServerPort)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Config_ReportingIP)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Label_Port)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Label_ReportingIP)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Config_Name)
        Me.Tabs_Configuration_Page_Basic.Controls.Add(Me.Label_ServerName)
        Me.Tabs_Configuration_Page_Basic.Location = New System.Drawing.Point(4, 25)
        Me.Tabs_Configuration_Page_Basic.Name = "Tabs_Configuration_Page_Basic"
        Me.Tabs_Configuration_Page_Basic.Padding = New System.Windows.Forms.Padding(3)
        Me.Tabs_Configuration_Page_Basic.Size = New System.Drawing.Size(572, 531)
        Me.Tabs_Configuration_Page_Basic.TabIndex = 1
        Me.Tabs_Configuration_Page_Basic.Text = "Basic"
        Me.Tabs_Configuration_Page_Basic.UseVisualStyleBackColor = True
        '
        'Config_Template
        '
        Me.Config_Template.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_Template.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Config_Template.FormattingEnabled = True
        Me.Config_Template.Items.AddRange(New Object() {"dayz.chernarus", "dayz.lingor"})
        Me.Config_Template.Location = New System.Drawing.Point(423, 387)
        Me.Config_Template.Name = "Config_Template"
        Me.Config_Template.Size = New System.Drawing.Size(136, 21)
        Me.Config_Template.TabIndex = 14
        '
        'Label_Template
        '
        Me.Label_Template.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Template.AutoSize = True
        Me.Label_Template.Location = New System.Drawing.Point(328, 390)
        Me.Label_Template.Name = "Label_Template"
        Me.Label_Template.Size = New System.Drawing.Size(45, 13)
        Me.Label_Template.TabIndex = 13
        Me.Label_Template.Text = "Mission:"
        '
        'Config_Difficulty
        '
        Me.Config_Difficulty.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_Difficulty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Config_Difficulty.FormattingEnabled = True
        Me.Config_Difficulty.Items.AddRange(New Object() {"recruit", "regular", "veteran", "mercenary"})
        Me.Config_Difficulty.Location = New System.Drawing.Point(423, 357)
        Me.Config_Difficulty.Name = "Config_Difficulty"
        Me.Config_Difficulty.Size = New System.Drawing.Size(136, 21)
        Me.Config_Difficulty.TabIndex = 10
        '
        'Label_Difficulty
        '
        Me.Label_Difficulty.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Difficulty.AutoSize = True
        Me.Label_Difficulty.Location = New System.Drawing.Point(328, 360)
        Me.Label_Difficulty.Name = "Label_Difficulty"
        Me.Label_Difficulty.Size = New System.Drawing.Size(50, 13)
        Me.Label_Difficulty.TabIndex = 10
        Me.Label_Difficulty.Text = "Difficulty:"
        '
        'Config_KickDuplicate
        '
        Me.Config_KickDuplicate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_KickDuplicate.AutoSize = True
        Me.Config_KickDuplicate.Location = New System.Drawing.Point(331, 450)
        Me.Config_KickDuplicate.Name = "Config_KickDuplicate"
        Me.Config_KickDuplicate.Size = New System.Drawing.Size(95, 17)
        Me.Config_KickDuplicate.TabIndex = 12
        Me.Config_KickDuplicate.Text = "Kick Duplicate"
        Me.Config_KickDuplicate.UseVisualStyleBackColor = True
        '
        'Config_RegularCheck
        '
        Me.Config_RegularCheck.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_RegularCheck.Location = New System.Drawing.Point(423, 327)
        Me.Config_RegularCheck.Name = "Config_RegularCheck"
        Me.Config_RegularCheck.Size = New System.Drawing.Size(136, 20)
        Me.Config_RegularCheck.TabIndex = 9
        '
        'Config_VerifySignatures
        '
        Me.Config_VerifySignatures.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_VerifySignatures.Location = New System.Drawing.Point(423, 298)
        Me.Config_VerifySignatures.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Config_VerifySignatures.Name = "Config_VerifySignatures"
        Me.Config_VerifySignatures.Size = New System.Drawing.Size(136, 20)
        Me.Config_VerifySignatures.TabIndex = 8
        Me.Config_VerifySignatures.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'GroupBox_Config_Von
        '
        Me.GroupBox_Config_Von.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Config_Von.Controls.Add(Me.Config_VonCodecQuality)
        Me.GroupBox_Config_Von.Controls.Add(Me.Label_VonCodecQuality)
        Me.GroupBox_Config_Von.Controls.Add(Me.Config_VonEnabled)
        Me.GroupBox_Config_Von.Location = New System.Drawing.Point(9, 280)
        Me.GroupBox_Config_Von.Name = "GroupBox_Config_Von"
        Me.GroupBox_Config_Von.Size = New System.Drawing.Size(310, 46)
        Me.GroupBox_Config_Von.TabIndex = 6
        Me.GroupBox_Config_Von.TabStop = False
        Me.GroupBox_Config_Von.Text = "Voice Over Net"
        '
        'Config_VonCodecQuality
        '
        Me.Config_VonCodecQuality.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_VonCodecQuality.Location = New System.Drawing.Point(169, 16)
        Me.Config_VonCodecQuality.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Config_VonCodecQuality.Name = "Config_VonCodecQuality"
        Me.Config_VonCodecQuality.Size = New System.Drawing.Size(132, 20)
        Me.Config_VonCodecQuality.TabIndex = 1
        Me.Config_VonCodecQuality.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label_VonCodecQuality
        '
        Me.Label_VonCodecQuality.AutoSize = True
        Me.Label_VonCodecQuality.Location = New System.Drawing.Point(87, 19)
        Me.Label_VonCodecQuality.Name = "Label_VonCodecQuality"
        Me.Label_VonCodecQuality.Size = New System.Drawing.Size(76, 13)
        Me.Label_VonCodecQuality.TabIndex = 1
        Me.Label_VonCodecQuality.Text = "Codec Quality:"
        '
        'Config_VonEnabled
        '
        Me.Config_VonEnabled.AutoSize = True
        Me.Config_VonEnabled.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Config_VonEnabled.Checked = True
        Me.Config_VonEnabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Config_VonEnabled.Location = New System.Drawing.Point(5, 18)
        Me.Config_VonEnabled.Name = "Config_VonEnabled"
        Me.Config_VonEnabled.Size = New System.Drawing.Size(65, 17)
        Me.Config_VonEnabled.TabIndex = 0
        Me.Config_VonEnabled.Text = "Enabled"
        Me.Config_VonEnabled.UseVisualStyleBackColor = True
        '
        'Config_Persistent
        '
        Me.Config_Persistent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_Persistent.AutoSize = True
        Me.Config_Persistent.Location = New System.Drawing.Point(331, 420)
        Me.Config_Persistent.Name = "Config_Persistent"
        Me.Config_Persistent.Size = New System.Drawing.Size(121, 17)
        Me.Config_Persistent.TabIndex = 11
        Me.Config_Persistent.Text = "Persistent Battlefield"
        Me.Config_Persistent.UseVisualStyleBackColor = True
        '
        'Label_VerifySignatures
        '
        Me.Label_VerifySignatures.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_VerifySignatures.AutoSize = True
        Me.Label_VerifySignatures.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_VerifySignatures.Location = New System.Drawing.Point(328, 300)
        Me.Label_VerifySignatures.Name = "Label_VerifySignatures"
        Me.Label_VerifySignatures.Size = New System.Drawing.Size(89, 13)
        Me.Label_VerifySignatures.TabIndex = 8
        Me.Label_VerifySignatures.Text = "Verify Signatures:"
        '
        'Config_RequiredBuild
        '
        Me.Config_RequiredBuild.Location = New System.Drawing.Point(325, 60)
        Me.Config_RequiredBuild.Name = "Config_RequiredBuild"
        Me.Config_RequiredBuild.Size = New System.Drawing.Size(234, 20)
        Me.Config_RequiredBuild.TabIndex = 4
        '
        'Label_RegularCheck
        '
        Me.Label_RegularCheck.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_RegularCheck.AutoSize = True
        Me.Label_RegularCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_RegularCheck.Location = New System.Drawing.Point(328, 330)
        Me.Label_RegularCheck.Name = "Label_RegularCheck"
        Me.Label_RegularCheck.Size = New System.Drawing.Size(79, 13)
        Me.Label_RegularCheck.TabIndex = 9
        Me.Label_RegularCheck.Text = "regularCheck ="
        '
        'Label_RequiredBuild
        '
        Me.Label_RequiredBuild.AutoSize = True
        Me.Label_RequiredBuild.Location = New System.Drawing.Point(240, 64)
        Me.Label_RequiredBuild.Name = "Label_RequiredBuild"
        Me.Label_RequiredBuild.Size = New System.Drawing.Size(79, 13)
        Me.Label_RequiredBuild.TabIndex = 4
        Me.Label_RequiredBuild.Text = "Required Build:"
        '
        'GroupBox_Config_Scripting
        '
        Me.GroupBox_Config_Scripting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Config_Scripting.Controls.Add(Me.Config_onUnsignedData)
        Me.GroupBox_Config_Scripting.Controls.Add(Me.Config_onDifferentData)
        Me.GroupBox_Config_Scripting.Controls.Add(Me.Config_onHackedData)
        Me.GroupBox_Config_Scripting.Controls.Add(Me.Config_onUserDisconnected)
        Me.GroupBox_Config_Scripting.Controls.Add(Me.Config_onUserConnected)
        Me.GroupBox_Config_Scripting.Controls.Add(Me.Config_DoubleIdDetected)
        Me.GroupBox_Config_Scripting.Controls.Add(Me.Label_onUnsignedData)
        Me.GroupBox_Config_Scripting.Controls.Add(Me.Label_onDifferentData)
        Me.GroupBox_Config_Scripting.Controls.Add(Me.Label_onHackedData)
        Me.GroupBox_Config_Scripting.Controls.Add(Me.Label_onUserDisconnected)
        Me.GroupBox_Config_Scripting.Controls.Add(Me.Label_onUserConnected)
        Me.GroupBox_Config_Scripting.Controls.Add(Me.Label_DoubleIdDetected)
        Me.GroupBox_Config_Scripting.Location = New System.Drawing.Point(9, 332)
        Me.GroupBox_Config_Scripting.Name = "GroupBox_Config_Scripting"
        Me.GroupBox_Config_Scripting.Size = New System.Drawing.Size(311, 192)
        Me.GroupBox_Config_Scripting.TabIndex = 7
        Me.GroupBox_Config_Scripting.TabStop = False
        Me.GroupBox_Config_Scripting.Text = "Scripting"
        '
        'Config_onUnsignedData
        '
        Me.Config_onUnsignedData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_onUnsignedData.Location = New System.Drawing.Point(124, 142)
        Me.Config_onUnsignedData.Name = "Config_onUnsignedData"
        Me.Config_onUnsignedData.Size = New System.Drawing.Size(177, 20)
        Me.Config_onUnsignedData.TabIndex = 5
        '
        'Config_onDifferentData
        '
        Me.Config_onDifferentData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_onDifferentData.Location = New System.Drawing.Point(124, 117)
        Me.Config_onDifferentData.Name = "Config_onDifferentData"
        Me.Config_onDifferentData.Size = New System.Drawing.Size(177, 20)
        Me.Config_onDifferentData.TabIndex = 4
        '
        'Config_onHackedData
        '
        Me.Config_onHackedData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_onHackedData.Location = New System.Drawing.Point(124, 92)
        Me.Config_onHackedData.Name = "Config_onHackedData"
        Me.Config_onHackedData.Size = New System.Drawing.Size(177, 20)
        Me.Config_onHackedData.TabIndex = 3
        '
        'Config_onUserDisconnected
        '
        Me.Config_onUserDisconnected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_onUserDisconnected.Location = New System.Drawing.Point(124, 67)
        Me.Config_onUserDisconnected.Name = "Config_onUserDisconnected"
        Me.Config_onUserDisconnected.Size = New System.Drawing.Size(177, 20)
        Me.Config_onUserDisconnected.TabIndex = 2
        '
        'Config_onUserConnected
        '
        Me.Config_onUserConnected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_onUserConnected.Location = New System.Drawing.Point(124, 42)
        Me.Config_onUserConnected.Name = "Config_onUserConnected"
        Me.Config_onUserConnected.Size = New System.Drawing.Size(177, 20)
        Me.Config_onUserConnected.TabIndex = 1
        '
        'Config_DoubleIdDetected
        '
        Me.Config_DoubleIdDetected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_DoubleIdDetected.Location = New System.Drawing.Point(124, 17)
        Me.Config_DoubleIdDetected.Name = "Config_DoubleIdDetected"
        Me.Config_DoubleIdDetected.Size = New System.Drawing.Size(177, 20)
        Me.Config_DoubleIdDetected.TabIndex = 0
        '
        'Label_onUnsignedData
        '
        Me.Label_onUnsignedData.AutoSize = True
        Me.Label_onUnsignedData.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_onUnsignedData.Location = New System.Drawing.Point(26, 145)
        Me.Label_onUnsignedData.Name = "Label_onUnsignedData"
        Me.Label_onUnsignedData.Size = New System.Drawing.Size(96, 13)
        Me.Label_onUnsignedData.TabIndex = 5
        Me.Label_onUnsignedData.Text = "onUnsignedData ="
        '
        'Label_onDifferentData
        '
        Me.Label_onDifferentData.AutoSize = True
        Me.Label_onDifferentData.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_onDifferentData.Location = New System.Drawing.Point(31, 120)
        Me.Label_onDifferentData.Name = "Label_onDifferentData"
        Me.Label_onDifferentData.Size = New System.Drawing.Size(91, 13)
        Me.Label_onDifferentData.TabIndex = 4
        Me.Label_onDifferentData.Text = "onDifferentData ="
        '
        'Label_onHackedData
        '
        Me.Label_onHackedData.AutoSize = True
        Me.Label_onHackedData.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_onHackedData.Location = New System.Drawing.Point(33, 95)
        Me.Label_onHackedData.Name = "Label_onHackedData"
        Me.Label_onHackedData.Size = New System.Drawing.Size(89, 13)
        Me.Label_onHackedData.TabIndex = 3
        Me.Label_onHackedData.Text = "onHackedData ="
        '
        'Label_onUserDisconnected
        '
        Me.Label_onUserDisconnected.AutoSize = True
        Me.Label_onUserDisconnected.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_onUserDisconnected.Location = New System.Drawing.Point(6, 70)
        Me.Label_onUserDisconnected.Name = "Label_onUserDisconnected"
        Me.Label_onUserDisconnected.Size = New System.Drawing.Size(116, 13)
        Me.Label_onUserDisconnected.TabIndex = 2
        Me.Label_onUserDisconnected.Text = "onUserDisconnected ="
        '
        'Label_onUserConnected
        '
        Me.Label_onUserConnected.AutoSize = True
        Me.Label_onUserConnected.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_onUserConnected.Location = New System.Drawing.Point(20, 45)
        Me.Label_onUserConnected.Name = "Label_onUserConnected"
        Me.Label_onUserConnected.Size = New System.Drawing.Size(102, 13)
        Me.Label_onUserConnected.TabIndex = 1
        Me.Label_onUserConnected.Text = "onUserConnected ="
        '
        'Label_DoubleIdDetected
        '
        Me.Label_DoubleIdDetected.AutoSize = True
        Me.Label_DoubleIdDetected.Location = New System.Drawing.Point(24, 20)
        Me.Label_DoubleIdDetected.Name = "Label_DoubleIdDetected"
        Me.Label_DoubleIdDetected.Size = New System.Drawing.Size(98, 13)
        Me.Label_DoubleIdDetected.TabIndex = 0
        Me.Label_DoubleIdDetected.Text = "doubleIdDeteced ="
        '
        'GroupBox_Config_Message
        '
        Me.GroupBox_Config_Message.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Config_Message.Controls.Add(Me.Config_MessageInterval)
        Me.GroupBox_Config_Message.Controls.Add(Me.Label_MessageInterval)
        Me.GroupBox_Config_Message.Controls.Add(Me.Config_Message)
        Me.GroupBox_Config_Message.Location = New System.Drawing.Point(9, 86)
        Me.GroupBox_Config_Message.Name = "GroupBox_Config_Message"
        Me.GroupBox_Config_Message.Size = New System.Drawing.Size(550, 188)
        Me.GroupBox_Config_Message.TabIndex = 5
        Me.GroupBox_Config_Message.TabStop = False
        Me.GroupBox_Config_Message.Text = "Message"
        '
        'Config_MessageInterval
        '
        Me.Config_MessageInterval.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_MessageInterval.Location = New System.Drawing.Point(465, 158)
        Me.Config_MessageInterval.Name = "Config_MessageInterval"
        Me.Config_MessageInterval.Size = New System.Drawing.Size(77, 20)
        Me.Config_MessageInterval.TabIndex = 1
        '
        'Label_MessageInterval
        '
        Me.Label_MessageInterval.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_MessageInterval.AutoSize = True
        Me.Label_MessageInterval.Location = New System.Drawing.Point(313, 160)
        Me.Label_MessageInterval.Name = "Label_MessageInterval"
        Me.Label_MessageInterval.Size = New System.Drawing.Size(146, 13)
        Me.Label_MessageInterval.TabIndex = 1
        Me.Label_MessageInterval.Text = "Seconds between messages:"
        '
        'Config_Message
        '
        Me.Config_Message.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_Message.Location = New System.Drawing.Point(8, 19)
        Me.Config_Message.Name = "Config_Message"
        Me.Config_Message.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.Config_Message.Size = New System.Drawing.Size(534, 131)
        Me.Config_Message.TabIndex = 0
        Me.Config_Message.Text = ""
        '
        'Config_MaxPlayers
        '
        Me.Config_MaxPlayers.Location = New System.Drawing.Point(99, 61)
        Me.Config_MaxPlayers.Name = "Config_MaxPlayers"
        Me.Config_MaxPlayers.Size = New System.Drawing.Size(100, 20)
        Me.Config_MaxPlayers.TabIndex = 3
        '
        'Label_MaxPlayers
        '
        Me.Label_MaxPlayers.AutoSize = True
        Me.Label_MaxPlayers.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MaxPlayers.Location = New System.Drawing.Point(6, 63)
        Me.Label_MaxPlayers.Name = "Label_MaxPlayers"
        Me.Label_MaxPlayers.Size = New System.Drawing.Size(70, 13)
        Me.Label_MaxPlayers.TabIndex = 3
        Me.Label_MaxPlayers.Text = "Max. Players:"
        '
        'Config_ServerPort
        '
        Me.Config_ServerPort.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_ServerPort.Location = New System.Drawing.Point(459, 32)
        Me.Config_ServerPort.Name = "Config_ServerPort"
        Me.Config_ServerPort.ReadOnly = True
        Me.Config_ServerPort.Size = New System.Drawing.Size(100, 20)
        Me.Config_ServerPort.TabIndex = 2
        Me.Config_ServerPort.Text = "2302"
        '
        'Config_ReportingIP
        '
        Me.Config_ReportingIP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_ReportingIP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Config_ReportingIP.FormattingEnabled = True
        Me.Config_ReportingIP.Items.AddRange(New Object() {"master.gamespy.com", "arma2pc.master.gamespy.com", "arma2oapc.master.gamespy.com", "127.0.0.1", "<>"})
        Me.Config_ReportingIP.Location = New System.Drawing.Point(99, 32)
        Me.Config_ReportingIP.MaxDropDownItems = 5
        Me.Config_ReportingIP.Name = "Config_ReportingIP"
        Me.Config_ReportingIP.Size = New System.Drawing.Size(308, 21)
        Me.Config_ReportingIP.TabIndex = 1
        '
        'Label_Port
        '
        Me.Label_Port.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Port.AutoSize = True
        Me.Label_Port.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Port.Location = New System.Drawing.Point(424, 35)
        Me.Label_Port.Name = "Label_Port"
        Me.Label_Port.Size = New System.Drawing.Size(29, 13)
        Me.Label_Port.TabIndex = 2
        Me.Label_Port.Text = "Port:"
        '
        'Label_ReportingIP
        '
        Me.Label_ReportingIP.AutoSize = True
        Me.Label_ReportingIP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_ReportingIP.Location = New System.Drawing.Point(6, 35)
        Me.Label_ReportingIP.Name = "Label_ReportingIP"
        Me.Label_ReportingIP.Size = New System.Drawing.Size(69, 13)
        Me.Label_ReportingIP.TabIndex = 1
        Me.Label_ReportingIP.Text = "Reporting IP:"
        '
        'Config_Name
        '
        Me.Config_Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_Name.Location = New System.Drawing.Point(99, 4)
        Me.Config_Name.Name = "Config_Name"
        Me.Config_Name.Size = New System.Drawing.Size(460, 20)
        Me.Config_Name.TabIndex = 0
        '
        'Label_ServerName
        '
        Me.Label_ServerName.AutoSize = True
        Me.Label_ServerName.Location = New System.Drawing.Point(6, 7)
        Me.Label_ServerName.Name = "Label_ServerName"
        Me.Label_ServerName.Size = New System.Drawing.Size(72, 13)
        Me.Label_ServerName.TabIndex = 0
        Me.Label_ServerName.Text = "Server Name:"
        '
        'Tabs_Configuration_Page_Security
        '
        Me.Tabs_Configuration_Page_Security.Controls.Add(Me.GroupBox_Config_BattlEye)
        Me.Tabs_Configuration_Page_Security.Controls.Add(Me.Config_RconPassword)
        Me.Tabs_Configuration_Page_Security.Controls.Add(Me.Label_RconPassword)
        Me.Tabs_Configuration_Page_Security.Controls.Add(Me.Config_AdminPassword)
        Me.Tabs_Configuration_Page_Security.Controls.Add(Me.Label_AdminPassword)
        Me.Tabs_Configuration_Page_Security.Controls.Add(Me.Config_Password)
        Me.Tabs_Configuration_Page_Security.Controls.Add(Me.Label_ConfigPassword)
        Me.Tabs_Configuration_Page_Security.Location = New System.Drawing.Point(4, 25)
        Me.Tabs_Configuration_Page_Security.Name = "Tabs_Configuration_Page_Security"
        Me.Tabs_Configuration_Page_Security.Size = New System.Drawing.Size(572, 531)
        Me.Tabs_Configuration_Page_Security.TabIndex = 2
        Me.Tabs_Configuration_Page_Security.Text = "Security"
        Me.Tabs_Configuration_Page_Security.UseVisualStyleBackColor = True
        '
        'GroupBox_Config_BattlEye
        '
        Me.GroupBox_Config_BattlEye.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Config_BattlEye.Controls.Add(Me.Config_MaxPing)
        Me.GroupBox_Config_BattlEye.Controls.Add(Me.Label_MaxPing)
        Me.GroupBox_Config_BattlEye.Controls.Add(Me.Config_BattlEyeEnabled)
        Me.GroupBox_Config_BattlEye.Location = New System.Drawing.Point(9, 100)
        Me.GroupBox_Config_BattlEye.Name = "GroupBox_Config_BattlEye"
        Me.GroupBox_Config_BattlEye.Size = New System.Drawing.Size(550, 59)
        Me.GroupBox_Config_BattlEye.TabIndex = 3
        Me.GroupBox_Config_BattlEye.TabStop = False
        Me.GroupBox_Config_BattlEye.Text = "BattlEye"
        '
        'Config_MaxPing
        '
        Me.Config_MaxPing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_MaxPing.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Config_MaxPing.Location = New System.Drawing.Point(165, 21)
        Me.Config_MaxPing.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.Config_MaxPing.Name = "Config_MaxPing"
        Me.Config_MaxPing.Size = New System.Drawing.Size(372, 20)
        Me.Config_MaxPing.TabIndex = 2
        Me.Config_MaxPing.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label_MaxPing
        '
        Me.Label_MaxPing.AutoSize = True
        Me.Label_MaxPing.Location = New System.Drawing.Point(101, 23)
        Me.Label_MaxPing.Name = "Label_MaxPing"
        Me.Label_MaxPing.Size = New System.Drawing.Size(57, 13)
        Me.Label_MaxPing.TabIndex = 1
        Me.Label_MaxPing.Text = "Max. Ping:"
        '
        'Config_BattlEyeEnabled
        '
        Me.Config_BattlEyeEnabled.AutoSize = True
        Me.Config_BattlEyeEnabled.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Config_BattlEyeEnabled.Location = New System.Drawing.Point(5, 22)
        Me.Config_BattlEyeEnabled.Name = "Config_BattlEyeEnabled"
        Me.Config_BattlEyeEnabled.Size = New System.Drawing.Size(65, 17)
        Me.Config_BattlEyeEnabled.TabIndex = 0
        Me.Config_BattlEyeEnabled.Text = "Enabled"
        Me.Config_BattlEyeEnabled.UseVisualStyleBackColor = True
        '
        'Config_RconPassword
        '
        Me.Config_RconPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_RconPassword.Location = New System.Drawing.Point(112, 64)
        Me.Config_RconPassword.Name = "Config_RconPassword"
        Me.Config_RconPassword.Size = New System.Drawing.Size(447, 20)
        Me.Config_RconPassword.TabIndex = 2
        '
        'Label_RconPassword
        '
        Me.Label_RconPassword.AutoSize = True
        Me.Label_RconPassword.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_RconPassword.Location = New System.Drawing.Point(6, 67)
        Me.Label_RconPassword.Name = "Label_RconPassword"
        Me.Label_RconPassword.Size = New System.Drawing.Size(98, 13)
        Me.Label_RconPassword.TabIndex = 2
        Me.Label_RconPassword.Text = "BattlEye Password:"
        '
        'Config_AdminPassword
        '
        Me.Config_AdminPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_AdminPassword.Location = New System.Drawing.Point(112, 34)
        Me.Config_AdminPassword.Name = "Config_AdminPassword"
        Me.Config_AdminPassword.Size = New System.Drawing.Size(447, 20)
        Me.Config_AdminPassword.TabIndex = 1
        '
        'Label_AdminPassword
        '
        Me.Label_AdminPassword.AutoSize = True
        Me.Label_AdminPassword.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_AdminPassword.Location = New System.Drawing.Point(6, 37)
        Me.Label_AdminPassword.Name = "Label_AdminPassword"
        Me.Label_AdminPassword.Size = New System.Drawing.Size(88, 13)
        Me.Label_AdminPassword.TabIndex = 1
        Me.Label_AdminPassword.Text = "Admin Password:"
        '
        'Config_Password
        '
        Me.Config_Password.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_Password.Location = New System.Drawing.Point(112, 4)
        Me.Config_Password.Name = "Config_Password"
        Me.Config_Password.Size = New System.Drawing.Size(447, 20)
        Me.Config_Password.TabIndex = 0
        '
        'Label_ConfigPassword
        '
        Me.Label_ConfigPassword.AutoSize = True
        Me.Label_ConfigPassword.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_ConfigPassword.Location = New System.Drawing.Point(6, 7)
        Me.Label_ConfigPassword.Name = "Label_ConfigPassword"
        Me.Label_ConfigPassword.Size = New System.Drawing.Size(56, 13)
        Me.Label_ConfigPassword.TabIndex = 0
        Me.Label_ConfigPassword.Text = "Password:"
        '
        'Tabs_Configuration_Page_Vehicles
        '
        Me.Tabs_Configuration_Page_Vehicles.Controls.Add(Me.Button_GenerateVehicles)
        Me.Tabs_Configuration_Page_Vehicles.Controls.Add(Me.Label_VehicleNote)
        Me.Tabs_Configuration_Page_Vehicles.Controls.Add(Me.Label_VehicleList)
        Me.Tabs_Configuration_Page_Vehicles.Controls.Add(Me.Config_VehicleList)
        Me.Tabs_Configuration_Page_Vehicles.Controls.Add(Me.Config_MaxVehicles)
        Me.Tabs_Configuration_Page_Vehicles.Controls.Add(Me.Label_MaxVehicles)
        Me.Tabs_Configuration_Page_Vehicles.Location = New System.Drawing.Point(4, 25)
        Me.Tabs_Configuration_Page_Vehicles.Name = "Tabs_Configuration_Page_Vehicles"
        Me.Tabs_Configuration_Page_Vehicles.Size = New System.Drawing.Size(572, 531)
        Me.Tabs_Configuration_Page_Vehicles.TabIndex = 3
        Me.Tabs_Configuration_Page_Vehicles.Text = "Vehicles"
        Me.Tabs_Configuration_Page_Vehicles.UseVisualStyleBackColor = True
        '
        'Button_GenerateVehicles
        '
        Me.Button_GenerateVehicles.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_GenerateVehicles.Location = New System.Drawing.Point(325, 495)
        Me.Button_GenerateVehicles.Name = "Button_GenerateVehicles"
        Me.Button_GenerateVehicles.Size = New System.Drawing.Size(234, 23)
        Me.Button_GenerateVehicles.TabIndex = 8
        Me.Button_GenerateVehicles.Text = "Generate Vehicles"
        Me.Button_GenerateVehicles.UseVisualStyleBackColor = True
        '
        'Label_VehicleNote
        '
        Me.Label_VehicleNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_VehicleNote.AutoSize = True
        Me.Label_VehicleNote.Location = New System.Drawing.Point(109, 500)
        Me.Label_VehicleNote.Name = "Label_VehicleNote"
        Me.Label_VehicleNote.Size = New System.Drawing.Size(171, 13)
        Me.Label_VehicleNote.TabIndex = 7
        Me.Label_VehicleNote.Text = "Note: The ""%"" is used as wildcard!"
        '
        'Label_VehicleList
        '
        Me.Label_VehicleList.AutoSize = True
        Me.Label_VehicleList.Location = New System.Drawing.Point(6, 36)
        Me.Label_VehicleList.Name = "Label_VehicleList"
        Me.Label_VehicleList.Size = New System.Drawing.Size(64, 13)
        Me.Label_VehicleList.TabIndex = 1
        Me.Label_VehicleList.Text = "Vehicle List:"
        '
        'Config_VehicleList
        '
        Me.Config_VehicleList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_VehicleList.FormattingEnabled = True
        Me.Config_VehicleList.Location = New System.Drawing.Point(112, 35)
        Me.Config_VehicleList.Name = "Config_VehicleList"
        Me.Config_VehicleList.Size = New System.Drawing.Size(447, 439)
        Me.Config_VehicleList.TabIndex = 10
        Me.Config_VehicleList.TabStop = False
        '
        'Config_MaxVehicles
        '
        Me.Config_MaxVehicles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_MaxVehicles.Location = New System.Drawing.Point(112, 5)
        Me.Config_MaxVehicles.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Config_MaxVehicles.Name = "Config_MaxVehicles"
        Me.Config_MaxVehicles.Size = New System.Drawing.Size(447, 20)
        Me.Config_MaxVehicles.TabIndex = 0
        Me.Config_MaxVehicles.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'Label_MaxVehicles
        '
        Me.Label_MaxVehicles.AutoSize = True
        Me.Label_MaxVehicles.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MaxVehicles.Location = New System.Drawing.Point(6, 7)
        Me.Label_MaxVehicles.Name = "Label_MaxVehicles"
        Me.Label_MaxVehicles.Size = New System.Drawing.Size(76, 13)
        Me.Label_MaxVehicles.TabIndex = 0
        Me.Label_MaxVehicles.Text = "Max. Vehicles:"
        '
        'Tabs_Configuration_Page_Tuning
        '
        Me.Tabs_Configuration_Page_Tuning.Controls.Add(Me.Config_DayTimeMode)
        Me.Tabs_Configuration_Page_Tuning.Controls.Add(Me.GroupBox_Config_OtherTuning)
        Me.Tabs_Configuration_Page_Tuning.Controls.Add(Me.GroupBox_Config_PerformanceTuning)
        Me.Tabs_Configuration_Page_Tuning.Controls.Add(Me.GroupBox_Config_NetworkTuning)
        Me.Tabs_Configuration_Page_Tuning.Location = New System.Drawing.Point(4, 25)
        Me.Tabs_Configuration_Page_Tuning.Name = "Tabs_Configuration_Page_Tuning"
        Me.Tabs_Configuration_Page_Tuning.Size = New System.Drawing.Size(572, 531)
        Me.Tabs_Configuration_Page_Tuning.TabIndex = 4
        Me.Tabs_Configuration_Page_Tuning.Text = "Tuning"
        Me.Tabs_Configuration_Page_Tuning.UseVisualStyleBackColor = True
        '
        'Config_DayTimeMode
        '
        Me.Config_DayTimeMode.AutoSize = True
        Me.Config_DayTimeMode.Location = New System.Drawing.Point(16, 486)
        Me.Config_DayTimeMode.Name = "Config_DayTimeMode"
        Me.Config_DayTimeMode.Size = New System.Drawing.Size(88, 17)
        Me.Config_DayTimeMode.TabIndex = 3
        Me.Config_DayTimeMode.TabStop = False
        Me.Config_DayTimeMode.Text = "Only Daytime"
        Me.Config_DayTimeMode.UseVisualStyleBackColor = True
        '
        'GroupBox_Config_OtherTuning
        '
        Me.GroupBox_Config_OtherTuning.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Config_OtherTuning.Controls.Add(Me.Config_CPUCount)
        Me.GroupBox_Config_OtherTuning.Controls.Add(Me.Label_CpuCount)
        Me.GroupBox_Config_OtherTuning.Controls.Add(Me.Config_MaxMem)
        Me.GroupBox_Config_OtherTuning.Controls.Add(Me.Label_MaxMemory)
        Me.GroupBox_Config_OtherTuning.Controls.Add(Me.Config_MaxCustomFileSize)
        Me.GroupBox_Config_OtherTuning.Controls.Add(Me.Label_MaxCustomFileSize)
        Me.GroupBox_Config_OtherTuning.Controls.Add(Me.Label_MaxCustomFileSize_KiloBytes)
        Me.GroupBox_Config_OtherTuning.Location = New System.Drawing.Point(7, 360)
        Me.GroupBox_Config_OtherTuning.Name = "GroupBox_Config_OtherTuning"
        Me.GroupBox_Config_OtherTuning.Size = New System.Drawing.Size(550, 114)
        Me.GroupBox_Config_OtherTuning.TabIndex = 2
        Me.GroupBox_Config_OtherTuning.TabStop = False
        Me.GroupBox_Config_OtherTuning.Text = "Other Tuning Options"
        '
        'Config_CPUCount
        '
        Me.Config_CPUCount.Location = New System.Drawing.Point(175, 80)
        Me.Config_CPUCount.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.Config_CPUCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Config_CPUCount.Name = "Config_CPUCount"
        Me.Config_CPUCount.Size = New System.Drawing.Size(100, 20)
        Me.Config_CPUCount.TabIndex = 29
        Me.Config_CPUCount.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label_CpuCount
        '
        Me.Label_CpuCount.AutoSize = True
        Me.Label_CpuCount.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_CpuCount.Location = New System.Drawing.Point(6, 82)
        Me.Label_CpuCount.Name = "Label_CpuCount"
        Me.Label_CpuCount.Size = New System.Drawing.Size(114, 13)
        Me.Label_CpuCount.TabIndex = 28
        Me.Label_CpuCount.Text = "Number of CPU Cores:"
        '
        'Config_MaxMem
        '
        Me.Config_MaxMem.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.Config_MaxMem.Location = New System.Drawing.Point(175, 50)
        Me.Config_MaxMem.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Config_MaxMem.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Config_MaxMem.Name = "Config_MaxMem"
        Me.Config_MaxMem.Size = New System.Drawing.Size(100, 20)
        Me.Config_MaxMem.TabIndex = 27
        Me.Config_MaxMem.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label_MaxMemory
        '
        Me.Label_MaxMemory.AutoSize = True
        Me.Label_MaxMemory.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MaxMemory.Location = New System.Drawing.Point(6, 52)
        Me.Label_MaxMemory.Name = "Label_MaxMemory"
        Me.Label_MaxMemory.Size = New System.Drawing.Size(94, 13)
        Me.Label_MaxMemory.TabIndex = 26
        Me.Label_MaxMemory.Text = "Maximum Memory:"
        '
        'Config_MaxCustomFileSize
        '
        Me.Config_MaxCustomFileSize.Location = New System.Drawing.Point(175, 20)
        Me.Config_MaxCustomFileSize.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Config_MaxCustomFileSize.Name = "Config_MaxCustomFileSize"
        Me.Config_MaxCustomFileSize.Size = New System.Drawing.Size(100, 20)
        Me.Config_MaxCustomFileSize.TabIndex = 0
        '
        'Label_MaxCustomFileSize
        '
        Me.Label_MaxCustomFileSize.AutoSize = True
        Me.Label_MaxCustomFileSize.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MaxCustomFileSize.Location = New System.Drawing.Point(6, 22)
        Me.Label_MaxCustomFileSize.Name = "Label_MaxCustomFileSize"
        Me.Label_MaxCustomFileSize.Size = New System.Drawing.Size(134, 13)
        Me.Label_MaxCustomFileSize.TabIndex = 0
        Me.Label_MaxCustomFileSize.Text = "Maximum Custom File Size:"
        '
        'Label_MaxCustomFileSize_KiloBytes
        '
        Me.Label_MaxCustomFileSize_KiloBytes.AutoSize = True
        Me.Label_MaxCustomFileSize_KiloBytes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MaxCustomFileSize_KiloBytes.Location = New System.Drawing.Point(281, 22)
        Me.Label_MaxCustomFileSize_KiloBytes.Name = "Label_MaxCustomFileSize_KiloBytes"
        Me.Label_MaxCustomFileSize_KiloBytes.Size = New System.Drawing.Size(20, 13)
        Me.Label_MaxCustomFileSize_KiloBytes.TabIndex = 25
        Me.Label_MaxCustomFileSize_KiloBytes.Text = "kB"
        '
        'GroupBox_Config_PerformanceTuning
        '
        Me.GroupBox_Config_PerformanceTuning.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Config_PerformanceTuning.Controls.Add(Me.Label_ViewDistance_Meter)
        Me.GroupBox_Config_PerformanceTuning.Controls.Add(Me.Config_ViewDistance)
        Me.GroupBox_Config_PerformanceTuning.Controls.Add(Me.Label_ViewDistance)
        Me.GroupBox_Config_PerformanceTuning.Controls.Add(Me.Config_TerrainGrid)
        Me.GroupBox_Config_PerformanceTuning.Controls.Add(Me.Label_TerrainGrid)
        Me.GroupBox_Config_PerformanceTuning.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox_Config_PerformanceTuning.Name = "GroupBox_Config_PerformanceTuning"
        Me.GroupBox_Config_PerformanceTuning.Size = New System.Drawing.Size(550, 79)
        Me.GroupBox_Config_PerformanceTuning.TabIndex = 0
        Me.GroupBox_Config_PerformanceTuning.TabStop = False
        Me.GroupBox_Config_PerformanceTuning.Text = "Performance Tuning"
        '
        'Label_ViewDistance_Meter
        '
        Me.Label_ViewDistance_Meter.AutoSize = True
        Me.Label_ViewDistance_Meter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_ViewDistance_Meter.Location = New System.Drawing.Point(281, 52)
        Me.Label_ViewDistance_Meter.Name = "Label_ViewDistance_Meter"
        Me.Label_ViewDistance_Meter.Size = New System.Drawing.Size(15, 13)
        Me.Label_ViewDistance_Meter.TabIndex = 25
        Me.Label_ViewDistance_Meter.Text = "m"
        '
        'Config_ViewDistance
        '
        Me.Config_ViewDistance.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.Config_ViewDistance.Location = New System.Drawing.Point(175, 50)
        Me.Config_ViewDistance.Maximum = New Decimal(New Integer() {1600, 0, 0, 0})
        Me.Config_ViewDistance.Name = "Config_ViewDistance"
        Me.Config_ViewDistance.Size = New System.Drawing.Size(100, 20)
        Me.Config_ViewDistance.TabIndex = 1
        '
        'Label_ViewDistance
        '
        Me.Label_ViewDistance.AutoSize = True
        Me.Label_ViewDistance.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_ViewDistance.Location = New System.Drawing.Point(6, 52)
        Me.Label_ViewDistance.Name = "Label_ViewDistance"
        Me.Label_ViewDistance.Size = New System.Drawing.Size(78, 13)
        Me.Label_ViewDistance.TabIndex = 2
        Me.Label_ViewDistance.Text = "View Distance:"
        '
        'Config_TerrainGrid
        '
        Me.Config_TerrainGrid.DecimalPlaces = 1
        Me.Config_TerrainGrid.Location = New System.Drawing.Point(175, 20)
        Me.Config_TerrainGrid.Name = "Config_TerrainGrid"
        Me.Config_TerrainGrid.Size = New System.Drawing.Size(100, 20)
        Me.Config_TerrainGrid.TabIndex = 0
        '
        'Label_TerrainGrid
        '
        Me.Label_TerrainGrid.AutoSize = True
        Me.Label_TerrainGrid.Location = New System.Drawing.Point(6, 22)
        Me.Label_TerrainGrid.Name = "Label_TerrainGrid"
        Me.Label_TerrainGrid.Size = New System.Drawing.Size(65, 13)
        Me.Label_TerrainGrid.TabIndex = 0
        Me.Label_TerrainGrid.Text = "Terrain Grid:"
        '
        'GroupBox_Config_NetworkTuning
        '
        Me.GroupBox_Config_NetworkTuning.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Config_MaxPacketSize)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Label_MaxPacketsSize)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Config_MaxBandwidth)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Config_MinBandwidth)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Config_MaxMessagesSent)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Config_MaxSizeGuaranteed)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Config_MaxSizeNonguaranteed)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Config_MinErrorToSendNear)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Config_MinErrorToSend)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Label_MaxBandwidth_BytesSec)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Label_MinBandwidth_BytesSec)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Label_MaxSizeNonguaranteed_Bytes)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Label_MaxSizeGuaranteed_Bytes)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Label_MinErrorToSendNear)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Label_MinErrorToSend)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Label_MaxBandwidth)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Label_MinBandwidth)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Label_MaxSizeNonguaranteed)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Label_MaxSizeGuaranteed)
        Me.GroupBox_Config_NetworkTuning.Controls.Add(Me.Label_MaxMessagesSent)
        Me.GroupBox_Config_NetworkTuning.Location = New System.Drawing.Point(7, 91)
        Me.GroupBox_Config_NetworkTuning.Name = "GroupBox_Config_NetworkTuning"
        Me.GroupBox_Config_NetworkTuning.Size = New System.Drawing.Size(550, 263)
        Me.GroupBox_Config_NetworkTuning.TabIndex = 1
        Me.GroupBox_Config_NetworkTuning.TabStop = False
        Me.GroupBox_Config_NetworkTuning.Text = "Networking Tuning"
        '
        'Config_MaxPacketSize
        '
        Me.Config_MaxPacketSize.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.Config_MaxPacketSize.Location = New System.Drawing.Point(175, 230)
        Me.Config_MaxPacketSize.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Config_MaxPacketSize.Name = "Config_MaxPacketSize"
        Me.Config_MaxPacketSize.Size = New System.Drawing.Size(100, 20)
        Me.Config_MaxPacketSize.TabIndex = 26
        '
        'Label_MaxPacketsSize
        '
        Me.Label_MaxPacketsSize.AutoSize = True
        Me.Label_MaxPacketsSize.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MaxPacketsSize.Location = New System.Drawing.Point(6, 232)
        Me.Label_MaxPacketsSize.Name = "Label_MaxPacketsSize"
        Me.Label_MaxPacketsSize.Size = New System.Drawing.Size(114, 13)
        Me.Label_MaxPacketsSize.TabIndex = 25
        Me.Label_MaxPacketsSize.Text = "Maximum Packet Size:"
        '
        'Config_MaxBandwidth
        '
        Me.Config_MaxBandwidth.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Config_MaxBandwidth.Location = New System.Drawing.Point(175, 50)
        Me.Config_MaxBandwidth.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.Config_MaxBandwidth.Name = "Config_MaxBandwidth"
        Me.Config_MaxBandwidth.Size = New System.Drawing.Size(100, 20)
        Me.Config_MaxBandwidth.TabIndex = 1
        '
        'Config_MinBandwidth
        '
        Me.Config_MinBandwidth.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Config_MinBandwidth.Location = New System.Drawing.Point(175, 20)
        Me.Config_MinBandwidth.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.Config_MinBandwidth.Name = "Config_MinBandwidth"
        Me.Config_MinBandwidth.Size = New System.Drawing.Size(100, 20)
        Me.Config_MinBandwidth.TabIndex = 0
        '
        'Config_MaxMessagesSent
        '
        Me.Config_MaxMessagesSent.Location = New System.Drawing.Point(175, 80)
        Me.Config_MaxMessagesSent.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Config_MaxMessagesSent.Name = "Config_MaxMessagesSent"
        Me.Config_MaxMessagesSent.Size = New System.Drawing.Size(100, 20)
        Me.Config_MaxMessagesSent.TabIndex = 2
        '
        'Config_MaxSizeGuaranteed
        '
        Me.Config_MaxSizeGuaranteed.Location = New System.Drawing.Point(175, 110)
        Me.Config_MaxSizeGuaranteed.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Config_MaxSizeGuaranteed.Name = "Config_MaxSizeGuaranteed"
        Me.Config_MaxSizeGuaranteed.Size = New System.Drawing.Size(100, 20)
        Me.Config_MaxSizeGuaranteed.TabIndex = 3
        '
        'Config_MaxSizeNonguaranteed
        '
        Me.Config_MaxSizeNonguaranteed.Location = New System.Drawing.Point(175, 140)
        Me.Config_MaxSizeNonguaranteed.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Config_MaxSizeNonguaranteed.Name = "Config_MaxSizeNonguaranteed"
        Me.Config_MaxSizeNonguaranteed.Size = New System.Drawing.Size(100, 20)
        Me.Config_MaxSizeNonguaranteed.TabIndex = 4
        '
        'Config_MinErrorToSendNear
        '
        Me.Config_MinErrorToSendNear.DecimalPlaces = 10
        Me.Config_MinErrorToSendNear.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.Config_MinErrorToSendNear.Location = New System.Drawing.Point(175, 200)
        Me.Config_MinErrorToSendNear.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Config_MinErrorToSendNear.Name = "Config_MinErrorToSendNear"
        Me.Config_MinErrorToSendNear.Size = New System.Drawing.Size(100, 20)
        Me.Config_MinErrorToSendNear.TabIndex = 6
        '
        'Config_MinErrorToSend
        '
        Me.Config_MinErrorToSend.DecimalPlaces = 10
        Me.Config_MinErrorToSend.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.Config_MinErrorToSend.Location = New System.Drawing.Point(175, 170)
        Me.Config_MinErrorToSend.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Config_MinErrorToSend.Name = "Config_MinErrorToSend"
        Me.Config_MinErrorToSend.Size = New System.Drawing.Size(100, 20)
        Me.Config_MinErrorToSend.TabIndex = 5
        '
        'Label_MaxBandwidth_BytesSec
        '
        Me.Label_MaxBandwidth_BytesSec.AutoSize = True
        Me.Label_MaxBandwidth_BytesSec.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MaxBandwidth_BytesSec.Location = New System.Drawing.Point(281, 52)
        Me.Label_MaxBandwidth_BytesSec.Name = "Label_MaxBandwidth_BytesSec"
        Me.Label_MaxBandwidth_BytesSec.Size = New System.Drawing.Size(24, 13)
        Me.Label_MaxBandwidth_BytesSec.TabIndex = 24
        Me.Label_MaxBandwidth_BytesSec.Text = "B/s"
        '
        'Label_MinBandwidth_BytesSec
        '
        Me.Label_MinBandwidth_BytesSec.AutoSize = True
        Me.Label_MinBandwidth_BytesSec.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MinBandwidth_BytesSec.Location = New System.Drawing.Point(281, 22)
        Me.Label_MinBandwidth_BytesSec.Name = "Label_MinBandwidth_BytesSec"
        Me.Label_MinBandwidth_BytesSec.Size = New System.Drawing.Size(24, 13)
        Me.Label_MinBandwidth_BytesSec.TabIndex = 23
        Me.Label_MinBandwidth_BytesSec.Text = "B/s"
        '
        'Label_MaxSizeNonguaranteed_Bytes
        '
        Me.Label_MaxSizeNonguaranteed_Bytes.AutoSize = True
        Me.Label_MaxSizeNonguaranteed_Bytes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MaxSizeNonguaranteed_Bytes.Location = New System.Drawing.Point(281, 142)
        Me.Label_MaxSizeNonguaranteed_Bytes.Name = "Label_MaxSizeNonguaranteed_Bytes"
        Me.Label_MaxSizeNonguaranteed_Bytes.Size = New System.Drawing.Size(33, 13)
        Me.Label_MaxSizeNonguaranteed_Bytes.TabIndex = 21
        Me.Label_MaxSizeNonguaranteed_Bytes.Text = "Bytes"
        '
        'Label_MaxSizeGuaranteed_Bytes
        '
        Me.Label_MaxSizeGuaranteed_Bytes.AutoSize = True
        Me.Label_MaxSizeGuaranteed_Bytes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MaxSizeGuaranteed_Bytes.Location = New System.Drawing.Point(281, 112)
        Me.Label_MaxSizeGuaranteed_Bytes.Name = "Label_MaxSizeGuaranteed_Bytes"
        Me.Label_MaxSizeGuaranteed_Bytes.Size = New System.Drawing.Size(33, 13)
        Me.Label_MaxSizeGuaranteed_Bytes.TabIndex = 20
        Me.Label_MaxSizeGuaranteed_Bytes.Text = "Bytes"
        '
        'Label_MinErrorToSendNear
        '
        Me.Label_MinErrorToSendNear.AutoSize = True
        Me.Label_MinErrorToSendNear.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MinErrorToSendNear.Location = New System.Drawing.Point(6, 202)
        Me.Label_MinErrorToSendNear.Name = "Label_MinErrorToSendNear"
        Me.Label_MinErrorToSendNear.Size = New System.Drawing.Size(142, 13)
        Me.Label_MinErrorToSendNear.TabIndex = 6
        Me.Label_MinErrorToSendNear.Text = "Minimum Error to Send Near:"
        '
        'Label_MinErrorToSend
        '
        Me.Label_MinErrorToSend.AutoSize = True
        Me.Label_MinErrorToSend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MinErrorToSend.Location = New System.Drawing.Point(6, 172)
        Me.Label_MinErrorToSend.Name = "Label_MinErrorToSend"
        Me.Label_MinErrorToSend.Size = New System.Drawing.Size(121, 13)
        Me.Label_MinErrorToSend.TabIndex = 5
        Me.Label_MinErrorToSend.Text = "Minimum Errors to Send:"
        '
        'Label_MaxBandwidth
        '
        Me.Label_MaxBandwidth.AutoSize = True
        Me.Label_MaxBandwidth.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MaxBandwidth.Location = New System.Drawing.Point(6, 52)
        Me.Label_MaxBandwidth.Name = "Label_MaxBandwidth"
        Me.Label_MaxBandwidth.Size = New System.Drawing.Size(107, 13)
        Me.Label_MaxBandwidth.TabIndex = 1
        Me.Label_MaxBandwidth.Text = "Maximum Bandwidth:"
        '
        'Label_MinBandwidth
        '
        Me.Label_MinBandwidth.AutoSize = True
        Me.Label_MinBandwidth.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MinBandwidth.Location = New System.Drawing.Point(6, 22)
        Me.Label_MinBandwidth.Name = "Label_MinBandwidth"
        Me.Label_MinBandwidth.Size = New System.Drawing.Size(104, 13)
        Me.Label_MinBandwidth.TabIndex = 0
        Me.Label_MinBandwidth.Text = "Minimum Bandwidth:"
        '
        'Label_MaxSizeNonguaranteed
        '
        Me.Label_MaxSizeNonguaranteed.AutoSize = True
        Me.Label_MaxSizeNonguaranteed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MaxSizeNonguaranteed.Location = New System.Drawing.Point(6, 142)
        Me.Label_MaxSizeNonguaranteed.Name = "Label_MaxSizeNonguaranteed"
        Me.Label_MaxSizeNonguaranteed.Size = New System.Drawing.Size(154, 13)
        Me.Label_MaxSizeNonguaranteed.TabIndex = 4
        Me.Label_MaxSizeNonguaranteed.Text = "Maximum Size Nonguaranteed:"
        '
        'Label_MaxSizeGuaranteed
        '
        Me.Label_MaxSizeGuaranteed.AutoSize = True
        Me.Label_MaxSizeGuaranteed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MaxSizeGuaranteed.Location = New System.Drawing.Point(6, 112)
        Me.Label_MaxSizeGuaranteed.Name = "Label_MaxSizeGuaranteed"
        Me.Label_MaxSizeGuaranteed.Size = New System.Drawing.Size(136, 13)
        Me.Label_MaxSizeGuaranteed.TabIndex = 3
        Me.Label_MaxSizeGuaranteed.Text = "Maximum Size Guaranteed:"
        '
        'Label_MaxMessagesSent
        '
        Me.Label_MaxMessagesSent.AutoSize = True
        Me.Label_MaxMessagesSent.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_MaxMessagesSent.Location = New System.Drawing.Point(6, 82)
        Me.Label_MaxMessagesSent.Name = "Label_MaxMessagesSent"
        Me.Label_MaxMessagesSent.Size = New System.Drawing.Size(130, 13)
        Me.Label_MaxMessagesSent.TabIndex = 2
        Me.Label_MaxMessagesSent.Text = "Maximum Messages Sent:"
        '
        'ServiceStateTimer
        '
        Me.ServiceStateTimer.Interval = 1000
        '
        'Dialog_Path_Backup
        '
        Me.Dialog_Path_Backup.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'GroupBox_Administration_Timer
        '
        Me.GroupBox_Administration_Timer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Administration_Timer.Controls.Add(Me.Button_BackupTimer)
        Me.GroupBox_Administration_Timer.Controls.Add(Me.BackupTimerInterval)
        Me.GroupBox_Administration_Timer.Controls.Add(Me.Label_TimerInterval)
        Me.GroupBox_Administration_Timer.Location = New System.Drawing.Point(6, 338)
        Me.GroupBox_Administration_Timer.Name = "GroupBox_Administration_Timer"
        Me.GroupBox_Administration_Timer.Size = New System.Drawing.Size(559, 132)
        Me.GroupBox_Administration_Timer.TabIndex = 4
        Me.GroupBox_Administration_Timer.TabStop = False
        Me.GroupBox_Administration_Timer.Text = "Timer"
        '
        'Label_TimerInterval
        '
        Me.Label_TimerInterval.AutoSize = True
        Me.Label_TimerInterval.Location = New System.Drawing.Point(8, 22)
        Me.Label_TimerInterval.Name = "Label_TimerInterval"
        Me.Label_TimerInterval.Size = New System.Drawing.Size(318, 13)
        Me.Label_TimerInterval.TabIndex = 0
        Me.Label_TimerInterval.Text = "Enter the interval in minutes in which a backup should be created:"
        '
        'BackupTimerInterval
        '
        Me.BackupTimerInterval.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackupTimerInterval.Location = New System.Drawing.Point(11, 38)
        Me.BackupTimerInterval.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.BackupTimerInterval.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BackupTimerInterval.Name = "BackupTimerInterval"
        Me.BackupTimerInterval.Size = New System.Drawing.Size(542, 20)
        Me.BackupTimerInterval.TabIndex = 1
        Me.BackupTimerInterval.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button_BackupTimer
        '
        Me.Button_BackupTimer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_BackupTimer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_BackupTimer.Location = New System.Drawing.Point(10, 64)
        Me.Button_BackupTimer.Name = "Button_BackupTimer"
        Me.Button_BackupTimer.Size = New System.Drawing.Size(543, 50)
        Me.Button_BackupTimer.TabIndex = 4
        Me.Button_BackupTimer.Text = "Start"
        Me.Button_BackupTimer.UseVisualStyleBackColor = True
        '
        'Controlcenter_MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.Panel_Container)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Controlcenter_MainForm"
        Me.Text = "DayZ Server Controlcenter"
        Me.Panel_Container.Panel1.ResumeLayout(False)
        Me.Panel_Container.Panel2.ResumeLayout(False)
        Me.Panel_Container.ResumeLayout(False)
        Me.Panel_Administration.ResumeLayout(False)
        Me.Tabs_Administration.ResumeLayout(False)
        Me.Tabs_Administration_Page_Server.ResumeLayout(False)
        Me.Tabs_Administration_Page_Local.ResumeLayout(False)
        Me.GroupBox_Administration_Login.ResumeLayout(False)
        Me.GroupBox_Administration_Login.PerformLayout()
        Me.GroupBox_Administration_MySQL.ResumeLayout(False)
        Me.GroupBox_Administration_Apache.ResumeLayout(False)
        Me.Tabs_Administration_Page_Logs.ResumeLayout(False)
        Me.Tabs_Administration_Page_Logs.PerformLayout()
        Me.Tabs_Administration_Page_Backup.ResumeLayout(False)
        Me.GroupBox_Administration_Restore.ResumeLayout(False)
        Me.GroupBox_Administration_Backup.ResumeLayout(False)
        Me.GroupBox_Administration_Backup.PerformLayout()
        Me.Panel_Database.ResumeLayout(False)
        Me.Panel_Configuration.ResumeLayout(False)
        Me.Tabs_Configuration.ResumeLayout(False)
        Me.Tabs_Configuration_Page_Basic.ResumeLayout(False)
        Me.Tabs_Configuration_Page_Basic.PerformLayout()
        CType(Me.Config_VerifySignatures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Config_Von.ResumeLayout(False)
        Me.GroupBox_Config_Von.PerformLayout()
        CType(Me.Config_VonCodecQuality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Config_Scripting.ResumeLayout(False)
        Me.GroupBox_Config_Scripting.PerformLayout()
        Me.GroupBox_Config_Message.ResumeLayout(False)
        Me.GroupBox_Config_Message.PerformLayout()
        CType(Me.Config_MessageInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Config_MaxPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tabs_Configuration_Page_Security.ResumeLayout(False)
        Me.Tabs_Configuration_Page_Security.PerformLayout()
        Me.GroupBox_Config_BattlEye.ResumeLayout(False)
        Me.GroupBox_Config_BattlEye.PerformLayout()
        CType(Me.Config_MaxPing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tabs_Configuration_Page_Vehicles.ResumeLayout(False)
        Me.Tabs_Configuration_Page_Vehicles.PerformLayout()
        CType(Me.Config_MaxVehicles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tabs_Configuration_Page_Tuning.ResumeLayout(False)
        Me.Tabs_Configuration_Page_Tuning.PerformLayout()
        Me.GroupBox_Config_OtherTuning.ResumeLayout(False)
        Me.GroupBox_Config_OtherTuning.PerformLayout()
        CType(Me.Config_CPUCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Config_MaxMem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Config_MaxCustomFileSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Config_PerformanceTuning.ResumeLayout(False)
        Me.GroupBox_Config_PerformanceTuning.PerformLayout()
        CType(Me.Config_ViewDistance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Config_TerrainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Config_NetworkTuning.ResumeLayout(False)
        Me.GroupBox_Config_NetworkTuning.PerformLayout()
        CType(Me.Config_MaxPacketSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Config_MaxBandwidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Config_MinBandwidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Config_MaxMessagesSent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Config_MaxSizeGuaranteed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Config_MaxSizeNonguaranteed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Config_MinErrorToSendNear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Config_MinErrorToSend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Administration_Timer.ResumeLayout(False)
        Me.GroupBox_Administration_Timer.PerformLayout()
        CType(Me.BackupTimerInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
