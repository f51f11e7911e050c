''' <summary>
''' Lets a hoist panel operator pick one of eleven line sizes; each pick sends a short ASCII command
''' through the comm port object oCP and adds a time-stamped line to the hoistman log. Every size
''' handler follows the same path: do nothing while ProgramStart is True, act only when its own
''' button becomes checked, clear oCP's buffers, write the command ending in a carriage return, log
''' the description to FileHandle, then clear the buffers again. The handlers share the WritePort
''' field and the non-local Command_Description, and they need oCP and FileHandle ready before the
''' operator can click. The exit button just closes the form.
''' </summary>
Public Class LineSize5KForm
    ''' <summary>
    ''' Holds the command text of the latest selection. Each handler sets it just before encoding,
    ''' so its value only matters within one handler run.
    ''' </summary>
    Dim WritePort As String

    ''' <summary>
    ''' Builds the form's controls through the designer code, so any code that touches controls must
    ''' come after InitializeComponent.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Closes this form without sending a command or writing to the log.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub Line316Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line316Button.CheckedChanged
        ' While ProgramStart is True the handler does nothing, so code can set a button's Checked
        ' state then without sending a command or adding a log entry.
        If ProgramStart = False Then
            ' CheckedChanged fires both when a button gains its check and when it loses it, so
            ' this test limits a switch between sizes to one command, for the newly checked
            ' button. The state is read through SetLineSize5K rather than Me.
            If SetLineSize5K.Line316Button.Checked = True Then
                ' The buffers are cleared before the write and again after the log step.
                oCP.ClearBothBuffers()
                ' Set WritePort  = to Line size command
                WritePort = "k0"
                Dim mystr As New System.Text.ASCIIEncoding
                Dim tx As Byte()
                ' Chr(13) is a carriage return and the encoding is ASCII, so k0 goes out as the
                ' bytes 107, 48, 13.
                tx = mystr.GetBytes(WritePort & Chr(13))
                Try
                    ' A failed write shows a message and ends the handler, so the log records only
                    ' a command that was sent.
                    Call oCP.WriteToPort(tx)
                Catch ex As Exception
                    ' Exit Sub here also skips the closing ClearBothBuffers call.
                    MessageBox.Show("Unable To Send k0 To Comm Port!")
                    Exit Sub
                End Try
                ' Command_Description is not a local, so after the handler ends it still holds the
                ' text of the last size that was sent.
                Command_Description = "Set 3/16 Line Size Command By Hoist Panel Operator"
                Try
                    ' TimeString gives the current system time as text, so each entry is that
                    ' time, a space and the description. PrintLine adds the line ending and needs
                    ' FileHandle to be an open file number.
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    ' Any logging error is shown and then dropped. WriteToPort has already
                    ' returned without error, so the new size stands even without a log entry.
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                    'Do this last
                End Try
                ' This also runs when the log write failed.
                oCP.ClearBothBuffers()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the 3/16 handler, with command k1 and the 7/32 text. A change to the
    ''' command format has to be made in every one of these handlers.
    ''' </summary>
    Private Sub Line732Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line732Button.CheckedChanged
        If ProgramStart = False Then
            If SetLineSize5K.Line732Button.Checked = True Then
                oCP.ClearBothBuffers()
                ' Set WritePort to Line size command
                WritePort = "k1"
                Dim mystr As New System.Text.ASCIIEncoding
                Dim tx As Byte()
                ' For k1 the bytes are 107, 49, 13; among the one-digit commands only the middle
                ' byte changes.
                tx = mystr.GetBytes(WritePort & Chr(13))
                Try
                    Call oCP.WriteToPort(tx)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send k1 To Comm Port!")
                    Exit Sub
                End Try
                Command_Description = "Set 7/32 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                    'Do this last
                End Try
                oCP.ClearBothBuffers()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The k number rises with line diameter: 3/16 is 0.1875 at k0, 7/32 is 0.21875 at k1, and 1/4
    ''' is 0.25 here at k2.
    ''' </summary>
    Private Sub Line14Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line14Button.CheckedChanged
        If ProgramStart = False Then
            If SetLineSize5K.Line14Button.Checked = True Then
                oCP.ClearBothBuffers()
                ' Set WritePort to Line size command
                WritePort = "k2"
                Dim mystr As New System.Text.ASCIIEncoding
                Dim tx As Byte()
                tx = mystr.GetBytes(WritePort & Chr(13))
                Try
                    Call oCP.WriteToPort(tx)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send k2 To Comm Port!")
                    Exit Sub
                End Try
                Command_Description = "Set 1/4 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                    'Do this last
                End Try
                oCP.ClearBothBuffers()
            End If
        End If
    End Sub
    ''' <summary>
    ''' 9/32 is 0.28125, between 1/4 (k2) and 5/16 (k4), so it gets k3.
    ''' </summary>
    Private Sub Line932Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line932Button.CheckedChanged
        If ProgramStart = False Then
            If SetLineSize5K.Line932Button.Checked = True Then
                oCP.ClearBothBuffers()
                ' Set WritePort to Line size command
                WritePort = "k3"
                Dim mystr As New System.Text.ASCIIEncoding
                Dim tx As Byte()
                tx = mystr.GetBytes(WritePort & Chr(13))
                Try
                    Call oCP.WriteToPort(tx)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send k3 To Comm Port!")
                    Exit Sub
                End Try
                Command_Description = "Set 9/32 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                    'Do this last
                End Try
                oCP.ClearBothBuffers()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends k4 for 5/16, which is 0.3125.
    ''' </summary>
    Private Sub Line516Button_CheckedChanged(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles Line516Button.CheckedChanged
        If ProgramStart = False Then
            If SetLineSize5K.Line516Button.Checked = True Then
                oCP.ClearBothBuffers()
                ' Set WritePort to Line size command
                WritePort = "k4"
                Dim mystr As New System.Text.ASCIIEncoding
                Dim tx As Byte()
                tx = mystr.GetBytes(WritePort & Chr(13))
                Try
                    Call oCP.WriteToPort(tx)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send k4 To Comm Port!")
                    Exit Sub
                End Try
                Command_Description = "Set 5/16 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                    'Do this last
                End Try
                oCP.ClearBothBuffers()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends k5 for 3/8, which is 0.375.
    ''' </summary>
    Private Sub Line38Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line38Button.CheckedChanged

        If ProgramStart = False Then
            If SetLineSize5K.Line38Button.Checked = True Then
                oCP.ClearBothBuffers()
                ' Set WritePort to Line size command
                WritePort = "k5"
                Dim mystr As New System.Text.ASCIIEncoding
                Dim tx As Byte()
                tx = mystr.GetBytes(WritePort & Chr(13))
                Try
                    Call oCP.WriteToPort(tx)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send k5 To Comm Port!")
                    ' As in every size handler, a failed send leaves Command_Description
                    ' unchanged, so it still holds the previous size's text.
                    Exit Sub
                End Try
                Command_Description = "Set 3/8 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                    'Do this last
                End Try
                oCP.ClearBothBuffers()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends k6 for 7/16, which is 0.4375.
    ''' </summary>
    Private Sub Line716Button_CheckedChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles Line716Button.CheckedChanged
        If ProgramStart = False Then
            If SetLineSize5K.Line716Button.Checked = True Then
                oCP.ClearBothBuffers()
                ' Set WritePort to Line size command
                WritePort = "k6"
                Dim mystr As New System.Text.ASCIIEncoding
                Dim tx As Byte()
                tx = mystr.GetBytes(WritePort & Chr(13))
                Try
                    Call oCP.WriteToPort(tx)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send k6 To Comm Port!")
                    Exit Sub
                End Try
                Command_Description = "Set 7/16 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                    'Do this last
                End Try
                oCP.ClearBothBuffers()
            End If
        End If
    End Sub
    ''' <summary>
    ''' 15/32 is 0.46875, just under .472 at k8, so fraction and decimal sizes form one rising
    ''' sequence and this one takes k7.
    ''' </summary>
    Private Sub Line1532Button_CheckedChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles Line1532Button.CheckedChanged
        If ProgramStart = False Then
            If SetLineSize5K.Line1532Button.Checked = True Then
                oCP.ClearBothBuffers()
                ' Set WritePort to Line size command
                WritePort = "k7"
                Dim mystr As New System.Text.ASCIIEncoding
                Dim tx As Byte()
                tx = mystr.GetBytes(WritePort & Chr(13))
                Try
                    Call oCP.WriteToPort(tx)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send k7 To Comm Port!")
                    Exit Sub
                End Try
                Command_Description = "Set 15/32 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                    'Do this last
                End Try
                oCP.ClearBothBuffers()
            End If
        End If
    End Sub
    ''' <summary>
    ''' From here on, sizes are written as decimals (.472, .484 and .492) and take k8 to k10.
    ''' </summary>
    Private Sub Line472Button_CheckedChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles Line472Button.CheckedChanged
        If ProgramStart = False Then
            If SetLineSize5K.Line472Button.Checked = True Then
                oCP.ClearBothBuffers()
                ' Set WritePort to Line size command
                WritePort = "k8"
                Dim mystr As New System.Text.ASCIIEncoding
                Dim tx As Byte()
                tx = mystr.GetBytes(WritePort & Chr(13))
                Try
                    Call oCP.WriteToPort(tx)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send k8 To Comm Port!")
                    Exit Sub
                End Try
                Command_Description = "Set .472 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                    'Do this last
                End Try
                oCP.ClearBothBuffers()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends k9 for .484, between .472 (k8) and .492 (k10).
    ''' </summary>
    Private Sub Line484Button_CheckedChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles Line484Button.CheckedChanged
        If ProgramStart = False Then
            If SetLineSize5K.Line484Button.Checked = True Then
                oCP.ClearBothBuffers()
                ' Set WritePort to Line size command
                WritePort = "k9"
                Dim mystr As New System.Text.ASCIIEncoding
                Dim tx As Byte()
                tx = mystr.GetBytes(WritePort & Chr(13))
                Try
                    Call oCP.WriteToPort(tx)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send k9 To Comm Port!")
                    Exit Sub
                End Try
                Command_Description = "Set .484 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                    'Do this last
                End Try
                oCP.ClearBothBuffers()
            End If
        End If
    End Sub

    ''' <summary>
    ''' k10 is the only two-digit command, so it goes out as four bytes (107, 49, 48, 13) instead of
    ''' the three the other handlers send.
    ''' </summary>
    Private Sub Line492Button_CheckedChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles Line492Button.CheckedChanged
        If ProgramStart = False Then
            If SetLineSize5K.Line492Button.Checked = True Then
                oCP.ClearBothBuffers()
                ' Set WritePort to Line size command
                WritePort = "k10"
                Dim mystr As New System.Text.ASCIIEncoding
                Dim tx As Byte()
                tx = mystr.GetBytes(WritePort & Chr(13))
                Try
                    Call oCP.WriteToPort(tx)
                Catch ex As Exception
                    ' The message names k10 so the operator can tell which size failed to send.
                    MessageBox.Show("Unable To Send k10 To Comm Port!")
                    Exit Sub
                End Try
                Command_Description = "Set .492 Line Size Command By Hoist Panel Operator"
                Try
                    ' A successful pick logs the current time followed by the .492 description
                    ' text.
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                    'Do this last
                End Try
                oCP.ClearBothBuffers()
            End If
        End If
    End Sub

End Class
