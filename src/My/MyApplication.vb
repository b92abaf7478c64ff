Imports System.IO

Namespace My
    Partial Class MyApplication

        ''' <summary>
        ''' My.Application is one object a thread, and so would be its log. A worker's log could
        ''' not open the file that the first one holds under Mono, so all threads write through
        ''' one log, as they share its file on Windows.
        ''' </summary>
        Private Shared ReadOnly SharedLog As New Logging.Log

        Shared Sub New()
            ' The log's file is closed when the program ends, so that its last entries are written.
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() SharedLog.DefaultFileLogWriter.Close()
        End Sub

        Public Shadows ReadOnly Property Log As Logging.Log
            Get
                Return SharedLog
            End Get
        End Property

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

#Region "Logger"

            ' Separator marks the start of each session in the shared log.
            My.Application.Log.WriteEntry("----------------------------------------------------------------------------------------------------------------------------", System.Diagnostics.TraceEventType.Information)
            My.Application.Log.WriteEntry("STARTUP: Controlcenter started (" & My.Computer.Clock.LocalTime & ")", System.Diagnostics.TraceEventType.Information)
            My.Application.Log.WriteEntry("STARTUP: 'Version = " & My.Application.Info.Version.ToString & "', 'System = " & My.Computer.Info.OSFullName & "', 'User = " & My.User.Name & "'", System.Diagnostics.TraceEventType.Information)

#End Region

            'Configs einlesen
            SetupRead()
            ' Rereads stored settings, discarding any unsaved in-memory values.
            My.Settings.Reload()

            'Arma3-Verzeichnis als Standartverzeichnis festlegen, darf nicht: \\X
            Directory.SetCurrentDirectory(Paths.Path_ArmA)

            'Mitgeliefertes MySQL und den Apache Webserver starten
            If Directory.Exists(Paths.Path_XAMPP) Then
                ' Errors here are swallowed so a failed server start never stops the app from
                ' opening.
                Try
                    ' Starts a worker only when the process is not found and that worker is idle.
                    If Not Tools.GetProcessState("mysqld") Xor Tools.MySQL_Start.IsBusy Then Tools.MySQL_Start.RunWorkerAsync()
                    If Not Tools.GetProcessState("httpd") Xor Tools.Apache_Start.IsBusy Then Tools.Apache_Start.RunWorkerAsync()
                Catch ex As Exception

                End Try
            End If

        End Sub

        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown
            ' SaveMySettingsOnExit is False, so settings persist only through this explicit Save.
            My.Settings.Save()
            My.Application.Log.WriteEntry("SHUTDOWN: Controlcenter closed (" & My.Computer.Clock.LocalTime & ")", System.Diagnostics.TraceEventType.Information)
        End Sub

        'Handles unknown errors and throws an error window with the errocode number
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            My.Application.Log.WriteEntry("An unhandled Exception occured", System.Diagnostics.TraceEventType.Critical)
            My.Application.Log.WriteException(e.Exception)
            MessageBox.Show("An exception occured:" & vbNewLine & vbNewLine & e.Exception.ToString, "Errorcode: 1x0000", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Keeps the application running after the error instead of terminating.
            e.ExitApplication = False
        End Sub

    End Class
End Namespace
