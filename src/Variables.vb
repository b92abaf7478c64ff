''' <summary>
''' The values that the earlier window keeps in Settings.xml. Where My.Settings holds the same
''' value, these point at it.
''' </summary>
Module Variables

    ''' <summary>
    ''' Reads and writes My.Settings directly, so there is no separate copy to keep in step, and a
    ''' change here is what My.Settings saves.
    ''' </summary>
    Public Property Password_Root As String
        Get
            Return My.Settings.Database_Password_Root
        End Get
        Set(ByVal value As String)
            My.Settings.Database_Password_Root = value
        End Set
    End Property

    Public Property Password_DayZ As String
        Get
            Return My.Settings.Database_Password_DayZ
        End Get
        Set(ByVal value As String)
            My.Settings.Database_Password_DayZ = value
        End Set
    End Property

    ''' <summary>
    ''' Holds only the folder name under Path_ArmA. Paths joins the two, so setting this moves every
    ''' server path at once.
    ''' </summary>
    Public Property Directory_Server As String
        Get
            Return My.Settings.Path_Server
        End Get
        Set(ByVal value As String)
            My.Settings.Path_Server = value
        End Set
    End Property

    Public Property Database_Port As String
        Get
            Return My.Settings.Database_Port
        End Get
        Set(ByVal value As String)
            My.Settings.Database_Port = value
        End Set
    End Property

    ''' <summary>
    ''' A field copied from the Chernarus setting when the module initializes. Later changes to that
    ''' setting do not reach it.
    ''' </summary>
    Public Database_Name As String = My.Settings.Database_Name_Chernarus
    ''' <summary>
    ''' Held as a string, not a number.
    ''' </summary>
    Public Database_Instance As String = "1"

End Module
