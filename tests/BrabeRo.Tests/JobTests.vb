''' <summary>
''' Start Job opens the job's LAS file, the main window fills it from the board's polls, End Job closes it.
''' </summary>
<Collection("Board link")>
Public Class JobTests
    Private ReadOnly Program As StartedProgram

    Public Sub New(ByVal Program As StartedProgram)
        Me.Program = Program
    End Sub

    <Fact>
    Public Sub StartJobWritesTheLasFileThatEndJobCloses()
        StartedProgram.SetupMenuClick(SetupMenu.StartJobButton)
        StartedProgram.Answer(StartJob, Sub()
                                            StartJob.UnitNumberTextBox.Text = "7"
                                            StartJob.WirelineOperatorTextBox.Text = "Pat Doe"
                                        End Sub, StartJob.StartButton)
        Dim LasFile = Path.Combine(Program.Folder, LASFileName.Replace("\", "/"))
        Assert.True(LASFileOpen)
        Program.TypeOnBoard("tension 1234")
        Try
            StartedProgram.WaitFor(Function() StartedProgram.ReadOpenFile(LasFile).Contains("   1234"))
            Dim Las = StartedProgram.ReadOpenFile(LasFile)
            Assert.Contains(" UNIT.   7 : UNIT NUMBER", Las)
            Assert.Contains(" OPER.   Pat Doe : WIRELINE OPERATOR", Las)
            Dim DataLine = Las.Substring(Las.IndexOf("~A")).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Last()
            Assert.Matches("^ +[0-9.]+ +0 +0  \d{8}  \d{6}\.00 +[0-9.]+ + 1234$", DataLine)
            Assert.Equal(Path.GetFileName(LasFile), StartedProgram.Ui(Function() MainMenu.lblFileName.Text))
        Finally
            Program.TypeOnBoard("tension 0")
        End Try

        StartedProgram.SetupMenuClick(SetupMenu.EndJobButton)
        StartedProgram.Confirm(True)
        StartedProgram.CloseSetupMenu()
        Assert.False(LASFileOpen)
        Assert.Equal("No File - Must Start Job!", StartedProgram.Ui(Function() MainMenu.lblFileName.Text))
        Dim Log = Program.RunLog()
        Assert.Contains(LASFileName & " Start Job Command By Hoist Panel Operator - LAS File Created", Log)
        Assert.Contains(LASFileName & " End Job Command By Hoist Panel Operator - LAS File Closed", Log)
        ' Closed: the file takes no more lines.
        Dim Closed = StartedProgram.ReadOpenFile(LasFile)
        Threading.Thread.Sleep(1500)
        Assert.Equal(Closed, StartedProgram.ReadOpenFile(LasFile))
    End Sub
End Class
