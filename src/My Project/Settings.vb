Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider writes an empty value for every setting still at its default,
        ''' which the next start cannot read back (fonts, colours, numbers). Assigning each value
        ''' makes it write the value itself.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each wert As System.Configuration.SettingsPropertyValue In PropertyValues
                wert.PropertyValue = wert.PropertyValue
            Next
        End Sub
    End Class
End Namespace
