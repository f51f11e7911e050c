' Lets the hoist panel operator pick a line size with option buttons and sends the matching
' command over the serial link. Each button's CheckedChanged handler acts only after startup, and
' only for the button that became checked. It clears the port buffers, writes an ASCII command
' ending in a carriage return, appends a timestamped entry to the log through FileHandle, then
' clears the buffers again. All handlers share the WritePort field and the global
' Command_Description, so each one overwrites what the previous handler set.
#Region " Imports "

Imports DevExpress.XtraGauges
Imports System.IO
Imports DevExpress.XtraGauges.Core
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGauges.Core.Presets
Imports System.Text

#End Region

Public Class LineSizeForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the command text of the latest selection; every handler assigns it before encoding, so
    ''' no handler relies on its value from an earlier event.
    ''' </summary>
    Dim WritePort As String

    Private Sub Line092Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line092Button.CheckedChanged

        ' While ProgramStart is True, changing the buttons' states sends nothing to the port and
        ' writes no log entry.
        If ProgramStart = False Then
            ' CheckedChanged fires both for the button being cleared and for the one being set;
            ' testing Checked means each change sends only the newly selected size, once. The
            ' state is read through SetLineSize rather than Me.
            If SetLineSize.Line092Button.Checked = True Then
                ' Clearing both buffers before the write discards any bytes left over from earlier
                ' traffic on the port.
                oCP.ClearBothBuffers()

                WritePort = "N0"

                Dim encoding As New ASCIIEncoding()

                ' Chr(13) ends the command with a carriage return; for example "N0" encodes to the
                ' three bytes 78, 48, 13.
                Dim WriteBytes() As Byte = encoding.GetBytes(WritePort + Chr(13))

                ' A failed write shows a message and ends the handler, so the log entry below
                ' records only a size that was sent.
                Try
                    oCP.WriteToPort(WriteBytes)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send N0 To Comm Port!")
                    Exit Sub
                End Try


                Command_Description = "Set .092 Line Size Command By Hoist Panel Operator"
                Try
                    ' Each entry is the current time, a space, then the description. A failure
                    ' here only shows a message and does not leave the handler, so the buffers are
                    ' still cleared below.
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try

                ' Clearing again after the write keeps leftover traffic from carrying into the
                ' next selection.
                oCP.ClearBothBuffers()

            End If
        End If

    End Sub

    Private Sub Line108Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line108Button.CheckedChanged

        If ProgramStart = False Then
            If SetLineSize.Line108Button.Checked = True Then
                oCP.ClearBothBuffers()

                ' The .108 size maps to N1. The codes are not consecutive across the form: .125
                ' uses N2, while 3/16 jumps to N8.
                WritePort = "N1"

                Dim encoding As New ASCIIEncoding()

                Dim WriteBytes() As Byte = encoding.GetBytes(WritePort + Chr(13))

                Try
                    oCP.WriteToPort(WriteBytes)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send N1 To Comm Port!")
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
            End If
        End If

    End Sub

    Private Sub Line125Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line125Button.CheckedChanged

        If ProgramStart = False Then
            If SetLineSize.Line125Button.Checked = True Then
                oCP.ClearBothBuffers()

                WritePort = "N2"

                Dim encoding As New ASCIIEncoding()

                Dim WriteBytes() As Byte = encoding.GetBytes(WritePort + Chr(13))

                Try
                    oCP.WriteToPort(WriteBytes)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send N2 To Comm Port!")
                    Exit Sub
                End Try


                ' The description names the size, not the code, so the log records N2 only
                ' indirectly as .125.
                Command_Description = "Set .125 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try

                oCP.ClearBothBuffers()
            End If
        End If

    End Sub

    Private Sub Line316Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line316Button.CheckedChanged

        If ProgramStart = False Then
            If SetLineSize.Line316Button.Checked = True Then
                oCP.ClearBothBuffers()

                ' 3/16 sends N8, the first code after the gap that follows N2.
                WritePort = "N8"

                Dim encoding As New ASCIIEncoding()

                Dim WriteBytes() As Byte = encoding.GetBytes(WritePort + Chr(13))

                Try
                    oCP.WriteToPort(WriteBytes)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send N8 To Comm Port!")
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
            End If
        End If

    End Sub

    Private Sub Line732Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line732Button.CheckedChanged

        If ProgramStart = False Then
            If SetLineSize.Line732Button.Checked = True Then
                oCP.ClearBothBuffers()

                WritePort = "N9"

                Dim encoding As New ASCIIEncoding()

                Dim WriteBytes() As Byte = encoding.GetBytes(WritePort + Chr(13))

                Try
                    oCP.WriteToPort(WriteBytes)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send N9 To Comm Port!")
                    Exit Sub
                End Try


                ' As in the other handlers, this log line is written only after the write to the
                ' port has succeeded.
                Command_Description = "Set 7/32 Line Size Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try

                oCP.ClearBothBuffers()
            End If
        End If

    End Sub

    Private Sub Line14Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line14Button.CheckedChanged

        If ProgramStart = False Then
            If SetLineSize.Line14Button.Checked = True Then
                oCP.ClearBothBuffers()

                ' N10 has two digits, so its encoded command is four bytes: 78, 49, 48, 13.
                WritePort = "N10"

                Dim encoding As New ASCIIEncoding()

                Dim WriteBytes() As Byte = encoding.GetBytes(WritePort + Chr(13))

                Try
                    oCP.WriteToPort(WriteBytes)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send N10 To Comm Port!")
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
            End If
        End If

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        ' Closing only dismisses the form; each size has already been sent when its button was
        ' checked, so nothing further is applied here.
        Me.Close()

    End Sub
End Class
