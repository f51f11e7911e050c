<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartJobForm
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
        Me.UnitNumberLabel = New System.Windows.Forms.Label
        Me.UnitNumberTextBox = New System.Windows.Forms.TextBox
        Me.WirelineOperatorLabel = New System.Windows.Forms.Label
        Me.WirelineOperatorTextBox = New System.Windows.Forms.TextBox
        Me.StartButton = New System.Windows.Forms.Button
        Me.ExitButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'UnitNumberLabel
        '
        Me.UnitNumberLabel.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitNumberLabel.Location = New System.Drawing.Point(12, 20)
        Me.UnitNumberLabel.Name = "UnitNumberLabel"
        Me.UnitNumberLabel.Size = New System.Drawing.Size(150, 30)
        Me.UnitNumberLabel.TabIndex = 0
        Me.UnitNumberLabel.Text = "Unit Number:"
        '
        'UnitNumberTextBox
        '
        Me.UnitNumberTextBox.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitNumberTextBox.Location = New System.Drawing.Point(170, 16)
        Me.UnitNumberTextBox.Name = "UnitNumberTextBox"
        Me.UnitNumberTextBox.Size = New System.Drawing.Size(236, 30)
        Me.UnitNumberTextBox.TabIndex = 1
        '
        'WirelineOperatorLabel
        '
        Me.WirelineOperatorLabel.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WirelineOperatorLabel.Location = New System.Drawing.Point(12, 70)
        Me.WirelineOperatorLabel.Name = "WirelineOperatorLabel"
        Me.WirelineOperatorLabel.Size = New System.Drawing.Size(150, 30)
        Me.WirelineOperatorLabel.TabIndex = 2
        Me.WirelineOperatorLabel.Text = "Operator:"
        '
        'WirelineOperatorTextBox
        '
        Me.WirelineOperatorTextBox.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WirelineOperatorTextBox.Location = New System.Drawing.Point(170, 66)
        Me.WirelineOperatorTextBox.Name = "WirelineOperatorTextBox"
        Me.WirelineOperatorTextBox.Size = New System.Drawing.Size(236, 30)
        Me.WirelineOperatorTextBox.TabIndex = 3
        '
        'StartButton
        '
        Me.StartButton.BackColor = System.Drawing.SystemColors.Control
        Me.StartButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartButton.ForeColor = System.Drawing.Color.Green
        Me.StartButton.Location = New System.Drawing.Point(64, 140)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(128, 60)
        Me.StartButton.TabIndex = 9
        Me.StartButton.Text = "START JOB"
        Me.StartButton.UseVisualStyleBackColor = False
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(228, 140)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(128, 60)
        Me.ExitButton.TabIndex = 4
        Me.ExitButton.Text = "EXIT"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'StartJobForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(420, 230)
        Me.ControlBox = False
        Me.Controls.Add(Me.UnitNumberLabel)
        Me.Controls.Add(Me.UnitNumberTextBox)
        Me.Controls.Add(Me.WirelineOperatorLabel)
        Me.Controls.Add(Me.WirelineOperatorTextBox)
        Me.Controls.Add(Me.StartButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Name = "StartJobForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Start Job"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UnitNumberLabel As System.Windows.Forms.Label
    Friend WithEvents UnitNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WirelineOperatorLabel As System.Windows.Forms.Label
    Friend WithEvents WirelineOperatorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StartButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
End Class
