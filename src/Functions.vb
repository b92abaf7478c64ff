Module Functions

#Region "Registry"
    Public Function RegRead(ByVal path As String) As String 'Reads a key from the registry
        ' Any failure, such as a missing value, returns Nothing.
        On Error GoTo NextStep
        Dim objShell = CreateObject("WScript.Shell")
        Return (objShell.RegRead(path))
NextStep:
        Return Nothing
    End Function
    Public Function RegWrite(ByVal path As String, ByVal value As String, Optional ByVal type As String = "REG_SZ") As Boolean 'Writes a key in the registry
        ' Any failure returns False instead of raising an error.
        On Error GoTo NextStep
        Dim objShell = CreateObject("WScript.Shell")
        objShell.RegWrite(path, value, type)
        Return True
NextStep:
        Return False
    End Function
#End Region

#Region "Web"
    Public Function WebRead(ByVal page As String) As Object
        Try
            Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(page) 'Arranges the request 
            request.Method = "GET" 'Uses the GET method
            Using response As System.Net.WebResponse = request.GetResponse 'Gets the response
                Using reader As New System.IO.StreamReader(response.GetResponseStream) 'Gets the stream for our response
                    Return reader.ReadToEnd 'Reads the content
                End Using
            End Using
        Catch ex As Exception
            ' Any failure, including an unreachable host, yields this text instead of an
            ' exception.
            Return "Not available"
        End Try
    End Function
#End Region

#Region "Process"
    Public Function GetProcessState(ByVal name As String) As Boolean
        For Each singleProcess As Process In Process.GetProcesses 'Cycle through all currently running processes
            ' This is a prefix match, so "abc" also matches a running "abcd". ProcessName carries
            ' no ".exe" extension.
            If singleProcess.ProcessName.StartsWith(name) Then Return True 'If the specified process is running return true.
        Next
        Return False 'Otherwise, return false.
    End Function
#End Region

#Region "Configuration"
    Public Sub ConfigRead()
        ' Without the file, every setting keeps its current value.
        If IO.File.Exists(Paths.Path_Controlcenter & "\Settings.xml") Then 'Checks whether the configuration file exists
            Using objReader = New Xml.XmlTextReader(Paths.Path_Controlcenter & "\Settings.xml")
                ' No external resources such as DTDs are resolved while parsing.
                objReader.XmlResolver = Nothing
                While objReader.Read = True 'Reads the whole XML file
                    Select Case objReader.NodeType
                        Case Xml.XmlNodeType.Element 'Only reads elements
                            ' ReadInnerXml moves the reader past the element's end tag, so the checks
                            ' below it see the next node. An element is read only if it follows
                            ' whitespace or comes in the order ConfigWrite writes.
                            If objReader.Name = "Path_ArmA" Then Paths.Path_ArmA = objReader.ReadInnerXml
                            If objReader.Name = "Path_Backup" Then Paths.Path_Backup = objReader.ReadInnerXml
                            If objReader.Name = "Directory_Server" Then Directory_Server = objReader.ReadInnerXml
                            If objReader.Name = "Password_Root" Then Password_Root = objReader.ReadInnerXml
                            If objReader.Name = "Password_DayZ" Then Password_DayZ = objReader.ReadInnerXml
                            If objReader.Name = "Database_Name" Then Database_Name = objReader.ReadInnerXml
                            If objReader.Name = "Database_Port" Then Database_Port = objReader.ReadInnerXml
                            If objReader.Name = "Database_Instance" Then Database_Instance = objReader.ReadInnerXml
                            If objReader.Name = "Config_MaxVehicles" Then Configuration.MaxVehicles = objReader.ReadInnerXml
                    End Select
                End While
            End Using
        End If
    End Sub
    Public Sub ConfigWrite()
        Dim settings As New Xml.XmlWriterSettings 'A class that allows to specify features for the XmlWriter object
        ' The whitespace between elements lets ConfigRead pick up every element in any order after
        ' ReadInnerXml.
        settings.Indent = True 'Defines if the new tree begins on a new line
        ' Creates the file or overwrites an existing one. Element names must match those checked
        ' in ConfigRead.
        Dim objWriter As Xml.XmlWriter = Xml.XmlWriter.Create(Paths.Path_Controlcenter & "\Settings.xml", settings)
        With objWriter
            .WriteStartDocument() 'Begins the document
            .WriteComment("This file contains DayZ Server Controlcenter user settings. Please do not modify them per hand!")
            .WriteStartElement("Configuration") 'Defines the highest tag
            .WriteStartElement("Path_ArmA") : .WriteString(Paths.Path_ArmA) : .WriteEndElement() 'Writes values
            .WriteStartElement("Path_Backup") : .WriteString(Paths.Path_Backup) : .WriteEndElement()
            .WriteStartElement("Directory_Server") : .WriteString(Directory_Server) : .WriteEndElement()
            .WriteStartElement("Password_Root") : .WriteString(Password_Root) : .WriteEndElement()
            .WriteStartElement("Password_DayZ") : .WriteString(Password_DayZ) : .WriteEndElement()
            .WriteStartElement("Database_Name") : .WriteString(Database_Name) : .WriteEndElement()
            .WriteStartElement("Database_Port") : .WriteString(Database_Port) : .WriteEndElement()
            .WriteStartElement("Database_Instance") : .WriteString(Database_Instance) : .WriteEndElement()
            .WriteStartElement("Config_MaxVehicles") : .WriteString(Configuration.MaxVehicles) : .WriteEndElement()
            .WriteEndElement()
            .WriteEndDocument() 'Ends the document
            .Close() 'Closes the writer
        End With
    End Sub
#End Region

End Module
