Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Under Mono a value never set is saved as empty text instead of its default, so AutoSave
        ' "1" would read back as "" at the next start. Setting each value once more before saving
        ' makes it write the value itself.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

    End Class

End Namespace
