''' <summary>
''' The start as the operator runs it: no board on COM1, the run log under C:\Run Logs and the saved
''' settings in C:\HOISTMAN.DAT.
''' </summary>
<Collection("Program runs")>
Public Class StartupTests
    <Fact>
    Public Sub StartWithNoBoardWritesTheRunLogsOpeningLines()
        ' Each ProgramRun is disposed at the end of its test, and the tests share the "Program
        ' runs" collection, so only one run of the program happens at a time.
        Using Run As New ProgramRun()
            Run.Start()
            ' Waiting for the column header line means startup has finished writing its opening
            ' lines; the text returned is the log as it stands then.
            Dim Log = Run.WaitForLog("Time    Unit Dir Depth Speed Tension Pressure1 Pressure2")
            Assert.StartsWith("Hoistman Log Begins On: ", Log)
            Assert.Contains("Time    Unit Dir Depth Speed Tension Pressure1 Pressure2", Log)
            ' With no board attached, the step that asks the acquisition board for its parameters
            ' is never logged.
            Assert.DoesNotContain("Retrieving Parameters From Acquisition Board", Log)
        End Using
    End Sub

    <Fact>
    Public Sub StartReadsTheSavedSettingsFromHoistmanDat()
        Using Run As New ProgramRun()
            ' The file is written before Start so that startup reads it; the "K" and "B" fields
            ' come back as KPa and BAR units.
            File.WriteAllText(Run.CPath("HOISTMAN.DAT"), """100"",""2000"",""5"",""7"",""Pat Doe"",""Casing"",""Tubing"",""5000"",""10000"",800,744,""Pressure1Enabled"",""Pressure2Disabled"",""K"",""B""," & vbCrLf)
            Run.Start()
            Dim Log = Run.WaitForLog("Finished Retrieving Parameters From Hoistman.dat File")
            Assert.Contains(" 7 Unit Number Retrieved From Hoistman.dat File", Log)
            Assert.Contains(" Pat Doe Operator Name Retrieved From Hoistman.dat File", Log)
            Assert.Contains(" Casing Pressure1 Name Retrieved From Hoistman.dat File", Log)
            Assert.Contains(" Tubing Pressure 2 Name Retrieved From Hoistman.dat File", Log)
            Assert.Contains(" 800 Pressure 1 Zero Counts Retrieved From Hoistman.dat File", Log)
            ' The calculated factor is matched to full printed precision, so any change to the
            ' zero counts or its arithmetic breaks this line.
            Assert.Contains(" 1.70998632010944 Pressure 1 Factor (PSI/Count) Calculated", Log)
            Assert.Contains("Pressure 1 Enabled Retrieved From Hoistman.Dat File", Log)
            Assert.Contains("Pressure 2 Disabled Retrieved From Hoistman.Dat File", Log)
            Assert.Contains("KPa Units For Pressure 1 Retrieved From Hoistman.Dat File", Log)
            Assert.Contains("BAR Units For Pressure 2 Retrieved From Hoistman.Dat File", Log)
        End Using
    End Sub

    <Fact>
    Public Sub ExitAnsweredNoKeepsRunningAndYesSavesTheSettings()
        Using Run As New ProgramRun()
            Run.Start()
            Run.WaitForLog("Time    Unit Dir Depth Speed Tension Pressure1 Pressure2")
            ProgramRun.WaitForWindow("Contoso Hoist Systems")
            ' Clicks go to fixed screen points, so they depend on where the main window and the
            ' dialog open.
            ProgramRun.ClickAt(181, 422)
            ProgramRun.WaitForWindow("Response Required")
            ProgramRun.ClickAt(406, 121)
            ProgramRun.WaitForWindow("Response Required", False)
            ' The pause gives a program that wrongly ended time to show it before Ended is
            ' checked.
            Threading.Thread.Sleep(1000)
            Assert.False(Run.Ended)
            ' Answering No writes no settings file.
            Assert.False(File.Exists(Run.CPath("HOISTMAN.DAT")))
            ProgramRun.ClickAt(181, 422)
            ProgramRun.WaitForWindow("Response Required")
            ProgramRun.ClickAt(190, 121)
            StartedProgram.WaitFor(Function() Run.Ended, 20)
            ' With no file read at startup, the saved settings begin with "200","4000","5".
            Assert.StartsWith("""200"",""4000"",""5"",", File.ReadAllText(Run.CPath("HOISTMAN.DAT")))
            Assert.Contains("Hoistman Log Ends On: ", Run.RunLog())
        End Using
    End Sub

    <Fact>
    Public Sub TheCloseBoxSavesEverySetting()
        Using Run As New ProgramRun()
            Run.Start()
            Run.WaitForLog("Time    Unit Dir Depth Speed Tension Pressure1 Pressure2")
            ProgramRun.WaitForWindow("Contoso Hoist Systems")
            ProgramRun.CloseWindow("Contoso Hoist Systems")
            StartedProgram.WaitFor(Function() Run.Ended, 20)
            ' The pattern holds the last four saved fields to the end of the text, trailing comma
            ' included.
            Assert.Matches("""Pressure1(En|Dis)abled"",""Pressure2(En|Dis)abled"",""[PKB]"",""[PKB]"",\s*$", File.ReadAllText(Run.CPath("HOISTMAN.DAT")))
            Assert.Contains("Hoistman Log Ends On: ", Run.RunLog())
        End Using
    End Sub
End Class
