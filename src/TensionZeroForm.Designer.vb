<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TensionZeroForm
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
        Me.TensionBox = New System.Windows.Forms.TextBox
        Me.ZeroButton = New System.Windows.Forms.Button
        Me.ExitButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TensionBox
        '
        Me.TensionBox.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TensionBox.Location = New System.Drawing.Point(90, 30)
        Me.TensionBox.Name = "TensionBox"
        Me.TensionBox.Size = New System.Drawing.Size(140, 30)
        Me.TensionBox.TabIndex = 0
        Me.TensionBox.ReadOnly = True
        Me.TensionBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ZeroButton
        '
        Me.ZeroButton.BackColor = System.Drawing.SystemColors.Control
        Me.ZeroButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZeroButton.ForeColor = System.Drawing.Color.Green
        Me.ZeroButton.Location = New System.Drawing.Point(24, 106)
        Me.ZeroButton.Name = "ZeroButton"
        Me.ZeroButton.Size = New System.Drawing.Size(128, 60)
        Me.ZeroButton.TabIndex = 9
        Me.ZeroButton.Text = "TENSION ZERO"
        Me.ZeroButton.UseVisualStyleBackColor = False
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(168, 106)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(128, 60)
        Me.ExitButton.TabIndex = 1
        Me.ExitButton.Text = "EXIT"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'TensionZeroForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(320, 190)
        Me.ControlBox = False
        Me.Controls.Add(Me.TensionBox)
        Me.Controls.Add(Me.ZeroButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Name = "TensionZeroForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tension Zero"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TensionBox As System.Windows.Forms.TextBox
    Friend WithEvents ZeroButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
End Class
