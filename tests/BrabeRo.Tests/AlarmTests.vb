''' <summary>
''' The Alarms dialog's settings, volume, silence, test alarm, test shutdown and release, each sent
''' over the link to the board stand-in.
''' </summary>
<Collection("Board link")>
Public Class AlarmTests
    ''' <summary>
    ''' The collection's shared StartedProgram, passed in by xUnit; each test reads the sent
    ''' commands and the run log through it.
    ''' </summary>
    Private ReadOnly Program As StartedProgram

    Public Sub New(ByVal Program As StartedProgram)
        Me.Program = Program
    End Sub

    ''' <summary>
    ''' Goes with CloseAlarms: open the dialog from the setup menu and wait until it shows, then
    ''' leave it by Exit and close the setup menu, so no dialog stays open for the next test.
    ''' </summary>
    Private Sub OpenAlarms()
        SetupMenuClick(SetupMenu.AlarmsButton)
        Shown(AlarmMenu)
    End Sub

    Private Sub CloseAlarms()
        Leave(AlarmMenu, AlarmMenu.ExitButton)
        CloseSetupMenu()
    End Sub

    ''' <summary>Enters a value from one of the dialog's buttons and waits for its command.</summary>
    Private Sub SetValue(ByVal Button As Button, ByVal Value As String, ByVal Command As String)
        ' The count is taken before the click so the wait can start from the commands this entry
        ' causes, and not match an identical command sent earlier.
        Dim Mark = Program.Commands().Length
        Click(Button)
        EnterValue(Value)
        Program.WaitForCommand(Mark, Command)
    End Sub

    <Fact>
    Public Sub SurfaceAlarmIsSentAndShown()
        OpenAlarms()
        ' Each setting goes out as a prefix and the typed value, so "200" is sent as "A200"; the
        ' second entry leaves 100, the surface alarm depth that MainWindowTests' surface alarm
        ' test expects.
        SetValue(AlarmMenu.SurfAlarm, "200", "A200")
        Assert.Equal("Surface Alarm: 200", Ui(Function() MainMenu.SurfaceAlarmLabel.Text).TrimEnd())
        SetValue(AlarmMenu.SurfAlarm, "100", "A100")
        CloseAlarms()
        ' " +" allows any run of spaces between the value and the words of the run log line.
        Assert.Matches("200 +Set Surface Alarm Value In Feet Command By Hoist Panel Operator", Program.RunLog())
    End Sub

    <Fact>
    Public Sub TensionShutdownIsSentAndShown()
        OpenAlarms()
        SetValue(AlarmMenu.TenSD, "1500", "G1500")
        Assert.Equal("Tension Shutdown Alarm: 1500", Ui(Function() MainMenu.TensionSDLabel.Text).TrimEnd())
        ' Ending at 2000 restores the value BoardLinkTests reads at startup, so MainWindowTests'
        ' tension of 2500 stays over the shutdown.
        SetValue(AlarmMenu.TenSD, "2000", "G2000")
        CloseAlarms()
        Assert.Matches("1500 +Set Tension Shutdown Value In Lbs Command By Hoist Panel Operator", Program.RunLog())
    End Sub

    <Fact>
    Public Sub DiffTensionShutdownIsSentAndShown()
        OpenAlarms()
        SetValue(AlarmMenu.DiffTensionSDAlarm, "500", ")500")
        Assert.Equal("Diff Tension Shutdown Alarm: 500", Ui(Function() MainMenu.DiffTensionSDLabel.Text).TrimEnd())
        Assert.Equal("500", AskBoard("CT", 7))
        SetValue(AlarmMenu.DiffTensionSDAlarm, "750", ")750")
        CloseAlarms()
        Assert.Matches("500 +Set Setdown Tension Shutdown Value In Lbs Command By Hoist Panel Operator", Program.RunLog())
    End Sub

    <Fact>
    Public Sub MaxDepthAlarmIsSentAndShown()
        OpenAlarms()
        SetValue(AlarmMenu.MaxDepthAlarmButton, "20000", "l20000")
        Assert.Equal("Max Depth Alarm: 20000", Ui(Function() MainMenu.MaxDepthAlarmLabel.Text).TrimEnd())
        ' Ending at 30000 leaves the alarm below the 31000 depth that MainWindowTests sets to pass
        ' it.
        SetValue(AlarmMenu.MaxDepthAlarmButton, "30000", "l30000")
        CloseAlarms()
        Assert.Matches("20000 +Set Maximum Depth Alarm Value In Feet Command By Hoist Panel Operator", Program.RunLog())
    End Sub

    <Fact>
    Public Sub MaxDepthShutdownTurnsOnAndOff()
        OpenAlarms()
        ' Each confirmed click toggles the shutdown with the same "K": the first enables it (the
        ' board reads 1) and the second disables it (0), so the test needs it disabled at the
        ' start and leaves it that way.
        Dim Mark = Program.Commands().Length
        Click(AlarmMenu.MaxDepthShutdownButton)
        Confirm(True)
        Program.WaitForCommand(Mark, "K")
        Assert.Equal("Max Depth S/D Enabled", Ui(Function() MainMenu.MaxSDEnabledLabel.Text))
        Assert.Equal("1", AskBoard("CU", 1))
        Click(AlarmMenu.MaxDepthShutdownButton)
        Confirm(True)
        CloseAlarms()
        Assert.Equal("0", AskBoard("CU", 1))
        Assert.Equal("Max Depth S/D Disabled", Ui(Function() MainMenu.MaxSDEnabledLabel.Text))
        Assert.Contains("Set Maximum Depth Shutdown Enabled Command By Hoist Panel Operator", Program.RunLog())
    End Sub

    <Fact>
    Public Sub AlarmVolumeFollowsTheSlider()
        ' The Alarms dialog keeps its Alarm Volume button hidden and disabled; the slider's own
        ' handler sends the volume.
        Dim Mark = Program.Commands().Length
        ' The operator drags the slider: its value changes and it raises Scroll.
        Ui(Sub()
               ' Setting Value alone raises no Scroll event, and OnScroll is protected, so
               ' reflection calls it the way a drag would.
               AlarmVolume.AlarmVolumeTrackBar.Value = 8
               GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(AlarmVolume.AlarmVolumeTrackBar, {EventArgs.Empty})
           End Sub)
        Program.WaitForCommand(Mark, "v96")
    End Sub

    <Fact>
    Public Sub SilenceAndTestAlarmAreSent()
        OpenAlarms()
        Dim Mark = Program.Commands().Length
        Click(AlarmMenu.AlarmOffButton)
        Confirm(True)
        Program.WaitForCommand(Mark, "n")
        Click(AlarmMenu.TestAlarmButton)
        Confirm(True)
        ' Both waits start from the same Mark, which works because "*" and "n" differ.
        Program.WaitForCommand(Mark, "*")
        CloseAlarms()
    End Sub

    <Fact>
    Public Sub TestShutdownShowsOnTheMainWindowUntilReleased()
        OpenAlarms()
        Dim Mark = Program.Commands().Length
        Click(AlarmMenu.TestShutdownButton)
        Confirm(True)
        Program.WaitForCommand(Mark, "R")
        ' ReleaseButton shows as soon as "R" is sent, while SDTextBox has to be waited for; after
        ' release the button hides at once, but the box and the "s" status clear only later.
        Assert.True(Ui(Function() MainMenu.ReleaseButton.Visible))
        WaitFor(Function() Ui(Function() MainMenu.SDTextBox.Visible))
        Click(AlarmMenu.ReleaseShutdownButton)
        Confirm(True)
        Program.WaitForCommand(Mark, "r")
        CloseAlarms()
        Assert.False(Ui(Function() MainMenu.ReleaseButton.Visible))
        WaitFor(Function() Not Ui(Function() MainMenu.SDTextBox.Visible) AndAlso CommandStatus <> "s")
        Dim Log = Program.RunLog()
        Assert.Contains("Test Shutdown Command By Hoist Panel Operator", Log)
        Assert.Contains("Release Shutdown Command By Hoist Panel Operator", Log)
    End Sub
End Class
