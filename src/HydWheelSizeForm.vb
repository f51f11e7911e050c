''' <summary>
''' Sends setup commands to a serial device and updates shared settings. Each command is ASCII text
''' ending in a carriage return, written through oCP after both buffers are cleared. The wheel
''' buttons send a single letter and then set WheelSize and WheelSizeNum. Lbs/PSI is read through
''' the GetInput dialog, checked against a range, sent, drained from the port and then logged. All
''' of this uses module-level state such as ProgramStart, CommPortOpen, UpdateData and FileHandle.
''' </summary>
Public Class HydWheelSizeForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Each handler overwrites this command text before use; the carriage return is added only when
    ''' it is encoded.
    ''' </summary>
    Private WritePort As String

    Private Sub Wheel4FtButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Wheel4FtButton.CheckedChanged
        ' CheckedChanged fires on both check and uncheck, and while ProgramStart is true, so only
        ' a user choice after startup reaches the port.
        If Not ProgramStart Then
            If CommPortOpen Then
                If Wheel4FtButton.Checked Then
                    oCP.ClearBothBuffers()
                    WritePort = "c"
                    Dim EncodedBytes As Byte()    'Converts Serial Port Data To ASCII Data
                    Dim ASCIIE As New System.Text.ASCIIEncoding()
                    EncodedBytes = ASCIIE.GetBytes(WritePort & Chr(13))
                    Try
                        oCP.WriteToPort(EncodedBytes)
                        WheelSize = "4 Ft."
                        ' These are set only after the write succeeds; a closed port leaves them
                        ' unchanged.
                        WheelSizeNum = "4.0000"
                    Catch Excpt As Exception
                        ' A failed write only shows a message, and WheelSize and WheelSizeNum keep
                        ' the old values.
                        MessageBox.Show("Unable To Send c To Comm Port!")
                    End Try
                End If
            End If
        End If
    End Sub

    Private Sub Wheel125MtButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Wheel125MtButton.CheckedChanged
        If Not ProgramStart Then
            If CommPortOpen Then
                If Wheel125MtButton.Checked Then
                    oCP.ClearBothBuffers()
                    WritePort = "d"
                    Dim EncodedBytes As Byte()   'Converts Serial Port Data To ASCII Data
                    Dim ASCIIE As New System.Text.ASCIIEncoding()
                    EncodedBytes = ASCIIE.GetBytes(WritePort & Chr(13))
                    Try
                        oCP.WriteToPort(EncodedBytes)
                        WheelSize = "1.25 Mt."
                        ' The 1.25 Mt. wheel keeps its own numeric string, 4.1010, next to 4.0000
                        ' for the 4 Ft. wheel.
                        WheelSizeNum = "4.1010"
                    Catch Excpt As Exception
                        MessageBox.Show("Unable To Send d To Comm Port!")
                    End Try
                End If
            End If
        End If
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    ' ----- SET Lbs/PSI -------------------------------------------------------------------------------------------------------------------------

    ' -----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub LbsPerPSIButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbsPerPSIButton.Click
        GetInput.PreviousValue.Text = LbsPerPSI
        GetInput.NewLabel.Text = "Set Lbs/PSI(1-1000)"
        GetInput.Note.Text = ""
        GetInput.ShowDialog()
        ' This is read only after the modal dialog returns, so it reflects whatever the dialog
        ' left set.
        If UpdateData Then
            ' Val turns non-numeric text into 0, which fails the check. For example, "250" gives
            ' 250, which is accepted, and the command "a250" plus a carriage return is sent.
            If (Val(GetInput.NewValue.Text) >= 1) And (Val(GetInput.NewValue.Text) <= 1000) Then  'Range Check
                ' The value is stored even when the port is closed, but it is then neither sent
                ' nor logged.
                LbsPerPSI = GetInput.NewValue.Text
                If CommPortOpen Then
                    oCP.ClearBothBuffers()
                    WritePort = "a" & LbsPerPSI.Trim()
                    Dim EncodedBytes As Byte()  'Converts Serial Port Data To ASCII Data
                    Dim ASCIIE As New System.Text.ASCIIEncoding()
                    EncodedBytes = ASCIIE.GetBytes(WritePort & Chr(13))
                    Try
                        oCP.WriteToPort(EncodedBytes)
                    Catch Excpt As Exception
                        MessageBox.Show("Unable To Send a To Comm Port!")
                        ' Leaving here skips the drain and the log entry.
                        Exit Sub
                    End Try
                    Try
                        ' This reads single bytes until Read returns -1; any exception just ends
                        ' the drain.
                        Do
                        Loop Until oCP.Read(1) = -1
                    Catch Excpt As Exception
                    End Try
                    oCP.ClearBothBuffers()     'Clear Receive Buffer RecvBuf
                    Command_Description = "Set Lbs/PSI Command By Hoist Panel Operator"
                    Try
                        ' Each line holds the time, the new value and the description.
                        PrintLine(FileHandle, TimeString & " " & LbsPerPSI & " " & Command_Description)
                    Catch
                        MsgBox("Error Appending To Hoistman Log File")
                    Finally
                    End Try
                End If
            Else
                ' A rejected value leaves LbsPerPSI unchanged.
                MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")
            End If
        End If
    End Sub
End Class
