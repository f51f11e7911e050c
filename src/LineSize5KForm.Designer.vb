Partial Class LineSize5KForm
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents Line316Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line732Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line516Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line716Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line14Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line1532Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line472Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line932Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line38Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line484Button As System.Windows.Forms.RadioButton
    Friend WithEvents Line492Button As System.Windows.Forms.RadioButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ExitButton = New System.Windows.Forms.Button
        Me.Line316Button = New System.Windows.Forms.RadioButton
        Me.Line732Button = New System.Windows.Forms.RadioButton
        Me.Line516Button = New System.Windows.Forms.RadioButton
        Me.Line14Button = New System.Windows.Forms.RadioButton
        Me.Line716Button = New System.Windows.Forms.RadioButton
        Me.Line1532Button = New System.Windows.Forms.RadioButton
        Me.Line472Button = New System.Windows.Forms.RadioButton
        Me.Line932Button = New System.Windows.Forms.RadioButton
        Me.Line38Button = New System.Windows.Forms.RadioButton
        Me.Line484Button = New System.Windows.Forms.RadioButton
        Me.Line492Button = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(280, 240)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(104, 48)
        Me.ExitButton.TabIndex = 0
        Me.ExitButton.Text = "EXIT"
        '
        'Line316Button
        '
        Me.Line316Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line316Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line316Button.Location = New System.Drawing.Point(24, 24)
        Me.Line316Button.Name = "Line316Button"
        Me.Line316Button.Size = New System.Drawing.Size(104, 48)
        Me.Line316Button.TabIndex = 1
        Me.Line316Button.Text = "3/16"
        Me.Line316Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line732Button
        '
        Me.Line732Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line732Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line732Button.Location = New System.Drawing.Point(24, 96)
        Me.Line732Button.Name = "Line732Button"
        Me.Line732Button.Size = New System.Drawing.Size(104, 48)
        Me.Line732Button.TabIndex = 2
        Me.Line732Button.Text = "7/32"
        Me.Line732Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line516Button
        '
        Me.Line516Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line516Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line516Button.Location = New System.Drawing.Point(152, 24)
        Me.Line516Button.Name = "Line516Button"
        Me.Line516Button.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line516Button.Size = New System.Drawing.Size(104, 48)
        Me.Line516Button.TabIndex = 3
        Me.Line516Button.Text = "5/16"
        Me.Line516Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line14Button
        '
        Me.Line14Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line14Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line14Button.Location = New System.Drawing.Point(24, 168)
        Me.Line14Button.Name = "Line14Button"
        Me.Line14Button.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line14Button.Size = New System.Drawing.Size(104, 48)
        Me.Line14Button.TabIndex = 4
        Me.Line14Button.Text = "1/4"
        Me.Line14Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line716Button
        '
        Me.Line716Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line716Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line716Button.Location = New System.Drawing.Point(152, 168)
        Me.Line716Button.Name = "Line716Button"
        Me.Line716Button.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line716Button.Size = New System.Drawing.Size(104, 48)
        Me.Line716Button.TabIndex = 5
        Me.Line716Button.Text = "7/16"
        Me.Line716Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line1532Button
        '
        Me.Line1532Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line1532Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line1532Button.Location = New System.Drawing.Point(152, 240)
        Me.Line1532Button.Name = "Line1532Button"
        Me.Line1532Button.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line1532Button.Size = New System.Drawing.Size(104, 48)
        Me.Line1532Button.TabIndex = 6
        Me.Line1532Button.Text = "15/32"
        Me.Line1532Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line472Button
        '
        Me.Line472Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line472Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line472Button.Location = New System.Drawing.Point(280, 24)
        Me.Line472Button.Name = "Line472Button"
        Me.Line472Button.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line472Button.Size = New System.Drawing.Size(104, 48)
        Me.Line472Button.TabIndex = 7
        Me.Line472Button.Text = ".472"
        Me.Line472Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line932Button
        '
        Me.Line932Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line932Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line932Button.Location = New System.Drawing.Point(24, 240)
        Me.Line932Button.Name = "Line932Button"
        Me.Line932Button.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line932Button.Size = New System.Drawing.Size(104, 48)
        Me.Line932Button.TabIndex = 8
        Me.Line932Button.Text = "9/32"
        Me.Line932Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line38Button
        '
        Me.Line38Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line38Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line38Button.Location = New System.Drawing.Point(152, 96)
        Me.Line38Button.Name = "Line38Button"
        Me.Line38Button.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line38Button.Size = New System.Drawing.Size(104, 48)
        Me.Line38Button.TabIndex = 9
        Me.Line38Button.Text = "3/8"
        Me.Line38Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line484Button
        '
        Me.Line484Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line484Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line484Button.Location = New System.Drawing.Point(280, 96)
        Me.Line484Button.Name = "Line484Button"
        Me.Line484Button.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line484Button.Size = New System.Drawing.Size(104, 48)
        Me.Line484Button.TabIndex = 10
        Me.Line484Button.Text = ".484"
        Me.Line484Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line492Button
        '
        Me.Line492Button.BackColor = System.Drawing.SystemColors.Control
        Me.Line492Button.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line492Button.Location = New System.Drawing.Point(280, 168)
        Me.Line492Button.Name = "Line492Button"
        Me.Line492Button.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line492Button.Size = New System.Drawing.Size(104, 48)
        Me.Line492Button.TabIndex = 11
        Me.Line492Button.Text = ".492"
        Me.Line492Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LineSize5KForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(408, 310)
        Me.ControlBox = False
        Me.Controls.Add(Me.Line492Button)
        Me.Controls.Add(Me.Line484Button)
        Me.Controls.Add(Me.Line38Button)
        Me.Controls.Add(Me.Line932Button)
        Me.Controls.Add(Me.Line472Button)
        Me.Controls.Add(Me.Line1532Button)
        Me.Controls.Add(Me.Line716Button)
        Me.Controls.Add(Me.Line14Button)
        Me.Controls.Add(Me.Line516Button)
        Me.Controls.Add(Me.Line732Button)
        Me.Controls.Add(Me.Line316Button)
        Me.Controls.Add(Me.ExitButton)
        Me.Name = "LineSize5KForm"
        Me.Text = "Line Sizes For 5K Head"
        Me.ResumeLayout(False)

    End Sub

End Class
