''' <summary>
''' Each radio button sends W0 to W5 with a carriage return, then records a wheel name and
''' calibration value.
''' </summary>
Public Class WheelSizeForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Holds the command text. Each handler overwrites it before encoding, so nothing carries over
    ''' from one click to the next.
    ''' </summary>
    Private WritePort As String

    ''' <summary>
    ''' Choosing this button sends W0 and records the 2 ft wheel. While ProgramStart is True, a
    ''' change to the check does nothing at all.
    ''' </summary>
    Private Sub Wheel2FtButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wheel2FtButton.CheckedChanged
        If ProgramStart = False Then
            ' With the port closed, WheelSize and WheelSizeNum are left unchanged too, so the
            ' recorded size changes only when the send goes out.
            If CommPortOpen = True Then
                ' CheckedChanged also fires on a button when it becomes unchecked. This test lets
                ' only the newly checked button send, so switching between buttons in one group
                ' sends a single command.
                If Wheel2FtButton.Checked = True Then
                    ' Pending port data is cleared before each write, and every handler here
                    ' follows that same order.
                    oCP.ClearBothBuffers()
                    WritePort = "W0"

                    Dim byteOutString() As Byte
                    Dim NTE As New System.Text.ASCIIEncoding

                    ' A carriage return is added, so "W0" goes out as three ASCII bytes: 'W', '0'
                    ' and CR.
                    byteOutString = NTE.GetBytes(WritePort & vbCr)

                    Try
                        oCP.WriteToPort(byteOutString)
                        ' These values are set only after WriteToPort returns without throwing, so
                        ' the stored wheel follows the last write the port accepted.
                        WheelSize = "2 Ft."
                        ' WheelSizeNum is stored as text with four decimals. For the foot sizes it
                        ' equals the size, for example 2.0000 here.
                        WheelSizeNum = "2.0000"
                    Catch exc As Exception
                        ' A failed write leaves WheelSize and WheelSizeNum as they were.
                        MessageBox.Show("Unable To Send W0 To Comm Port!")
                    End Try

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler follows the same steps as the 2 ft button, but sends W1 and records 3 ft and
    ''' "3.0000".
    ''' </summary>
    Private Sub Wheel3FtButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wheel3FtButton.CheckedChanged
        If ProgramStart = False Then
            If CommPortOpen = True Then
                If Wheel3FtButton.Checked = True Then
                    oCP.ClearBothBuffers()
                    WritePort = "W1"

                    Dim byteOutString() As Byte
                    Dim NTE As New System.Text.ASCIIEncoding

                    byteOutString = NTE.GetBytes(WritePort & vbCr)

                    Try
                        oCP.WriteToPort(byteOutString)
                        WheelSize = "3 Ft."
                        WheelSizeNum = "3.0000"
                    Catch exc As Exception
                        MessageBox.Show("Unable To Send W1 To Comm Port!")
                    End Try

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler follows the same steps, but sends W2 and records 4 ft and "4.0000".
    ''' </summary>
    Private Sub Wheel4FtButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wheel4FtButton.CheckedChanged
        If ProgramStart = False Then
            If CommPortOpen = True Then
                If Wheel4FtButton.Checked = True Then
                    oCP.ClearBothBuffers()
                    WritePort = "W2"

                    Dim byteOutString() As Byte
                    Dim NTE As New System.Text.ASCIIEncoding

                    byteOutString = NTE.GetBytes(WritePort & vbCr)

                    Try
                        oCP.WriteToPort(byteOutString)
                        WheelSize = "4 Ft."
                        WheelSizeNum = "4.0000"
                    Catch exc As Exception
                        MessageBox.Show("Unable To Send W2 To Comm Port!")
                    End Try

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The metric options send W3 and W4. Their WheelSizeNum values, "2.0505" and "4.1010", are not
    ''' the metre figures shown in their labels.
    ''' </summary>
    Private Sub Wheel625MtButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wheel625MtButton.CheckedChanged
        If ProgramStart = False Then
            If CommPortOpen = True Then
                If Wheel625MtButton.Checked = True Then
                    oCP.ClearBothBuffers()
                    WritePort = "W3"

                    Dim byteOutString() As Byte
                    Dim NTE As New System.Text.ASCIIEncoding

                    byteOutString = NTE.GetBytes(WritePort & vbCr)

                    Try
                        oCP.WriteToPort(byteOutString)
                        WheelSize = ".625 Mt."
                        WheelSizeNum = "2.0505"
                    Catch exc As Exception
                        MessageBox.Show("Unable To Send W3 To Comm Port!")
                    End Try

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler follows the same steps, but sends W4 and records "1.25 Mt." with "4.1010".
    ''' </summary>
    Private Sub Wheel125MtButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wheel125MtButton.CheckedChanged
        If ProgramStart = False Then
            If CommPortOpen = True Then
                If Wheel125MtButton.Checked = True Then
                    oCP.ClearBothBuffers()
                    WritePort = "W4"

                    Dim byteOutString() As Byte
                    Dim NTE As New System.Text.ASCIIEncoding

                    byteOutString = NTE.GetBytes(WritePort & vbCr)

                    Try
                        oCP.WriteToPort(byteOutString)
                        WheelSize = "1.25 Mt."
                        WheelSizeNum = "4.1010"
                    Catch exc As Exception
                        MessageBox.Show("Unable To Send W4 To Comm Port!")
                    End Try

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' W5 is the last code. Its label names no size, yet a number, "3.9670", is recorded just as
    ''' for the other options.
    ''' </summary>
    Private Sub WheelUniversalButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WheelUniversalButton.CheckedChanged
        If ProgramStart = False Then
            If CommPortOpen = True Then
                If WheelUniversalButton.Checked = True Then
                    oCP.ClearBothBuffers()
                    WritePort = "W5"

                    Dim byteOutString() As Byte
                    Dim NTE As New System.Text.ASCIIEncoding

                    byteOutString = NTE.GetBytes(WritePort & vbCr)

                    Try
                        oCP.WriteToPort(byteOutString)
                        WheelSize = "Universal"
                        WheelSizeNum = "3.9670"
                    Catch exc As Exception
                        MessageBox.Show("Unable To Send W5 To Comm Port!")
                    End Try

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing the form sends nothing. WheelSize and WheelSizeNum keep whatever the last successful
    ''' send recorded.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Close()
    End Sub

End Class
