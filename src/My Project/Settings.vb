Namespace My
    ' Mono writes a setting not read yet in this run as empty when saving, so each is read first.
    Partial Friend NotInheritable Class MySettings
        Private Sub MySettings_SettingsSaving(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As Configuration.SettingsProperty In Properties
                Dim v = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace
