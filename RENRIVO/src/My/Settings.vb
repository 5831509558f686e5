Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's settings provider writes a value that still stands at its default as empty text,
        ' which reads back as "" or Nothing; marking each such value as set makes it save as it is.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each v As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                Dim value = v.PropertyValue
                If v.UsingDefaultValue Then v.PropertyValue = value
            Next
        End Sub

    End Class

End Namespace
