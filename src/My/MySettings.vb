Imports System.Configuration

Namespace My
    Partial Friend NotInheritable Class MySettings

        ' Mono saves a setting that still holds its default as an empty value; handing each value
        ' back to itself makes it save the value itself, as Windows does.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

    End Class
End Namespace
