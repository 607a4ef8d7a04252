<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAppConfig
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPicoFolder = New System.Windows.Forms.TextBox()
        Me.txtWrkFolder = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectWorkingFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectPicoScopeFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAddDevice = New System.Windows.Forms.TextBox()
        Me.btnAddDevice = New System.Windows.Forms.Button()
        Me.btnRemoveDevice = New System.Windows.Forms.Button()
        Me.deleteFile = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.testDevicesComboBox = New System.Windows.Forms.ComboBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Working Folder"
        '
        'txtPicoFolder
        '
        Me.txtPicoFolder.Location = New System.Drawing.Point(115, 73)
        Me.txtPicoFolder.Name = "txtPicoFolder"
        Me.txtPicoFolder.ReadOnly = True
        Me.txtPicoFolder.Size = New System.Drawing.Size(302, 20)
        Me.txtPicoFolder.TabIndex = 9
        '
        'txtWrkFolder
        '
        Me.txtWrkFolder.Location = New System.Drawing.Point(115, 37)
        Me.txtWrkFolder.Name = "txtWrkFolder"
        Me.txtWrkFolder.ReadOnly = True
        Me.txtWrkFolder.Size = New System.Drawing.Size(302, 20)
        Me.txtWrkFolder.TabIndex = 8
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(455, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectWorkingFolderToolStripMenuItem, Me.SelectPicoScopeFolderToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SelectWorkingFolderToolStripMenuItem
        '
        Me.SelectWorkingFolderToolStripMenuItem.Name = "SelectWorkingFolderToolStripMenuItem"
        Me.SelectWorkingFolderToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SelectWorkingFolderToolStripMenuItem.Text = "Select Working Folder..."
        '
        'SelectPicoScopeFolderToolStripMenuItem
        '
        Me.SelectPicoScopeFolderToolStripMenuItem.Name = "SelectPicoScopeFolderToolStripMenuItem"
        Me.SelectPicoScopeFolderToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SelectPicoScopeFolderToolStripMenuItem.Text = "Select PicoScope Folder..."
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "PicoScope Folder"
        '
        'txtAddDevice
        '
        Me.txtAddDevice.Location = New System.Drawing.Point(104, 19)
        Me.txtAddDevice.Name = "txtAddDevice"
        Me.txtAddDevice.Size = New System.Drawing.Size(302, 20)
        Me.txtAddDevice.TabIndex = 1
        '
        'btnAddDevice
        '
        Me.btnAddDevice.Location = New System.Drawing.Point(11, 18)
        Me.btnAddDevice.Name = "btnAddDevice"
        Me.btnAddDevice.Size = New System.Drawing.Size(78, 20)
        Me.btnAddDevice.TabIndex = 2
        Me.btnAddDevice.Text = "Add Device"
        Me.btnAddDevice.UseVisualStyleBackColor = True
        '
        'btnRemoveDevice
        '
        Me.btnRemoveDevice.Location = New System.Drawing.Point(10, 53)
        Me.btnRemoveDevice.Name = "btnRemoveDevice"
        Me.btnRemoveDevice.Size = New System.Drawing.Size(77, 22)
        Me.btnRemoveDevice.TabIndex = 4
        Me.btnRemoveDevice.Text = "Remove"
        Me.btnRemoveDevice.UseVisualStyleBackColor = True
        '
        'deleteFile
        '
        Me.deleteFile.AutoSize = True
        Me.deleteFile.Location = New System.Drawing.Point(12, 87)
        Me.deleteFile.Name = "deleteFile"
        Me.deleteFile.Size = New System.Drawing.Size(82, 17)
        Me.deleteFile.TabIndex = 5
        Me.deleteFile.Text = "Delete File?"
        Me.deleteFile.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.testDevicesComboBox)
        Me.Panel1.Controls.Add(Me.deleteFile)
        Me.Panel1.Controls.Add(Me.btnRemoveDevice)
        Me.Panel1.Controls.Add(Me.btnAddDevice)
        Me.Panel1.Controls.Add(Me.txtAddDevice)
        Me.Panel1.Location = New System.Drawing.Point(10, 108)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(433, 116)
        Me.Panel1.TabIndex = 17
        '
        'testDevicesComboBox
        '
        Me.testDevicesComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.testDevicesComboBox.FormattingEnabled = True
        Me.testDevicesComboBox.Location = New System.Drawing.Point(104, 54)
        Me.testDevicesComboBox.Name = "testDevicesComboBox"
        Me.testDevicesComboBox.Size = New System.Drawing.Size(302, 21)
        Me.testDevicesComboBox.TabIndex = 3
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(134, 243)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 24)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(244, 243)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 24)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmAppConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(455, 288)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtWrkFolder)
        Me.Controls.Add(Me.txtPicoFolder)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "frmAppConfig", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = My.MySettings.Default.frmAppConfig
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAppConfig"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Configuration"
        Me.TopMost = True
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPicoFolder As System.Windows.Forms.TextBox
    Friend WithEvents txtWrkFolder As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectWorkingFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectPicoScopeFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAddDevice As System.Windows.Forms.TextBox
    Friend WithEvents btnAddDevice As System.Windows.Forms.Button
    Friend WithEvents btnRemoveDevice As System.Windows.Forms.Button
    Friend WithEvents deleteFile As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents testDevicesComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
