<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LineSizeMakoForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents Line14Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line516Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line732Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line316Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line125Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line108Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line092Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line140Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line150Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line160Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line932Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line137Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line153Button As System.Windows.Forms.RadioButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ExitButton = New System.Windows.Forms.Button
        Me.Line14Button = New System.Windows.Forms.RadioButton
        Me.Line516Button = New System.Windows.Forms.RadioButton
        Me.Line732Button = New System.Windows.Forms.RadioButton
        Me.Line316Button = New System.Windows.Forms.RadioButton
        Me.Line125Button = New System.Windows.Forms.RadioButton
        Me.Line108Button = New System.Windows.Forms.RadioButton
        Me.Line092Button = New System.Windows.Forms.RadioButton
        Me.Line140Button = New System.Windows.Forms.RadioButton
        Me.Line150Button = New System.Windows.Forms.RadioButton
        Me.Line160Button = New System.Windows.Forms.RadioButton
        Me.Line932Button = New System.Windows.Forms.RadioButton
        Me.Line137Button = New System.Windows.Forms.RadioButton
        Me.Line153Button = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(280, 272)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(104, 48)
        Me.ExitButton.TabIndex = 15
        Me.ExitButton.Text = "EXIT"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'Line14Button
        '
        Me.Line14Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line14Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line14Button.Location = New System.Drawing.Point(280, 16)
        Me.Line14Button.Name = "Line14Button"
        Me.Line14Button.Size = New System.Drawing.Size(104, 48)
        Me.Line14Button.TabIndex = 14
        Me.Line14Button.Text = "1-4"
        Me.Line14Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line14Button.UseVisualStyleBackColor = False
        '
        'Line516Button
        '
        Me.Line516Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line516Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line516Button.Location = New System.Drawing.Point(280, 144)
        Me.Line516Button.Name = "Line516Button"
        Me.Line516Button.Size = New System.Drawing.Size(104, 48)
        Me.Line516Button.TabIndex = 13
        Me.Line516Button.Text = "5-16"
        Me.Line516Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line516Button.UseVisualStyleBackColor = False
        '
        'Line732Button
        '
        Me.Line732Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line732Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line732Button.Location = New System.Drawing.Point(152, 272)
        Me.Line732Button.Name = "Line732Button"
        Me.Line732Button.Size = New System.Drawing.Size(104, 48)
        Me.Line732Button.TabIndex = 12
        Me.Line732Button.Text = "7-32"
        Me.Line732Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line732Button.UseVisualStyleBackColor = False
        '
        'Line316Button
        '
        Me.Line316Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line316Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line316Button.Location = New System.Drawing.Point(152, 208)
        Me.Line316Button.Name = "Line316Button"
        Me.Line316Button.Size = New System.Drawing.Size(104, 48)
        Me.Line316Button.TabIndex = 11
        Me.Line316Button.Text = "3-16"
        Me.Line316Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line316Button.UseVisualStyleBackColor = False
        '
        'Line125Button
        '
        Me.Line125Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line125Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line125Button.Location = New System.Drawing.Point(24, 144)
        Me.Line125Button.Name = "Line125Button"
        Me.Line125Button.Size = New System.Drawing.Size(104, 48)
        Me.Line125Button.TabIndex = 10
        Me.Line125Button.Text = ".125"
        Me.Line125Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line125Button.UseVisualStyleBackColor = False
        '
        'Line108Button
        '
        Me.Line108Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line108Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line108Button.Location = New System.Drawing.Point(24, 80)
        Me.Line108Button.Name = "Line108Button"
        Me.Line108Button.Size = New System.Drawing.Size(104, 48)
        Me.Line108Button.TabIndex = 9
        Me.Line108Button.Text = ".108"
        Me.Line108Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line108Button.UseVisualStyleBackColor = False
        '
        'Line092Button
        '
        Me.Line092Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line092Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line092Button.Location = New System.Drawing.Point(24, 16)
        Me.Line092Button.Name = "Line092Button"
        Me.Line092Button.Size = New System.Drawing.Size(104, 48)
        Me.Line092Button.TabIndex = 8
        Me.Line092Button.Text = ".092"
        Me.Line092Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line092Button.UseVisualStyleBackColor = False
        '
        'Line140Button
        '
        Me.Line140Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line140Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line140Button.Location = New System.Drawing.Point(24, 272)
        Me.Line140Button.Name = "Line140Button"
        Me.Line140Button.Size = New System.Drawing.Size(104, 48)
        Me.Line140Button.TabIndex = 16
        Me.Line140Button.Text = ".140"
        Me.Line140Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line140Button.UseVisualStyleBackColor = False
        '
        'Line150Button
        '
        Me.Line150Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line150Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line150Button.Location = New System.Drawing.Point(152, 16)
        Me.Line150Button.Name = "Line150Button"
        Me.Line150Button.Size = New System.Drawing.Size(104, 48)
        Me.Line150Button.TabIndex = 17
        Me.Line150Button.Text = ".150"
        Me.Line150Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line150Button.UseVisualStyleBackColor = False
        '
        'Line160Button
        '
        Me.Line160Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line160Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line160Button.Location = New System.Drawing.Point(152, 144)
        Me.Line160Button.Name = "Line160Button"
        Me.Line160Button.Size = New System.Drawing.Size(104, 48)
        Me.Line160Button.TabIndex = 18
        Me.Line160Button.Text = ".160"
        Me.Line160Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line160Button.UseVisualStyleBackColor = False
        '
        'Line932Button
        '
        Me.Line932Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line932Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line932Button.Location = New System.Drawing.Point(280, 80)
        Me.Line932Button.Name = "Line932Button"
        Me.Line932Button.Size = New System.Drawing.Size(104, 48)
        Me.Line932Button.TabIndex = 19
        Me.Line932Button.Text = "9-32"
        Me.Line932Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line932Button.UseVisualStyleBackColor = False
        '
        'Line137Button
        '
        Me.Line137Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line137Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line137Button.Location = New System.Drawing.Point(24, 208)
        Me.Line137Button.Name = "Line137Button"
        Me.Line137Button.Size = New System.Drawing.Size(104, 48)
        Me.Line137Button.TabIndex = 20
        Me.Line137Button.Text = ".137"
        Me.Line137Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line137Button.UseVisualStyleBackColor = False
        '
        'Line153Button
        '
        Me.Line153Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line153Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line153Button.Location = New System.Drawing.Point(152, 80)
        Me.Line153Button.Name = "Line153Button"
        Me.Line153Button.Size = New System.Drawing.Size(104, 48)
        Me.Line153Button.TabIndex = 21
        Me.Line153Button.Text = ".153"
        Me.Line153Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line153Button.UseVisualStyleBackColor = False
        '
        'LineSizeMakoForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Aqua
        Me.ClientSize = New System.Drawing.Size(408, 339)
        Me.ControlBox = False
        Me.Controls.Add(Me.Line153Button)
        Me.Controls.Add(Me.Line137Button)
        Me.Controls.Add(Me.Line932Button)
        Me.Controls.Add(Me.Line160Button)
        Me.Controls.Add(Me.Line150Button)
        Me.Controls.Add(Me.Line140Button)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.Line14Button)
        Me.Controls.Add(Me.Line516Button)
        Me.Controls.Add(Me.Line732Button)
        Me.Controls.Add(Me.Line316Button)
        Me.Controls.Add(Me.Line125Button)
        Me.Controls.Add(Me.Line108Button)
        Me.Controls.Add(Me.Line092Button)
        Me.Name = "LineSizeMakoForm"
        Me.Text = "Line Sizes For Mako Head"
        Me.ResumeLayout(False)

    End Sub
End Class
