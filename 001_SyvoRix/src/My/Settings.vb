Namespace My

    'This class allows you to handle specific events on the settings class:
    ' The SettingsSaving event is raised before the setting values are saved.
    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider writes every setting that was not changed in this run as an
        ''' empty value, which reads back as Color.Empty, False or "" on the next start. Each value
        ''' is marked as changed, so that all of them are written as they are.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each spvSetting As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                spvSetting.PropertyValue = spvSetting.PropertyValue
            Next
        End Sub

    End Class

End Namespace
