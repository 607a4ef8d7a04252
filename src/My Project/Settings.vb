Namespace My

    'Handles the settings events of MySettings.
    Partial Friend NotInheritable Class MySettings

        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            ' Mono serializes a setting only once it is assigned, and testDevices is changed in place.
            Me.testDevices = Me.testDevices
        End Sub
    End Class
End Namespace
