''' <summary>
''' The two dialogs that command the board: Eng/Met Units and Tension Zero.
''' </summary>
<Collection("Board link")>
Public Class UnitsTests
    Private ReadOnly Program As StartedProgram

    Public Sub New(ByVal Program As StartedProgram)
        Me.Program = Program
    End Sub

    ''' <summary>The four alarm values the main window shows: surface, max depth, tension S/D, diff tension S/D.</summary>
    Private Shared Function AlarmLabels() As String
        Return StartedProgram.Ui(Function() String.Join("/", {MainMenu.SurfaceAlarmLabel, MainMenu.MaxDepthAlarmLabel,
            MainMenu.TensionSDLabel, MainMenu.DiffTensionSDLabel}.Select(Function(L) L.Text.Split(":"c)(1).Trim())))
    End Function

    <Fact>
    Public Sub AUnitChangeReachesTheBoardAndTheLabels()
        StartedProgram.SetupMenuClick(SetupMenu.EngMetButton)
        StartedProgram.WaitFor(Function() StartedProgram.Ui(Function() SetUnits.Visible))
        Try
            ' One click at a time, as the operator clicks: each command reaches the board before the next.
            StartedProgram.Ui(Sub() SetUnits.MetersButton.PerformClick())
            StartedProgram.WaitFor(Function() Program.BoardSaid("command U0"))
            StartedProgram.Ui(Sub() SetUnits.KGButton.PerformClick())
            StartedProgram.WaitFor(Function() Program.BoardSaid("command O0"))
            Assert.Equal("DEPTH (Mt)", StartedProgram.Ui(Function() MainMenu.DepthLabel.Text))
            Assert.Equal("TENSION (Kgs)", StartedProgram.Ui(Function() MainMenu.TensionLabel.Text))
            Assert.Equal("0", StartedProgram.AskBoard("CN", 1))
            Assert.Equal("0", StartedProgram.AskBoard("CO", 1))
            ' The alarms are read again from the board's feet and pounds, and alarm in the new units.
            Assert.Equal("30/9144/907/340", AlarmLabels())
            Program.TypeOnBoard("tension 2500")
            StartedProgram.WaitFor(Function() StartedProgram.Ui(Function() MainMenu.TensionBox.ForeColor = Color.Red AndAlso MainMenu.TenAlarmTextBox.Visible))
            ' The next poll reports meters and kilograms, and the buttons stay as chosen.
            StartedProgram.WaitFor(Function() MUnits = "M")
            Assert.True(StartedProgram.Ui(Function() SetUnits.MetersButton.Checked AndAlso SetUnits.KGButton.Checked))
            Assert.Contains("Set Depth Units To Meters Command By Hoist Panel Operator", Program.RunLog())
        Finally
            Program.TypeOnBoard("tension 0")
            StartedProgram.Ui(Sub() SetUnits.FeetButton.PerformClick())
            StartedProgram.WaitFor(Function() Program.BoardSaid("command U1"))
            StartedProgram.Ui(Sub() SetUnits.PoundsButton.PerformClick())
            StartedProgram.WaitFor(Function() Program.BoardSaid("command O1"))
            StartedProgram.Answer(SetUnits, Sub()
                                            End Sub, SetUnits.ExitButton)
            StartedProgram.CloseSetupMenu()
        End Try
        Assert.Equal("1", StartedProgram.AskBoard("CN", 1))
        Assert.Equal("100/30000/2000/750", AlarmLabels())
        StartedProgram.WaitFor(Function() StartedProgram.Ui(Function() MainMenu.TensionBox.ForeColor = Color.Green AndAlso Not MainMenu.TenAlarmTextBox.Visible))
        Assert.Equal("SPEED (fpm)", StartedProgram.Ui(Function() MainMenu.LineSpeedLabel.Text))
        StartedProgram.WaitFor(Function() MUnits = "E")
    End Sub

    <Fact>
    Public Sub TensionZeroReachesTheBoard()
        ' Tension Cal opens only at zero depth.
        Program.TypeOnBoard("speed 0")
        StartedProgram.SetupMenuClick(SetupMenu.btnZeroDepth)
        StartedProgram.Confirm(True)
        StartedProgram.WaitFor(Function() Val(StartedProgram.Ui(Function() MainMenu.DepthBox.Text)) = 0)
        StartedProgram.SetupMenuClick(SetupMenu.TensionCalButton)
        StartedProgram.WaitFor(Function() StartedProgram.Ui(Function() CalibrateTension.Visible))
        Program.TypeOnBoard("tension 1500")
        Try
            StartedProgram.Click(CalibrateTension.TenZeroButton)
            StartedProgram.WaitFor(Function() StartedProgram.Ui(Function() TensionZero.TensionBox.Text.Trim() = "1500"))
            StartedProgram.Ui(Sub() TensionZero.ZeroButton.PerformClick())
            StartedProgram.WaitFor(Function() StartedProgram.Ui(Function() MainMenu.TensionBox.Text.Trim() = "0"))
            ' The board keeps its zero: at no load it now reads -1500, and a second zero takes it back.
            Program.TypeOnBoard("tension 0")
            StartedProgram.WaitFor(Function() StartedProgram.Ui(Function() TensionZero.TensionBox.Text.Trim() = "-1500"))
            StartedProgram.Ui(Sub() TensionZero.ZeroButton.PerformClick())
            StartedProgram.WaitFor(Function() StartedProgram.Ui(Function() MainMenu.TensionBox.Text.Trim() = "0"))
            StartedProgram.Answer(TensionZero, Sub()
                                               End Sub, TensionZero.ExitButton)
            StartedProgram.Answer(CalibrateTension, Sub()
                                                    End Sub, CalibrateTension.ExitButton)
            StartedProgram.CloseSetupMenu()
            Assert.Contains("Tension Zero Command By Hoist Panel Operator", Program.RunLog())
        Finally
            Program.TypeOnBoard("tension 0")
        End Try
    End Sub
End Class
