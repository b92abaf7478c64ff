' Stand-in for the Windows Script Host's "WScript.Shell" COM object, which does not exist here.
' CreateObject("WScript.Shell") makes this class of the program through its ProgId. It keeps only
' the two members the program calls, on Mono's emulated Microsoft.Win32.Registry.
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")> _
Public Class WScriptShell

    ''' <summary>
    ''' Splits a WScript path such as 'HKCU\Key\Value' into the full key name and the value name;
    ''' a trailing backslash names the key's default value.
    ''' </summary>
    Private Shared Function SplitPath(ByVal path As String, ByRef name As String) As String
        Dim key As String = path.Substring(0, path.LastIndexOf("\"c))
        name = path.Substring(path.LastIndexOf("\"c) + 1)
        Select Case key.Split("\"c)(0).ToUpper
            Case "HKCU" : key = "HKEY_CURRENT_USER" & key.Substring(4)
            Case "HKLM" : key = "HKEY_LOCAL_MACHINE" & key.Substring(4)
        End Select
        Return key
    End Function

    Public Function RegRead(ByVal path As String) As Object
        Dim name As String = Nothing
        Dim value As Object = Registry.GetValue(SplitPath(path, name), name, Nothing)
        If value Is Nothing Then Throw New ArgumentException("Unable to open registry key '" & path & "' for reading.")
        Return value
    End Function

    Public Sub RegWrite(ByVal path As String, ByVal value As Object, ByVal type As String)
        Dim name As String = Nothing
        Select Case type
            Case "REG_DWORD" : Registry.SetValue(SplitPath(path, name), name, CInt(value), RegistryValueKind.DWord)
            Case "REG_EXPAND_SZ" : Registry.SetValue(SplitPath(path, name), name, CStr(value), RegistryValueKind.ExpandString)
            Case Else : Registry.SetValue(SplitPath(path, name), name, CStr(value), RegistryValueKind.String)
        End Select
    End Sub

End Class
