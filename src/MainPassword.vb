''' <summary>
''' Closes the form with an OK result when the save button is clicked.
''' </summary>
Public Class MainPassword

    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' A caller using ShowDialog reads this OK to tell saving from cancelling.
        DialogResult = DialogResult.OK
        Close()
    End Sub

End Class
