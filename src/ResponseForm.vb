''' <summary>
''' Yes/no dialog in which each button sets the shared Response flag and closes, so callers read
''' Response after ShowDialog returns.
''' </summary>
Public Class ResponseForm
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub YesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YesButton.Click
        Response = True
        Me.Close()
    End Sub

    Private Sub NoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoButton.Click
        Response = False
        Me.Close()
    End Sub
End Class
