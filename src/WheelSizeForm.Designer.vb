Partial Class WheelSizeForm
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

    Friend WithEvents Wheel2FtButton As System.Windows.Forms.RadioButton
    Friend WithEvents Wheel3FtButton As System.Windows.Forms.RadioButton
    Friend WithEvents Wheel4FtButton As System.Windows.Forms.RadioButton
    Friend WithEvents Wheel625MtButton As System.Windows.Forms.RadioButton
    Friend WithEvents Wheel125MtButton As System.Windows.Forms.RadioButton
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents WheelUniversalButton As System.Windows.Forms.RadioButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Wheel2FtButton = New System.Windows.Forms.RadioButton
        Me.Wheel3FtButton = New System.Windows.Forms.RadioButton
        Me.Wheel4FtButton = New System.Windows.Forms.RadioButton
        Me.Wheel625MtButton = New System.Windows.Forms.RadioButton
        Me.Wheel125MtButton = New System.Windows.Forms.RadioButton
        Me.WheelUniversalButton = New System.Windows.Forms.RadioButton
        Me.ExitButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Wheel2FtButton
        '
        Me.Wheel2FtButton.BackColor = System.Drawing.SystemColors.Control
        Me.Wheel2FtButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wheel2FtButton.Location = New System.Drawing.Point(24, 24)
        Me.Wheel2FtButton.Name = "Wheel2FtButton"
        Me.Wheel2FtButton.Size = New System.Drawing.Size(120, 60)
        Me.Wheel2FtButton.TabIndex = 0
        Me.Wheel2FtButton.Text = "2 Ft."
        Me.Wheel2FtButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Wheel3FtButton
        '
        Me.Wheel3FtButton.BackColor = System.Drawing.SystemColors.Control
        Me.Wheel3FtButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wheel3FtButton.Location = New System.Drawing.Point(24, 104)
        Me.Wheel3FtButton.Name = "Wheel3FtButton"
        Me.Wheel3FtButton.Size = New System.Drawing.Size(120, 60)
        Me.Wheel3FtButton.TabIndex = 1
        Me.Wheel3FtButton.Text = "3 Ft."
        Me.Wheel3FtButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Wheel4FtButton
        '
        Me.Wheel4FtButton.BackColor = System.Drawing.SystemColors.Control
        Me.Wheel4FtButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wheel4FtButton.Location = New System.Drawing.Point(24, 184)
        Me.Wheel4FtButton.Name = "Wheel4FtButton"
        Me.Wheel4FtButton.Size = New System.Drawing.Size(120, 60)
        Me.Wheel4FtButton.TabIndex = 2
        Me.Wheel4FtButton.Text = "4 Ft."
        Me.Wheel4FtButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Wheel625MtButton
        '
        Me.Wheel625MtButton.BackColor = System.Drawing.SystemColors.Control
        Me.Wheel625MtButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wheel625MtButton.Location = New System.Drawing.Point(168, 24)
        Me.Wheel625MtButton.Name = "Wheel625MtButton"
        Me.Wheel625MtButton.Size = New System.Drawing.Size(120, 60)
        Me.Wheel625MtButton.TabIndex = 3
        Me.Wheel625MtButton.Text = ".625 Mt."
        Me.Wheel625MtButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Wheel125MtButton
        '
        Me.Wheel125MtButton.BackColor = System.Drawing.SystemColors.Control
        Me.Wheel125MtButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wheel125MtButton.Location = New System.Drawing.Point(168, 104)
        Me.Wheel125MtButton.Name = "Wheel125MtButton"
        Me.Wheel125MtButton.Size = New System.Drawing.Size(120, 60)
        Me.Wheel125MtButton.TabIndex = 4
        Me.Wheel125MtButton.Text = "1.25 Mt."
        Me.Wheel125MtButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WheelUniversalButton
        '
        Me.WheelUniversalButton.BackColor = System.Drawing.SystemColors.Control
        Me.WheelUniversalButton.Checked = True
        Me.WheelUniversalButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WheelUniversalButton.Location = New System.Drawing.Point(168, 184)
        Me.WheelUniversalButton.Name = "WheelUniversalButton"
        Me.WheelUniversalButton.Size = New System.Drawing.Size(120, 60)
        Me.WheelUniversalButton.TabIndex = 5
        Me.WheelUniversalButton.TabStop = True
        Me.WheelUniversalButton.Text = "Universal"
        Me.WheelUniversalButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(96, 280)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(120, 60)
        Me.ExitButton.TabIndex = 6
        Me.ExitButton.Text = "EXIT"
        '
        'WheelSizeForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(10, 23)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(312, 374)
        Me.ControlBox = False
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.WheelUniversalButton)
        Me.Controls.Add(Me.Wheel125MtButton)
        Me.Controls.Add(Me.Wheel625MtButton)
        Me.Controls.Add(Me.Wheel4FtButton)
        Me.Controls.Add(Me.Wheel3FtButton)
        Me.Controls.Add(Me.Wheel2FtButton)
        Me.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "WheelSizeForm"
        Me.Text = "Wheel Size"
        Me.ResumeLayout(False)

    End Sub

End Class
