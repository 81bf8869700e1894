Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono saves a setting that still holds its default value as an empty value, which reads
        ''' back on the next start as empty text, 0 or False. Giving each setting the value it holds
        ''' before the save makes every setting save that value.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Stored As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                Stored.PropertyValue = Stored.PropertyValue
            Next
        End Sub

    End Class

End Namespace
