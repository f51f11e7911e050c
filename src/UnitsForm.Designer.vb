<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UnitsForm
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
        Me.DepthGroupBox = New System.Windows.Forms.GroupBox
        Me.TensionGroupBox = New System.Windows.Forms.GroupBox
        Me.FeetButton = New System.Windows.Forms.RadioButton
        Me.MetersButton = New System.Windows.Forms.RadioButton
        Me.PoundsButton = New System.Windows.Forms.RadioButton
        Me.KGButton = New System.Windows.Forms.RadioButton
        Me.ExitButton = New System.Windows.Forms.Button
        Me.DepthGroupBox.SuspendLayout()
        Me.TensionGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'DepthGroupBox
        '
        Me.DepthGroupBox.Controls.Add(Me.FeetButton)
        Me.DepthGroupBox.Controls.Add(Me.MetersButton)
        Me.DepthGroupBox.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepthGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.DepthGroupBox.Name = "DepthGroupBox"
        Me.DepthGroupBox.Size = New System.Drawing.Size(160, 130)
        Me.DepthGroupBox.TabIndex = 0
        Me.DepthGroupBox.Text = "Depth"
        '
        'TensionGroupBox
        '
        Me.TensionGroupBox.Controls.Add(Me.PoundsButton)
        Me.TensionGroupBox.Controls.Add(Me.KGButton)
        Me.TensionGroupBox.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TensionGroupBox.Location = New System.Drawing.Point(188, 12)
        Me.TensionGroupBox.Name = "TensionGroupBox"
        Me.TensionGroupBox.Size = New System.Drawing.Size(160, 130)
        Me.TensionGroupBox.TabIndex = 1
        Me.TensionGroupBox.Text = "Tension"
        '
        'FeetButton
        '
        Me.FeetButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FeetButton.Location = New System.Drawing.Point(16, 32)
        Me.FeetButton.Name = "FeetButton"
        Me.FeetButton.Size = New System.Drawing.Size(130, 36)
        Me.FeetButton.TabIndex = 2
        Me.FeetButton.Text = "Feet"
        '
        'MetersButton
        '
        Me.MetersButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MetersButton.Location = New System.Drawing.Point(16, 76)
        Me.MetersButton.Name = "MetersButton"
        Me.MetersButton.Size = New System.Drawing.Size(130, 36)
        Me.MetersButton.TabIndex = 3
        Me.MetersButton.Text = "Meters"
        '
        'PoundsButton
        '
        Me.PoundsButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoundsButton.Location = New System.Drawing.Point(16, 32)
        Me.PoundsButton.Name = "PoundsButton"
        Me.PoundsButton.Size = New System.Drawing.Size(130, 36)
        Me.PoundsButton.TabIndex = 4
        Me.PoundsButton.Text = "Pounds"
        '
        'KGButton
        '
        Me.KGButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KGButton.Location = New System.Drawing.Point(16, 76)
        Me.KGButton.Name = "KGButton"
        Me.KGButton.Size = New System.Drawing.Size(130, 36)
        Me.KGButton.TabIndex = 5
        Me.KGButton.Text = "Kilograms"
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(116, 160)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(128, 60)
        Me.ExitButton.TabIndex = 6
        Me.ExitButton.Text = "EXIT"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'UnitsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(360, 250)
        Me.ControlBox = False
        Me.Controls.Add(Me.DepthGroupBox)
        Me.Controls.Add(Me.TensionGroupBox)
        Me.Controls.Add(Me.ExitButton)
        Me.Name = "UnitsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Eng/Met Units"
        Me.DepthGroupBox.ResumeLayout(False)
        Me.TensionGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DepthGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TensionGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FeetButton As System.Windows.Forms.RadioButton
    Friend WithEvents MetersButton As System.Windows.Forms.RadioButton
    Friend WithEvents PoundsButton As System.Windows.Forms.RadioButton
    Friend WithEvents KGButton As System.Windows.Forms.RadioButton
    Friend WithEvents ExitButton As System.Windows.Forms.Button
End Class
