Namespace My
    Partial Friend NotInheritable Class MySettings
        ' Mono's settings provider writes a setting that the run never assigned as an empty value,
        ' and the next start reads "" instead of the default: give each its own value before saving.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
