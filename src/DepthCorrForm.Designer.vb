<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DepthCorrForm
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
    Friend WithEvents StrCorrText As System.Windows.Forms.TextBox
    Friend WithEvents StretchCorrButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.StrCorrText = New System.Windows.Forms.TextBox
        Me.StretchCorrButton = New System.Windows.Forms.Button
        Me.ExitButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'StrCorrText
        '
        Me.StrCorrText.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StrCorrText.Location = New System.Drawing.Point(208, 32)
        Me.StrCorrText.Name = "StrCorrText"
        Me.StrCorrText.ReadOnly = True
        Me.StrCorrText.Size = New System.Drawing.Size(112, 30)
        Me.StrCorrText.TabIndex = 14
        Me.StrCorrText.Text = ""
        Me.StrCorrText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'StretchCorrButton
        '
        Me.StretchCorrButton.BackColor = System.Drawing.SystemColors.Control
        Me.StretchCorrButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StretchCorrButton.Location = New System.Drawing.Point(16, 16)
        Me.StretchCorrButton.Name = "StretchCorrButton"
        Me.StretchCorrButton.Size = New System.Drawing.Size(128, 60)
        Me.StretchCorrButton.TabIndex = 13
        Me.StretchCorrButton.Text = "Stretch Correction"
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(104, 112)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(128, 60)
        Me.ExitButton.TabIndex = 15
        Me.ExitButton.Text = "EXIT"
        '
        'DepthCorrForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(336, 198)
        Me.ControlBox = False
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.StrCorrText)
        Me.Controls.Add(Me.StretchCorrButton)
        Me.Name = "DepthCorrForm"
        Me.Text = "Stretch Correction"
        Me.ResumeLayout(False)

    End Sub

End Class
