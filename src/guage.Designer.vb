Partial Class Guage
    Inherits System.Windows.Forms.UserControl

    Private Sub InitializeComponent()
        '
        'Guage
        '
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Guage))
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ForeColor = System.Drawing.SystemColors.Window
        Me.Name = "Guage"
        Me.Size = New System.Drawing.Size(366, 332)

    End Sub

End Class
