Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono saves a setting that was only read, and so still holds its default, as empty. Each
        ' value is set to itself before saving so that it is written as it is.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each SettingValue As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                SettingValue.PropertyValue = SettingValue.PropertyValue
            Next
        End Sub

    End Class

End Namespace
