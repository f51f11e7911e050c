Imports DevExpress.XtraGauges.Core.Model

''' <summary>
''' The main window's jobs while the board stand-in reports: the gauges and peak hold, ZERO, the
''' alarms' flashing and the shutdown indicator, the stopwatch, RELEASE, disabling the maximum-depth
''' shutdown, and the run log's lines on a change.
''' </summary>
<Collection("Board link")>
Public Class MainWindowTests
    Private ReadOnly Program As StartedProgram

    Public Sub New(ByVal Program As StartedProgram)
        Me.Program = Program
    End Sub

    ''' <summary>Waits until a flashing box has been seen both shown and hidden.</summary>
    Private Shared Sub WaitForFlashing(ByVal Box As Control)
        ' Because the waits run in this order, a box that stays shown or never shows times out;
        ' only one seen shown and then hidden passes.
        WaitFor(Function() Ui(Function() Box.Visible))
        WaitFor(Function() Not Ui(Function() Box.Visible))
    End Sub

    Private Sub SetDepth(ByVal Value As String)
        SetupMenuClick(SetupMenu.btnSetDepth)
        EnterValue(Value)
        CloseSetupMenu()
        ' Val compares numbers, so a box reading "500.0" matches "500".
        WaitFor(Function() Val(Ui(Function() MainMenu.DepthBox.Text)) = Val(Value))
    End Sub

    <Fact>
    Public Sub GaugesFollowTensionWithPeakHoldAndZero()
        Program.TypeOnBoard("tension 1500")
        Try
            WaitFor(Function() CInt(GaugePart("ArcScaleComponent1").Value) = 1500)
            ' Once the gauge follows tension, HITENSION, the held peak, must be 1500.
            Assert.Equal("1500", HITENSION.Trim())
            ' The inner scale (±200) is pinned, and its needle shows it.
            Ui(Sub() MainMenu.btnZeroTension.PerformClick())
            Program.TypeOnBoard("tension 1450")
            WaitFor(Function() CInt(GaugePart("ArcScaleComponent2").Value) = -50)
            Assert.Equal(NeedleShapeType.BarH19, GaugePart("ArcScaleNeedleComponent2").ShapeType)
            ' The held peak falls away from 1500 a step at a time.
            WaitFor(Function() Val(HITENSION) < 1500 AndAlso Val(HITENSION) > 1450)
        Finally
            Program.TypeOnBoard("tension 0")
            ' ZERO again at tension 0, so the inner scale is pinned at 0 for the next test.
            Ui(Sub() MainMenu.btnZeroTension.PerformClick())
        End Try
    End Sub

    <Fact>
    Public Sub TensionOverTheShutdownFlashesTheAlarmAndShowsTheShutdown()
        ' 2500 is over the 2000 tension shutdown, so the alarm and the shutdown box both flash and
        ' the reading turns red.
        Program.TypeOnBoard("tension 2500")
        Try
            WaitForFlashing(MainMenu.TenAlarmTextBox)
            Assert.Equal(Color.Red, Ui(Function() MainMenu.TensionBox.ForeColor))
            Assert.Equal(NeedleShapeType.Surveyor, GaugePart("ArcScaleNeedleComponent1").ShapeType)
            WaitForFlashing(MainMenu.SDTextBox)
        Finally
            Program.TypeOnBoard("tension 0")
        End Try
        ' After tension drops, the green colour and the hidden alarm box are waited for rather
        ' than checked at once.
        WaitFor(Function() Ui(Function() MainMenu.TensionBox.ForeColor = Color.Green AndAlso Not MainMenu.TenAlarmTextBox.Visible))
    End Sub

    <Fact>
    Public Sub ComingBackAboveTheSurfaceAlarmFlashesTheDepthAlarm()
        ' Below the surface alarm's depth (100 ft) the alarm is armed; winding up past it flashes.
        SetDepth("110")
        ' A negative speed winds the line up, so depth falls from 110 through the 100 ft alarm
        ' depth.
        Program.TypeOnBoard("speed -600")
        Try
            WaitForFlashing(MainMenu.DepAlarmTextBox)
        Finally
            Program.TypeOnBoard("speed 0")
            ' Depth is zeroed in Finally, so later tests start at 0 even when the flash is never
            ' seen.
            SetupMenuClick(SetupMenu.btnZeroDepth)
            Confirm(True)
            CloseSetupMenu()
        End Try
        WaitFor(Function() Val(Ui(Function() MainMenu.DepthBox.Text)) = 0)
        Threading.Thread.Sleep(700)
        Assert.False(Ui(Function() MainMenu.DepAlarmTextBox.Visible))
    End Sub

    <Fact>
    Public Sub ANegativeDepthStaysNegativeWhileTheBoardIsSilent()
        Program.TypeOnBoard("speed -600")
        Try
            WaitFor(Function() Val(Ui(Function() MainMenu.DepthBox.Text)) < -5)
            Program.PauseBoard(True)
            Try
                For Tick = 1 To 40
                    Assert.True(Val(Ui(Function() MainMenu.DepthBox.Text)) < 0)
                    Threading.Thread.Sleep(50)
                Next
            Finally
                Program.PauseBoard(False)
            End Try
        Finally
            Program.TypeOnBoard("speed 0")
            SetupMenuClick(SetupMenu.btnZeroDepth)
            Confirm(True)
            CloseSetupMenu()
        End Try
        WaitFor(Function() Val(Ui(Function() MainMenu.DepthBox.Text)) = 0)
    End Sub

    <Fact>
    Public Sub PastTheMaxDepthTheShutdownCanBeDisabledFromTheMainWindow()
        ' One toggle enables the maximum-depth shutdown, which the AlarmTests toggle test leaves
        ' disabled.
        SetupMenuClick(SetupMenu.AlarmsButton)
        Click(AlarmMenu.MaxDepthShutdownButton)
        Confirm(True)
        Leave(AlarmMenu, AlarmMenu.ExitButton)
        CloseSetupMenu()
        Try
            ' 31000 is past the 30000 alarm that AlarmTests leaves, so the alarm box flashes and
            ' the disable button shows.
            SetDepth("31000")
            WaitForFlashing(MainMenu.MaxDepthAlarmTextBox)
            WaitFor(Function() Ui(Function() MainMenu.DisMaxDepthSDButton.Visible))
            Dim Mark = Program.Commands().Length
            ' This button sends the same "K" toggle as the Alarms dialog, so afterwards the board
            ' reads 0 and the button hides.
            Ui(Sub() MainMenu.DisMaxDepthSDButton.PerformClick())
            Program.WaitForCommand(Mark, "K")
            Assert.Equal("Max Depth S/D Disabled", Ui(Function() MainMenu.MaxSDEnabledLabel.Text))
            Assert.Equal("0", AskBoard("CU", 1))
            WaitFor(Function() Not Ui(Function() MainMenu.DisMaxDepthSDButton.Visible))
        Finally
            SetupMenuClick(SetupMenu.btnZeroDepth)
            Confirm(True)
            CloseSetupMenu()
        End Try
    End Sub

    <Fact>
    Public Sub TheStopwatchCountsSecondsUntilStopped()
        Ui(Sub() MainMenu.StopWatchButton.PerformClick())
        ' The label reads H:MM:SS; once stopped, the button offers "Start Timer" and the label
        ' must stay unchanged for 1.5 s.
        WaitFor(Function() Ui(Function() MainMenu.StopWatchLabel.Text) = "0:00:02")
        Ui(Sub() MainMenu.StopWatchButton.PerformClick())
        Assert.Equal("Start Timer", Ui(Function() MainMenu.StopWatchButton.Text))
        Dim Stopped = Ui(Function() MainMenu.StopWatchLabel.Text)
        Threading.Thread.Sleep(1500)
        Assert.Equal(Stopped, Ui(Function() MainMenu.StopWatchLabel.Text))
    End Sub

    <Fact>
    Public Sub ReleaseOnTheMainWindowEndsATestShutdown()
        SetupMenuClick(SetupMenu.AlarmsButton)
        Click(AlarmMenu.TestShutdownButton)
        Confirm(True)
        Leave(AlarmMenu, AlarmMenu.ExitButton)
        CloseSetupMenu()
        ' CommandStatus is "s" while the test shutdown holds; RELEASE sends "r" and hides at once,
        ' and the status leaves "s" only later.
        WaitFor(Function() CommandStatus = "s")
        Dim Mark = Program.Commands().Length
        Ui(Sub() MainMenu.ReleaseButton.PerformClick())
        Program.WaitForCommand(Mark, "r")
        Assert.False(Ui(Function() MainMenu.ReleaseButton.Visible))
        WaitFor(Function() CommandStatus <> "s")
    End Sub

    <Fact>
    Public Sub TheRunLogTakesALineOnAChange()
        SetDepth("500")
        Try
            ' The depth change must add a run-log line: time, a letter from E, F, G or M, a letter
            ' from S, U or D followed by a space or "s", depth 500.0, speed 0.0, a signed integer
            ' and two more numbers.
            WaitFor(Function() Text.RegularExpressions.Regex.IsMatch(Program.RunLog(), "\d\d:\d\d:\d\d [EFGM] [SUD][ s] +500\.0 +0\.0 +-?\d+ +[0-9.]+ [0-9.]+"))
        Finally
            SetupMenuClick(SetupMenu.btnZeroDepth)
            Confirm(True)
            CloseSetupMenu()
        End Try
    End Sub
End Class
