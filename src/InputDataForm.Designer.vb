Partial Class InputDataForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ' Clean up any resources being used.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If

        End If
        MyBase.Dispose(disposing)
    End Sub

    ' required by the Win Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

    '///<summary>
    '/// Required method for Designer support - do not modify
    '/// the contents of this method with the code editor.
    '///</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PreviousLabel = New System.Windows.Forms.Label()
        Me.PreviousValue = New System.Windows.Forms.TextBox()
        Me.NewLabel = New System.Windows.Forms.Label()
        Me.NewValue = New System.Windows.Forms.TextBox()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.CancelButtonIn = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.DelButton = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.NegativeButton = New System.Windows.Forms.Button()
        Me.Note = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'PreviousLabel
        '
        Me.PreviousLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreviousLabel.Location = New System.Drawing.Point(48, 32)
        Me.PreviousLabel.Name = "PreviousLabel"
        Me.PreviousLabel.Size = New System.Drawing.Size(160, 23)
        Me.PreviousLabel.TabIndex = 0
        Me.PreviousLabel.Text = "Previous Value"
        Me.PreviousLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PreviousValue
        '
        Me.PreviousValue.BackColor = System.Drawing.SystemColors.Info
        Me.PreviousValue.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PreviousValue.Enabled = False
        Me.PreviousValue.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreviousValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreviousValue.HideSelection = False
        Me.PreviousValue.Location = New System.Drawing.Point(48, 64)
        Me.PreviousValue.MaxLength = 7
        Me.PreviousValue.Name = "PreviousValue"
        Me.PreviousValue.ReadOnly = True
        Me.PreviousValue.Size = New System.Drawing.Size(160, 26)
        Me.PreviousValue.TabIndex = 1
        Me.PreviousValue.TabStop = False
        Me.PreviousValue.Text = ""
        Me.PreviousValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NewLabel
        '
        Me.NewLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewLabel.Location = New System.Drawing.Point(0, 112)
        Me.NewLabel.Name = "NewLabel"
        Me.NewLabel.Size = New System.Drawing.Size(256, 32)
        Me.NewLabel.TabIndex = 2
        Me.NewLabel.Text = "Enter New Value"
        Me.NewLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NewValue
        '
        Me.NewValue.AcceptsReturn = True
        Me.NewValue.AcceptsTab = True
        Me.NewValue.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.NewValue.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewValue.Location = New System.Drawing.Point(48, 160)
        Me.NewValue.MaxLength = 6
        Me.NewValue.Name = "NewValue"
        Me.NewValue.Size = New System.Drawing.Size(160, 26)
        Me.NewValue.TabIndex = 1
        Me.NewValue.TabStop = False
        Me.NewValue.Text = ""
        Me.NewValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OKButton
        '
        Me.OKButton.BackColor = System.Drawing.SystemColors.Control
        Me.OKButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKButton.ForeColor = System.Drawing.Color.Green
        Me.OKButton.Location = New System.Drawing.Point(16, 256)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(96, 60)
        Me.OKButton.TabIndex = 3
        Me.OKButton.Text = "OK"
        '
        'CancelButtonIn
        '
        Me.CancelButtonIn.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButtonIn.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButtonIn.ForeColor = System.Drawing.Color.Red
        Me.CancelButtonIn.Location = New System.Drawing.Point(128, 256)
        Me.CancelButtonIn.Name = "CancelButtonIn"
        Me.CancelButtonIn.Size = New System.Drawing.Size(96, 60)
        Me.CancelButtonIn.TabIndex = 4
        Me.CancelButtonIn.Text = "CANCEL"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(336, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 64)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "1"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(432, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 64)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "2"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(528, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 64)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "3"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(336, 96)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 64)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "4"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(432, 96)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 64)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "5"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(528, 96)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 64)
        Me.Button6.TabIndex = 10
        Me.Button6.Text = "6"
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(336, 176)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 64)
        Me.Button7.TabIndex = 11
        Me.Button7.Text = "7"
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.SystemColors.Control
        Me.Button8.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(432, 176)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 64)
        Me.Button8.TabIndex = 12
        Me.Button8.Text = "8"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(528, 176)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 64)
        Me.Button9.TabIndex = 13
        Me.Button9.Text = "9"
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(432, 256)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 64)
        Me.Button10.TabIndex = 14
        Me.Button10.Text = "0"
        '
        'DelButton
        '
        Me.DelButton.BackColor = System.Drawing.SystemColors.Control
        Me.DelButton.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelButton.Location = New System.Drawing.Point(528, 256)
        Me.DelButton.Name = "DelButton"
        Me.DelButton.Size = New System.Drawing.Size(75, 64)
        Me.DelButton.TabIndex = 15
        Me.DelButton.Text = "DEL"
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.SystemColors.Control
        Me.Button11.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(336, 256)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 64)
        Me.Button11.TabIndex = 16
        Me.Button11.Text = "."
        '
        'NegativeButton
        '
        Me.NegativeButton.BackColor = System.Drawing.SystemColors.Control
        Me.NegativeButton.Font = New System.Drawing.Font("Arial Black", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NegativeButton.Location = New System.Drawing.Point(240, 256)
        Me.NegativeButton.Name = "NegativeButton"
        Me.NegativeButton.Size = New System.Drawing.Size(75, 64)
        Me.NegativeButton.TabIndex = 17
        Me.NegativeButton.Text = "-"
        '
        'Note
        '
        Me.Note.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Note.ForeColor = System.Drawing.Color.Red
        Me.Note.Location = New System.Drawing.Point(0, 208)
        Me.Note.Name = "Note"
        Me.Note.Size = New System.Drawing.Size(304, 16)
        Me.Note.TabIndex = 18
        Me.Note.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InputDataForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 19)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(616, 334)
        Me.ControlBox = False
        Me.Controls.Add(Me.Note)
        Me.Controls.Add(Me.NegativeButton)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.DelButton)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.NewValue)
        Me.Controls.Add(Me.CancelButtonIn)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.NewLabel)
        Me.Controls.Add(Me.PreviousValue)
        Me.Controls.Add(Me.PreviousLabel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "InputDataForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Data Input"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PreviousLabel As System.Windows.Forms.Label
    Friend WithEvents PreviousValue As System.Windows.Forms.TextBox
    Friend WithEvents NewLabel As System.Windows.Forms.Label
    Friend WithEvents NewValue As System.Windows.Forms.TextBox
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents CancelButtonIn As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents DelButton As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents NegativeButton As System.Windows.Forms.Button
    Friend WithEvents Note As System.Windows.Forms.Label

End Class
