''' <summary>
''' Lets the operator calibrate, enable and relabel the second pressure input, writing each accepted
''' change into shared settings and a timestamped log through FileHandle. Zeroing captures the live
''' Pressure2Counts as the zero and derives Span16maCounts2 from it, while setting fullscale reuses
''' that stored span, so PSIFactor2 is recomputed by both actions from the latest zero and
''' fullscale. Yes/no prompts go through the modal Respond dialog and the shared Response flag, and
''' value entry goes through GetInput and UpdateData. Enable state and units are mirrored onto
''' MainMenu's pressure 2 controls.
''' </summary>
Public Class Pressure2Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub ExitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub NameButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NameButton.Click
        Pressure2Name.ShowDialog()
    End Sub

    Private Sub ZeroButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ZeroButton.Click
        ' Accepts the live reading only when it is strictly between 644 and 844 counts, so 644 and
        ' 844 themselves are rejected; any rejected reading shows the error and leaves zero, span
        ' and factor untouched.
        If Pressure2Counts > 644 And Pressure2Counts < 844 Then
            Pressure2ZeroCounts = Pressure2Counts
            ' The span and PSIFactor2 are rebuilt from the new zero, with the fullscale already set.
            Span16maCounts2 = FullScaleCounts - Pressure2ZeroCounts
            ' Example: with FullScaleCounts 1744 and a zero of 744 the span is 1000 counts, and a
            ' fullscale of "500" gives a factor of 0.5 per count.
            PSIFactor2 = Val(FullScalePressure2) / Span16maCounts2
            Command_Description = "Pressure 2 Zeroed Command By Hoist Panel Operator"
            ' Each log write has its own Try, so a failed first write still lets the span line be
            ' attempted; a failure only shows a message and never undoes the new calibration.
            Try
                PrintLine(FileHandle, TimeString & " Zero Counts: " & Pressure2ZeroCounts & " " & Command_Description) 'Log this event
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            End Try
            Try
                PrintLine(FileHandle, TimeString & " 16mA Span Counts: " & Span16maCounts2 & " " & Command_Description) 'Log this event
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            End Try
        Else
            MessageBox.Show("Out-Of-Range! MUST BE 4mA TO ZERO", "                   ERROR!")
        End If
    End Sub

    Private Sub FullscaleButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FullscaleButton.Click
        ' The dialog is prefilled with the current fullscale so the operator sees the value being
        ' replaced.
        GetInput.PreviousValue.Text = FullScalePressure2
        GetInput.NewLabel.Text = "Set Fullscale PSI (1-10000)"
        GetInput.Note.Text = "20 ma = Fullscale"
        GetInput.ShowDialog()
        ' UpdateData is read after the modal dialog closes; when it is false the entry is dropped
        ' without any message.
        If UpdateData Then
            ' Val turns non-numeric text into 0, which falls below 1 and is rejected; the accepted
            ' text is stored as typed, not as the parsed number.
            If Val(GetInput.NewValue.Text) >= 1 And Val(GetInput.NewValue.Text) <= 10000 Then
                FullScalePressure2 = GetInput.NewValue.Text
                ' Divides by the span left by the last zeroing, so the factor follows both the new
                ' fullscale and the current zero.
                PSIFactor2 = Val(FullScalePressure2) / Span16maCounts2
                Command_Description = "Pressure 2 Fullscale Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " Fullscale Counts: " & FullScalePressure2 & " " & Command_Description) 'Log this event
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                End Try
                Try
                    PrintLine(FileHandle, TimeString & " PSI/Count Factor: " & PSIFactor2 & " " & Command_Description) 'Log this event
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                End Try
            Else
                MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")
            End If
        End If
    End Sub

    Private Sub PressureEnableButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PressureEnableButton.Click
        ' The prompt always offers the opposite of the current state, and the three pressure 2
        ' controls on MainMenu are hidden or shown to match the result.
        If Pressure2Enabled = True Then
            Respond.ResponseLabel.Text = "Would You Like To Disable Pressure 2?"
            Respond.ShowDialog()
            If Response = True Then
                ' Pressure2Enabled is set before PressEnableText changes, because the TextChanged
                ' handler picks its colour from this flag rather than from the text.
                Pressure2Enabled = False
                Pressure2Menu.PressEnableText.Text = "Disabled"
                Command_Description = "Pressure 2 Disabled Command By Hoist Panel Operator"
                MainMenu.Pressure2TextBox.Visible = False
                MainMenu.Pressure2Label.Visible = False
                MainMenu.Pressure2NameLabel.Visible = False
            End If
        Else
            Respond.ResponseLabel.Text = "Would You Like To Enable Pressure 2?"
            Respond.ShowDialog()
            If Response = True Then
                Pressure2Enabled = True
                Pressure2Menu.PressEnableText.Text = "Enabled"
                Command_Description = "Pressure 2 Enabled Command By Hoist Panel Operator"
                MainMenu.Pressure2TextBox.Visible = True
                MainMenu.Pressure2Label.Visible = True
                MainMenu.Pressure2NameLabel.Visible = True
            End If
        End If
        ' Only a yes is logged; a no changed nothing.
        If Response = True Then
            Try
                PrintLine(FileHandle, TimeString & " " & Command_Description) 'Log this event
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            End Try
        End If
        ' Clearing the shared flag keeps this yes from being seen by the next prompt that reads
        ' Response.
        Response = False
    End Sub

    Private Sub PressEnableText_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PressEnableText.TextChanged
        ' Both states share the beige background; only the text colour separates enabled (green)
        ' from disabled (red).
        If Pressure2Enabled = True Then
            Pressure2Menu.PressEnableText.BackColor = Color.Beige
            Pressure2Menu.PressEnableText.ForeColor = Color.Green
        Else
            Pressure2Menu.PressEnableText.BackColor = Color.Beige
            Pressure2Menu.PressEnableText.ForeColor = Color.Red
        End If
    End Sub

    Private Sub PSIButton_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PSIButton.CheckedChanged
        ' While ProgramStart is true these handlers do nothing, so setting the radio buttons at
        ' that time neither changes P2Units nor writes a log line.
        If ProgramStart = False Then
            ' CheckedChanged also fires on the button losing its check; acting only on Checked =
            ' True gives one update and one log line per unit change.
            If PSIButton.Checked = True Then
                P2Units = "P"
                MainMenu.Pressure2Label.Text = "PRESSURE 2 (PSI)"
                Dim eventString As String = "PSI Units For Pressure 2 Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & eventString) 'Log this event
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                End Try
            End If
        End If
    End Sub

    Private Sub KPaButton_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles KPaButton.CheckedChanged
        If ProgramStart = False Then
            If KPaButton.Checked = True Then
                P2Units = "K"
                MainMenu.Pressure2Label.Text = "PRESSURE 2 (KPa)"
                Dim eventString As String = "KPa Units For Pressure 2 Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & eventString) 'Log this event
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                End Try
            End If
        End If
    End Sub

    Private Sub BARButton_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BARButton.CheckedChanged
        If ProgramStart = False Then
            If BARButton.Checked = True Then
                P2Units = "B"
                MainMenu.Pressure2Label.Text = "PRESSURE 2 (BAR)"
                Dim eventString As String = "BAR Units For Pressure 2 Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & eventString) 'Log this event
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                End Try
            End If
        End If
    End Sub

#End Region

End Class
