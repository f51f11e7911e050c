''' <summary>
''' Sends one-letter ASCII commands to the serial device: the calibrate button sends "T" and records
''' a timestamped line in the operator log, while the cancel button sends "e" without logging. Both
''' buttons close the form afterward whether or not the port was open, and neither sends anything
''' when CommPortOpen is false.
''' </summary>
Public Class CalTensionForm
    Dim WritePort As String

    Private Sub CalButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalButton.Click
        If CommPortOpen Then
            oCP.ClearBothBuffers()
            WritePort = "T"
            Dim arrWriteByteTension() As Byte
            Dim oEncodingTension As New System.Text.ASCIIEncoding
            ' GetBytes on the one-character string yields a single byte, for example "T" becomes
            ' 84.
            arrWriteByteTension = oEncodingTension.GetBytes(WritePort)

            Try
                oCP.WriteToPort(arrWriteByteTension)
            Catch ex As System.Exception
                MessageBox.Show("Unable To Send T To Comm Port!")
            End Try
            'Create Output For Log File-------------------------------------------------------------------------------------------
            Command_Description = "Tension Shunt Calibration Command From Hoist Operator"
            ' The log line is written even if the port write above raised, since the two Try
            ' blocks are independent; FileHandle must already be open for appending.
            Try
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            Finally
                'No Action Required, File Is Closed On "At_Exit" Handler
            End Try
            'Create Output For Log File------------------------------------------------------------------------------------------
        End If
        Me.Close()
    End Sub

    Private Sub CancelExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelExitButton.Click
        If CommPortOpen Then
            oCP.ClearBothBuffers()
            WritePort = "e"
            Dim arrWriteByteTension() As Byte
            Dim oEncodingTension As New System.Text.ASCIIEncoding
            arrWriteByteTension = oEncodingTension.GetBytes(WritePort)

            Try
                oCP.WriteToPort(arrWriteByteTension)
            Catch ex As System.Exception
                MessageBox.Show("Unable To Send T To Comm Port!")
            End Try
        End If
        Me.Close()
    End Sub
End Class
