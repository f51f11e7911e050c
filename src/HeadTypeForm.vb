' Switches the hoist's head type when the operator picks one of the head radio buttons. Each
' handler follows the same path: it updates the shared HeadType and wheel-size globals and presets
' the matching line-size option on another menu form. It then clears the oCP port buffers, sends a
' one-letter ASCII command ending in a carriage return, appends a timestamped entry to the
' hoistman log, and clears the buffers again. Every handler does nothing while ProgramStart is
' True, so radio buttons set during startup send no command and write no log entry.
Imports System.Text

Public Class HeadTypeForm

    ''' <summary>
    ''' Holds the command letter for the most recent send; each handler overwrites it before
    ''' encoding, so no value carries over between handlers.
    ''' </summary>
    Dim WritePort As String

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The "Other" head uses the universal wheel, with the same 3.96705 ft size as Shark and
    ''' Megamouth.
    ''' </summary>
    Private Sub HeadOtherRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeadOtherRadioButton.CheckedChanged

        ' Startup guard; without it, restoring radio states at load would send head commands to
        ' the port and write log lines.
        If ProgramStart = True Then Exit Sub

        ' CheckedChanged also fires on the button being unchecked when another head is chosen, so
        ' only the newly checked button acts. The state is read from the SetHeadType form's
        ' control, not from Me.
        If SetHeadType.HeadOtherRadioButton.Checked = True Then
            HeadType = "Other"
            WheelMenu.WheelUniversalButton.Checked = True

            ' WheelSize is the display text with units; WheelSizeNum is the same value as a bare
            ' numeric string, and both must be changed together.
            WheelSize = "3.96705 Ft."
            WheelSizeNum = "3.96705"
            ' Clearing before the write drops any stale input or output, so the device sees only
            ' this command.
            oCP.ClearBothBuffers()

            WritePort = "h"
            Dim WriteArray() As Byte
            Dim encoding As New System.Text.ASCIIEncoding

            ' The command is the letter plus a carriage return, for example "h" becomes bytes 104
            ' and 13.
            WriteArray = encoding.GetBytes(WritePort & vbCr)
            ' A failed write only shows a message; execution continues, so the log entry below is
            ' still written.
            Try
                oCP.WriteToPort(WriteArray)
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("Unable To Send h To Comm Port!")
            End Try
            Command_Description = "Set Head Type Other Command By Hoist Panel Operator"
            Try
                ' PrintLine appends to the file number held in FileHandle; any failure, such as a
                ' closed file, is reduced to a message box.
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            Finally
            End Try

            ' The second clear discards whatever the device echoed or answered, so later reads
            ' start empty.
            oCP.ClearBothBuffers()
        End If
    End Sub

    ''' <summary>
    ''' A 5K head resets the 5K line-size menu to its 5/16 button and selects the 2 ft wheel.
    ''' </summary>
    Private Sub Head5KRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Head5KRadioButton.CheckedChanged

        If ProgramStart = True Then Exit Sub

        If SetHeadType.Head5KRadioButton.Checked = True Then
            HeadType = "5K"
            SetLineSize5K.Line516Button.Checked = True
            WheelSize = "2.000000 Ft."
            WheelSizeNum = "2.000000"
            WheelMenu.Wheel2FtButton.Checked = True
            oCP.ClearBothBuffers()

            WritePort = "j"
            Dim WriteArray() As Byte
            Dim encoding As New System.Text.ASCIIEncoding

            WriteArray = encoding.GetBytes(WritePort & vbCr)
            Try
                oCP.WriteToPort(WriteArray)
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("Unable To Send j To Comm Port!")
            End Try
            Command_Description = "Set Head Type 5K Command By Hoist Panel Operator"
            Try
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            Finally
            End Try
            oCP.ClearBothBuffers()
        End If

    End Sub

    ''' <summary>
    ''' The Mako head presets its own line-size menu and uses the 5.251517 ft wheel; no wheel menu
    ''' button is set here.
    ''' </summary>
    Private Sub HeadMakoRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeadMakoRadioButton.CheckedChanged

        If ProgramStart = True Then Exit Sub

        If SetHeadType.HeadMakoRadioButton.Checked = True Then
            HeadType = "Mako"
            SetLineSizeMako.Line108Button.Checked = True
            WheelSize = "5.251517 Ft."
            WheelSizeNum = "5.251517"
            oCP.ClearBothBuffers()

            WritePort = "m"
            Dim WriteArray() As Byte
            Dim encoding As New System.Text.ASCIIEncoding

            WriteArray = encoding.GetBytes(WritePort & vbCr)
            Try
                oCP.WriteToPort(WriteArray)
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("Unable To Send m To Comm Port!")
            End Try
            Command_Description = "Set Head Type Mako Command By Hoist Panel Operator"
            Try
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            Finally
            End Try
            oCP.ClearBothBuffers()

        End If

    End Sub


    ''' <summary>
    ''' Shark shares the SetLineSize menu with Megamouth and HYD_SL, but it allows only the 1/8
    ''' line.
    ''' </summary>
    Private Sub HeadSharkRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeadSharkRadioButton.CheckedChanged

        If ProgramStart = True Then Exit Sub

        If SetHeadType.HeadSharkRadioButton.Checked = True Then
            HeadType = "Shark"
            SetLineSize.Line108Button.Checked = True
            ' Disabling the 7/32 and 1/4 buttons means a later choice of Megamouth must re-enable
            ' them, which its handler does.
            SetLineSize.Line732Button.Enabled = False
            SetLineSize.Line14Button.Enabled = False
            WheelSize = "3.96705 Ft."
            WheelSizeNum = "3.96705"
            oCP.ClearBothBuffers()

            WritePort = "g"
            Dim WriteArray() As Byte
            Dim encoding As New System.Text.ASCIIEncoding

            WriteArray = encoding.GetBytes(WritePort & vbCr)
            Try
                oCP.WriteToPort(WriteArray)
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("Unable To Send g To Comm Port!")
            End Try
            Command_Description = "Set Head Type Shark Command By Hoist Panel Operator"
            Try
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            Finally
            End Try
            oCP.ClearBothBuffers()

        End If

    End Sub

    ''' <summary>
    ''' Megamouth re-enables the two larger line sizes that Shark and HYD_SL disable, and it resets
    ''' the selection to 1/8.
    ''' </summary>
    Private Sub HeadMegaRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeadMegaRadioButton.CheckedChanged

        If ProgramStart = True Then Exit Sub

        If SetHeadType.HeadMegaRadioButton.Checked = True Then
            HeadType = "Megamouth"
            SetLineSize.Line108Button.Checked = True
            SetLineSize.Line732Button.Enabled = True
            SetLineSize.Line14Button.Enabled = True
            WheelSize = "3.96705 Ft."
            WheelSizeNum = "3.96705"
            oCP.ClearBothBuffers()

            WritePort = "f"
            Dim WriteArray() As Byte
            Dim encoding As New System.Text.ASCIIEncoding

            WriteArray = encoding.GetBytes(WritePort & vbCr)
            Try
                oCP.WriteToPort(WriteArray)
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("Unable To Send f To Comm Port!")
            End Try
            Command_Description = "Set Head Type Megamouth Command By Hoist Panel Operator"
            Try
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            Finally
            End Try
            oCP.ClearBothBuffers()

        End If

    End Sub

    ''' <summary>
    ''' HYD_SL takes its wheel size from the separate HydWheelSizeMenu rather than a fixed value.
    ''' </summary>
    Private Sub HeadHydRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeadHydRadioButton.CheckedChanged

        If ProgramStart = True Then Exit Sub

        If SetHeadType.HeadHydRadioButton.Checked = True Then
            HeadType = "HYD_SL"
            SetLineSize.Line108Button.Checked = True
            SetLineSize.Line732Button.Enabled = False
            SetLineSize.Line14Button.Enabled = False
            ' The metric choice keeps metres in the display text but gives WheelSizeNum in feet:
            ' 1.25 m times about 3.2808 ft/m gives 4.1010. Any other state falls back to a 4 ft
            ' wheel.
            If HydWheelSizeMenu.Wheel125MtButton.Checked = True Then
                WheelSize = "1.25 Mt."
                WheelSizeNum = "4.1010"
            Else
                WheelSize = "4 Ft."
                WheelSizeNum = "4.0000"
            End If
            oCP.ClearBothBuffers()
            WritePort = "s"
            Dim WriteArray() As Byte
            Dim encoding As New System.Text.ASCIIEncoding

            WriteArray = encoding.GetBytes(WritePort & vbCr)
            Try
                oCP.WriteToPort(WriteArray)
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("Unable To Send s To Comm Port!")
            End Try
            Command_Description = "Set Head Type HYD_SL Command By Hoist Panel Operator"
            Try
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            Finally
            End Try
            oCP.ClearBothBuffers()

        End If

    End Sub

    ''' <summary>
    ''' For 3K the command is sent and logged before the line-size and wheel settings are applied,
    ''' the reverse of the other handlers.
    ''' </summary>
    Private Sub Head3KRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Head3KRadioButton.CheckedChanged

        If ProgramStart = True Then Exit Sub

        If SetHeadType.Head3KRadioButton.Checked = True Then
            HeadType = "3K"
            oCP.ClearBothBuffers()
            WritePort = "w"
            Dim WriteArray() As Byte
            Dim encoding As New System.Text.ASCIIEncoding

            WriteArray = encoding.GetBytes(WritePort & vbCr)
            Try
                oCP.WriteToPort(WriteArray)
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("Unable To Send w To Comm Port!")
            End Try
            Command_Description = "Set Head Type 3K Command By Hoist Panel Operator"
            Try
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            Finally
            End Try
            oCP.ClearBothBuffers()
            ' Selects the 7/32 button on the 3K line-size menu and a 2 ft wheel, matching the 5K
            ' wheel size.
            SetLineSize3K.Button7_32.Checked = True
            WheelSize = "2.000000 Ft."
            WheelSizeNum = "2.000000"

        End If

    End Sub


End Class
