Namespace My

    'Questa classe consente di gestire eventi specifici sulla classe delle impostazioni.
    Partial Friend NotInheritable Class MySettings

        ' Under Mono a value never assigned is saved empty in place of its default, so every value is
        ' assigned again before saving.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each valore As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                valore.PropertyValue = valore.PropertyValue
            Next
        End Sub

    End Class
End Namespace
