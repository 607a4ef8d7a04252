''' <summary>
''' Shows the device IDs saved in My.Settings.testDevices in a list box, filled on load and again on
''' each refresh click, and opens the configuration window's default instance.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        btnRefreshDevices_Click(sender, e)
    End Sub

    'Fills the device list from the saved settings
    Private Sub btnRefreshDevices_Click(sender As Object, e As EventArgs) Handles btnRefreshDevices.Click
        lstTestDevices.Items.Clear()
        For Each deviceID As String In My.Settings.testDevices
            lstTestDevices.Items.Add(deviceID)
        Next
    End Sub

    Private Sub btnConfiguration_Click(sender As Object, e As EventArgs) Handles btnConfiguration.Click
        frmAppConfig.Show()
    End Sub
End Class
