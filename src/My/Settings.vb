Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's settings provider saves a setting that still holds its default value as an empty
        ' value; setting each value before the save hands it the value itself.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
