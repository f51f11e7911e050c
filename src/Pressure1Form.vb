''' <summary>
''' Configures pressure channel 1 for the operator: its fullscale pressure, its zero taken from the
''' live reading, whether it is enabled, and its display units. Each handler changes shared state
''' such as FullScalePressure1, Span16maCounts1, PSIFactor1, Pressure1Enabled and P1Units, updates
''' labels on MainMenu, and appends timestamped lines to the log opened as FileHandle. Setting
''' fullscale and setting zero both recompute PSIFactor1 as fullscale pressure divided by span
''' counts, so the factor always uses the latest pair. The GetInput and Respond dialogs report back
''' through the shared UpdateData and Response flags, which are read right after ShowDialog returns.
''' </summary>
Public Class Pressure1Form

    Private Sub ExitButton_Click( ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub NameButton_Click( ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles NameButton.Click
        Call Pressure1Name.ShowDialog()
    End Sub

    Private Sub FullscaleButton_Click( ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles FullscaleButton.Click
        ' The current fullscale is shown as the previous value, and UpdateData then tells whether
        ' the operator confirmed a new one.
        GetInput.PreviousValue.Text = FullScalePressure1
        GetInput.NewLabel.Text = "Set Fullscale PSI (1-10000)"
        GetInput.Note.Text = "20 ma = Fullscale"
        Call GetInput.ShowDialog()
        If UpdateData Then
            ' Val reads only the leading number, so text with none gives 0 and is rejected; both
            ' ends of 1 to 10000 are accepted.
            If Val(GetInput.NewValue.Text) >= 1 And Val(GetInput.NewValue.Text) <= 10000 Then
                ' The text is stored as typed, and every use passes it through Val again.
                FullScalePressure1 = GetInput.NewValue.Text
                ' For example, 1000 PSI over a span of 3200 counts gives 0.3125 PSI per count.
                PSIFactor1 = Val(FullScalePressure1) / Span16maCounts1
                Command_Description = "Pressure 1 Fullscale Command By Hoist Panel Operator"
                Try
                    ' Each log write has its own Try, so if the first fails the second is still
                    ' tried, and the new settings stay in effect either way.
                    PrintLine(FileHandle, TimeString & " Fullscale Counts: " & FullScalePressure1 & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                End Try
                Try
                    PrintLine(FileHandle, TimeString & " PSI/Count Factor: " & PSIFactor1 & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                End Try
            Else
                Windows.Forms.MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")
            End If
        End If

    End Sub

    Private Sub ZeroButton_Click( _
             ByVal sender As System.Object, _
             ByVal e As System.EventArgs) Handles ZeroButton.Click
        ' The zero is taken only when the reading is strictly between 644 and 844 counts, the band
        ' the error text calls 4 mA; exactly 644 or 844 is refused.
        If Pressure1Counts > 644 And Pressure1Counts < 844 Then
            Pressure1ZeroCounts = Pressure1Counts
            ' The new span takes effect at once, with the fullscale already set.
            Span16maCounts1 = FullScaleCounts - Pressure1ZeroCounts
            ' For example, if FullScaleCounts is 4000 and the zero is 744, the span is 3256, and a
            ' 1000 PSI fullscale gives about 0.307 PSI per count.
            PSIFactor1 = Val(FullScalePressure1) / Span16maCounts1
            Command_Description = "Pressure 1 Zeroed Command By Hoist Panel Operator"
            Try
                PrintLine(FileHandle, TimeString & " Zero Counts: " & Pressure1ZeroCounts & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            End Try
            Try
                PrintLine(FileHandle, TimeString & " 16mA Span Counts: " & Span16maCounts1 & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            End Try
        Else
            Windows.Forms.MessageBox.Show("Out-Of-Range! MUST BE 4mA TO ZERO", "                   ERROR!")
        End If

    End Sub

    Private Sub PressureEnableButton_Click( _
             ByVal sender As System.Object, _
             ByVal e As System.EventArgs) Handles PressureEnableButton.Click

        ' Respond sets Response, and a yes flips Pressure1Enabled and shows or hides the three
        ' MainMenu controls together.
        If Pressure1Enabled = True Then
            Respond.ResponseLabel.Text = "Would You Like To Disable Pressure 1?"
            Call Respond.ShowDialog()
            If Response = True Then
                Pressure1Enabled = False
                Pressure1Menu.PressEnableText.Text = "Disabled"
                Command_Description = "Pressure 1 Disabled Command By Hoist Panel Operator"
                MainMenu.Pressure1TextBox.Visible = False
                MainMenu.Pressure1Label.Visible = False
                MainMenu.Pressure1NameLabel.Visible = False
            End If
        Else
            Respond.ResponseLabel.Text = "Would You Like To Enable Pressure 1?"
            Call Respond.ShowDialog()
            If Response = True Then
                Pressure1Enabled = True
                Pressure1Menu.PressEnableText.Text = "Enabled"
                Command_Description = "Pressure 1 Enabled Command By Hoist Panel Operator"
                MainMenu.Pressure1TextBox.Visible = True
                MainMenu.Pressure1Label.Visible = True
                MainMenu.Pressure1NameLabel.Visible = True
            End If
        End If
        ' Only a yes is logged; a no changed nothing.
        If Response = True Then
            Try
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            End Try
        End If
        ' Response is cleared so that a yes left over from this dialog cannot be read as the
        ' answer to a later one.
        Response = False


    End Sub

    Private Sub PressEnableText_TextChanged( _
                    ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles PressEnableText.TextChanged
        ' The colour follows Pressure1Enabled, not the text, and the background is beige in both
        ' cases.
        If Pressure1Enabled = True Then
            Pressure1Menu.PressEnableText.BackColor = Drawing.Color.Beige
            Pressure1Menu.PressEnableText.ForeColor = Drawing.Color.Green
        Else
            Pressure1Menu.PressEnableText.BackColor = Drawing.Color.Beige
            Pressure1Menu.PressEnableText.ForeColor = Drawing.Color.Red
        End If

    End Sub

    Private Sub PSIButton_CheckedChanged( _
          ByVal sender As System.Object, _
          ByVal e As System.EventArgs) Handles PSIButton.CheckedChanged

        ' While ProgramStart is True, checking a button changes nothing, so setting the buttons at
        ' startup is neither logged nor shown on MainMenu.
        If ProgramStart = False Then
            ' A radio button change raises CheckedChanged on the button turned off as well as the
            ' one turned on, and this test lets only the newly selected unit act.
            If PSIButton.Checked = True Then
                P1Units = "P"
                MainMenu.Pressure1Label.Text = "PRESSURE 1 (PSI)"
                Dim Temp As String = "PSI Units For Pressure 1 Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Temp)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                End Try

            End If

        End If

    End Sub

    Private Sub KPaButton_CheckedChanged( _
          ByVal sender As System.Object, _
          ByVal e As System.EventArgs) Handles KPaButton.CheckedChanged

        If ProgramStart = False Then
            If KPaButton.Checked = True Then
                ' P1Units takes a one-letter code: "P" for PSI, "K" for KPa, "B" for BAR.
                P1Units = "K"
                MainMenu.Pressure1Label.Text = "PRESSURE 1 (KPa)"
                Dim Temp As String = "KPa Units For Pressure 1 Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Temp)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                End Try
            End If

        End If


    End Sub

    Private Sub BARButton_CheckedChanged( _
          ByVal sender As System.Object, _
          ByVal e As System.EventArgs) Handles BARButton.CheckedChanged

        If ProgramStart = False Then
            ' Like the other unit handlers, this one logs only the unit choice and leaves the
            ' fullscale and factor as they are.
            If BARButton.Checked = True Then
                P1Units = "B"
                MainMenu.Pressure1Label.Text = "PRESSURE 1 (BAR)"
                Dim Temp As String = "BAR Units For Pressure 1 Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Temp)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                End Try
            End If

        End If

    End Sub


    Private WritePort As String
End Class
