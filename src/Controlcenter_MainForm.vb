Imports DayZ_Server_Controlcenter.Functions
Imports DayZ_Server_Controlcenter.Paths
Imports DayZ_Server_Controlcenter.Variables
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.IO

Partial Public Class Controlcenter_MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents, so any Handles clause on this field follows whatever control is
    ''' assigned to it, and assigning a new control moves the handlers off the old one. Its Value is
    ''' a Decimal clamped to Minimum..Maximum, and setting a value outside that range throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents Config_MaxSizeNonguaranteed As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Despite the name this is a Label: it raises Click, but it does not implement IButtonControl,
    ''' so it cannot serve as the form's AcceptButton or CancelButton.
    ''' </summary>
    Friend WithEvents Button_Menu_Info As System.Windows.Forms.Label
    Friend WithEvents Tabs_Administration_Page_Server As System.Windows.Forms.TabPage
    Friend WithEvents Config_KickDuplicate As System.Windows.Forms.CheckBox
    Friend WithEvents Label_VehicleNote As System.Windows.Forms.Label
    Friend WithEvents Button_GenerateVehicles As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedIndex is -1 while no item is chosen, so code reading this box must allow for an
    ''' empty selection.
    ''' </summary>
    Friend WithEvents Config_Difficulty As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Difficulty As System.Windows.Forms.Label
    Friend WithEvents Button_Menu_Local As System.Windows.Forms.Label
    Friend WithEvents Tabs_Administration_Page_Local As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox_Administration_Apache As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Apache_Stop As System.Windows.Forms.Button
    Friend WithEvents Button_Apache_Start As System.Windows.Forms.Button
    Friend WithEvents GroupBox_Administration_MySQL As System.Windows.Forms.GroupBox
    Friend WithEvents Button_MySQL_Stop As System.Windows.Forms.Button
    Friend WithEvents Button_MySQL_Start As System.Windows.Forms.Button
    ''' <summary>
    ''' Its Tick runs on the UI thread, so handlers may touch controls directly but must not block.
    ''' </summary>
    Friend WithEvents ServiceStateTimer As System.Windows.Forms.Timer
    Friend WithEvents Config_Template As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Template As System.Windows.Forms.Label
    Friend WithEvents Config_CPUCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_CpuCount As System.Windows.Forms.Label
    Friend WithEvents Config_MaxMem As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_MaxMemory As System.Windows.Forms.Label
    Friend WithEvents Config_MaxPacketSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_MaxPacketsSize As System.Windows.Forms.Label
    Friend WithEvents Config_Path_Backup As System.Windows.Forms.TextBox
    Friend WithEvents Label_Backupfolder As System.Windows.Forms.Label
    Friend WithEvents Button_Path_Backup As System.Windows.Forms.Button
    Friend WithEvents Dialog_Path_Backup As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox_Administration_Login As System.Windows.Forms.GroupBox
    Friend WithEvents Label_MySQLPassword As System.Windows.Forms.Label
    Friend WithEvents Label_MySQLUsername As System.Windows.Forms.Label
    Friend WithEvents Config_MySQL_Password As System.Windows.Forms.TextBox
    Friend WithEvents Config_MySQL_Username As System.Windows.Forms.TextBox
    Friend WithEvents Button_Menu_Logs As System.Windows.Forms.Label
    Friend WithEvents Tabs_Administration_Page_Logs As System.Windows.Forms.TabPage
    Friend WithEvents LogText_ServerLog As System.Windows.Forms.RichTextBox
    Friend WithEvents LogText_RptLog As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' This is a Windows Forms timer like ServiceStateTimer. Its Tick is queued on the UI thread,
    ''' so a slow handler delays painting and input for the whole form.
    ''' </summary>
    Friend WithEvents MonitoringTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' A LinkLabel raises LinkClicked when its link text is clicked, in addition to Click.
    ''' </summary>
    Friend WithEvents Button_StartMonitoring As System.Windows.Forms.LinkLabel
    Friend WithEvents Label_LoginNote As System.Windows.Forms.Label
    Friend WithEvents Config_DayTimeMode As System.Windows.Forms.CheckBox
    Friend WithEvents Browser_AdminTool As WebKit.WebKitBrowser
    Friend WithEvents Browser_Chive As WebKit.WebKitBrowser
    Friend WithEvents Button_ReloadServerLog As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox_Administration_Timer As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Value is a Decimal, while Timer.Interval is an Integer count of milliseconds that must be
    ''' positive, so a value taken from here needs converting before it drives a timer.
    ''' </summary>
    Friend WithEvents BackupTimerInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_TimerInterval As System.Windows.Forms.Label
    ''' <summary>
    ''' Calling Stop prevents further Ticks but does not interrupt a Tick handler that is already
    ''' running.
    ''' </summary>
    Friend WithEvents BackupTimer As System.Windows.Forms.Timer
    Friend WithEvents Button_BackupTimer As System.Windows.Forms.Button

    Private Sub Controlcenter_MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When the XAMPP folder is absent, the stored version is never checked, so a fresh install
        ' always goes through setup first.
        If Directory.Exists(Path_XAMPP) Then
            If Version_Registry = My.Application.Info.Version.ToString() Then
                ' Reached only when the XAMPP folder exists and the stored version matches the
                ' running build exactly.
                Controlcenter_Start()
            Else
                ' Reached whenever the folder exists but the two version strings differ in any
                ' way.
                Controlcenter_Update()
            End If
        Else
            Controlcenter_Setup()
        End If
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' ON FORM CLOSE ' Aufräumen und alles abstellen
    ''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Controlcenter_MainForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Stop the timer before saving so no further Tick is raised while the form is closing.
        If ServiceStateTimer.Enabled Then ServiceStateTimer.Stop()
        ' This runs on every close, whichever of setup, update or start ran at load, so settings
        ' are saved in every case.
        ConfigWrite()
    End Sub

End Class
