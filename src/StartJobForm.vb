''' <summary>
''' Unit number and operator name for the job. HOISTMAN.DAT keeps both text boxes between runs.
''' </summary>
Public Class StartJobForm
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub
End Class
