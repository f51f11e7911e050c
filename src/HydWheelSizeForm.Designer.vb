Partial Class HydWheelSizeForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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
    Friend WithEvents Wheel4FtButton As System.Windows.Forms.RadioButton
    Friend WithEvents Wheel125MtButton As System.Windows.Forms.RadioButton
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents WheelSizeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents LbsPerPSIButton As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Wheel4FtButton = New System.Windows.Forms.RadioButton
        Me.Wheel125MtButton = New System.Windows.Forms.RadioButton
        Me.ExitButton = New System.Windows.Forms.Button
        Me.WheelSizeGroupBox = New System.Windows.Forms.GroupBox
        Me.LbsPerPSIButton = New System.Windows.Forms.Button
        Me.WheelSizeGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Wheel4FtButton
        '
        Me.Wheel4FtButton.BackColor = System.Drawing.SystemColors.Control
        Me.Wheel4FtButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wheel4FtButton.Location = New System.Drawing.Point(16, 24)
        Me.Wheel4FtButton.Name = "Wheel4FtButton"
        Me.Wheel4FtButton.Size = New System.Drawing.Size(120, 60)
        Me.Wheel4FtButton.TabIndex = 3
        Me.Wheel4FtButton.Text = "4 Ft."
        Me.Wheel4FtButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Wheel125MtButton
        '
        Me.Wheel125MtButton.BackColor = System.Drawing.SystemColors.Control
        Me.Wheel125MtButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wheel125MtButton.Location = New System.Drawing.Point(16, 104)
        Me.Wheel125MtButton.Name = "Wheel125MtButton"
        Me.Wheel125MtButton.Size = New System.Drawing.Size(120, 60)
        Me.Wheel125MtButton.TabIndex = 5
        Me.Wheel125MtButton.Text = "1.25 Mt."
        Me.Wheel125MtButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(32, 304)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(120, 60)
        Me.ExitButton.TabIndex = 7
        Me.ExitButton.Text = "EXIT"
        '
        'WheelSizeGroupBox
        '
        Me.WheelSizeGroupBox.BackColor = System.Drawing.Color.Aqua
        Me.WheelSizeGroupBox.Controls.Add(Me.Wheel4FtButton)
        Me.WheelSizeGroupBox.Controls.Add(Me.Wheel125MtButton)
        Me.WheelSizeGroupBox.Location = New System.Drawing.Point(16, 16)
        Me.WheelSizeGroupBox.Name = "WheelSizeGroupBox"
        Me.WheelSizeGroupBox.Size = New System.Drawing.Size(152, 184)
        Me.WheelSizeGroupBox.TabIndex = 8
        Me.WheelSizeGroupBox.TabStop = False
        '
        'LbsPerPSIButton
        '
        Me.LbsPerPSIButton.BackColor = System.Drawing.SystemColors.Control
        Me.LbsPerPSIButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbsPerPSIButton.ForeColor = System.Drawing.Color.Black
        Me.LbsPerPSIButton.Location = New System.Drawing.Point(32, 216)
        Me.LbsPerPSIButton.Name = "LbsPerPSIButton"
        Me.LbsPerPSIButton.Size = New System.Drawing.Size(120, 60)
        Me.LbsPerPSIButton.TabIndex = 9
        Me.LbsPerPSIButton.Text = "LBS/PSI"
        '
        'HydWheelSizeForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(184, 382)
        Me.ControlBox = False
        Me.Controls.Add(Me.LbsPerPSIButton)
        Me.Controls.Add(Me.WheelSizeGroupBox)
        Me.Controls.Add(Me.ExitButton)
        Me.Name = "HydWheelSizeForm"
        Me.Text = "HYD_SL Head Parameters"
        Me.WheelSizeGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
