''' <summary>
''' The designer sets ControlBox to False, so there is no title-bar close box; ExitButton closes the
''' dialog.
''' </summary>
Public Class AboutForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub JalladorLinkLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles JalladorLinkLabel.LinkClicked
        JalladorLinkLabel.LinkVisited = True
        ' The shell opens the URL in the default browser.
        System.Diagnostics.Process.Start("http://www.contoso-instruments.example/")
    End Sub

End Class
