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
