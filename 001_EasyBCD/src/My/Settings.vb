Namespace My

    'The code half of My.Settings: the handlers that the settings designer leaves to the program.
    Partial Friend NotInheritable Class MySettings

        'Mono's settings provider writes a setting still at its default as an empty value, which
        'reads back blank: each value is set to itself before a save, so that its real value is written.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Value As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                Value.PropertyValue = Value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
