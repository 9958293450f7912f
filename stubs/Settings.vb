' Stands in for the part of .NET's settings store that Mono's lacks: on Save, Mono writes an empty
' value for every setting not set in the running session, so such a setting read afterwards, or at
' the next start, comes back empty (a colour as Color.Empty, which the grids refuse). Setting each
' value to itself before the save makes Mono write them all.
Namespace My
    Partial Friend NotInheritable Class MySettings
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each spSetting As System.Configuration.SettingsProperty In Me.Properties
                Me(spSetting.Name) = Me(spSetting.Name)
            Next
        End Sub
    End Class
End Namespace
