Namespace My
    Partial Friend NotInheritable Class MySettings
        'Mono saves a setting that was not assigned during the run as empty: assigning each value
        'to itself before the save keeps them all for the next run.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Setting As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(Setting.Name) = Me(Setting.Name)
            Next
        End Sub
    End Class
End Namespace
