<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PulseOutForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ExitButton = New System.Windows.Forms.Button
        Me.PulseOutText = New System.Windows.Forms.TextBox
        Me.PulseOutButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(94, 106)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(128, 60)
        Me.ExitButton.TabIndex = 21
        Me.ExitButton.Text = "EXIT"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'PulseOutText
        '
        Me.PulseOutText.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulseOutText.Location = New System.Drawing.Point(190, 34)
        Me.PulseOutText.Name = "PulseOutText"
        Me.PulseOutText.ReadOnly = True
        Me.PulseOutText.Size = New System.Drawing.Size(112, 30)
        Me.PulseOutText.TabIndex = 20
        Me.PulseOutText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PulseOutButton
        '
        Me.PulseOutButton.BackColor = System.Drawing.SystemColors.Control
        Me.PulseOutButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulseOutButton.Location = New System.Drawing.Point(14, 18)
        Me.PulseOutButton.Name = "PulseOutButton"
        Me.PulseOutButton.Size = New System.Drawing.Size(152, 60)
        Me.PulseOutButton.TabIndex = 19
        Me.PulseOutButton.Text = "Pulses Out On Set Depth"
        Me.PulseOutButton.UseVisualStyleBackColor = False
        '
        'PulseOutForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(320, 190)
        Me.ControlBox = False
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.PulseOutText)
        Me.Controls.Add(Me.PulseOutButton)
        Me.Name = "PulseOutForm"
        Me.Text = "Pulses Out On Set Depth"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents PulseOutText As System.Windows.Forms.TextBox
    Friend WithEvents PulseOutButton As System.Windows.Forms.Button
End Class
