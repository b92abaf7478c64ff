Imports DayZ_Server_Controlcenter

''' <summary>
''' The stand-in world of the tests: one tree laid out by stubs/make-tree.sh for the whole run,
''' whose server files each test class lays out anew, and the helpers to drive forms under Mono.
''' Every test class is in the collection "Program", so they run one after another and share it.
''' </summary>
<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of World)
End Class

Public Class World
    Implements IDisposable

    Public Shared ReadOnly Repo As String = FindRepo(Path.GetDirectoryName(GetType(World).Assembly.Location))
    ''' <summary>
    ''' Where the set-up wizard stores the installed version, which the windows' Load compares.
    ''' </summary>
    Public Const Key_Version As String = "HKEY_CURRENT_USER\Software\DayZ Server Controlcenter\Version"
    Public Shared ReadOnly Tree As String = Path.Combine(Path.GetTempPath, "dayz-tests-" & Process.GetCurrentProcess.Id)

    Private Shared Function FindRepo(ByVal dir As String) As String
        Do Until Directory.Exists(Path.Combine(dir, "stubs"))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
        Loop
        Return dir
    End Function

    Sub New()
        Run("bash", """" & Repo & "/stubs/make-tree.sh"" """ & Tree & """")
        Environment.SetEnvironmentVariable("PATH", Repo & "/stubs/notepad:" & Environment.GetEnvironmentVariable("PATH"))
        Configure()
    End Sub

    ''' <summary>
    ''' Points the program's settings at the tree.
    ''' </summary>
    Public Shared Sub Configure()
        Program.Settings.Path_Controlcenter = Tree & "/Controlcenter"
        Program.Settings.Path_Backup = Tree & "/Backup"
        Paths.Path_ArmA = Tree & "/ArmA"
    End Sub

    ''' <summary>
    ''' Stops what the program started from the tree (the servers, the game server), then removes
    ''' the tree.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Run("pkill", "-f """ & Tree & """")
        WaitFor(Function() Run("pgrep", "-f """ & Tree & """") <> 0)
        Run("rm", "-rf """ & Tree & """")
    End Sub

    ''' <summary>
    ''' Lays the server's files (config, addons, the admin tool's config.php) out as the sample
    ''' tree has them.
    ''' </summary>
    Public Shared Sub ResetServerFiles()
        Dim server As String = Tree & "/ArmA/@DayZ_Blizzard"
        Run("cp", "-a """ & Repo & "/stubs/tree/ArmA/@DayZ_Blizzard/config"" """ & Repo & "/stubs/tree/ArmA/@DayZ_Blizzard/addons"" """ & server & "/""")
        Run("rm", "-f """ & server & "/addons/dayz_server.pbo.tmp""")
        File.WriteAllText(server & "/xampp/htdocs/dayz/config.php", File.ReadAllText(Repo & "/stubs/tree/ArmA/@DayZ_Blizzard/xampp/htdocs/dayz/config.php").Replace("{ARMA}", Tree & "/ArmA"))
    End Sub

    ''' <summary>
    ''' The lines of each file, to compare with after a save.
    ''' </summary>
    Public Shared Function Snapshot(ByVal files As IEnumerable(Of String)) As Dictionary(Of String, String())
        Return files.ToDictionary(Function(f) f, Function(f) File.ReadAllLines(f))
    End Function

    ''' <summary>
    ''' The lines that differ from the snapshot, each as "file name: new line"; no file gains or
    ''' loses lines.
    ''' </summary>
    Public Shared Function Changed(ByVal before As Dictionary(Of String, String())) As String()
        Dim result As New List(Of String)
        For Each f As String In before.Keys
            Dim now As String() = File.ReadAllLines(f)
            Assert.Equal(before(f).Length, now.Length)
            For i As Integer = 0 To now.Length - 1
                If now(i) <> before(f)(i) Then result.Add(Path.GetFileName(f) & ": " & now(i))
            Next
        Next
        Return result.ToArray
    End Function

    Public Shared Function Run(ByVal file As String, ByVal arguments As String) As Integer
        Using p As Process = Process.Start(New ProcessStartInfo(file, arguments) With {.UseShellExecute = False})
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

    ''' <summary>
    ''' Pumps the UI's messages until the condition holds; False after the time is out.
    ''' </summary>
    Public Shared Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Whether a process of that name runs. Unlike Tools.GetProcessState it does not read the
    ''' name of a process that may exit meanwhile, which throws under Mono.
    ''' </summary>
    Public Shared Function Running(ByVal name As String) As Boolean
        Return Process.GetProcessesByName(name).Length > 0
    End Function

    ''' <summary>
    ''' Calls a private member (an event handler) of a form, as the event would.
    ''' </summary>
    Public Shared Function Raise(ByVal target As Object, ByVal name As String, ParamArray args As Object()) As Object
        Dim m As MethodInfo = target.GetType.GetMethod(name, BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public)
        If args.Length = 0 AndAlso m.GetParameters.Length = 2 Then args = {target, EventArgs.Empty}
        Return m.Invoke(target, args)
    End Function

    ''' <summary>
    ''' Raises a control's Leave event, as leaving the field does.
    ''' </summary>
    Public Shared Sub Leave(ByVal control As Control)
        GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub
End Class

''' <summary>
''' Records every message box that opens while it lives ("caption: text") and answers it.
''' Message boxes under Mono are forms in Application.OpenForms.
''' </summary>
Public Class MessageBoxes
    Implements IDisposable

    Public ReadOnly Shown As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private ReadOnly Answered As New List(Of Form)
    Private Running As Boolean = True

    Sub New()
        Dim watcher As New Threading.Thread(AddressOf Watch) With {.IsBackground = True}
        watcher.Start()
    End Sub

    Private Sub Watch()
        Do While Running
            Try
                For Each box As Form In Application.OpenForms.Cast(Of Form).ToArray
                    If box.GetType.Name = "MessageBoxForm" AndAlso Not Answered.Contains(box) AndAlso box.IsHandleCreated Then
                        Answered.Add(box)
                        Dim text As Object = box.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(box)
                        SyncLock Shown
                            Shown.Add(box.Text & ": " & text)
                        End SyncLock
                        box.BeginInvoke(Sub() box.DialogResult = Answer)
                    End If
                Next
            Catch ex As InvalidOperationException
                ' The list of open forms changed while it was read.
            End Try
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>
    ''' Waits for the count of message boxes to reach n and returns what they said.
    ''' </summary>
    Public Function WaitFor(ByVal n As Integer, Optional ByVal seconds As Integer = 20) As String
        World.WaitFor(Function() Shown.Count >= n, seconds)
        SyncLock Shown
            Return String.Join(" | ", Shown)
        End SyncLock
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Running = False
    End Sub
End Class
