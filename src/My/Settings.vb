Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono saves a setting that was read but never set as an empty value, and LineColor then
        ' comes back as Color.Empty. Setting every value again before saving writes them all.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

    End Class

End Namespace
