''' <summary>
''' Drives the program's forms through their default instances, against a temporary working folder.
''' </summary>
Public Class PicoMeasureTests
    Implements IDisposable

    ''' <summary>
    ''' Each test object gets its own random folder under the temp path, and Dispose deletes it with
    ''' all its work files.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' Each test starts from the default, empty device list, as on a first run
        My.Settings.testDevices = Nothing
        My.Settings.Save()
        My.Settings.Reload()
        ' The trailing backslash is part of the setting, and the configuration test expects the
        ' folder text box to show it exactly.
        My.Settings.WorkingDirectory = folder & "\"
        My.Settings.PicoScopeDirectory = "pico"
        ' Showing frmMain runs its Load handler, and OpenConfig clicks this form's configuration
        ' button.
        My.Forms.frmMain.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clearing the default instance gives the next test a new configuration form instead of
        ' this one's filled controls.
        My.Forms.frmAppConfig = Nothing
        Directory.Delete(folder, True)
    End Sub

    Private Function OpenConfig() As frmAppConfig
        My.Forms.frmMain.btnConfiguration.PerformClick()
        Return My.Forms.frmAppConfig
    End Function

    Private Sub AddDevice(config As frmAppConfig, name As String)
        config.txtAddDevice.Text = name
        config.btnAddDevice.PerformClick()
    End Sub

    Private Function WorkFile(name As String) As String
        Return Path.Combine(folder, name & ".txt")
    End Function

    ''' <summary>
    ''' Icons are compared by their saved bytes because the form's icon and the resource are
    ''' separate objects.
    ''' </summary>
    Private Shared Function IconBytes(icon As Drawing.Icon) As Byte()
        Using stream As New MemoryStream()
            icon.Save(stream)
            Return stream.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub MainFormIsFrmMainAndRefreshListsSavedDevices()
        Const hidden = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim app As New My.MyApplication()
        ' OnCreateMainForm is protected, so reflection calls it to check the startup form without
        ' running the application.
        GetType(My.MyApplication).GetMethod("OnCreateMainForm", hidden).Invoke(app, Nothing)
        Assert.Same(My.Forms.frmMain, GetType(My.MyApplication).GetProperty("MainForm", hidden).GetValue(app))

        ' The list can be added to directly because the constructor's Reload leaves an empty
        ' collection, not Nothing.
        My.Settings.testDevices.Add("DUT1")
        My.Forms.frmMain.btnRefreshDevices.PerformClick()
        Assert.Equal({"DUT1"}, My.Forms.frmMain.lstTestDevices.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub ConfigurationLoadsFoldersDevicesAndIcon()
        My.Settings.testDevices.Add("DUT1")
        Dim config = OpenConfig()
        Assert.Equal(folder & "\", config.txtWrkFolder.Text)
        Assert.Equal("pico", config.txtPicoFolder.Text)
        Assert.Equal({"DUT1"}, config.testDevicesComboBox.Items.Cast(Of String)())
        Assert.Equal(IconBytes(My.Resources.picomeasure), IconBytes(config.Icon))
    End Sub

    <Fact>
    Public Sub AddDeviceCreatesWorkFileAndKeepsAnExistingOne()
        ' This work file already holds data, to show that adding its device leaves the file
        ' untouched.
        File.WriteAllText(WorkFile("DUT2"), "data")
        Dim config = OpenConfig()
        AddDevice(config, "DUT1")
        AddDevice(config, "DUT2")
        ' An empty name and a name that differs only in case must both be refused, as the counts
        ' below show.
        AddDevice(config, "")
        AddDevice(config, "dut1")

        Assert.Equal(2, Directory.GetFiles(folder).Length)
        Assert.StartsWith("Created by " & Environment.UserName & " on ", File.ReadAllText(WorkFile("DUT1")))
        Assert.Equal("data", File.ReadAllText(WorkFile("DUT2")))
        Assert.Equal({"DUT1", "DUT2"}, config.testDevicesComboBox.Items.Cast(Of String)())
        Assert.Equal({"DUT1", "DUT2"}, My.Settings.testDevices.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub RemoveDeletesTheWorkFileOnlyWhenAsked()
        Dim config = OpenConfig()
        AddDevice(config, "DUT1")
        AddDevice(config, "DUT2")

        config.testDevicesComboBox.SelectedItem = "DUT1"
        ' The deleteFile check box alone decides whether removing a device also deletes its work
        ' file.
        config.deleteFile.Checked = True
        config.btnRemoveDevice.PerformClick()
        Assert.False(File.Exists(WorkFile("DUT1")))
        Assert.Equal({"DUT2"}, My.Settings.testDevices.Cast(Of String)())

        config.testDevicesComboBox.SelectedItem = "DUT2"
        config.deleteFile.Checked = False
        config.btnRemoveDevice.PerformClick()
        Assert.True(File.Exists(WorkFile("DUT2")))
        Assert.Empty(My.Settings.testDevices)
        Assert.Empty(config.testDevicesComboBox.Items)
    End Sub

    <Fact>
    Public Sub SaveKeepsTheDeviceListAcrossAReload()
        Dim config = OpenConfig()
        AddDevice(config, "DUT1")
        AddDevice(config, "DUT2")
        config.btnSave.PerformClick()

        ' Reload drops any unsaved change, so the list surviving it shows that btnSave stored it;
        ' the main list is checked without a refresh click.
        My.Settings.Reload()
        Assert.Equal({"DUT1", "DUT2"}, My.Settings.testDevices.Cast(Of String)())
        Assert.Equal({"DUT1", "DUT2"}, My.Forms.frmMain.lstTestDevices.Items.Cast(Of String)())
    End Sub
End Class
