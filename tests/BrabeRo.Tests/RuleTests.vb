''' <summary>
''' The rules the jobs rest on: range checks that refuse a value, the metric values sent to the board
''' in feet and pounds, and a No that leaves things as they were.
''' </summary>
<Collection("Board link")>
Public Class RuleTests
    ''' <summary>
    ''' The program that every Board link test shares. It is used here to count the commands the
    ''' board has taken and to type lines on the board.
    ''' </summary>
    Private ReadOnly Program As StartedProgram

    ''' <summary>
    ''' xUnit passes in the collection fixture. These tests therefore run against the same started
    ''' program as the Setup Menu tests, and each one must leave the settings as it found them.
    ''' </summary>
    Public Sub New(ByVal Program As StartedProgram)
        Me.Program = Program
    End Sub

    ''' <summary>Enters a value from a Setup Menu button and expects it refused, with nothing sent.</summary>
    Private Sub Refused(ByVal Button As Button, ByVal Value As String)
        ' Counts the commands taken so far. Only commands after this mark are checked, so commands
        ' sent by earlier tests cannot fail the check.
        Dim Mark = Program.Commands().Length
        SetupMenuClick(Button)
        EnterValue(Value)
        Notice("ERROR!")
        ' Gives a command that is sent late time to reach the board before the check that none
        ' came.
        Threading.Thread.Sleep(300)
        Assert.Empty(Program.Commands().Skip(Mark))
    End Sub

    <Fact>
    Public Sub OutOfRangeValuesAreRefused()
        ' Reads the setting before the refusals so that the end of the test can show it unchanged.
        ' 7 is the width passed to the program's query.
        Dim PulsesPerRevolution = AskBoard("CL", 7)
        Refused(SetupMenu.EncoderPPRButton, "2001")
        Refused(SetupMenu.TensionFactorButton, "2.1")
        Refused(SetupMenu.ShimButton, "-100")
        Refused(SetupMenu.btnSetDepth, "100000")
        Refused(SetupMenu.EncoderOutPPFButton, "0")
        ' The maximum depth alarm must lie past the surface alarm (100 ft).
        SetupMenuClick(SetupMenu.AlarmsButton)
        Click(AlarmMenu.MaxDepthAlarmButton)
        EnterValue("100")
        Notice("ERROR!")
        ' Leaves the alarm dialog. The refused value must leave the label at 30000, which is
        ' checked at the end.
        Leave(AlarmMenu, AlarmMenu.ExitButton)
        ' A pressure zero needs the 4 mA reading (644 to 844 counts); the line reads 0.
        SetupMenuClick(SetupMenu.Pressure1Button)
        Click(Pressure1Menu.ZeroButton)
        Notice("ERROR!")
        Leave(Pressure1Menu, Pressure1Menu.ExitButton)
        CloseSetupMenu()
        ' The refused zero leaves the zero counts at 744, the value the pressure tests restore
        ' when they finish.
        Assert.Equal(744, Pressure1ZeroCounts)
        ' The refused pulses-per-revolution value never reached the board, so the board still
        ' reports what it held before.
        Assert.Equal(PulsesPerRevolution, AskBoard("CL", 7))
        Assert.Equal("Max Depth Alarm: 30000", Ui(Function() MainMenu.MaxDepthAlarmLabel.Text).TrimEnd())
    End Sub

    <Fact>
    Public Sub AnEntryThatIsNoNumberIsNotTaken()
        ' One mark covers both entries below, so neither may send anything.
        Dim Mark = Program.Commands().Length
        ' Letters typed into the entry box after a number.
        SetupMenuClick(SetupMenu.HydHeadParametersButton)
        Shown(HydWheelSizeMenu)
        Click(HydWheelSizeMenu.LbsPerPSIButton)
        ' Sets the text directly, bypassing the keypad, so OK is pressed on "250abc".
        Answer(GetInput, Sub() GetInput.NewValue.Text = "250abc", GetInput.OKButton)
        Leave(HydWheelSizeMenu, HydWheelSizeMenu.ExitButton)
        ' A digit pressed and deleted again.
        SetupMenuClick(SetupMenu.AlarmsButton)
        Click(AlarmMenu.SurfAlarm)
        Answer(GetInput, Sub()
                             ' Clicks the keypad key captioned 5. Del then removes it, so OK is
                             ' pressed on an empty entry.
                             GetInput.Controls.OfType(Of Button)().First(Function(Key) Key.Text = "5").PerformClick()
                             GetInput.DelButton.PerformClick()
                         End Sub, GetInput.OKButton)
        Leave(AlarmMenu, AlarmMenu.ExitButton)
        CloseSetupMenu()
        Threading.Thread.Sleep(300)
        Assert.Empty(Program.Commands().Skip(Mark))
        ' The surface alarm keeps its 100.
        Assert.Equal("Surface Alarm: 100", Ui(Function() MainMenu.SurfaceAlarmLabel.Text).TrimEnd())
    End Sub

    <Fact>
    Public Sub TensionCalOpensOnlyAtZeroDepthAndUnder200()
        ' A tension above 200 must block calibration. The notice with an empty caption comes
        ' instead of the dialog.
        Program.TypeOnBoard("tension 500")
        Try
            WaitFor(Function() Val(TENSION) = 500)
            SetupMenuClick(SetupMenu.TensionCalButton)
            Notice("")
        Finally
            ' Runs even when the notice never shows, so later tests start at zero tension.
            Program.TypeOnBoard("tension 0")
        End Try
        WaitFor(Function() Val(TENSION) = 0)
        ' With zero tension but a depth of 10, the depth rule alone must block the dialog, and the
        ' notice comes again.
        SetupMenuClick(SetupMenu.btnSetDepth)
        EnterValue("10")
        SetupMenuClick(SetupMenu.TensionCalButton)
        Notice("")
        ' Zeroes the depth again, which the other tests expect.
        SetupMenuClick(SetupMenu.btnZeroDepth)
        Confirm(True)
        CloseSetupMenu()
        ' Neither attempt may have opened the calibration dialog.
        Assert.False(Ui(Function() CalibrateTension.Visible))
    End Sub

    <Fact>
    Public Sub MetricValuesGoToTheBoardInFeetAndPounds()
        SetupMenuClick(SetupMenu.EngMetButton)
        Shown(SetUnits)
        Ui(Sub() SetUnits.MetersButton.PerformClick())
        Program.WaitForCommand(0, "U0")
        Ui(Sub() SetUnits.KGButton.PerformClick())
        Program.WaitForCommand(0, "O0")
        Leave(SetUnits, SetUnits.ExitButton)
        ' Taken after the unit commands, so only the value commands below are looked for.
        Dim Mark = Program.Commands().Length
        Try
            SetupMenuClick(SetupMenu.btnSetDepth)
            EnterValue("100")
            ' 100 m is sent as 328.08 ft: 100 / 0.3048 = 328.084.
            Program.WaitForCommand(Mark, "Z328.08")
            SetupMenuClick(SetupMenu.TensionSDButton)
            EnterValue("1000")
            ' 1000 kg is sent as 2205 lb: 1000 × 2.20462 = 2204.6, rounded.
            Program.WaitForCommand(Mark, "G2205")
            SetupMenuClick(SetupMenu.ShimButton)
            EnterValue("10")
            ' 10 is sent as 32.808399, which is 10 / 0.3048 to six places.
            Program.WaitForCommand(Mark, "J32.808399")
            SetupMenuClick(SetupMenu.AlarmsButton)
            Click(AlarmMenu.SurfAlarm)
            EnterValue("30")
            ' 30 m is sent as 98 ft: 98.43 as a whole number.
            Program.WaitForCommand(Mark, "A98")
            Click(AlarmMenu.DiffTensionSDAlarm)
            EnterValue("340")
            ' 340 kg is sent as 750 lb: 749.57 rounded up, so the value is rounded rather than
            ' cut.
            Program.WaitForCommand(Mark, ")750")
            Leave(AlarmMenu, AlarmMenu.ExitButton)
        Finally
            ' Restore Defaults runs even when a step above fails, bringing the units back to feet
            ' and pounds for the other tests.
            SetupMenuClick(SetupMenu.RestoreDefaultsButton)
            Confirm(True)
            CloseSetupMenu()
        End Try
        ' The program's unit setting returns to E once the defaults are applied.
        WaitFor(Function() MUnits = "E")
        Assert.Equal("1", AskBoard("CN", 1))
        Assert.Equal("TENSION (Lbs)", Ui(Function() MainMenu.TensionLabel.Text))
    End Sub

    <Fact>
    Public Sub NoLeavesTheSettingsAndTheBoardAsTheyWere()
        Dim Mark = Program.Commands().Length
        ' Each of these buttons asks first, and a No must send nothing. Pulses Out opens its own
        ' dialog, and that dialog's button is what asks, so the dialog is still open after the
        ' loop.
        For Each Button In {SetupMenu.EncoderDirButton, SetupMenu.RestoreDefaultsButton, SetupMenu.btnZeroDepth, SetupMenu.PulsesOutButton}
            SetupMenuClick(Button)
            If Button Is SetupMenu.PulsesOutButton Then Click(PulseOut.PulseOutButton)
            Confirm(False)
        Next
        Leave(PulseOut, PulseOut.ExitButton)
        SetupMenuClick(SetupMenu.AlarmsButton)
        ' The alarm dialog's confirming buttons are each answered No in the same way.
        For Each Button In {AlarmMenu.MaxDepthShutdownButton, AlarmMenu.TestShutdownButton, AlarmMenu.AlarmOffButton}
            Click(Button)
            Confirm(False)
        Next
        Leave(AlarmMenu, AlarmMenu.ExitButton)
        CloseSetupMenu()
        Threading.Thread.Sleep(300)
        ' None of the Nos may have sent a command.
        Assert.Empty(Program.Commands().Skip(Mark))
        ' The encoder direction, pulses out and max-depth shutdown settings, and the hidden
        ' release button, all show the state from before the Nos.
        Assert.True(EncoderDir)
        Assert.False(PulsesOut)
        Assert.False(MaxDepthShutdown)
        Assert.False(Ui(Function() MainMenu.ReleaseButton.Visible))
    End Sub
End Class
