Partial Class HelpForm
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
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents AboutButton As System.Windows.Forms.Button
    Friend WithEvents ManualButton As System.Windows.Forms.Button
    Friend WithEvents DriveSpaceButton As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ExitButton = New System.Windows.Forms.Button
        Me.AboutButton = New System.Windows.Forms.Button
        Me.ManualButton = New System.Windows.Forms.Button
        Me.DriveSpaceButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(152, 96)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(115, 60)
        Me.ExitButton.TabIndex = 5
        Me.ExitButton.Text = "EXIT"
        '
        'AboutButton
        '
        Me.AboutButton.BackColor = System.Drawing.SystemColors.Control
        Me.AboutButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AboutButton.Location = New System.Drawing.Point(152, 16)
        Me.AboutButton.Name = "AboutButton"
        Me.AboutButton.Size = New System.Drawing.Size(115, 60)
        Me.AboutButton.TabIndex = 4
        Me.AboutButton.Text = "ABOUT"
        '
        'ManualButton
        '
        Me.ManualButton.BackColor = System.Drawing.SystemColors.Control
        Me.ManualButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManualButton.Location = New System.Drawing.Point(16, 16)
        Me.ManualButton.Name = "ManualButton"
        Me.ManualButton.Size = New System.Drawing.Size(115, 60)
        Me.ManualButton.TabIndex = 3
        Me.ManualButton.Text = "MANUAL"
        '
        'DriveSpaceButton
        '
        Me.DriveSpaceButton.BackColor = System.Drawing.SystemColors.Control
        Me.DriveSpaceButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DriveSpaceButton.Location = New System.Drawing.Point(16, 96)
        Me.DriveSpaceButton.Name = "DriveSpaceButton"
        Me.DriveSpaceButton.Size = New System.Drawing.Size(115, 60)
        Me.DriveSpaceButton.TabIndex = 6
        Me.DriveSpaceButton.Text = "Drive Space"
        '
        'HelpForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(288, 174)
        Me.ControlBox = False
        Me.Controls.Add(Me.DriveSpaceButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.AboutButton)
        Me.Controls.Add(Me.ManualButton)
        Me.Name = "HelpForm"
        Me.Text = "Panel Information"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
