Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's settings provider saves a user setting that still holds its default value as empty
        ' text, which the next start reads back (strconn empty: no database); such a setting is saved
        ' with its default value.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As Global.System.Configuration.SettingsPropertyValue In Me.PropertyValues
                If value.UsingDefaultValue Then value.SerializedValue = value.Property.DefaultValue
            Next
        End Sub
    End Class
End Namespace
