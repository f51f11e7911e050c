''' <summary>
''' The program and the acquisition board stand-in on a real serial link.
''' </summary>
<Collection("Board link")>
Public Class BoardLinkTests
    Private ReadOnly Program As StartedProgram

    Public Sub New(ByVal Program As StartedProgram)
        Me.Program = Program
    End Sub

    <Fact>
    Public Sub StartupReadsTheBoardsParameters()
        Dim Log = Program.RunLog()
        Assert.Contains("Begin Retrieving Parameters From Acquisition Board", Log)
        Assert.Contains("Finished Retrieving Parameters From Acquisition Board", Log)
        Assert.Contains("Head Type Is Shark From Acquisition Board", Log)
        Assert.Equal("1200", EncoderPPR.Trim())
        Assert.Equal("2000", TensionSD.Trim())
        Assert.Equal("F", DepthUnits)
        Assert.Equal("P", TensionUnits)
        Assert.Equal("Tension Shutdown Alarm: 2000", StartedProgram.Ui(Function() MainMenu.TensionSDLabel.Text).TrimEnd())
    End Sub

    <Fact>
    Public Sub APollShowsDepthSpeedTensionAndPressures()
        Program.TypeOnBoard("tension 1500")
        Program.TypeOnBoard("pressure1 2000")
        Program.TypeOnBoard("speed 120")
        Try
            ' Waits for both readings, then for the depth to grow by more than 1, so the polls
            ' keep coming while speed is 120.
            StartedProgram.WaitFor(Function() StartedProgram.Ui(Function() MainMenu.TensionBox.Text.Trim() = "1500" AndAlso MainMenu.LineSpeedBox.Text.Trim() = "120.0"))
            Dim FirstDepth = Val(StartedProgram.Ui(Function() MainMenu.DepthBox.Text))
            StartedProgram.WaitFor(Function() Val(StartedProgram.Ui(Function() MainMenu.DepthBox.Text)) > FirstDepth + 1)
            ' (2000 - 744) counts at 10000 psi over 2980 counts.
            Assert.Equal("4214.77", StartedProgram.Ui(Function() MainMenu.Pressure1TextBox.Text))
        Finally
            ' Speed and tension go back to 0 even on failure, so later tests start with the line
            ' at rest.
            Program.TypeOnBoard("speed 0")
            Program.TypeOnBoard("tension 0")
        End Try
    End Sub

    <Fact>
    Public Sub ASettingSentFromAFormIsReadBackFromTheBoard()
        StartedProgram.SetupMenuClick(SetupMenu.EncoderPPRButton)
        StartedProgram.EnterValue("1500")
        StartedProgram.CloseSetupMenu()
        Assert.Equal("1500", StartedProgram.AskBoard("CL", 7))
        Assert.Matches("1500 +Set Encoder Pulses Per Revolution Command By Hoist Panel Operator", Program.RunLog())
    End Sub
End Class
