''' <summary>
''' Shows the running assembly version next to Info.Version_Online when loading, and offers buttons
''' to close the form or open the readme from Paths.Path_Readme in Notepad.
''' </summary>
Public NotInheritable Class InfoForm

    ' Laden
    Private Sub InfoForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Version anzeigen
        Me.Label_VersionLocal.Text = String.Format(My.Application.Info.Version.ToString)
        ' Read once at load, so a later change is not shown until reopening.
        Me.Label_VersionOnline.Text = String.Format(Info.Version_Online)

    End Sub

    Private Sub Button_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Close.Click
        Me.Close()
    End Sub

    Private Sub Button_Readme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Readme.Click
        ' Notepad runs as its own process; the form does not wait for it.
        Process.Start("notepad", Paths.Path_Readme)
    End Sub
End Class
