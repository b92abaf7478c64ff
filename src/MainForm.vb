' Chooses the control center's startup path when the main window loads. If the XAMPP directory is
' missing, setup runs. Otherwise, the registry's version is compared with the running assembly's
' version to choose between a normal start and an update. On closing, the form releases its child
' application, logs which timers were active and stops them. The Information buttons open the
' readme or log in Notepad, show the info window or close the form.
Imports DayZ_Server_Controlcenter.Paths
Imports DayZ_Server_Controlcenter.MySQL
Imports DayZ_Server_Controlcenter.Tools
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Threading
Imports DayZ_Server_Controlcenter.Misc

Imports System.Net.NetworkInformation

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private WithEvents counter_cpu_server As New PerformanceCounter
    Private WithEvents counter_mem As New PerformanceCounter
    Private WithEvents counter_disk As New PerformanceCounter
    Private WithEvents counter_cpu_overall As New PerformanceCounter

    Private NewLogLines As String = ""

    Private _lastFileSize As Long = 0L
    Private _newLength As Long = 0L

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The array is built after InitializeComponent because the three panels exist only once
        ' the designer code has created them; built earlier, it would hold Nothing.
        Me.main_pnl = New Panel() {Me.main_pnl_conf, Me.main_pnl_data, Me.main_pnl_adm}

    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Directory.Exists(Path_XAMPP) Then     'XAMPP Installation
            If Info.Version_Registry = My.Application.Info.Version.ToString Then    'Versionen gleich?
                Controlcenter_Start()
            Else                                                            '...ansonsten Update machen
                Controlcenter_Update()
            End If

        Else
            Controlcenter_Setup()
        End If
    End Sub

    Private Sub MainForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Shown fires after the form first becomes visible, so both pages begin loading once the
        ' window is on screen.
        browser_dayz.Navigate(My.Settings.Config_Adress_Admin)
        browser_chive.Navigate(My.Settings.Config_Adress_Chive)
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ReleaseApplicationAsChild()
        ' The log entry is written before any timer stops, so it records what was running at the
        ' moment of closing.
        My.Application.Log.WriteEntry(My.Computer.Clock.LocalTime & _
                                      " Stopping timers. Currently active: " & _
                                      "'Worker = " & timer_worker.Enabled & "', " & _
                                      "'Monitor = " & timer_monitor.Enabled & "', " & _
                                      "'Backup = " & timer_backup.Enabled & "'", _
                                      TraceEventType.Information)
        If timer_worker.Enabled Then timer_worker.Stop()
        If timer_backup.Enabled Then timer_backup.Stop()
        If timer_monitor.Enabled Then timer_monitor.Stop()

    End Sub

#Region "Information"
    Private Sub btn_info_readme_Click(sender As System.Object, e As System.EventArgs) Handles btn_info_readme.Click
        Process.Start("notepad", Paths.Path_Readme)
    End Sub

    Private Sub btn_info_log_Click(sender As System.Object, e As System.EventArgs) Handles btn_info_log.Click
        ' The log writer buffers its entries, so they are flushed before the file is opened.
        My.Application.Log.DefaultFileLogWriter.Flush()
        Process.Start("notepad", My.Application.Log.DefaultFileLogWriter.FullLogFileName)
    End Sub

    Private Sub btn_info_view_Click(sender As System.Object, e As System.EventArgs) Handles btn_info_view.Click
        InfoForm.Show()
    End Sub

    Private Sub btn_info_exit_Click(sender As System.Object, e As System.EventArgs) Handles btn_info_exit.Click
        ' Closing raises FormClosing, so the timers stop through the handler above.
        Me.Close()
    End Sub
#End Region

End Class
