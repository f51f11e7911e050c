<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TensionScalesForm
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
        Me.IncGroupBox = New System.Windows.Forms.GroupBox
        Me.ScaleGroupBox = New System.Windows.Forms.GroupBox
        Me.RadioButton100 = New System.Windows.Forms.RadioButton
        Me.RadioButton200 = New System.Windows.Forms.RadioButton
        Me.RadioButton400 = New System.Windows.Forms.RadioButton
        Me.RadioButton800 = New System.Windows.Forms.RadioButton
        Me.RadioButton500 = New System.Windows.Forms.RadioButton
        Me.RadioButton1000 = New System.Windows.Forms.RadioButton
        Me.RadioButton2000 = New System.Windows.Forms.RadioButton
        Me.RadioButton4000 = New System.Windows.Forms.RadioButton
        Me.RadioButton8000 = New System.Windows.Forms.RadioButton
        Me.ExitButton = New System.Windows.Forms.Button
        Me.IncGroupBox.SuspendLayout()
        Me.ScaleGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'IncGroupBox
        '
        Me.IncGroupBox.Controls.Add(Me.RadioButton100)
        Me.IncGroupBox.Controls.Add(Me.RadioButton200)
        Me.IncGroupBox.Controls.Add(Me.RadioButton400)
        Me.IncGroupBox.Controls.Add(Me.RadioButton800)
        Me.IncGroupBox.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.IncGroupBox.Name = "IncGroupBox"
        Me.IncGroupBox.Size = New System.Drawing.Size(170, 240)
        Me.IncGroupBox.TabIndex = 0
        Me.IncGroupBox.Text = "Inner Scale"
        '
        'ScaleGroupBox
        '
        Me.ScaleGroupBox.Controls.Add(Me.RadioButton500)
        Me.ScaleGroupBox.Controls.Add(Me.RadioButton1000)
        Me.ScaleGroupBox.Controls.Add(Me.RadioButton2000)
        Me.ScaleGroupBox.Controls.Add(Me.RadioButton4000)
        Me.ScaleGroupBox.Controls.Add(Me.RadioButton8000)
        Me.ScaleGroupBox.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScaleGroupBox.Location = New System.Drawing.Point(198, 12)
        Me.ScaleGroupBox.Name = "ScaleGroupBox"
        Me.ScaleGroupBox.Size = New System.Drawing.Size(170, 240)
        Me.ScaleGroupBox.TabIndex = 1
        Me.ScaleGroupBox.Text = "Outer Scale"
        '
        'RadioButton100
        '
        Me.RadioButton100.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton100.Location = New System.Drawing.Point(16, 32)
        Me.RadioButton100.Name = "RadioButton100"
        Me.RadioButton100.Size = New System.Drawing.Size(130, 32)
        Me.RadioButton100.TabIndex = 2
        Me.RadioButton100.Text = "100"
        '
        'RadioButton200
        '
        Me.RadioButton200.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton200.Location = New System.Drawing.Point(16, 70)
        Me.RadioButton200.Name = "RadioButton200"
        Me.RadioButton200.Size = New System.Drawing.Size(130, 32)
        Me.RadioButton200.TabIndex = 3
        Me.RadioButton200.Text = "200"
        '
        'RadioButton400
        '
        Me.RadioButton400.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton400.Location = New System.Drawing.Point(16, 108)
        Me.RadioButton400.Name = "RadioButton400"
        Me.RadioButton400.Size = New System.Drawing.Size(130, 32)
        Me.RadioButton400.TabIndex = 4
        Me.RadioButton400.Text = "400"
        '
        'RadioButton800
        '
        Me.RadioButton800.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton800.Location = New System.Drawing.Point(16, 146)
        Me.RadioButton800.Name = "RadioButton800"
        Me.RadioButton800.Size = New System.Drawing.Size(130, 32)
        Me.RadioButton800.TabIndex = 5
        Me.RadioButton800.Text = "800"
        '
        'RadioButton500
        '
        Me.RadioButton500.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton500.Location = New System.Drawing.Point(16, 32)
        Me.RadioButton500.Name = "RadioButton500"
        Me.RadioButton500.Size = New System.Drawing.Size(130, 32)
        Me.RadioButton500.TabIndex = 6
        Me.RadioButton500.Text = "500"
        '
        'RadioButton1000
        '
        Me.RadioButton1000.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1000.Location = New System.Drawing.Point(16, 70)
        Me.RadioButton1000.Name = "RadioButton1000"
        Me.RadioButton1000.Size = New System.Drawing.Size(130, 32)
        Me.RadioButton1000.TabIndex = 7
        Me.RadioButton1000.Text = "1000"
        '
        'RadioButton2000
        '
        Me.RadioButton2000.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2000.Location = New System.Drawing.Point(16, 108)
        Me.RadioButton2000.Name = "RadioButton2000"
        Me.RadioButton2000.Size = New System.Drawing.Size(130, 32)
        Me.RadioButton2000.TabIndex = 8
        Me.RadioButton2000.Text = "2000"
        '
        'RadioButton4000
        '
        Me.RadioButton4000.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton4000.Location = New System.Drawing.Point(16, 146)
        Me.RadioButton4000.Name = "RadioButton4000"
        Me.RadioButton4000.Size = New System.Drawing.Size(130, 32)
        Me.RadioButton4000.TabIndex = 9
        Me.RadioButton4000.Text = "4000"
        '
        'RadioButton8000
        '
        Me.RadioButton8000.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton8000.Location = New System.Drawing.Point(16, 184)
        Me.RadioButton8000.Name = "RadioButton8000"
        Me.RadioButton8000.Size = New System.Drawing.Size(130, 32)
        Me.RadioButton8000.TabIndex = 10
        Me.RadioButton8000.Text = "8000"
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(126, 270)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(128, 60)
        Me.ExitButton.TabIndex = 11
        Me.ExitButton.Text = "EXIT"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'TensionScalesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(380, 360)
        Me.ControlBox = False
        Me.Controls.Add(Me.IncGroupBox)
        Me.Controls.Add(Me.ScaleGroupBox)
        Me.Controls.Add(Me.ExitButton)
        Me.Name = "TensionScalesForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tension Scales"
        Me.IncGroupBox.ResumeLayout(False)
        Me.ScaleGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IncGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ScaleGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton100 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton200 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton400 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton800 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton500 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1000 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2000 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4000 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8000 As System.Windows.Forms.RadioButton
    Friend WithEvents ExitButton As System.Windows.Forms.Button
End Class
