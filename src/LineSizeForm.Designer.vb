Partial Class LineSizeForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Line092Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line108Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line125Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line316Button As System.Windows.Forms.RadioButton
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents Line732Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line14Button As System.Windows.Forms.RadioButton
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Line092Button = New System.Windows.Forms.RadioButton
        Me.Line108Button = New System.Windows.Forms.RadioButton
        Me.Line125Button = New System.Windows.Forms.RadioButton
        Me.Line316Button = New System.Windows.Forms.RadioButton
        Me.ExitButton = New System.Windows.Forms.Button
        Me.Line732Button = New System.Windows.Forms.RadioButton
        Me.Line14Button = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'Line092Button
        '
        Me.Line092Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line092Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line092Button.Location = New System.Drawing.Point(40, 24)
        Me.Line092Button.Name = "Line092Button"
        Me.Line092Button.Size = New System.Drawing.Size(104, 48)
        Me.Line092Button.TabIndex = 0
        Me.Line092Button.Text = ".092"
        Me.Line092Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line092Button.UseVisualStyleBackColor = False
        '
        'Line108Button
        '
        Me.Line108Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line108Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line108Button.Location = New System.Drawing.Point(40, 96)
        Me.Line108Button.Name = "Line108Button"
        Me.Line108Button.Size = New System.Drawing.Size(104, 48)
        Me.Line108Button.TabIndex = 1
        Me.Line108Button.Text = ".108"
        Me.Line108Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line108Button.UseVisualStyleBackColor = False
        '
        'Line125Button
        '
        Me.Line125Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line125Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line125Button.Location = New System.Drawing.Point(40, 168)
        Me.Line125Button.Name = "Line125Button"
        Me.Line125Button.Size = New System.Drawing.Size(104, 48)
        Me.Line125Button.TabIndex = 2
        Me.Line125Button.Text = ".125"
        Me.Line125Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line125Button.UseVisualStyleBackColor = False
        '
        'Line316Button
        '
        Me.Line316Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line316Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line316Button.Location = New System.Drawing.Point(176, 24)
        Me.Line316Button.Name = "Line316Button"
        Me.Line316Button.Size = New System.Drawing.Size(104, 48)
        Me.Line316Button.TabIndex = 3
        Me.Line316Button.Text = "3-16"
        Me.Line316Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line316Button.UseVisualStyleBackColor = False
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(112, 240)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(104, 48)
        Me.ExitButton.TabIndex = 7
        Me.ExitButton.Text = "EXIT"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'Line732Button
        '
        Me.Line732Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line732Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line732Button.Location = New System.Drawing.Point(176, 96)
        Me.Line732Button.Name = "Line732Button"
        Me.Line732Button.Size = New System.Drawing.Size(104, 48)
        Me.Line732Button.TabIndex = 8
        Me.Line732Button.Text = "7-32"
        Me.Line732Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line732Button.UseVisualStyleBackColor = False
        '
        'Line14Button
        '
        Me.Line14Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line14Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line14Button.Location = New System.Drawing.Point(176, 168)
        Me.Line14Button.Name = "Line14Button"
        Me.Line14Button.Size = New System.Drawing.Size(104, 48)
        Me.Line14Button.TabIndex = 9
        Me.Line14Button.Text = "1-4"
        Me.Line14Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line14Button.UseVisualStyleBackColor = False
        '
        'LineSizeForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(328, 302)
        Me.ControlBox = False
        Me.Controls.Add(Me.Line14Button)
        Me.Controls.Add(Me.Line732Button)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.Line316Button)
        Me.Controls.Add(Me.Line125Button)
        Me.Controls.Add(Me.Line108Button)
        Me.Controls.Add(Me.Line092Button)
        Me.Name = "LineSizeForm"
        Me.Text = "Line Sizes For Shark/Megamouth/HYD_SL"
        Me.ResumeLayout(False)

    End Sub

End Class
