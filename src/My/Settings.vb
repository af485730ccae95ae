Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's Save writes an empty value for every setting not assigned in this run, so each
        ''' setting is given its own value first and Save writes them all.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each SettingItem As System.Configuration.SettingsProperty In Me.Properties
                Me(SettingItem.Name) = Me(SettingItem.Name)
            Next
        End Sub

    End Class
End Namespace
