Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono saves a setting that still holds its default value as an empty value, which then
        ' can't be loaded (CDbl(UserGamaM0) in calcfy, CByte(HowToEvaluateTemperature) at Start).
        ' Every value is set before the settings are saved.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As System.Configuration.SettingsProperty In Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace
