''' <summary>
''' TensionBox shows the live tension; MenuForm.Timer1_Tick writes it.
''' </summary>
Public Class TensionZeroForm
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub
End Class
