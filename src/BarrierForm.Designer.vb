<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BarrierForm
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
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents BarrierText As System.Windows.Forms.TextBox
    Friend WithEvents BarrierSelectButton As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ExitButton = New System.Windows.Forms.Button
        Me.BarrierText = New System.Windows.Forms.TextBox
        Me.BarrierSelectButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(124, 128)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(128, 60)
        Me.ExitButton.TabIndex = 18
        Me.ExitButton.Text = "EXIT"
        '
        'BarrierText
        '
        Me.BarrierText.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarrierText.Location = New System.Drawing.Point(228, 48)
        Me.BarrierText.Name = "BarrierText"
        Me.BarrierText.ReadOnly = True
        Me.BarrierText.Size = New System.Drawing.Size(112, 30)
        Me.BarrierText.TabIndex = 17
        Me.BarrierText.Text = ""
        Me.BarrierText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BarrierSelectButton
        '
        Me.BarrierSelectButton.BackColor = System.Drawing.SystemColors.Control
        Me.BarrierSelectButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarrierSelectButton.Location = New System.Drawing.Point(36, 32)
        Me.BarrierSelectButton.Name = "BarrierSelectButton"
        Me.BarrierSelectButton.Size = New System.Drawing.Size(128, 60)
        Me.BarrierSelectButton.TabIndex = 16
        Me.BarrierSelectButton.Text = "I. S. Barrier In Use"
        '
        'BarrierForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(376, 214)
        Me.ControlBox = False
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.BarrierText)
        Me.Controls.Add(Me.BarrierSelectButton)
        Me.Name = "BarrierForm"
        Me.Text = "I.S. Barrier Select"
        Me.ResumeLayout(False)

    End Sub

End Class
