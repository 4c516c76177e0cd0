Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono saves a setting that has not been read yet as an empty value, which then reads
        ' back as "" instead of its default; reading every setting first saves their values.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As System.Configuration.SettingsProperty In Properties
                Dim value = Me(setting.Name)
            Next
        End Sub

    End Class

End Namespace
