''' <summary>
''' TensionBox shows the live tension (MenuForm.Timer1_Tick writes it). TENSION ZERO sends the board
''' "z", which takes the present tension as zero.
''' </summary>
Public Class TensionZeroForm
    Dim WritePort As String

    Private Sub ZeroButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZeroButton.Click
        If ProgramStart = False And CommPortOpen Then
            oCP.ClearBothBuffers()
            WritePort = "z"
            Dim encoding As New System.Text.ASCIIEncoding
            Dim b() As Byte = encoding.GetBytes(WritePort)
            Try
                oCP.WriteToPort(b)
            Catch ex As Exception
                MessageBox.Show("Unable To Send z To Comm Port!")
            End Try
            Command_Description = "Tension Zero Command By Hoist Panel Operator"
            Try
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            Finally
            End Try
        End If
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub
End Class
