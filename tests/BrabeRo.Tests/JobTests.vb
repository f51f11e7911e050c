''' <summary>
''' The files a job writes: the LogPlot files, with the header from the LogPlot header form and a row
''' a second, and the LAS file that Start Job opens and End Job closes. End Job also closes the time
''' file, so the tests run in the order of their names.
''' </summary>
<Collection("Board link"), TestCaseOrderer("BrabeRo.Tests.ByName", "BrabeRo.Tests")>
Public Class JobTests
    Private ReadOnly Program As StartedProgram

    Public Sub New(ByVal Program As StartedProgram)
        Me.Program = Program
    End Sub

    ''' <summary>
    ''' Starts a LogPlot from the setup menu, confirms, fills the header form and presses OK. It
    ''' then waits for 8 non-empty lines: 3 header comments, one more line, 2 heading lines and 2
    ''' data rows, which the tests read at indexes 6 and 7.
    ''' </summary>
    Private Function StartLogPlot(ByVal Button As Windows.Forms.Button, ByVal PlotFile As String) As String()
        StartedProgram.SetupMenuClick(Button)
        StartedProgram.Confirm(True)
        StartedProgram.Answer(LogPlotHeaderMenu, Sub()
                                                     LogPlotHeaderMenu.CompanyTextBox.Text = "Acme"
                                                     LogPlotHeaderMenu.WellTextBox.Text = "W-1"
                                                     LogPlotHeaderMenu.RemarksTextBox.Text = "test"
                                                 End Sub, LogPlotHeaderMenu.OKButton)
        StartedProgram.CloseSetupMenu()
        ' The program's file names use backslashes; turning them into "/" lets the name resolve
        ' under the run's folder on this host.
        Dim FileName = Path.Combine(Program.Folder, PlotFile.Replace("\", "/"))
        ' The first row comes with the header; the main window adds one a second.
        StartedProgram.WaitFor(Function() StartedProgram.ReadOpenFile(FileName).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Length >= 8, 20)
        ' The program must also have started LogPlot on this file with the FP template.
        Assert.Contains("/Antares/LogPlot/Bin/LogPlot.exe /File:" & PlotFile & " /Template:C:\Antares\LogPlot\Templates\FP.PlotTemplate", Program.StartedPrograms())
        Return StartedProgram.ReadOpenFile(FileName).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub LogPlotByDepthWritesTheHeaderAndRows()
        Dim Lines = StartLogPlot(SetupMenu.LogPlotDepthButton, DepthFileName)
        Assert.Equal({"# Company: Acme", "# Well: W-1", "# Remarks: test"}, Lines.Take(3))
        Assert.Equal({"Depth Time Speed Tension", "ft s ft/min lbs"}, Lines.Skip(4).Take(2))
        ' The depth file's second column counts rows, so its first two rows read 1 and 2; tension
        ' may be negative.
        Assert.Matches("^ *[0-9.]+ +1 +[0-9.]+ +-?\d+$", Lines(6))
        Assert.Matches("^ *[0-9.]+ +2 +[0-9.]+ +-?\d+$", Lines(7))
        Assert.Contains(DepthFileName & " Start Depth LogPlot Command By Hoist Panel Operator - LogPlot File Created", Program.RunLog())
    End Sub

    <Fact>
    Public Sub LogPlotByTimeWritesTheHeaderAndRows()
        Dim Lines = StartLogPlot(SetupMenu.LogPlotTimeButton, TimeFileName)
        Assert.Equal({"# Company: Acme", "# Well: W-1", "# Remarks: test"}, Lines.Take(3))
        Assert.Equal({"Time Depth Speed Tension", "s ft ft/min lbs"}, Lines.Skip(4).Take(2))
        ' The time file puts that count in the first column.
        Assert.Matches("^ 1 +[0-9.]+ +[0-9.]+ +-?\d+$", Lines(6))
        Assert.Matches("^ 2 +[0-9.]+ +[0-9.]+ +-?\d+$", Lines(7))
    End Sub

    <Fact>
    Public Sub StartJobWritesTheLasFileThatEndJobCloses()
        ' Its name sorts after both LogPlot tests, so ByName runs it last; its End Job closes the
        ' time file those tests read.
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
            ' "~A" opens the LAS data section, and the last non-empty line after it is the newest
            ' row.
            Dim DataLine = Las.Substring(Las.IndexOf("~A")).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Last()
            Assert.Matches("^ +[0-9.]+ +0 +0  \d{8}  \d{6}\.00 +[0-9.]+ + 1234$", DataLine)
            Assert.Equal(Path.GetFileName(LasFile), StartedProgram.Ui(Function() MainMenu.lblFileName.Text))
        Finally
            ' Tension goes back to 0 even if a check fails.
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
