Namespace My
    ' Mono writes a setting not set in this run (still at its default) as empty when saving, so each is set to its own value first.
    Partial Friend NotInheritable Class MySettings
        Private Sub MySettings_SettingsSaving(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As Configuration.SettingsProperty In Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace
