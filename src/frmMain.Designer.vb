<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.lstTestDevices = New System.Windows.Forms.ListBox()
        Me.btnRefreshDevices = New System.Windows.Forms.Button()
        Me.btnConfiguration = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lstTestDevices
        '
        Me.lstTestDevices.FormattingEnabled = True
        Me.lstTestDevices.Location = New System.Drawing.Point(12, 12)
        Me.lstTestDevices.Name = "lstTestDevices"
        Me.lstTestDevices.Size = New System.Drawing.Size(302, 160)
        Me.lstTestDevices.TabIndex = 0
        '
        'btnRefreshDevices
        '
        Me.btnRefreshDevices.Location = New System.Drawing.Point(12, 185)
        Me.btnRefreshDevices.Name = "btnRefreshDevices"
        Me.btnRefreshDevices.Size = New System.Drawing.Size(110, 24)
        Me.btnRefreshDevices.TabIndex = 1
        Me.btnRefreshDevices.Text = "Refresh Devices"
        Me.btnRefreshDevices.UseVisualStyleBackColor = True
        '
        'btnConfiguration
        '
        Me.btnConfiguration.Location = New System.Drawing.Point(204, 185)
        Me.btnConfiguration.Name = "btnConfiguration"
        Me.btnConfiguration.Size = New System.Drawing.Size(110, 24)
        Me.btnConfiguration.TabIndex = 2
        Me.btnConfiguration.Text = "Configuration..."
        Me.btnConfiguration.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(326, 221)
        Me.Controls.Add(Me.btnConfiguration)
        Me.Controls.Add(Me.btnRefreshDevices)
        Me.Controls.Add(Me.lstTestDevices)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "pico measure"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstTestDevices As System.Windows.Forms.ListBox
    Friend WithEvents btnRefreshDevices As System.Windows.Forms.Button
    Friend WithEvents btnConfiguration As System.Windows.Forms.Button
End Class
