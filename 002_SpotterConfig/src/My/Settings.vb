Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider writes every setting that was not set since the start as an
        ''' empty value, so each one is set to its own value before a save keeps it.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each oProperty As System.Configuration.SettingsProperty In Me.Properties
                Me(oProperty.Name) = Me(oProperty.Name)
            Next
        End Sub

    End Class

End Namespace
