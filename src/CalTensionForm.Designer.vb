<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalTensionForm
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents CurrentTensionLabel As System.Windows.Forms.Label
    Friend WithEvents TensionBox As System.Windows.Forms.TextBox
    Friend WithEvents CalButton As System.Windows.Forms.Button
    Friend WithEvents CancelExitButton As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CancelExitButton = New System.Windows.Forms.Button
        Me.CurrentTensionLabel = New System.Windows.Forms.Label
        Me.CalButton = New System.Windows.Forms.Button
        Me.TensionBox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'CancelExitButton
        '
        Me.CancelExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.CancelExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CancelExitButton.Location = New System.Drawing.Point(216, 112)
        Me.CancelExitButton.Name = "CancelExitButton"
        Me.CancelExitButton.Size = New System.Drawing.Size(176, 60)
        Me.CancelExitButton.TabIndex = 31
        Me.CancelExitButton.Text = "Cancel / Exit"
        '
        'CurrentTensionLabel
        '
        Me.CurrentTensionLabel.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentTensionLabel.Location = New System.Drawing.Point(136, 16)
        Me.CurrentTensionLabel.Name = "CurrentTensionLabel"
        Me.CurrentTensionLabel.Size = New System.Drawing.Size(144, 23)
        Me.CurrentTensionLabel.TabIndex = 30
        Me.CurrentTensionLabel.Text = "Current Tension"
        Me.CurrentTensionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CalButton
        '
        Me.CalButton.BackColor = System.Drawing.SystemColors.Control
        Me.CalButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalButton.Location = New System.Drawing.Point(16, 112)
        Me.CalButton.Name = "CalButton"
        Me.CalButton.Size = New System.Drawing.Size(176, 60)
        Me.CalButton.TabIndex = 29
        Me.CalButton.Text = "Calibrate"
        '
        'TensionBox
        '
        Me.TensionBox.Font = New System.Drawing.Font("Arial Black", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TensionBox.ForeColor = System.Drawing.Color.Red
        Me.TensionBox.Location = New System.Drawing.Point(144, 48)
        Me.TensionBox.Name = "TensionBox"
        Me.TensionBox.Size = New System.Drawing.Size(126, 37)
        Me.TensionBox.TabIndex = 28
        Me.TensionBox.Text = "99999"
        Me.TensionBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CalTensionForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Aqua
        Me.ClientSize = New System.Drawing.Size(408, 190)
        Me.ControlBox = False
        Me.Controls.Add(Me.CancelExitButton)
        Me.Controls.Add(Me.CurrentTensionLabel)
        Me.Controls.Add(Me.CalButton)
        Me.Controls.Add(Me.TensionBox)
        Me.Name = "CalTensionForm"
        Me.Text = "High Tension Calibration"
        Me.ResumeLayout(False)

    End Sub

End Class
