<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LineSizeForm3K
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
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.Button1_4 = New System.Windows.Forms.RadioButton()
        Me.Button3_8 = New System.Windows.Forms.RadioButton()
        Me.Button5_16 = New System.Windows.Forms.RadioButton()
        Me.Button9_32 = New System.Windows.Forms.RadioButton()
        Me.Button7_32 = New System.Windows.Forms.RadioButton()
        Me.Button3_16 = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Orange
        Me.ExitButton.Location = New System.Drawing.Point(119, 286)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(115, 60)
        Me.ExitButton.TabIndex = 23
        Me.ExitButton.Text = "EXIT"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'Button1_4
        '
        Me.Button1_4.BackColor = System.Drawing.SystemColors.Control
        Me.Button1_4.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1_4.Location = New System.Drawing.Point(39, 205)
        Me.Button1_4.Name = "Button1_4"
        Me.Button1_4.Size = New System.Drawing.Size(115, 60)
        Me.Button1_4.TabIndex = 22
        Me.Button1_4.Text = "1-4"""
        Me.Button1_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button1_4.UseVisualStyleBackColor = False
        '
        'Button3_8
        '
        Me.Button3_8.BackColor = System.Drawing.SystemColors.Control
        Me.Button3_8.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3_8.Location = New System.Drawing.Point(198, 205)
        Me.Button3_8.Name = "Button3_8"
        Me.Button3_8.Size = New System.Drawing.Size(115, 60)
        Me.Button3_8.TabIndex = 21
        Me.Button3_8.Text = "3-8"""
        Me.Button3_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button3_8.UseVisualStyleBackColor = False
        '
        'Button5_16
        '
        Me.Button5_16.BackColor = System.Drawing.SystemColors.Control
        Me.Button5_16.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5_16.Location = New System.Drawing.Point(198, 117)
        Me.Button5_16.Name = "Button5_16"
        Me.Button5_16.Size = New System.Drawing.Size(115, 60)
        Me.Button5_16.TabIndex = 20
        Me.Button5_16.Text = "5-16"""
        Me.Button5_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button5_16.UseVisualStyleBackColor = False
        '
        'Button9_32
        '
        Me.Button9_32.BackColor = System.Drawing.SystemColors.Control
        Me.Button9_32.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9_32.Location = New System.Drawing.Point(198, 29)
        Me.Button9_32.Name = "Button9_32"
        Me.Button9_32.Size = New System.Drawing.Size(115, 60)
        Me.Button9_32.TabIndex = 19
        Me.Button9_32.Text = "9-32"""
        Me.Button9_32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button9_32.UseVisualStyleBackColor = False
        '
        'Button7_32
        '
        Me.Button7_32.BackColor = System.Drawing.SystemColors.Control
        Me.Button7_32.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7_32.Location = New System.Drawing.Point(39, 117)
        Me.Button7_32.Name = "Button7_32"
        Me.Button7_32.Size = New System.Drawing.Size(115, 60)
        Me.Button7_32.TabIndex = 18
        Me.Button7_32.Text = "7-32"""
        Me.Button7_32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button7_32.UseVisualStyleBackColor = False
        '
        'Button3_16
        '
        Me.Button3_16.BackColor = System.Drawing.SystemColors.Control
        Me.Button3_16.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3_16.Location = New System.Drawing.Point(39, 29)
        Me.Button3_16.Name = "Button3_16"
        Me.Button3_16.Size = New System.Drawing.Size(115, 60)
        Me.Button3_16.TabIndex = 24
        Me.Button3_16.Text = "3-16"""
        Me.Button3_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button3_16.UseVisualStyleBackColor = False
        '
        'LineSizeForm3K
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(360, 372)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button3_16)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.Button1_4)
        Me.Controls.Add(Me.Button3_8)
        Me.Controls.Add(Me.Button5_16)
        Me.Controls.Add(Me.Button9_32)
        Me.Controls.Add(Me.Button7_32)
        Me.Name = "LineSizeForm3K"
        Me.Text = "Line Sizes For 3K Head"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents Button1_4 As System.Windows.Forms.RadioButton
    Friend WithEvents Button3_8 As System.Windows.Forms.RadioButton
    Friend WithEvents Button5_16 As System.Windows.Forms.RadioButton
    Friend WithEvents Button9_32 As System.Windows.Forms.RadioButton
    Friend WithEvents Button7_32 As System.Windows.Forms.RadioButton
    Friend WithEvents Button3_16 As System.Windows.Forms.RadioButton
End Class
