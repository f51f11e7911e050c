''' <summary>
''' The Setup Menu's jobs, each from its button as the operator runs it, with the command going over
''' the link to the board stand-in.
''' </summary>
<Collection("Board link")>
Public Class SetupMenuTests
    ''' <summary>
    ''' The program shared with the other Board link tests. Its settings must end as they began,
    ''' because later tests such as the summary check read them.
    ''' </summary>
    Private ReadOnly Program As StartedProgram

    ''' <summary>
    ''' xUnit passes in the collection fixture, so this is the one started program for the whole
    ''' collection.
    ''' </summary>
    Public Sub New(ByVal Program As StartedProgram)
        Me.Program = Program
    End Sub

    ''' <summary>Picks a head on the Head Type dialog and waits for its command.</summary>
    Private Sub ChooseHead(ByVal Head As RadioButton, ByVal Command As String)
        ' The mark comes first, so the head's command must arrive after this click. The Setup Menu
        ' is left open for the caller.
        Dim Mark = Program.Commands().Length
        SetupMenuClick(SetupMenu.HeadTypeButton)
        Shown(SetHeadType)
        Ui(Sub() Head.PerformClick())
        Program.WaitForCommand(Mark, Command)
        Leave(SetHeadType, SetHeadType.ExitButton)
    End Sub

    <Fact>
    Public Sub LineSizeSendsTheSizeChosen()
        Dim Mark = Program.Commands().Length
        SetupMenuClick(SetupMenu.LineSizeButton)
        Shown(SetLineSize)
        Ui(Sub() SetLineSize.Line125Button.PerformClick())
        ' .125 line is sent as N2.
        Program.WaitForCommand(Mark, "N2")
        Ui(Sub() SetLineSize.Line108Button.PerformClick())
        ' Choosing .108 last sends N1 and leaves the default line size that the summary test
        ' expects.
        Program.WaitForCommand(Mark, "N1")
        Leave(SetLineSize, SetLineSize.ExitButton)
        CloseSetupMenu()
        ' The run log names the operator's line size choice.
        Assert.Contains("Set .125 Line Size Command By Hoist Panel Operator", Program.RunLog())
    End Sub

    <Fact>
    Public Sub HeadTypeSetsTheHeadItsWheelAndItsLineSizeDialog()
        ' One mark for all the heads, so each wheel command below only has to appear somewhere
        ' after it.
        Dim Mark = Program.Commands().Length
        ' Line Size opens the head's own dialog, at the head's default line.
        For Each Head In {New With {.Button = SetHeadType.Head5KRadioButton, .Command = "j", .Dialog = CType(SetLineSize5K, Form)},
                          New With {.Button = SetHeadType.HeadMakoRadioButton, .Command = "m", .Dialog = CType(SetLineSizeMako, Form)},
                          New With {.Button = SetHeadType.Head3KRadioButton, .Command = "w", .Dialog = CType(SetLineSize3K, Form)},
                          New With {.Button = SetHeadType.HeadMegaRadioButton, .Command = "f", .Dialog = CType(SetLineSize, Form)},
                          New With {.Button = SetHeadType.HeadHydRadioButton, .Command = "s", .Dialog = CType(SetLineSize, Form)}}
            ' The dialogs are cast to Form so that all five items share one anonymous type. As a
            ' result, the dialog's exit button is found by name rather than by its field.
            ChooseHead(Head.Button, Head.Command)
            SetupMenuClick(SetupMenu.LineSizeButton)
            ' Leaving each Line Size dialog proves that the head opened its own dialog. Mega and
            ' HYD_SL both use the plain dialog.
            Leave(Head.Dialog, Head.Dialog.Controls.Find("ExitButton", True).OfType(Of Button)().First())
        Next
        ' Each head's dialog shows that head's default line checked.
        Assert.True(Ui(Function() SetLineSize5K.Line516Button.Checked AndAlso SetLineSizeMako.Line108Button.Checked AndAlso SetLineSize3K.Button7_32.Checked))
        ' The 5K took the 2 ft wheel; HYD_SL, chosen last, keeps its 4 ft wheel.
        Program.WaitForCommand(Mark, "W0")
        ' Width 7 and width 1 are the widths passed to the program's query.
        Assert.Equal("2.0000", AskBoard("CI", 7))
        Assert.Equal("6", AskBoard("Ca", 1))
        ' The program's own wheel setting follows the head chosen last.
        Assert.Equal("4 Ft.", WheelSize)
        ' Head Other takes the universal wheel, and has no Line Size dialog.
        ChooseHead(SetHeadType.HeadOtherRadioButton, "h")
        ' The universal wheel is sent as W5 and read back as 3.9670.
        Program.WaitForCommand(Mark, "W5")
        Assert.Equal("3.9670", AskBoard("CI", 7))
        SetupMenuClick(SetupMenu.LineSizeButton)
        ' Head Other has no Line Size dialog, so a notice comes instead.
        Notice("NOTICE!")
        ' Shark is the default head, which the other tests expect, so the head is put back before
        ' the menu closes.
        ChooseHead(SetHeadType.HeadSharkRadioButton, "g")
        CloseSetupMenu()
        Assert.Equal("0", AskBoard("Ca", 1))
        Assert.Contains("Set Head Type 5K Command By Hoist Panel Operator", Program.RunLog())
    End Sub

    <Fact>
    Public Sub AMakoLineSizeOfTwoDigitsIsReadBackAsSet()
        ' Choosing Mako opens the Mako line-size dialog for the steps below.
        ChooseHead(SetHeadType.HeadMakoRadioButton, "m")
        Try
            Dim Mark = Program.Commands().Length
            SetupMenuClick(SetupMenu.LineSizeButton)
            Shown(SetLineSizeMako)
            Ui(Sub() SetLineSizeMako.Line14Button.PerformClick())
            ' 1/4 line is sent as the two-digit o10.
            Program.WaitForCommand(Mark, "o10")
            Leave(SetLineSizeMako, SetLineSizeMako.ExitButton)
            CloseSetupMenu()
            ' The board's settings read again, as at the start.
            Ui(Sub()
                   ' The parameters are read with ProgramStart set, as they are at startup. The
                   ' flag is cleared right after so that the program does not stay in startup
                   ' mode.
                   ProgramStart = True
                   GetParametersCaller()
                   ProgramStart = False
               End Sub)
            ' After the read-back, the 1/4 button must be checked again, so the two-digit value
            ' was understood.
            Assert.True(Ui(Function() SetLineSizeMako.Line14Button.Checked))
            Assert.Contains(" 10 Line Size Is 1/4 From Acquisition Board", Program.RunLog())
        Finally
            ' Runs even if a step fails, returning the head to the default Shark.
            ChooseHead(SetHeadType.HeadSharkRadioButton, "g")
            CloseSetupMenu()
        End Try
    End Sub

    <Fact>
    Public Sub HeadOtherParametersSendWheelStretchAndWeight()
        ChooseHead(SetHeadType.HeadOtherRadioButton, "h")
        ' Taken after the head change, so the head's own command cannot satisfy the checks below.
        Dim Mark = Program.Commands().Length
        Try
            SetupMenuClick(SetupMenu.HeadOtherParamsButton)
            Shown(HeadOtherParams)
            Click(HeadOtherParams.WheelSizeButton)
            EnterValue("3.5")
            ' Each entry goes out as its letter followed by the value as typed.
            Program.WaitForCommand(Mark, "W3.5")
            Click(HeadOtherParams.StretchCoefButton)
            EnterValue("4")
            Program.WaitForCommand(Mark, "Q4")
            Click(HeadOtherParams.LineWeightButton)
            EnterValue("50")
            Program.WaitForCommand(Mark, "Y50")
            Leave(HeadOtherParams, HeadOtherParams.ExitButton)
        Finally
            ' Back to Shark even if a step fails.
            ChooseHead(SetHeadType.HeadSharkRadioButton, "g")
            CloseSetupMenu()
        End Try
        ' The board still holds the Head Other values after the switch to Shark.
        Assert.Equal("3.5", AskBoard("CI", 7))
        Assert.Equal("4", AskBoard("Cd", 7))
        Assert.Equal("50", AskBoard("Ce", 7))
        ' The " +" in the pattern allows the padding spaces the log puts between the value and its
        ' text.
        Assert.Matches("3\.5 +Ft\. Wheel Size For Head Other Command By Hoist Panel Operator", Program.RunLog())
    End Sub

    <Fact>
    Public Sub HydSlParametersSendTheWheelAndLbsPerPsi()
        Dim Mark = Program.Commands().Length
        SetupMenuClick(SetupMenu.HydHeadParametersButton)
        Shown(HydWheelSizeMenu)
        ' The 1.25 m wheel is sent as d and read back as 1.
        Ui(Sub() HydWheelSizeMenu.Wheel125MtButton.PerformClick())
        Program.WaitForCommand(Mark, "d")
        Assert.Equal("1", AskBoard("Cf", 1))
        ' The 4 ft wheel is sent as c, putting back the wheel that HYD_SL keeps.
        Ui(Sub() HydWheelSizeMenu.Wheel4FtButton.PerformClick())
        Program.WaitForCommand(Mark, "c")
        Click(HydWheelSizeMenu.LbsPerPSIButton)
        EnterValue("250")
        ' Lbs/PSI goes out as a250.
        Program.WaitForCommand(Mark, "a250")
        Leave(HydWheelSizeMenu, HydWheelSizeMenu.ExitButton)
        CloseSetupMenu()
        Assert.Equal("250", AskBoard("Cg", 7))
        Assert.Matches("250 +Set Lbs/PSI Command By Hoist Panel Operator", Program.RunLog())
    End Sub

    <Fact>
    Public Sub RestoreDefaultsResetsTheBoardAndTheSettings()
        ' 1500 is set first so that the defaults have something to undo.
        SetupMenuClick(SetupMenu.TensionSDButton)
        EnterValue("1500")
        Assert.Equal("1500", AskBoard("CP", 7))
        Dim Mark = Program.Commands().Length
        SetupMenuClick(SetupMenu.RestoreDefaultsButton)
        Confirm(True)
        ' Restore Defaults is sent as ~.
        Program.WaitForCommand(Mark, "~")
        CloseSetupMenu()
        ' The program's own value, the main window's label and the board all return to 2000.
        Assert.Equal("2000", TensionSD)
        Assert.Equal("Tension Shutdown Alarm: 2000", Ui(Function() MainMenu.TensionSDLabel.Text))
        Assert.Equal("2000", AskBoard("CP", 7))
        Assert.Contains("Set Default Parameters Command By Hoist Panel Operator", Program.RunLog())
    End Sub

    <Fact>
    Public Sub EncoderDirectionReversesAndComesBack()
        Dim Mark = Program.Commands().Length
        ' Each press asks first, and only a Yes sends the command.
        SetupMenuClick(SetupMenu.EncoderDirButton)
        Confirm(True)
        ' Reverse is sent as X- and read back as 0.
        Program.WaitForCommand(Mark, "X-")
        Assert.Equal("0", AskBoard("CM", 1))
        SetupMenuClick(SetupMenu.EncoderDirButton)
        Confirm(True)
        ' The second press sends X+, back to the default that the summary test expects.
        Program.WaitForCommand(Mark, "X+")
        CloseSetupMenu()
        Assert.Equal("1", AskBoard("CM", 1))
        Assert.Contains("Set Encoder Direction To Reverse Command By Hoist Panel Operator", Program.RunLog())
    End Sub

    <Fact>
    Public Sub SummaryShowsTheSettings()
        ' The text is read before the dialog is left, and the checks come after the menus are
        ' closed.
        SetupMenuClick(SetupMenu.SummaryButton)
        Shown(Summary)
        Dim Text = Ui(Function() Summary.SummaryTextBox.Text)
        Leave(Summary, Summary.ExitButton)
        CloseSetupMenu()
        ' Each line holds the defaults that the other tests restore. The " +" allows the padding
        ' between a label and its value.
        Assert.Matches("Head Type: +Shark", Text)
        Assert.Matches("Line Size: +\.108", Text)
        Assert.Matches("Depth Units: +Feet", Text)
        Assert.Matches("Tension S/D: +2000", Text)
        Assert.Matches("Encoder Direction: +Default", Text)
    End Sub

    <Fact>
    Public Sub HelpShowsAboutAndDriveSpace()
        SetupMenuClick(SetupMenu.HelpsButton)
        Shown(HelpMenu)
        Click(HelpMenu.AboutButton)
        Shown(AboutMenu)
        ' The About dialog shows the program's revision and the board's, the second padded with
        ' spaces.
        Assert.Equal("3.06", Ui(Function() AboutMenu.HDRevTextBox.Text))
        Assert.Equal("1.00", Ui(Function() AboutMenu.ARevTextBox.Text).Trim())
        Leave(AboutMenu, AboutMenu.ExitButton)
        Click(HelpMenu.DriveSpaceButton)
        Shown(DriveSpace)
        ' Only positive sizes are checked, since these come from the test machine's own drive.
        Assert.True(Val(Ui(Function() DriveSpace.TotalSizeTextBox.Text)) > 0)
        Assert.True(Val(Ui(Function() DriveSpace.FreeSpaceTextBox.Text)) > 0)
        Leave(DriveSpace, DriveSpace.ExitButton)
        ' Clicked directly on the UI thread, because the handler starts a program and opens no
        ' dialog.
        Ui(Sub() HelpMenu.ManualButton.PerformClick())
        ' The host program records each program it starts. The wait is for the line, because the
        ' program starts after the click returns.
        WaitFor(Function() Program.StartedPrograms().Contains("acrord32.exe"))
        Assert.Contains("acrord32.exe c:\MANUAL.pdf" & vbLf, Program.StartedPrograms())
        Leave(HelpMenu, HelpMenu.ExitButton)
        CloseSetupMenu()
    End Sub

    <Fact>
    Public Sub StretchCorrectionTurnsOnAndOff()
        ' One mark covers both the enabling command and the disabling one.
        Dim Mark = Program.Commands().Length
        SetupMenuClick(SetupMenu.StretchCorrButton)
        Shown(AutoCorrSettings)
        Click(AutoCorrSettings.StretchCorrButton)
        Confirm(True)
        ' Enabling is sent as I, the text shows Enabled, and the board reads 1.
        Program.WaitForCommand(Mark, "I")
        Assert.Equal("Enabled", Ui(Function() AutoCorrSettings.StrCorrText.Text))
        Assert.Equal("1", AskBoard("CE", 1))
        Click(AutoCorrSettings.StretchCorrButton)
        Confirm(True)
        ' The second Yes sends i, leaving the correction off.
        Program.WaitForCommand(Mark, "i")
        Leave(AutoCorrSettings, AutoCorrSettings.ExitButton)
        CloseSetupMenu()
        Assert.Equal("0", AskBoard("CE", 1))
        Assert.Contains("Set Stretch Correction To Enabled Command By Hoist Panel Operator", Program.RunLog())
    End Sub

    <Fact>
    Public Sub DepthAdjustSendsTheShim()
        SetupMenuClick(SetupMenu.ShimButton)
        ' 12.5 must reach the board as typed.
        EnterValue("12.5")
        Assert.Equal("12.5", AskBoard("C$", 7))
        SetupMenuClick(SetupMenu.ShimButton)
        ' Setting 0 puts the shim back before the menu closes.
        EnterValue("0")
        CloseSetupMenu()
        Assert.Equal("0", AskBoard("C$", 7))
        Assert.Matches("12\.5 +Set Depth Shim\(In Ft/KFt\) Command By Hoist Panel Operator", Program.RunLog())
    End Sub

    <Fact>
    Public Sub TensionFactorIsSent()
        SetupMenuClick(SetupMenu.TensionFactorButton)
        ' 1.2 must reach the board as typed.
        EnterValue("1.2")
        Assert.Equal("1.2", AskBoard("CA", 7))
        SetupMenuClick(SetupMenu.TensionFactorButton)
        ' Setting 1.0 puts the factor back.
        EnterValue("1.0")
        CloseSetupMenu()
        ' The dot is escaped so that the pattern matches only a real 1.2.
        Assert.Matches("1\.2 +Set Tension Factor Command By Hoist Panel Operator", Program.RunLog())
    End Sub

    <Fact>
    Public Sub TensionCalEnergizesTheShuntAndCalibratesOrCancels()
        ' Calibration opens only at zero depth, so the depth is zeroed first.
        SetupMenuClick(SetupMenu.btnZeroDepth)
        Confirm(True)
        ' The wait is for the main window's depth box to show 0 before the calibration button is
        ' pressed.
        WaitFor(Function() Val(Ui(Function() MainMenu.DepthBox.Text)) = 0)
        Dim Mark = Program.Commands().Length
        SetupMenuClick(SetupMenu.TensionCalButton)
        Shown(CalibrateTension)
        Click(CalibrateTension.TenCalButton)
        ' The shunt is energized with E, and then the calibration dialog shows.
        Program.WaitForCommand(Mark, "E")
        Shown(CalTension)
        ' CAL sends T.
        Leave(CalTension, CalTension.CalButton)
        Program.WaitForCommand(Mark, "T")
        ' The second press opens the calibration dialog again. Cancelling it sends e.
        Click(CalibrateTension.TenCalButton)
        Leave(CalTension, CalTension.CancelExitButton)
        Program.WaitForCommand(Mark, "e")
        Leave(CalibrateTension, CalibrateTension.ExitButton)
        CloseSetupMenu()
        Dim Log = Program.RunLog()
        Assert.Contains("Energize Tension Shunt Command From Hoist Operator", Log)
        Assert.Contains("Tension Shunt Calibration Command From Hoist Operator", Log)
    End Sub

    <Fact>
    Public Sub TensionScalesSetTheGaugesScales()
        SetupMenuClick(SetupMenu.TensionScalesButton)
        Shown(TensionScales)
        Ui(Sub() TensionScales.RadioButton1000.PerformClick())
        Ui(Sub() TensionScales.RadioButton400.PerformClick())
        ' The first pair of choices sets one scale's top to 1000 and the other scale's bottom to
        ' -400.
        Assert.Equal(1000, CInt(Ui(Function() GaugePart("ArcScaleComponent1").MaxValue)))
        Assert.Equal(-400, CInt(Ui(Function() GaugePart("ArcScaleComponent2").MinValue)))
        Ui(Sub() TensionScales.RadioButton4000.PerformClick())
        Ui(Sub() TensionScales.RadioButton200.PerformClick())
        Leave(TensionScales, TensionScales.ExitButton)
        CloseSetupMenu()
        ' The 4000 and 200 choices made before leaving are the settings kept.
        Assert.Equal(4000, CInt(Ui(Function() GaugePart("ArcScaleComponent1").MaxValue)))
        Assert.Equal(200, CInt(Ui(Function() GaugePart("ArcScaleComponent2").MaxValue)))
    End Sub

    ''' <summary>Name, full scale, zero, enable and units of one pressure channel, on its own dialogs.</summary>
    Private Sub SetUpPressure(ByVal Button As Button, ByVal Menu As Form, ByVal NameForm As Form, ByVal Channel As Integer)
        ' Controls are found by name, because the dialogs are passed as Form and the two channels'
        ' dialogs are different classes.
        Dim Part = Function(Owner As Form, Name As String) Owner.Controls.Find(Name, True)(0)
        Dim Box = If(Channel = 1, MainMenu.Pressure1TextBox, MainMenu.Pressure2TextBox)
        ' Reads the live counts of the chosen channel each time it is called.
        Dim Counts = Function() If(Channel = 1, Pressure1Counts, Pressure2Counts)
        SetupMenuClick(Button)
        Shown(Menu)
        Click(Part(Menu, "NameButton"))
        ' The name typed on the name dialog is shown at once on the main window's label.
        Answer(NameForm, Sub() Part(NameForm, "Pressure" & Channel & "NameTextBox").Text = "Casing", Part(NameForm, "ExitButton"))
        Assert.Equal("Casing", Ui(Function() If(Channel = 1, MainMenu.Pressure1NameLabel, MainMenu.Pressure2NameLabel).Text))
        Click(Part(Menu, "PressureEnableButton"))
        ' Yes to enabling shows the channel's box on the main window.
        Confirm(True)
        Assert.True(Ui(Function() Box.Visible))
        ' A no to disabling leaves it enabled, with no log line.
        Click(Part(Menu, "PressureEnableButton"))
        Confirm(False)
        Assert.True(Ui(Function() Box.Visible))
        Try
            ' 700 counts are set on the board and waited for before the zero, so the zero takes
            ' 700.
            Program.TypeOnBoard("pressure" & Channel & " 700")
            WaitFor(Function() Counts() = 700)
            Click(Part(Menu, "ZeroButton"))
            Click(Part(Menu, "FullscaleButton"))
            EnterValue("5000")
            ' 5000 psi over 3724 - 700 = 3024 counts.
            Program.TypeOnBoard("pressure" & Channel & " 1300")
            ' 1300 counts read (1300 - 700) × 5000 / 3024 = 992.06 psi.
            WaitFor(Function() Ui(Function() Box.Text) = "992.06")
            Ui(Sub() CType(Part(Menu, "BARButton"), RadioButton).PerformClick())
            ' BAR shows 992.06 × 0.0689476 = 68.40.
            WaitFor(Function() Ui(Function() Box.Text) = "68.40")
        Finally
            ' Runs even if a step fails. It restores psi, a zero at 744, a full scale of 10000 and
            ' a line reading 0, which the rule tests expect.
            Ui(Sub() CType(Part(Menu, "PSIButton"), RadioButton).PerformClick())
            Program.TypeOnBoard("pressure" & Channel & " 744")
            WaitFor(Function() Counts() = 744)
            Click(Part(Menu, "ZeroButton"))
            Click(Part(Menu, "FullscaleButton"))
            EnterValue("10000")
            Program.TypeOnBoard("pressure" & Channel & " 0")
        End Try
        ' Yes to the enable button now disables the channel, hiding its box again.
        Click(Part(Menu, "PressureEnableButton"))
        Confirm(True)
        Leave(Menu, Part(Menu, "ExitButton"))
        CloseSetupMenu()
        Assert.False(Ui(Function() Box.Visible))
        Dim Log = Program.RunLog()
        Assert.Contains(" Zero Counts: 700 Pressure " & Channel & " Zeroed Command By Hoist Panel Operator", Log)
        ' Exactly one Enabled line is logged, because the No logged nothing.
        Assert.Single(Text.RegularExpressions.Regex.Matches(Log, "Pressure " & Channel & " Enabled Command By Hoist Panel Operator"))
        Assert.Contains("Casing Pressure " & Channel & " Named By Hoist Panel Operator", Log)
        Assert.Contains("BAR Units For Pressure " & Channel & " Command By Hoist Panel Operator", Log)
        ' The host program recorded osk.exe being started during these steps.
        Assert.Contains("osk.exe", Program.StartedPrograms())
    End Sub

    <Fact>
    Public Sub Pressure1TakesNameFullScaleZeroEnableAndUnits()
        ' Channel 1, on its own menu and name dialog.
        SetUpPressure(SetupMenu.Pressure1Button, Pressure1Menu, Pressure1Name, 1)
    End Sub

    <Fact>
    Public Sub Pressure2TakesNameFullScaleZeroEnableAndUnits()
        ' Channel 2 runs the same steps on its own dialogs and values.
        SetUpPressure(SetupMenu.Pressure2Button, Pressure2Menu, Pressure2Name, 2)
    End Sub

    <Fact>
    Public Sub SetDepthZeroDepthAndTensionShutdownAreSent()
        ' One mark for the depth commands and the tension shutdown command.
        Dim Mark = Program.Commands().Length
        SetupMenuClick(SetupMenu.btnSetDepth)
        EnterValue("1000")
        Program.WaitForCommand(Mark, "Z1000")
        ' The main window's depth box shows the new depth to one decimal place.
        WaitFor(Function() Ui(Function() MainMenu.DepthBox.Text).Trim() = "1000.0")
        SetupMenuClick(SetupMenu.btnZeroDepth)
        Confirm(True)
        ' Zero Depth is sent as Z0.
        Program.WaitForCommand(Mark, "Z0")
        WaitFor(Function() Val(Ui(Function() MainMenu.DepthBox.Text)) = 0)
        SetupMenuClick(SetupMenu.TensionSDButton)
        EnterValue("1800")
        Program.WaitForCommand(Mark, "G1800")
        ' The label may carry trailing spaces, so it is trimmed before the compare.
        Assert.Equal("Tension Shutdown Alarm: 1800", Ui(Function() MainMenu.TensionSDLabel.Text).TrimEnd())
        SetupMenuClick(SetupMenu.TensionSDButton)
        ' 2000 is entered again to restore the default tension shutdown.
        EnterValue("2000")
        CloseSetupMenu()
        Dim Log = Program.RunLog()
        ' The log's regex patterns escape the brackets in its text.
        Assert.Matches("1000 +Set Depth \(In Feet\) Command By Hoist Panel Operator", Log)
        Assert.Contains("Zero Depth Command By Hoist Panel Operator", Log)
        Assert.Matches("1800 +Set Tension Shutdown \(In Pounds\) Command By Hoist Panel Operator", Log)
    End Sub

    <Fact>
    Public Sub PulsesOutTurnsOnAndOff()
        ' One mark for turning pulses out on and off.
        Dim Mark = Program.Commands().Length
        SetupMenuClick(SetupMenu.PulsesOutButton)
        Shown(PulseOut)
        Click(PulseOut.PulseOutButton)
        Confirm(True)
        ' Turning pulses out on sends t, the text shows YES, and the board reads 1.
        Program.WaitForCommand(Mark, "t")
        Assert.Equal("YES", Ui(Function() PulseOut.PulseOutText.Text))
        Assert.Equal("1", AskBoard("Cc", 1))
        Click(PulseOut.PulseOutButton)
        Confirm(True)
        ' Turning it off sends u, and the board reads 0 again.
        Program.WaitForCommand(Mark, "u")
        Leave(PulseOut, PulseOut.ExitButton)
        CloseSetupMenu()
        Assert.Equal("0", AskBoard("Cc", 1))
    End Sub

    <Fact>
    Public Sub EncoderOutPpfIsSent()
        SetupMenuClick(SetupMenu.EncoderOutPPFButton)
        EnterValue("500")
        ' 500 reaches the board as typed.
        Assert.Equal("500", AskBoard("Ch", 7))
        SetupMenuClick(SetupMenu.EncoderOutPPFButton)
        ' The second entry leaves the setting at 600 before the menu closes.
        EnterValue("600")
        CloseSetupMenu()
        Assert.Matches("500 +Set Encoder Out Pulses Per Feet Command By Hoist Panel Operator", Program.RunLog())
    End Sub
End Class
