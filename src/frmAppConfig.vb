''' <summary>
''' Lets the user edit the stored application settings: the PicoScope folder, the working folder and
''' the list of test device names. Load copies My.Settings into the text boxes, the shared
''' WorkingDirectory variable and the device combo box, and the menu items and buttons then change
''' those controls and shared variables. Adding or removing a device rewrites
''' My.Settings.testDevices from the combo box items straight away, while the folder paths reach
''' My.Settings only in saveSettings. Both saveSettings and FormClosed save the settings and click
''' frmMain's refresh-devices button so the main form picks up the new device list.
''' </summary>
Public Class frmAppConfig

    Private Sub frmAppConfig_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing


    End Sub
    Private Sub frmAppConfig_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.picomeasure
        ' When firstRun is true, Save followed by Reload writes the current setting values to the
        ' user store and reads them back before the controls are filled.
        firstRun = My.Settings.firstRun
        If firstRun = True Then
            My.Settings.Save()
            My.Settings.Reload()
        End If
        txtPicoFolder.Text = My.Settings.PicoScopeDirectory
        txtWrkFolder.Text = My.Settings.WorkingDirectory
        ' The shared WorkingDirectory must be set here, because btnAddDevice builds each device's
        ' work file path from it.
        WorkingDirectory = My.Settings.WorkingDirectory
        ' Clearing first keeps the combo box an exact copy of the stored list.
        testDevicesComboBox.Items.Clear()
        Dim deviceID As String

        For Each deviceID In My.Settings.testDevices
            testDevicesComboBox.Items.Add(deviceID)
        Next

    End Sub
    Private Sub frmAppConfig_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The save here runs on every close, including Cancel and Exit, so device list edits
        ' persist anyway. Folder text edits are lost, because only saveSettings copies them into
        ' My.Settings.
        My.Settings.Save()
        frmMain.btnRefreshDevices.PerformClick()
    End Sub


    Private Sub txtPicoFolder_TextChanged(sender As Object, e As EventArgs) Handles txtPicoFolder.TextChanged

    End Sub

    Private Sub SelectWorkingFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectWorkingFolderToolStripMenuItem.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A backslash is appended because device names are joined straight onto this path,
            ' e.g. D:\Tests plus "\" plus Dev1 plus ".txt" gives D:\Tests\Dev1.txt.
            txtWrkFolder.Text = FolderBrowserDialog1.SelectedPath & "\"
            WorkingDirectory = FolderBrowserDialog1.SelectedPath & "\"
        End If
    End Sub
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub SelectPicoScopeFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectPicoScopeFolderToolStripMenuItem.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Unlike the working folder, no trailing backslash is added here.
            txtPicoFolder.Text = FolderBrowserDialog1.SelectedPath
            PicoScopeDirectory = FolderBrowserDialog1.SelectedPath

        End If
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub

    'Adds new devices to the list of available items
    Private Sub btnAddDevice_Click(sender As Object, e As EventArgs) Handles btnAddDevice.Click
        ' A blank name, or one already listed in any case, would store a device with no work file of its own
        If String.IsNullOrWhiteSpace(txtAddDevice.Text) OrElse testDevicesComboBox.FindStringExact(txtAddDevice.Text) >= 0 Then
            Exit Sub
        End If
        testDevicesComboBox.Items.Add(txtAddDevice.Text)
        ' Example: with WorkingDirectory "D:\Tests\" and the text "Dev1", workFile is
        ' "D:\Tests\Dev1.txt".
        workFile = WorkingDirectory & txtAddDevice.Text & ".txt"
        sharedData.fileCreatedby(workFile)

        ' The array is sized from the item count, so it exactly holds the combo box items, which
        ' are copied in display order.
        Dim testDevicesArray(0 To testDevicesComboBox.Items.Count - 1) As String


        testDevicesComboBox.Items.CopyTo(testDevicesArray, 0)

        ' Now update the device settings list
        My.Settings.testDevices.Clear()
        ' Clear then AddRange makes the stored list match the combo box, order included.
        My.Settings.testDevices.AddRange(testDevicesArray)
        'clear the text box and set focus
        txtAddDevice.Clear()
        txtAddDevice.Focus()
    End Sub

    Private Sub btnRemoveDevice_Click(sender As Object, e As EventArgs) Handles btnRemoveDevice.Click
        'Removes the selected item from the list
        If String.IsNullOrEmpty(testDevicesComboBox.SelectedItem) Then
            ' A null or empty selection is reported and nothing changes.
            MsgBox("No item selected")
            Exit Sub
        End If
        testDevicesComboBox.Items.Remove(testDevicesComboBox.SelectedItem)

        ' Now update the device settings list
        Dim testDevicesArray(0 To testDevicesComboBox.Items.Count - 1) As String
        ' If the last item was removed, the bounds are 0 To -1, which gives an empty array, so the
        ' stored list becomes empty.
        testDevicesComboBox.Items.CopyTo(testDevicesArray, 0)
        My.Settings.testDevices.Clear()
        My.Settings.testDevices.AddRange(testDevicesArray)

        ' The file name comes from TestDevice, which was set when the item was selected. Removing
        ' that item leaves SelectedItem as Nothing, which the selection handler skips, so
        ' TestDevice still holds the removed name.
        If deleteFile.Checked Then
            If My.Computer.FileSystem.FileExists(WorkingDirectory & TestDevice & ".txt") Then
                ' AllDialogs lets Windows show its confirmation and progress dialogs. DoNothing
                ' means that if the user cancels, no exception is raised. DeletePermanently skips
                ' the Recycle Bin.
                My.Computer.FileSystem.DeleteFile(WorkingDirectory & TestDevice & ".txt",
                                                  Microsoft.VisualBasic.FileIO.UIOption.AllDialogs,
                                                  Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
            End If
        End If
        txtAddDevice.Clear()
        txtAddDevice.Focus()
    End Sub


    Private Sub txtAddDevice_TextChanged(sender As Object, e As EventArgs) Handles txtAddDevice.TextChanged

    End Sub

    Private Sub txtWrkFolder_TextChanged(sender As Object, e As EventArgs) Handles txtWrkFolder.TextChanged

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs)

    End Sub


    Private Sub deleteFile_CheckedChanged(sender As Object, e As EventArgs) Handles deleteFile.CheckedChanged

    End Sub

    Private Sub NumericUpDown3_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileToolStripMenuItem.Click

    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub testDevicesComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles testDevicesComboBox.SelectedIndexChanged
        ' Removing or clearing the selection raises this event with no item, and the check keeps
        ' TestDevice from being overwritten in that case.
        If testDevicesComboBox.SelectedItem IsNot Nothing Then
            TestDevice = CStr(testDevicesComboBox.SelectedItem)
        End If
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub saveSettings()
        ' Setting firstRun to False stops Load from running its save-and-reload step next time.
        My.Settings.firstRun = False
        My.Settings.PicoScopeDirectory = txtPicoFolder.Text
        My.Settings.WorkingDirectory = txtWrkFolder.Text
        ' now update the details of the selected devices
        Dim testDevicesArray(0 To testDevicesComboBox.Items.Count - 1) As String
        testDevicesComboBox.Items.CopyTo(testDevicesArray, 0)
        My.Settings.testDevices.Clear()
        My.Settings.testDevices.AddRange(testDevicesArray)

        ' Save then Reload makes the in-memory settings match what was just written, before
        ' frmMain refreshes from them.
        My.Settings.Save()
        My.Settings.Reload()
        frmMain.btnRefreshDevices.PerformClick()
        Me.Refresh()
        ' Closing raises FormClosed, which saves again and clicks frmMain's refresh button a
        ' second time.
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        saveSettings()
    End Sub
End Class
