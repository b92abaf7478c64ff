Imports System.Net.NetworkInformation
Imports System.Environment

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.main = New System.Windows.Forms.SplitContainer
        Me.tb_main = New System.Windows.Forms.TrackBar
        Me.main_pnl_info = New System.Windows.Forms.Panel
        Me.gb_info_about = New System.Windows.Forms.GroupBox
        Me.AboutIcon = New System.Windows.Forms.PictureBox
        Me.lbl_name = New System.Windows.Forms.Label
        Me.lbl_main4_01 = New System.Windows.Forms.Label
        Me.lbl_version_local = New System.Windows.Forms.Label
        Me.lbl_main4_02 = New System.Windows.Forms.Label
        Me.lbl_version_online = New System.Windows.Forms.Label
        Me.gb_info_server = New System.Windows.Forms.GroupBox
        Me.lbl_main4_03 = New System.Windows.Forms.Label
        Me.txt_info_beta_installed = New System.Windows.Forms.TextBox
        Me.lbl_main4_08 = New System.Windows.Forms.Label
        Me.txt_info_beta_needed = New System.Windows.Forms.TextBox
        Me.gb_info_performance = New System.Windows.Forms.GroupBox
        Me.lbl_main4_04 = New System.Windows.Forms.Label
        Me.pbr_info_cpu_server = New System.Windows.Forms.ProgressBar
        Me.txt_info_cpu_server = New System.Windows.Forms.Label
        Me.lbl_main4_05 = New System.Windows.Forms.Label
        Me.pbr_info_cpu_overall = New System.Windows.Forms.ProgressBar
        Me.txt_info_cpu_overall = New System.Windows.Forms.Label
        Me.lbl_main4_06 = New System.Windows.Forms.Label
        Me.pbr_info_mem = New System.Windows.Forms.ProgressBar
        Me.txt_info_mem = New System.Windows.Forms.Label
        Me.lbl_main4_07 = New System.Windows.Forms.Label
        Me.pbr_info_disk = New System.Windows.Forms.ProgressBar
        Me.txt_info_disk = New System.Windows.Forms.Label
        Me.gb_info_credits = New System.Windows.Forms.GroupBox
        Me.lbl_credits = New System.Windows.Forms.Label
        Me.btn_info_readme = New System.Windows.Forms.Button
        Me.btn_info_view = New System.Windows.Forms.Button
        Me.btn_info_log = New System.Windows.Forms.Button
        Me.btn_info_exit = New System.Windows.Forms.Button
        Me.main_pnl_adm = New System.Windows.Forms.Panel
        Me.tab_adm = New System.Windows.Forms.TabControl
        Me.tab_adm_page1 = New System.Windows.Forms.TabPage
        Me.browser_dayz = New WebKit.WebKitBrowser
        Me.tab_adm_page2 = New System.Windows.Forms.TabPage
        Me.lbl_main3_server01 = New System.Windows.Forms.Label
        Me.btn_adm_catch = New System.Windows.Forms.LinkLabel
        Me.pnl_server = New System.Windows.Forms.Panel
        Me.tab_adm_page3 = New System.Windows.Forms.TabPage
        Me.btn_adm_monitor = New System.Windows.Forms.LinkLabel
        Me.btn_adm_clear_rpt = New System.Windows.Forms.LinkLabel
        Me.txt_adm_rpt = New System.Windows.Forms.RichTextBox
        Me.btn_adm_reload = New System.Windows.Forms.LinkLabel
        Me.btn_adm_clear_log = New System.Windows.Forms.LinkLabel
        Me.txt_adm_log = New System.Windows.Forms.RichTextBox
        Me.tab_adm_page4 = New System.Windows.Forms.TabPage
        Me.gb_adm_apache = New System.Windows.Forms.GroupBox
        Me.btn_adm_apache_start = New System.Windows.Forms.Button
        Me.btn_adm_apache_stop = New System.Windows.Forms.Button
        Me.pbr_adm_apache = New System.Windows.Forms.ProgressBar
        Me.gb_adm_mysql = New System.Windows.Forms.GroupBox
        Me.btn_adm_mysql_start = New System.Windows.Forms.Button
        Me.btn_adm_mysql_stop = New System.Windows.Forms.Button
        Me.pbr_adm_mysql = New System.Windows.Forms.ProgressBar
        Me.gb_adm_login = New System.Windows.Forms.GroupBox
        Me.btn_adm_pass_mysql = New System.Windows.Forms.Button
        Me.gb_adm_vehicles = New System.Windows.Forms.GroupBox
        Me.btn_adm_generate = New System.Windows.Forms.Button
        Me.tab_adm_page5 = New System.Windows.Forms.TabPage
        Me.gb_adm_backup = New System.Windows.Forms.GroupBox
        Me.btn_adm_backup_database = New System.Windows.Forms.Button
        Me.btn_adm_backup_config = New System.Windows.Forms.Button
        Me.lbl_main3_backup01 = New System.Windows.Forms.Label
        Me.txt_adm_path = New System.Windows.Forms.TextBox
        Me.btn_adm_backup_path = New System.Windows.Forms.Button
        Me.gb_adm_restore = New System.Windows.Forms.GroupBox
        Me.btn_adm_restore_database = New System.Windows.Forms.Button
        Me.btn_adm_restore_config = New System.Windows.Forms.Button
        Me.gb_adm_timer = New System.Windows.Forms.GroupBox
        Me.lbl_main3_backup02 = New System.Windows.Forms.Label
        Me.num_adm_interval = New System.Windows.Forms.NumericUpDown
        Me.btn_adm_timer = New System.Windows.Forms.Button
        Me.pbr_adm_timer = New System.Windows.Forms.ProgressBar
        Me.main_pnl_data = New System.Windows.Forms.Panel
        Me.browser_chive = New WebKit.WebKitBrowser
        Me.main_pnl_conf = New System.Windows.Forms.Panel
        Me.tab_conf = New System.Windows.Forms.TabControl
        Me.tab_conf_page1 = New System.Windows.Forms.TabPage
        Me.lbl_main1_basic01 = New System.Windows.Forms.Label
        Me.txt_conf_hostname = New System.Windows.Forms.TextBox
        Me.lbl_main1_basic02 = New System.Windows.Forms.Label
        Me.cbx_conf_reportingip = New System.Windows.Forms.ComboBox
        Me.lbl_main1_basic03 = New System.Windows.Forms.Label
        Me.txt_conf_portserver = New System.Windows.Forms.TextBox
        Me.lbl_main1_basic04 = New System.Windows.Forms.Label
        Me.num_conf_maxplayers = New System.Windows.Forms.NumericUpDown
        Me.lbl_main1_basic05 = New System.Windows.Forms.Label
        Me.txt_conf_build = New System.Windows.Forms.TextBox
        Me.gb_conf_message = New System.Windows.Forms.GroupBox
        Me.txt_conf_message = New System.Windows.Forms.RichTextBox
        Me.lbl_main1_basic06 = New System.Windows.Forms.Label
        Me.num_conf_messageinterval = New System.Windows.Forms.NumericUpDown
        Me.gb_conf_von = New System.Windows.Forms.GroupBox
        Me.chk_conf_von = New System.Windows.Forms.CheckBox
        Me.lbl_main1_basic07 = New System.Windows.Forms.Label
        Me.num_conf_vonquality = New System.Windows.Forms.NumericUpDown
        Me.gb_conf_mission = New System.Windows.Forms.GroupBox
        Me.lbl_main1_basic08 = New System.Windows.Forms.Label
        Me.cbx_conf_difficulty = New System.Windows.Forms.ComboBox
        Me.lbl_main1_basic09 = New System.Windows.Forms.Label
        Me.cbx_conf_template = New System.Windows.Forms.ComboBox
        Me.chk_conf_rmod = New System.Windows.Forms.CheckBox
        Me.chk_conf_day = New System.Windows.Forms.CheckBox
        Me.chk_conf_persistent = New System.Windows.Forms.CheckBox
        Me.btn_conf1_save = New System.Windows.Forms.Button
        Me.tab_conf_page2 = New System.Windows.Forms.TabPage
        Me.lbl_main1_security01 = New System.Windows.Forms.Label
        Me.txt_conf_passserver = New System.Windows.Forms.TextBox
        Me.lbl_main1_security02 = New System.Windows.Forms.Label
        Me.txt_conf_passadmin = New System.Windows.Forms.TextBox
        Me.gb_conf_battleye = New System.Windows.Forms.GroupBox
        Me.chk_conf_battleye = New System.Windows.Forms.CheckBox
        Me.lbl_main1_security04 = New System.Windows.Forms.Label
        Me.num_conf_maxping = New System.Windows.Forms.NumericUpDown
        Me.lbl_main1_security03 = New System.Windows.Forms.Label
        Me.txt_conf_passrcon = New System.Windows.Forms.TextBox
        Me.gb_conf_signatures = New System.Windows.Forms.GroupBox
        Me.lbl_main1_security05 = New System.Windows.Forms.Label
        Me.num_conf_verifysign = New System.Windows.Forms.NumericUpDown
        Me.chk_conf_kickduplicate = New System.Windows.Forms.CheckBox
        Me.gb_conf_scripting = New System.Windows.Forms.GroupBox
        Me.lbl_main1_security06 = New System.Windows.Forms.Label
        Me.txt_conf_doubleid = New System.Windows.Forms.TextBox
        Me.lbl_main1_security07 = New System.Windows.Forms.Label
        Me.txt_conf_onuserconnected = New System.Windows.Forms.TextBox
        Me.lbl_main1_security08 = New System.Windows.Forms.Label
        Me.txt_conf_onuserdisconnected = New System.Windows.Forms.TextBox
        Me.lbl_main1_security09 = New System.Windows.Forms.Label
        Me.txt_conf_onhackeddata = New System.Windows.Forms.TextBox
        Me.lbl_main1_security10 = New System.Windows.Forms.Label
        Me.txt_conf_ondifferentdata = New System.Windows.Forms.TextBox
        Me.lbl_main1_security11 = New System.Windows.Forms.Label
        Me.txt_conf_onunsigneddata = New System.Windows.Forms.TextBox
        Me.lbl_main1_security12 = New System.Windows.Forms.Label
        Me.txt_conf_regularcheck = New System.Windows.Forms.TextBox
        Me.btn_conf2_save = New System.Windows.Forms.Button
        Me.tab_conf_page3 = New System.Windows.Forms.TabPage
        Me.gb_conf_performance = New System.Windows.Forms.GroupBox
        Me.lbl_main1_tuning01 = New System.Windows.Forms.Label
        Me.num_conf_terraingrid = New System.Windows.Forms.NumericUpDown
        Me.lbl_main1_tuning02 = New System.Windows.Forms.Label
        Me.num_conf_viewdist = New System.Windows.Forms.NumericUpDown
        Me.lbl_main1_tuning020 = New System.Windows.Forms.Label
        Me.gb_conf_network = New System.Windows.Forms.GroupBox
        Me.lbl_main1_tuning03 = New System.Windows.Forms.Label
        Me.num_conf_minband = New System.Windows.Forms.NumericUpDown
        Me.lbl_main1_tuning030 = New System.Windows.Forms.Label
        Me.lbl_main1_tuning04 = New System.Windows.Forms.Label
        Me.num_conf_maxband = New System.Windows.Forms.NumericUpDown
        Me.lbl_main1_tuning040 = New System.Windows.Forms.Label
        Me.lbl_main1_tuning05 = New System.Windows.Forms.Label
        Me.num_conf_maxmessagessent = New System.Windows.Forms.NumericUpDown
        Me.lbl_main1_tuning06 = New System.Windows.Forms.Label
        Me.num_conf_maxsizeguaranteed = New System.Windows.Forms.NumericUpDown
        Me.lbl_main1_tuning060 = New System.Windows.Forms.Label
        Me.lbl_main1_tuning07 = New System.Windows.Forms.Label
        Me.num_conf_maxsizenonguaranteed = New System.Windows.Forms.NumericUpDown
        Me.lbl_main1_tuning070 = New System.Windows.Forms.Label
        Me.lbl_main1_tuning08 = New System.Windows.Forms.Label
        Me.num_conf_minerrortosend = New System.Windows.Forms.NumericUpDown
        Me.lbl_main1_tuning09 = New System.Windows.Forms.Label
        Me.num_conf_minerrortosendnear = New System.Windows.Forms.NumericUpDown
        Me.gb_conf_other = New System.Windows.Forms.GroupBox
        Me.lbl_main1_tuning11 = New System.Windows.Forms.Label
        Me.num_conf_maxcustomsize = New System.Windows.Forms.NumericUpDown
        Me.lbl_main1_tuning110 = New System.Windows.Forms.Label
        Me.gb_conf_vehicles = New System.Windows.Forms.GroupBox
        Me.lbl_main1_tuning12 = New System.Windows.Forms.Label
        Me.num_conf_maxvehicles = New System.Windows.Forms.NumericUpDown
        Me.btn_conf3_save = New System.Windows.Forms.Button
        Me.timer_worker = New System.Windows.Forms.Timer(Me.components)
        Me.timer_monitor = New System.Windows.Forms.Timer(Me.components)
        Me.timer_backup = New System.Windows.Forms.Timer(Me.components)
        Me.ttip_main = New System.Windows.Forms.ToolTip(Me.components)
        Me.main.Panel1.SuspendLayout()
        Me.main.Panel2.SuspendLayout()
        Me.main.SuspendLayout()
        CType(Me.tb_main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.main_pnl_info.SuspendLayout()
        Me.gb_info_about.SuspendLayout()
        CType(Me.AboutIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_info_server.SuspendLayout()
        Me.gb_info_performance.SuspendLayout()
        Me.gb_info_credits.SuspendLayout()
        Me.main_pnl_adm.SuspendLayout()
        Me.tab_adm.SuspendLayout()
        Me.tab_adm_page1.SuspendLayout()
        Me.tab_adm_page2.SuspendLayout()
        Me.tab_adm_page3.SuspendLayout()
        Me.tab_adm_page4.SuspendLayout()
        Me.gb_adm_apache.SuspendLayout()
        Me.gb_adm_mysql.SuspendLayout()
        Me.gb_adm_login.SuspendLayout()
        Me.gb_adm_vehicles.SuspendLayout()
        Me.tab_adm_page5.SuspendLayout()
        Me.gb_adm_backup.SuspendLayout()
        Me.gb_adm_restore.SuspendLayout()
        Me.gb_adm_timer.SuspendLayout()
        CType(Me.num_adm_interval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.main_pnl_data.SuspendLayout()
        Me.main_pnl_conf.SuspendLayout()
        Me.tab_conf.SuspendLayout()
        Me.tab_conf_page1.SuspendLayout()
        CType(Me.num_conf_maxplayers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_conf_message.SuspendLayout()
        CType(Me.num_conf_messageinterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_conf_von.SuspendLayout()
        CType(Me.num_conf_vonquality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_conf_mission.SuspendLayout()
        Me.tab_conf_page2.SuspendLayout()
        Me.gb_conf_battleye.SuspendLayout()
        CType(Me.num_conf_maxping, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_conf_signatures.SuspendLayout()
        CType(Me.num_conf_verifysign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_conf_scripting.SuspendLayout()
        Me.tab_conf_page3.SuspendLayout()
        Me.gb_conf_performance.SuspendLayout()
        CType(Me.num_conf_terraingrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_conf_viewdist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_conf_network.SuspendLayout()
        CType(Me.num_conf_minband, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_conf_maxband, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_conf_maxmessagessent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_conf_maxsizeguaranteed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_conf_maxsizenonguaranteed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_conf_minerrortosend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_conf_minerrortosendnear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_conf_other.SuspendLayout()
        CType(Me.num_conf_maxcustomsize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_conf_vehicles.SuspendLayout()
        CType(Me.num_conf_maxvehicles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'main
        '
        Me.main.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.main.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.main.IsSplitterFixed = True
        Me.main.Location = New System.Drawing.Point(0, 0)
        Me.main.Name = "main"
        '
        'main.Panel1
        '
        Me.main.Panel1.Controls.Add(Me.tb_main)
        '
        'main.Panel2
        '
        Me.main.Panel2.Controls.Add(Me.main_pnl_info)
        Me.main.Panel2.Controls.Add(Me.main_pnl_adm)
        Me.main.Panel2.Controls.Add(Me.main_pnl_data)
        Me.main.Panel2.Controls.Add(Me.main_pnl_conf)
        Me.main.Size = New System.Drawing.Size(784, 562)
        Me.main.SplitterDistance = 45
        Me.main.SplitterWidth = 2
        Me.main.TabIndex = 0
        '
        'tb_main
        '
        Me.tb_main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb_main.Location = New System.Drawing.Point(0, 0)
        Me.tb_main.Maximum = 3
        Me.tb_main.Name = "tb_main"
        Me.tb_main.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tb_main.Size = New System.Drawing.Size(45, 560)
        Me.tb_main.TabIndex = 0
        Me.ttip_main.SetToolTip(Me.tb_main, "Information Panel")
        '
        'main_pnl_info
        '
        Me.main_pnl_info.Controls.Add(Me.gb_info_about)
        Me.main_pnl_info.Controls.Add(Me.gb_info_server)
        Me.main_pnl_info.Controls.Add(Me.gb_info_performance)
        Me.main_pnl_info.Controls.Add(Me.gb_info_credits)
        Me.main_pnl_info.Controls.Add(Me.btn_info_readme)
        Me.main_pnl_info.Controls.Add(Me.btn_info_view)
        Me.main_pnl_info.Controls.Add(Me.btn_info_log)
        Me.main_pnl_info.Controls.Add(Me.btn_info_exit)
        Me.main_pnl_info.Dock = System.Windows.Forms.DockStyle.Fill
        Me.main_pnl_info.Location = New System.Drawing.Point(0, 0)
        Me.main_pnl_info.Name = "main_pnl_info"
        Me.main_pnl_info.Size = New System.Drawing.Size(735, 560)
        Me.main_pnl_info.TabIndex = 0
        '
        'gb_info_about
        '
        Me.gb_info_about.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_info_about.Controls.Add(Me.AboutIcon)
        Me.gb_info_about.Controls.Add(Me.lbl_name)
        Me.gb_info_about.Controls.Add(Me.lbl_main4_01)
        Me.gb_info_about.Controls.Add(Me.lbl_version_local)
        Me.gb_info_about.Controls.Add(Me.lbl_main4_02)
        Me.gb_info_about.Controls.Add(Me.lbl_version_online)
        Me.gb_info_about.Location = New System.Drawing.Point(12, 12)
        Me.gb_info_about.Name = "gb_info_about"
        Me.gb_info_about.Size = New System.Drawing.Size(711, 102)
        Me.gb_info_about.TabIndex = 0
        Me.gb_info_about.Text = "About"
        '
        'AboutIcon
        '
        Me.AboutIcon.BackgroundImage = Global.DayZ_Server_Controlcenter.My.Resources.Resources.About_Icon
        Me.AboutIcon.Location = New System.Drawing.Point(11, 21)
        Me.AboutIcon.Name = "AboutIcon"
        Me.AboutIcon.Size = New System.Drawing.Size(64, 64)
        Me.AboutIcon.TabIndex = 0
        '
        'lbl_name
        '
        Me.lbl_name.AutoSize = True
        Me.lbl_name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_name.Location = New System.Drawing.Point(81, 19)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(281, 17)
        Me.lbl_name.TabIndex = 1
        Me.lbl_name.Text = "DayZ Server Controlcenter by Ixretia"
        '
        'lbl_main4_01
        '
        Me.lbl_main4_01.AutoSize = True
        Me.lbl_main4_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_main4_01.Location = New System.Drawing.Point(81, 45)
        Me.lbl_main4_01.Name = "lbl_main4_01"
        Me.lbl_main4_01.Size = New System.Drawing.Size(93, 16)
        Me.lbl_main4_01.TabIndex = 2
        Me.lbl_main4_01.Text = "Version Local:"
        '
        'lbl_version_local
        '
        Me.lbl_version_local.AutoSize = True
        Me.lbl_version_local.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_version_local.Location = New System.Drawing.Point(200, 45)
        Me.lbl_version_local.Name = "lbl_version_local"
        Me.lbl_version_local.Size = New System.Drawing.Size(90, 16)
        Me.lbl_version_local.TabIndex = 3
        Me.lbl_version_local.Text = "Local Version"
        '
        'lbl_main4_02
        '
        Me.lbl_main4_02.AutoSize = True
        Me.lbl_main4_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_main4_02.Location = New System.Drawing.Point(81, 71)
        Me.lbl_main4_02.Name = "lbl_main4_02"
        Me.lbl_main4_02.Size = New System.Drawing.Size(98, 16)
        Me.lbl_main4_02.TabIndex = 4
        Me.lbl_main4_02.Text = "Version Online:"
        '
        'lbl_version_online
        '
        Me.lbl_version_online.AutoSize = True
        Me.lbl_version_online.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_version_online.Location = New System.Drawing.Point(200, 71)
        Me.lbl_version_online.Name = "lbl_version_online"
        Me.lbl_version_online.Size = New System.Drawing.Size(95, 16)
        Me.lbl_version_online.TabIndex = 5
        Me.lbl_version_online.Text = "Online Version"
        '
        'gb_info_server
        '
        Me.gb_info_server.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_info_server.Controls.Add(Me.lbl_main4_03)
        Me.gb_info_server.Controls.Add(Me.txt_info_beta_installed)
        Me.gb_info_server.Controls.Add(Me.lbl_main4_08)
        Me.gb_info_server.Controls.Add(Me.txt_info_beta_needed)
        Me.gb_info_server.Location = New System.Drawing.Point(12, 120)
        Me.gb_info_server.Name = "gb_info_server"
        Me.gb_info_server.Size = New System.Drawing.Size(711, 76)
        Me.gb_info_server.TabIndex = 1
        Me.gb_info_server.Text = "Server"
        '
        'lbl_main4_03
        '
        Me.lbl_main4_03.AutoSize = True
        Me.lbl_main4_03.Location = New System.Drawing.Point(6, 22)
        Me.lbl_main4_03.Name = "lbl_main4_03"
        Me.lbl_main4_03.Size = New System.Drawing.Size(107, 13)
        Me.lbl_main4_03.TabIndex = 0
        Me.lbl_main4_03.Text = "Installed Beta Build:"
        '
        'txt_info_beta_installed
        '
        Me.txt_info_beta_installed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_info_beta_installed.Location = New System.Drawing.Point(150, 19)
        Me.txt_info_beta_installed.Name = "txt_info_beta_installed"
        Me.txt_info_beta_installed.ReadOnly = True
        Me.txt_info_beta_installed.Size = New System.Drawing.Size(555, 20)
        Me.txt_info_beta_installed.TabIndex = 1
        '
        'lbl_main4_08
        '
        Me.lbl_main4_08.AutoSize = True
        Me.lbl_main4_08.Location = New System.Drawing.Point(6, 48)
        Me.lbl_main4_08.Name = "lbl_main4_08"
        Me.lbl_main4_08.Size = New System.Drawing.Size(106, 13)
        Me.lbl_main4_08.TabIndex = 2
        Me.lbl_main4_08.Text = "Required Beta Build:"
        '
        'txt_info_beta_needed
        '
        Me.txt_info_beta_needed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_info_beta_needed.Location = New System.Drawing.Point(150, 45)
        Me.txt_info_beta_needed.Name = "txt_info_beta_needed"
        Me.txt_info_beta_needed.ReadOnly = True
        Me.txt_info_beta_needed.Size = New System.Drawing.Size(555, 20)
        Me.txt_info_beta_needed.TabIndex = 3
        '
        'gb_info_performance
        '
        Me.gb_info_performance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_info_performance.Controls.Add(Me.lbl_main4_04)
        Me.gb_info_performance.Controls.Add(Me.pbr_info_cpu_server)
        Me.gb_info_performance.Controls.Add(Me.txt_info_cpu_server)
        Me.gb_info_performance.Controls.Add(Me.lbl_main4_05)
        Me.gb_info_performance.Controls.Add(Me.pbr_info_cpu_overall)
        Me.gb_info_performance.Controls.Add(Me.txt_info_cpu_overall)
        Me.gb_info_performance.Controls.Add(Me.lbl_main4_06)
        Me.gb_info_performance.Controls.Add(Me.pbr_info_mem)
        Me.gb_info_performance.Controls.Add(Me.txt_info_mem)
        Me.gb_info_performance.Controls.Add(Me.lbl_main4_07)
        Me.gb_info_performance.Controls.Add(Me.pbr_info_disk)
        Me.gb_info_performance.Controls.Add(Me.txt_info_disk)
        Me.gb_info_performance.Location = New System.Drawing.Point(12, 202)
        Me.gb_info_performance.Name = "gb_info_performance"
        Me.gb_info_performance.Size = New System.Drawing.Size(711, 130)
        Me.gb_info_performance.TabIndex = 2
        Me.gb_info_performance.Text = "Performance"
        '
        'lbl_main4_04
        '
        Me.lbl_main4_04.AutoSize = True
        Me.lbl_main4_04.Location = New System.Drawing.Point(6, 24)
        Me.lbl_main4_04.Name = "lbl_main4_04"
        Me.lbl_main4_04.Size = New System.Drawing.Size(94, 13)
        Me.lbl_main4_04.TabIndex = 0
        Me.lbl_main4_04.Text = "Server CPU Usage:"
        '
        'pbr_info_cpu_server
        '
        Me.pbr_info_cpu_server.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbr_info_cpu_server.Location = New System.Drawing.Point(150, 21)
        Me.pbr_info_cpu_server.Name = "pbr_info_cpu_server"
        Me.pbr_info_cpu_server.Size = New System.Drawing.Size(440, 20)
        Me.pbr_info_cpu_server.TabIndex = 1
        '
        'txt_info_cpu_server
        '
        Me.txt_info_cpu_server.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_info_cpu_server.AutoSize = True
        Me.txt_info_cpu_server.Location = New System.Drawing.Point(600, 24)
        Me.txt_info_cpu_server.Name = "txt_info_cpu_server"
        Me.txt_info_cpu_server.Size = New System.Drawing.Size(0, 13)
        Me.txt_info_cpu_server.TabIndex = 2
        '
        'lbl_main4_05
        '
        Me.lbl_main4_05.AutoSize = True
        Me.lbl_main4_05.Location = New System.Drawing.Point(6, 50)
        Me.lbl_main4_05.Name = "lbl_main4_05"
        Me.lbl_main4_05.Size = New System.Drawing.Size(99, 13)
        Me.lbl_main4_05.TabIndex = 3
        Me.lbl_main4_05.Text = "Overall CPU Usage:"
        '
        'pbr_info_cpu_overall
        '
        Me.pbr_info_cpu_overall.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbr_info_cpu_overall.Location = New System.Drawing.Point(150, 47)
        Me.pbr_info_cpu_overall.Name = "pbr_info_cpu_overall"
        Me.pbr_info_cpu_overall.Size = New System.Drawing.Size(440, 20)
        Me.pbr_info_cpu_overall.TabIndex = 4
        '
        'txt_info_cpu_overall
        '
        Me.txt_info_cpu_overall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_info_cpu_overall.AutoSize = True
        Me.txt_info_cpu_overall.Location = New System.Drawing.Point(600, 50)
        Me.txt_info_cpu_overall.Name = "txt_info_cpu_overall"
        Me.txt_info_cpu_overall.Size = New System.Drawing.Size(0, 13)
        Me.txt_info_cpu_overall.TabIndex = 5
        '
        'lbl_main4_06
        '
        Me.lbl_main4_06.AutoSize = True
        Me.lbl_main4_06.Location = New System.Drawing.Point(6, 76)
        Me.lbl_main4_06.Name = "lbl_main4_06"
        Me.lbl_main4_06.Size = New System.Drawing.Size(78, 13)
        Me.lbl_main4_06.TabIndex = 6
        Me.lbl_main4_06.Text = "Memory Usage:"
        '
        'pbr_info_mem
        '
        Me.pbr_info_mem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbr_info_mem.Location = New System.Drawing.Point(150, 73)
        Me.pbr_info_mem.Name = "pbr_info_mem"
        Me.pbr_info_mem.Size = New System.Drawing.Size(440, 20)
        Me.pbr_info_mem.TabIndex = 7
        '
        'txt_info_mem
        '
        Me.txt_info_mem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_info_mem.AutoSize = True
        Me.txt_info_mem.Location = New System.Drawing.Point(600, 76)
        Me.txt_info_mem.Name = "txt_info_mem"
        Me.txt_info_mem.Size = New System.Drawing.Size(0, 13)
        Me.txt_info_mem.TabIndex = 8
        '
        'lbl_main4_07
        '
        Me.lbl_main4_07.AutoSize = True
        Me.lbl_main4_07.Location = New System.Drawing.Point(6, 102)
        Me.lbl_main4_07.Name = "lbl_main4_07"
        Me.lbl_main4_07.Size = New System.Drawing.Size(62, 13)
        Me.lbl_main4_07.TabIndex = 9
        Me.lbl_main4_07.Text = "Disk Usage:"
        '
        'pbr_info_disk
        '
        Me.pbr_info_disk.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbr_info_disk.Location = New System.Drawing.Point(150, 99)
        Me.pbr_info_disk.Name = "pbr_info_disk"
        Me.pbr_info_disk.Size = New System.Drawing.Size(440, 20)
        Me.pbr_info_disk.TabIndex = 10
        '
        'txt_info_disk
        '
        Me.txt_info_disk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_info_disk.AutoSize = True
        Me.txt_info_disk.Location = New System.Drawing.Point(600, 102)
        Me.txt_info_disk.Name = "txt_info_disk"
        Me.txt_info_disk.Size = New System.Drawing.Size(0, 13)
        Me.txt_info_disk.TabIndex = 11
        '
        'gb_info_credits
        '
        Me.gb_info_credits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_info_credits.Controls.Add(Me.lbl_credits)
        Me.gb_info_credits.Location = New System.Drawing.Point(12, 338)
        Me.gb_info_credits.Name = "gb_info_credits"
        Me.gb_info_credits.Size = New System.Drawing.Size(711, 90)
        Me.gb_info_credits.TabIndex = 3
        Me.gb_info_credits.Text = "Credits"
        '
        'lbl_credits
        '
        Me.lbl_credits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_credits.Location = New System.Drawing.Point(6, 27)
        Me.lbl_credits.Name = "lbl_credits"
        Me.lbl_credits.Size = New System.Drawing.Size(699, 59)
        Me.lbl_credits.TabIndex = 0
        Me.lbl_credits.Text = "DayZ Server Controlcenter: written and maintained by its authors, with thanks to everyone who tested it."
        '
        'btn_info_readme
        '
        Me.btn_info_readme.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_info_readme.Location = New System.Drawing.Point(405, 525)
        Me.btn_info_readme.Name = "btn_info_readme"
        Me.btn_info_readme.Size = New System.Drawing.Size(75, 23)
        Me.btn_info_readme.TabIndex = 4
        Me.btn_info_readme.Text = "Readme"
        '
        'btn_info_view
        '
        Me.btn_info_view.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_info_view.Location = New System.Drawing.Point(486, 525)
        Me.btn_info_view.Name = "btn_info_view"
        Me.btn_info_view.Size = New System.Drawing.Size(75, 23)
        Me.btn_info_view.TabIndex = 5
        Me.btn_info_view.Text = "Info"
        '
        'btn_info_log
        '
        Me.btn_info_log.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_info_log.Location = New System.Drawing.Point(567, 525)
        Me.btn_info_log.Name = "btn_info_log"
        Me.btn_info_log.Size = New System.Drawing.Size(75, 23)
        Me.btn_info_log.TabIndex = 6
        Me.btn_info_log.Text = "Log"
        '
        'btn_info_exit
        '
        Me.btn_info_exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_info_exit.Location = New System.Drawing.Point(648, 525)
        Me.btn_info_exit.Name = "btn_info_exit"
        Me.btn_info_exit.Size = New System.Drawing.Size(75, 23)
        Me.btn_info_exit.TabIndex = 7
        Me.btn_info_exit.Text = "Exit"
        '
        'main_pnl_adm
        '
        Me.main_pnl_adm.Controls.Add(Me.tab_adm)
        Me.main_pnl_adm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.main_pnl_adm.Location = New System.Drawing.Point(0, 0)
        Me.main_pnl_adm.Name = "main_pnl_adm"
        Me.main_pnl_adm.Size = New System.Drawing.Size(735, 560)
        Me.main_pnl_adm.TabIndex = 1
        Me.main_pnl_adm.Visible = False
        '
        'tab_adm
        '
        Me.tab_adm.Controls.Add(Me.tab_adm_page1)
        Me.tab_adm.Controls.Add(Me.tab_adm_page2)
        Me.tab_adm.Controls.Add(Me.tab_adm_page3)
        Me.tab_adm.Controls.Add(Me.tab_adm_page4)
        Me.tab_adm.Controls.Add(Me.tab_adm_page5)
        Me.tab_adm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab_adm.Location = New System.Drawing.Point(0, 0)
        Me.tab_adm.Name = "tab_adm"
        Me.tab_adm.Size = New System.Drawing.Size(735, 560)
        Me.tab_adm.TabIndex = 0
        '
        'tab_adm_page1
        '
        Me.tab_adm_page1.Controls.Add(Me.browser_dayz)
        Me.tab_adm_page1.Location = New System.Drawing.Point(4, 22)
        Me.tab_adm_page1.Name = "tab_adm_page1"
        Me.tab_adm_page1.Size = New System.Drawing.Size(727, 534)
        Me.tab_adm_page1.TabIndex = 0
        Me.tab_adm_page1.Text = "Server"
        '
        'browser_dayz
        '
        Me.browser_dayz.AllowNewWindows = False
        Me.browser_dayz.BackColor = System.Drawing.Color.White
        Me.browser_dayz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.browser_dayz.DocumentText = "Please start Apache ..."
        Me.browser_dayz.Location = New System.Drawing.Point(0, 0)
        Me.browser_dayz.Name = "browser_dayz"
        Me.browser_dayz.Size = New System.Drawing.Size(727, 534)
        Me.browser_dayz.TabIndex = 0
        Me.browser_dayz.Url = New System.Uri("http://localhost", System.UriKind.Absolute)
        '
        'tab_adm_page2
        '
        Me.tab_adm_page2.Controls.Add(Me.lbl_main3_server01)
        Me.tab_adm_page2.Controls.Add(Me.btn_adm_catch)
        Me.tab_adm_page2.Controls.Add(Me.pnl_server)
        Me.tab_adm_page2.Location = New System.Drawing.Point(4, 22)
        Me.tab_adm_page2.Name = "tab_adm_page2"
        Me.tab_adm_page2.Size = New System.Drawing.Size(727, 534)
        Me.tab_adm_page2.TabIndex = 1
        Me.tab_adm_page2.Text = "Console"
        '
        'lbl_main3_server01
        '
        Me.lbl_main3_server01.AutoSize = True
        Me.lbl_main3_server01.Location = New System.Drawing.Point(6, 8)
        Me.lbl_main3_server01.Name = "lbl_main3_server01"
        Me.lbl_main3_server01.Size = New System.Drawing.Size(373, 13)
        Me.lbl_main3_server01.TabIndex = 0
        Me.lbl_main3_server01.Text = "The console window of the running server can be caught into the area below."
        '
        'btn_adm_catch
        '
        Me.btn_adm_catch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_catch.AutoSize = True
        Me.btn_adm_catch.Location = New System.Drawing.Point(612, 8)
        Me.btn_adm_catch.Name = "btn_adm_catch"
        Me.btn_adm_catch.Size = New System.Drawing.Size(109, 13)
        Me.btn_adm_catch.TabIndex = 1
        Me.btn_adm_catch.TabStop = True
        Me.btn_adm_catch.Text = "Catch Server Console"
        '
        'pnl_server
        '
        Me.pnl_server.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_server.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_server.Location = New System.Drawing.Point(6, 27)
        Me.pnl_server.Name = "pnl_server"
        Me.pnl_server.Size = New System.Drawing.Size(715, 501)
        Me.pnl_server.TabIndex = 2
        '
        'tab_adm_page3
        '
        Me.tab_adm_page3.Controls.Add(Me.btn_adm_monitor)
        Me.tab_adm_page3.Controls.Add(Me.btn_adm_clear_rpt)
        Me.tab_adm_page3.Controls.Add(Me.txt_adm_rpt)
        Me.tab_adm_page3.Controls.Add(Me.btn_adm_reload)
        Me.tab_adm_page3.Controls.Add(Me.btn_adm_clear_log)
        Me.tab_adm_page3.Controls.Add(Me.txt_adm_log)
        Me.tab_adm_page3.Location = New System.Drawing.Point(4, 22)
        Me.tab_adm_page3.Name = "tab_adm_page3"
        Me.tab_adm_page3.Size = New System.Drawing.Size(727, 534)
        Me.tab_adm_page3.TabIndex = 2
        Me.tab_adm_page3.Text = "Logs"
        '
        'btn_adm_monitor
        '
        Me.btn_adm_monitor.AutoSize = True
        Me.btn_adm_monitor.Location = New System.Drawing.Point(6, 6)
        Me.btn_adm_monitor.Name = "btn_adm_monitor"
        Me.btn_adm_monitor.Size = New System.Drawing.Size(175, 13)
        Me.btn_adm_monitor.TabIndex = 0
        Me.btn_adm_monitor.TabStop = True
        Me.btn_adm_monitor.Text = "Start RPT Log Realtime Monitoring"
        '
        'btn_adm_clear_rpt
        '
        Me.btn_adm_clear_rpt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_clear_rpt.AutoSize = True
        Me.btn_adm_clear_rpt.Location = New System.Drawing.Point(649, 6)
        Me.btn_adm_clear_rpt.Name = "btn_adm_clear_rpt"
        Me.btn_adm_clear_rpt.Size = New System.Drawing.Size(72, 13)
        Me.btn_adm_clear_rpt.TabIndex = 1
        Me.btn_adm_clear_rpt.TabStop = True
        Me.btn_adm_clear_rpt.Text = "Clear RPT Log"
        '
        'txt_adm_rpt
        '
        Me.txt_adm_rpt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_adm_rpt.Location = New System.Drawing.Point(6, 24)
        Me.txt_adm_rpt.Name = "txt_adm_rpt"
        Me.txt_adm_rpt.ReadOnly = True
        Me.txt_adm_rpt.Size = New System.Drawing.Size(715, 300)
        Me.txt_adm_rpt.TabIndex = 2
        '
        'btn_adm_reload
        '
        Me.btn_adm_reload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_reload.AutoSize = True
        Me.btn_adm_reload.Location = New System.Drawing.Point(6, 332)
        Me.btn_adm_reload.Name = "btn_adm_reload"
        Me.btn_adm_reload.Size = New System.Drawing.Size(96, 13)
        Me.btn_adm_reload.TabIndex = 3
        Me.btn_adm_reload.TabStop = True
        Me.btn_adm_reload.Text = "server.log (Reload)"
        '
        'btn_adm_clear_log
        '
        Me.btn_adm_clear_log.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_clear_log.AutoSize = True
        Me.btn_adm_clear_log.Location = New System.Drawing.Point(634, 332)
        Me.btn_adm_clear_log.Name = "btn_adm_clear_log"
        Me.btn_adm_clear_log.Size = New System.Drawing.Size(87, 13)
        Me.btn_adm_clear_log.TabIndex = 4
        Me.btn_adm_clear_log.TabStop = True
        Me.btn_adm_clear_log.Text = "Clear Server Log"
        '
        'txt_adm_log
        '
        Me.txt_adm_log.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_adm_log.Location = New System.Drawing.Point(6, 350)
        Me.txt_adm_log.Name = "txt_adm_log"
        Me.txt_adm_log.ReadOnly = True
        Me.txt_adm_log.Size = New System.Drawing.Size(715, 178)
        Me.txt_adm_log.TabIndex = 5
        '
        'tab_adm_page4
        '
        Me.tab_adm_page4.Controls.Add(Me.gb_adm_apache)
        Me.tab_adm_page4.Controls.Add(Me.gb_adm_mysql)
        Me.tab_adm_page4.Controls.Add(Me.gb_adm_login)
        Me.tab_adm_page4.Controls.Add(Me.gb_adm_vehicles)
        Me.tab_adm_page4.Location = New System.Drawing.Point(4, 22)
        Me.tab_adm_page4.Name = "tab_adm_page4"
        Me.tab_adm_page4.Size = New System.Drawing.Size(727, 534)
        Me.tab_adm_page4.TabIndex = 3
        Me.tab_adm_page4.Text = "Local"
        '
        'gb_adm_apache
        '
        Me.gb_adm_apache.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_adm_apache.Controls.Add(Me.btn_adm_apache_start)
        Me.gb_adm_apache.Controls.Add(Me.btn_adm_apache_stop)
        Me.gb_adm_apache.Controls.Add(Me.pbr_adm_apache)
        Me.gb_adm_apache.Location = New System.Drawing.Point(6, 6)
        Me.gb_adm_apache.Name = "gb_adm_apache"
        Me.gb_adm_apache.Size = New System.Drawing.Size(715, 95)
        Me.gb_adm_apache.TabIndex = 0
        Me.gb_adm_apache.Text = "Apache"
        '
        'btn_adm_apache_start
        '
        Me.btn_adm_apache_start.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_apache_start.Location = New System.Drawing.Point(10, 19)
        Me.btn_adm_apache_start.Name = "btn_adm_apache_start"
        Me.btn_adm_apache_start.Size = New System.Drawing.Size(344, 40)
        Me.btn_adm_apache_start.TabIndex = 0
        Me.btn_adm_apache_start.Text = "Start Apache Webserver"
        '
        'btn_adm_apache_stop
        '
        Me.btn_adm_apache_stop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_apache_stop.Location = New System.Drawing.Point(361, 19)
        Me.btn_adm_apache_stop.Name = "btn_adm_apache_stop"
        Me.btn_adm_apache_stop.Size = New System.Drawing.Size(344, 40)
        Me.btn_adm_apache_stop.TabIndex = 1
        Me.btn_adm_apache_stop.Text = "Stop Apache"
        '
        'pbr_adm_apache
        '
        Me.pbr_adm_apache.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbr_adm_apache.Location = New System.Drawing.Point(10, 65)
        Me.pbr_adm_apache.Name = "pbr_adm_apache"
        Me.pbr_adm_apache.Size = New System.Drawing.Size(695, 20)
        Me.pbr_adm_apache.TabIndex = 2
        '
        'gb_adm_mysql
        '
        Me.gb_adm_mysql.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_adm_mysql.Controls.Add(Me.btn_adm_mysql_start)
        Me.gb_adm_mysql.Controls.Add(Me.btn_adm_mysql_stop)
        Me.gb_adm_mysql.Controls.Add(Me.pbr_adm_mysql)
        Me.gb_adm_mysql.Location = New System.Drawing.Point(6, 107)
        Me.gb_adm_mysql.Name = "gb_adm_mysql"
        Me.gb_adm_mysql.Size = New System.Drawing.Size(715, 95)
        Me.gb_adm_mysql.TabIndex = 1
        Me.gb_adm_mysql.Text = "MySQL"
        '
        'btn_adm_mysql_start
        '
        Me.btn_adm_mysql_start.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_mysql_start.Location = New System.Drawing.Point(10, 19)
        Me.btn_adm_mysql_start.Name = "btn_adm_mysql_start"
        Me.btn_adm_mysql_start.Size = New System.Drawing.Size(344, 40)
        Me.btn_adm_mysql_start.TabIndex = 0
        Me.btn_adm_mysql_start.Text = "Start MySQL Server"
        '
        'btn_adm_mysql_stop
        '
        Me.btn_adm_mysql_stop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_mysql_stop.Location = New System.Drawing.Point(361, 19)
        Me.btn_adm_mysql_stop.Name = "btn_adm_mysql_stop"
        Me.btn_adm_mysql_stop.Size = New System.Drawing.Size(344, 40)
        Me.btn_adm_mysql_stop.TabIndex = 1
        Me.btn_adm_mysql_stop.Text = "Stop MySQL"
        '
        'pbr_adm_mysql
        '
        Me.pbr_adm_mysql.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbr_adm_mysql.Location = New System.Drawing.Point(10, 65)
        Me.pbr_adm_mysql.Name = "pbr_adm_mysql"
        Me.pbr_adm_mysql.Size = New System.Drawing.Size(695, 20)
        Me.pbr_adm_mysql.TabIndex = 2
        '
        'gb_adm_login
        '
        Me.gb_adm_login.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_adm_login.Controls.Add(Me.btn_adm_pass_mysql)
        Me.gb_adm_login.Location = New System.Drawing.Point(6, 208)
        Me.gb_adm_login.Name = "gb_adm_login"
        Me.gb_adm_login.Size = New System.Drawing.Size(715, 60)
        Me.gb_adm_login.TabIndex = 2
        Me.gb_adm_login.Text = "Login information"
        '
        'btn_adm_pass_mysql
        '
        Me.btn_adm_pass_mysql.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_pass_mysql.Location = New System.Drawing.Point(10, 19)
        Me.btn_adm_pass_mysql.Name = "btn_adm_pass_mysql"
        Me.btn_adm_pass_mysql.Size = New System.Drawing.Size(695, 30)
        Me.btn_adm_pass_mysql.TabIndex = 0
        Me.btn_adm_pass_mysql.Text = "Change MySQL Root Password"
        '
        'gb_adm_vehicles
        '
        Me.gb_adm_vehicles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_adm_vehicles.Controls.Add(Me.btn_adm_generate)
        Me.gb_adm_vehicles.Location = New System.Drawing.Point(6, 274)
        Me.gb_adm_vehicles.Name = "gb_adm_vehicles"
        Me.gb_adm_vehicles.Size = New System.Drawing.Size(715, 60)
        Me.gb_adm_vehicles.TabIndex = 3
        Me.gb_adm_vehicles.Text = "Vehicles"
        '
        'btn_adm_generate
        '
        Me.btn_adm_generate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_generate.Location = New System.Drawing.Point(10, 19)
        Me.btn_adm_generate.Name = "btn_adm_generate"
        Me.btn_adm_generate.Size = New System.Drawing.Size(695, 30)
        Me.btn_adm_generate.TabIndex = 0
        Me.btn_adm_generate.Text = "Generate Vehicles"
        '
        'tab_adm_page5
        '
        Me.tab_adm_page5.Controls.Add(Me.gb_adm_backup)
        Me.tab_adm_page5.Controls.Add(Me.gb_adm_restore)
        Me.tab_adm_page5.Controls.Add(Me.gb_adm_timer)
        Me.tab_adm_page5.Location = New System.Drawing.Point(4, 22)
        Me.tab_adm_page5.Name = "tab_adm_page5"
        Me.tab_adm_page5.Size = New System.Drawing.Size(727, 534)
        Me.tab_adm_page5.TabIndex = 4
        Me.tab_adm_page5.Text = "Backup"
        '
        'gb_adm_backup
        '
        Me.gb_adm_backup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_adm_backup.Controls.Add(Me.btn_adm_backup_database)
        Me.gb_adm_backup.Controls.Add(Me.btn_adm_backup_config)
        Me.gb_adm_backup.Controls.Add(Me.lbl_main3_backup01)
        Me.gb_adm_backup.Controls.Add(Me.txt_adm_path)
        Me.gb_adm_backup.Controls.Add(Me.btn_adm_backup_path)
        Me.gb_adm_backup.Location = New System.Drawing.Point(6, 6)
        Me.gb_adm_backup.Name = "gb_adm_backup"
        Me.gb_adm_backup.Size = New System.Drawing.Size(715, 125)
        Me.gb_adm_backup.TabIndex = 0
        Me.gb_adm_backup.Text = "Backup"
        '
        'btn_adm_backup_database
        '
        Me.btn_adm_backup_database.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_backup_database.Location = New System.Drawing.Point(10, 19)
        Me.btn_adm_backup_database.Name = "btn_adm_backup_database"
        Me.btn_adm_backup_database.Size = New System.Drawing.Size(344, 40)
        Me.btn_adm_backup_database.TabIndex = 0
        Me.btn_adm_backup_database.Text = "Backup Database"
        '
        'btn_adm_backup_config
        '
        Me.btn_adm_backup_config.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_backup_config.Location = New System.Drawing.Point(361, 19)
        Me.btn_adm_backup_config.Name = "btn_adm_backup_config"
        Me.btn_adm_backup_config.Size = New System.Drawing.Size(344, 40)
        Me.btn_adm_backup_config.TabIndex = 1
        Me.btn_adm_backup_config.Text = "Backup Configuration"
        '
        'lbl_main3_backup01
        '
        Me.lbl_main3_backup01.AutoSize = True
        Me.lbl_main3_backup01.Location = New System.Drawing.Point(8, 72)
        Me.lbl_main3_backup01.Name = "lbl_main3_backup01"
        Me.lbl_main3_backup01.Size = New System.Drawing.Size(113, 13)
        Me.lbl_main3_backup01.TabIndex = 2
        Me.lbl_main3_backup01.Text = "Path to Backup folder:"
        '
        'txt_adm_path
        '
        Me.txt_adm_path.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_adm_path.Location = New System.Drawing.Point(10, 91)
        Me.txt_adm_path.Name = "txt_adm_path"
        Me.txt_adm_path.Size = New System.Drawing.Size(614, 20)
        Me.txt_adm_path.TabIndex = 3
        '
        'btn_adm_backup_path
        '
        Me.btn_adm_backup_path.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_backup_path.Location = New System.Drawing.Point(630, 89)
        Me.btn_adm_backup_path.Name = "btn_adm_backup_path"
        Me.btn_adm_backup_path.Size = New System.Drawing.Size(75, 23)
        Me.btn_adm_backup_path.TabIndex = 4
        Me.btn_adm_backup_path.Text = "Browse"
        '
        'gb_adm_restore
        '
        Me.gb_adm_restore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_adm_restore.Controls.Add(Me.btn_adm_restore_database)
        Me.gb_adm_restore.Controls.Add(Me.btn_adm_restore_config)
        Me.gb_adm_restore.Location = New System.Drawing.Point(6, 137)
        Me.gb_adm_restore.Name = "gb_adm_restore"
        Me.gb_adm_restore.Size = New System.Drawing.Size(715, 70)
        Me.gb_adm_restore.TabIndex = 1
        Me.gb_adm_restore.Text = "Restore"
        '
        'btn_adm_restore_database
        '
        Me.btn_adm_restore_database.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_restore_database.Location = New System.Drawing.Point(10, 19)
        Me.btn_adm_restore_database.Name = "btn_adm_restore_database"
        Me.btn_adm_restore_database.Size = New System.Drawing.Size(344, 40)
        Me.btn_adm_restore_database.TabIndex = 0
        Me.btn_adm_restore_database.Text = "Restore Database"
        '
        'btn_adm_restore_config
        '
        Me.btn_adm_restore_config.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_restore_config.Location = New System.Drawing.Point(361, 19)
        Me.btn_adm_restore_config.Name = "btn_adm_restore_config"
        Me.btn_adm_restore_config.Size = New System.Drawing.Size(344, 40)
        Me.btn_adm_restore_config.TabIndex = 1
        Me.btn_adm_restore_config.Text = "Restore Configuration"
        '
        'gb_adm_timer
        '
        Me.gb_adm_timer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_adm_timer.Controls.Add(Me.lbl_main3_backup02)
        Me.gb_adm_timer.Controls.Add(Me.num_adm_interval)
        Me.gb_adm_timer.Controls.Add(Me.btn_adm_timer)
        Me.gb_adm_timer.Controls.Add(Me.pbr_adm_timer)
        Me.gb_adm_timer.Location = New System.Drawing.Point(6, 213)
        Me.gb_adm_timer.Name = "gb_adm_timer"
        Me.gb_adm_timer.Size = New System.Drawing.Size(715, 128)
        Me.gb_adm_timer.TabIndex = 2
        Me.gb_adm_timer.Text = "Timer"
        '
        'lbl_main3_backup02
        '
        Me.lbl_main3_backup02.AutoSize = True
        Me.lbl_main3_backup02.Location = New System.Drawing.Point(8, 22)
        Me.lbl_main3_backup02.Name = "lbl_main3_backup02"
        Me.lbl_main3_backup02.Size = New System.Drawing.Size(318, 13)
        Me.lbl_main3_backup02.TabIndex = 0
        Me.lbl_main3_backup02.Text = "Enter the interval in minutes in which a backup should be created:"
        '
        'num_adm_interval
        '
        Me.num_adm_interval.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.num_adm_interval.Location = New System.Drawing.Point(10, 40)
        Me.num_adm_interval.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.num_adm_interval.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_adm_interval.Name = "num_adm_interval"
        Me.num_adm_interval.Size = New System.Drawing.Size(695, 20)
        Me.num_adm_interval.TabIndex = 1
        '
        'btn_adm_timer
        '
        Me.btn_adm_timer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_adm_timer.Location = New System.Drawing.Point(10, 66)
        Me.btn_adm_timer.Name = "btn_adm_timer"
        Me.btn_adm_timer.Size = New System.Drawing.Size(695, 30)
        Me.btn_adm_timer.TabIndex = 2
        Me.btn_adm_timer.Text = "Start"
        '
        'pbr_adm_timer
        '
        Me.pbr_adm_timer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbr_adm_timer.Location = New System.Drawing.Point(10, 100)
        Me.pbr_adm_timer.Name = "pbr_adm_timer"
        Me.pbr_adm_timer.Size = New System.Drawing.Size(695, 20)
        Me.pbr_adm_timer.TabIndex = 3
        '
        'main_pnl_data
        '
        Me.main_pnl_data.Controls.Add(Me.browser_chive)
        Me.main_pnl_data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.main_pnl_data.Location = New System.Drawing.Point(0, 0)
        Me.main_pnl_data.Name = "main_pnl_data"
        Me.main_pnl_data.Size = New System.Drawing.Size(735, 560)
        Me.main_pnl_data.TabIndex = 2
        Me.main_pnl_data.Visible = False
        '
        'browser_chive
        '
        Me.browser_chive.AllowNewWindows = False
        Me.browser_chive.BackColor = System.Drawing.Color.White
        Me.browser_chive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.browser_chive.DocumentText = "Please start Apache ..."
        Me.browser_chive.Location = New System.Drawing.Point(0, 0)
        Me.browser_chive.Name = "browser_chive"
        Me.browser_chive.Size = New System.Drawing.Size(735, 560)
        Me.browser_chive.TabIndex = 0
        Me.browser_chive.Url = New System.Uri("http://localhost", System.UriKind.Absolute)
        '
        'main_pnl_conf
        '
        Me.main_pnl_conf.Controls.Add(Me.tab_conf)
        Me.main_pnl_conf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.main_pnl_conf.Location = New System.Drawing.Point(0, 0)
        Me.main_pnl_conf.Name = "main_pnl_conf"
        Me.main_pnl_conf.Size = New System.Drawing.Size(735, 560)
        Me.main_pnl_conf.TabIndex = 3
        Me.main_pnl_conf.Visible = False
        '
        'tab_conf
        '
        Me.tab_conf.Controls.Add(Me.tab_conf_page1)
        Me.tab_conf.Controls.Add(Me.tab_conf_page2)
        Me.tab_conf.Controls.Add(Me.tab_conf_page3)
        Me.tab_conf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab_conf.Location = New System.Drawing.Point(0, 0)
        Me.tab_conf.Name = "tab_conf"
        Me.tab_conf.Size = New System.Drawing.Size(735, 560)
        Me.tab_conf.TabIndex = 0
        '
        'tab_conf_page1
        '
        Me.tab_conf_page1.Controls.Add(Me.lbl_main1_basic01)
        Me.tab_conf_page1.Controls.Add(Me.txt_conf_hostname)
        Me.tab_conf_page1.Controls.Add(Me.lbl_main1_basic02)
        Me.tab_conf_page1.Controls.Add(Me.cbx_conf_reportingip)
        Me.tab_conf_page1.Controls.Add(Me.lbl_main1_basic03)
        Me.tab_conf_page1.Controls.Add(Me.txt_conf_portserver)
        Me.tab_conf_page1.Controls.Add(Me.lbl_main1_basic04)
        Me.tab_conf_page1.Controls.Add(Me.num_conf_maxplayers)
        Me.tab_conf_page1.Controls.Add(Me.lbl_main1_basic05)
        Me.tab_conf_page1.Controls.Add(Me.txt_conf_build)
        Me.tab_conf_page1.Controls.Add(Me.gb_conf_message)
        Me.tab_conf_page1.Controls.Add(Me.gb_conf_von)
        Me.tab_conf_page1.Controls.Add(Me.gb_conf_mission)
        Me.tab_conf_page1.Controls.Add(Me.btn_conf1_save)
        Me.tab_conf_page1.Location = New System.Drawing.Point(4, 22)
        Me.tab_conf_page1.Name = "tab_conf_page1"
        Me.tab_conf_page1.Size = New System.Drawing.Size(727, 534)
        Me.tab_conf_page1.TabIndex = 0
        Me.tab_conf_page1.Text = "Basic"
        '
        'lbl_main1_basic01
        '
        Me.lbl_main1_basic01.AutoSize = True
        Me.lbl_main1_basic01.Location = New System.Drawing.Point(6, 9)
        Me.lbl_main1_basic01.Name = "lbl_main1_basic01"
        Me.lbl_main1_basic01.Size = New System.Drawing.Size(72, 13)
        Me.lbl_main1_basic01.TabIndex = 0
        Me.lbl_main1_basic01.Text = "Server Name:"
        '
        'txt_conf_hostname
        '
        Me.txt_conf_hostname.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_conf_hostname.Location = New System.Drawing.Point(99, 6)
        Me.txt_conf_hostname.Name = "txt_conf_hostname"
        Me.txt_conf_hostname.Size = New System.Drawing.Size(616, 20)
        Me.txt_conf_hostname.TabIndex = 1
        '
        'lbl_main1_basic02
        '
        Me.lbl_main1_basic02.AutoSize = True
        Me.lbl_main1_basic02.Location = New System.Drawing.Point(6, 37)
        Me.lbl_main1_basic02.Name = "lbl_main1_basic02"
        Me.lbl_main1_basic02.Size = New System.Drawing.Size(69, 13)
        Me.lbl_main1_basic02.TabIndex = 2
        Me.lbl_main1_basic02.Text = "Reporting IP:"
        '
        'cbx_conf_reportingip
        '
        Me.cbx_conf_reportingip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbx_conf_reportingip.Items.AddRange(New Object() {"master.gamespy.com", "arma2pc.master.gamespy.com", "arma2oapc.master.gamespy.com", "127.0.0.1", "<>"})
        Me.cbx_conf_reportingip.Location = New System.Drawing.Point(99, 34)
        Me.cbx_conf_reportingip.Name = "cbx_conf_reportingip"
        Me.cbx_conf_reportingip.Size = New System.Drawing.Size(308, 21)
        Me.cbx_conf_reportingip.TabIndex = 3
        '
        'lbl_main1_basic03
        '
        Me.lbl_main1_basic03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main1_basic03.AutoSize = True
        Me.lbl_main1_basic03.Location = New System.Drawing.Point(580, 37)
        Me.lbl_main1_basic03.Name = "lbl_main1_basic03"
        Me.lbl_main1_basic03.Size = New System.Drawing.Size(29, 13)
        Me.lbl_main1_basic03.TabIndex = 4
        Me.lbl_main1_basic03.Text = "Port:"
        '
        'txt_conf_portserver
        '
        Me.txt_conf_portserver.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_conf_portserver.Location = New System.Drawing.Point(615, 34)
        Me.txt_conf_portserver.Name = "txt_conf_portserver"
        Me.txt_conf_portserver.Size = New System.Drawing.Size(100, 20)
        Me.txt_conf_portserver.TabIndex = 5
        '
        'lbl_main1_basic04
        '
        Me.lbl_main1_basic04.AutoSize = True
        Me.lbl_main1_basic04.Location = New System.Drawing.Point(6, 65)
        Me.lbl_main1_basic04.Name = "lbl_main1_basic04"
        Me.lbl_main1_basic04.Size = New System.Drawing.Size(70, 13)
        Me.lbl_main1_basic04.TabIndex = 6
        Me.lbl_main1_basic04.Text = "Max. Players:"
        '
        'num_conf_maxplayers
        '
        Me.num_conf_maxplayers.Location = New System.Drawing.Point(99, 62)
        Me.num_conf_maxplayers.Name = "num_conf_maxplayers"
        Me.num_conf_maxplayers.Size = New System.Drawing.Size(100, 20)
        Me.num_conf_maxplayers.TabIndex = 7
        '
        'lbl_main1_basic05
        '
        Me.lbl_main1_basic05.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main1_basic05.AutoSize = True
        Me.lbl_main1_basic05.Location = New System.Drawing.Point(390, 65)
        Me.lbl_main1_basic05.Name = "lbl_main1_basic05"
        Me.lbl_main1_basic05.Size = New System.Drawing.Size(79, 13)
        Me.lbl_main1_basic05.TabIndex = 8
        Me.lbl_main1_basic05.Text = "Required Build:"
        '
        'txt_conf_build
        '
        Me.txt_conf_build.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_conf_build.Location = New System.Drawing.Point(481, 62)
        Me.txt_conf_build.Name = "txt_conf_build"
        Me.txt_conf_build.Size = New System.Drawing.Size(234, 20)
        Me.txt_conf_build.TabIndex = 9
        '
        'gb_conf_message
        '
        Me.gb_conf_message.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_conf_message.Controls.Add(Me.txt_conf_message)
        Me.gb_conf_message.Controls.Add(Me.lbl_main1_basic06)
        Me.gb_conf_message.Controls.Add(Me.num_conf_messageinterval)
        Me.gb_conf_message.Location = New System.Drawing.Point(9, 90)
        Me.gb_conf_message.Name = "gb_conf_message"
        Me.gb_conf_message.Size = New System.Drawing.Size(709, 188)
        Me.gb_conf_message.TabIndex = 10
        Me.gb_conf_message.Text = "Message"
        '
        'txt_conf_message
        '
        Me.txt_conf_message.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_conf_message.Location = New System.Drawing.Point(8, 19)
        Me.txt_conf_message.Name = "txt_conf_message"
        Me.txt_conf_message.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_conf_message.Size = New System.Drawing.Size(693, 131)
        Me.txt_conf_message.TabIndex = 0
        '
        'lbl_main1_basic06
        '
        Me.lbl_main1_basic06.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main1_basic06.AutoSize = True
        Me.lbl_main1_basic06.Location = New System.Drawing.Point(472, 160)
        Me.lbl_main1_basic06.Name = "lbl_main1_basic06"
        Me.lbl_main1_basic06.Size = New System.Drawing.Size(146, 13)
        Me.lbl_main1_basic06.TabIndex = 1
        Me.lbl_main1_basic06.Text = "Seconds between messages:"
        '
        'num_conf_messageinterval
        '
        Me.num_conf_messageinterval.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.num_conf_messageinterval.Location = New System.Drawing.Point(624, 158)
        Me.num_conf_messageinterval.Name = "num_conf_messageinterval"
        Me.num_conf_messageinterval.Size = New System.Drawing.Size(77, 20)
        Me.num_conf_messageinterval.TabIndex = 2
        '
        'gb_conf_von
        '
        Me.gb_conf_von.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_conf_von.Controls.Add(Me.chk_conf_von)
        Me.gb_conf_von.Controls.Add(Me.lbl_main1_basic07)
        Me.gb_conf_von.Controls.Add(Me.num_conf_vonquality)
        Me.gb_conf_von.Location = New System.Drawing.Point(9, 284)
        Me.gb_conf_von.Name = "gb_conf_von"
        Me.gb_conf_von.Size = New System.Drawing.Size(709, 46)
        Me.gb_conf_von.TabIndex = 11
        Me.gb_conf_von.Text = "Voice Over Net"
        '
        'chk_conf_von
        '
        Me.chk_conf_von.AutoSize = True
        Me.chk_conf_von.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_conf_von.Location = New System.Drawing.Point(6, 18)
        Me.chk_conf_von.Name = "chk_conf_von"
        Me.chk_conf_von.Size = New System.Drawing.Size(65, 17)
        Me.chk_conf_von.TabIndex = 0
        Me.chk_conf_von.Text = "Enabled"
        '
        'lbl_main1_basic07
        '
        Me.lbl_main1_basic07.AutoSize = True
        Me.lbl_main1_basic07.Location = New System.Drawing.Point(100, 19)
        Me.lbl_main1_basic07.Name = "lbl_main1_basic07"
        Me.lbl_main1_basic07.Size = New System.Drawing.Size(76, 13)
        Me.lbl_main1_basic07.TabIndex = 1
        Me.lbl_main1_basic07.Text = "Codec Quality:"
        '
        'num_conf_vonquality
        '
        Me.num_conf_vonquality.Location = New System.Drawing.Point(190, 16)
        Me.num_conf_vonquality.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.num_conf_vonquality.Name = "num_conf_vonquality"
        Me.num_conf_vonquality.Size = New System.Drawing.Size(100, 20)
        Me.num_conf_vonquality.TabIndex = 2
        '
        'gb_conf_mission
        '
        Me.gb_conf_mission.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_conf_mission.Controls.Add(Me.lbl_main1_basic08)
        Me.gb_conf_mission.Controls.Add(Me.cbx_conf_difficulty)
        Me.gb_conf_mission.Controls.Add(Me.lbl_main1_basic09)
        Me.gb_conf_mission.Controls.Add(Me.cbx_conf_template)
        Me.gb_conf_mission.Controls.Add(Me.chk_conf_rmod)
        Me.gb_conf_mission.Controls.Add(Me.chk_conf_day)
        Me.gb_conf_mission.Controls.Add(Me.chk_conf_persistent)
        Me.gb_conf_mission.Location = New System.Drawing.Point(9, 336)
        Me.gb_conf_mission.Name = "gb_conf_mission"
        Me.gb_conf_mission.Size = New System.Drawing.Size(709, 80)
        Me.gb_conf_mission.TabIndex = 12
        Me.gb_conf_mission.Text = "Mission"
        '
        'lbl_main1_basic08
        '
        Me.lbl_main1_basic08.AutoSize = True
        Me.lbl_main1_basic08.Location = New System.Drawing.Point(6, 22)
        Me.lbl_main1_basic08.Name = "lbl_main1_basic08"
        Me.lbl_main1_basic08.Size = New System.Drawing.Size(50, 13)
        Me.lbl_main1_basic08.TabIndex = 0
        Me.lbl_main1_basic08.Text = "Difficulty:"
        '
        'cbx_conf_difficulty
        '
        Me.cbx_conf_difficulty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbx_conf_difficulty.Items.AddRange(New Object() {"recruit", "regular", "veteran", "mercenary"})
        Me.cbx_conf_difficulty.Location = New System.Drawing.Point(90, 19)
        Me.cbx_conf_difficulty.Name = "cbx_conf_difficulty"
        Me.cbx_conf_difficulty.Size = New System.Drawing.Size(136, 21)
        Me.cbx_conf_difficulty.TabIndex = 1
        '
        'lbl_main1_basic09
        '
        Me.lbl_main1_basic09.AutoSize = True
        Me.lbl_main1_basic09.Location = New System.Drawing.Point(6, 51)
        Me.lbl_main1_basic09.Name = "lbl_main1_basic09"
        Me.lbl_main1_basic09.Size = New System.Drawing.Size(45, 13)
        Me.lbl_main1_basic09.TabIndex = 2
        Me.lbl_main1_basic09.Text = "Mission:"
        '
        'cbx_conf_template
        '
        Me.cbx_conf_template.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbx_conf_template.Items.AddRange(New Object() {"dayz.chernarus", "dayz.lingor"})
        Me.cbx_conf_template.Location = New System.Drawing.Point(90, 48)
        Me.cbx_conf_template.Name = "cbx_conf_template"
        Me.cbx_conf_template.Size = New System.Drawing.Size(136, 21)
        Me.cbx_conf_template.TabIndex = 3
        '
        'chk_conf_rmod
        '
        Me.chk_conf_rmod.AutoSize = True
        Me.chk_conf_rmod.Location = New System.Drawing.Point(260, 21)
        Me.chk_conf_rmod.Name = "chk_conf_rmod"
        Me.chk_conf_rmod.Size = New System.Drawing.Size(50, 17)
        Me.chk_conf_rmod.TabIndex = 4
        Me.chk_conf_rmod.Text = "rMod"
        '
        'chk_conf_day
        '
        Me.chk_conf_day.AutoSize = True
        Me.chk_conf_day.Location = New System.Drawing.Point(260, 50)
        Me.chk_conf_day.Name = "chk_conf_day"
        Me.chk_conf_day.Size = New System.Drawing.Size(88, 17)
        Me.chk_conf_day.TabIndex = 5
        Me.chk_conf_day.Text = "Only Daytime"
        '
        'chk_conf_persistent
        '
        Me.chk_conf_persistent.AutoSize = True
        Me.chk_conf_persistent.Location = New System.Drawing.Point(400, 21)
        Me.chk_conf_persistent.Name = "chk_conf_persistent"
        Me.chk_conf_persistent.Size = New System.Drawing.Size(121, 17)
        Me.chk_conf_persistent.TabIndex = 6
        Me.chk_conf_persistent.Text = "Persistent Battlefield"
        '
        'btn_conf1_save
        '
        Me.btn_conf1_save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_conf1_save.Location = New System.Drawing.Point(646, 505)
        Me.btn_conf1_save.Name = "btn_conf1_save"
        Me.btn_conf1_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_conf1_save.TabIndex = 13
        Me.btn_conf1_save.Text = "Save"
        '
        'tab_conf_page2
        '
        Me.tab_conf_page2.Controls.Add(Me.lbl_main1_security01)
        Me.tab_conf_page2.Controls.Add(Me.txt_conf_passserver)
        Me.tab_conf_page2.Controls.Add(Me.lbl_main1_security02)
        Me.tab_conf_page2.Controls.Add(Me.txt_conf_passadmin)
        Me.tab_conf_page2.Controls.Add(Me.gb_conf_battleye)
        Me.tab_conf_page2.Controls.Add(Me.gb_conf_signatures)
        Me.tab_conf_page2.Controls.Add(Me.gb_conf_scripting)
        Me.tab_conf_page2.Controls.Add(Me.btn_conf2_save)
        Me.tab_conf_page2.Location = New System.Drawing.Point(4, 22)
        Me.tab_conf_page2.Name = "tab_conf_page2"
        Me.tab_conf_page2.Size = New System.Drawing.Size(727, 534)
        Me.tab_conf_page2.TabIndex = 1
        Me.tab_conf_page2.Text = "Security"
        '
        'lbl_main1_security01
        '
        Me.lbl_main1_security01.AutoSize = True
        Me.lbl_main1_security01.Location = New System.Drawing.Point(6, 9)
        Me.lbl_main1_security01.Name = "lbl_main1_security01"
        Me.lbl_main1_security01.Size = New System.Drawing.Size(56, 13)
        Me.lbl_main1_security01.TabIndex = 0
        Me.lbl_main1_security01.Text = "Password:"
        '
        'txt_conf_passserver
        '
        Me.txt_conf_passserver.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_conf_passserver.Location = New System.Drawing.Point(112, 6)
        Me.txt_conf_passserver.Name = "txt_conf_passserver"
        Me.txt_conf_passserver.Size = New System.Drawing.Size(603, 20)
        Me.txt_conf_passserver.TabIndex = 1
        '
        'lbl_main1_security02
        '
        Me.lbl_main1_security02.AutoSize = True
        Me.lbl_main1_security02.Location = New System.Drawing.Point(6, 37)
        Me.lbl_main1_security02.Name = "lbl_main1_security02"
        Me.lbl_main1_security02.Size = New System.Drawing.Size(88, 13)
        Me.lbl_main1_security02.TabIndex = 2
        Me.lbl_main1_security02.Text = "Admin Password:"
        '
        'txt_conf_passadmin
        '
        Me.txt_conf_passadmin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_conf_passadmin.Location = New System.Drawing.Point(112, 34)
        Me.txt_conf_passadmin.Name = "txt_conf_passadmin"
        Me.txt_conf_passadmin.Size = New System.Drawing.Size(603, 20)
        Me.txt_conf_passadmin.TabIndex = 3
        '
        'gb_conf_battleye
        '
        Me.gb_conf_battleye.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_conf_battleye.Controls.Add(Me.chk_conf_battleye)
        Me.gb_conf_battleye.Controls.Add(Me.lbl_main1_security04)
        Me.gb_conf_battleye.Controls.Add(Me.num_conf_maxping)
        Me.gb_conf_battleye.Controls.Add(Me.lbl_main1_security03)
        Me.gb_conf_battleye.Controls.Add(Me.txt_conf_passrcon)
        Me.gb_conf_battleye.Location = New System.Drawing.Point(9, 62)
        Me.gb_conf_battleye.Name = "gb_conf_battleye"
        Me.gb_conf_battleye.Size = New System.Drawing.Size(709, 75)
        Me.gb_conf_battleye.TabIndex = 4
        Me.gb_conf_battleye.Text = "BattlEye"
        '
        'chk_conf_battleye
        '
        Me.chk_conf_battleye.AutoSize = True
        Me.chk_conf_battleye.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_conf_battleye.Location = New System.Drawing.Point(6, 21)
        Me.chk_conf_battleye.Name = "chk_conf_battleye"
        Me.chk_conf_battleye.Size = New System.Drawing.Size(65, 17)
        Me.chk_conf_battleye.TabIndex = 0
        Me.chk_conf_battleye.Text = "Enabled"
        '
        'lbl_main1_security04
        '
        Me.lbl_main1_security04.AutoSize = True
        Me.lbl_main1_security04.Location = New System.Drawing.Point(100, 22)
        Me.lbl_main1_security04.Name = "lbl_main1_security04"
        Me.lbl_main1_security04.Size = New System.Drawing.Size(57, 13)
        Me.lbl_main1_security04.TabIndex = 1
        Me.lbl_main1_security04.Text = "Max. Ping:"
        '
        'num_conf_maxping
        '
        Me.num_conf_maxping.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.num_conf_maxping.Location = New System.Drawing.Point(190, 20)
        Me.num_conf_maxping.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.num_conf_maxping.Name = "num_conf_maxping"
        Me.num_conf_maxping.Size = New System.Drawing.Size(100, 20)
        Me.num_conf_maxping.TabIndex = 2
        '
        'lbl_main1_security03
        '
        Me.lbl_main1_security03.AutoSize = True
        Me.lbl_main1_security03.Location = New System.Drawing.Point(6, 49)
        Me.lbl_main1_security03.Name = "lbl_main1_security03"
        Me.lbl_main1_security03.Size = New System.Drawing.Size(98, 13)
        Me.lbl_main1_security03.TabIndex = 3
        Me.lbl_main1_security03.Text = "BattlEye Password:"
        '
        'txt_conf_passrcon
        '
        Me.txt_conf_passrcon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_conf_passrcon.Location = New System.Drawing.Point(130, 46)
        Me.txt_conf_passrcon.Name = "txt_conf_passrcon"
        Me.txt_conf_passrcon.Size = New System.Drawing.Size(571, 20)
        Me.txt_conf_passrcon.TabIndex = 4
        '
        'gb_conf_signatures
        '
        Me.gb_conf_signatures.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_conf_signatures.Controls.Add(Me.lbl_main1_security05)
        Me.gb_conf_signatures.Controls.Add(Me.num_conf_verifysign)
        Me.gb_conf_signatures.Controls.Add(Me.chk_conf_kickduplicate)
        Me.gb_conf_signatures.Location = New System.Drawing.Point(9, 143)
        Me.gb_conf_signatures.Name = "gb_conf_signatures"
        Me.gb_conf_signatures.Size = New System.Drawing.Size(709, 50)
        Me.gb_conf_signatures.TabIndex = 5
        Me.gb_conf_signatures.Text = "Signatures"
        '
        'lbl_main1_security05
        '
        Me.lbl_main1_security05.AutoSize = True
        Me.lbl_main1_security05.Location = New System.Drawing.Point(6, 22)
        Me.lbl_main1_security05.Name = "lbl_main1_security05"
        Me.lbl_main1_security05.Size = New System.Drawing.Size(89, 13)
        Me.lbl_main1_security05.TabIndex = 0
        Me.lbl_main1_security05.Text = "Verify Signatures:"
        '
        'num_conf_verifysign
        '
        Me.num_conf_verifysign.Location = New System.Drawing.Point(130, 20)
        Me.num_conf_verifysign.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.num_conf_verifysign.Name = "num_conf_verifysign"
        Me.num_conf_verifysign.Size = New System.Drawing.Size(100, 20)
        Me.num_conf_verifysign.TabIndex = 1
        '
        'chk_conf_kickduplicate
        '
        Me.chk_conf_kickduplicate.AutoSize = True
        Me.chk_conf_kickduplicate.Location = New System.Drawing.Point(260, 21)
        Me.chk_conf_kickduplicate.Name = "chk_conf_kickduplicate"
        Me.chk_conf_kickduplicate.Size = New System.Drawing.Size(95, 17)
        Me.chk_conf_kickduplicate.TabIndex = 2
        Me.chk_conf_kickduplicate.Text = "Kick Duplicate"
        '
        'gb_conf_scripting
        '
        Me.gb_conf_scripting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_conf_scripting.Controls.Add(Me.lbl_main1_security06)
        Me.gb_conf_scripting.Controls.Add(Me.txt_conf_doubleid)
        Me.gb_conf_scripting.Controls.Add(Me.lbl_main1_security07)
        Me.gb_conf_scripting.Controls.Add(Me.txt_conf_onuserconnected)
        Me.gb_conf_scripting.Controls.Add(Me.lbl_main1_security08)
        Me.gb_conf_scripting.Controls.Add(Me.txt_conf_onuserdisconnected)
        Me.gb_conf_scripting.Controls.Add(Me.lbl_main1_security09)
        Me.gb_conf_scripting.Controls.Add(Me.txt_conf_onhackeddata)
        Me.gb_conf_scripting.Controls.Add(Me.lbl_main1_security10)
        Me.gb_conf_scripting.Controls.Add(Me.txt_conf_ondifferentdata)
        Me.gb_conf_scripting.Controls.Add(Me.lbl_main1_security11)
        Me.gb_conf_scripting.Controls.Add(Me.txt_conf_onunsigneddata)
        Me.gb_conf_scripting.Controls.Add(Me.lbl_main1_security12)
        Me.gb_conf_scripting.Controls.Add(Me.txt_conf_regularcheck)
        Me.gb_conf_scripting.Location = New System.Drawing.Point(9, 199)
        Me.gb_conf_scripting.Name = "gb_conf_scripting"
        Me.gb_conf_scripting.Size = New System.Drawing.Size(709, 200)
        Me.gb_conf_scripting.TabIndex = 6
        Me.gb_conf_scripting.Text = "Scripting"
        '
        'lbl_main1_security06
        '
        Me.lbl_main1_security06.AutoSize = True
        Me.lbl_main1_security06.Location = New System.Drawing.Point(6, 23)
        Me.lbl_main1_security06.Name = "lbl_main1_security06"
        Me.lbl_main1_security06.Size = New System.Drawing.Size(100, 13)
        Me.lbl_main1_security06.TabIndex = 0
        Me.lbl_main1_security06.Text = "doubleIdDetected ="
        '
        'txt_conf_doubleid
        '
        Me.txt_conf_doubleid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_conf_doubleid.Location = New System.Drawing.Point(130, 20)
        Me.txt_conf_doubleid.Name = "txt_conf_doubleid"
        Me.txt_conf_doubleid.Size = New System.Drawing.Size(571, 20)
        Me.txt_conf_doubleid.TabIndex = 1
        '
        'lbl_main1_security07
        '
        Me.lbl_main1_security07.AutoSize = True
        Me.lbl_main1_security07.Location = New System.Drawing.Point(6, 48)
        Me.lbl_main1_security07.Name = "lbl_main1_security07"
        Me.lbl_main1_security07.Size = New System.Drawing.Size(102, 13)
        Me.lbl_main1_security07.TabIndex = 2
        Me.lbl_main1_security07.Text = "onUserConnected ="
        '
        'txt_conf_onuserconnected
        '
        Me.txt_conf_onuserconnected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_conf_onuserconnected.Location = New System.Drawing.Point(130, 45)
        Me.txt_conf_onuserconnected.Name = "txt_conf_onuserconnected"
        Me.txt_conf_onuserconnected.Size = New System.Drawing.Size(571, 20)
        Me.txt_conf_onuserconnected.TabIndex = 3
        '
        'lbl_main1_security08
        '
        Me.lbl_main1_security08.AutoSize = True
        Me.lbl_main1_security08.Location = New System.Drawing.Point(6, 73)
        Me.lbl_main1_security08.Name = "lbl_main1_security08"
        Me.lbl_main1_security08.Size = New System.Drawing.Size(116, 13)
        Me.lbl_main1_security08.TabIndex = 4
        Me.lbl_main1_security08.Text = "onUserDisconnected ="
        '
        'txt_conf_onuserdisconnected
        '
        Me.txt_conf_onuserdisconnected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_conf_onuserdisconnected.Location = New System.Drawing.Point(130, 70)
        Me.txt_conf_onuserdisconnected.Name = "txt_conf_onuserdisconnected"
        Me.txt_conf_onuserdisconnected.Size = New System.Drawing.Size(571, 20)
        Me.txt_conf_onuserdisconnected.TabIndex = 5
        '
        'lbl_main1_security09
        '
        Me.lbl_main1_security09.AutoSize = True
        Me.lbl_main1_security09.Location = New System.Drawing.Point(6, 98)
        Me.lbl_main1_security09.Name = "lbl_main1_security09"
        Me.lbl_main1_security09.Size = New System.Drawing.Size(89, 13)
        Me.lbl_main1_security09.TabIndex = 6
        Me.lbl_main1_security09.Text = "onHackedData ="
        '
        'txt_conf_onhackeddata
        '
        Me.txt_conf_onhackeddata.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_conf_onhackeddata.Location = New System.Drawing.Point(130, 95)
        Me.txt_conf_onhackeddata.Name = "txt_conf_onhackeddata"
        Me.txt_conf_onhackeddata.Size = New System.Drawing.Size(571, 20)
        Me.txt_conf_onhackeddata.TabIndex = 7
        '
        'lbl_main1_security10
        '
        Me.lbl_main1_security10.AutoSize = True
        Me.lbl_main1_security10.Location = New System.Drawing.Point(6, 123)
        Me.lbl_main1_security10.Name = "lbl_main1_security10"
        Me.lbl_main1_security10.Size = New System.Drawing.Size(91, 13)
        Me.lbl_main1_security10.TabIndex = 8
        Me.lbl_main1_security10.Text = "onDifferentData ="
        '
        'txt_conf_ondifferentdata
        '
        Me.txt_conf_ondifferentdata.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_conf_ondifferentdata.Location = New System.Drawing.Point(130, 120)
        Me.txt_conf_ondifferentdata.Name = "txt_conf_ondifferentdata"
        Me.txt_conf_ondifferentdata.Size = New System.Drawing.Size(571, 20)
        Me.txt_conf_ondifferentdata.TabIndex = 9
        '
        'lbl_main1_security11
        '
        Me.lbl_main1_security11.AutoSize = True
        Me.lbl_main1_security11.Location = New System.Drawing.Point(6, 148)
        Me.lbl_main1_security11.Name = "lbl_main1_security11"
        Me.lbl_main1_security11.Size = New System.Drawing.Size(96, 13)
        Me.lbl_main1_security11.TabIndex = 10
        Me.lbl_main1_security11.Text = "onUnsignedData ="
        '
        'txt_conf_onunsigneddata
        '
        Me.txt_conf_onunsigneddata.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_conf_onunsigneddata.Location = New System.Drawing.Point(130, 145)
        Me.txt_conf_onunsigneddata.Name = "txt_conf_onunsigneddata"
        Me.txt_conf_onunsigneddata.Size = New System.Drawing.Size(571, 20)
        Me.txt_conf_onunsigneddata.TabIndex = 11
        '
        'lbl_main1_security12
        '
        Me.lbl_main1_security12.AutoSize = True
        Me.lbl_main1_security12.Location = New System.Drawing.Point(6, 173)
        Me.lbl_main1_security12.Name = "lbl_main1_security12"
        Me.lbl_main1_security12.Size = New System.Drawing.Size(79, 13)
        Me.lbl_main1_security12.TabIndex = 12
        Me.lbl_main1_security12.Text = "regularCheck ="
        '
        'txt_conf_regularcheck
        '
        Me.txt_conf_regularcheck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_conf_regularcheck.Location = New System.Drawing.Point(130, 170)
        Me.txt_conf_regularcheck.Name = "txt_conf_regularcheck"
        Me.txt_conf_regularcheck.Size = New System.Drawing.Size(571, 20)
        Me.txt_conf_regularcheck.TabIndex = 13
        '
        'btn_conf2_save
        '
        Me.btn_conf2_save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_conf2_save.Location = New System.Drawing.Point(646, 505)
        Me.btn_conf2_save.Name = "btn_conf2_save"
        Me.btn_conf2_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_conf2_save.TabIndex = 7
        Me.btn_conf2_save.Text = "Save"
        '
        'tab_conf_page3
        '
        Me.tab_conf_page3.Controls.Add(Me.gb_conf_performance)
        Me.tab_conf_page3.Controls.Add(Me.gb_conf_network)
        Me.tab_conf_page3.Controls.Add(Me.gb_conf_other)
        Me.tab_conf_page3.Controls.Add(Me.gb_conf_vehicles)
        Me.tab_conf_page3.Controls.Add(Me.btn_conf3_save)
        Me.tab_conf_page3.Location = New System.Drawing.Point(4, 22)
        Me.tab_conf_page3.Name = "tab_conf_page3"
        Me.tab_conf_page3.Size = New System.Drawing.Size(727, 534)
        Me.tab_conf_page3.TabIndex = 2
        Me.tab_conf_page3.Text = "Tuning"
        '
        'gb_conf_performance
        '
        Me.gb_conf_performance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_conf_performance.Controls.Add(Me.lbl_main1_tuning01)
        Me.gb_conf_performance.Controls.Add(Me.num_conf_terraingrid)
        Me.gb_conf_performance.Controls.Add(Me.lbl_main1_tuning02)
        Me.gb_conf_performance.Controls.Add(Me.num_conf_viewdist)
        Me.gb_conf_performance.Controls.Add(Me.lbl_main1_tuning020)
        Me.gb_conf_performance.Location = New System.Drawing.Point(7, 6)
        Me.gb_conf_performance.Name = "gb_conf_performance"
        Me.gb_conf_performance.Size = New System.Drawing.Size(713, 79)
        Me.gb_conf_performance.TabIndex = 0
        Me.gb_conf_performance.Text = "Performance Tuning"
        '
        'lbl_main1_tuning01
        '
        Me.lbl_main1_tuning01.AutoSize = True
        Me.lbl_main1_tuning01.Location = New System.Drawing.Point(6, 22)
        Me.lbl_main1_tuning01.Name = "lbl_main1_tuning01"
        Me.lbl_main1_tuning01.Size = New System.Drawing.Size(65, 13)
        Me.lbl_main1_tuning01.TabIndex = 0
        Me.lbl_main1_tuning01.Text = "Terrain Grid:"
        '
        'num_conf_terraingrid
        '
        Me.num_conf_terraingrid.DecimalPlaces = 1
        Me.num_conf_terraingrid.Location = New System.Drawing.Point(185, 20)
        Me.num_conf_terraingrid.Name = "num_conf_terraingrid"
        Me.num_conf_terraingrid.Size = New System.Drawing.Size(100, 20)
        Me.num_conf_terraingrid.TabIndex = 1
        '
        'lbl_main1_tuning02
        '
        Me.lbl_main1_tuning02.AutoSize = True
        Me.lbl_main1_tuning02.Location = New System.Drawing.Point(6, 52)
        Me.lbl_main1_tuning02.Name = "lbl_main1_tuning02"
        Me.lbl_main1_tuning02.Size = New System.Drawing.Size(78, 13)
        Me.lbl_main1_tuning02.TabIndex = 2
        Me.lbl_main1_tuning02.Text = "View Distance:"
        '
        'num_conf_viewdist
        '
        Me.num_conf_viewdist.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.num_conf_viewdist.Location = New System.Drawing.Point(185, 50)
        Me.num_conf_viewdist.Maximum = New Decimal(New Integer() {1600, 0, 0, 0})
        Me.num_conf_viewdist.Name = "num_conf_viewdist"
        Me.num_conf_viewdist.Size = New System.Drawing.Size(100, 20)
        Me.num_conf_viewdist.TabIndex = 3
        '
        'lbl_main1_tuning020
        '
        Me.lbl_main1_tuning020.AutoSize = True
        Me.lbl_main1_tuning020.Location = New System.Drawing.Point(291, 52)
        Me.lbl_main1_tuning020.Name = "lbl_main1_tuning020"
        Me.lbl_main1_tuning020.Size = New System.Drawing.Size(15, 13)
        Me.lbl_main1_tuning020.TabIndex = 4
        Me.lbl_main1_tuning020.Text = "m"
        '
        'gb_conf_network
        '
        Me.gb_conf_network.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_conf_network.Controls.Add(Me.lbl_main1_tuning03)
        Me.gb_conf_network.Controls.Add(Me.num_conf_minband)
        Me.gb_conf_network.Controls.Add(Me.lbl_main1_tuning030)
        Me.gb_conf_network.Controls.Add(Me.lbl_main1_tuning04)
        Me.gb_conf_network.Controls.Add(Me.num_conf_maxband)
        Me.gb_conf_network.Controls.Add(Me.lbl_main1_tuning040)
        Me.gb_conf_network.Controls.Add(Me.lbl_main1_tuning05)
        Me.gb_conf_network.Controls.Add(Me.num_conf_maxmessagessent)
        Me.gb_conf_network.Controls.Add(Me.lbl_main1_tuning06)
        Me.gb_conf_network.Controls.Add(Me.num_conf_maxsizeguaranteed)
        Me.gb_conf_network.Controls.Add(Me.lbl_main1_tuning060)
        Me.gb_conf_network.Controls.Add(Me.lbl_main1_tuning07)
        Me.gb_conf_network.Controls.Add(Me.num_conf_maxsizenonguaranteed)
        Me.gb_conf_network.Controls.Add(Me.lbl_main1_tuning070)
        Me.gb_conf_network.Controls.Add(Me.lbl_main1_tuning08)
        Me.gb_conf_network.Controls.Add(Me.num_conf_minerrortosend)
        Me.gb_conf_network.Controls.Add(Me.lbl_main1_tuning09)
        Me.gb_conf_network.Controls.Add(Me.num_conf_minerrortosendnear)
        Me.gb_conf_network.Location = New System.Drawing.Point(7, 91)
        Me.gb_conf_network.Name = "gb_conf_network"
        Me.gb_conf_network.Size = New System.Drawing.Size(713, 233)
        Me.gb_conf_network.TabIndex = 1
        Me.gb_conf_network.Text = "Networking Tuning"
        '
        'lbl_main1_tuning03
        '
        Me.lbl_main1_tuning03.AutoSize = True
        Me.lbl_main1_tuning03.Location = New System.Drawing.Point(6, 22)
        Me.lbl_main1_tuning03.Name = "lbl_main1_tuning03"
        Me.lbl_main1_tuning03.Size = New System.Drawing.Size(104, 13)
        Me.lbl_main1_tuning03.TabIndex = 0
        Me.lbl_main1_tuning03.Text = "Minimum Bandwidth:"
        '
        'num_conf_minband
        '
        Me.num_conf_minband.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num_conf_minband.Location = New System.Drawing.Point(185, 20)
        Me.num_conf_minband.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.num_conf_minband.Name = "num_conf_minband"
        Me.num_conf_minband.Size = New System.Drawing.Size(100, 20)
        Me.num_conf_minband.TabIndex = 1
        '
        'lbl_main1_tuning030
        '
        Me.lbl_main1_tuning030.AutoSize = True
        Me.lbl_main1_tuning030.Location = New System.Drawing.Point(291, 22)
        Me.lbl_main1_tuning030.Name = "lbl_main1_tuning030"
        Me.lbl_main1_tuning030.Size = New System.Drawing.Size(33, 13)
        Me.lbl_main1_tuning030.TabIndex = 2
        Me.lbl_main1_tuning030.Text = "B/s"
        '
        'lbl_main1_tuning04
        '
        Me.lbl_main1_tuning04.AutoSize = True
        Me.lbl_main1_tuning04.Location = New System.Drawing.Point(6, 52)
        Me.lbl_main1_tuning04.Name = "lbl_main1_tuning04"
        Me.lbl_main1_tuning04.Size = New System.Drawing.Size(107, 13)
        Me.lbl_main1_tuning04.TabIndex = 3
        Me.lbl_main1_tuning04.Text = "Maximum Bandwidth:"
        '
        'num_conf_maxband
        '
        Me.num_conf_maxband.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num_conf_maxband.Location = New System.Drawing.Point(185, 50)
        Me.num_conf_maxband.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.num_conf_maxband.Name = "num_conf_maxband"
        Me.num_conf_maxband.Size = New System.Drawing.Size(100, 20)
        Me.num_conf_maxband.TabIndex = 4
        '
        'lbl_main1_tuning040
        '
        Me.lbl_main1_tuning040.AutoSize = True
        Me.lbl_main1_tuning040.Location = New System.Drawing.Point(291, 52)
        Me.lbl_main1_tuning040.Name = "lbl_main1_tuning040"
        Me.lbl_main1_tuning040.Size = New System.Drawing.Size(33, 13)
        Me.lbl_main1_tuning040.TabIndex = 5
        Me.lbl_main1_tuning040.Text = "B/s"
        '
        'lbl_main1_tuning05
        '
        Me.lbl_main1_tuning05.AutoSize = True
        Me.lbl_main1_tuning05.Location = New System.Drawing.Point(6, 82)
        Me.lbl_main1_tuning05.Name = "lbl_main1_tuning05"
        Me.lbl_main1_tuning05.Size = New System.Drawing.Size(130, 13)
        Me.lbl_main1_tuning05.TabIndex = 6
        Me.lbl_main1_tuning05.Text = "Maximum Messages Sent:"
        '
        'num_conf_maxmessagessent
        '
        Me.num_conf_maxmessagessent.Location = New System.Drawing.Point(185, 80)
        Me.num_conf_maxmessagessent.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num_conf_maxmessagessent.Name = "num_conf_maxmessagessent"
        Me.num_conf_maxmessagessent.Size = New System.Drawing.Size(100, 20)
        Me.num_conf_maxmessagessent.TabIndex = 7
        '
        'lbl_main1_tuning06
        '
        Me.lbl_main1_tuning06.AutoSize = True
        Me.lbl_main1_tuning06.Location = New System.Drawing.Point(6, 112)
        Me.lbl_main1_tuning06.Name = "lbl_main1_tuning06"
        Me.lbl_main1_tuning06.Size = New System.Drawing.Size(136, 13)
        Me.lbl_main1_tuning06.TabIndex = 8
        Me.lbl_main1_tuning06.Text = "Maximum Size Guaranteed:"
        '
        'num_conf_maxsizeguaranteed
        '
        Me.num_conf_maxsizeguaranteed.Location = New System.Drawing.Point(185, 110)
        Me.num_conf_maxsizeguaranteed.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num_conf_maxsizeguaranteed.Name = "num_conf_maxsizeguaranteed"
        Me.num_conf_maxsizeguaranteed.Size = New System.Drawing.Size(100, 20)
        Me.num_conf_maxsizeguaranteed.TabIndex = 9
        '
        'lbl_main1_tuning060
        '
        Me.lbl_main1_tuning060.AutoSize = True
        Me.lbl_main1_tuning060.Location = New System.Drawing.Point(291, 112)
        Me.lbl_main1_tuning060.Name = "lbl_main1_tuning060"
        Me.lbl_main1_tuning060.Size = New System.Drawing.Size(33, 13)
        Me.lbl_main1_tuning060.TabIndex = 10
        Me.lbl_main1_tuning060.Text = "Bytes"
        '
        'lbl_main1_tuning07
        '
        Me.lbl_main1_tuning07.AutoSize = True
        Me.lbl_main1_tuning07.Location = New System.Drawing.Point(6, 142)
        Me.lbl_main1_tuning07.Name = "lbl_main1_tuning07"
        Me.lbl_main1_tuning07.Size = New System.Drawing.Size(154, 13)
        Me.lbl_main1_tuning07.TabIndex = 11
        Me.lbl_main1_tuning07.Text = "Maximum Size Nonguaranteed:"
        '
        'num_conf_maxsizenonguaranteed
        '
        Me.num_conf_maxsizenonguaranteed.Location = New System.Drawing.Point(185, 140)
        Me.num_conf_maxsizenonguaranteed.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num_conf_maxsizenonguaranteed.Name = "num_conf_maxsizenonguaranteed"
        Me.num_conf_maxsizenonguaranteed.Size = New System.Drawing.Size(100, 20)
        Me.num_conf_maxsizenonguaranteed.TabIndex = 12
        '
        'lbl_main1_tuning070
        '
        Me.lbl_main1_tuning070.AutoSize = True
        Me.lbl_main1_tuning070.Location = New System.Drawing.Point(291, 142)
        Me.lbl_main1_tuning070.Name = "lbl_main1_tuning070"
        Me.lbl_main1_tuning070.Size = New System.Drawing.Size(33, 13)
        Me.lbl_main1_tuning070.TabIndex = 13
        Me.lbl_main1_tuning070.Text = "Bytes"
        '
        'lbl_main1_tuning08
        '
        Me.lbl_main1_tuning08.AutoSize = True
        Me.lbl_main1_tuning08.Location = New System.Drawing.Point(6, 172)
        Me.lbl_main1_tuning08.Name = "lbl_main1_tuning08"
        Me.lbl_main1_tuning08.Size = New System.Drawing.Size(121, 13)
        Me.lbl_main1_tuning08.TabIndex = 14
        Me.lbl_main1_tuning08.Text = "Minimum Errors to Send:"
        '
        'num_conf_minerrortosend
        '
        Me.num_conf_minerrortosend.DecimalPlaces = 3
        Me.num_conf_minerrortosend.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.num_conf_minerrortosend.Location = New System.Drawing.Point(185, 170)
        Me.num_conf_minerrortosend.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_conf_minerrortosend.Name = "num_conf_minerrortosend"
        Me.num_conf_minerrortosend.Size = New System.Drawing.Size(100, 20)
        Me.num_conf_minerrortosend.TabIndex = 15
        '
        'lbl_main1_tuning09
        '
        Me.lbl_main1_tuning09.AutoSize = True
        Me.lbl_main1_tuning09.Location = New System.Drawing.Point(6, 202)
        Me.lbl_main1_tuning09.Name = "lbl_main1_tuning09"
        Me.lbl_main1_tuning09.Size = New System.Drawing.Size(142, 13)
        Me.lbl_main1_tuning09.TabIndex = 16
        Me.lbl_main1_tuning09.Text = "Minimum Error to Send Near:"
        '
        'num_conf_minerrortosendnear
        '
        Me.num_conf_minerrortosendnear.DecimalPlaces = 3
        Me.num_conf_minerrortosendnear.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.num_conf_minerrortosendnear.Location = New System.Drawing.Point(185, 200)
        Me.num_conf_minerrortosendnear.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_conf_minerrortosendnear.Name = "num_conf_minerrortosendnear"
        Me.num_conf_minerrortosendnear.Size = New System.Drawing.Size(100, 20)
        Me.num_conf_minerrortosendnear.TabIndex = 17
        '
        'gb_conf_other
        '
        Me.gb_conf_other.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_conf_other.Controls.Add(Me.lbl_main1_tuning11)
        Me.gb_conf_other.Controls.Add(Me.num_conf_maxcustomsize)
        Me.gb_conf_other.Controls.Add(Me.lbl_main1_tuning110)
        Me.gb_conf_other.Location = New System.Drawing.Point(7, 330)
        Me.gb_conf_other.Name = "gb_conf_other"
        Me.gb_conf_other.Size = New System.Drawing.Size(713, 50)
        Me.gb_conf_other.TabIndex = 2
        Me.gb_conf_other.Text = "Other Tuning Options"
        '
        'lbl_main1_tuning11
        '
        Me.lbl_main1_tuning11.AutoSize = True
        Me.lbl_main1_tuning11.Location = New System.Drawing.Point(6, 22)
        Me.lbl_main1_tuning11.Name = "lbl_main1_tuning11"
        Me.lbl_main1_tuning11.Size = New System.Drawing.Size(134, 13)
        Me.lbl_main1_tuning11.TabIndex = 0
        Me.lbl_main1_tuning11.Text = "Maximum Custom File Size:"
        '
        'num_conf_maxcustomsize
        '
        Me.num_conf_maxcustomsize.Location = New System.Drawing.Point(185, 20)
        Me.num_conf_maxcustomsize.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num_conf_maxcustomsize.Name = "num_conf_maxcustomsize"
        Me.num_conf_maxcustomsize.Size = New System.Drawing.Size(100, 20)
        Me.num_conf_maxcustomsize.TabIndex = 1
        '
        'lbl_main1_tuning110
        '
        Me.lbl_main1_tuning110.AutoSize = True
        Me.lbl_main1_tuning110.Location = New System.Drawing.Point(291, 22)
        Me.lbl_main1_tuning110.Name = "lbl_main1_tuning110"
        Me.lbl_main1_tuning110.Size = New System.Drawing.Size(20, 13)
        Me.lbl_main1_tuning110.TabIndex = 2
        Me.lbl_main1_tuning110.Text = "kB"
        '
        'gb_conf_vehicles
        '
        Me.gb_conf_vehicles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_conf_vehicles.Controls.Add(Me.lbl_main1_tuning12)
        Me.gb_conf_vehicles.Controls.Add(Me.num_conf_maxvehicles)
        Me.gb_conf_vehicles.Location = New System.Drawing.Point(7, 386)
        Me.gb_conf_vehicles.Name = "gb_conf_vehicles"
        Me.gb_conf_vehicles.Size = New System.Drawing.Size(713, 50)
        Me.gb_conf_vehicles.TabIndex = 3
        Me.gb_conf_vehicles.Text = "Vehicles"
        '
        'lbl_main1_tuning12
        '
        Me.lbl_main1_tuning12.AutoSize = True
        Me.lbl_main1_tuning12.Location = New System.Drawing.Point(6, 22)
        Me.lbl_main1_tuning12.Name = "lbl_main1_tuning12"
        Me.lbl_main1_tuning12.Size = New System.Drawing.Size(76, 13)
        Me.lbl_main1_tuning12.TabIndex = 0
        Me.lbl_main1_tuning12.Text = "Max. Vehicles:"
        '
        'num_conf_maxvehicles
        '
        Me.num_conf_maxvehicles.Location = New System.Drawing.Point(185, 20)
        Me.num_conf_maxvehicles.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num_conf_maxvehicles.Name = "num_conf_maxvehicles"
        Me.num_conf_maxvehicles.Size = New System.Drawing.Size(100, 20)
        Me.num_conf_maxvehicles.TabIndex = 1
        '
        'btn_conf3_save
        '
        Me.btn_conf3_save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_conf3_save.Location = New System.Drawing.Point(646, 505)
        Me.btn_conf3_save.Name = "btn_conf3_save"
        Me.btn_conf3_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_conf3_save.TabIndex = 4
        Me.btn_conf3_save.Text = "Save"
        '
        'timer_worker
        '
        Me.timer_worker.Interval = 1000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.main)
        Me.Name = "MainForm"
        Me.Text = "DayZ Server Controlcenter - Information"
        Me.main.Panel1.ResumeLayout(False)
        Me.main.Panel1.PerformLayout()
        Me.main.Panel2.ResumeLayout(False)
        Me.main.ResumeLayout(False)
        CType(Me.tb_main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.main_pnl_info.ResumeLayout(False)
        Me.gb_info_about.ResumeLayout(False)
        Me.gb_info_about.PerformLayout()
        CType(Me.AboutIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_info_server.ResumeLayout(False)
        Me.gb_info_server.PerformLayout()
        Me.gb_info_performance.ResumeLayout(False)
        Me.gb_info_performance.PerformLayout()
        Me.gb_info_credits.ResumeLayout(False)
        Me.gb_info_credits.PerformLayout()
        Me.main_pnl_adm.ResumeLayout(False)
        Me.tab_adm.ResumeLayout(False)
        Me.tab_adm_page1.ResumeLayout(False)
        Me.tab_adm_page2.ResumeLayout(False)
        Me.tab_adm_page2.PerformLayout()
        Me.tab_adm_page3.ResumeLayout(False)
        Me.tab_adm_page3.PerformLayout()
        Me.tab_adm_page4.ResumeLayout(False)
        Me.gb_adm_apache.ResumeLayout(False)
        Me.gb_adm_mysql.ResumeLayout(False)
        Me.gb_adm_login.ResumeLayout(False)
        Me.gb_adm_vehicles.ResumeLayout(False)
        Me.tab_adm_page5.ResumeLayout(False)
        Me.gb_adm_backup.ResumeLayout(False)
        Me.gb_adm_backup.PerformLayout()
        Me.gb_adm_restore.ResumeLayout(False)
        Me.gb_adm_timer.ResumeLayout(False)
        Me.gb_adm_timer.PerformLayout()
        CType(Me.num_adm_interval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.main_pnl_data.ResumeLayout(False)
        Me.main_pnl_conf.ResumeLayout(False)
        Me.tab_conf.ResumeLayout(False)
        Me.tab_conf_page1.ResumeLayout(False)
        Me.tab_conf_page1.PerformLayout()
        CType(Me.num_conf_maxplayers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_conf_message.ResumeLayout(False)
        Me.gb_conf_message.PerformLayout()
        CType(Me.num_conf_messageinterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_conf_von.ResumeLayout(False)
        Me.gb_conf_von.PerformLayout()
        CType(Me.num_conf_vonquality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_conf_mission.ResumeLayout(False)
        Me.gb_conf_mission.PerformLayout()
        Me.tab_conf_page2.ResumeLayout(False)
        Me.tab_conf_page2.PerformLayout()
        Me.gb_conf_battleye.ResumeLayout(False)
        Me.gb_conf_battleye.PerformLayout()
        CType(Me.num_conf_maxping, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_conf_signatures.ResumeLayout(False)
        Me.gb_conf_signatures.PerformLayout()
        CType(Me.num_conf_verifysign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_conf_scripting.ResumeLayout(False)
        Me.gb_conf_scripting.PerformLayout()
        Me.tab_conf_page3.ResumeLayout(False)
        Me.gb_conf_performance.ResumeLayout(False)
        Me.gb_conf_performance.PerformLayout()
        CType(Me.num_conf_terraingrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_conf_viewdist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_conf_network.ResumeLayout(False)
        Me.gb_conf_network.PerformLayout()
        CType(Me.num_conf_minband, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_conf_maxband, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_conf_maxmessagessent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_conf_maxsizeguaranteed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_conf_maxsizenonguaranteed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_conf_minerrortosend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_conf_minerrortosendnear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_conf_other.ResumeLayout(False)
        Me.gb_conf_other.PerformLayout()
        CType(Me.num_conf_maxcustomsize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_conf_vehicles.ResumeLayout(False)
        Me.gb_conf_vehicles.PerformLayout()
        CType(Me.num_conf_maxvehicles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents main As System.Windows.Forms.SplitContainer
    Friend WithEvents main_pnl_data As System.Windows.Forms.Panel
    Friend WithEvents main_pnl_conf As System.Windows.Forms.Panel
    Friend WithEvents tab_conf As System.Windows.Forms.TabControl
    Friend WithEvents tab_conf_page1 As System.Windows.Forms.TabPage
    Friend WithEvents tab_conf_page2 As System.Windows.Forms.TabPage
    Friend WithEvents tab_conf_page3 As System.Windows.Forms.TabPage
    Friend WithEvents main_pnl_adm As System.Windows.Forms.Panel
    Friend WithEvents tab_adm As System.Windows.Forms.TabControl
    Friend WithEvents tab_adm_page5 As System.Windows.Forms.TabPage
    Friend WithEvents gb_adm_backup As System.Windows.Forms.GroupBox
    Friend WithEvents btn_adm_backup_database As System.Windows.Forms.Button
    Friend WithEvents gb_adm_restore As System.Windows.Forms.GroupBox
    Friend WithEvents btn_adm_restore_config As System.Windows.Forms.Button
    Friend WithEvents btn_adm_restore_database As System.Windows.Forms.Button
    Friend WithEvents btn_adm_backup_config As System.Windows.Forms.Button
    Friend WithEvents txt_conf_hostname As System.Windows.Forms.TextBox
    Friend WithEvents lbl_main1_basic01 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_basic02 As System.Windows.Forms.Label
    Friend WithEvents gb_conf_message As System.Windows.Forms.GroupBox
    Friend WithEvents num_conf_maxplayers As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_main1_basic04 As System.Windows.Forms.Label
    Friend WithEvents txt_conf_portserver As System.Windows.Forms.TextBox
    Friend WithEvents cbx_conf_reportingip As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_main1_basic03 As System.Windows.Forms.Label
    Friend WithEvents num_conf_messageinterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_main1_basic06 As System.Windows.Forms.Label
    Friend WithEvents txt_conf_message As System.Windows.Forms.RichTextBox
    Friend WithEvents txt_conf_build As System.Windows.Forms.TextBox
    Friend WithEvents lbl_main1_basic05 As System.Windows.Forms.Label
    Friend WithEvents gb_conf_von As System.Windows.Forms.GroupBox
    Friend WithEvents chk_conf_von As System.Windows.Forms.CheckBox
    Friend WithEvents chk_conf_persistent As System.Windows.Forms.CheckBox
    Friend WithEvents num_conf_vonquality As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_main1_basic07 As System.Windows.Forms.Label
    Friend WithEvents txt_conf_passserver As System.Windows.Forms.TextBox
    Friend WithEvents lbl_main1_security01 As System.Windows.Forms.Label
    Friend WithEvents txt_conf_passadmin As System.Windows.Forms.TextBox
    Friend WithEvents lbl_main1_security02 As System.Windows.Forms.Label
    Friend WithEvents gb_conf_battleye As System.Windows.Forms.GroupBox
    Friend WithEvents chk_conf_battleye As System.Windows.Forms.CheckBox
    Friend WithEvents txt_conf_passrcon As System.Windows.Forms.TextBox
    Friend WithEvents lbl_main1_security03 As System.Windows.Forms.Label
    Friend WithEvents num_conf_maxping As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_main1_security04 As System.Windows.Forms.Label
    Friend WithEvents gb_conf_performance As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_main1_tuning01 As System.Windows.Forms.Label
    Friend WithEvents gb_conf_network As System.Windows.Forms.GroupBox
    Friend WithEvents num_conf_viewdist As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_main1_tuning02 As System.Windows.Forms.Label
    Friend WithEvents num_conf_terraingrid As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_main1_tuning06 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_tuning05 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_tuning07 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_tuning08 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_tuning04 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_tuning03 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_tuning09 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_tuning040 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_tuning030 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_tuning070 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_tuning060 As System.Windows.Forms.Label
    Friend WithEvents gb_conf_other As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_main1_tuning11 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_tuning110 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_tuning020 As System.Windows.Forms.Label
    Friend WithEvents num_conf_minerrortosendnear As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_conf_minerrortosend As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_conf_maxcustomsize As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_conf_maxband As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_conf_minband As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_conf_maxmessagessent As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_conf_maxsizeguaranteed As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_conf_maxsizenonguaranteed As System.Windows.Forms.NumericUpDown
    Friend WithEvents tab_adm_page1 As System.Windows.Forms.TabPage
    Friend WithEvents cbx_conf_difficulty As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_main1_basic08 As System.Windows.Forms.Label
    Friend WithEvents tab_adm_page4 As System.Windows.Forms.TabPage
    Friend WithEvents gb_adm_apache As System.Windows.Forms.GroupBox
    Friend WithEvents btn_adm_apache_stop As System.Windows.Forms.Button
    Friend WithEvents btn_adm_apache_start As System.Windows.Forms.Button
    Friend WithEvents gb_adm_mysql As System.Windows.Forms.GroupBox
    Friend WithEvents btn_adm_mysql_stop As System.Windows.Forms.Button
    Friend WithEvents btn_adm_mysql_start As System.Windows.Forms.Button
    Friend WithEvents timer_worker As System.Windows.Forms.Timer
    Friend WithEvents cbx_conf_template As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_main1_basic09 As System.Windows.Forms.Label
    Friend WithEvents txt_adm_path As System.Windows.Forms.TextBox
    Friend WithEvents lbl_main3_backup01 As System.Windows.Forms.Label
    Friend WithEvents btn_adm_backup_path As System.Windows.Forms.Button
    Friend WithEvents gb_adm_login As System.Windows.Forms.GroupBox
    Friend WithEvents tab_adm_page3 As System.Windows.Forms.TabPage
    Friend WithEvents txt_adm_log As System.Windows.Forms.RichTextBox
    Friend WithEvents txt_adm_rpt As System.Windows.Forms.RichTextBox
    Friend WithEvents timer_monitor As System.Windows.Forms.Timer
    Friend WithEvents btn_adm_monitor As System.Windows.Forms.LinkLabel
    Friend WithEvents browser_dayz As WebKit.WebKitBrowser
    Friend WithEvents browser_chive As WebKit.WebKitBrowser
    Friend WithEvents btn_adm_reload As System.Windows.Forms.LinkLabel
    Friend WithEvents gb_adm_timer As System.Windows.Forms.GroupBox
    Friend WithEvents num_adm_interval As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_main3_backup02 As System.Windows.Forms.Label
    Friend WithEvents timer_backup As System.Windows.Forms.Timer
    Friend WithEvents btn_adm_timer As System.Windows.Forms.Button
    Friend WithEvents chk_conf_day As System.Windows.Forms.CheckBox
    Friend WithEvents gb_conf_signatures As System.Windows.Forms.GroupBox
    Friend WithEvents num_conf_verifysign As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_main1_security05 As System.Windows.Forms.Label
    Friend WithEvents gb_conf_scripting As System.Windows.Forms.GroupBox
    Friend WithEvents txt_conf_onunsigneddata As System.Windows.Forms.TextBox
    Friend WithEvents txt_conf_ondifferentdata As System.Windows.Forms.TextBox
    Friend WithEvents txt_conf_onhackeddata As System.Windows.Forms.TextBox
    Friend WithEvents txt_conf_onuserdisconnected As System.Windows.Forms.TextBox
    Friend WithEvents txt_conf_onuserconnected As System.Windows.Forms.TextBox
    Friend WithEvents txt_conf_doubleid As System.Windows.Forms.TextBox
    Friend WithEvents lbl_main1_security11 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_security10 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_security09 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_security08 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_security07 As System.Windows.Forms.Label
    Friend WithEvents lbl_main1_security06 As System.Windows.Forms.Label
    Friend WithEvents txt_conf_regularcheck As System.Windows.Forms.TextBox
    Friend WithEvents lbl_main1_security12 As System.Windows.Forms.Label
    Friend WithEvents gb_conf_mission As System.Windows.Forms.GroupBox
    Friend WithEvents chk_conf_kickduplicate As System.Windows.Forms.CheckBox
    Friend WithEvents pbr_adm_mysql As System.Windows.Forms.ProgressBar
    Friend WithEvents pbr_adm_apache As System.Windows.Forms.ProgressBar
    Friend WithEvents pbr_adm_timer As System.Windows.Forms.ProgressBar
    Friend WithEvents tab_adm_page2 As System.Windows.Forms.TabPage
    Friend WithEvents pnl_server As System.Windows.Forms.Panel
    Friend WithEvents btn_adm_catch As System.Windows.Forms.LinkLabel
    Friend WithEvents chk_conf_rmod As System.Windows.Forms.CheckBox
    Friend WithEvents btn_adm_clear_rpt As System.Windows.Forms.LinkLabel
    Friend WithEvents btn_adm_clear_log As System.Windows.Forms.LinkLabel
    Friend WithEvents tb_main As System.Windows.Forms.TrackBar
    Friend WithEvents main_pnl_info As System.Windows.Forms.Panel
    Friend WithEvents gb_info_credits As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_credits As System.Windows.Forms.Label
    Friend WithEvents gb_info_about As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_main4_02 As System.Windows.Forms.Label
    Friend WithEvents lbl_main4_01 As System.Windows.Forms.Label
    Friend WithEvents lbl_version_online As System.Windows.Forms.Label
    Friend WithEvents AboutIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_name As System.Windows.Forms.Label
    Friend WithEvents lbl_version_local As System.Windows.Forms.Label
    Friend WithEvents btn_info_readme As System.Windows.Forms.Button
    Friend WithEvents btn_info_exit As System.Windows.Forms.Button
    Friend WithEvents btn_conf3_save As System.Windows.Forms.Button
    Friend WithEvents btn_conf1_save As System.Windows.Forms.Button
    Friend WithEvents btn_conf2_save As System.Windows.Forms.Button
    Friend WithEvents gb_info_server As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_main4_03 As System.Windows.Forms.Label
    Friend WithEvents txt_info_beta_installed As System.Windows.Forms.TextBox
    Friend WithEvents gb_info_performance As System.Windows.Forms.GroupBox
    Friend WithEvents txt_info_mem As System.Windows.Forms.Label
    Friend WithEvents txt_info_disk As System.Windows.Forms.Label
    Friend WithEvents txt_info_cpu_server As System.Windows.Forms.Label
    Friend WithEvents pbr_info_disk As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_main4_07 As System.Windows.Forms.Label
    Friend WithEvents pbr_info_mem As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_main4_06 As System.Windows.Forms.Label
    Friend WithEvents lbl_main4_04 As System.Windows.Forms.Label
    Friend WithEvents pbr_info_cpu_server As System.Windows.Forms.ProgressBar
    Friend WithEvents txt_info_cpu_overall As System.Windows.Forms.Label
    Friend WithEvents pbr_info_cpu_overall As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_main4_05 As System.Windows.Forms.Label
    Friend WithEvents btn_info_view As System.Windows.Forms.Button
    Friend WithEvents ttip_main As System.Windows.Forms.ToolTip
    Friend WithEvents txt_info_beta_needed As System.Windows.Forms.TextBox
    Friend WithEvents lbl_main4_08 As System.Windows.Forms.Label
    Friend WithEvents lbl_main3_server01 As System.Windows.Forms.Label
    Friend WithEvents btn_adm_pass_mysql As System.Windows.Forms.Button
    Friend WithEvents gb_conf_vehicles As System.Windows.Forms.GroupBox
    Friend WithEvents num_conf_maxvehicles As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_main1_tuning12 As System.Windows.Forms.Label
    Friend WithEvents gb_adm_vehicles As System.Windows.Forms.GroupBox
    Friend WithEvents btn_adm_generate As System.Windows.Forms.Button
    Friend WithEvents btn_info_log As System.Windows.Forms.Button

    Private main_pnl() As Panel

End Class
