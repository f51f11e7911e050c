' Each checkable button on this form sends a short ASCII command to the serial port object oCP and
' then appends a timestamped line to a log opened elsewhere under FileHandle. The command is "o"
' followed by an index, from o0 for the .092 size up to o12 for 5/16, in the order the handlers
' appear. Every handler runs the same steps in the same order: return if ProgramStart is True or
' the button is not checked, clear both oCP buffers, encode and write the command, log the shared
' Command_Description, then clear both buffers again. ProgramStart, oCP, FileHandle and
' Command_Description are declared outside this class and shared with the rest of the program.
Imports System.Text
Imports System.IO

Public Class LineSizeMakoForm

    ''' <summary>
    ''' Each handler overwrites this before encoding it, so nothing it holds carries from one call
    ''' to the next.
    ''' </summary>
    Dim WritePort As String
    
    ''' <summary>
    ''' Sends o0 for the .092 size; the other handlers repeat this body and differ only in the
    ''' command index and the log text.
    ''' </summary>
    Private Sub Line092Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Line092Button.CheckedChanged

        ' While ProgramStart is True, changes to the button send nothing and write nothing to the
        ' log.
        If ProgramStart = True Then Exit Sub
        ' CheckedChanged fires when a button is checked and again when it is unchecked, so this
        ' guard lets only the change to checked send a command. The state is read from
        ' SetLineSizeMako's button, not from sender.
        If SetLineSizeMako.Line092Button.Checked = False Then Exit Sub
        ' Buffers are cleared both before the write and at the end, so each command starts and
        ' finishes with empty oCP buffers.
        oCP.ClearBothBuffers()
        WritePort = "o0"
        Dim sendBuffer() As Byte
        Dim encoder As New System.Text.ASCIIEncoding
        ' The vbCr ends the command. For example, "o0" & vbCr encodes to three bytes, 0x6F 0x30
        ' 0x0D, and the two-digit commands from o10 upward encode to four bytes.
        sendBuffer = encoder.GetBytes(WritePort & vbCr)
        ' A failed write shows a message and ends the handler, so the log records only a size
        ' that was sent.
        Try
            oCP.WriteToPort(sendBuffer)
        Catch exp As Exception
            MessageBox.Show("Unable To Send o0 To Comm Port!")
            Exit Sub
        End Try
        ' This is set only after a successful write, and Command_Description keeps the text
        ' afterwards for any other code that reads it.
        Command_Description = "Set .092 Line Size Command By Hoist Panel Operator"
        Try
            ' TimeString is the current system time as text. If PrintLine fails, for example when
            ' FileHandle is not open, the catch shows a message and the handler still runs. The
            ' command has then been sent without a log entry.
            PrintLine(FileHandle, TimeString & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try

        ' This runs whether or not the log write succeeded.
        oCP.ClearBothBuffers()

    End Sub

    ''' <summary>
    ''' Sends o1 for the .108 size and logs it; same steps as the .092 handler.
    ''' </summary>
    Private Sub Line108Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Line108Button.CheckedChanged

        If ProgramStart = True Then Exit Sub
        If SetLineSizeMako.Line108Button.Checked = False Then Exit Sub
        oCP.ClearBothBuffers()
        WritePort = "o1"
        Dim sendBuffer() As Byte
        Dim encoder As New System.Text.ASCIIEncoding
        sendBuffer = encoder.GetBytes(WritePort & vbCr)
        Try
            oCP.WriteToPort(sendBuffer)
        Catch exp As Exception
            MessageBox.Show("Unable To Send o1 To Comm Port!")
            Exit Sub
        End Try
        Command_Description = "Set .108 Line Size Command By Hoist Panel Operator"
        Try
            PrintLine(FileHandle, TimeString & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try

        oCP.ClearBothBuffers()

    End Sub

    ''' <summary>
    ''' Sends o2 for the .125 size; the guard, write, log and buffer clearing match the handlers
    ''' above.
    ''' </summary>
    Private Sub Line125Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Line125Button.CheckedChanged

        If ProgramStart = True Then Exit Sub
        If SetLineSizeMako.Line125Button.Checked = False Then Exit Sub
        oCP.ClearBothBuffers()
        WritePort = "o2"
        Dim sendBuffer() As Byte
        Dim encoder As New System.Text.ASCIIEncoding
        sendBuffer = encoder.GetBytes(WritePort & vbCr)
        Try
            oCP.WriteToPort(sendBuffer)
        Catch exp As Exception
            MessageBox.Show("Unable To Send o2 To Comm Port!")
            Exit Sub
        End Try
        Command_Description = "Set .125 Line Size Command By Hoist Panel Operator"
        Try
            PrintLine(FileHandle, TimeString & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try

        oCP.ClearBothBuffers()

    End Sub

    ''' <summary>
    ''' Sends o3 for the .137 size and logs it.
    ''' </summary>
    Private Sub Line137Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Line137Button.CheckedChanged

        If ProgramStart = True Then Exit Sub
        If SetLineSizeMako.Line137Button.Checked = False Then Exit Sub
        oCP.ClearBothBuffers()
        WritePort = "o3"
        Dim sendBuffer() As Byte
        Dim encoder As New System.Text.ASCIIEncoding
        sendBuffer = encoder.GetBytes(WritePort & vbCr)
        Try
            oCP.WriteToPort(sendBuffer)
        Catch exp As Exception
            MessageBox.Show("Unable To Send o3 To Comm Port!")
            Exit Sub
        End Try
        Command_Description = "Set .137 Line Size Command By Hoist Panel Operator"
        Try
            PrintLine(FileHandle, TimeString & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try

        oCP.ClearBothBuffers()

    End Sub

    ''' <summary>
    ''' Sends o4 for the .140 size; on a failed write it stops before the log line.
    ''' </summary>
    Private Sub Line140Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Line140Button.CheckedChanged

        If ProgramStart = True Then Exit Sub
        If SetLineSizeMako.Line140Button.Checked = False Then Exit Sub
        oCP.ClearBothBuffers()
        WritePort = "o4"
        Dim sendBuffer() As Byte
        Dim encoder As New System.Text.ASCIIEncoding
        sendBuffer = encoder.GetBytes(WritePort & vbCr)
        Try
            oCP.WriteToPort(sendBuffer)
        Catch exp As Exception
            MessageBox.Show("Unable To Send o4 To Comm Port!")
            Exit Sub
        End Try
        Command_Description = "Set .140 Line Size Command By Hoist Panel Operator"
        Try
            PrintLine(FileHandle, TimeString & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try

        oCP.ClearBothBuffers()

    End Sub

    ''' <summary>
    ''' Sends o5 for the .150 size and logs it.
    ''' </summary>
    Private Sub Line150Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Line150Button.CheckedChanged

        If ProgramStart = True Then Exit Sub
        If SetLineSizeMako.Line150Button.Checked = False Then Exit Sub
        oCP.ClearBothBuffers()
        WritePort = "o5"
        Dim sendBuffer() As Byte
        Dim encoder As New System.Text.ASCIIEncoding
        sendBuffer = encoder.GetBytes(WritePort & vbCr)
        Try
            oCP.WriteToPort(sendBuffer)
        Catch exp As Exception
            MessageBox.Show("Unable To Send o5 To Comm Port!")
            Exit Sub
        End Try
        Command_Description = "Set .150 Line Size Command By Hoist Panel Operator"
        Try
            PrintLine(FileHandle, TimeString & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try

        oCP.ClearBothBuffers()

    End Sub

    ''' <summary>
    ''' Sends o6 for the .153 size and logs it.
    ''' </summary>
    Private Sub Line153Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Line153Button.CheckedChanged

        If ProgramStart = True Then Exit Sub
        If SetLineSizeMako.Line153Button.Checked = False Then Exit Sub
        oCP.ClearBothBuffers()
        WritePort = "o6"
        Dim sendBuffer() As Byte
        Dim encoder As New System.Text.ASCIIEncoding
        sendBuffer = encoder.GetBytes(WritePort & vbCr)
        Try
            oCP.WriteToPort(sendBuffer)
        Catch exp As Exception
            MessageBox.Show("Unable To Send o6 To Comm Port!")
            Exit Sub
        End Try
        Command_Description = "Set .153 Line Size Command By Hoist Panel Operator"
        Try
            PrintLine(FileHandle, TimeString & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try

        oCP.ClearBothBuffers()

    End Sub

    ''' <summary>
    ''' Sends o7 for the .160 size; this is the last of the decimal sizes, and the fractional sizes
    ''' below continue the numbering from o8.
    ''' </summary>
    Private Sub Line160Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Line160Button.CheckedChanged

        If ProgramStart = True Then Exit Sub
        If SetLineSizeMako.Line160Button.Checked = False Then Exit Sub
        oCP.ClearBothBuffers()
        WritePort = "o7"
        Dim sendBuffer() As Byte
        Dim encoder As New System.Text.ASCIIEncoding
        sendBuffer = encoder.GetBytes(WritePort & vbCr)
        Try
            oCP.WriteToPort(sendBuffer)
        Catch exp As Exception
            MessageBox.Show("Unable To Send o7 To Comm Port!")
            Exit Sub
        End Try
        Command_Description = "Set .160 Line Size Command By Hoist Panel Operator"
        Try
            PrintLine(FileHandle, TimeString & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try

        oCP.ClearBothBuffers()

    End Sub

    ''' <summary>
    ''' Sends o8 for 3/16. The index keeps counting from the decimal sizes instead of starting a
    ''' separate series.
    ''' </summary>
    Private Sub Line316Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Line316Button.CheckedChanged

        If ProgramStart = True Then Exit Sub
        If SetLineSizeMako.Line316Button.Checked = False Then Exit Sub
        oCP.ClearBothBuffers()
        WritePort = "o8"
        Dim sendBuffer() As Byte
        Dim encoder As New System.Text.ASCIIEncoding
        sendBuffer = encoder.GetBytes(WritePort & vbCr)
        Try
            oCP.WriteToPort(sendBuffer)
        Catch exp As Exception
            MessageBox.Show("Unable To Send o8 To Comm Port!")
            Exit Sub
        End Try
        Command_Description = "Set 3/16 Line Size Command By Hoist Panel Operator"
        Try
            PrintLine(FileHandle, TimeString & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try

        oCP.ClearBothBuffers()

    End Sub

    ''' <summary>
    ''' Sends o9 for 7/32; this is the last single-digit command, so its buffer is three bytes.
    ''' </summary>
    Private Sub Line732Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Line732Button.CheckedChanged

        If ProgramStart = True Then Exit Sub
        If SetLineSizeMako.Line732Button.Checked = False Then Exit Sub
        oCP.ClearBothBuffers()
        WritePort = "o9"
        Dim sendBuffer() As Byte
        Dim encoder As New System.Text.ASCIIEncoding
        sendBuffer = encoder.GetBytes(WritePort & vbCr)
        Try
            oCP.WriteToPort(sendBuffer)
        Catch exp As Exception
            MessageBox.Show("Unable To Send o9 To Comm Port!")
            Exit Sub
        End Try
        Command_Description = "Set 7/32 Line Size Command By Hoist Panel Operator"
        Try
            PrintLine(FileHandle, TimeString & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try

        oCP.ClearBothBuffers()

    End Sub

    ''' <summary>
    ''' Sends o10 for 1/4. This is the first two-digit command, so the encoded buffer is 'o', '1',
    ''' '0', CR: four bytes.
    ''' </summary>
    Private Sub Line14Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Line14Button.CheckedChanged

        If ProgramStart = True Then Exit Sub
        If SetLineSizeMako.Line14Button.Checked = False Then Exit Sub
        oCP.ClearBothBuffers()
        ' Any new size added after 5/16 would continue with o13, keeping the message text in the
        ' catch matched to this string by hand.
        WritePort = "o10"
        Dim sendBuffer() As Byte
        Dim encoder As New System.Text.ASCIIEncoding
        sendBuffer = encoder.GetBytes(WritePort & vbCr)
        Try
            oCP.WriteToPort(sendBuffer)
        Catch exp As Exception
            MessageBox.Show("Unable To Send o10 To Comm Port!")
            Exit Sub
        End Try
        Command_Description = "Set 1/4 Line Size Command By Hoist Panel Operator"
        Try
            PrintLine(FileHandle, TimeString & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try

        oCP.ClearBothBuffers()

    End Sub

    ''' <summary>
    ''' Sends o11 for 9/32 and logs it.
    ''' </summary>
    Private Sub Line932Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Line932Button.CheckedChanged

        If ProgramStart = True Then Exit Sub
        If SetLineSizeMako.Line932Button.Checked = False Then Exit Sub
        oCP.ClearBothBuffers()
        WritePort = "o11"
        Dim sendBuffer() As Byte
        Dim encoder As New System.Text.ASCIIEncoding
        sendBuffer = encoder.GetBytes(WritePort & vbCr)
        Try
            oCP.WriteToPort(sendBuffer)
        Catch exp As Exception
            MessageBox.Show("Unable To Send o11 To Comm Port!")
            Exit Sub
        End Try
        Command_Description = "Set 9/32 Line Size Command By Hoist Panel Operator"
        Try
            PrintLine(FileHandle, TimeString & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try

        oCP.ClearBothBuffers()

    End Sub

    ''' <summary>
    ''' Sends o12 for 5/16, the highest index this form sends.
    ''' </summary>
    Private Sub Line516Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Line516Button.CheckedChanged

        If ProgramStart = True Then Exit Sub
        If SetLineSizeMako.Line516Button.Checked = False Then Exit Sub
        oCP.ClearBothBuffers()
        WritePort = "o12"
        Dim sendBuffer() As Byte
        Dim encoder As New System.Text.ASCIIEncoding
        sendBuffer = encoder.GetBytes(WritePort & vbCr)
        Try
            oCP.WriteToPort(sendBuffer)
        Catch exp As Exception
            MessageBox.Show("Unable To Send o12 To Comm Port!")
            Exit Sub
        End Try
        Command_Description = "Set 5/16 Line Size Command By Hoist Panel Operator"
        Try
            PrintLine(FileHandle, TimeString & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try

        oCP.ClearBothBuffers()

    End Sub

   
    ''' <summary>
    ''' Closes the form without sending any command or writing to the log. Whether the form is also
    ''' disposed depends on whether it was shown with Show or ShowDialog.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Close()
    End Sub

End Class
