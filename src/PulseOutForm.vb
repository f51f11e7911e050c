' Toggles pulses-out on set depth after a yes/no confirmation. The shared PulsesOut flag and the
' YES/NO text are flipped, and a one-character ASCII command, "t" for on or "u" for off, goes to
' the comm port when it is open.
Imports System.Text

Public Class PulseOutForm
    ''' <summary>
    ''' Holds the command from the last confirmed toggle and is left unchanged if the operator
    ''' declines.
    ''' </summary>
    Dim WritePort As String

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub PulseOutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulseOutButton.Click
        If PulsesOut Then
            Respond.ResponseLabel.Text = "Would You Like To Turn OFF Pulses-Out On Set Depth?"
            Respond.ShowDialog()
            If Response = True Then
                PulsesOut = False
                PulseOutText.Text = "NO"
                WritePort = "u"
            End If
        Else
            Respond.ResponseLabel.Text = "Would You Like To Turn ON Pulses-Out On Set Depth?"
            Respond.ShowDialog()
            If Response = True Then
                PulsesOut = True
                PulseOutText.Text = "YES"
                WritePort = "t"
            End If
        End If
        If Response = True Then
            ' Reset so a later read of the shared flag does not count this answer as a new yes.
            Response = False
            If CommPortOpen Then
                oCP.ClearBothBuffers()
                Dim asc As New ASCIIEncoding
                Dim bytesEncoded() As Byte

                bytesEncoded = asc.GetBytes(WritePort)
                Try
                    oCP.WriteToPort(bytesEncoded)
                Catch ex1 As Exception
                    MessageBox.Show("Unable To Send t/u To Comm Port!")
                End Try

            End If

        End If
    End Sub

    ''' <summary>
    ''' PulsesOut is set before the text changes, so YES shows green and NO shows red.
    ''' </summary>
    Private Sub PulseOutText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulseOutText.TextChanged
        If PulsesOut Then
            PulseOutText.BackColor = Color.Beige
            PulseOutText.ForeColor = Color.Green
        Else
            PulseOutText.BackColor = Color.Beige
            PulseOutText.ForeColor = Color.Red
        End If
    End Sub
End Class
