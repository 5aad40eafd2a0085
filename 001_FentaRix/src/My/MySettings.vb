Namespace My
    Partial Friend NotInheritable Class MySettings
        ' Mono's Save() writes a setting that was never assigned in this run as an empty value;
        ' assigning each value to itself makes it write the real one.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                Me(value.Name) = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
