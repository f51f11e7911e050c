<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Pressure1NameForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Pressure1NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Pressure1NameLabel As System.Windows.Forms.Label
    Friend WithEvents ExitButton As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Pressure1NameTextBox = New System.Windows.Forms.TextBox
        Me.ExitButton = New System.Windows.Forms.Button
        Me.Pressure1NameLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Pressure1NameTextBox
        '
        Me.Pressure1NameTextBox.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure1NameTextBox.Location = New System.Drawing.Point(200, 16)
        Me.Pressure1NameTextBox.Name = "Pressure1NameTextBox"
        Me.Pressure1NameTextBox.Size = New System.Drawing.Size(240, 30)
        Me.Pressure1NameTextBox.TabIndex = 0
        Me.Pressure1NameTextBox.Text = ""
        Me.Pressure1NameTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(200, 72)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(96, 48)
        Me.ExitButton.TabIndex = 1
        Me.ExitButton.Text = "EXIT"
        '
        'Pressure1NameLabel
        '
        Me.Pressure1NameLabel.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressure1NameLabel.Location = New System.Drawing.Point(8, 8)
        Me.Pressure1NameLabel.Name = "Pressure1NameLabel"
        Me.Pressure1NameLabel.Size = New System.Drawing.Size(168, 40)
        Me.Pressure1NameLabel.TabIndex = 2
        Me.Pressure1NameLabel.Text = "Pressure 1 Name:"
        Me.Pressure1NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pressure1NameForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(472, 142)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pressure1NameLabel)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.Pressure1NameTextBox)
        Me.Name = "Pressure1NameForm"
        Me.Text = "Enter Pressure 1 Name"
        Me.ResumeLayout(False)

    End Sub

End Class
