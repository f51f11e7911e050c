Partial Class VolumeForm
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

    Friend WithEvents AlarmVolumeTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents MinLabel As System.Windows.Forms.Label
    Friend WithEvents MaxLabel As System.Windows.Forms.Label
    Friend WithEvents AlarmVolumeLabel As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AlarmVolumeTrackBar = New System.Windows.Forms.TrackBar
        Me.ExitButton = New System.Windows.Forms.Button
        Me.MinLabel = New System.Windows.Forms.Label
        Me.MaxLabel = New System.Windows.Forms.Label
        Me.AlarmVolumeLabel = New System.Windows.Forms.Label
        CType(Me.AlarmVolumeTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AlarmVolumeTrackBar
        '
        Me.AlarmVolumeTrackBar.BackColor = System.Drawing.Color.Silver
        Me.AlarmVolumeTrackBar.Location = New System.Drawing.Point(32, 64)
        Me.AlarmVolumeTrackBar.Name = "AlarmVolumeTrackBar"
        Me.AlarmVolumeTrackBar.Size = New System.Drawing.Size(352, 45)
        Me.AlarmVolumeTrackBar.TabIndex = 0
        Me.AlarmVolumeTrackBar.Value = 5
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(152, 168)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(115, 60)
        Me.ExitButton.TabIndex = 3
        Me.ExitButton.Text = "EXIT"
        '
        'MinLabel
        '
        Me.MinLabel.Location = New System.Drawing.Point(24, 120)
        Me.MinLabel.Name = "MinLabel"
        Me.MinLabel.Size = New System.Drawing.Size(56, 23)
        Me.MinLabel.TabIndex = 4
        Me.MinLabel.Text = "MIN"
        Me.MinLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MaxLabel
        '
        Me.MaxLabel.Location = New System.Drawing.Point(328, 120)
        Me.MaxLabel.Name = "MaxLabel"
        Me.MaxLabel.Size = New System.Drawing.Size(56, 23)
        Me.MaxLabel.TabIndex = 5
        Me.MaxLabel.Text = "MAX"
        Me.MaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AlarmVolumeLabel
        '
        Me.AlarmVolumeLabel.Location = New System.Drawing.Point(112, 24)
        Me.AlarmVolumeLabel.Name = "AlarmVolumeLabel"
        Me.AlarmVolumeLabel.Size = New System.Drawing.Size(200, 23)
        Me.AlarmVolumeLabel.TabIndex = 6
        Me.AlarmVolumeLabel.Text = "Alarm Volume"
        Me.AlarmVolumeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VolumeForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(10, 23)
        Me.BackColor = System.Drawing.Color.Aqua
        Me.ClientSize = New System.Drawing.Size(416, 254)
        Me.ControlBox = False
        Me.Controls.Add(Me.AlarmVolumeLabel)
        Me.Controls.Add(Me.MaxLabel)
        Me.Controls.Add(Me.MinLabel)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.AlarmVolumeTrackBar)
        Me.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "VolumeForm"
        Me.Text = "Alarm Volume"
        CType(Me.AlarmVolumeTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
