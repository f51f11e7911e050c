''' <summary>
''' Company, well and remarks for the LogPlot file header; the LogPlot buttons read them after
''' ShowDialog.
''' </summary>
Public Class LogPlotHeaderForm
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
