Namespace My

    'Handles the settings class's events.
    Partial Friend NotInheritable Class MySettings

        'Mono writes a setting that was read but never changed as an empty value, which reads back
        'as the type's empty value (a Date becomes 1/1/0001, a text loses its default). Writing
        'each loaded value back before the save keeps it.
        Private Sub MySettings_SettingsSaving(sender As Object, e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
