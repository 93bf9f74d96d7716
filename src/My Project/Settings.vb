Namespace My

    'This class allows you to handle specific events on the settings class:
    ' The SettingsSaving event is raised before the setting values are saved.
    Partial Friend NotInheritable Class MySettings

        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            ' Mono writes a setting that was read but never set as an empty value; setting each one to itself makes it write the real value.
            For Each MyValue As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                MyValue.PropertyValue = MyValue.PropertyValue
            Next
        End Sub

    End Class

End Namespace
