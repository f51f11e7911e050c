''' <summary>
''' Gives the hoist operator buttons for zeroing and calibrating tension. The calibration button
''' sends the single ASCII character "E" over the shared serial port when it is open, writes a
''' time-stamped line to the log file, then shows the calibration dialog modally.
''' </summary>
Public Class TensionCalForm

    ''' <summary>
    ''' Holds the command text that is ASCII-encoded just before it is written to the port.
    ''' </summary>
    Dim WritePort As String


    Private Sub TensionCalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TenZeroButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TenZeroButton.Click
        ' Shown modally, so this handler returns only after the zero dialog closes.
        TensionZero.ShowDialog()
    End Sub

    Private Sub TenCalButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TenCalButton.Click

        ' When the port is closed nothing is sent, but the command is still logged and the
        ' calibration dialog still opens.
        If (CommPortOpen = True) Then

            oCP.ClearBothBuffers()

            WritePort = "E"

            ' Create a new encoding.
            Dim ascii As New System.Text.ASCIIEncoding()
            ' Convert the string into a byte array.
            Dim array() As Byte = ascii.GetBytes(WritePort)

            Try
                oCP.WriteToPort(array)  ' Write The Data To Comm Port

            Catch ExcepErr As Exception
                ' A failed write only shows a message, and the logging and dialog below still run.
                MessageBox.Show("Unable To Send E To Comm Port!")
            End Try

        End If

        ' *******************************************************************************
        ' ****        Log Command In Hoist Log File                            *****
        ' *******************************************************************************

        Command_Description = "Energize Tension Shunt Command From Hoist Operator"

        Try
            ' FileHandle must already be open for output; if writing fails, the operator is told
            ' and the dialog still opens.
            PrintLine(FileHandle, TimeString & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally

        End Try

        ' *********************************************************************************

        CalTension.ShowDialog()

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click

        Me.Close()

    End Sub

End Class
