Partial Class ResponseForm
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

    Friend WithEvents NoButton As System.Windows.Forms.Button
    Friend WithEvents YesButton As System.Windows.Forms.Button
    Friend WithEvents ResponseLabel As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.NoButton = New System.Windows.Forms.Button
        Me.YesButton = New System.Windows.Forms.Button
        Me.ResponseLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'NoButton
        '
        Me.NoButton.BackColor = System.Drawing.SystemColors.Control
        Me.NoButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoButton.ForeColor = System.Drawing.Color.Red
        Me.NoButton.Location = New System.Drawing.Point(256, 72)
        Me.NoButton.Name = "NoButton"
        Me.NoButton.Size = New System.Drawing.Size(88, 56)
        Me.NoButton.TabIndex = 5
        Me.NoButton.Text = "NO"
        Me.NoButton.UseVisualStyleBackColor = False
        '
        'YesButton
        '
        Me.YesButton.BackColor = System.Drawing.SystemColors.Control
        Me.YesButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YesButton.ForeColor = System.Drawing.Color.Green
        Me.YesButton.Location = New System.Drawing.Point(88, 72)
        Me.YesButton.Name = "YesButton"
        Me.YesButton.Size = New System.Drawing.Size(88, 56)
        Me.YesButton.TabIndex = 4
        Me.YesButton.Text = "YES"
        Me.YesButton.UseVisualStyleBackColor = False
        '
        'ResponseLabel
        '
        Me.ResponseLabel.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResponseLabel.Location = New System.Drawing.Point(16, 9)
        Me.ResponseLabel.Name = "ResponseLabel"
        Me.ResponseLabel.Size = New System.Drawing.Size(408, 60)
        Me.ResponseLabel.TabIndex = 3
        Me.ResponseLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ResponseForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(432, 158)
        Me.ControlBox = False
        Me.Controls.Add(Me.NoButton)
        Me.Controls.Add(Me.YesButton)
        Me.Controls.Add(Me.ResponseLabel)
        Me.Name = "ResponseForm"
        Me.Text = "Response Required"
        Me.ResumeLayout(False)

    End Sub

End Class
