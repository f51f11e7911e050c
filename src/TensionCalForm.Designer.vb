<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TensionCalForm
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

    Friend WithEvents Subnote As System.Windows.Forms.Label
    Friend WithEvents TenCalButton As System.Windows.Forms.Button
    Friend WithEvents Item6 As System.Windows.Forms.Label
    Friend WithEvents Item5 As System.Windows.Forms.Label
    Friend WithEvents TenZeroButton As System.Windows.Forms.Button
    Friend WithEvents Item4 As System.Windows.Forms.Label
    Friend WithEvents Item3 As System.Windows.Forms.Label
    Friend WithEvents Item2 As System.Windows.Forms.Label
    Friend WithEvents Item1 As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ExitButton As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ExitButton = New System.Windows.Forms.Button
        Me.Subnote = New System.Windows.Forms.Label
        Me.TenCalButton = New System.Windows.Forms.Button
        Me.Item6 = New System.Windows.Forms.Label
        Me.Item5 = New System.Windows.Forms.Label
        Me.TenZeroButton = New System.Windows.Forms.Button
        Me.Item4 = New System.Windows.Forms.Label
        Me.Item3 = New System.Windows.Forms.Label
        Me.Item2 = New System.Windows.Forms.Label
        Me.Item1 = New System.Windows.Forms.Label
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(128, 288)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(115, 60)
        Me.ExitButton.TabIndex = 22
        Me.ExitButton.Text = "EXIT"
        '
        'Subnote
        '
        Me.Subnote.Location = New System.Drawing.Point(8, 368)
        Me.Subnote.Name = "Subnote"
        Me.Subnote.Size = New System.Drawing.Size(344, 32)
        Me.Subnote.TabIndex = 21
        Me.Subnote.Text = "Steps 1 - 4 should be done before each run.                                                                            Steps 5 and 6 need to be done only at the beginning of each job."
        '
        'TenCalButton
        '
        Me.TenCalButton.BackColor = System.Drawing.SystemColors.Control
        Me.TenCalButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.TenCalButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenCalButton.Location = New System.Drawing.Point(208, 152)
        Me.TenCalButton.Name = "TenCalButton"
        Me.TenCalButton.Size = New System.Drawing.Size(115, 60)
        Me.TenCalButton.TabIndex = 20
        Me.TenCalButton.Text = "TENSION CAL"
        '
        'Item6
        '
        Me.Item6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Item6.Location = New System.Drawing.Point(80, 256)
        Me.Item6.Name = "Item6"
        Me.Item6.Size = New System.Drawing.Size(200, 16)
        Me.Item6.TabIndex = 19
        Me.Item6.Text = "6.  Press Tension Cal Button"
        '
        'Item5
        '
        Me.Item5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Item5.Location = New System.Drawing.Point(80, 232)
        Me.Item5.Name = "Item5"
        Me.Item5.Size = New System.Drawing.Size(272, 16)
        Me.Item5.TabIndex = 18
        Me.Item5.Text = "5.  Set computer system to read cal value"
        '
        'TenZeroButton
        '
        Me.TenZeroButton.BackColor = System.Drawing.SystemColors.Control
        Me.TenZeroButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.TenZeroButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenZeroButton.Location = New System.Drawing.Point(40, 152)
        Me.TenZeroButton.Name = "TenZeroButton"
        Me.TenZeroButton.Size = New System.Drawing.Size(115, 60)
        Me.TenZeroButton.TabIndex = 17
        Me.TenZeroButton.Text = "TENSION ZERO"
        '
        'Item4
        '
        Me.Item4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Item4.Location = New System.Drawing.Point(80, 120)
        Me.Item4.Name = "Item4"
        Me.Item4.Size = New System.Drawing.Size(248, 16)
        Me.Item4.TabIndex = 16
        Me.Item4.Text = "4.  Press zero after tension stabilizes"
        '
        'Item3
        '
        Me.Item3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Item3.Location = New System.Drawing.Point(80, 96)
        Me.Item3.Name = "Item3"
        Me.Item3.Size = New System.Drawing.Size(256, 16)
        Me.Item3.TabIndex = 15
        Me.Item3.Text = "3.  Set computer system to read zero"
        '
        'Item2
        '
        Me.Item2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Item2.Location = New System.Drawing.Point(80, 72)
        Me.Item2.Name = "Item2"
        Me.Item2.Size = New System.Drawing.Size(192, 16)
        Me.Item2.TabIndex = 14
        Me.Item2.Text = "2.  Lay line slack on ground"
        '
        'Item1
        '
        Me.Item1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Item1.Location = New System.Drawing.Point(80, 48)
        Me.Item1.Name = "Item1"
        Me.Item1.Size = New System.Drawing.Size(160, 16)
        Me.Item1.TabIndex = 13
        Me.Item1.Text = "1.  Install line in head"
        '
        'TitleLabel
        '
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(56, 0)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(256, 48)
        Me.TitleLabel.TabIndex = 12
        Me.TitleLabel.Text = "Tension Calibrate Procedure"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TensionCalForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(360, 414)
        Me.ControlBox = False
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.Subnote)
        Me.Controls.Add(Me.TenCalButton)
        Me.Controls.Add(Me.Item6)
        Me.Controls.Add(Me.Item5)
        Me.Controls.Add(Me.TenZeroButton)
        Me.Controls.Add(Me.Item4)
        Me.Controls.Add(Me.Item3)
        Me.Controls.Add(Me.Item2)
        Me.Controls.Add(Me.Item1)
        Me.Controls.Add(Me.TitleLabel)
        Me.Name = "TensionCalForm"
        Me.Text = "Tension Calibrate"
        Me.ResumeLayout(False)

    End Sub

End Class
