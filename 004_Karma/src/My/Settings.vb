Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono writes a user setting that still holds its default as an empty value, which reads
        ''' back at the next start as an empty colour, 0 or False: each one is set to its own value
        ''' before saving, so that its value is written.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                If value.Property.Attributes.Contains(GetType(System.Configuration.UserScopedSettingAttribute)) Then value.PropertyValue = value.PropertyValue
            Next
        End Sub

    End Class

End Namespace
