Partial Class HeadOtherParamsForm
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
    Friend WithEvents WheelSizeButton As System.Windows.Forms.Button
    Friend WithEvents StretchCoefButton As System.Windows.Forms.Button
    Friend WithEvents LineWeightButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.WheelSizeButton = New System.Windows.Forms.Button
        Me.StretchCoefButton = New System.Windows.Forms.Button
        Me.LineWeightButton = New System.Windows.Forms.Button
        Me.ExitButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'WheelSizeButton
        '
        Me.WheelSizeButton.BackColor = System.Drawing.SystemColors.Control
        Me.WheelSizeButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WheelSizeButton.Location = New System.Drawing.Point(16, 16)
        Me.WheelSizeButton.Name = "WheelSizeButton"
        Me.WheelSizeButton.Size = New System.Drawing.Size(115, 60)
        Me.WheelSizeButton.TabIndex = 42
        Me.WheelSizeButton.Text = "Wheel Size"
        '
        'StretchCoefButton
        '
        Me.StretchCoefButton.BackColor = System.Drawing.SystemColors.Control
        Me.StretchCoefButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StretchCoefButton.Location = New System.Drawing.Point(16, 96)
        Me.StretchCoefButton.Name = "StretchCoefButton"
        Me.StretchCoefButton.Size = New System.Drawing.Size(115, 60)
        Me.StretchCoefButton.TabIndex = 43
        Me.StretchCoefButton.Text = "Stretch Coef"
        '
        'LineWeightButton
        '
        Me.LineWeightButton.BackColor = System.Drawing.SystemColors.Control
        Me.LineWeightButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LineWeightButton.Location = New System.Drawing.Point(160, 16)
        Me.LineWeightButton.Name = "LineWeightButton"
        Me.LineWeightButton.Size = New System.Drawing.Size(115, 60)
        Me.LineWeightButton.TabIndex = 44
        Me.LineWeightButton.Text = "Line Weight"
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(160, 96)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(115, 60)
        Me.ExitButton.TabIndex = 45
        Me.ExitButton.Text = "EXIT"
        '
        'HeadOtherParamsForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(292, 182)
        Me.ControlBox = False
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.LineWeightButton)
        Me.Controls.Add(Me.StretchCoefButton)
        Me.Controls.Add(Me.WheelSizeButton)
        Me.Name = "HeadOtherParamsForm"
        Me.Text = "Head Other Parameters"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
