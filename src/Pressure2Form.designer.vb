Partial Class Pressure2Form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents FullscaleButton As System.Windows.Forms.Button
    Friend WithEvents ZeroButton As System.Windows.Forms.Button
    Friend WithEvents NameButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents PressEnableText As System.Windows.Forms.TextBox
    Friend WithEvents PressureEnableButton As System.Windows.Forms.Button
    Friend WithEvents PressureGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents BARButton As System.Windows.Forms.RadioButton
    Friend WithEvents KPaButton As System.Windows.Forms.RadioButton
    Friend WithEvents PSIButton As System.Windows.Forms.RadioButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FullscaleButton = New System.Windows.Forms.Button
        Me.ZeroButton = New System.Windows.Forms.Button
        Me.NameButton = New System.Windows.Forms.Button
        Me.ExitButton = New System.Windows.Forms.Button
        Me.PressEnableText = New System.Windows.Forms.TextBox
        Me.PressureEnableButton = New System.Windows.Forms.Button
        Me.PressureGroupBox = New System.Windows.Forms.GroupBox
        Me.BARButton = New System.Windows.Forms.RadioButton
        Me.KPaButton = New System.Windows.Forms.RadioButton
        Me.PSIButton = New System.Windows.Forms.RadioButton
        Me.PressureGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'FullscaleButton
        '
        Me.FullscaleButton.BackColor = System.Drawing.SystemColors.Control
        Me.FullscaleButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FullscaleButton.Location = New System.Drawing.Point(216, 88)
        Me.FullscaleButton.Name = "FullscaleButton"
        Me.FullscaleButton.Size = New System.Drawing.Size(116, 48)
        Me.FullscaleButton.TabIndex = 7
        Me.FullscaleButton.Text = "Fullscale"
        '
        'ZeroButton
        '
        Me.ZeroButton.BackColor = System.Drawing.SystemColors.Control
        Me.ZeroButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZeroButton.Location = New System.Drawing.Point(16, 88)
        Me.ZeroButton.Name = "ZeroButton"
        Me.ZeroButton.Size = New System.Drawing.Size(116, 48)
        Me.ZeroButton.TabIndex = 6
        Me.ZeroButton.Text = "Zero"
        '
        'NameButton
        '
        Me.NameButton.BackColor = System.Drawing.SystemColors.Control
        Me.NameButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameButton.Location = New System.Drawing.Point(16, 288)
        Me.NameButton.Name = "NameButton"
        Me.NameButton.Size = New System.Drawing.Size(116, 48)
        Me.NameButton.TabIndex = 5
        Me.NameButton.Text = "Name"
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(216, 288)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(116, 48)
        Me.ExitButton.TabIndex = 4
        Me.ExitButton.Text = "EXIT"
        '
        'PressEnableText
        '
        Me.PressEnableText.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PressEnableText.Location = New System.Drawing.Point(216, 24)
        Me.PressEnableText.Name = "PressEnableText"
        Me.PressEnableText.ReadOnly = True
        Me.PressEnableText.Size = New System.Drawing.Size(116, 30)
        Me.PressEnableText.TabIndex = 18
        Me.PressEnableText.Text = ""
        Me.PressEnableText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PressureEnableButton
        '
        Me.PressureEnableButton.BackColor = System.Drawing.SystemColors.Control
        Me.PressureEnableButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PressureEnableButton.Location = New System.Drawing.Point(16, 16)
        Me.PressureEnableButton.Name = "PressureEnableButton"
        Me.PressureEnableButton.Size = New System.Drawing.Size(116, 48)
        Me.PressureEnableButton.TabIndex = 17
        Me.PressureEnableButton.Text = "En/Disable"
        '
        'PressureGroupBox
        '
        Me.PressureGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PressureGroupBox.Controls.Add(Me.BARButton)
        Me.PressureGroupBox.Controls.Add(Me.KPaButton)
        Me.PressureGroupBox.Controls.Add(Me.PSIButton)
        Me.PressureGroupBox.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PressureGroupBox.Location = New System.Drawing.Point(16, 160)
        Me.PressureGroupBox.Name = "PressureGroupBox"
        Me.PressureGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PressureGroupBox.Size = New System.Drawing.Size(320, 112)
        Me.PressureGroupBox.TabIndex = 20
        Me.PressureGroupBox.TabStop = False
        Me.PressureGroupBox.Text = "PRESSURE UNITS"
        '
        'BARButton
        '
        Me.BARButton.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BARButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BARButton.Location = New System.Drawing.Point(224, 32)
        Me.BARButton.Name = "BARButton"
        Me.BARButton.Size = New System.Drawing.Size(80, 64)
        Me.BARButton.TabIndex = 2
        Me.BARButton.Text = "BAR"
        '
        'KPaButton
        '
        Me.KPaButton.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.KPaButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KPaButton.Location = New System.Drawing.Point(120, 32)
        Me.KPaButton.Name = "KPaButton"
        Me.KPaButton.Size = New System.Drawing.Size(80, 64)
        Me.KPaButton.TabIndex = 1
        Me.KPaButton.Text = " KPa"
        '
        'PSIButton
        '
        Me.PSIButton.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.PSIButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSIButton.Location = New System.Drawing.Point(16, 32)
        Me.PSIButton.Name = "PSIButton"
        Me.PSIButton.Size = New System.Drawing.Size(80, 64)
        Me.PSIButton.TabIndex = 0
        Me.PSIButton.Text = "PSI"
        '
        'Pressure2Form
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(352, 350)
        Me.ControlBox = False
        Me.Controls.Add(Me.PressureGroupBox)
        Me.Controls.Add(Me.PressEnableText)
        Me.Controls.Add(Me.PressureEnableButton)
        Me.Controls.Add(Me.FullscaleButton)
        Me.Controls.Add(Me.ZeroButton)
        Me.Controls.Add(Me.NameButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Name = "Pressure2Form"
        Me.Text = "Pressure 2 Setup"
        Me.PressureGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
