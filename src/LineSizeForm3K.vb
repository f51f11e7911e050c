''' <summary>
''' Sends a line-size selection to a serial device when the operator picks one of six size buttons,
''' then records the choice in the hoistman log. Each CheckedChanged handler follows the same
''' sequence: it skips while ProgramStart is True or when its button is being unchecked, clears the
''' port buffers, and writes a two-character code ending in a carriage return. It then appends a
''' timestamped line to the file open on FileHandle and clears the buffers again. The handlers share
''' the WritePort field and the global Command_Description, and each selection overwrites both.
''' Sizes map to codes in ascending order, from 3/16 as x0 up to 3/8 as x5.
''' </summary>
Public Class LineSizeForm3K

    ''' <summary>
    ''' Holds the command code of the most recent selection; each handler assigns it before
    ''' encoding, so no earlier value reaches the port.
    ''' </summary>
    Dim WritePort As String
    Private Sub Button3_16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3_16.CheckedChanged

        ' While ProgramStart is True, check changes do nothing, so buttons set during that phase
        ' send no command to the port.
        If ProgramStart = False Then

            ' CheckedChanged fires for the button losing its check as well as the one gaining it;
            ' testing Checked here means only the newly selected size is sent. The state is read
            ' through SetLineSize3K, not through Me.
            If SetLineSize3K.Button3_16.Checked = True Then


                ' Leftover bytes from earlier traffic are discarded before the new command goes
                ' out.
                oCP.ClearBothBuffers() 'clears input and output buffers
                WritePort = "x0"


                Dim bytes() As Byte
                Dim ascii As New System.Text.ASCIIEncoding
                ' The carriage return ends the command; for x0 this gives three bytes: 'x', '0'
                ' and CR.
                bytes = ascii.GetBytes(WritePort & vbCr)

                Try
                    oCP.WriteToPort(bytes)
                Catch ex As System.Exception
                    ' A send failure is shown and ends the handler, so the log records only a size
                    ' that reached the port.
                    MessageBox.Show("Unable To Send x0 To Comm Port!")
                    Exit Sub
                End Try


                Command_Description = "Set 3/16 Line Size Command By Hoist Panel Operator"
                Try
                    ' TimeString is the current time of day, so each log line reads as the time
                    ' followed by the description.
                    PrintLine(FileHandle, TimeString & " " & Command_Description)

                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally

                End Try
                ' Clearing again after the write leaves both buffers empty for whatever command
                ' comes next.
                oCP.ClearBothBuffers() 'clears input and output buffers

            End If
        End If
    End Sub


    Private Sub Button7_32_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7_32.CheckedChanged

        If ProgramStart = False Then

            If SetLineSize3K.Button7_32.Checked = True Then

                oCP.ClearBothBuffers() 'clears input and output buffers
                ' Codes step by one per size: 7/32 is x1, one above the x0 used for 3/16.
                WritePort = "x1"

                Dim bytes() As Byte
                Dim ascii As New System.Text.ASCIIEncoding
                bytes = ascii.GetBytes(WritePort & vbCr)

                Try
                    oCP.WriteToPort(bytes)
                Catch ex As System.Exception
                    MessageBox.Show("Unable To Send x1 To Comm Port!")
                    Exit Sub
                End Try
                Command_Description = "Set 7/32 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)

                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally

                End Try
                oCP.ClearBothBuffers() 'clears input and output buffers

            End If
        End If
    End Sub

    Private Sub Button1_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1_4.CheckedChanged

        If ProgramStart = False Then

            If SetLineSize3K.Button1_4.Checked = True Then

                oCP.ClearBothBuffers() 'clears input and output buffers
                ' 1/4 equals 8/32, so codes x0 to x3 cover 6/32, 7/32, 8/32 and 9/32 in order.
                WritePort = "x2"

                Dim bytes() As Byte
                Dim ascii As New System.Text.ASCIIEncoding
                bytes = ascii.GetBytes(WritePort & vbCr)

                Try
                    oCP.WriteToPort(bytes)
                Catch ex As System.Exception
                    MessageBox.Show("Unable To Send x2 To Comm Port!")
                    Exit Sub
                End Try

                Command_Description = "Set 1/4 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)

                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally

                End Try
                oCP.ClearBothBuffers() 'clears input and output buffers

            End If
        End If
    End Sub

    Private Sub Button9_32_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9_32.CheckedChanged

        If ProgramStart = False Then

            If SetLineSize3K.Button9_32.Checked = True Then

                oCP.ClearBothBuffers() 'clears input and output buffers
                WritePort = "x3"

                Dim bytes() As Byte
                Dim ascii As New System.Text.ASCIIEncoding
                bytes = ascii.GetBytes(WritePort & vbCr)

                Try
                    oCP.WriteToPort(bytes)
                Catch ex As System.Exception
                    MessageBox.Show("Unable To Send x3 To Comm Port!")
                    Exit Sub
                End Try


                Command_Description = "Set 9/32 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)

                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally

                End Try
                oCP.ClearBothBuffers() 'clears input and output buffers

            End If
        End If
    End Sub

    Private Sub Button5_16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5_16.CheckedChanged

        If ProgramStart = False Then

            If SetLineSize3K.Button5_16.Checked = True Then

                oCP.ClearBothBuffers() 'clears input and output buffers
                ' 5/16 equals 10/32, which continues the ascending order as x4.
                WritePort = "x4"


                Dim bytes() As Byte
                Dim ascii As New System.Text.ASCIIEncoding
                bytes = ascii.GetBytes(WritePort & vbCr)

                Try
                    oCP.WriteToPort(bytes)
                Catch ex As System.Exception
                    MessageBox.Show("Unable To Send x4 To Comm Port!")
                    Exit Sub
                End Try

                Command_Description = "Set 5/16 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)

                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally

                End Try
                oCP.ClearBothBuffers() 'clears input and output buffers

            End If
        End If
    End Sub

    Private Sub Button3_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3_8.CheckedChanged

        If ProgramStart = False Then

            If SetLineSize3K.Button3_8.Checked = True Then

                oCP.ClearBothBuffers() 'clears input and output buffers
                ' 3/8 is two thirty-seconds past 5/16, yet its code steps only from x4 to x5, so a
                ' code is a position in the list rather than a measurement.
                WritePort = "x5"


                Dim bytes() As Byte
                Dim ascii As New System.Text.ASCIIEncoding
                bytes = ascii.GetBytes(WritePort & vbCr)

                Try
                    oCP.WriteToPort(bytes)
                Catch ex As System.Exception
                    MessageBox.Show("Unable To Send x5 To Comm Port!")
                    Exit Sub
                End Try

                Command_Description = "Set 3/8 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)

                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally

                End Try
                oCP.ClearBothBuffers() 'clears input and output buffers

            End If
        End If
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click

        ' Closes only this form; no command is sent and no log line is written on exit.
        Me.Close()

    End Sub
End Class
