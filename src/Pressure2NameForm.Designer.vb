Partial Class Pressure2NameForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Pressure2NameLabel As System.Windows.Forms.Label
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents Pressure2NameTextBox As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Pressure2NameLabel = New System.Windows.Forms.Label
        Me.ExitButton = New System.Windows.Forms.Button
        Me.Pressure2NameTextBox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Pressure2NameLabel
        '
        Me.Pressure2NameLabel.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure2NameLabel.Location = New System.Drawing.Point(16, 16)
        Me.Pressure2NameLabel.Name = "Pressure2NameLabel"
        Me.Pressure2NameLabel.Size = New System.Drawing.Size(168, 40)
        Me.Pressure2NameLabel.TabIndex = 5
        Me.Pressure2NameLabel.Text = "Pressure 2 Name:"
        Me.Pressure2NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(208, 80)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(96, 48)
        Me.ExitButton.TabIndex = 4
        Me.ExitButton.Text = "EXIT"
        '
        'Pressure2NameTextBox
        '
        Me.Pressure2NameTextBox.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure2NameTextBox.Location = New System.Drawing.Point(208, 24)
        Me.Pressure2NameTextBox.Name = "Pressure2NameTextBox"
        Me.Pressure2NameTextBox.Size = New System.Drawing.Size(240, 30)
        Me.Pressure2NameTextBox.TabIndex = 3
        Me.Pressure2NameTextBox.Text = ""
        Me.Pressure2NameTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pressure2NameForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(464, 150)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pressure2NameLabel)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.Pressure2NameTextBox)
        Me.Name = "Pressure2NameForm"
        Me.Text = "Enter Pressure 2 Name"
        Me.ResumeLayout(False)

    End Sub

End Class
