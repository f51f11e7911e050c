<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HeadTypeForm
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
        Me.HeadOtherRadioButton = New System.Windows.Forms.RadioButton
        Me.Head5KRadioButton = New System.Windows.Forms.RadioButton
        Me.HeadMakoRadioButton = New System.Windows.Forms.RadioButton
        Me.HeadMegaRadioButton = New System.Windows.Forms.RadioButton
        Me.HeadSharkRadioButton = New System.Windows.Forms.RadioButton
        Me.HeadHydRadioButton = New System.Windows.Forms.RadioButton
        Me.Head3KRadioButton = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(184, 242)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(136, 48)
        Me.ExitButton.TabIndex = 0
        Me.ExitButton.Text = "EXIT"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'HeadOtherRadioButton
        '
        Me.HeadOtherRadioButton.BackColor = System.Drawing.SystemColors.Control
        Me.HeadOtherRadioButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeadOtherRadioButton.Location = New System.Drawing.Point(24, 242)
        Me.HeadOtherRadioButton.Name = "HeadOtherRadioButton"
        Me.HeadOtherRadioButton.Size = New System.Drawing.Size(136, 48)
        Me.HeadOtherRadioButton.TabIndex = 1
        Me.HeadOtherRadioButton.Text = "Other"
        Me.HeadOtherRadioButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HeadOtherRadioButton.UseVisualStyleBackColor = False
        '
        'Head5KRadioButton
        '
        Me.Head5KRadioButton.BackColor = System.Drawing.SystemColors.Control
        Me.Head5KRadioButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Head5KRadioButton.Location = New System.Drawing.Point(24, 95)
        Me.Head5KRadioButton.Name = "Head5KRadioButton"
        Me.Head5KRadioButton.Size = New System.Drawing.Size(136, 48)
        Me.Head5KRadioButton.TabIndex = 2
        Me.Head5KRadioButton.Text = "5K"
        Me.Head5KRadioButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Head5KRadioButton.UseVisualStyleBackColor = False
        '
        'HeadMakoRadioButton
        '
        Me.HeadMakoRadioButton.BackColor = System.Drawing.SystemColors.Control
        Me.HeadMakoRadioButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeadMakoRadioButton.Location = New System.Drawing.Point(24, 168)
        Me.HeadMakoRadioButton.Name = "HeadMakoRadioButton"
        Me.HeadMakoRadioButton.Size = New System.Drawing.Size(136, 48)
        Me.HeadMakoRadioButton.TabIndex = 3
        Me.HeadMakoRadioButton.Text = "Mako"
        Me.HeadMakoRadioButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HeadMakoRadioButton.UseVisualStyleBackColor = False
        '
        'HeadMegaRadioButton
        '
        Me.HeadMegaRadioButton.BackColor = System.Drawing.SystemColors.Control
        Me.HeadMegaRadioButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeadMegaRadioButton.Location = New System.Drawing.Point(184, 95)
        Me.HeadMegaRadioButton.Name = "HeadMegaRadioButton"
        Me.HeadMegaRadioButton.Size = New System.Drawing.Size(136, 48)
        Me.HeadMegaRadioButton.TabIndex = 4
        Me.HeadMegaRadioButton.Text = "Megamouth"
        Me.HeadMegaRadioButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HeadMegaRadioButton.UseVisualStyleBackColor = False
        '
        'HeadSharkRadioButton
        '
        Me.HeadSharkRadioButton.BackColor = System.Drawing.SystemColors.Control
        Me.HeadSharkRadioButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeadSharkRadioButton.Location = New System.Drawing.Point(184, 24)
        Me.HeadSharkRadioButton.Name = "HeadSharkRadioButton"
        Me.HeadSharkRadioButton.Size = New System.Drawing.Size(136, 48)
        Me.HeadSharkRadioButton.TabIndex = 5
        Me.HeadSharkRadioButton.Text = "Shark"
        Me.HeadSharkRadioButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HeadSharkRadioButton.UseVisualStyleBackColor = False
        '
        'HeadHydRadioButton
        '
        Me.HeadHydRadioButton.BackColor = System.Drawing.SystemColors.Control
        Me.HeadHydRadioButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeadHydRadioButton.Location = New System.Drawing.Point(184, 168)
        Me.HeadHydRadioButton.Name = "HeadHydRadioButton"
        Me.HeadHydRadioButton.Size = New System.Drawing.Size(136, 48)
        Me.HeadHydRadioButton.TabIndex = 6
        Me.HeadHydRadioButton.Text = "HYD_SL"
        Me.HeadHydRadioButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HeadHydRadioButton.UseVisualStyleBackColor = False
        '
        'Head3KRadioButton
        '
        Me.Head3KRadioButton.BackColor = System.Drawing.SystemColors.Control
        Me.Head3KRadioButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Head3KRadioButton.Location = New System.Drawing.Point(24, 24)
        Me.Head3KRadioButton.Name = "Head3KRadioButton"
        Me.Head3KRadioButton.Size = New System.Drawing.Size(136, 48)
        Me.Head3KRadioButton.TabIndex = 7
        Me.Head3KRadioButton.Text = "3K"
        Me.Head3KRadioButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Head3KRadioButton.UseVisualStyleBackColor = False
        '
        'HeadTypeForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(344, 302)
        Me.ControlBox = False
        Me.Controls.Add(Me.Head3KRadioButton)
        Me.Controls.Add(Me.HeadHydRadioButton)
        Me.Controls.Add(Me.HeadSharkRadioButton)
        Me.Controls.Add(Me.HeadMegaRadioButton)
        Me.Controls.Add(Me.HeadMakoRadioButton)
        Me.Controls.Add(Me.Head5KRadioButton)
        Me.Controls.Add(Me.HeadOtherRadioButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Name = "HeadTypeForm"
        Me.Text = "Select Head Type"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents Head5KRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents HeadMakoRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents HeadMegaRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents HeadSharkRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents HeadOtherRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Head3KRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents HeadHydRadioButton As System.Windows.Forms.RadioButton
End Class
