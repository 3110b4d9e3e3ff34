Namespace My
    Partial Friend NotInheritable Class MySettings
        ''' <summary>
        ''' Mono's settings provider saves a value that was never assigned in this run as empty, so
        ''' every save would wipe the defaults; assigning each value to itself keeps them.
        ''' </summary>
        Private Sub MySettingsSettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.SettingsSaving
            For Each p As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                p.PropertyValue = p.PropertyValue
            Next
        End Sub
    End Class
End Namespace
