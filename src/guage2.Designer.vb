Partial Class Guage2
    Inherits System.Windows.Forms.UserControl

    Private Sub InitializeComponent()
        '
        'Guage2
        '
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Guage2))
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ForeColor = System.Drawing.SystemColors.Menu
        Me.Name = "Guage2"
        Me.Size = New System.Drawing.Size(196, 50)
    End Sub

End Class
