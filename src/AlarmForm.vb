''' <summary>
''' Alarm and shutdown settings screen for a hoist panel. Each button either collects a number
''' through the shared GetInput keypad form or a yes/no through the shared Respond form. It then
''' updates a module-level setting, a MainMenu label, the serial device through oCP and the operator
''' log at FileHandle. Numeric handlers read UpdateData after the keypad closes and check the entry
''' against a range that depends on the units. They convert metres to feet or kilograms to pounds
''' and send a command letter plus the value and a carriage return. Confirmation handlers test
''' Response, clear it and send one bare character. Port writes and log lines happen only inside the
''' CommPortOpen branch, after the port buffers are cleared, and a failed write or log append only
''' shows a message before the handler carries on.
''' </summary>
Public Class AlarmForm

    ''' <summary>
    ''' Scratch text for the command being sent; every handler overwrites it just before encoding,
    ''' so it holds only the most recent command.
    ''' </summary>
    Dim WritePort As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Sets the surface alarm: an entry from 0 to imax in the current depth units is stored as text
    ''' in SurfaceAlarm, shown on MainMenu and sent to the device in whole feet with the A command.
    ''' </summary>
    Private Sub SurfAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SurfAlarm.Click

        GetInput.NewLabel.Text = "Set Surface Alarm"
        GetInput.PreviousValue.Text = SurfaceAlarm
        Dim imax As Integer
        ' Any DepthUnits value other than "M" takes the feet range and, further down, the
        ' no-conversion path.
        If DepthUnits = "M" Then
            imax = 304
            GetInput.Note.Text = "Range: 0 - 304 Mt"
        Else
            imax = 999
            GetInput.Note.Text = "Range: 0 - 999 Ft"
        End If
        GetInput.ShowDialog()

        ' UpdateData is read once the modal keypad returns; when it is false the entry is dropped
        ' silently, with no range message.
        If UpdateData Then

            ' The keypad dialog hands on only a number, so Val reads the whole entry.
            If Val(GetInput.NewValue.Text) >= 0 And Val(GetInput.NewValue.Text) <= imax Then

                ' The raw entry text is stored rather than its Val, so the label, the log and
                ' later Val comparisons all see the digits exactly as entered.
                SurfaceAlarm = GetInput.NewValue.Text
                MainMenu.SurfaceAlarmLabel.Text = "Surface Alarm: " & SurfaceAlarm


                ' When the current DEPTH reading is below the new value, for example DEPTH 40
                ' against an alarm of 50, both armed flags are cleared; otherwise they keep their
                ' previous state.
                If Val(DEPTH) < Val(SurfaceAlarm) Then
                    DepthAlarmArmed = False
                    SurfaceShutdownArmed = False
                End If
                Dim valueinfeet As String

                If DepthUnits = "M" Then
                    ' Metres become whole feet: 100 m gives 100 * 3.2808399 = 328.08399, rounded
                    ' to 328; Str puts a leading space before positive numbers, which the Trim
                    ' below removes.
                    valueinfeet = Str(Math.Round(Val(SurfaceAlarm) * 3.2808399))
                Else
                    ' In feet the text passes through unchanged, so a decimal entry such as 12.5
                    ' is sent as "A12.5".
                    valueinfeet = SurfaceAlarm
                End If
                If CommPortOpen Then
                    ' Both buffers are emptied first so bytes left over from earlier traffic are
                    ' not mixed with this command.
                    oCP.ClearBothBuffers()

                    ' The device receives "A328" followed by the carriage return appended below;
                    ' the single-character commands elsewhere in this form go out with no
                    ' terminator.
                    WritePort = "A" + valueinfeet.Trim
                    Dim b() As Byte
                    Dim encoding As New System.Text.ASCIIEncoding
                    b = encoding.GetBytes(WritePort & vbCr)

                    Try
                        oCP.WriteToPort(b)
                    Catch ex As Exception
                        MessageBox.Show("Unable To Send A To Comm Port!")
                    End Try

                    If DepthUnits = "M" Then
                        Command_Description = "Set Surface Alarm Value In Meters Command By Hoist Panel Operator"
                    Else
                        Command_Description = "Set Surface Alarm Value In Feet Command By Hoist Panel Operator"
                    End If
                    Try
                        ' Each log line is the time, the value in the operator's units and the
                        ' description; since this sits inside the CommPortOpen branch, nothing is
                        ' logged while the port is closed.
                        PrintLine(FileHandle, TimeString & " " & SurfaceAlarm & " " & Command_Description)

                    Catch
                        ' The failure is only reported; SurfaceAlarm, the label and the port write
                        ' have already taken effect.
                        MsgBox("Error Appending To Hoistman Log File")
                    Finally

                    End Try

                End If


            Else
                ' NOT VALID
                MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")

            End If

        End If


    End Sub

    ''' <summary>
    ''' Accepts a tension alarm from 0.1 to imax that must also be strictly below Val(TensionSD); if
    ''' TensionSD is empty or zero, Val gives 0 and no entry can pass.
    ''' </summary>
    Private Sub TenAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim imax As Integer
        Dim teninkgs As String = "0"
        GetInput.NewLabel.Text = "Set Tension Alarm"

        If TensionUnits = "K" Then
            imax = 9071
            GetInput.Note.Text = "Range: 0.1 - 9071 AND < S/D"
        Else
            imax = 19999
            GetInput.Note.Text = "Range: 0.1 - 19999 AND < S/D"
        End If
        GetInput.ShowDialog()

        If UpdateData Then

            If Val(GetInput.NewValue.Text) >= 0.1 And Val(GetInput.NewValue.Text) <= imax And _
                                                Val(GetInput.NewValue.Text) < Val(TensionSD) Then

                If CommPortOpen Then
                    oCP.ClearBothBuffers()

                    WritePort = "M" + teninkgs.Trim
                    Dim b() As Byte
                    Dim encoding As New System.Text.ASCIIEncoding
                    b = encoding.GetBytes(WritePort & vbCr)

                    Try
                        oCP.WriteToPort(b)
                    Catch ex As Exception
                        MessageBox.Show("Unable To Send M To Comm Port!")
                    End Try



                End If

            Else
                ' NOT VALID
                MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")

            End If

        End If
    End Sub

    Private Sub AlarmButtons_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets the tension shutdown limit, stores it as text in TensionSD, the bound the tension alarm
    ''' entry must stay below, and sends it in whole pounds with the G command.
    ''' </summary>
    Private Sub TenSD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TenSD.Click
        Dim imax As Integer

        GetInput.NewLabel.Text = "Set Tension S/D"
        GetInput.PreviousValue.Text = TensionSD
        ' Any TensionUnits value other than "K" is handled as pounds, both for the range and for
        ' the conversion below.
        If TensionUnits = "K" Then
            imax = 9071
            GetInput.Note.Text = "Range: 0.1 - 9071"
        Else
            imax = 19999
            GetInput.Note.Text = "Range: 0.1 - 19999"
        End If
        GetInput.ShowDialog()

        If UpdateData Then

            ' The lower bound 0.1 rejects 0 and also any non-numeric entry, because Val returns 0
            ' for text it cannot read.
            If Val(GetInput.NewValue.Text) >= 0.1 And Val(GetInput.NewValue.Text) <= imax Then

                TensionSD = GetInput.NewValue.Text
                MainMenu.TensionSDLabel.Text = "Tension Shutdown Alarm: " & TensionSD
                Dim tensioninpounds As String

                If TensionUnits = "K" Then
                    ' Kilograms become whole pounds: 100 kg gives 100 * 2.2046226 = 220.46226,
                    ' rounded to 220, so the device receives "G220".
                    tensioninpounds = Str(Math.Round(Val(TensionSD) * 2.2046226))
                Else
                    tensioninpounds = TensionSD
                End If
                If CommPortOpen Then
                    oCP.ClearBothBuffers()

                    WritePort = "G" + tensioninpounds.Trim
                    Dim b() As Byte
                    Dim encoding As New System.Text.ASCIIEncoding
                    b = encoding.GetBytes(WritePort & vbCr)

                    Try
                        oCP.WriteToPort(b)
                    Catch ex As Exception
                        MessageBox.Show("Unable To Send G To Comm Port!")
                    End Try

                    If TensionUnits = "K" Then
                        Command_Description = "Set Tension Shutdown Value In Kgs Command By Hoist Panel Operator"
                    Else
                        Command_Description = "Set Tension Shutdown Value In Lbs Command By Hoist Panel Operator"
                    End If
                    Try
                        ' Logged in the operator's units, so the log shows 100 while the device
                        ' received 220 for a kilogram entry.
                        PrintLine(FileHandle, TimeString & " " & TensionSD & " " & Command_Description)

                    Catch
                        MsgBox("Error Appending To Hoistman Log File")
                    Finally

                    End Try


                End If

            Else
                ' NOT VALID
                MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")

            End If

        End If
    End Sub

    ''' <summary>
    ''' Opens the volume dialog modally; nothing is sent or logged from this handler.
    ''' </summary>
    Private Sub AlarmVolumeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlarmVolumeButton.Click
        AlarmVolume.ShowDialog()
    End Sub

    ''' <summary>
    ''' Asks for confirmation and, on a yes with the port open, sends a bare "n" with no carriage
    ''' return; nothing is logged.
    ''' </summary>
    Private Sub AlarmOffButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlarmOffButton.Click
        Respond.ResponseLabel.Text = "Would You Like To Turn Alarm Off ?"
        Respond.ShowDialog()

        If Response Then
            ' Response is shared by every confirmation handler in this form, so it is cleared at
            ' once to keep this yes from applying to the next prompt.
            Response = False

            If CommPortOpen Then
                oCP.ClearBothBuffers()

                WritePort = "n"
                Dim b() As Byte
                Dim encoding As New System.Text.ASCIIEncoding
                b = encoding.GetBytes(WritePort)

                Try
                    oCP.WriteToPort(b)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send n To Comm Port!")
                End Try

            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets the down-weight shutdown difference: 0.1 to 907 kg or 0.1 to 5000 lb, stored as text in
    ''' DeltaTensionSD and sent in whole pounds after a ")" prefix.
    ''' </summary>
    Private Sub DiffTensionSDAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiffTensionSDAlarm.Click
        Dim imax As Integer

        GetInput.NewLabel.Text = "Set Down Weight S/D"
        GetInput.PreviousValue.Text = DeltaTensionSD

        If TensionUnits = "K" Then
            imax = 907
            GetInput.Note.Text = "Range: 0.1 - 907"
        Else
            imax = 5000
            GetInput.Note.Text = "Range: 0.1 - 5000"
        End If
        GetInput.ShowDialog()

        If UpdateData Then

            If Val(GetInput.NewValue.Text) >= 0.1 And Val(GetInput.NewValue.Text) <= imax Then

                DeltaTensionSD = GetInput.NewValue.Text
                MainMenu.DiffTensionSDLabel.Text = "Diff Tension Shutdown Alarm: " & DeltaTensionSD
                Dim deltatensioninpounds As String

                If TensionUnits = "K" Then
                    ' 50 kg gives 50 * 2.2046226 = 110.23113, rounded to 110, so the command text
                    ' is ")110".
                    deltatensioninpounds = Str(Math.Round(Val(DeltaTensionSD) * 2.2046226))
                Else
                    deltatensioninpounds = DeltaTensionSD
                End If


                If CommPortOpen Then
                    oCP.ClearBothBuffers()

                    WritePort = ")" + deltatensioninpounds.Trim
                    Dim b() As Byte
                    Dim encoding As New System.Text.ASCIIEncoding
                    b = encoding.GetBytes(WritePort & vbCr)

                    Try
                        oCP.WriteToPort(b)
                    Catch ex As Exception
                        MessageBox.Show("Unable To Send ')' To Comm Port!")
                    End Try


                    If TensionUnits = "K" Then
                        Command_Description = "Set Setdown Tension Shutdown Value In Kgs Command By Hoist Panel Operator"
                    Else
                        Command_Description = "Set Setdown Tension Shutdown Value In Lbs Command By Hoist Panel Operator"
                    End If
                    Try
                        PrintLine(FileHandle, TimeString & " " & DeltaTensionSD & " " & Command_Description)

                    Catch
                        MsgBox("Error Appending To Hoistman Log File")
                    Finally

                    End Try


                End If



            Else
                ' NOT VALID
                MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Accepts a differential tension alarm from 0.1 to imax that must also be strictly below
    ''' Val(DeltaTensionSD), then sends it after a "(" prefix; the pound ceiling here is 2000
    ''' against 5000 for the shutdown value.
    ''' </summary>
    Private Sub DiffTension_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim imax As Integer
        Dim deltateninkgs As String = "0"

        GetInput.NewLabel.Text = "Set Diff Tension Alarm"

        If TensionUnits = "K" Then
            imax = 907
            GetInput.Note.Text = "Range: 0.1 - 907 AND < S/D"
        Else
            imax = 2000
            GetInput.Note.Text = "Range: 0.1 - 2000 AND < S/D"
        End If
        GetInput.ShowDialog()

        If UpdateData Then

            If Val(GetInput.NewValue.Text) >= 0.1 And Val(GetInput.NewValue.Text) <= imax And _
                                Val(GetInput.NewValue.Text) < Val(DeltaTensionSD) Then

                If CommPortOpen Then
                    oCP.ClearBothBuffers()

                    WritePort = "(" + deltateninkgs.Trim
                    Dim b() As Byte
                    Dim encoding As New System.Text.ASCIIEncoding
                    b = encoding.GetBytes(WritePort & vbCr)

                    Try
                        oCP.WriteToPort(b)
                    Catch ex As Exception
                        MessageBox.Show("Unable To Send '(' To Comm Port!")
                    End Try
                End If

            Else
                ' NOT VALID
                MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")

            End If

        End If
    End Sub

    ''' <summary>
    ''' Confirmed test of the alarm: sends a bare "*" and logs nothing.
    ''' </summary>
    Private Sub TestAlarmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestAlarmButton.Click

        Respond.ResponseLabel.Text = "Would You Like To Test The Alarm?"
        Respond.ShowDialog()

        If Response Then
            Response = False

            If CommPortOpen Then
                oCP.ClearBothBuffers()

                WritePort = "*"
                Dim b() As Byte
                Dim encoding As New System.Text.ASCIIEncoding
                b = encoding.GetBytes(WritePort)

                Try
                    oCP.WriteToPort(b)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send * To Comm Port!")
                End Try


            End If


        End If
    End Sub

    ''' <summary>
    ''' Confirmed release: sends "r", hides MainMenu.ReleaseButton and logs the command, which
    ''' undoes what TestShutdownButton_Click shows.
    ''' </summary>
    Private Sub ReleaseShutdownButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReleaseShutdownButton.Click
        Respond.ResponseLabel.Text = "Would You Like To Release The Shutdown?"
        Respond.ShowDialog()

        If Response Then
            Response = False

            If CommPortOpen Then
                oCP.ClearBothBuffers()

                WritePort = "r"
                Dim b() As Byte
                Dim encoding As New System.Text.ASCIIEncoding
                b = encoding.GetBytes(WritePort)

                Try
                    oCP.WriteToPort(b)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send r To Comm Port!")
                End Try

                ' The button is hidden even when the write above failed, because the Catch only
                ' shows a message and falls through.
                MainMenu.ReleaseButton.Visible = False


                Command_Description = "Release Shutdown Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)

                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally

                End Try

            End If

        End If
    End Sub

    ''' <summary>
    ''' Confirmed shutdown test: sends "R" and makes MainMenu.ReleaseButton visible so the operator
    ''' can then release it through the r command.
    ''' </summary>
    Private Sub TestShutdownButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestShutdownButton.Click
        Respond.ResponseLabel.Text = "Would You Like To Test The Shutdown?"
        Respond.ShowDialog()

        If Response Then
            Response = False

            If CommPortOpen Then
                oCP.ClearBothBuffers()

                WritePort = "R"
                Dim b() As Byte
                Dim encoding As New System.Text.ASCIIEncoding
                b = encoding.GetBytes(WritePort)

                Try
                    oCP.WriteToPort(b)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send R To Comm Port!")
                End Try

                MainMenu.ReleaseButton.Visible = True

                Command_Description = "Test Shutdown Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)

                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally

                End Try

            End If

        End If
    End Sub

    Private Sub SurfaceShutdownButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The prompt is picked from the current SurfaceShutdown value, so one button both enables
        ' and disables it.
        If SurfaceShutdown Then
            Respond.ResponseLabel.Text = "Would You Like To Disable Surface Shutdown?"
            Respond.ShowDialog()

            If Response Then
                Response = False
                SurfaceShutdown = False
            End If
        Else
            Respond.ResponseLabel.Text = "Would You Like To Enable Surface Shutdown?"
            Respond.ShowDialog()

            If Response Then
                Response = False
                SurfaceShutdown = True
            End If
        End If


        If Response Then
            Response = False

            If CommPortOpen Then
                oCP.ClearBothBuffers()

                WritePort = "K"
                Dim b() As Byte
                Dim encoding As New System.Text.ASCIIEncoding
                b = encoding.GetBytes(WritePort)

                Try
                    oCP.WriteToPort(b)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send K To Comm Port!")
                End Try


            End If

        End If
    End Sub

    ''' <summary>
    ''' Sets the maximum depth alarm, which must be strictly deeper than Val(SurfaceAlarm) and at
    ''' most imax: with SurfaceAlarm "50", an entry of 50 is refused and 51 accepted.
    ''' </summary>
    Private Sub MaxDepthAlarmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxDepthAlarmButton.Click
        Dim imax As Integer

        GetInput.NewLabel.Text = "Set Max Depth Alarm"
        GetInput.PreviousValue.Text = MaxDepthAlarm
        If DepthUnits = "M" Then
            imax = 9144
            GetInput.Note.Text = "Range: Surface Alarm - 9144 Mt"
        Else
            imax = 30000
            GetInput.Note.Text = "Range: Surface Alarm - 30000 Ft"
        End If
        GetInput.ShowDialog()

        If UpdateData Then

            If Val(GetInput.NewValue.Text) > Val(SurfaceAlarm) And Val(GetInput.NewValue.Text) <= imax Then

                MaxDepthAlarm = GetInput.NewValue.Text
                MainMenu.MaxDepthAlarmLabel.Text = "Max Depth Alarm: " & MaxDepthAlarm
                Dim valueinfeet As String

                If DepthUnits = "M" Then
                    ' This conversion is not rounded: 100 m gives Str(328.08399), " 328.08399", so
                    ' after Trim the device receives "l328.08399".
                    valueinfeet = Str(Val(MaxDepthAlarm) * 3.2808399)
                Else
                    valueinfeet = MaxDepthAlarm
                End If
                If CommPortOpen Then
                    oCP.ClearBothBuffers()

                    ' The prefix is a lowercase L, not the digit one.
                    WritePort = "l" + valueinfeet.Trim
                    Dim b() As Byte
                    Dim encoding As New System.Text.ASCIIEncoding
                    b = encoding.GetBytes(WritePort & vbCr)

                    Try
                        oCP.WriteToPort(b)
                    Catch ex As Exception
                        MessageBox.Show("Unable To Send l To Comm Port!")
                    End Try

                    If DepthUnits = "M" Then
                        Command_Description = "Set Maximum Depth Alarm Value In Meters Command By Hoist Panel Operator"
                    Else
                        Command_Description = "Set Maximum Depth Alarm Value In Feet Command By Hoist Panel Operator"
                    End If
                    Try
                        PrintLine(FileHandle, TimeString & " " & MaxDepthAlarm & " " & Command_Description)

                    Catch
                        MsgBox("Error Appending To Hoistman Log File")
                    Finally

                    End Try


                End If


            Else
                ' NOT VALID
                MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")

            End If

        End If
    End Sub

    ''' <summary>
    ''' Toggles MaxDepthShutdown after confirmation, recolours the MainMenu status label red or
    ''' green, and picks the log text inside the branch so the shared step below can log it.
    ''' </summary>
    Private Sub MaxDepthShutdownButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxDepthShutdownButton.Click
        If MaxDepthShutdown Then
            Respond.ResponseLabel.Text = "Would You Like To Disable Max Depth Shutdown?"
            Respond.ShowDialog()

            ' Response is left set here so the port and log step below still runs; that step
            ' clears it.
            If Response Then

                MaxDepthShutdown = False
                MainMenu.MaxSDEnabledLabel.Text = "Max Depth S/D Disabled"
                MainMenu.MaxSDEnabledLabel.ForeColor = Color.Red
                Command_Description = "Set Maximum Depth Shutdown Disabled Command By Hoist Panel Operator"


            End If

        Else
            Respond.ResponseLabel.Text = "Would You Like To Enable Max Depth Shutdown?"
            Respond.ShowDialog()

            If Response Then

                MaxDepthShutdown = True
                MainMenu.MaxSDEnabledLabel.Text = "Max Depth S/D Enabled"
                MainMenu.MaxSDEnabledLabel.ForeColor = Color.Green
                Command_Description = "Set Maximum Depth Shutdown Enabled Command By Hoist Panel Operator"

            End If

        End If


        If Response Then
            Response = False

            If CommPortOpen Then
                oCP.ClearBothBuffers()

                ' The same "K" byte goes out for both enable and disable, so the direction is
                ' recorded only in MaxDepthShutdown, the label and the log text.
                WritePort = "K"
                Dim b() As Byte
                Dim encoding As New System.Text.ASCIIEncoding
                b = encoding.GetBytes(WritePort)

                Try
                    oCP.WriteToPort(b)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send K To Comm Port!")
                End Try

                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)

                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally

                End Try

            End If

        End If
    End Sub

    ''' <summary>
    ''' Its body is the same as MaxDepthShutdownButton_Click: it toggles MaxDepthShutdown and the
    ''' max depth label, not SurfaceShutdown, and sends "K" on a confirmed change.
    ''' </summary>
    Private Sub SurfaceShutdownButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MaxDepthShutdown Then
            Respond.ResponseLabel.Text = "Would You Like To Disable Max Depth Shutdown?"
            Respond.ShowDialog()

            If Response Then

                MaxDepthShutdown = False
                MainMenu.MaxSDEnabledLabel.Text = "Max Depth S/D Disabled"
                MainMenu.MaxSDEnabledLabel.ForeColor = Color.Red
                Command_Description = "Set Maximum Depth Shutdown Disabled Command By Hoist Panel Operator"


            End If

        Else
            Respond.ResponseLabel.Text = "Would You Like To Enable Max Depth Shutdown?"
            Respond.ShowDialog()

            If Response Then

                MaxDepthShutdown = True
                MainMenu.MaxSDEnabledLabel.Text = "Max Depth S/D Enabled"
                MainMenu.MaxSDEnabledLabel.ForeColor = Color.Green
                Command_Description = "Set Maximum Depth Shutdown Enabled Command By Hoist Panel Operator"

            End If

        End If


        If Response Then
            Response = False

            If CommPortOpen Then
                oCP.ClearBothBuffers()

                WritePort = "K"
                Dim b() As Byte
                Dim encoding As New System.Text.ASCIIEncoding
                b = encoding.GetBytes(WritePort)

                Try
                    oCP.WriteToPort(b)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send K To Comm Port!")
                End Try

                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)

                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally

                End Try
            End If

        End If
    End Sub

End Class
