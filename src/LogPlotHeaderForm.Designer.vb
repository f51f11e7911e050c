<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LogPlotHeaderForm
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
        Me.CompanyLabel = New System.Windows.Forms.Label
        Me.CompanyTextBox = New System.Windows.Forms.TextBox
        Me.WellLabel = New System.Windows.Forms.Label
        Me.WellTextBox = New System.Windows.Forms.TextBox
        Me.RemarksLabel = New System.Windows.Forms.Label
        Me.RemarksTextBox = New System.Windows.Forms.TextBox
        Me.OKButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'CompanyLabel
        '
        Me.CompanyLabel.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompanyLabel.Location = New System.Drawing.Point(12, 20)
        Me.CompanyLabel.Name = "CompanyLabel"
        Me.CompanyLabel.Size = New System.Drawing.Size(120, 30)
        Me.CompanyLabel.TabIndex = 0
        Me.CompanyLabel.Text = "Company:"
        '
        'CompanyTextBox
        '
        Me.CompanyTextBox.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompanyTextBox.Location = New System.Drawing.Point(140, 16)
        Me.CompanyTextBox.Name = "CompanyTextBox"
        Me.CompanyTextBox.Size = New System.Drawing.Size(306, 30)
        Me.CompanyTextBox.TabIndex = 1
        '
        'WellLabel
        '
        Me.WellLabel.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WellLabel.Location = New System.Drawing.Point(12, 66)
        Me.WellLabel.Name = "WellLabel"
        Me.WellLabel.Size = New System.Drawing.Size(120, 30)
        Me.WellLabel.TabIndex = 2
        Me.WellLabel.Text = "Well:"
        '
        'WellTextBox
        '
        Me.WellTextBox.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WellTextBox.Location = New System.Drawing.Point(140, 62)
        Me.WellTextBox.Name = "WellTextBox"
        Me.WellTextBox.Size = New System.Drawing.Size(306, 30)
        Me.WellTextBox.TabIndex = 3
        '
        'RemarksLabel
        '
        Me.RemarksLabel.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemarksLabel.Location = New System.Drawing.Point(12, 112)
        Me.RemarksLabel.Name = "RemarksLabel"
        Me.RemarksLabel.Size = New System.Drawing.Size(120, 30)
        Me.RemarksLabel.TabIndex = 4
        Me.RemarksLabel.Text = "Remarks:"
        '
        'RemarksTextBox
        '
        Me.RemarksTextBox.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemarksTextBox.Location = New System.Drawing.Point(140, 108)
        Me.RemarksTextBox.Name = "RemarksTextBox"
        Me.RemarksTextBox.Size = New System.Drawing.Size(306, 30)
        Me.RemarksTextBox.TabIndex = 5
        '
        'OKButton
        '
        Me.OKButton.BackColor = System.Drawing.SystemColors.Control
        Me.OKButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKButton.Location = New System.Drawing.Point(166, 176)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(128, 60)
        Me.OKButton.TabIndex = 6
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = False
        '
        'LogPlotHeaderForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(460, 260)
        Me.ControlBox = False
        Me.Controls.Add(Me.CompanyLabel)
        Me.Controls.Add(Me.CompanyTextBox)
        Me.Controls.Add(Me.WellLabel)
        Me.Controls.Add(Me.WellTextBox)
        Me.Controls.Add(Me.RemarksLabel)
        Me.Controls.Add(Me.RemarksTextBox)
        Me.Controls.Add(Me.OKButton)
        Me.Name = "LogPlotHeaderForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LogPlot Header"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CompanyLabel As System.Windows.Forms.Label
    Friend WithEvents CompanyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WellLabel As System.Windows.Forms.Label
    Friend WithEvents WellTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RemarksLabel As System.Windows.Forms.Label
    Friend WithEvents RemarksTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OKButton As System.Windows.Forms.Button
End Class
