' Polls the hoist controller over a serial port, shows depth, speed, tension and two pressures,
' and sends it operator commands. Timer1_Tick is the main loop, and it only runs once
' MenuForm_Load has enabled the timer. On each tick it sends "D", reads a 42-byte reply, and
' copies fixed-position fields into shared module-level values. It then writes the log, depth,
' time and LAS files, drives the MainMenu gauges and flashes the alarm labels. Button handlers
' send one-letter commands, some ending with a carriage return and some without, and most record
' them in the hoistman log. Exit and Closing both close the files and the port, save settings to
' the DAT file, and end the process. Option Strict Off lets the numeric text fields be mixed
' freely with numbers.
Option Strict Off
Option Explicit On
Imports DevExpress.XtraGauges
Imports Microsoft.VisualBasic
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Core.Model

Public Class MenuForm
    Inherits System.Windows.Forms.Form

    'Variables
    Dim ReadPort As String = " "
    ''' <summary>
    ''' Several command handlers assign this field just before encoding it. btnSetDepth_Click
    ''' declares a local with the same name, so that handler leaves this field unchanged.
    ''' </summary>
    Dim WritePort As String = " "
    ''' <summary>
    ''' The send handlers each declare a local Encoding and ByteArray, which hide these two fields
    ''' inside those handlers.
    ''' </summary>
    Dim Encoding As New System.Text.ASCIIEncoding
    Dim ByteArray() As Byte = Encoding.GetBytes(WritePort & vbCr)
    Dim Difference As Double = 0.0
    Dim Hysteresis As Double = 10.0
    Dim Counter As Double = 40.0
    Dim TempCounter As Double = 0.0
    ''' <summary>
    ''' The three Last…Message flags hold the blink phase of each flashing alarm label. Each one
    ''' flips on every third tick while its alarm condition holds.
    ''' </summary>
    Dim DigMarkNegKick As Boolean = False
    Dim LastSDMessage As Boolean = False
    Dim LastTenAlarmMessage As Boolean = False
    Dim LastDepAlarmMessage As Boolean = False
    Dim LastSimOnMessage As Boolean = False
    Dim AlarmIsOn As Boolean = False
    Dim TurnOnAlarm As Boolean = False
    ''' <summary>
    ''' Comes from the sign character of the last full reply. It is kept between ticks, so it is
    ''' only applied together with a check that this tick read a complete reply.
    ''' </summary>
    Dim Sign As String
    Dim MarkValue, CCLValue As String
    ''' <summary>
    ''' The raw speed field. It is copied into SPEED only when it is no more than 9999.9, so a
    ''' larger value leaves the previous speed and tension on display.
    ''' </summary>
    Dim TempSpeed As String
    Dim TimerCounter As Double = 0
    ''' <summary>
    ''' The first 30 reply characters, ending in the tension field, followed by the two pressures.
    ''' This is the line written to the hoistman log when the readings change.
    ''' </summary>
    Dim DStringToSend As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.SetStyle(Windows.Forms.ControlStyles.ResizeRedraw, True)
        Me.UpdateStyles()

    End Sub

    ''' <summary>
    ''' Copies the characters in front of the first Chr(0) into a new string. The input must contain
    ''' a Chr(0): both scans walk forward until they reach one. When the Chr(0) is the first
    ''' character, the array is ReDimmed to -1, which gives an empty string.
    ''' </summary>
    Private Function ConvertDLLStringToVBString(ByRef DLLString As String) As String
        Dim StringPart As Integer = 0
        Dim CharArray() As Char
        Dim i As Integer = 0

        While DLLString.Chars(StringPart) <> Chr(0)
            StringPart = StringPart + 1
        End While


        ' The first scan has counted the characters before the terminator, so StringPart - 1 is
        ' the upper bound that fits exactly that many.
        ReDim CharArray(StringPart - 1)
        StringPart = 0
        While DLLString.Chars(StringPart) <> Chr(0)
            CharArray(StringPart) = DLLString.Chars(StringPart)
            StringPart = StringPart + 1
        End While

        Dim DNTOutputString As New String(CharArray)
        Return DNTOutputString
    End Function

    Private Sub pnlTension_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub tbrDepth_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tbrTension_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnZeroTension_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZeroTension.Click

        ' Records the present tension as the zero offset. Timer1_Tick subtracts it for the
        ' incremental gauge, so a reading of 1500 zeroed here shows 0, and a later 1620 shows 120.
        DiffTenZero = Val(TENSION)
        If TensionScales.RadioButton100.Checked Then
        ElseIf TensionScales.RadioButton200.Checked Then
        ElseIf TensionScales.RadioButton400.Checked Then
        End If

    End Sub

    Private Sub btnZeroDepth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Respond is a confirmation dialog that sets the shared Response flag. The flag is cleared
        ' straight after it is read, so the next question starts from False.
        Respond.ResponseLabel.Text = "Are You Sure You Want To Zero Depth?"
        Respond.ShowDialog()
        If Response Then
            Response = False
            If CommPortOpen Then
                ' Disarms the surface depth alarm, so zeroing at surface does not trip it.
                ' Timer1_Tick arms it again once the depth reaches SurfaceAlarm.
                DepthAlarmArmed = False
                oCP.ClearBothBuffers()
                ' Str puts a leading space in front of a non-negative number, and Trim removes it,
                ' so the command is "Z0" followed by a carriage return.
                WritePort = "Z" & Str(0).Trim
                Dim Encoding As New System.Text.ASCIIEncoding
                Dim ByteArray() As Byte = Encoding.GetBytes(WritePort & vbCr)
                Try
                    oCP.WriteToPort(ByteArray)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send Z To Comm Port!")

                End Try
                ' The log entry is written only when the port was open, even if the write to the
                ' port failed.
                Command_Description = "Zero Depth Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
            End If
        End If

    End Sub

    Private Sub btnSetDepth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetInput.NewLabel.Text = "Set Depth"
        ' Any entered value goes through Val, so text that is not a number reads as 0 and is
        ' checked against the range like any other value.
        GetInput.PreviousValue.Text = DEPTH
        Dim IpScaleLow, IpScaleHigh As Double
        If DepthUnits = "M" Then
            ' The metre limits are the feet limits divided by 3.2808 with the fractions dropped.
            ' For example, 99999.8 ft becomes 30479.9 m, which becomes 30479.
            IpScaleLow = -3047.0
            IpScaleHigh = 30479.0
            GetInput.Note.Text = "Range: -3047 -> 30479 Mt"
        Else
            IpScaleLow = -9999.9
            IpScaleHigh = 99999.8
            GetInput.Note.Text = "Range: -9999.9 -> 99999.8 Ft"
        End If
        GetInput.ShowDialog()
        If UpdateData Then
            If Val(GetInput.NewValue.Text) >= IpScaleLow And Val(GetInput.NewValue.Text) <= IpScaleHigh Then
                DEPTH = GetInput.NewValue.Text
                ' The new depth decides whether the surface alarm is armed, in the same way as the
                ' per-tick check in Timer1_Tick.
                If Val(DEPTH) >= Val(SurfaceAlarm) Then
                    DepthAlarmArmed = True
                Else
                    DepthAlarmArmed = False
                End If
                If CommPortOpen Then
                    oCP.ClearBothBuffers()
                    Dim TmpDepth As String
                    If DepthUnits = "M" Then
                        ' The controller is always sent feet. For example, entering 1000 m gives
                        ' Str(3280.84), which after Trim is sent as "Z3280.84". A depth entered in
                        ' feet is sent exactly as it was typed.
                        TmpDepth = Str(Math.Round(Val(DEPTH) * 3.280839895, 2))
                    Else
                        TmpDepth = DEPTH
                    End If
                    ' This local hides the WritePort field, so the field keeps whatever it held
                    ' before this handler ran.
                    Dim WritePort As String = "Z" & TmpDepth.Trim
                    Dim Encoding As New System.Text.ASCIIEncoding
                    Dim ByteArray() As Byte = Encoding.GetBytes(WritePort & vbCr)
                    Try
                        oCP.WriteToPort(ByteArray)
                    Catch ex As Exception
                        MessageBox.Show("Unable To Send Z To Comm Port!")
                    End Try


                    If DepthUnits = "M" Then
                        Command_Description = "Set Depth (In Meters) Command By Hoist Panel Operator"
                    Else
                        Command_Description = "Set Depth (In Feet) Command By Hoist Panel Operator"
                    End If

                    Try
                        PrintLine(FileHandle, TimeString & " " & DEPTH & " " & Command_Description)
                    Catch
                        MsgBox("Error Appending To Hoistman Log File")
                    Finally
                    End Try

                End If
            Else
                MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")
            End If
        End If

    End Sub

    Private Sub btnMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenu.Click

        SetupMenu.ShowDialog()

    End Sub

    Private Sub btnAlarmOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If CommPortOpen Then
            oCP.ClearBothBuffers()
            ' Sends "n" followed by a carriage return. AlarmSilenceButton_Click sends the same
            ' letter without the carriage return.
            WritePort = "n"
            Dim Encoding As New System.Text.ASCIIEncoding
            Dim ByteArray() As Byte = Encoding.GetBytes(WritePort & vbCr)
            Try
                oCP.WriteToPort(ByteArray)
            Catch ex As System.Exception
                MessageBox.Show("Unable To Send n To Comm Port!")
            End Try

            ' Drains whatever the controller echoes back, one byte per Read, until Read returns
            ' -1. Any exception simply ends the drain. Clearing the buffers afterwards leaves
            ' nothing for the next poll to pick up by mistake.
            Try
                Do
                Loop Until oCP.Read(1) = -1
            Catch ex As Exception
            End Try
            oCP.ClearBothBuffers()


            Command_Description = "ALARM Silence Command By Hoist Panel Operator"
            Try
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            Finally
            End Try

        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim BytesRead As Integer
        Dim DepthMin As String
        Dim DepthUFeet As Double
        Dim DepthHour, DepthHour1, DepthMin1, DepthSec, DepthAlarmMin, DepthAlarmMinstr, DepthAlarmSec, DepthAlarmSecStr As String
        Dim DepthHour2, DepthMin2, DepthSec1 As String
        Dim StopWatchHour, StopWatchHour1, StopWatchMin, StopWatchSec, StopWatchMin1, StopWatchSec1 As String
        Dim DepthMinCalc, DepthAlarmMinCalc, StopWatchHourCalc, StopWatchMinCalc, StopWatchSecCalc As Double
        Dim DepthSecCalc, DepthAlarmSecCalc As Double
        Dim DepthSec2 As String
        Dim TensCorrectionString As String
        Dim LASString As String
        Dim Time1, Date1, Year, CCL, DepthTime, Time2, TensionText As String
        Dim DisplayTenUnits As Double
        Dim DUnits As Double

        ' Read the DSTRING from the DT99
        If CommPortOpen Then
            ' Both buffers are cleared before each poll, so leftover bytes cannot shift the fixed
            ' field positions in the reply.
            oCP.ClearBothBuffers()
            oCP.WriteStringToPort("D")
            BytesRead = oCP.Read(42)
            ' A reply shorter than 42 bytes skips all parsing and logging. The display code
            ' further down then shows the values from the last full reply.
            If BytesRead = 42 Then
                DstringRead = oCP.InputStreamString
                oCP.ClearBothBuffers()


                ' Mid counts from 1. The reply holds: the units code in column 1, tool direction
                ' in column 3, command status in 4, the sign in 5, depth in 8–14, speed in 17–22,
                ' and the pressure counts in 30–35 and 36–41.
                MUnits = Mid(DstringRead, 1, 1)
                ToolDirection = Mid(DstringRead, 3, 1)
                CommandStatus = Mid(DstringRead, 4, 1)
                Sign = Mid(DstringRead, 5, 1)
                DEPTH = Mid(DstringRead, 8, 7)
                TempSpeed = Mid(DstringRead, 17, 6)
                If Val(TempSpeed) <= 9999.9 Then
                    SPEED = TempSpeed
                    ' A speed of four whole digits pushes the 5-character tension field one column
                    ' to the right. So tension is read from column 25 when the speed is 1000 or
                    ' more, and from column 24 otherwise.
                    If Val(TempSpeed) >= 1000 Then
                        TENSION = Mid(DstringRead, 25, 5)
                    Else
                        TENSION = Mid(DstringRead, 24, 5)
                    End If
                End If


                Pressure1Counts = Val(Mid(DstringRead, 30, 6))
                Pressure2Counts = Val(Mid(DstringRead, 36, 6))


                ' Pressure is (counts − zero counts) × PSI factor, formatted to two decimals. For
                ' example, 12000 counts with zero 2000 and factor 0.05 gives 500.00 psi. Unit K
                ' turns that into 3447.38 (kPa), and unit B into 34.47 (bar).
                Pressure1 = Format(((Pressure1Counts - Pressure1ZeroCounts) * PSIFactor1), ".00")
                Pressure2 = Format(((Pressure2Counts - Pressure2ZeroCounts) * PSIFactor2), ".00")
                If P1Units = "K" Then
                    Pressure1 = Format(Val(Pressure1) * 6.894757, ".00")
                ElseIf P1Units = "B" Then
                    Pressure1 = Format(Val(Pressure1) * 0.0689476, ".00")
                End If
                If P2Units = "K" Then
                    Pressure2 = Format(Val(Pressure2) * 6.894757, ".00")
                ElseIf P2Units = "B" Then
                    Pressure2 = Format(Val(Pressure2) * 0.0689476, ".00")
                End If


                ' Negative pressures are shown and logged as 0.00, so small drift below the zero
                ' point never appears.
                If Val(Pressure1) < 0 Then
                    Pressure1 = "0.00"
                End If
                If Val(Pressure2) < 0 Then
                    Pressure2 = "0.00"
                End If


                MainMenu.Pressure1TextBox.Text = Pressure1
                MainMenu.Pressure2TextBox.Text = Pressure2
                ' Only the four known units codes are acted on. An unknown code leaves the units
                ' as they are and does not update LastMUnits.
                Select Case Mid(DstringRead, 1, 1)
                    Case "F", "G", "M", "E"
                        ' The units and the SetUnits radio buttons are changed only when the
                        ' controller's code changes. Code F means metres with pounds, G feet with
                        ' kilograms, M metres with kilograms, and E feet with pounds.
                        If MUnits <> LastMUnits Then
                            Select Case MUnits
                                Case "F"
                                    DepthUnits = "M"
                                    TensionUnits = "P"
                                    If SetUnits.FeetButton.Checked = True Then
                                        SetUnits.FeetButton.Checked = False
                                        SetUnits.MetersButton.Checked = True
                                    End If
                                    If SetUnits.PoundsButton.Checked = False Then
                                        SetUnits.KGButton.Checked = False
                                        SetUnits.PoundsButton.Checked = True
                                    End If
                                Case "G"
                                    DepthUnits = "F"
                                    TensionUnits = "K"
                                    If SetUnits.FeetButton.Checked = False Then
                                        SetUnits.MetersButton.Checked = False
                                        SetUnits.FeetButton.Checked = True
                                    End If
                                    If SetUnits.PoundsButton.Checked = True Then
                                        SetUnits.PoundsButton.Checked = False
                                        SetUnits.KGButton.Checked = True
                                    End If
                                Case "M"
                                    DepthUnits = "M"
                                    TensionUnits = "K"
                                    If SetUnits.FeetButton.Checked = True Then
                                        SetUnits.FeetButton.Checked = False
                                        SetUnits.MetersButton.Checked = True
                                    End If
                                    If SetUnits.PoundsButton.Checked = True Then
                                        SetUnits.PoundsButton.Checked = False
                                        SetUnits.KGButton.Checked = True
                                    End If
                                Case "E"
                                    DepthUnits = "F"
                                    TensionUnits = "P"
                                    If SetUnits.FeetButton.Checked = False Then
                                        SetUnits.MetersButton.Checked = False
                                        SetUnits.FeetButton.Checked = True
                                    End If
                                    If SetUnits.PoundsButton.Checked = False Then
                                        SetUnits.KGButton.Checked = False
                                        SetUnits.PoundsButton.Checked = True
                                    End If
                            End Select
                        End If
                        LastMUnits = MUnits
                End Select
                ' Command status "s" shows this form's own shutdown box steadily. The one on
                ' MainMenu flashes in the blink block further down.
                If CommandStatus = "s" Then
                    SDTextBox.Visible = True
                Else
                    SDTextBox.Visible = False
                End If

                DStringToSend = DstringRead.Substring(0, 30)

                DStringToSend = DStringToSend & " " & Pressure1 & " " & Pressure2

                ' File logging and the stopwatch run on every tenth full reply. LogCounter goes
                ' back to 0 after the tenth.
                LogCounter = LogCounter + 1
                If LogCounter > 9 Then
                    TimeIncrementDepth = TimeIncrementDepth + 1
                    TimeIncrementDepthString = Str(TimeIncrementDepth)
                    If DepthFileOpen And LogPlotDepth Then

                        Try
                            PrintLine(DepthFileHandle, DEPTH & " " & TimeIncrementDepthString & " " & SPEED & " " & TENSION)
                        Catch
                            MsgBox("Error Appending To Depth-driven Log File")
                        End Try

                    End If
                    TimeIncrementTime = TimeIncrementTime + 1
                    TimeIncrementTimeString = Str(TimeIncrementTime)

                    If TimeFileOpen And LogPlotTime Then
                        Try
                            PrintLine(TimeFileHandle, TimeIncrementTimeString & " " & DEPTH & " " & SPEED & " " & TENSION)
                        Catch
                            MsgBox("Error Appending To Time-driven Log File")
                        End Try

                    End If

                    ' A hoistman log line is written only on a real change: more than 0.1 in
                    ' depth, or more than 10 in tension or in either pressure. LastTension is
                    ' updated on every tick further down, so tension is compared with the previous
                    ' tick. Depth and pressures are compared with the last tenth-reply values.
                    If (Math.Abs(Val(DEPTH) - Val(LastDepth)) > 0.1) Or (Math.Abs(Val(TENSION) - Val(LastTension)) > 10.0) Or (Math.Abs(Val(Pressure1) - Val(LastPressure1)) > 10.0) Or (Math.Abs(Val(Pressure2) - Val(LastPressure2)) > 10.0) Then
                        Try
                            PrintLine(FileHandle, TimeString & " " & DStringToSend)
                        Catch
                            MsgBox("Error Appending To Hoistman Log File")
                        End Try
                    End If
                    LastDepth = DEPTH
                    LastPressure1 = Pressure1
                    LastPressure2 = Pressure2
                    LogCounter = 0

                    lblTimeOfDay.Text = TimeString

                    lblDate.Text = Date.Now.ToString("d")
                    If MainMenu.StopWatchButton.Text = "Stop Timer" Then
                        ' Each increment is counted as one second and happens once per ten full
                        ' replies. For example, 3725 gives hour 1, minute Fix(125/60) = 2, shown
                        ' as "02", and second 3725 − 3600 − 120 = 5, shown as "05", so the label
                        ' reads 1:02:05. Hours are not zero-padded.
                        StopWatchTime = StopWatchTime + 1
                        If StopWatchTime >= 3600 Then
                            StopWatchHourCalc = Fix(StopWatchTime / 3600)
                            StopWatchHour = Str(StopWatchHourCalc).Trim
                            StopWatchMinCalc = Fix((StopWatchTime - ((StopWatchHourCalc * 3600))) / 60)
                        Else
                            StopWatchHourCalc = 0
                            StopWatchHour = "0"
                            StopWatchMinCalc = Fix(StopWatchTime / 60)
                        End If
                        If StopWatchMinCalc >= 10 Then
                            StopWatchMin = Str(StopWatchMinCalc).Trim
                        ElseIf StopWatchMinCalc = 0 Then
                            StopWatchMin = "00"
                        Else
                            StopWatchMin = "0" & Str(StopWatchMinCalc).Trim
                        End If
                        'end of code to make minute value in stopwatch timer two positions
                        'start of code to make second value in stopwatch timer two positions
                        StopWatchSecCalc = Fix(StopWatchTime - ((StopWatchHourCalc * 3600)) - (StopWatchMinCalc * 60))
                        If StopWatchSecCalc >= 10 Then
                            StopWatchSec = Str(StopWatchSecCalc).Trim
                        ElseIf StopWatchSecCalc = 0 Then
                            StopWatchSec = "00"
                        Else
                            StopWatchSec = "0" & Str(StopWatchSecCalc).Trim
                        End If
                        MainMenu.StopWatchLabel.Text = StopWatchHour & ":" & StopWatchMin & ":" & StopWatchSec
                    End If
                End If
            End If
            ' The LAS block runs on every tick while the port is open, even after a short reply.
            ' In that case it writes the values from the last full reply.
            Dim Tdit, Ddit As String
            If LASFileOpen Then
                ' Tool direction is coded for the LAS file as S → 0, U → 1 and anything else →
                ' 255. Tension correction is coded as on → 255 and off → 0.
                If ToolDirection = "S" Then
                    Tdit = "   0"
                ElseIf ToolDirection = "U" Then
                    Tdit = "   1"
                Else
                    Tdit = " 255"
                End If
                If CorrToTension Then
                    TensCorrectionString = " 255"
                Else
                    TensCorrectionString = "   0"
                End If
                ' DateString has the form MM-dd-yyyy, so this builds yyyyMMdd. For example,
                ' 03-07-2024 becomes 20240307.
                Year = DateString.Substring(6, 4)
                Date1 = DateString.Substring(0, 2)
                Time1 = DateString.Substring(3, 2)
                Time2 = Year & Date1 & Time1

                ' TimeString has the form HH:mm:ss. For example, 14:05:09 becomes 140509.00.
                DepthHour = TimeString.Substring(0, 2)
                DepthMin = TimeString.Substring(3, 2)
                DepthSec = TimeString.Substring(6, 2)
                DepthSec2 = ".00"
                DepthTime = DepthHour & DepthMin & DepthSec & DepthSec2

                LASString = DEPTH & " " & Tdit & " " & TensCorrectionString & "  " & Time2 & "  " & DepthTime & "    " & SPEED & "   " & TENSION

                ' At most one LAS line is written for each new seconds value. Only the seconds
                ' part is compared, so the same second in a later minute still counts as new.
                If (Val(LastSecond) <> Val(DepthSec)) Then
                    Try
                        PrintLine(LASFileHandle, LASString)
                    Catch
                        MsgBox("Error Appending To LAS File")
                    End Try
                    LastSecond = DepthSec
                End If
            End If
        End If
        ' The sign is applied only after the files are written, so the depth, time and LAS lines
        ' carry the unsigned depth field. It goes only on the depth this tick read, which a short
        ' reply leaves already signed.
        If Sign = "-" And BytesRead = 42 Then
            DEPTH = Str(Val(DEPTH) * -1)
        End If
        MainMenu.DepthBox.Text = DEPTH
        MainMenu.LineSpeedBox.Text = SPEED
        MainMenu.TensionBox.Text = TENSION

        TensionZero.TensionBox.Text = TENSION
        CalTension.TensionBox.Text = TENSION

        ' Gauge 1 shows absolute tension. Gauge 2 shows tension minus the offset set by the zero
        ' buttons, on the symmetric range set by ChangeIncTensionScale.
        MainMenu.ArcScaleComponent1.Value = CInt(TENSION)

        MainMenu.ArcScaleComponent2.Value = CInt(TENSION) - CInt(DiffTenZero)

        ' The Surveyor needle marks an alarm. On gauge 1 it appears at or above the tension
        ' shutdown value. On gauge 2 it appears when the needle is pinned at either end of its
        ' scale.
        If Val(TENSION) >= Val(TensionSD) Then
            MainMenu.ArcScaleNeedleComponent1.ShapeType = DevExpress.XtraGauges.Core.Model.NeedleShapeType.Surveyor
        Else
            MainMenu.ArcScaleNeedleComponent1.ShapeType = DevExpress.XtraGauges.Core.Model.NeedleShapeType.BarH19
        End If

        If MainMenu.ArcScaleComponent2.Value >= MainMenu.ArcScaleComponent2.MaxValue Or MainMenu.ArcScaleComponent2.Value <= MainMenu.ArcScaleComponent2.MinValue Then
            MainMenu.ArcScaleNeedleComponent2.ShapeType = DevExpress.XtraGauges.Core.Model.NeedleShapeType.Surveyor
        Else
            MainMenu.ArcScaleNeedleComponent2.ShapeType = DevExpress.XtraGauges.Core.Model.NeedleShapeType.BarH19
        End If


        ' Peak hold with a falling peak. A new peak resets the step to 1. While tension stays
        ' lower, the step doubles on each tick until it passes 128, reaching 256, and is taken off
        ' the peak. For example, with a peak of 1000 and a steady 800, the peak goes 998, 994,
        ' 986, 970, 938, 874, 746. On the next tick 800 ≥ 746, so the peak snaps to 800.
        If Val(TENSION) >= Val(HITENSION) Then
            HITENSION = TENSION
            RecedingHiTension = TENSION
            Exponential = 1
        ElseIf Val(HITENSION) <> 0.0 Then
            If (Exponential < 129) Then
                Exponential = Exponential * 2
            End If
            ' When a step would take the peak below zero, it is halved up to seven times to find
            ' one that fits. If none fits, the peak is set to 0.0, which stops the decay until
            ' tension rises again.
            If (RecedingHiTension - Exponential >= 0.0) Then
                RecedingHiTension = RecedingHiTension - Exponential
                HITENSION = Str(RecedingHiTension)
            Else
                Exponential = Exponential / 2
                If (RecedingHiTension - Exponential >= 0.0) Then
                    RecedingHiTension = RecedingHiTension - Exponential
                    HITENSION = Str(RecedingHiTension)
                Else
                    Exponential = Exponential / 2
                    If (RecedingHiTension - Exponential >= 0.0) Then
                        RecedingHiTension = RecedingHiTension - Exponential
                        HITENSION = Str(RecedingHiTension)
                    Else
                        Exponential = Exponential / 2
                        If (RecedingHiTension - Exponential >= 0.0) Then
                            RecedingHiTension = RecedingHiTension - Exponential
                            HITENSION = Str(RecedingHiTension)
                        Else
                            Exponential = Exponential / 2
                            If (RecedingHiTension - Exponential >= 0.0) Then
                                RecedingHiTension = RecedingHiTension - Exponential
                                HITENSION = Str(RecedingHiTension)

                            Else
                                Exponential = Exponential / 2
                                If (RecedingHiTension - Exponential >= 0.0) Then
                                    RecedingHiTension = RecedingHiTension - Exponential
                                    HITENSION = Str(RecedingHiTension)
                                Else
                                    Exponential = Exponential / 2
                                    If (RecedingHiTension - Exponential >= 0.0) Then
                                        RecedingHiTension = RecedingHiTension - Exponential
                                        HITENSION = Str(RecedingHiTension)
                                    Else
                                        Exponential = Exponential / 2
                                        If (RecedingHiTension - Exponential >= 0.0) Then
                                            RecedingHiTension = RecedingHiTension - Exponential
                                            HITENSION = Str(RecedingHiTension)
                                        Else
                                            HITENSION = "0.0"
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If Math.Abs(Val(TENSION) - Val(LastTension)) > 1.0 Or (Val(HITENSION) <> 0.0 And Val(HITENSION) <> Val(TENSION)) Then
            If TensionScales.RadioButton500.Checked Then
            ElseIf TensionScales.RadioButton1000.Checked Then
            ElseIf TensionScales.RadioButton2000.Checked Then
            ElseIf TensionScales.RadioButton4000.Checked Then
            End If


            If TensionScales.RadioButton100.Checked Then
            ElseIf TensionScales.RadioButton200.Checked Then
            ElseIf TensionScales.RadioButton400.Checked Then
            End If
        End If
        ' Updated on every tick, so the next tick and the hoistman log test both compare with this
        ' tick's tension.
        LastTension = TENSION

        If TensionUnits = "K" Then
            DisplayTenUnits = Val(TENSION) * 2.2046226
        Else
            DisplayTenUnits = Val(TENSION)
        End If
        ' The blink block runs on every third tick. Each alarm label flips between shown and
        ' hidden on each pass while its condition holds, and is forced hidden once the condition
        ' clears.
        BlinkCounter = BlinkCounter + 1
        If BlinkCounter > 2 Then
            BlinkCounter = 0

            If CommandStatus = "s" Then
                If LastSDMessage Then
                    MainMenu.SDTextBox.Visible = False
                    LastSDMessage = False
                Else
                    MainMenu.SDTextBox.Visible = True
                    LastSDMessage = True
                End If
            Else
                MainMenu.SDTextBox.Visible = False
            End If
            If Val(TENSION) >= Val(TensionSD) Then
                MainMenu.TensionBox.ForeColor = Color.Red
                If LastTenAlarmMessage Then
                    MainMenu.TenAlarmTextBox.Visible = False
                    LastTenAlarmMessage = False
                Else
                    MainMenu.TenAlarmTextBox.Visible = True
                    LastTenAlarmMessage = True
                End If
            Else
                MainMenu.TensionBox.ForeColor = Color.Green
                MainMenu.TenAlarmTextBox.Visible = False
            End If
            If DepthUnits = "M" Then
                DUnits = Val(DEPTH) * 3.2808399
            Else
                DUnits = Val(DEPTH)
            End If
            ' At or above SurfaceAlarm the surface alarm is armed and any surface shutdown is
            ' cleared. Below it, the alarm flashes and surface shutdown is set only if the alarm
            ' was armed first. Zeroing depth disarms it, so a zeroed tool at surface stays quiet.
            If Val(DEPTH) >= Val(SurfaceAlarm) Then
                DepthAlarmArmed = True
                SurfaceShutdownArmed = False
                MainMenu.DepAlarmTextBox.Visible = False 'Depth Alarm Visibility = False
            ElseIf DepthAlarmArmed Then
                SurfaceShutdownArmed = True
                If LastDepAlarmMessage Then
                    MainMenu.DepAlarmTextBox.Visible = False
                    LastDepAlarmMessage = False
                Else
                    MainMenu.DepAlarmTextBox.Visible = True
                    LastDepAlarmMessage = True
                End If
            Else
                MainMenu.DepAlarmTextBox.Visible = False
            End If

            ' At or within MaxDepthAlarm the max-depth alarm is armed and its label and button are
            ' hidden. Beyond it, the disable button appears only while the controller reports
            ' command status "s". This label shares its blink flag with the surface depth alarm.
            If Val(DEPTH) <= Val(MaxDepthAlarm) Then
                MaxDepthAlarmArmed = True
                MainMenu.MaxDepthAlarmTextBox.Visible = False
                MainMenu.DisMaxDepthSDButton.Visible = False
            Else
                If CommandStatus = "s" Then
                    MainMenu.DisMaxDepthSDButton.Visible = True
                End If
                If MaxDepthAlarmArmed Then
                    If LastDepAlarmMessage Then
                        MainMenu.MaxDepthAlarmTextBox.Visible = False
                        LastDepAlarmMessage = False
                    Else
                        MainMenu.MaxDepthAlarmTextBox.Visible = True
                        LastDepAlarmMessage = True
                    End If
                Else
                    MainMenu.MaxDepthAlarmTextBox.Visible = False
                End If
            End If
        End If

    End Sub

    Private Sub MenuForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Polling begins only once the form has loaded. Nothing reads the port before then.
        Timer1.Enabled = True

    End Sub

    Private Sub DepAlarmTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepAlarmTextBox.TextChanged

    End Sub

    Private Sub tbxDepth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepthBox.TextChanged

    End Sub

    Private Sub DisMaxDepthSDButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisMaxDepthSDButton.Click
        If CommPortOpen Then
            ' Acts only while the max-depth shutdown is enabled, so a second click does nothing.
            ' It sends "K" without a carriage return and hides the button. Timer1_Tick shows the
            ' button again on a later tick if the depth is still beyond the limit with status "s".
            If MaxDepthShutdown Then
                MaxDepthShutdown = False
                MainMenu.MaxSDEnabledLabel.Text = "Max Depth S/D Disabled"
                MainMenu.MaxSDEnabledLabel.ForeColor = Color.Red
                oCP.ClearBothBuffers()
                WritePort = "K"
                Dim Encoding As New System.Text.ASCIIEncoding
                Dim ByteArray() As Byte = Encoding.GetBytes(WritePort)
                Try
                    oCP.WriteToPort(ByteArray)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send K To Comm Port!")
                End Try
                MainMenu.DisMaxDepthSDButton.Visible = False
            End If
        End If
    End Sub
    Private Sub GuageOvTen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GuageIncTen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Respond.ResponseLabel.Text = "Are You Sure That You Want To Quit?"
        Respond.ShowDialog()
        ' The shutdown sequence is: end the hoistman log, close the port, save settings to the DAT
        ' file, close any open LAS, depth and time files, and then End the process.
        ' MenuForm_Closing runs the same sequence without asking first.
        If Response Then

            Try
                PrintLine(FileHandle, vbCrLf & "Hoistman Log Ends On: " & DateString & " At: " & TimeString)
            Catch
                MsgBox("Error Writing End Of Hoistman Log File")
            Finally
                FileClose(FileHandle)
            End Try
            Try
                oCP.Close()
            Catch genEx As Exception
                MsgBox("Error Closing COM Ports!")

            End Try


            Try
                ' The DAT file is fully rewritten from the settings in effect. Write puts each
                ' value in its own field, in a fixed order: incremental scale, tension scale,
                ' alarm volume, unit number, operator, both pressure names, full scales, zero
                ' counts, enabled flags and units. This order is the same as in MenuForm_Closing.
                DATFileHandle = FreeFile()
                FileOpen(DATFileHandle, DATFileName, OpenMode.Output)
                ' A scale choice that matches none of the listed buttons is saved as the largest
                ' value: 800 for the incremental scale and 8000 for the tension scale.
                If TensionScales.RadioButton100.Checked Then
                    Write(DATFileHandle, "100")
                ElseIf TensionScales.RadioButton200.Checked Then
                    Write(DATFileHandle, "200")
                ElseIf TensionScales.RadioButton400.Checked Then
                    Write(DATFileHandle, "400")
                Else
                    Write(DATFileHandle, "800")
                End If
                If TensionScales.RadioButton500.Checked Then
                    Write(DATFileHandle, "500")
                ElseIf TensionScales.RadioButton1000.Checked Then
                    Write(DATFileHandle, "1000")
                ElseIf TensionScales.RadioButton2000.Checked Then
                    Write(DATFileHandle, "2000")
                ElseIf TensionScales.RadioButton4000.Checked Then
                    Write(DATFileHandle, "4000")
                Else
                    Write(DATFileHandle, "8000")
                End If
                Write(DATFileHandle, Str(AlarmVolume.AlarmVolumeTrackBar.Value).Trim)
                Write(DATFileHandle, StartJob.UnitNumberTextBox.Text)
                Write(DATFileHandle, StartJob.WirelineOperatorTextBox.Text)
                Write(DATFileHandle, NamePressure1)
                Write(DATFileHandle, NamePressure2)
                Write(DATFileHandle, FullScalePressure1)
                Write(DATFileHandle, FullScalePressure2)
                Write(DATFileHandle, Pressure1ZeroCounts)
                Write(DATFileHandle, Pressure2ZeroCounts)

                If Pressure1Enabled = True Then
                    Write(DATFileHandle, "Pressure1Enabled")
                Else
                    Write(DATFileHandle, "Pressure1Disabled")
                End If
                If Pressure2Enabled = True Then
                    Write(DATFileHandle, "Pressure2Enabled")
                Else
                    Write(DATFileHandle, "Pressure2Disabled")
                End If
                ' Any units code other than P or K is saved as B, matching the pressure conversion
                ' in Timer1_Tick, where only K and B are converted.
                If P1Units = "P" Then
                    Write(DATFileHandle, "P")
                ElseIf P1Units = "K" Then
                    Write(DATFileHandle, "K")
                Else
                    Write(DATFileHandle, "B")
                End If
                If P2Units = "P" Then
                    Write(DATFileHandle, "P")
                ElseIf P2Units = "K" Then
                    Write(DATFileHandle, "K")
                Else
                    Write(DATFileHandle, "B")
                End If
            Catch
                MsgBox("Error Creating HOISTMAN Data File")
            Finally
                FileClose(DATFileHandle)
            End Try
            If LASFileOpen Then
                Try
                    FileClose(LASFileHandle)
                Catch
                    MsgBox("Error Closing LAS File")
                End Try
            End If
            If DepthFileOpen Then
                Try
                    FileClose(DepthFileHandle)
                Catch
                    MsgBox("Error Closing Depth-driven Log File")
                End Try

            End If
            If TimeFileOpen Then
                Try
                    FileClose(TimeFileHandle)
                Catch
                    MsgBox("Error Closing Time-driven Log File")
                End Try
            End If

            End
        End If

    End Sub

    Private Sub pnlButton_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
    Private Sub AlarmSilenceButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CommPortOpen Then
            oCP.ClearBothBuffers()
            WritePort = "n"
            Dim Encoding As New System.Text.ASCIIEncoding
            ' Sends "n" without a carriage return. Unlike btnAlarmOff_Click, it does not drain the
            ' reply and writes no log line.
            Dim ByteArray() As Byte = Encoding.GetBytes(WritePort)
            Try
                oCP.WriteToPort(ByteArray)
            Catch ex As Exception
                MessageBox.Show("Unable To Send n To Comm Port!")
            End Try
        End If

    End Sub

    Private Sub Label125lolo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TensionSDButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        GetInput.NewLabel.Text = "Set Tension S/D"
        ' GetInput is a shared entry dialog. UpdateData reports whether the operator accepted a
        ' new value.
        GetInput.PreviousValue.Text = TensionSD
        Dim IpScaleHigh As Integer
        If TensionUnits = "K" Then
            ' The kilogram limit is the pound limit divided by 2.2046 with the fraction dropped:
            ' 19999 / 2.2046 gives 9071.5, which becomes 9071.
            IpScaleHigh = 9071
            GetInput.Note.Text = "Range: 0.1 - 9071"
        Else
            IpScaleHigh = 19999
            GetInput.Note.Text = "Range: 0.1 - 19999"
        End If
        GetInput.ShowDialog()
        If UpdateData Then
            If Val(GetInput.NewValue.Text) >= 0.1 And Val(GetInput.NewValue.Text) <= IpScaleHigh Then
                TensionSD = GetInput.NewValue.Text
                MainMenu.TensionSDLabel.Text = "Tension Shutdown Alarm: " & TensionSD
                Dim Temp As String
                If TensionUnits = "K" Then
                    ' The controller is always sent pounds, rounded to a whole number. For
                    ' example, 5000 kg gives 11023.11, which is sent as "G11023" followed by a
                    ' carriage return.
                    Temp = Str(Math.Round(Val(TensionSD) * 2.2046226))
                Else
                    Temp = TensionSD
                End If
                If CommPortOpen Then
                    oCP.ClearBothBuffers()
                    WritePort = "G" & Temp.Trim
                    Dim Encoding As New System.Text.ASCIIEncoding
                    Dim ByteArray() As Byte = Encoding.GetBytes(WritePort & vbCr)
                    Try
                        oCP.WriteToPort(ByteArray)
                    Catch ex As Exception
                        MessageBox.Show("Unable To Send G To Comm Port!")
                    End Try

                    If TensionUnits = "K" Then
                        Command_Description = "Set Tension Shutdown (In Kilograms) Command By Hoist Panel Operator"
                    Else
                        Command_Description = "Set Tension Shutdown (In Pounds) Command By Hoist Panel Operator"
                    End If

                    Try
                        ' The log records the value in the operator's units, not the converted
                        ' value that was sent.
                        PrintLine(FileHandle, TimeString & " " & TensionSD & " " & Command_Description)
                    Catch
                        MsgBox("Error Appending To Hoistman Log File")
                    Finally
                    End Try

                End If
            Else
                MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")
            End If
        End If

    End Sub

    Private Sub StopWatchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopWatchButton.Click

        ' The button text is the stopwatch state, and Timer1_Tick counts only while it reads "Stop
        ' Timer". Starting resets the count to zero. Stopping leaves the label showing the last
        ' time.
        If MainMenu.StopWatchButton.Text = "Start Timer" Then
            StopWatchTime = 0.0
            MainMenu.StopWatchButton.Text = "Stop Timer"
        Else
            MainMenu.StopWatchButton.Text = "Start Timer"
        End If


    End Sub

    Private Sub MenuForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' The same shutdown sequence as in btnExit_Click, but with no confirmation. End stops
            ' the process straight after the files are closed.
            PrintLine(FileHandle, vbCrLf & "Hoistman Log Ends On: " & DateString & " At: " & TimeString)
        Catch
            MsgBox("Error Writing End Of Hoistman Log File")
        Finally
            FileClose(FileHandle)
        End Try
        Try
            oCP.Close()
        Catch genEx As Exception
            MsgBox("Error Closing COM Ports!")

        End Try

        Try
            DATFileHandle = FreeFile()
            FileOpen(DATFileHandle, DATFileName, OpenMode.Output)
            If TensionScales.RadioButton100.Checked Then
                Write(DATFileHandle, "100")
            ElseIf TensionScales.RadioButton200.Checked Then
                Write(DATFileHandle, "200")
            ElseIf TensionScales.RadioButton400.Checked Then
                Write(DATFileHandle, "400")
            Else
                Write(DATFileHandle, "800")
            End If
            If TensionScales.RadioButton500.Checked Then
                Write(DATFileHandle, "500")
            ElseIf TensionScales.RadioButton1000.Checked Then
                Write(DATFileHandle, "1000")
            ElseIf TensionScales.RadioButton2000.Checked Then
                Write(DATFileHandle, "2000")
            ElseIf TensionScales.RadioButton4000.Checked Then
                Write(DATFileHandle, "4000")
            Else
                Write(DATFileHandle, "8000")
            End If
            Write(DATFileHandle, Str(AlarmVolume.AlarmVolumeTrackBar.Value).Trim)
            Write(DATFileHandle, StartJob.UnitNumberTextBox.Text)
            Write(DATFileHandle, StartJob.WirelineOperatorTextBox.Text)
            Write(DATFileHandle, NamePressure1)
            Write(DATFileHandle, NamePressure2)
            Write(DATFileHandle, FullScalePressure1)
            Write(DATFileHandle, FullScalePressure2)
            Write(DATFileHandle, Pressure1ZeroCounts)
            Write(DATFileHandle, Pressure2ZeroCounts)
            If Pressure1Enabled = True Then
                Write(DATFileHandle, "Pressure1Enabled")
            Else
                Write(DATFileHandle, "Pressure1Disabled")
            End If
            If Pressure2Enabled = True Then
                Write(DATFileHandle, "Pressure2Enabled")
            Else
                Write(DATFileHandle, "Pressure2Disabled")
            End If
            If P1Units = "P" Then
                Write(DATFileHandle, "P")
            ElseIf P1Units = "K" Then
                Write(DATFileHandle, "K")
            Else
                Write(DATFileHandle, "B")
            End If
            If P2Units = "P" Then
                Write(DATFileHandle, "P")
            ElseIf P2Units = "K" Then
                Write(DATFileHandle, "K")
            Else
                Write(DATFileHandle, "B")
            End If
        Catch
            MsgBox("Error Creating HOISTMAN Data File")
        Finally
            FileClose(DATFileHandle)
        End Try
        If LASFileOpen Then
            Try
                FileClose(LASFileHandle)
            Catch

                MsgBox("Error Closing LAS File")

            End Try
        End If
        If DepthFileOpen Then
            Try
                FileClose(DepthFileHandle)
            Catch
                MsgBox("Error Closing Depth-driven Log File")
            End Try
        End If

        If TimeFileOpen Then
            Try
                FileClose(TimeFileHandle)
            Catch

                MsgBox("Error Closing Time-driven Log File")
            End Try

        End If

        End

    End Sub

    Private Sub Label400Right_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label1000lo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ReleaseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReleaseButton.Click
        If CommPortOpen Then
            oCP.ClearBothBuffers()
            ' Sends "r" without a carriage return and then hides MainMenu's release button.
            WritePort = "r"
            Dim Encoding As New System.Text.ASCIIEncoding
            Dim ByteArray() As Byte = Encoding.GetBytes(WritePort)
            Try
                oCP.WriteToPort(ByteArray)
            Catch ex As Exception
                MessageBox.Show("Unable To Send r To Comm Port!")
            End Try
            MainMenu.ReleaseButton.Visible = False
        End If

    End Sub

    Private Sub Pressure1TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pressure1TextBox.TextChanged

    End Sub

    Private Sub Pressure2TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pressure2TextBox.TextChanged

    End Sub

    Private Sub Pressure1TextBox_Doubleclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pressure1TextBox.DoubleClick

    End Sub

    Private Sub Pressure2TextBox_Doubleclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pressure2TextBox.DoubleClick

    End Sub

    ''' <summary>
    ''' Gives the incremental tension gauge a range centred on zero, from −NewScale to +NewScale.
    ''' Timer1_Tick shows the alarm needle when the value reaches either end. BeginUpdate and
    ''' EndUpdate apply both limits as one change.
    ''' </summary>
    Sub ChangeIncTensionScale(ByVal NewScale As Single)

        MainMenu.ArcScaleComponent2.BeginUpdate()
        MainMenu.ArcScaleComponent2.MaxValue = NewScale
        MainMenu.ArcScaleComponent2.MinValue = -NewScale
        MainMenu.ArcScaleComponent2.EndUpdate()


    End Sub


    ''' <summary>
    ''' Sets only the top of the absolute tension gauge and its tick counts. The minimum stays as it
    ''' was, and the alarm needle on this gauge depends on TensionSD, not on this range.
    ''' </summary>
    Sub ChangeTensionScale(ByVal NewScale As Single, ByVal MajorTicks As Integer, ByVal MinorTicks As Integer)
        MainMenu.ArcScaleComponent1.BeginUpdate()
        MainMenu.ArcScaleComponent1.MaxValue = NewScale                         'Value Dictates Tension Range
        MainMenu.ArcScaleComponent1.MajorTickCount = MajorTicks
        MainMenu.ArcScaleComponent1.MinorTickCount = MinorTicks
        MainMenu.ArcScaleComponent1.EndUpdate()

    End Sub

    Private Sub ZeroButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZeroButton.Click
        ' Works the same as btnZeroTension_Click: it saves the present tension as the offset that
        ' gauge 2 subtracts.
        DiffTenZero = Val(TENSION)
        If TensionScales.RadioButton100.Checked Then
        ElseIf TensionScales.RadioButton200.Checked Then
        ElseIf TensionScales.RadioButton400.Checked Then
        End If
    End Sub
End Class
