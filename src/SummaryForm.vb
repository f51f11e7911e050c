''' <summary>
''' Shows the settings text that SetupButtonsForm.SummaryButton_Click builds.
''' </summary>
Public Class SummaryForm
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub
End Class
