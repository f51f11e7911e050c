' Runs the setup menu of a hoist depth and tension panel. Each button either opens another
' settings dialog, or collects a value through the shared GetInput dialog, checks it against a
' unit-dependent range and sends it through oCP as a letter command in ASCII ending in a carriage
' return. State lives in shared globals such as HeadType, DepthUnits, TensionUnits, UpdateData and
' Response; the dialogs set them and these handlers read them right after ShowDialog returns.
' Lengths typed in metres and tensions in kilograms are stored as typed, but sent in feet and
' pounds. Most accepted changes are appended with a time stamp to the operator log through
' FileHandle, and the job and plot buttons close or fill the LAS, time and depth files and start
' an external plotting program.
Imports System.IO.Ports
Imports System.Text
Imports System.IO

Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Win.Base
Imports DevExpress.XtraGauges.Win.Gauges.Circular
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGauges.Core.Style
Imports DevExpress.XtraGauges.Win.Gauges.Tank
Imports System.ComponentModel


''' <summary>
''' Keeps no settings of its own apart from WritePort. Every value it edits is a shared global, so a
''' change made here is seen by the other forms at once.
''' </summary>
Public Class SetupButtonsForm
    ''' <summary>
    ''' Holds the last command text built for the device, without its trailing carriage return. Each
    ''' handler overwrites it before encoding, and the set-depth handler uses a local string
    ''' instead, so that handler leaves this value as it was.
    ''' </summary>
    Dim WritePort As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Opens the line-size dialog that matches HeadType. Megamouth, Shark and HYD_SL share one
    ''' dialog, while 3K, 5K and Mako each have their own. Any other head type, Other included, gets
    ''' a notice and no dialog.
    ''' </summary>
    Private Sub LineSizeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineSizeButton.Click

        If HeadType = "3K" Then
            SetLineSize3K.ShowDialog()
        ElseIf HeadType = "Megamouth" Then
            SetLineSize.ShowDialog()
        ElseIf HeadType = "Shark" Then
            SetLineSize.ShowDialog()
        ElseIf HeadType = "HYD_SL" Then
            SetLineSize.ShowDialog()
        ElseIf HeadType = "5K" Then
            SetLineSize5K.ShowDialog()
        ElseIf HeadType = "Mako" Then
            SetLineSizeMako.ShowDialog()
        Else
            MessageBox.Show("No Line Size Menu Available For Head = Other!", "                 NOTICE!")
        End If

    End Sub

    ''' <summary>
    ''' Only head type Other allows a free wheel size; for every other head the handler shows a
    ''' notice and changes nothing.
    ''' </summary>
    Private Sub WheelSizeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If HeadType = "Other" Then

            ' Shows the current number without its unit suffix. WheelSizeNum holds only the
            ' digits, and WheelSize holds the display text with the unit.
            GetInput.PreviousValue.Text = WheelSizeNum
            Dim min As Double
            Dim max As Double
            ' Both limit pairs cover about the same span: 3.05 m is about 10.0 ft, and 0.1 m is
            ' about 0.33 ft.
            If DepthUnits = "M" Then
                min = 0.1
                max = 3.05
                GetInput.NewLabel.Text = "Wheel Range: .1 - 3.05 Mt"
            Else
                min = 0.3
                max = 10.0
                GetInput.NewLabel.Text = "Wheel Range: .3 - 10.0 Ft"
            End If
            GetInput.Note.Text = "Valid For Head Type: Other"
            GetInput.ShowDialog()

            ' UpdateData is read after the modal dialog closes and decides whether the entry is
            ' used at all. When it is False, every value stays as it was.
            If UpdateData Then
                ' Val parses the leading number of the text, so "2.5 ft" reads as 2.5 and text
                ' that starts with no number reads as 0, which fails this range.
                If Val(GetInput.NewValue.Text) >= min And Val(GetInput.NewValue.Text) <= max Then
                    ' The raw text is stored rather than the parsed number, so the form keeps
                    ' showing exactly what the operator typed.
                    WheelSizeNum = GetInput.NewValue.Text
                    Dim NewWheel As String
                    If DepthUnits = "M" Then
                        WheelSize = WheelSizeNum & " Mt."
                        ' The device gets feet. For example, 1.5 m times 3.2808399 gives
                        ' 4.92125985, and Str puts a leading space before positive numbers, which
                        ' the Trim below removes, so the command becomes W4.92125985.
                        NewWheel = Str(Val(WheelSizeNum) * 3.2808399)
                    Else
                        WheelSize = WheelSizeNum & " Ft."
                        NewWheel = WheelSizeNum
                    End If
                    ' Data already queued in either direction is discarded before the new command
                    ' goes out.
                    oCP.ClearBothBuffers()
                    WritePort = "W" & NewWheel.Trim
                    Dim Data() As Byte
                    Dim ae As New ASCIIEncoding
                    ' Each command is plain ASCII text ended by a carriage return; every handler
                    ' in this form frames its commands this way.
                    Data = ae.GetBytes(WritePort & vbCr)
                    Try
                        ' This send does not check CommPortOpen. A write exception is caught and
                        ' reported, and the new wheel size stays stored either way, since it was
                        ' assigned before the send.
                        oCP.WriteToPort(Data)
                    Catch ex As Exception
                        MessageBox.Show("Unable To Send W To Comm Port!")
                    End Try
                Else
                    MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")
                End If
            End If
        Else
            MessageBox.Show("Wheel Size Cannot Be Changed For This Head!", "                 NOTICE!")
        End If

    End Sub

    ''' <summary>
    ''' Units change only through the SetUnits dialog. The handlers here read DepthUnits and
    ''' TensionUnits afresh on every click, so their limits and conversions follow the new choice at
    ''' once.
    ''' </summary>
    Private Sub EngMetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EngMetButton.Click

        SetUnits.ShowDialog()

    End Sub

    ''' <summary>
    ''' After confirmation, sends the tilde command, drains the reply, logs the action and reloads
    ''' the default parameters through SetDefaultParameters.
    ''' </summary>
    Private Sub RestoreDefaultsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreDefaultsButton.Click

        Respond.ResponseLabel.Text = "Are You SURE That You Want To Restore Defaults?"
        Respond.ShowDialog()
        If Response = True Then
            ' Response is reset right away so the shared flag is False again for the next question
            ' asked through Respond.
            Response = False
            oCP.ClearBothBuffers()
            WritePort = "~"
            Dim Data() As Byte
            Dim ae As New ASCIIEncoding
            Data = ae.GetBytes(WritePort & vbCr)
            Try
                oCP.WriteToPort(Data)
            Catch ex As Exception
                MessageBox.Show("Unable To Send ~ To Comm Port!")
            End Try
            Try
                ' Calls Read(1) repeatedly and discards what it returns until it returns -1. An
                ' exception from Read simply ends the drain, and the empty Catch keeps the handler
                ' going.
                Do
                Loop Until oCP.Read(1) = -1
            Catch ex As Exception
            End Try
            Command_Description = "Set Default Parameters Command By Hoist Panel Operator"
            Try
                ' A log line is the time stamp followed by the description. A failed log write
                ' only shows a message and does not stop the rest of the handler.
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            Finally
            End Try
            ' The second clear runs after the drain, so the buffers are empty when the defaults
            ' are loaded.
            oCP.ClearBothBuffers()
            ' ProgramStart is True only while SetDefaultParameters runs and is set back to False
            ' straight after it returns.
            ProgramStart = True
            SetDefaultParameters()
            ProgramStart = False
        End If

    End Sub

    ''' <summary>
    ''' Sets encoder input pulses per revolution, accepting 1 to 2000 inclusive. The value is sent
    ''' without any unit conversion and without checking CommPortOpen.
    ''' </summary>
    Private Sub EncoderPPRButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncoderPPRButton.Click

        GetInput.PreviousValue.Text = EncoderPPR
        GetInput.NewLabel.Text = "Set Encoder PPR (1-2000)"
        GetInput.Note.Text = ""
        GetInput.ShowDialog()
        If UpdateData Then
            If Val(GetInput.NewValue.Text) >= 1 And Val(GetInput.NewValue.Text) <= 2000 Then
                EncoderPPR = GetInput.NewValue.Text
                oCP.ClearBothBuffers()
                ' The typed text goes out unchanged after trimming; for example, 1000 becomes
                ' P1000.
                WritePort = "P" & EncoderPPR.Trim
                Dim Data() As Byte
                Dim ae As New ASCIIEncoding
                Data = ae.GetBytes(WritePort & vbCr)
                Try
                    oCP.WriteToPort(Data)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send P To Comm Port!")
                End Try
                Try
                    ' Uses the same drain as the restore handler: the device's reply is read off
                    ' and thrown away before the buffers are cleared and the log is written.
                    Do
                    Loop Until oCP.Read(1) = -1
                Catch ex As Exception
                End Try
                oCP.ClearBothBuffers()
                Command_Description = "Set Encoder Pulses Per Revolution Command By Hoist Panel Operator"
                Try
                    ' This log line puts the new value between the time stamp and the description.
                    PrintLine(FileHandle, TimeString & " " & EncoderPPR & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
            Else
                MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Toggles the shared EncoderDir flag, where True means the default direction, and sends the
    ''' matching command.
    ''' </summary>
    Private Sub EncoderDirButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncoderDirButton.Click

        Respond.ResponseLabel.Text = "Would You Like To Reverse Encoder Direction?"
        Respond.ShowDialog()
        If Response = True Then
            Response = False
            ' Going from default to reversed sends X-, and going back sends X+. The flag changes
            ' before the send, so it flips even when the write fails.
            If EncoderDir = True Then
                EncoderDir = False
                WritePort = "X-"
                Command_Description = "Set Encoder Direction To Reverse Command By Hoist Panel Operator"
            Else
                EncoderDir = True
                WritePort = "X+"
                Command_Description = "Set Encoder Direction To Default Command By Hoist Panel Operator"
            End If
            oCP.ClearBothBuffers()
            Dim Data() As Byte
            Dim ae As New ASCIIEncoding
            Data = ae.GetBytes(WritePort & vbCr)
            Try
                oCP.WriteToPort(Data)
            Catch ex As Exception
                MessageBox.Show("Unable To Send E To Comm Port!")
            End Try
            Try
                Do
                Loop Until oCP.Read(1) = -1
            Catch ex As Exception
            End Try
            oCP.ClearBothBuffers()
            Try
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            Finally
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Builds a read-only report of the current settings from the shared globals and from the radio
    ''' buttons on the line-size dialogs, then shows it in the Summary dialog.
    ''' </summary>
    Private Sub SummaryButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SummaryButton.Click

        Dim BarrierOnOffString As String
        Dim EncoderDirString As String
        Dim DepthUnitsString As String
        Dim TensionUnitsString As String
        Dim CorrToTensionString As String
        Dim SurfaceShutdownString As String
        Dim MaxDepthShutdownString As String
        Dim LineSizeString As String
        Dim Pressure1StatusString As String
        Dim Pressure2StatusString As String
        Dim PulsesOutString As String
        ' Each Boolean setting becomes display text, and a False value always takes the second
        ' wording (NO, Disabled or Reversed).
        If PulsesOut = True Then
            PulsesOutString = "YES"
        Else
            PulsesOutString = "NO"
        End If
        If Pressure1Enabled = True Then
            Pressure1StatusString = "Enabled"
        Else
            Pressure1StatusString = "Disabled"
        End If
        If Pressure2Enabled = True Then
            Pressure2StatusString = "Enabled"
        Else
            Pressure2StatusString = "Disabled"
        End If
        If BarrierInUse = True Then
            BarrierOnOffString = "YES"
        Else
            BarrierOnOffString = "NO"
        End If
        If EncoderDir = True Then
            EncoderDirString = "Default"
        Else
            EncoderDirString = "Reversed"
        End If
        ' Any DepthUnits value other than F is shown as Meters, and any TensionUnits value other
        ' than P is shown as Kilograms.
        If DepthUnits = "F" Then
            DepthUnitsString = "Feet"
        Else
            DepthUnitsString = "Meters"
        End If
        If TensionUnits = "P" Then
            TensionUnitsString = "Pounds"
        Else
            TensionUnitsString = "Kilograms"
        End If
        If CorrToTension = True Then
            CorrToTensionString = "Enabled"
        Else
            CorrToTensionString = "Disabled"
        End If
        If SurfaceShutdown = True Then
            SurfaceShutdownString = "Enabled"
        Else
            SurfaceShutdownString = "Disabled"
        End If
        If MaxDepthShutdown = True Then
            MaxDepthShutdownString = "Enabled"
        Else
            MaxDepthShutdownString = "Disabled"
        End If
        ' Line size is not kept as a value; it is read back from whichever radio button is checked
        ' on the dialog for the current head type. The final Else of each chain is the fallback
        ' when no earlier button is checked, so for 5K an unmatched state reads as .492.
        If HeadType = "5K" Then
            If SetLineSize5K.Line316Button.Checked = True Then
                LineSizeString = "3/16"
            ElseIf SetLineSize5K.Line732Button.Checked = True Then
                LineSizeString = "7/32"
            ElseIf SetLineSize5K.Line14Button.Checked = True Then
                LineSizeString = "1/4"
            ElseIf SetLineSize5K.Line932Button.Checked = True Then
                LineSizeString = "9/32"
            ElseIf SetLineSize5K.Line516Button.Checked = True Then
                LineSizeString = "5/16"
            ElseIf SetLineSize5K.Line38Button.Checked = True Then
                LineSizeString = "3/8"
            ElseIf SetLineSize5K.Line716Button.Checked = True Then
                LineSizeString = "7/16"
            ElseIf SetLineSize5K.Line1532Button.Checked = True Then
                LineSizeString = "15/32"
            ElseIf SetLineSize5K.Line472Button.Checked = True Then
                LineSizeString = ".472"
            ElseIf SetLineSize5K.Line484Button.Checked = True Then
                LineSizeString = ".484"
            Else
                LineSizeString = ".492"
            End If
        ElseIf HeadType = "3K" Then
            ' For 3K, the fallback is Other when none of the six listed sizes is checked.
            If SetLineSize3K.Button3_16.Checked = True Then
                LineSizeString = "3/16"
            ElseIf SetLineSize3K.Button7_32.Checked = True Then
                LineSizeString = "7/32"
            ElseIf SetLineSize3K.Button1_4.Checked = True Then
                LineSizeString = "1/4"
            ElseIf SetLineSize3K.Button9_32.Checked = True Then
                LineSizeString = "9/32"
            ElseIf SetLineSize3K.Button5_16.Checked = True Then
                LineSizeString = "5/16"
            ElseIf SetLineSize3K.Button3_8.Checked = True Then
                LineSizeString = "3/8"
            Else
                LineSizeString = "Other"
            End If
        ElseIf HeadType = "Mako" Then
            ' For Mako, the fallback is 5/16.
            If SetLineSizeMako.Line092Button.Checked = True Then
                LineSizeString = ".092"
            ElseIf SetLineSizeMako.Line108Button.Checked = True Then
                LineSizeString = ".108"
            ElseIf SetLineSizeMako.Line125Button.Checked = True Then
                LineSizeString = ".125"
            ElseIf SetLineSizeMako.Line137Button.Checked = True Then
                LineSizeString = ".137"
            ElseIf SetLineSizeMako.Line140Button.Checked = True Then
                LineSizeString = ".140"
            ElseIf SetLineSizeMako.Line150Button.Checked = True Then
                LineSizeString = ".150"
            ElseIf SetLineSizeMako.Line153Button.Checked = True Then
                LineSizeString = ".153"
            ElseIf SetLineSizeMako.Line160Button.Checked = True Then
                LineSizeString = ".160"
            ElseIf SetLineSizeMako.Line316Button.Checked = True Then
                LineSizeString = "3/16"
            ElseIf SetLineSizeMako.Line732Button.Checked = True Then
                LineSizeString = "7/32"
            ElseIf SetLineSizeMako.Line14Button.Checked = True Then
                LineSizeString = "1/4"
            ElseIf SetLineSizeMako.Line932Button.Checked = True Then
                LineSizeString = "9/32"
            Else
                LineSizeString = "5/16"
            End If
        ElseIf HeadType = "Other" Then
            LineSizeString = "Other"
        Else
            ' Every remaining head type, including Megamouth, Shark and HYD_SL, is read from the
            ' shared SetLineSize dialog, and the fallback is 1/4.
            If SetLineSize.Line092Button.Checked = True Then
                LineSizeString = ".092"
            ElseIf SetLineSize.Line108Button.Checked = True Then
                LineSizeString = ".108"
            ElseIf SetLineSize.Line125Button.Checked = True Then
                LineSizeString = ".125"
            ElseIf SetLineSize.Line316Button.Checked = True Then
                LineSizeString = "3/16"
            ElseIf SetLineSize.Line732Button.Checked = True Then
                LineSizeString = "7/32"
            Else
                LineSizeString = "1/4"
            End If
        End If

        ' Each row is a label padded with spaces, followed by its value, and rows are joined with
        ' CR LF. The text ends with one padded blank row.
        Summary.SummaryTextBox.Text = "       Unit Number:                      " & UnitNumber _
                                   & vbCrLf & "       Operator:                         " & WirelineOperator _
                                   & vbCrLf & "       Depth Units:                      " & DepthUnitsString _
                                   & vbCrLf & "       Depth Adjust:                   " & Shim _
                                   & vbCrLf & "       Max Depth Alarm:           " & MaxDepthAlarm _
                                   & vbCrLf & "       Max Depth Shutdown:        " & MaxDepthShutdownString _
                                   & vbCrLf & "       Surface Alarm:                 " & SurfaceAlarm _
                                   & vbCrLf & "       Stretch Correction:           " & CorrToTensionString _
                                   & vbCrLf & "       Tension Units:                   " & TensionUnitsString _
                                   & vbCrLf & "       Tension S/D:                   " & TensionSD _
                                   & vbCrLf & "       Diff Tension S/D:              " & DeltaTensionSD _
                                   & vbCrLf & "       Lbs/PSI:                      " & LbsPerPSI _
                                   & vbCrLf & "       Head Type:                    " & HeadType _
                                   & vbCrLf & "       Wheel Size:                    " & WheelSize _
                                   & vbCrLf & "       Line Size:                            " & LineSizeString _
                                   & vbCrLf & "       Tension Factor:           " & TensionFactor _
                                   & vbCrLf & "       Encoder In PPR:                 " & EncoderPPR _
                                   & vbCrLf & "       Encoder Out PPF:                " & EncoderOutPPF _
                                   & vbCrLf & "       Encoder Direction:          " & EncoderDirString _
                                   & vbCrLf & "       Pulses Out On Set Depth:    " & PulsesOutString _
                                   & vbCrLf & "       Pressure 1 Fullscale:          " & FullScalePressure1 _
                                   & vbCrLf & "       Pressure 2 Fullscale:          " & FullScalePressure2 _
                                   & vbCrLf & "       Pressure 1 Status:             " & Pressure1StatusString _
                                   & vbCrLf & "       Pressure 2 Status:             " & Pressure2StatusString _
                                   & vbCrLf & "                                      " & vbCrLf

        ' Selecting ExitButton first gives it the focus when the report opens.
        Summary.ExitButton.Select()
        Summary.ShowDialog()

    End Sub

    Private Sub SimulatorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click

        Close()

    End Sub

    Private Sub HelpsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpsButton.Click

        HelpMenu.ShowDialog()

    End Sub

    Private Sub StretchCorrButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StretchCorrButton.Click
        AutoCorrSettings.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the depth adjust shim. Metres allow -30 to 30 and feet allow -99 to 99; 30 m converts
    ''' to about 98.43 ft, which is inside the feet limit.
    ''' </summary>
    Private Sub ShimButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShimButton.Click

        GetInput.PreviousValue.Text = Shim
        GetInput.NewLabel.Text = "Set Depth Adjust Shim"
        Dim min As Double
        Dim max As Double
        If DepthUnits = "M" Then
            min = -30.0
            max = 30.0
            GetInput.Note.Text = "Range: -30.0 - 30.0 Mt/KMt"
        Else
            min = -99.0
            max = 99.0
            GetInput.Note.Text = "Range: -99.00 - 99.00 Ft/KFt"
        End If
        GetInput.ShowDialog()
        If UpdateData Then
            If Val(GetInput.NewValue.Text) >= min And Val(GetInput.NewValue.Text) <= max Then
                Shim = GetInput.NewValue.Text
                ' With the port closed, the new shim is still stored, but nothing is sent or
                ' logged.
                If CommPortOpen = True Then
                    oCP.ClearBothBuffers()
                    Dim NewShim As String
                    If DepthUnits = "M" Then
                        ' For example, -2 m gives Str(-6.5616798) = "-6.5616798". Negative numbers
                        ' get no leading space, so Trim has nothing to remove and the command is
                        ' J-6.5616798.
                        NewShim = Str(Val(Shim) * 3.2808399)
                    Else
                        NewShim = Shim
                    End If
                    WritePort = "J" & NewShim.Trim
                    Dim Data() As Byte
                    Dim ae As New ASCIIEncoding
                    Data = ae.GetBytes(WritePort & vbCr)
                    Try
                        oCP.WriteToPort(Data)
                    Catch ex As Exception
                        MessageBox.Show("Unable To Send J To Comm Port!")
                    End Try
                    If DepthUnits = "M" Then
                        ' The log records the shim in the units it was typed in, while the device
                        ' received feet.
                        Command_Description = "Set Depth Shim(In Mt/KMt) Command By Hoist Panel Operator"
                    Else
                        Command_Description = "Set Depth Shim(In Ft/KFt) Command By Hoist Panel Operator"
                    End If
                    Try
                        PrintLine(FileHandle, TimeString & " " & Shim & " " & Command_Description)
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

    ''' <summary>
    ''' Sets the tension factor, accepting 0.5 to 2.0 inclusive. It is sent unchanged as L plus the
    ''' text, and the reply is then drained like the encoder commands.
    ''' </summary>
    Private Sub TensionFactorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TensionFactorButton.Click

        GetInput.PreviousValue.Text = TensionFactor
        GetInput.NewLabel.Text = "Set Tension Factor(.5-2.0)"
        GetInput.Note.Text = ""
        GetInput.ShowDialog()
        If UpdateData Then
            If Val(GetInput.NewValue.Text) >= 0.5 And Val(GetInput.NewValue.Text) <= 2.0 Then
                TensionFactor = GetInput.NewValue.Text
                ' As with the shim, the factor is stored even when the port is closed, but it is
                ' sent and logged only when the port is open.
                If CommPortOpen = True Then
                    oCP.ClearBothBuffers()
                    WritePort = "L" & TensionFactor.Trim
                    Dim Data() As Byte
                    Dim ae As New ASCIIEncoding
                    Data = ae.GetBytes(WritePort & vbCr)
                    Try
                        oCP.WriteToPort(Data)
                    Catch ex As Exception
                        MessageBox.Show("Unable To Send L To Comm Port!")
                    End Try
                    Try
                        Do
                        Loop Until oCP.Read(1) = -1
                    Catch ex As Exception
                    End Try
                    oCP.ClearBothBuffers()
                    Command_Description = "Set Tension Factor Command By Hoist Panel Operator"
                    Try
                        PrintLine(FileHandle, TimeString & " " & TensionFactor & " " & Command_Description)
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
    ''' <summary>
    ''' Calibration opens only when DEPTH parses to exactly 0 and TENSION parses to under 200. For
    ''' example, DEPTH "0.0" with TENSION "150" passes, while DEPTH "0.1" is refused.
    ''' </summary>
    Private Sub TensionCalButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TensionCalButton.Click

        If Val(DEPTH) = 0 And Val(TENSION) < 200 Then

            CalibrateTension.ShowDialog()


        Else
            MessageBox.Show("Depth Must Be ZERO & Tension Must Be < 200 To Calibrate!")
        End If

    End Sub

    Private Sub AlarmsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlarmsButton.Click
        AlarmMenu.ShowDialog()
    End Sub

    ''' <summary>
    ''' After confirmation, turns back on the setup buttons that StartJob turned off, turns off End
    ''' Job, and closes the LAS and time-driven files if their flags say they are open.
    ''' </summary>
    Private Sub EndJobButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndJobButton.Click

        Respond.ResponseLabel.Text = "Are You Sure That You Want To End Job?"
        Respond.ShowDialog()
        If Response = True Then

            ' These buttons are changed on the SetupMenu form instance rather than through Me.
            SetupMenu.LineSizeButton.Enabled = True
            SetupMenu.HeadOtherParamsButton.Enabled = True
            SetupMenu.ShimButton.Enabled = True
            SetupMenu.HeadTypeButton.Enabled = True
            SetupMenu.TensionFactorButton.Enabled = True
            SetupMenu.HydHeadParametersButton.Enabled = True
            SetupMenu.EncoderPPRButton.Enabled = True
            SetupMenu.EngMetButton.Enabled = True
            SetupMenu.RestoreDefaultsButton.Enabled = True
            SetupMenu.EncoderDirButton.Enabled = True
            SetupMenu.StretchCorrButton.Enabled = True
            SetupMenu.TensionCalButton.Enabled = True
            SetupMenu.PulsesOutButton.Enabled = True
            SetupMenu.EncoderOutPPFButton.Enabled = True
            SetupMenu.StartJobButton.Enabled = True
            SetupMenu.EndJobButton.Enabled = False

            ' LASFileOpen is cleared only when FileClose succeeds, but the log entry is written
            ' whether or not the close worked.
            If LASFileOpen Then
                Try
                    FileClose(LASFileHandle)
                    LASFileOpen = False
                    ' The main screen label turns red to show that no data file is open until a
                    ' new job starts.
                    MainMenu.lblFileName.Text = "No File - Must Start Job!"
                    MainMenu.lblFileName.ForeColor = Color.Red
                Catch a As Exception
                    MsgBox("Error Closing LAS File")
                Finally
                End Try
                Command_Description = "End Job Command By Hoist Panel Operator - LAS File Closed"
                Try
                    PrintLine(FileHandle, TimeString & " " & LASFileName & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
            End If

            ' The time-driven file is closed without a log entry, and its flag is also cleared
            ' only after a successful close.
            If TimeFileOpen Then
                Try
                    FileClose(TimeFileHandle)
                    TimeFileOpen = False
                Catch b As Exception
                    MsgBox("Error Closing Time-driven Log File")
                Finally
                End Try
            End If

        End If

    End Sub

    ''' <summary>
    ''' Locks the buttons for head, units, encoder, shim and calibration settings before the job
    ''' dialog opens, so those settings stay fixed during the job. End Job is the only button of
    ''' this set left enabled. They stay locked however the StartJob dialog is closed, until End Job
    ''' turns them back on.
    ''' </summary>
    Private Sub StartJobButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartJobButton.Click

        SetupMenu.LineSizeButton.Enabled = False
        SetupMenu.HeadOtherParamsButton.Enabled = False
        SetupMenu.ShimButton.Enabled = False
        SetupMenu.HeadTypeButton.Enabled = False
        SetupMenu.TensionFactorButton.Enabled = False
        SetupMenu.HydHeadParametersButton.Enabled = False
        SetupMenu.EncoderPPRButton.Enabled = False
        SetupMenu.EngMetButton.Enabled = False
        SetupMenu.RestoreDefaultsButton.Enabled = False
        SetupMenu.EncoderDirButton.Enabled = False
        SetupMenu.StretchCorrButton.Enabled = False
        SetupMenu.TensionCalButton.Enabled = False
        SetupMenu.PulsesOutButton.Enabled = False
        SetupMenu.EncoderOutPPFButton.Enabled = False
        SetupMenu.StartJobButton.Enabled = False
        SetupMenu.EndJobButton.Enabled = True
        StartJob.ShowDialog()

    End Sub

    Private Sub TensionScalesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TensionScalesButton.Click

        TensionScales.ShowDialog()

    End Sub

    Private Sub HeadTypeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeadTypeButton.Click

        SetHeadType.ShowDialog()

    End Sub

    Private Sub BarrierButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        BarrierSelect.ShowDialog()

    End Sub

    Private Sub Pressure1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pressure1Button.Click

        Pressure1Menu.ShowDialog()

    End Sub

    Private Sub Pressure2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pressure2Button.Click

        Pressure2Menu.ShowDialog()

    End Sub

    Private Sub HeadOtherParamsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeadOtherParamsButton.Click

        HeadOtherParams.ShowDialog()

    End Sub

    Private Sub HydHeadParametersButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HydHeadParametersButton.Click

        HydWheelSizeMenu.ShowDialog()

    End Sub

    ''' <summary>
    ''' Sets the displayed depth and sends it to the device as a Z command in feet. The metric
    ''' limits match the feet limits after conversion.
    ''' </summary>
    Private Sub btnSetDepth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetDepth.Click

        GetInput.NewLabel.Text = "Set Depth"
        GetInput.PreviousValue.Text = DEPTH
        Dim min As Double
        Dim max As Double
        ' 30479 m times 3.280839895 is about 99996.72 ft, and -3047 m is about -9996.72 ft; both
        ' are inside the feet range below.
        If DepthUnits = "M" Then
            min = -3047
            max = 30479
            GetInput.Note.Text = "Range: -3047 -> 30479 Mt"
        Else
            min = -9999.9
            max = 99999.8
            GetInput.Note.Text = "Range: -9999.9 -> 99999.8 Ft"
        End If

        GetInput.ShowDialog()
        If UpdateData Then
            If Val(GetInput.NewValue.Text) >= min And Val(GetInput.NewValue.Text) <= max Then
                '********************************************************************************************
                'Code to turn depth alarm function on and off
                DEPTH = GetInput.NewValue.Text
                ' Val compares the numbers, not the strings. With SurfaceAlarm 50, setting 120
                ' arms the alarm and setting 30 disarms it; the alarm is re-evaluated even if the
                ' port is closed.
                If Val(DEPTH) >= Val(SurfaceAlarm) Then
                    DepthAlarmArmed = True
                Else
                    DepthAlarmArmed = False
                End If
                '*********************************************************************************************
                If CommPortOpen Then
                    oCP.ClearBothBuffers()
                    Dim NewDepth As String
                    If DepthUnits = "M" Then
                        ' Metres are rounded to two decimals after conversion. For example, 100 m
                        ' gives 328.0839895, which rounds to 328.08, so the device receives
                        ' Z328.08.
                        NewDepth = Str(Math.Round(Val(DEPTH) * 3.280839895, 2))
                    Else
                        NewDepth = DEPTH
                    End If
                    ' A local string is used here, so WritePort keeps its previous command.
                    Dim SendString As String = "Z" & NewDepth.Trim
                    Dim Data() As Byte
                    Dim ae As New ASCIIEncoding
                    Data = ae.GetBytes(SendString & vbCr)
                    Try
                        oCP.WriteToPort(Data)
                    Catch ex As Exception
                        MessageBox.Show("Unable To Send Z To Comm Port!")
                    End Try
                    If DepthUnits = "M" Then
                        Command_Description = "Set Depth (In Meters) Command By Hoist Panel Operator"
                    Else
                        Command_Description = "Set Depth (In Feet) Command By Hoist Panel Operator"
                    End If
                    Try
                        ' DEPTH, not the converted value, is logged, so the log line shows the
                        ' depth in the operator's own units.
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

    ''' <summary>
    ''' After confirmation, disarms the depth alarm and tells the device to zero its depth. When the
    ''' port is closed nothing happens at all, not even the disarm.
    ''' </summary>
    Private Sub btnZeroDepth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZeroDepth.Click

        Respond.ResponseLabel.Text = "Are You Sure You Want To Zero Depth?"
        Respond.ShowDialog()
        If Response = True Then
            Response = False
            If CommPortOpen Then
                DepthAlarmArmed = False
                oCP.ClearBothBuffers()
                ' Str(0) gives " 0" with a leading space, so after Trim the command is Z0. The
                ' local DEPTH value is not changed here; only the device is told.
                WritePort = "Z" & Str(0).Trim
                Dim Data() As Byte
                Dim ae As New ASCIIEncoding
                Data = ae.GetBytes(WritePort & vbCr)
                Try
                    oCP.WriteToPort(Data)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send Z To Comm Port!")
                End Try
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

    ''' <summary>
    ''' Sets the tension shutdown limit, from 0.1 up to 9071 kg or 19999 lb. max is an Integer
    ''' because both upper limits are whole numbers.
    ''' </summary>
    Private Sub TensionSDButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TensionSDButton.Click

        GetInput.NewLabel.Text = "Set Tension S/D"
        GetInput.PreviousValue.Text = TensionSD
        Dim max As Integer
        If TensionUnits = "K" Then
            ' 9071 kg times 2.2046226 is about 19998.13 lb, which rounds to 19998, so the kilogram
            ' limit stays within the pound limit.
            max = 9071
            GetInput.Note.Text = "Range: 0.1 - 9071"
        Else
            max = 19999
            GetInput.Note.Text = "Range: 0.1 - 19999"
        End If
        GetInput.ShowDialog()
        If UpdateData Then
            If Val(GetInput.NewValue.Text) >= 0.1 And Val(GetInput.NewValue.Text) <= max Then
                TensionSD = GetInput.NewValue.Text
                ' The main screen label is updated as soon as the value is accepted, whether or
                ' not the port is open.
                MainMenu.TensionSDLabel.Text = "Tension Shutdown Alarm: " & TensionSD
                Dim NewTensionSD As String
                If TensionUnits = "K" Then
                    ' Kilograms are sent as whole pounds. For example, 100 kg gives 220.46226,
                    ' Math.Round makes that 220, and the command is G220.
                    NewTensionSD = Str(Math.Round(Val(TensionSD) * 2.2046226))
                Else
                    NewTensionSD = TensionSD
                End If
                If CommPortOpen Then
                    oCP.ClearBothBuffers()
                    WritePort = "G" & NewTensionSD.Trim
                    Dim Data() As Byte
                    Dim ae As New ASCIIEncoding
                    Data = ae.GetBytes(WritePort & vbCr)
                    Try
                        oCP.WriteToPort(Data)
                    Catch ex As Exception
                        MessageBox.Show("Unable To Send G To Comm Port!")
                    End Try
                    If TensionUnits = "K" Then
                        Command_Description = "Set Tension Shutdown (In Kilograms) Command By Hoist Panel Operator"
                    Else
                        Command_Description = "Set Tension Shutdown (In Pounds) Command By Hoist Panel Operator"
                    End If
                    Try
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


    Private Sub PulsesOutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsesOutButton.Click
        PulseOut.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets encoder output pulses per foot, accepting 1 to 600. It is sent as S plus the text, and
    ''' like the input PPR it is sent whether or not CommPortOpen is set.
    ''' </summary>
    Private Sub EncoderOutPPFButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncoderOutPPFButton.Click

        GetInput.PreviousValue.Text = EncoderOutPPF
        GetInput.NewLabel.Text = "Set Encoder Out PPF (1-600)"
        GetInput.Note.Text = ""
        GetInput.ShowDialog()
        If UpdateData Then
            If Val(GetInput.NewValue.Text) >= 1 And Val(GetInput.NewValue.Text) <= 600 Then
                EncoderOutPPF = GetInput.NewValue.Text
                oCP.ClearBothBuffers()
                WritePort = "S" & EncoderOutPPF.Trim
                Dim Data() As Byte
                Dim ae As New ASCIIEncoding
                Data = ae.GetBytes(WritePort & vbCr)
                Try
                    oCP.WriteToPort(Data)
                Catch ex As Exception
                    MessageBox.Show("Unable To Send S To Comm Port!")
                End Try
                Try
                    Do
                    Loop Until oCP.Read(1) = -1
                Catch ex As Exception
                End Try
                oCP.ClearBothBuffers()
                Command_Description = "Set Encoder Out Pulses Per Feet Command By Hoist Panel Operator"
                Try
                    PrintLine(FileHandle, TimeString & " " & EncoderOutPPF & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
            Else
                MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes a header and a first data row into the already open depth file, then starts the
    ''' external plotting program on that file with a template that matches the unit pair.
    ''' </summary>
    Private Sub LogPlotDepthButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogPlotDepthButton.Click

        ' q is the double-quote character. It wraps the file and template paths so that each path
        ' stays one argument even if it contains spaces.
        Dim q As String = Chr(&H22)
        Dim arguments As String = ""
        ' The T1 template set here is always replaced below, because every branch of the If chain
        ' assigns a template.
        Dim TemplateString As String = "C:\Antares\LogPlot\Templates\T1.PlotTemplate"
        Dim OptionsString As String = " /Template:" + q + TemplateString + q
        arguments = arguments + " /File:" + q + DepthFileName + q

        ' Metres with pounds picks MP, feet with kilograms picks FK, and metres with kilograms
        ' picks MK. Any other pair, including feet with pounds, picks FP.
        If DepthUnits = "M" And TensionUnits = "P" Then
            TemplateString = "C:\Antares\LogPlot\Templates\MP.PlotTemplate"
        ElseIf DepthUnits = "F" And TensionUnits = "K" Then
            TemplateString = "C:\Antares\LogPlot\Templates\FK.PlotTemplate"
        ElseIf DepthUnits = "M" And TensionUnits = "K" Then
            TemplateString = "C:\Antares\LogPlot\Templates\MK.PlotTemplate"
        Else
            TemplateString = "C:\Antares\LogPlot\Templates\FP.PlotTemplate"
        End If
        OptionsString = " /Template:" + q + TemplateString + q

        Respond.ResponseLabel.Text = "Would You Like To Start The Depth LogPlot Program?"
        Respond.ShowDialog()
        If Response = True Then
            Response = False

            '*************************************************************
            'Code to display LogPlot Header form to the user
            LogPlotHeaderMenu.ShowDialog()
            ' The header fields are copied from the dialog's text boxes however it was closed.
            ' They are shared globals, so the time handler sees the same values.
            Company = LogPlotHeaderMenu.CompanyTextBox.Text
            Well = LogPlotHeaderMenu.WellTextBox.Text
            Remarks = LogPlotHeaderMenu.RemarksTextBox.Text
            '**************************************************************

            If DepthFileOpen Then

                ' The first data row is stamped with time 1. The string form keeps the leading
                ' space that Str adds, so it reads as " 1".
                TimeIncrementDepth = 1
                TimeIncrementDepthString = Str(TimeIncrementDepth)

                Try

                    ' Header layout: three # comment lines and a date line, then a row of column
                    ' names, then a units row chosen by DepthUnits and TensionUnits, then one row
                    ' of current readings in the same column order.
                    PrintLine(DepthFileHandle, "# Company: " & Company)
                    PrintLine(DepthFileHandle, "# Well: " & Well)
                    PrintLine(DepthFileHandle, "# Remarks: " & Remarks)
                    PrintLine(DepthFileHandle, "# Date: " & DateString & " " & TimeString)
                    PrintLine(DepthFileHandle, "Depth Time Speed Tension")
                    If DepthUnits = "F" Then
                        If TensionUnits = "P" Then
                            PrintLine(DepthFileHandle, "ft s ft/min lbs")
                        Else
                            PrintLine(DepthFileHandle, "ft s ft/min kgs")
                        End If
                    Else
                        If TensionUnits = "P" Then
                            PrintLine(DepthFileHandle, "m s m/min lbs")
                        Else
                            PrintLine(DepthFileHandle, "m s m/min kgs")
                        End If
                    End If
                    PrintLine(DepthFileHandle, DEPTH & " " & TimeIncrementDepthString & " " & SPEED & " " & TENSION)

                    Command_Description = "Start Depth LogPlot Command By Hoist Panel Operator - LogPlot File Created"
                    Try
                        PrintLine(FileHandle, TimeString & " " & DepthFileName & " " & Command_Description)
                    Catch
                        MsgBox("Error Appending To Hoistman Log File")
                    Finally
                    End Try

                    ' LogPlotDepth is set before the program starts, and only after every header
                    ' line was written without error.
                    LogPlotDepth = True

                    ' The arguments come out as /File:"path" /Template:"path", with a space before
                    ' each switch.
                    Process.Start("C:\Antares\LogPlot\Bin\LogPlot.exe", arguments + OptionsString)

                Catch
                    ' Any failure in the header writes or in starting the program lands here.
                    ' After a failed write the program is not launched, and the flag stays as it
                    ' was.
                    MsgBox("Error Appending To Time LogPlot File")
                Finally
                End Try

            End If
        End If

    End Sub

    ''' <summary>
    ''' Follows the same steps as the depth handler, but on the time-driven file, and with Time
    ''' instead of Depth as the first column.
    ''' </summary>
    Private Sub LogPlotTimeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogPlotTimeButton.Click

        Dim q As String = Chr(&H22)
        Dim arguments As String = ""
        Dim TemplateString As String = "C:\Antares\LogPlot\Templates\T1.PlotTemplate"
        Dim OptionsString As String = " /Template:" + q + TemplateString + q
        arguments = arguments + " /File:" + q + TimeFileName + q

        ' Template choice works exactly as in the depth handler: MP, FK or MK for those unit
        ' pairs, and FP for any other.
        If DepthUnits = "M" And TensionUnits = "P" Then
            TemplateString = "C:\Antares\LogPlot\Templates\MP.PlotTemplate"
        ElseIf DepthUnits = "F" And TensionUnits = "K" Then
            TemplateString = "C:\Antares\LogPlot\Templates\FK.PlotTemplate"
        ElseIf DepthUnits = "M" And TensionUnits = "K" Then
            TemplateString = "C:\Antares\LogPlot\Templates\MK.PlotTemplate"
        Else
            TemplateString = "C:\Antares\LogPlot\Templates\FP.PlotTemplate"
        End If
        OptionsString = " /Template:" + q + TemplateString + q

        Respond.ResponseLabel.Text = "Would You Like To Start The Time LogPlot Program?"
        Respond.ShowDialog()
        If Response = True Then
            Response = False

            '*************************************************************
            'Code to display LogPlot Header form to the user
            LogPlotHeaderMenu.ShowDialog()
            Company = LogPlotHeaderMenu.CompanyTextBox.Text
            Well = LogPlotHeaderMenu.WellTextBox.Text
            Remarks = LogPlotHeaderMenu.RemarksTextBox.Text
            '**************************************************************

            If TimeFileOpen Then

                ' The first row is stamped with time 1, and TimeIncrementTime is shared state that
                ' is reset here each time a plot starts.
                TimeIncrementTime = 1
                TimeIncrementTimeString = Str(TimeIncrementTime)

                Try

                    PrintLine(TimeFileHandle, "# Company: " & Company)
                    PrintLine(TimeFileHandle, "# Well: " & Well)
                    PrintLine(TimeFileHandle, "# Remarks: " & Remarks)
                    PrintLine(TimeFileHandle, "# Date: " & DateString & " " & TimeString)
                    ' The columns start with time, so each units row below begins with s and the
                    ' data row puts the time stamp before DEPTH.
                    PrintLine(TimeFileHandle, "Time Depth Speed Tension")
                    If DepthUnits = "F" Then
                        If TensionUnits = "P" Then
                            PrintLine(TimeFileHandle, "s ft ft/min lbs")
                        Else
                            PrintLine(TimeFileHandle, "s ft ft/min kgs")
                        End If
                    Else
                        If TensionUnits = "P" Then
                            PrintLine(TimeFileHandle, "s m m/min lbs")
                        Else
                            PrintLine(TimeFileHandle, "s m m/min kgs")
                        End If
                    End If
                    PrintLine(TimeFileHandle, TimeIncrementTimeString & " " & DEPTH & " " & SPEED & " " & TENSION)

                    Command_Description = "Start Time LogPlot Command By Hoist Panel Operator - LogPlot File Created"
                    Try
                        PrintLine(FileHandle, TimeString & " " & TimeFileName & " " & Command_Description)
                    Catch
                        MsgBox("Error Appending To Hoistman Log File")
                    Finally
                    End Try

                    ' LogPlotTime is set before launching, and only after the header lines were
                    ' written without error.
                    LogPlotTime = True

                    Process.Start("C:\Antares\LogPlot\Bin\LogPlot.exe", arguments + OptionsString)

                Catch
                    MsgBox("Error Appending To Time LogPlot File")
                Finally
                End Try

            End If
        End If

    End Sub

End Class
