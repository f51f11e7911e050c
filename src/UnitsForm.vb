''' <summary>
''' Depth units (Feet/Meters) and tension units (Pounds/Kilograms).
''' </summary>
Public Class UnitsForm
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub
End Class
