Partial Class AboutForm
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

    Friend WithEvents JalladorLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents ARevTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HDRevTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CompanyNameLabel As System.Windows.Forms.Label
    Friend WithEvents AProgramName As System.Windows.Forms.Label
    Friend WithEvents HDProgramName As System.Windows.Forms.Label
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AboutForm))
        Me.JalladorLinkLabel = New System.Windows.Forms.LinkLabel
        Me.ARevTextBox = New System.Windows.Forms.TextBox
        Me.HDRevTextBox = New System.Windows.Forms.TextBox
        Me.ExitButton = New System.Windows.Forms.Button
        Me.CompanyNameLabel = New System.Windows.Forms.Label
        Me.AProgramName = New System.Windows.Forms.Label
        Me.HDProgramName = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'JalladorLinkLabel
        '
        Me.JalladorLinkLabel.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JalladorLinkLabel.Location = New System.Drawing.Point(16, 224)
        Me.JalladorLinkLabel.Name = "JalladorLinkLabel"
        Me.JalladorLinkLabel.Size = New System.Drawing.Size(296, 23)
        Me.JalladorLinkLabel.TabIndex = 22
        Me.JalladorLinkLabel.TabStop = True
        Me.JalladorLinkLabel.Text = "www.contoso-instruments.example"
        Me.JalladorLinkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ARevTextBox
        '
        Me.ARevTextBox.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ARevTextBox.Location = New System.Drawing.Point(200, 176)
        Me.ARevTextBox.Name = "ARevTextBox"
        Me.ARevTextBox.ReadOnly = True
        Me.ARevTextBox.TabIndex = 21
        Me.ARevTextBox.Text = ""
        Me.ARevTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HDRevTextBox
        '
        Me.HDRevTextBox.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDRevTextBox.Location = New System.Drawing.Point(200, 128)
        Me.HDRevTextBox.Name = "HDRevTextBox"
        Me.HDRevTextBox.ReadOnly = True
        Me.HDRevTextBox.TabIndex = 20
        Me.HDRevTextBox.Text = ""
        Me.HDRevTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.DarkOrange
        Me.ExitButton.Location = New System.Drawing.Point(104, 256)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(115, 64)
        Me.ExitButton.TabIndex = 19
        Me.ExitButton.Text = "EXIT"
        '
        'CompanyNameLabel
        '
        Me.CompanyNameLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompanyNameLabel.Location = New System.Drawing.Point(16, 88)
        Me.CompanyNameLabel.Name = "CompanyNameLabel"
        Me.CompanyNameLabel.Size = New System.Drawing.Size(296, 23)
        Me.CompanyNameLabel.TabIndex = 18
        Me.CompanyNameLabel.Text = "Contoso Survey Instruments, Inc."
        Me.CompanyNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AProgramName
        '
        Me.AProgramName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AProgramName.Location = New System.Drawing.Point(8, 184)
        Me.AProgramName.Name = "AProgramName"
        Me.AProgramName.Size = New System.Drawing.Size(176, 16)
        Me.AProgramName.TabIndex = 17
        Me.AProgramName.Text = "Acquisition Board Rev:"
        Me.AProgramName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDProgramName
        '
        Me.HDProgramName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDProgramName.Location = New System.Drawing.Point(8, 128)
        Me.HDProgramName.Name = "HDProgramName"
        Me.HDProgramName.Size = New System.Drawing.Size(176, 23)
        Me.HDProgramName.TabIndex = 16
        Me.HDProgramName.Text = "Hoistman's Display Rev:"
        Me.HDProgramName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(88, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(160, 72)
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'AboutForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(328, 334)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.JalladorLinkLabel)
        Me.Controls.Add(Me.ARevTextBox)
        Me.Controls.Add(Me.HDRevTextBox)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.CompanyNameLabel)
        Me.Controls.Add(Me.AProgramName)
        Me.Controls.Add(Me.HDProgramName)
        Me.Name = "AboutForm"
        Me.Text = "About"
        Me.ResumeLayout(False)

    End Sub

End Class
