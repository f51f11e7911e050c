''' <summary>
''' Lets the operator toggle the shared barrier flag BarrierInUse through a yes/no confirmation
''' dialog, then reports the new state to the serial device as one ASCII byte, "B" for yes and "b"
''' for no. The click handler updates the flag before the text box, so the TextChanged handler
''' colors the text from the new value. The shared Response flag carries the dialog answer and is
''' cleared once acted upon. Nothing is sent when the port is not open.
''' </summary>
Public Class BarrierForm
    Dim WritePort As String

    Private Sub BarrierForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BarrierSelectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarrierSelectButton.Click

        ' The prompt offers the opposite of the current state, so each confirmed click flips the
        ' flag and a declined click leaves everything as it was.
        If BarrierInUse = True Then
            Respond.ResponseLabel.Text = "Would You Like To Select: NO?"
            Respond.ShowDialog()

            If Response = True Then
                BarrierInUse = False
                BarrierText.Text = "NO"
                WritePort = "b"
            End If

        Else
            Respond.ResponseLabel.Text = "Would You Like To Select: YES?"
            Respond.ShowDialog()
            If Response = True Then
                BarrierInUse = True
                BarrierText.Text = "YES"
                WritePort = "B"
            End If
        End If

        ' Checked again after the branch so one send path serves both directions; resetting
        ' Response keeps a stale yes from triggering a send on a later click.
        If Response = True Then
            Response = False
            'Send Barrier Status To Comm Port==========================================================================
            If CommPortOpen Then

                'Clear Buffers For New Data Entering App
                oCP.ClearBothBuffers()
                'Convert The String "Writeport" to a Byte For Transmission
                Dim arrWriteByteStatus() As Byte
                Dim oEncodingBarrierStatus As New System.Text.ASCIIEncoding
                arrWriteByteStatus = oEncodingBarrierStatus.GetBytes(WritePort)

                'Write Byte To Port Via Oleport Object
                Try
                    oCP.WriteToPort(arrWriteByteStatus)
                Catch ex As System.Exception
                    MessageBox.Show("Unable To Send b/B To Comm Port!")
                End Try
            End If
            'Send Writeport To Comm Port-------------------------------------------------------------------------------------------
        End If
    End Sub

    Private Sub BarrierText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarrierText.TextChanged
        If BarrierInUse Then
            BarrierText.BackColor = Color.Beige
            BarrierText.ForeColor = Color.Green
        Else
            BarrierText.BackColor = Color.Beige
            BarrierText.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub
End Class
