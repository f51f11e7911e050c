' Starts the display program and holds its shared state. The public fields are the program-wide
' settings and live readings, and each form field is one shared instance whose controls startup
' fills before the main form is shown. Main runs startup in a fixed order: it stops if another
' copy is running, warns on low disk space, creates the output folders, and opens the run log and
' two plot files. It then writes defaults, overwrites them from the .dat file and then from the
' acquisition board over COM 1, and shows the main form modally. Board values come from
' GetParameters, which sends a short command and returns the reply text or "-1". The retrieval
' routines repeat each request up to ten times and log what they store through FileHandle, so the
' run log must be opened before any of them run.
Imports System.IO

Module MainModule
    ''' <summary>
    ''' Each form is built once, when the module is first used and before Main runs, and the same
    ''' object is shared by all code. Startup writes straight into these forms' controls, so they
    ''' already show the loaded settings when they are opened. MainMenu is the form Main shows
    ''' modally at the end, and its labels are updated by most of the retrieval code below.
    ''' </summary>
    Public MainMenu As New MenuForm()
    ''' <summary>
    ''' Serial port object for all traffic with the acquisition board. IsPortAvailable opens and
    ''' closes it to probe ports, Main then opens it on COM 1, and GetParameters writes every
    ''' command to it and reads each reply from it.
    ''' </summary>
    Public oCP As New Rs232()
    Public mCP As New Rs232()
    Public GetInput As New InputDataForm()
    Public SetLineSize As New LineSizeForm()
    Public SetLineSize5K As New LineSize5KForm()
    Public SetLineSizeMako As New LineSizeMakoForm()
    Public SetLineSize3K As New LineSizeForm3K()
    Public SetUnits As New UnitsForm()
    Public SetupMenu As New SetupButtonsForm()
    Public Respond As New ResponseForm()
    Public Summary As New SummaryForm()
    Public HelpMenu As New HelpForm()
    Public AboutMenu As New AboutForm()
    Public WheelMenu As New WheelSizeForm()
    Public AutoCorrSettings As New DepthCorrForm()
    Public CalibrateTension As New TensionCalForm()
    Public AlarmMenu As New AlarmForm()
    Public AlarmVolume As New VolumeForm()
    Public StartJob As New StartJobForm()
    Public TensionZero As New TensionZeroForm()
    Public CalTension As New CalTensionForm()
    Public TensionScales As New TensionScalesForm()
    Public SetHeadType As New HeadTypeForm()
    Public BarrierSelect As New BarrierForm()
    Public Pressure1Menu As New Pressure1Form()
    Public Pressure1Name As New Pressure1NameForm()
    Public Pressure2Menu As New Pressure2Form()
    Public Pressure2Name As New Pressure2NameForm()
    Public HeadOtherParams As New HeadOtherParamsForm()
    Public DriveSpace As New DriveSpaceForm()
    Public HydWheelSizeMenu As New HydWheelSizeForm()
    Public PulseOut As New PulseOutForm()
    Public LogPlotHeaderMenu As New LogPlotHeaderForm()
    ''' <summary>
    ''' Win32 call, in its ANSI form, that fills sectors per cluster, bytes per sector, free
    ''' clusters and total clusters for the drive root passed in. It returns nonzero on success;
    ''' Main multiplies the counts into byte totals.
    ''' </summary>
    Private Declare Function GetDiskFreeSpace Lib "kernel32" Alias "GetDiskFreeSpaceA" (ByVal lpRootPathName As String, ByRef lpSectorsPerCluster As Integer, ByRef lpBytesPerSector As Integer, ByRef lpNumberOfFreeClusters As Integer, ByRef lpTotalNumberOfClusters As Integer) As Integer
    ''' <summary>
    ''' Set True only after COM 1 opens in Main. GetParametersCaller, GetDepthAlarms and
    ''' GetTensionShutdowns each check it and do nothing while it is False, so the defaults and .dat
    ''' values then stay in force.
    ''' </summary>
    Public CommPortOpen As Boolean = False
    Public Com2PortOpen As Boolean = False
    ''' <summary>
    ''' Availability of COM 1 to COM 4 at indexes 0 to 3, filled by probing in Main. Only index 0
    ''' decides whether a port is opened.
    ''' </summary>
    Public mComs(3) As Boolean
    ''' <summary>
    ''' True from just before SetDefaultParameters until just before the main form is shown, marking
    ''' the startup phase.
    ''' </summary>
    Public ProgramStart As Boolean
    Public Response As Boolean = False
    ''' <summary>
    ''' Main replaces this path with one built from the start time under C:\Run Logs before opening
    ''' the log.
    ''' </summary>
    Public LogFileName As String = "C:\HOISLOG5.TXT"
    Public CommandStatus As String = " "
    Public SimSpeedIncrement As Double = 2.5
    ''' <summary>
    ''' Main loads startup settings from this path only when a file of that name is found at the
    ''' root of C:.
    ''' </summary>
    Public DATFileName As String = "C:\HOISTMAN.DAT"
    ''' <summary>
    ''' Main replaces both plot file names with date-and-time names under C:\LogPlotFiles before
    ''' opening them.
    ''' </summary>
    Public DepthFileName As String = "C:\DepthDriven.asc"
    Public TimeFileName As String = "C:\TimeDriven.asc"
    Public UpdateData As Boolean
    Public LogCounter As Double = 1
    Public BlinkCounter As Double = 1
    Public LASFileName As String = "010101.LAS"
    Public DEPTH As String
    Public LastDepth As String
    Public LastPressure1 As String
    Public LastPressure2 As String
    ''' <summary>
    ''' Holds "F" for feet or "M" for meters. The alarm and line weight conversions in the retrieval
    ''' routines convert only when it is "M".
    ''' </summary>
    Public DepthUnits As String
    Public SPEED As String
    Public TENSION As String
    ''' <summary>
    ''' Holds "P" for pounds or "K" for kilograms. GetTensionShutdowns converts the board's pound
    ''' values only when it is "K".
    ''' </summary>
    Public TensionUnits As String
    Public LastTension As String
    Public HITENSION As String
    Public Company As String
    Public Well As String
    Public Remarks As String
    Public TimeIncrementTime As Long = 0
    Public TimeIncrementDepth As Long = 0
    Public RecedingHiTension As Double
    Public Exponential As Double
    Public LogPlotTime As Boolean
    Public LogPlotDepth As Boolean
    Public HDRevLevel As String
    Public ARevLevel As String
    Public SerialNumber As String = "12345"
    ''' <summary>
    ''' File number of the run log, from FreeFile. Every timestamped log line in this module is
    ''' written through it.
    ''' </summary>
    Public FileHandle As Integer
    Public LastSecond As String = "00"
    Public Command_Description As String = " "
    Public UNITS As String
    Public MUnits As String
    Public LastMUnits As String
    ''' <summary>
    ''' Pressure units per channel: "P" for PSI, "K" for KPa, and anything else is treated as BAR by
    ''' both the .dat load and AntaresFile.
    ''' </summary>
    Public P1Units As String
    Public P2Units As String
    Public ToolDirection As String
    Public DiffTenZero As Double
    Public RealDepth As String
    Public DATFileHandle As Integer
    Public DepthFileHandle As Integer
    Public TimeFileHandle As Integer
    Public LASFileHandle As Integer
    Public TimeIncrementTimeString As String
    Public TimeIncrementDepthString As String
    Public DstringRead As String
    Public SurfaceAlarm As String
    Public MaxDepthAlarm As String
    Public TensionSD As String
    Public DeltaTensionSD As String
    Public TensionFactor As String
    Public TensionAngle As String
    ''' <summary>
    ''' WheelSize is the display text with units, such as "2.000000 Ft.", while WheelSizeNum holds
    ''' the bare number. The head type, CI and Cf board replies may each rewrite both, in that
    ''' order.
    ''' </summary>
    Public WheelSize As String
    Public WheelSizeNum As String
    Public EncoderPPR As String
    Public EncoderOutPPF As String
    Public SimSpeed As String
    Public Shim As String
    Public MarkCorrection As String
    Public HeadType As String
    Public StretchCoef As String
    Public LineWeight As String
    Public LbsPerPSI As String
    Public DiffTension As Boolean
    Public CorrToTension As Boolean
    Public EncoderDir As Boolean
    Public DepthAlarmArmed As Boolean
    Public SurfaceShutdownArmed As Boolean
    Public MaxDepthAlarmArmed As Boolean
    Public SurfaceShutdown As Boolean
    Public MaxDepthShutdown As Boolean
    Public LASFileOpen As Boolean
    Public DepthFileOpen As Boolean
    Public TimeFileOpen As Boolean
    Public BarrierInUse As Boolean
    Public PulsesOut As Boolean
    ''' <summary>
    ''' GetParameters declares its own local of the same name, so that routine never reads or writes
    ''' this module-level buffer.
    ''' </summary>
    Public WriteBuffer() As Byte
    Public SimulatorOn As Boolean
    Public UnitNumber As String
    Public WirelineOperator As String
    Public DataLogFile As String
    Public UpholeTemperature As String
    Public Pressure1 As String
    Public Pressure2 As String
    Public NamePressure1 As String
    Public NamePressure2 As String
    Public FullScalePressure1 As String
    Public FullScalePressure2 As String
    ''' <summary>
    ''' A channel's PSI per count is its full scale pressure divided by the span from its zero
    ''' counts up to FullScaleCounts. SetDefaultParameters and the .dat load both compute the factor
    ''' this way.
    ''' </summary>
    Public Pressure1Counts As Double
    Public Pressure2Counts As Double
    Public Pressure1ZeroCounts As Double
    Public Pressure2ZeroCounts As Double
    Public Span16maCounts1 As Double
    Public Span16maCounts2 As Double
    Public FullScaleCounts As Double
    Public PSIFactor1 As Double
    Public PSIFactor2 As Double
    Public Pressure1Enabled As Boolean = True
    Public Pressure2Enabled As Boolean = True
    Public FirstTime As Boolean = True
    Public StopWatchTime As Double = 0
    ''' <summary>
    ''' Outputs of GetDiskFreeSpace, plus the drive sizes in megabytes that Main derives from them.
    ''' </summary>
    Public Sectors As Integer
    Public Bytes As Integer
    Public freeClusters As Integer
    Public totalClusters As Integer
    Public retValue As Integer
    Public DiskSize As Double
    Public FreeSpace As Double

    <STAThread()>
    Public Sub Main()
        Dim MyCommand As String = " "
        Dim MyText As New System.Text.ASCIIEncoding()
        Dim ReadBuffer() As Byte = MyText.GetBytes(MyCommand & Chr(13))
        Dim j As Integer
        Dim sbuff As String
        Dim RawFileName As String
        Dim NewFileName As String
        Dim A As String = " "
        Dim i As Integer = 0
        Dim MyChar As String = ""
        Dim MyDate As Date
        ' Checked first, so a second copy exits before it touches the log, the ports or any file.
        ' End stops the process at once without running later startup steps.
        If AppIsAlreadyRunning() Then
            MessageBox.Show("Another Instance Of This Program Is Already Running!")
            End
        End If
        ' The API takes a root path with its trailing backslash.
        Dim Buffer As String = "C:\"
        ' The four counts are filled by reference. A retValue of zero means the call failed, and
        ' then the space check is skipped entirely.
        retValue = GetDiskFreeSpace(Buffer, Sectors, Bytes, freeClusters, totalClusters)
        If retValue > 0 Then
            ' CDbl on the first operands makes the whole product Double, so large drives do not
            ' overflow Integer arithmetic. For example, 8 sectors times 512 bytes times 1,000,000
            ' clusters is 4,096,000,000 bytes, which the two divisions below turn into 3906.25 MB.
            DiskSize = CDbl(Sectors) * CDbl(Bytes) * totalClusters
            FreeSpace = CDbl(Sectors) * CDbl(Bytes) * freeClusters
            DiskSize = (DiskSize / 1024) / 1024
            FreeSpace = (FreeSpace / 1024) / 1024
            ' Only a warning: startup carries on whatever the free space is.
            If FreeSpace < 100 Then MessageBox.Show("Free Space On Drive C: Is < 100 MegaBytes! - Delete Old Log Files Soon!", "Hoistman Display Warning!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        ' CreateDirectory returns without error when a folder already exists, so these calls are
        ' harmless on every start.
        Directory.CreateDirectory("C:\Run Logs")
        Directory.CreateDirectory("C:\LAS Files")
        Directory.CreateDirectory("C:\LogPlotFiles")
        ' TimeString is HH:mm:ss. Removing the character at index 2 and then at index 4 strips
        ' both colons, so "14:05:09" becomes "1405:09" and then "140509", giving C:\Run
        ' Logs\140509.txt.
        RawFileName = TimeString
        RawFileName = RawFileName.Remove(2, 1)
        RawFileName = RawFileName.Remove(4, 1)
        LogFileName = RawFileName & ".txt"
        LogFileName = "C:\Run Logs\" & LogFileName
        Try
            FileHandle = FreeFile()
            ' Output mode creates the file, or empties an existing file with the same name.
            FileOpen(FileHandle, LogFileName, OpenMode.Output)
            ' The CrLf plus PrintLine's own line end leave one blank line under the heading.
            PrintLine(FileHandle, "Hoistman Log Begins On: " & DateString & " At: " & TimeString & ControlChars.CrLf)
        Catch
            ' Startup continues without a log. FileHandle still holds the number, so each later
            ' PrintLine to it raises an error that its own Try turns into a message box.
            MsgBox("Error Opening Log File")
        End Try
        ProgramStart = True
        ' The display revision is fixed here. The acquisition revision shown in the About form
        ' starts at "1.00" and is replaced by the board's C~ reply when one arrives.
        HDRevLevel = "3.06"
        AboutMenu.HDRevTextBox.Text = HDRevLevel
        ARevLevel = "1.00"
        AboutMenu.ARevTextBox.Text = ARevLevel
        ' Defaults must be written before the .dat and board reads below. Those reads only
        ' overwrite the fields and controls they receive, so anything not received keeps its
        ' default.
        Call SetDefaultParameters()
        ' CommPortOpen is always False at this point, so all four ports are probed. j + 1 turns
        ' the array index into the port number.
        If (Not CommPortOpen) Then
            For j = 0 To 3
                mComs(j) = IsPortAvailable(j + 1)
            Next j
        End If
        If (mComs(0)) Then
            Try
                ' Opens COM 1 with the same settings the probe used: 38400 baud, 8 data bits, no
                ' parity and one stop bit.
                oCP.Open(1, 38400, 8, Rs232.DataParity.Parity_None, Rs232.DataStopBit.StopBit_1, 1024)
                CommPortOpen = True
            Catch
                MessageBox.Show("Error Opening COM Port 1")
            End Try
        Else
            ' Without COM 1, CommPortOpen stays False and GetParametersCaller reads nothing, so
            ' the defaults and .dat values remain.
            MessageBox.Show("COM 1 Port NON-EXISTENT!")
        End If
        Try
            DepthFileHandle = FreeFile()
            ' The name is "D", then the current culture's short date with every "/" dropped, then
            ' the time digits, then ".asc". Any other date separator, such as "." or "-", stays in
            ' the name.
            DepthFileName = "D"
            MyDate = Date.Today
            sbuff = MyDate.ToString("d")
            i = sbuff.Length
            ' Mid is 1-based, so j runs from 1 to the string length to visit each character once.
            For j = 1 To i
                MyChar = Mid(sbuff, j, 1)
                If MyChar <> "/" Then DepthFileName = DepthFileName + MyChar
            Next
            RawFileName = TimeString
            ' Same colon stripping as the run log name, so the time part is six digits.
            RawFileName = RawFileName.Remove(2, 1)
            RawFileName = RawFileName.Remove(4, 1)
            DepthFileName = DepthFileName + RawFileName & ".asc"
            DepthFileName = "C:\LogPlotFiles\" & DepthFileName
            ' Shared mode lets other programs open the plot file while it is being written.
            FileOpen(DepthFileHandle, DepthFileName, OpenMode.Output, OpenAccess.Default, OpenShare.Shared)
            DepthFileOpen = True
        Catch exc As Exception
            ' On failure the flag stays False and the file number is left unused.
            DepthFileOpen = False
            MsgBox("Error Creating Depth-driven Log File")
        Finally
        End Try
        Try
            TimeFileHandle = FreeFile()
            ' Built exactly like the depth file name but with the prefix "T". TimeString is read
            ' again here, so the digits match the depth file's unless a second boundary passes
            ' between the two reads.
            TimeFileName = "T"
            MyDate = Date.Today
            sbuff = MyDate.ToString("d")
            i = sbuff.Length
            For j = 1 To i
                MyChar = Mid(sbuff, j, 1)
                If MyChar <> "/" Then TimeFileName = TimeFileName + MyChar
            Next
            RawFileName = TimeString
            RawFileName = RawFileName.Remove(2, 1)
            RawFileName = RawFileName.Remove(4, 1)
            TimeFileName = TimeFileName + RawFileName & ".asc"
            TimeFileName = "C:\LogPlotFiles\" & TimeFileName
            FileOpen(TimeFileHandle, TimeFileName, OpenMode.Output, OpenAccess.Default, OpenShare.Shared)
            TimeFileOpen = True
        Catch exc As Exception
            ' AntaresFile checks TimeFileOpen and writes nothing while it is False.
            TimeFileOpen = False
            MsgBox("Error Creating Time-driven Log File")
        Finally
        End Try
        ' Dir returns the bare file name when the .dat file exists at the root of C:, and an empty
        ' string when it does not. In that case RawFileName is just "C:\" and the whole .dat load
        ' is skipped.
        NewFileName = Dir("C:\HOISTMAN.DAT", FileAttribute.Normal)
        RawFileName = "C:\" & NewFileName
        If RawFileName = DATFileName Then
            Try
                Command_Description = "Begin Retrieving Parameters From Hoistman.dat File"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                DATFileHandle = FreeFile()
                ' Input reads one comma- or line-delimited field per call, and the fields must
                ' appear in a fixed order. That order is increment tension scale, tension scale,
                ' alarm volume, unit number, operator, the two pressure names, the two full scale
                ' pressures, the two zero counts, the two enable words and the two unit letters.
                FileOpen(DATFileHandle, DATFileName, OpenMode.Input)
                ' If the file ends early, Input raises an error that skips every remaining field
                ' to the outer Catch. Fields read before that point stay applied.
                Input(DATFileHandle, A)
                ' Any value other than 100, 200 or 400 selects 800. TensionUnits still holds the
                ' default "P" here because the board has not been read yet. Whether or not the
                ' GoTo is taken, control reaches DontConvert1.
                If A = "100" Then
                    ' The radio button only shows the choice; the ChangeIncTensionScale call
                    ' applies it to the main form.
                    TensionScales.RadioButton100.Checked = True
                    Call MainMenu.ChangeIncTensionScale(100)
                    If TensionUnits = "P" Then GoTo DontConvert1
                ElseIf A = "200" Then
                    TensionScales.RadioButton200.Checked = True
                    Call MainMenu.ChangeIncTensionScale(200)
                    If TensionUnits = "P" Then GoTo DontConvert1
                ElseIf A = "400" Then
                    TensionScales.RadioButton400.Checked = True
                    Call MainMenu.ChangeIncTensionScale(400)
                    If TensionUnits = "P" Then GoTo DontConvert1
                Else
                    TensionScales.RadioButton800.Checked = True
                    Call MainMenu.ChangeIncTensionScale(800)
                    If TensionUnits = "P" Then GoTo DontConvert1
                End If

DontConvert1:
                Input(DATFileHandle, A)
                ' Any value other than 500, 1000, 2000 or 4000 selects 8000. The two trailing
                ' arguments are 11, 9 for scales up to 2000 and 9, 9 for 4000 and 8000, the same
                ' pair SetDefaultParameters passes for 4000.
                If A = "500" Then
                    TensionScales.RadioButton500.Checked = True
                    Call MainMenu.ChangeTensionScale(500, 11, 9)
                    If TensionUnits = "P" Then GoTo DontConvert2
                ElseIf A = "1000" Then
                    TensionScales.RadioButton1000.Checked = True
                    Call MainMenu.ChangeTensionScale(1000, 11, 9)
                    If TensionUnits = "P" Then GoTo DontConvert2
                ElseIf A = "2000" Then
                    TensionScales.RadioButton2000.Checked = True
                    Call MainMenu.ChangeTensionScale(2000, 11, 9)
                    If TensionUnits = "P" Then GoTo DontConvert2
                ElseIf A = "4000" Then
                    TensionScales.RadioButton4000.Checked = True
                    Call MainMenu.ChangeTensionScale(4000, 9, 9)
                    If TensionUnits = "P" Then GoTo DontConvert2
                Else
                    TensionScales.RadioButton8000.Checked = True
                    Call MainMenu.ChangeTensionScale(8000, 9, 9)
                    If TensionUnits = "P" Then GoTo DontConvert2
                End If
DontConvert2:
                Input(DATFileHandle, A)
                ' CInt raises an error on a non-numeric field, and the track bar rejects values
                ' outside its range. Either one ends the load at the outer Catch.
                AlarmVolume.AlarmVolumeTrackBar.Value = CInt(A)
                Input(DATFileHandle, A)
                StartJob.UnitNumberTextBox.Text = A
                ' The value goes both to the Start Job form and to the field the rest of the
                ' program reads.
                UnitNumber = A
                Command_Description = "Unit Number Retrieved From Hoistman.dat File"
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                Input(DATFileHandle, A)
                StartJob.WirelineOperatorTextBox.Text = A
                WirelineOperator = A
                Command_Description = "Operator Name Retrieved From Hoistman.dat File"
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                Input(DATFileHandle, A)
                Pressure1Name.Pressure1NameTextBox.Text = A
                NamePressure1 = A
                ' The main form's label takes the name at once, so the pressure readout is titled
                ' before the form is first shown.
                MainMenu.Pressure1NameLabel.Text = NamePressure1
                Command_Description = "Pressure1 Name Retrieved From Hoistman.dat File"
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                Input(DATFileHandle, A)
                Pressure2Name.Pressure2NameTextBox.Text = A
                NamePressure2 = A
                MainMenu.Pressure2NameLabel.Text = NamePressure2
                Command_Description = "Pressure 2 Name Retrieved From Hoistman.dat File"
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                Input(DATFileHandle, A)
                ' Kept as text and parsed with Val only when the PSI factor is computed. The full
                ' scale values therefore have to come before the zero counts in the file.
                FullScalePressure1 = A
                Command_Description = "Pressure 1 Fullscale PSI Retrieved From Hoistman.dat File"
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                Input(DATFileHandle, A)
                FullScalePressure2 = A
                Command_Description = "Pressure 2 Fullscale PSI Retrieved From Hoistman.dat File"
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                Input(DATFileHandle, A)
                Pressure1ZeroCounts = Val(A) 'retrieved counts at 0 psi from .dat file
                ' FullScaleCounts is not in the file, so it keeps the value set by
                ' SetDefaultParameters. With that value, 3724, and zero counts of 744, the span is
                ' 2980, and a full scale of "10000" gives 10000 / 2980 ≈ 3.3557 PSI per count. Val
                ' turns a non-numeric field into 0. Zero counts equal to FullScaleCounts make the
                ' span 0, and Double division then gives infinity or NaN rather than raising an
                ' error.
                Span16maCounts1 = FullScaleCounts - Pressure1ZeroCounts
                PSIFactor1 = Val(FullScalePressure1) / Span16maCounts1
                Command_Description = "Pressure 1 Zero Counts Retrieved From Hoistman.dat File"
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                ' Logged for reference, although this value does not come from the file.
                Command_Description = "Pressure 1 Fullscale Counts"
                Try
                    PrintLine(FileHandle, TimeString & " " & Str(FullScaleCounts) & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                Command_Description = "Pressure 1 Factor (PSI/Count) Calculated"
                Try
                    PrintLine(FileHandle, TimeString & " " & Str(PSIFactor1) & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try

                Input(DATFileHandle, A)
                Pressure2ZeroCounts = Val(A) 'retrieved counts at 0 psi from .dat file
                ' Same calculation as for channel 1, using the shared FullScaleCounts and the
                ' channel 2 full scale read above.
                Span16maCounts2 = FullScaleCounts - Pressure2ZeroCounts
                PSIFactor2 = Val(FullScalePressure2) / Span16maCounts2
                Command_Description = "Pressure 2 Zero Counts Retrieved From Hoistman.dat File"
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                Command_Description = "Pressure 2 Fullscale Counts"
                Try
                    PrintLine(FileHandle, TimeString & " " & Str(FullScaleCounts) & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                Command_Description = "Pressure 2 Factor (PSI/Count) Calculated"
                Try
                    PrintLine(FileHandle, TimeString & " " & Str(PSIFactor2) & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try

                Input(DATFileHandle, A)
                ' Only the exact word "Pressure1Enabled" enables the channel. Any other text,
                ' including an empty field, disables it and hides its three main-form controls.
                If A = "Pressure1Enabled" Then
                    Pressure1Enabled = True
                    Pressure1Menu.PressEnableText.Text = "Enabled"
                    Command_Description = "Pressure 1 Enabled Retrieved From Hoistman.Dat File"
                    MainMenu.Pressure1TextBox.Visible = True
                    MainMenu.Pressure1Label.Visible = True
                    MainMenu.Pressure1NameLabel.Visible = True
                Else
                    Pressure1Enabled = False
                    Pressure1Menu.PressEnableText.Text = "Disabled"
                    Command_Description = "Pressure 1 Disabled Retrieved From Hoistman.Dat File"
                    MainMenu.Pressure1TextBox.Visible = False
                    MainMenu.Pressure1Label.Visible = False
                    MainMenu.Pressure1NameLabel.Visible = False
                End If

                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                ' The background colour is the same either way; only the text colour marks the
                ' state, green for enabled and red for disabled.
                If Pressure1Enabled Then
                    Pressure1Menu.PressEnableText.BackColor = Color.Beige
                    Pressure1Menu.PressEnableText.ForeColor = Color.Green
                Else
                    Pressure1Menu.PressEnableText.BackColor = Color.Beige
                    Pressure1Menu.PressEnableText.ForeColor = Color.Red
                End If
                Input(DATFileHandle, A)
                ' Same rule as channel 1, using the exact word "Pressure2Enabled".
                If A = "Pressure2Enabled" Then
                    Pressure2Enabled = True
                    Pressure2Menu.PressEnableText.Text = "Enabled"
                    Command_Description = "Pressure 2 Enabled Retrieved From Hoistman.Dat File"
                    MainMenu.Pressure2TextBox.Visible = True
                    MainMenu.Pressure2Label.Visible = True
                    MainMenu.Pressure2NameLabel.Visible = True
                Else
                    Pressure2Enabled = False
                    Pressure2Menu.PressEnableText.Text = "Disabled"
                    Command_Description = "Pressure 2 Disabled Retrieved From Hoistman.Dat File"
                    MainMenu.Pressure2TextBox.Visible = False
                    MainMenu.Pressure2Label.Visible = False
                    MainMenu.Pressure2NameLabel.Visible = False
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                If Pressure2Enabled Then
                    Pressure2Menu.PressEnableText.BackColor = Color.Beige
                    Pressure2Menu.PressEnableText.ForeColor = Color.Green
                Else
                    Pressure2Menu.PressEnableText.BackColor = Color.Beige
                    Pressure2Menu.PressEnableText.ForeColor = Color.Red
                End If
                Input(DATFileHandle, A)
                ' "P" selects PSI and "K" selects KPa. Every other value falls to BAR, so a
                ' mistyped field shows BAR rather than stopping the load.
                If A = "P" Then
                    P1Units = "P"
                    MainMenu.Pressure1Label.Text = "PRESSURE 1 (PSI)"
                    Pressure1Menu.PSIButton.Checked = True
                    Command_Description = "PSI Units For Pressure 1 Retrieved From Hoistman.Dat File"
                ElseIf A = "K" Then
                    P1Units = "K"
                    MainMenu.Pressure1Label.Text = "PRESSURE 1 (KPa)"
                    Pressure1Menu.KPaButton.Checked = True
                    Command_Description = "KPa Units For Pressure 1 Retrieved From Hoistman.Dat File"
                Else
                    P1Units = "B"
                    MainMenu.Pressure1Label.Text = "PRESSURE 1 (BAR)"
                    Pressure1Menu.BARButton.Checked = True
                    Command_Description = "BAR Units For Pressure 1 Retrieved From Hoistman.Dat File"
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                Input(DATFileHandle, A)
                ' Same three-way choice for channel 2, independent of channel 1's units.
                If A = "P" Then
                    P2Units = "P"
                    MainMenu.Pressure2Label.Text = "PRESSURE 2 (PSI)"
                    Pressure2Menu.PSIButton.Checked = True
                    Command_Description = "PSI Units For Pressure 2 Retrieved From Hoistman.Dat File"
                ElseIf A = "K" Then
                    P2Units = "K"
                    MainMenu.Pressure2Label.Text = "PRESSURE 2 (KPa)"
                    Pressure2Menu.KPaButton.Checked = True
                    Command_Description = "KPa Units For Pressure 2 Retrieved From Hoistman.Dat File"
                Else
                    P2Units = "B"
                    MainMenu.Pressure2Label.Text = "PRESSURE 2 (BAR)"
                    Pressure2Menu.BARButton.Checked = True
                    Command_Description = "BAR Units For Pressure 2 Retrieved From Hoistman.Dat File"
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                Command_Description = "Finished Retrieving Parameters From Hoistman.dat File"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                ' Writes a line of spaces as a visual break between the .dat entries and what
                ' follows.
                Command_Description = "                                                    "
                Try
                    PrintLine(FileHandle, Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
            Catch
                ' Any failure inside the load, from opening the file to parsing a field, lands
                ' here. Values already applied are kept.
                MsgBox("Error Opening Hoistman.Dat File")
            Finally
                ' Runs on both paths, so the .dat file number is released before the board is
                ' queried.
                FileClose(DATFileHandle)
            End Try
        End If
        ' Board values are read after the .dat file. Fields such as TensionUnits, which the .dat
        ' block tested, are only set from here on.
        Call GetParametersCaller()
        Command_Description = "                                                               "
        Try
            PrintLine(FileHandle, Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try
        ' Column header for run log rows: time, unit, direction, depth, speed, tension and the two
        ' pressures.
        Command_Description = "Time    Unit Dir Depth Speed Tension Pressure1 Pressure2"
        Try
            PrintLine(FileHandle, Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try
        Command_Description = "                                                               "
        Try
            PrintLine(FileHandle, Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try
        ' Clearing the flag marks the end of startup. ShowDialog then blocks until the main form
        ' closes, and the program ends when Main returns.
        ProgramStart = False
        MainMenu.ShowDialog()
    End Sub

    ''' <summary>
    ''' Tries to open the numbered port with the board's settings and closes it again at once; any
    ''' error while opening or closing counts as unavailable. It uses the same oCP object that Main
    ''' afterwards opens on COM 1, and Main runs every probe before that open.
    ''' </summary>
    Private Function IsPortAvailable(ByVal ComPort As Integer) As Boolean
        Try
            oCP.Open(ComPort, 38400, 8, Rs232.DataParity.Parity_None, Rs232.DataStopBit.StopBit_1, 1024)
            oCP.Close()
            IsPortAvailable = True
        Catch
            IsPortAvailable = False
        End Try
    End Function

    ''' <summary>
    ''' Reads each setting from the board in a fixed sequence and applies it to fields and form
    ''' controls. Every block follows one pattern: call GetParameters up to MaxTries times, stop at
    ''' the first reply that is not "-1", and log the result. Blocks that branch on exact reply
    ''' values treat "-1" like any unmatched reply, so after ten failed tries the Else choice stays
    ''' in place: meters for depth, pounds for tension and "Other" for head type.
    ''' </summary>
    Public Sub GetParametersCaller()
        Dim A As String = ""
        Dim j As Integer = 0
        ' Ten attempts per setting. Each attempt also passes through the delay loop inside
        ' GetParameters before its command is sent.
        Dim MaxTries As Integer = 10
        If CommPortOpen Then
            Command_Description = "Begin Retrieving Parameters From Acquisition Board"
            Try
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            Finally
            End Try

            Do
                ' Numeric values are read as seven bytes and flags below as one. A reply other
                ' than "-1" is stored exactly as it arrives, with no check that it is a number.
                A = GetParameters("CA", 7)
                If A <> "-1" Then
                    TensionFactor = A
                    Command_Description = "Tension Factor From Acquisition Board"
                    Try
                        PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                    Catch
                        MsgBox("Error Appending To Hoistman Log File")
                    Finally
                    End Try
                End If
                ' j counts attempts, so the loop ends after the tenth try or at the first reply
                ' that is not "-1", whichever comes first. The same exit test closes every block
                ' below.
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                A = GetParameters("CE", 1)
                ' Only "1" enables stretch correction. "0", "-1" or anything else disables it, and
                ' every try is logged.
                If A = "1" Then
                    CorrToTension = True
                    AutoCorrSettings.StrCorrText.Text = "Enabled"
                    Command_Description = "Stretch Correction Enabled From Acquisition Board"
                Else
                    CorrToTension = False
                    AutoCorrSettings.StrCorrText.Text = "Disabled"
                    Command_Description = "Stretch Correction Disabled From Acquisition Board"
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                A = GetParameters("Ca", 1)
                ' The reply picks the head type and a starting wheel size: "4" and "3" give 2 ft,
                ' "2" gives 5.251517 ft, and every other reply gives 3.967050 ft. The CI and Cf
                ' replies read later may overwrite this wheel size.
                If A = "4" Then
                    HeadType = "5K"
                    SetHeadType.Head5KRadioButton.Checked = True
                    ' Each branch sets WheelSize and WheelSizeNum together, so the label text and
                    ' the number always agree after this block.
                    WheelSize = "2.000000 Ft."
                    WheelSizeNum = "2.000000"
                    WheelMenu.Wheel2FtButton.Checked = True
                    Command_Description = "Head Type Is 5K From Acquisition Board"
                ElseIf A = "3" Then
                    HeadType = "3K"
                    SetHeadType.Head3KRadioButton.Checked = True
                    WheelSize = "2.000000 Ft."
                    WheelSizeNum = "2.000000"
                    Command_Description = "Head Type Is 3K From Acquisition Board"
                ElseIf A = "2" Then
                    HeadType = "Mako"
                    SetHeadType.HeadMakoRadioButton.Checked = True
                    WheelSize = "5.251517 Ft."
                    WheelSizeNum = "5.251517"
                    Command_Description = "Head Type Is Mako From Acquisition Board"
                ElseIf A = "1" Then
                    HeadType = "Megamouth"
                    SetHeadType.HeadMegaRadioButton.Checked = True
                    WheelSize = "3.967050 Ft."
                    WheelSizeNum = "3.967050"
                    Command_Description = "Head Type Is Megamouth From Acquisition Board"
                    ' Only "1" enables the 7/32 and 1/4 buttons, and only "0" and "6" disable
                    ' them. The "4", "3", "2" and unmatched branches leave their enabled state as
                    ' it was, which after SetDefaultParameters is disabled.
                    SetLineSize.Line732Button.Enabled = True
                    SetLineSize.Line14Button.Enabled = True
                ElseIf A = "0" Then
                    HeadType = "Shark"
                    SetHeadType.HeadSharkRadioButton.Checked = True
                    WheelSize = "3.967050 Ft."
                    WheelSizeNum = "3.967050"
                    Command_Description = "Head Type Is Shark From Acquisition Board"
                    SetLineSize.Line732Button.Enabled = False
                    SetLineSize.Line14Button.Enabled = False
                ElseIf A = "6" Then
                    HeadType = "HYD_SL"
                    SetHeadType.HeadHydRadioButton.Checked = True
                    WheelSize = "3.967050 Ft."
                    WheelSizeNum = "3.967050"
                    Command_Description = "Head Type Is HYD_SL From Acquisition Board"
                    SetLineSize.Line732Button.Enabled = False
                    SetLineSize.Line14Button.Enabled = False
                Else
                    HeadType = "Other"
                    SetHeadType.HeadOtherRadioButton.Checked = True
                    WheelSize = "3.967050 Ft."
                    WheelSizeNum = "3.967050"
                    Command_Description = "Head Type Is Other From Acquisition Board"
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            ' Line size replies are the code with a leading space, such as " 3" or " 10", so up
            ' to three characters are read. Their meaning depends on HeadType. A reply that
            ' matches none of the cases selects the last button of that head's list, except for
            ' 3K, where no button changes.
            j = 0
            Do
                ' This block must follow the head type block, because HeadType decides which
                ' form's buttons the same reply code selects.
                A = GetParameters("CH", 3)
                If HeadType = "5K" Then
                    If A = " 0" Then
                        SetLineSize5K.Line316Button.Checked = True
                        Command_Description = "Line Size Is 3/16 From Acquisition Board"
                    ElseIf A = " 1" Then
                        SetLineSize5K.Line732Button.Checked = True
                        Command_Description = "Line Size Is 7/32 From Acquisition Board"
                    ElseIf A = " 2" Then
                        SetLineSize5K.Line14Button.Checked = True
                        Command_Description = "Line Size Is 1/4 From Acquisition Board"
                    ElseIf A = " 3" Then
                        SetLineSize5K.Line932Button.Checked = True
                        Command_Description = "Line Size Is 9/32 From Acquisition Board"
                    ElseIf A = " 4" Then
                        SetLineSize5K.Line516Button.Checked = True
                        Command_Description = "Line Size Is 5/16 From Acquisition Board"
                    ElseIf A = " 5" Then
                        SetLineSize5K.Line38Button.Checked = True
                        Command_Description = "Line Size Is 3/8 From Acquisition Board"
                    ElseIf A = " 6" Then
                        SetLineSize5K.Line716Button.Checked = True
                        Command_Description = "Line Size Is 7/16 From Acquisition Board"
                    ElseIf A = " 7" Then
                        SetLineSize5K.Line1532Button.Checked = True
                        Command_Description = "Line Size Is 15/32 From Acquisition Board"
                    ElseIf A = " 8" Then
                        SetLineSize5K.Line472Button.Checked = True
                        Command_Description = "Line Size Is .472 From Acquisition Board"
                    ElseIf A = " 9" Then
                        SetLineSize5K.Line484Button.Checked = True
                        Command_Description = "Line Size Is .484 From Acquisition Board"
                    Else
                        SetLineSize5K.Line492Button.Checked = True
                        Command_Description = "Line Size Is .492 From Acquisition Board"
                    End If
                ElseIf HeadType = "3K" Then
                    ' For 3K an unmatched reply sets no button and no new description, so the log
                    ' line pairs the reply with the text left by the head type block.
                    If A = " 0" Then
                        SetLineSize3K.Button3_16.Checked = True
                        Command_Description = "Line Size Is 3/16 From Acquisition Board"
                    ElseIf A = " 1" Then
                        SetLineSize3K.Button7_32.Checked = True
                        Command_Description = "Line Size Is 7/32 From Acquisition Board"
                    ElseIf A = " 2" Then
                        SetLineSize3K.Button1_4.Checked = True
                        Command_Description = "Line Size Is 1/4 From Acquisition Board"
                    ElseIf A = " 3" Then
                        SetLineSize3K.Button9_32.Checked = True
                        Command_Description = "Line Size Is 9/32 From Acquisition Board"
                    ElseIf A = " 4" Then
                        SetLineSize3K.Button5_16.Checked = True
                        Command_Description = "Line Size Is 5/16 From Acquisition Board"
                    ElseIf A = " 5" Then
                        SetLineSize3K.Button3_8.Checked = True
                        Command_Description = "Line Size Is 3/8 From Acquisition Board"
                    End If
                ElseIf HeadType = "Mako" Then
                    If A = " 0" Then
                        SetLineSizeMako.Line092Button.Checked = True
                        Command_Description = "Line Size Is .092 From Acquisition Board"
                    ElseIf A = " 1" Then
                        SetLineSizeMako.Line108Button.Checked = True
                        Command_Description = "Line Size Is .108 From Acquisition Board"
                    ElseIf A = " 2" Then
                        SetLineSizeMako.Line125Button.Checked = True
                        Command_Description = "Line Size Is .125 From Acquisition Board"
                    ElseIf A = " 3" Then
                        SetLineSizeMako.Line137Button.Checked = True
                        Command_Description = "Line Size Is .137 From Acquisition Board"
                    ElseIf A = " 4" Then
                        SetLineSizeMako.Line140Button.Checked = True
                        Command_Description = "Line Size Is .140 From Acquisition Board"
                    ElseIf A = " 5" Then
                        SetLineSizeMako.Line150Button.Checked = True
                        Command_Description = "Line Size Is .150 From Acquisition Board"
                    ElseIf A = " 6" Then
                        SetLineSizeMako.Line153Button.Checked = True
                        Command_Description = "Line Size Is .153 From Acquisition Board"
                    ElseIf A = " 7" Then
                        SetLineSizeMako.Line160Button.Checked = True
                        Command_Description = "Line Size Is .160 From Acquisition Board"
                    ElseIf A = " 8" Then
                        SetLineSizeMako.Line316Button.Checked = True
                        Command_Description = "Line Size Is 3/16 From Acquisition Board"
                    ElseIf A = " 9" Then
                        SetLineSizeMako.Line732Button.Checked = True
                        Command_Description = "Line Size Is 7/32 From Acquisition Board"
                    ElseIf A = " 10" Then
                        SetLineSizeMako.Line14Button.Checked = True
                        Command_Description = "Line Size Is 1/4 From Acquisition Board"
                    ElseIf A = " 11" Then
                        SetLineSizeMako.Line932Button.Checked = True
                        Command_Description = "Line Size Is 9/32 From Acquisition Board"
                    Else
                        SetLineSizeMako.Line516Button.Checked = True
                        Command_Description = "Line Size Is 5/16 From Acquisition Board"
                    End If
                Else
                    ' This list serves every head other than 5K, 3K and Mako. Codes 0, 1, 2, 8 and
                    ' 9 have their own buttons, and any other code, including 3 to 7, selects 1/4.
                    If A = " 0" Then
                        SetLineSize.Line092Button.Checked = True
                        Command_Description = "Line Size Is .092 From Acquisition Board"
                    ElseIf A = " 1" Then
                        SetLineSize.Line108Button.Checked = True
                        Command_Description = "Line Size Is .108 From Acquisition Board"
                    ElseIf A = " 2" Then
                        SetLineSize.Line125Button.Checked = True
                        Command_Description = "Line Size Is .125 From Acquisition Board"
                    ElseIf A = " 8" Then
                        SetLineSize.Line316Button.Checked = True
                        Command_Description = "Line Size Is 3/16 From Acquisition Board"
                    ElseIf A = " 9" Then
                        SetLineSize.Line732Button.Checked = True
                        Command_Description = "Line Size Is 7/32 From Acquisition Board"
                    Else
                        SetLineSize.Line14Button.Checked = True
                        Command_Description = "Line Size Is 1/4 From Acquisition Board"
                    End If
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                A = GetParameters("CN", 1)
                ' Only "1" means feet; "-1" from a failed try selects meters. The chosen units
                ' decide how GetDepthAlarms and the line weight block convert board values, so
                ' this block must run before them.
                If A = "1" Then
                    DepthUnits = "F"
                    MainMenu.DepthLabel.Text = "DEPTH (Ft)"
                    MainMenu.LineSpeedLabel.Text = "SPEED (fpm)"
                    SetUnits.FeetButton.Checked = True
                    Command_Description = "Depth Units Is Feet From Acquisition Board"
                Else
                    DepthUnits = "M"
                    MainMenu.DepthLabel.Text = "DEPTH (Mt)"
                    MainMenu.LineSpeedLabel.Text = "SPEED (mpm)"
                    SetUnits.MetersButton.Checked = True
                    Command_Description = "Depth Units Is Meters From Acquisition Board"
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                ' A reply here replaces the wheel size that the head type block set, and it is
                ' always labelled in feet.
                A = GetParameters("CI", 7)
                If A <> "-1" Then
                    WheelSizeNum = A
                    WheelSize = WheelSizeNum & " Ft."
                    Command_Description = "Wheel Size In Feet From Acquisition Board"
                    Try
                        PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                    Catch
                        MsgBox("Error Appending To Hoistman Log File")
                    Finally
                    End Try
                End If
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                A = GetParameters("Cf", 1)
                ' For HYD_SL, "0" selects a 4 ft wheel, and any other reply, including "-1",
                ' selects the 1.25 m wheel, stored in feet as 4.101 (1.25 / 0.3048 ≈ 4.101). For
                ' other heads only the HYD_SL menu's radio button follows the reply, and the wheel
                ' size is left alone.
                If A = "0" Then
                    If HeadType = "HYD_SL" Then
                        HydWheelSizeMenu.Wheel4FtButton.Checked = True
                        WheelSizeNum = "4.0"
                        WheelSize = "4 Ft."
                        Command_Description = "HYD_SL 4Ft Wheel Size From Acquisition Board"
                        Try
                            PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                        Catch
                            MsgBox("Error Appending To Hoistman Log File")
                        Finally
                        End Try
                    Else
                        HydWheelSizeMenu.Wheel4FtButton.Checked = True
                    End If
                Else
                    If HeadType = "HYD_SL" Then
                        HydWheelSizeMenu.Wheel125MtButton.Checked = True
                        WheelSizeNum = "4.101"
                        WheelSize = "1.25 Mt."
                        Command_Description = "HYD_SL 1.25Mt Wheel Size From Acquisition Board"
                        Try
                            PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                        Catch
                            MsgBox("Error Appending To Hoistman Log File")
                        Finally
                        End Try
                    Else
                        HydWheelSizeMenu.Wheel125MtButton.Checked = True
                    End If
                End If
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                A = GetParameters("CL", 7)
                ' The PPR value is logged on every try, so failed attempts leave "-1" lines in the
                ' log, and EncoderPPR keeps its earlier value.
                If A <> "-1" Then
                    EncoderPPR = A
                End If
                Command_Description = "Encoder Pulses Per Revolution From Acquisition Board"
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                A = GetParameters("CM", 1)
                ' Val of "1" keeps the default direction, and any other reply reverses it. On "-1"
                ' neither branch runs, so EncoderDir keeps its value and the log line reuses the
                ' description left by the previous block.
                If A <> "-1" Then
                    If Val(A) = 1 Then
                        EncoderDir = True
                        Command_Description = "Encoder Direction Is Default From Acquisition Board"
                    Else
                        EncoderDir = False
                        Command_Description = "Encoder Direction Is Reversed From Acquisition Board"
                    End If
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            ' Called once the depth units are known, because it converts the board's feet values
            ' into meters when DepthUnits is "M".
            Call GetDepthAlarms()

            j = 0
            Do
                A = GetParameters("CO", 1)
                ' Only "0" selects kilograms; "-1" and any other reply select pounds.
                If A = "0" Then
                    TensionUnits = "K"
                    MainMenu.TensionLabel.Text = "TENSION (Kgs)"
                    Command_Description = "Tension Units Is Kilograms From Acquisition Board"
                Else
                    TensionUnits = "P"
                    MainMenu.TensionLabel.Text = "TENSION (Lbs)"
                    Command_Description = "Tension Units Is Pounds From Acquisition Board"
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            ' Called once the tension units are set, because it converts pounds to kilograms when
            ' TensionUnits is "K".
            Call GetTensionShutdowns()

            j = 0
            Do
                A = GetParameters("C$", 7)
                ' The shim text is stored unconverted; only the log description names its unit,
                ' taken from DepthUnits.
                If A <> "-1" Then
                    Shim = A
                    If DepthUnits = "M" Then
                        Command_Description = "Depth Shim In Meters/KMeters From Acquisition Board"
                    Else
                        Command_Description = "Depth Shim In Feet/KFeet From Acquisition Board"
                    End If
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                A = GetParameters("CU", 1)
                ' Only "1" enables the maximum depth shutdown, shown in green on the main form;
                ' anything else disables it, shown in red.
                If A = "1" Then
                    MaxDepthShutdown = True
                    MainMenu.MaxSDEnabledLabel.Text = "Max Depth S/D Enabled"
                    MainMenu.MaxSDEnabledLabel.ForeColor = Color.Green
                    Command_Description = "Maximum Depth Shutdown Is Enabled From Acquisition Board"
                Else
                    MaxDepthShutdown = False
                    MainMenu.MaxSDEnabledLabel.Text = "Max Depth S/D Disabled"
                    MainMenu.MaxSDEnabledLabel.ForeColor = Color.Red
                    Command_Description = "Maximum Depth Shutdown Is Disabled From Acquisition Board"
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                A = GetParameters("C~", 7)
                If A <> "-1" Then
                    ' Replaces the "1.00" that Main set and updates the About form to match.
                    ARevLevel = A
                    AboutMenu.ARevTextBox.Text = ARevLevel
                End If
                Command_Description = "Acquisition Software Revision Level From Acquisition Board"
                Try
                    PrintLine(FileHandle, TimeString & " " & A & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                A = GetParameters("Cc", 1)
                ' Only "1" turns pulse output on. This block writes nothing to the log.
                If A = "1" Then
                    PulsesOut = True
                    PulseOut.PulseOutText.Text = "YES"
                Else
                    PulsesOut = False
                    PulseOut.PulseOutText.Text = "NO"
                End If
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                A = GetParameters("Cd", 7)
                If A <> "-1" Then
                    StretchCoef = A
                    Command_Description = "Line Stretch Coef (For Head = Other) In Ft/KFt/KLbs From Acquisition Board"
                End If
                Try
                    ' These last blocks log the stored field rather than the reply, so a failed
                    ' try logs the default or earlier value next to whatever description is
                    ' current.
                    PrintLine(FileHandle, TimeString & " " & StretchCoef & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                A = GetParameters("Ce", 7)
                If A <> "-1" Then
                    If DepthUnits = "M" Then
                        ' Converted by DepthUnits, not TensionUnits. For example, a reply of
                        ' "41.68" in meter mode gives 41.68 × 0.4535924 ≈ 18.906; Math.Round makes
                        ' that 19, and Str returns " 19" with a leading space for the sign.
                        ' Math.Round rounds halves to the even neighbour, so 2.5 becomes 2.
                        LineWeight = Str(Math.Round(Val(A) * 0.4535924)) 'in Kgs (1 lb = .4535924 kgs)
                        Command_Description = "Line Weight (For Head = Other) In Kilograms From Acquisition Board"
                    Else
                        LineWeight = A 'in Lbs
                        Command_Description = "Line Weight (For Head = Other) In Pounds From Acquisition Board"
                    End If
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & LineWeight & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                A = GetParameters("Cg", 7)
                If A <> "-1" Then
                    ' Stored as received, with no unit conversion, whatever the current tension
                    ' units.
                    LbsPerPSI = A
                    Command_Description = "Lbs/PSI (For HYD_SL Head) From Acquisition Board"
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & LbsPerPSI & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                A = GetParameters("Ch", 7)
                If A <> "-1" Then
                    ' Stored as received; a failed try leaves the "600" default from
                    ' SetDefaultParameters.
                    EncoderOutPPF = A
                    Command_Description = "Encoder Out PPF From Acquisition Board"
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & EncoderOutPPF & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            Command_Description = "Finished Retrieving Parameters From Acquisition Board"
            Try
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            Finally
            End Try
            Try
                ' Reads and discards single bytes until the port object's Read returns -1 or
                ' throws. Both buffers are then cleared, so leftover reply bytes do not reach the
                ' next reader of the port.
                Do
                Loop While oCP.Read(1) <> -1
            Catch excT As Exception
            End Try
            oCP.ClearBothBuffers()
        End If
    End Sub

    ''' <summary>
    ''' This reads the surface and max depth alarms, which the board keeps in feet, in the
    ''' display's depth units. GetParametersCaller and a depth unit change call it.
    ''' </summary>
    Public Sub GetDepthAlarms()
        Dim A As String = ""
        Dim j As Integer = 0
        Dim MaxTries As Integer = 10
        If CommPortOpen Then
            j = 0
            Do
                ' The board value is in feet and read as seven bytes. In meter mode "100" becomes
                ' 100 × 0.3048 = 30.48, which rounds to 30 and is formatted by Str as " 30".
                A = GetParameters("CB", 7)
                If A <> "-1" Then
                    If DepthUnits = "M" Then
                        SurfaceAlarm = Str(Math.Round(Val(A) * 0.3048)) 'in Mt (1 ft = .3048 mt)
                        Command_Description = "Surface Alarm In Meters From Acquisition Board"
                    Else
                        SurfaceAlarm = A 'in FT
                        Command_Description = "Surface Alarm In Feet From Acquisition Board"
                    End If
                    MainMenu.SurfaceAlarmLabel.Text = "Surface Alarm: " & SurfaceAlarm
                    Try
                        ' The surface alarm is logged only for a real reply. The maximum depth
                        ' block below logs on every try, showing whatever MaxDepthAlarm held
                        ' before.
                        PrintLine(FileHandle, TimeString & " " & SurfaceAlarm & " " & Command_Description)
                    Catch
                        MsgBox("Error Appending To Hoistman Log File")
                    Finally
                    End Try
                End If
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                A = GetParameters("CV", 7)
                If A <> "-1" Then
                    If DepthUnits = "M" Then
                        ' "30000" ft gives 9144 m after rounding, the same figure as the meter
                        ' default in SetDefaultParameters.
                        MaxDepthAlarm = Str(Math.Round(Val(A) * 0.3048)) 'in Mt (1 ft = .3048 mt)
                        Command_Description = "Maximum Depth Alarm In Meters From Acquisition Board"
                    Else
                        MaxDepthAlarm = A 'in FT
                        Command_Description = "Maximum Depth Alarm In Feet From Acquisition Board"
                    End If
                    ' In meter mode the label keeps Str's leading space, for example "Max Depth
                    ' Alarm:  9144".
                    MainMenu.MaxDepthAlarmLabel.Text = "Max Depth Alarm: " & MaxDepthAlarm
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & MaxDepthAlarm & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"
        End If
    End Sub

    ''' <summary>
    ''' This reads the tension and diff tension shutdowns, which the board keeps in pounds, in
    ''' the display's tension units. GetParametersCaller and a tension unit change call it.
    ''' </summary>
    Public Sub GetTensionShutdowns()
        Dim A As String = ""
        Dim j As Integer = 0
        Dim MaxTries As Integer = 10
        If CommPortOpen Then
            j = 0
            Do
                A = GetParameters("CP", 7)
                If A <> "-1" Then
                    If TensionUnits = "K" Then
                        ' For example, "2000" lb gives 907.18, which rounds to 907, the same as
                        ' the kilogram default in SetDefaultParameters.
                        TensionSD = Str(Math.Round(Val(A) * 0.4535924)) 'in Kgs (1 lb = .4535924 kgs)
                        Command_Description = "Tension Shutdown In Kilograms From Acquisition Board"
                    Else
                        TensionSD = A 'in Lbs
                        Command_Description = "Tension Shutdown In Pounds From Acquisition Board"
                    End If
                    MainMenu.TensionSDLabel.Text = "Tension Shutdown Alarm: " & TensionSD
                End If
                ' Logged on every try; after a failed try the value and description are the ones
                ' left from before.
                Try
                    PrintLine(FileHandle, TimeString & " " & TensionSD & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"

            j = 0
            Do
                A = GetParameters("CT", 7)
                If A <> "-1" Then
                    If TensionUnits = "K" Then
                        ' For example, "750" lb gives 340.19, which rounds to 340, matching the
                        ' kilogram default.
                        DeltaTensionSD = Str(Math.Round(Val(A) * 0.4535924)) 'in Kgs (1 lb = .4535924 kgs)
                        Command_Description = "Diff Tension Shutdown In Kilograms From Acquisition Board"
                    Else
                        DeltaTensionSD = A 'in Lbs
                        Command_Description = "Diff Tension Shutdown In Pounds From Acquisition Board"
                    End If
                    MainMenu.DiffTensionSDLabel.Text = "Diff Tension Shutdown Alarm: " & DeltaTensionSD
                End If
                Try
                    PrintLine(FileHandle, TimeString & " " & DeltaTensionSD & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
                j = j + 1
            Loop Until j = MaxTries Or A <> "-1"
        End If
    End Sub

    ''' <summary>
    ''' Sends Command followed by a carriage return and reads BytesToRead bytes as the reply. It
    ''' returns the reply text, or "-1" when nothing was read, so a board reply that is literally
    ''' "-1" cannot be told apart from a failure.
    ''' </summary>
    Public Function GetParameters(ByVal Command As String, ByVal BytesToRead As Integer) As String
        Dim WriteBuffer() As Byte
        Dim MyText As New System.Text.ASCIIEncoding()
        Dim i As Long
        Dim DisplayString As String = ""
        Dim InputString As String
        Dim MyChar As String
        Dim MyNum As String
        InputString = ""
        MyChar = ""
        MyNum = ""
        ' Empty counting loop used as a delay before each command; how long it takes depends on
        ' CPU speed.
        For i = 1 To 400000
        Next
        ' Clears both buffers so bytes left from an earlier reply are not read as this command's
        ' answer.
        oCP.ClearBothBuffers()
        DisplayString = Command
        WriteBuffer = MyText.GetBytes(DisplayString & Chr(13))
        Try
            ' A failed write shows a message, but the read below still runs.
            oCP.WriteToPort(WriteBuffer)
        Catch excT As Exception
            MessageBox.Show("Unable To Send Cx Command To Comm Port!")
        End Try
        Try
            ' Any read error is swallowed; InputString then stays empty and the caller gets "-1".
            oCP.Read(BytesToRead)
            InputString = oCP.InputStreamString
        Catch excT As Exception
        End Try
        ' Any non-empty text is returned unchanged, with no trimming and no check of its length.
        If InputString <> "" Then Return InputString
        Return "-1"
    End Function

    ''' <summary>
    ''' Puts every setting and its form controls into a known starting state. Main calls it before
    ''' the .dat file and the board are read, so any value those sources do not supply keeps the
    ''' value set here.
    ''' </summary>
    Public Sub SetDefaultParameters()
        DEPTH = "0"
        LastDepth = "0"
        LastPressure1 = "0.00"
        LastPressure2 = "0.00"
        SPEED = "0"
        TENSION = "0"
        LastTension = "0"
        HITENSION = "0"
        RecedingHiTension = 0
        Exponential = 1
        LastSecond = "00"
        ' Both pressure channels start disabled with their readouts hidden; only the .dat load can
        ' enable them.
        Pressure1Enabled = False
        Pressure2Enabled = False
        Pressure1Menu.PressEnableText.Text = "Disabled"
        Pressure2Menu.PressEnableText.Text = "Disabled"
        MainMenu.Pressure1TextBox.Visible = False
        MainMenu.Pressure2TextBox.Visible = False
        MainMenu.Pressure1Label.Visible = False
        MainMenu.Pressure2Label.Visible = False
        MainMenu.Pressure1NameLabel.Visible = False
        MainMenu.Pressure2NameLabel.Visible = False
        P1Units = "P"
        Pressure1Menu.PSIButton.Checked = True
        P2Units = "P"
        Pressure2Menu.PSIButton.Checked = True
        NamePressure1 = "Pressure 1 Name"
        NamePressure2 = "Pressure 2 Name"
        Pressure1 = "0"
        Pressure2 = "0"
        FullScalePressure1 = "10000"
        FullScalePressure2 = "10000"
        ' Default calibration: a span of 3724 − 744 = 2980 counts, so each channel's factor is
        ' 10000 / 2980 ≈ 3.3557 PSI per count. The spans are set directly rather than derived, so
        ' they must be changed together with the counts.
        FullScaleCounts = 3724
        Pressure1ZeroCounts = 744
        Pressure2ZeroCounts = 744
        Span16maCounts1 = 2980
        Span16maCounts2 = 2980
        PSIFactor1 = Val(FullScalePressure1) / Span16maCounts1
        PSIFactor2 = Val(FullScalePressure2) / Span16maCounts2
        WheelMenu.WheelUniversalButton.Checked = True
        ' The wheel size and head type match the "0" branch of the board read, which also disables
        ' the 7/32 and 1/4 buttons.
        WheelSize = "3.96705 Ft."
        WheelSizeNum = "3.96705"
        HeadType = "Shark"

        SetHeadType.HeadSharkRadioButton.Checked = True
        SetLineSize.Line732Button.Enabled = False
        SetLineSize.Line14Button.Enabled = False
        SetLineSize.Line108Button.Checked = True
        SetLineSize5K.Line516Button.Checked = True
        SetLineSizeMako.Line108Button.Checked = True
        LbsPerPSI = "20"
        StretchCoef = "3.3326"

        ' DepthUnits is set to "F" here, so only the feet branch runs. The meter branch holds the
        ' same alarms converted: 100 ft as 30.5 m and 30000 ft as 9144 m.
        DepthUnits = "F"
        If DepthUnits = "F" Then
            MainMenu.DepthLabel.Text = "DEPTH (Ft)"
            MainMenu.LineSpeedLabel.Text = "SPEED (fpm)"
            SetUnits.FeetButton.Checked = True
            SurfaceAlarm = "100"
            MainMenu.SurfaceAlarmLabel.Text = "Surface Alarm: " & SurfaceAlarm
            MaxDepthAlarm = "30000"
            MainMenu.MaxDepthAlarmLabel.Text = "Max Depth Alarm: " & MaxDepthAlarm
        Else
            MainMenu.DepthLabel.Text = "DEPTH (Mt)"
            MainMenu.LineSpeedLabel.Text = "SPEED (mpm)"
            SetUnits.MetersButton.Checked = True
            SurfaceAlarm = "30.5"
            MainMenu.SurfaceAlarmLabel.Text = "Surface Alarm: " & SurfaceAlarm
            MaxDepthAlarm = "9144"
            MainMenu.MaxDepthAlarmLabel.Text = "Max Depth Alarm: " & MaxDepthAlarm
        End If
        ' MUnits and LastMUnits both start equal to the depth units.
        MUnits = DepthUnits
        LastMUnits = MUnits
        ' TensionUnits is likewise fixed to "P". The kilogram branch holds 2000 lb as 907 kg, 750
        ' lb as 340 kg, and the line weight 41.68 × 0.4535924 = 18.90573.
        TensionUnits = "P"
        If TensionUnits = "P" Then
            MainMenu.TensionLabel.Text = "TENSION (Lbs)"
            TensionSD = "2000"
            DeltaTensionSD = "750"
            MainMenu.TensionSDLabel.Text = "Tension Shutdown Alarm: " & TensionSD
            MainMenu.DiffTensionSDLabel.Text = "Diff Tension Shutdown Alarm: " & DeltaTensionSD
            LineWeight = "41.68" 'default conversion for Shark in feet and lbs SHARK NC LINE
        Else
            MainMenu.TensionLabel.Text = "TENSION (Kgs)"
            TensionSD = "907"
            DeltaTensionSD = "340"
            MainMenu.TensionSDLabel.Text = "Tension Shutdown Alarm: " & TensionSD
            MainMenu.DiffTensionSDLabel.Text = "Diff Tension Shutdown Alarm: " & DeltaTensionSD
            LineWeight = "18.90573" 'default conversion for Shark in meters and kilos SHARK NC LINE
        End If

        CorrToTension = False
        AutoCorrSettings.StrCorrText.Text = "Disabled"
        PulsesOut = False
        PulseOut.PulseOutText.Text = "NO"
        BarrierInUse = True
        BarrierSelect.BarrierText.Text = "YES"
        DepthAlarmArmed = False
        ' The maximum depth alarm starts armed and the surface depth alarm does not.
        MaxDepthAlarmArmed = True
        TensionFactor = "1.0"
        TensionAngle = "0"

        EncoderPPR = "1200"
        EncoderOutPPF = "600"

        EncoderDir = True
        Shim = "0.00"
        UnitNumber = "1"
        WirelineOperator = "Default Operator"
        DataLogFile = "010101.bin"
        UpholeTemperature = "24"

        ' Each radio button group must agree with its scale call: 200 for the increment scale and
        ' 4000 for the main scale. A .dat file may later replace both pairs.
        TensionScales.RadioButton800.Checked = False
        TensionScales.RadioButton400.Checked = False
        TensionScales.RadioButton200.Checked = True
        TensionScales.RadioButton100.Checked = False
        Call MainMenu.ChangeIncTensionScale(200)

        TensionScales.RadioButton500.Checked = False
        TensionScales.RadioButton1000.Checked = False
        TensionScales.RadioButton2000.Checked = False
        TensionScales.RadioButton4000.Checked = True
        TensionScales.RadioButton8000.Checked = False
        Call MainMenu.ChangeTensionScale(4000, 9, 9)

        ' Both shutdowns start off; the board's CU reply may enable the maximum depth one.
        SurfaceShutdown = False
        MaxDepthShutdown = False
        MainMenu.MaxSDEnabledLabel.Text = "Max Depth S/D Disabled"
        MainMenu.MaxSDEnabledLabel.ForeColor = Color.Red
        LASFileOpen = False
    End Sub

    ''' <summary>
    ''' Writes one units heading line to the time-driven plot file, with columns for seconds, depth,
    ''' speed, tension and the two pressures. DepthUnits "F" gives ft and ft/min, and anything else
    ''' mt and mt/min; TensionUnits "P" gives lbs, and anything else kgs. Each pressure channel
    ''' gives psi for "P", kpa for "K" and BAR otherwise, 36 combinations in all. Nothing is written
    ''' when the time file did not open.
    ''' </summary>
    Public Sub AntaresFile()
        If TimeFileOpen = True Then
            Try
                If DepthUnits = "F" Then
                    If TensionUnits = "P" Then
                        If P1Units = "P" Then
                            If P2Units = "P" Then
                                PrintLine(TimeFileHandle, " s      ft      ft/min      lbs      psi      psi     ")
                            ElseIf P2Units = "K" Then
                                PrintLine(TimeFileHandle, " s      ft      ft/min      lbs      psi      kpa     ")
                            Else
                                PrintLine(TimeFileHandle, " s      ft      ft/min      lbs      psi      BAR     ")
                            End If
                        ElseIf P1Units = "K" Then
                            If P2Units = "P" Then
                                PrintLine(TimeFileHandle, " s      ft      ft/min      lbs      kpa      psi     ")
                            ElseIf P2Units = "K" Then
                                PrintLine(TimeFileHandle, " s      ft      ft/min      lbs      kpa      kpa     ")
                            Else
                                PrintLine(TimeFileHandle, " s      ft      ft/min      lbs      kpa      BAR     ")
                            End If
                        Else
                            If P2Units = "P" Then
                                PrintLine(TimeFileHandle, " s      ft      ft/min      lbs      BAR      psi     ")
                            ElseIf P2Units = "K" Then
                                PrintLine(TimeFileHandle, " s      ft      ft/min      lbs      BAR      kpa     ")
                            Else
                                PrintLine(TimeFileHandle, " s      ft      ft/min      lbs      BAR      BAR     ")
                            End If
                        End If
                    Else
                        If P1Units = "P" Then
                            If P2Units = "P" Then
                                PrintLine(TimeFileHandle, " s      ft      ft/min      kgs      psi      psi     ")
                            ElseIf P2Units = "K" Then
                                PrintLine(TimeFileHandle, " s      ft      ft/min      kgs      psi      kpa     ")
                            Else
                                PrintLine(TimeFileHandle, " s      ft      ft/min      kgs      psi      BAR     ")
                            End If
                        ElseIf P1Units = "K" Then
                            If P2Units = "P" Then
                                PrintLine(TimeFileHandle, " s      ft      ft/min      kgs      kpa      psi     ")
                            ElseIf P2Units = "K" Then
                                PrintLine(TimeFileHandle, " s      ft      ft/min      kgs      kpa      kpa     ")
                            Else
                                PrintLine(TimeFileHandle, " s      ft      ft/min      kgs      kpa      BAR     ")
                            End If
                        Else
                            If P2Units = "P" Then
                                PrintLine(TimeFileHandle, " s      ft      ft/min      kgs      BAR      psi     ")
                            ElseIf P2Units = "K" Then
                                PrintLine(TimeFileHandle, " s      ft      ft/min      kgs      BAR      kpa     ")
                            Else
                                PrintLine(TimeFileHandle, " s      ft      ft/min      kgs      BAR      BAR     ")
                            End If
                        End If
                    End If
                Else
                    ' Mirror of the feet branch, with mt and mt/min in the depth and speed
                    ' columns.
                    If TensionUnits = "P" Then
                        If P1Units = "P" Then
                            If P2Units = "P" Then
                                PrintLine(TimeFileHandle, " s      mt      mt/min      lbs      psi      psi     ")
                            ElseIf P2Units = "K" Then
                                PrintLine(TimeFileHandle, " s      mt      mt/min      lbs      psi      kpa     ")
                            Else
                                PrintLine(TimeFileHandle, " s      mt      mt/min      lbs      psi      BAR     ")
                            End If
                        ElseIf P1Units = "K" Then
                            If P2Units = "P" Then
                                PrintLine(TimeFileHandle, " s      mt     mt/min      lbs      kpa      psi     ")
                            ElseIf P2Units = "K" Then
                                PrintLine(TimeFileHandle, " s      mt      mt/min      lbs      kpa      kpa     ")
                            Else
                                PrintLine(TimeFileHandle, " s      mt      mt/min      lbs      kpa      BAR     ")
                            End If
                        Else
                            If P2Units = "P" Then
                                PrintLine(TimeFileHandle, " s      mt      mt/min      lbs      BAR      psi     ")
                            ElseIf P2Units = "K" Then
                                PrintLine(TimeFileHandle, " s      mt      mt/min      lbs      BAR      kpa     ")
                            Else
                                PrintLine(TimeFileHandle, " s      mt      mt/min      lbs      BAR      BAR     ")
                            End If
                        End If
                    Else
                        If P1Units = "P" Then
                            If P2Units = "P" Then
                                PrintLine(TimeFileHandle, " s      mt      mt/min      kgs      psi      psi     ")
                            ElseIf P2Units = "K" Then
                                PrintLine(TimeFileHandle, " s      mt      mt/min      kgs      psi      kpa     ")
                            Else
                                PrintLine(TimeFileHandle, " s      mt     mt/min      kgs      psi      BAR     ")
                            End If
                        ElseIf P1Units = "K" Then
                            If P2Units = "P" Then
                                PrintLine(TimeFileHandle, " s      mt      mt/min      kgs      kpa      psi     ")
                            ElseIf P2Units = "K" Then
                                PrintLine(TimeFileHandle, " s      mt      mt/min      kgs      kpa      kpa     ")
                            Else
                                PrintLine(TimeFileHandle, " s      mt      mt/min      kgs      kpa      BAR     ")
                            End If
                        Else
                            If P2Units = "P" Then
                                PrintLine(TimeFileHandle, " s      mt      mt/min      kgs      BAR      psi     ")
                            ElseIf P2Units = "K" Then
                                PrintLine(TimeFileHandle, " s      mt      mt/min      kgs      BAR      kpa     ")
                            Else
                                PrintLine(TimeFileHandle, " s      mt      mt/min      kgs      BAR      BAR     ")
                            End If
                        End If
                    End If
                End If
            Catch exc As Exception
                ' A write failure only shows a message; TimeFileOpen stays True.
                MsgBox("Error Appending To Time-Driven Log File")
            Finally
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Counts running processes whose name equals this executable's file name without its
    ''' extension; more than one means another copy is running. Any unrelated process with the same
    ''' name also counts. If the query throws it reports False so startup continues, and with
    ''' exactly one match it falls through to the default False.
    ''' </summary>
    Public Function AppIsAlreadyRunning() As Boolean
        Try
            Dim CurrentModuleName As String = Process.GetCurrentProcess().MainModule.ModuleName
            Dim CurrentApplicationName As String = Path.GetFileNameWithoutExtension(CurrentModuleName)
            If Process.GetProcessesByName(CurrentApplicationName).Length > 1 Then
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
