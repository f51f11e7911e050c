Partial Class AlarmForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents MaxDepthAlarmButton As System.Windows.Forms.Button
    Friend WithEvents ReleaseShutdownButton As System.Windows.Forms.Button
    Friend WithEvents TestShutdownButton As System.Windows.Forms.Button
    Friend WithEvents TestAlarmButton As System.Windows.Forms.Button
    Friend WithEvents DiffTensionSDAlarm As System.Windows.Forms.Button
    Friend WithEvents AlarmOffButton As System.Windows.Forms.Button
    Friend WithEvents AlarmVolumeButton As System.Windows.Forms.Button
    Friend WithEvents TenSD As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents SurfAlarm As System.Windows.Forms.Button
    Friend WithEvents MaxDepthShutdownButton As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MaxDepthAlarmButton = New System.Windows.Forms.Button
        Me.ReleaseShutdownButton = New System.Windows.Forms.Button
        Me.TestShutdownButton = New System.Windows.Forms.Button
        Me.TestAlarmButton = New System.Windows.Forms.Button
        Me.DiffTensionSDAlarm = New System.Windows.Forms.Button
        Me.AlarmOffButton = New System.Windows.Forms.Button
        Me.AlarmVolumeButton = New System.Windows.Forms.Button
        Me.TenSD = New System.Windows.Forms.Button
        Me.ExitButton = New System.Windows.Forms.Button
        Me.SurfAlarm = New System.Windows.Forms.Button
        Me.MaxDepthShutdownButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'MaxDepthAlarmButton
        '
        Me.MaxDepthAlarmButton.BackColor = System.Drawing.SystemColors.Control
        Me.MaxDepthAlarmButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxDepthAlarmButton.Location = New System.Drawing.Point(192, 104)
        Me.MaxDepthAlarmButton.Name = "MaxDepthAlarmButton"
        Me.MaxDepthAlarmButton.Size = New System.Drawing.Size(128, 72)
        Me.MaxDepthAlarmButton.TabIndex = 35
        Me.MaxDepthAlarmButton.Text = "Max Depth Alarm"
        Me.MaxDepthAlarmButton.UseVisualStyleBackColor = False
        '
        'ReleaseShutdownButton
        '
        Me.ReleaseShutdownButton.BackColor = System.Drawing.SystemColors.Control
        Me.ReleaseShutdownButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReleaseShutdownButton.Location = New System.Drawing.Point(192, 200)
        Me.ReleaseShutdownButton.Name = "ReleaseShutdownButton"
        Me.ReleaseShutdownButton.Size = New System.Drawing.Size(128, 72)
        Me.ReleaseShutdownButton.TabIndex = 33
        Me.ReleaseShutdownButton.Text = "Release Shutdown"
        Me.ReleaseShutdownButton.UseVisualStyleBackColor = False
        '
        'TestShutdownButton
        '
        Me.TestShutdownButton.BackColor = System.Drawing.SystemColors.Control
        Me.TestShutdownButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestShutdownButton.Location = New System.Drawing.Point(16, 200)
        Me.TestShutdownButton.Name = "TestShutdownButton"
        Me.TestShutdownButton.Size = New System.Drawing.Size(128, 72)
        Me.TestShutdownButton.TabIndex = 32
        Me.TestShutdownButton.Text = "Test Shutdown"
        Me.TestShutdownButton.UseVisualStyleBackColor = False
        '
        'TestAlarmButton
        '
        Me.TestAlarmButton.BackColor = System.Drawing.SystemColors.Control
        Me.TestAlarmButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestAlarmButton.Location = New System.Drawing.Point(16, 288)
        Me.TestAlarmButton.Name = "TestAlarmButton"
        Me.TestAlarmButton.Size = New System.Drawing.Size(128, 72)
        Me.TestAlarmButton.TabIndex = 31
        Me.TestAlarmButton.Text = "Test Alarm"
        Me.TestAlarmButton.UseVisualStyleBackColor = False
        '
        'DiffTensionSDAlarm
        '
        Me.DiffTensionSDAlarm.BackColor = System.Drawing.SystemColors.Control
        Me.DiffTensionSDAlarm.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiffTensionSDAlarm.Location = New System.Drawing.Point(16, 104)
        Me.DiffTensionSDAlarm.Name = "DiffTensionSDAlarm"
        Me.DiffTensionSDAlarm.Size = New System.Drawing.Size(128, 72)
        Me.DiffTensionSDAlarm.TabIndex = 30
        Me.DiffTensionSDAlarm.Text = "Set Down Weight Shutdown"
        Me.DiffTensionSDAlarm.UseVisualStyleBackColor = False
        '
        'AlarmOffButton
        '
        Me.AlarmOffButton.BackColor = System.Drawing.SystemColors.Control
        Me.AlarmOffButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlarmOffButton.Location = New System.Drawing.Point(192, 288)
        Me.AlarmOffButton.Name = "AlarmOffButton"
        Me.AlarmOffButton.Size = New System.Drawing.Size(128, 72)
        Me.AlarmOffButton.TabIndex = 28
        Me.AlarmOffButton.Text = "Alarm Off"
        Me.AlarmOffButton.UseVisualStyleBackColor = False
        '
        'AlarmVolumeButton
        '
        Me.AlarmVolumeButton.BackColor = System.Drawing.SystemColors.Control
        Me.AlarmVolumeButton.Enabled = False
        Me.AlarmVolumeButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlarmVolumeButton.Location = New System.Drawing.Point(368, 200)
        Me.AlarmVolumeButton.Name = "AlarmVolumeButton"
        Me.AlarmVolumeButton.Size = New System.Drawing.Size(128, 72)
        Me.AlarmVolumeButton.TabIndex = 27
        Me.AlarmVolumeButton.Text = "Alarm Volume"
        Me.AlarmVolumeButton.UseVisualStyleBackColor = False
        Me.AlarmVolumeButton.Visible = False
        '
        'TenSD
        '
        Me.TenSD.BackColor = System.Drawing.SystemColors.Control
        Me.TenSD.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenSD.Location = New System.Drawing.Point(16, 16)
        Me.TenSD.Name = "TenSD"
        Me.TenSD.Size = New System.Drawing.Size(128, 72)
        Me.TenSD.TabIndex = 26
        Me.TenSD.Text = "Tension Shutdown"
        Me.TenSD.UseVisualStyleBackColor = False
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(368, 288)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(128, 72)
        Me.ExitButton.TabIndex = 25
        Me.ExitButton.Text = "EXIT"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'SurfAlarm
        '
        Me.SurfAlarm.BackColor = System.Drawing.SystemColors.Control
        Me.SurfAlarm.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SurfAlarm.Location = New System.Drawing.Point(368, 16)
        Me.SurfAlarm.Name = "SurfAlarm"
        Me.SurfAlarm.Size = New System.Drawing.Size(128, 72)
        Me.SurfAlarm.TabIndex = 23
        Me.SurfAlarm.Text = "Surface Alarm"
        Me.SurfAlarm.UseVisualStyleBackColor = False
        '
        'MaxDepthShutdownButton
        '
        Me.MaxDepthShutdownButton.BackColor = System.Drawing.SystemColors.Control
        Me.MaxDepthShutdownButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxDepthShutdownButton.Location = New System.Drawing.Point(368, 104)
        Me.MaxDepthShutdownButton.Name = "MaxDepthShutdownButton"
        Me.MaxDepthShutdownButton.Size = New System.Drawing.Size(128, 72)
        Me.MaxDepthShutdownButton.TabIndex = 36
        Me.MaxDepthShutdownButton.Text = "Max Depth Shutdown"
        Me.MaxDepthShutdownButton.UseVisualStyleBackColor = False
        '
        'AlarmForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(512, 374)
        Me.ControlBox = False
        Me.Controls.Add(Me.MaxDepthShutdownButton)
        Me.Controls.Add(Me.MaxDepthAlarmButton)
        Me.Controls.Add(Me.ReleaseShutdownButton)
        Me.Controls.Add(Me.TestShutdownButton)
        Me.Controls.Add(Me.TestAlarmButton)
        Me.Controls.Add(Me.DiffTensionSDAlarm)
        Me.Controls.Add(Me.AlarmOffButton)
        Me.Controls.Add(Me.AlarmVolumeButton)
        Me.Controls.Add(Me.TenSD)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.SurfAlarm)
        Me.Name = "AlarmForm"
        Me.Text = "Alarms"
        Me.ResumeLayout(False)

    End Sub

End Class
