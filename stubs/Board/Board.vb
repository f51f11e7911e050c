' Stand-in for the hoist's acquisition board (a device, not rebuilt). It sits on the far end of the
' serial link, keeps the board's settings, answers the program's "C" queries and its "D" poll, and
' takes every command the program sends. The person testing sets the line's readings by typing
' "speed 120", "tension 2500", "pressure1 2000" or "pressure2 2000" on standard input, a line each.
' Run: mono Board.exe <serial device>   (the device is opened through Mono's SerialPort)
Imports System.IO.Ports
Imports System.Text
Imports System.Threading

Module Program
    ' Commands that are one bare letter; every other command ends with a carriage return.
    Const BareCommands As String = "nKrR*tuTEebBiIDz"
    ' Wheel sizes in feet chosen by W0 to W5.
    ReadOnly PresetWheels() As String = {"2.0000", "3.0000", "4.0000", "2.0505", "4.1010", "3.9670"}

    ReadOnly Settings As New Dictionary(Of String, String)
    ReadOnly Lock As New Object
    Dim DepthFeet As Double
    Dim SpeedFeet As Double
    Dim TensionPounds As Double
    ' The raw tension that "z" took as zero.
    Dim TensionZeroPounds As Double
    Dim Pressure1Counts, Pressure2Counts As Integer
    Dim TestShutdown As Boolean
    Dim LastMove As Date = Date.Now

    ''' <summary>The settings as the program's SetDefaultParameters has them, in feet and pounds.</summary>
    Sub RestoreDefaults()
        Settings("CA") = "1.0"      ' tension factor
        Settings("CE") = "0"        ' stretch correction
        Settings("Ca") = "0"        ' head type: Shark
        Settings("CH") = "1"        ' line size .108
        Settings("CN") = "1"        ' depth units: feet
        Settings("CI") = "3.96705"  ' wheel size, ft
        Settings("Cf") = "0"        ' HYD_SL wheel: 4 ft
        Settings("CL") = "1200"     ' encoder in PPR
        Settings("CM") = "1"        ' encoder direction: default
        Settings("CB") = "100"      ' surface alarm, ft
        Settings("CO") = "1"        ' tension units: pounds
        Settings("CP") = "2000"     ' tension shutdown, lbs
        Settings("CT") = "750"      ' diff tension shutdown, lbs
        Settings("CV") = "30000"    ' maximum depth alarm, ft
        Settings("C$") = "0.00"     ' depth shim
        Settings("CU") = "0"        ' maximum depth shutdown
        Settings("C~") = "1.00"     ' board revision
        Settings("Cc") = "0"        ' pulses out on set depth
        Settings("Cd") = "3.3326"   ' stretch coefficient
        Settings("Ce") = "41.68"    ' line weight, lbs
        Settings("Cg") = "20"       ' lbs/psi
        Settings("Ch") = "600"      ' encoder out PPF
        Settings("v") = "60"        ' alarm volume
        Settings("M") = "0"         ' tension alarm
        Settings("(") = "0"         ' diff tension alarm
        Settings("B") = "1"         ' barrier in use
        TestShutdown = False
    End Sub

    Function Num(ByVal Text As String) As Double
        Dim Value As Double
        Double.TryParse(Text.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, Value)
        Return Value
    End Function

    Function Fmt(ByVal Value As Double, ByVal Format As String, ByVal Width As Integer) As String
        Return Value.ToString(Format, CultureInfo.InvariantCulture).PadLeft(Width)
    End Function

    ''' <summary>Moves the depth with the line speed since the last move.</summary>
    Sub Move()
        Dim Now As Date = Date.Now
        DepthFeet += SpeedFeet * (Now - LastMove).TotalMinutes
        LastMove = Now
    End Sub

    Function ReportedTension() As Double
        Return TensionPounds - TensionZeroPounds
    End Function

    Function ShutDown() As Boolean
        Return TestShutdown OrElse ReportedTension() >= Num(Settings("CP")) OrElse
            (Settings("CU") = "1" AndAlso DepthFeet > Num(Settings("CV")))
    End Function

    ''' <summary>
    ''' The 42-character poll reply: unit letter, tool direction (col 3), status (col 4, "s" while
    ''' shut down), depth sign (col 5), depth (8-14), speed (17-22), tension (24-28, or 25-29 when the
    ''' speed has four integer digits) and the two pressure counts (30-35, 36-41).
    ''' </summary>
    Function DString() As String
        Move()
        Dim Meters As Boolean = Settings("CN") = "0"
        Dim Kilograms As Boolean = Settings("CO") = "0"
        Dim Units As String = If(Meters, If(Kilograms, "M", "F"), If(Kilograms, "G", "E"))
        Dim Depth As Double = If(Meters, DepthFeet * 0.3048, DepthFeet)
        Dim Speed As Double = Math.Abs(If(Meters, SpeedFeet * 0.3048, SpeedFeet))
        Dim Tension As Double = If(Kilograms, ReportedTension() * 0.4535924, ReportedTension())
        Dim Direction As String = If(SpeedFeet > 0, "D", If(SpeedFeet < 0, "U", "S"))
        Dim Line As New StringBuilder()
        Line.Append(Units).Append(" ").Append(Direction).Append(If(ShutDown(), "s", " "))
        Line.Append(If(Depth < 0, "-", " ")).Append("  ").Append(Fmt(Math.Abs(Depth), "0.0", 7))
        Line.Append("  ").Append(Fmt(Speed, "0.0", 6)).Append(If(Speed >= 1000, "  ", " "))
        Line.Append(Fmt(Tension, "0", 5)).Append(If(Speed >= 1000, "", " "))
        Line.Append(Fmt(Pressure1Counts, "0", 6)).Append(Fmt(Pressure2Counts, "0", 6))
        Return Line.ToString().PadRight(41).Substring(0, 41) & vbCr
    End Function

    ''' <summary>Carries out one command and returns the reply, "" when there is none.</summary>
    Function Execute(ByVal Command As String) As String
        If Command = "" Then Return ""
        Dim Letter As String = Command.Substring(0, 1)
        Dim Value As String = Command.Substring(1)
        Select Case Letter
            Case "D"
                Return DString()
            Case "C"
                If Settings.ContainsKey(Command) Then
                    Dim Width As Integer = If(Command = "CE" OrElse Command = "Ca" OrElse Command = "CN" OrElse Command = "Cf" OrElse
                        Command = "CM" OrElse Command = "CO" OrElse Command = "CU" OrElse Command = "Cc", 1, 7)
                    If Command = "CH" Then Return " " & Settings("CH")
                    Return Settings(Command).PadRight(Width).Substring(0, Width)
                End If
            Case "Z" : Move() : DepthFeet = Num(Value)
            Case "G" : Settings("CP") = Value
            Case ")" : Settings("CT") = Value
            Case "A" : Settings("CB") = Value
            Case "l" : Settings("CV") = Value
            Case "J" : Settings("C$") = Value
            Case "L" : Settings("CA") = Value
            Case "P" : Settings("CL") = Value
            Case "S" : Settings("Ch") = Value
            Case "Q" : Settings("Cd") = Value
            Case "Y" : Settings("Ce") = Value
            Case "a" : Settings("Cg") = Value
            Case "X" : Settings("CM") = If(Value = "-", "0", "1")
            Case "W"
                If Value.Length = 1 AndAlso Char.IsDigit(Value(0)) AndAlso Val(Value) <= 5 Then
                    Settings("CI") = PresetWheels(CInt(Value))
                Else
                    Settings("CI") = Value
                End If
            Case "N", "k", "x", "o" : Settings("CH") = Value
            Case "h" : Settings("Ca") = "5"
            Case "g" : Settings("Ca") = "0"
            Case "f" : Settings("Ca") = "1"
            Case "m" : Settings("Ca") = "2"
            Case "w" : Settings("Ca") = "3"
            Case "j" : Settings("Ca") = "4"
            Case "s" : Settings("Ca") = "6"
            Case "c" : Settings("Cf") = "0"
            Case "d" : Settings("Cf") = "1"
            Case "i" : Settings("CE") = "0"
            Case "I" : Settings("CE") = "1"
            Case "t" : Settings("Cc") = "1"
            Case "u" : Settings("Cc") = "0"
            Case "b" : Settings("B") = "0"
            Case "B" : Settings("B") = "1"
            Case "K" : Settings("CU") = If(Settings("CU") = "1", "0", "1")
            Case "R" : TestShutdown = True
            Case "r" : TestShutdown = False
            Case "U" : Settings("CN") = Value
            Case "O" : Settings("CO") = Value
            Case "z" : TensionZeroPounds = TensionPounds
            Case "v", "M", "(" : Settings(Letter) = Value
            Case "~" : RestoreDefaults()
        End Select
        ' n (silence), * (test alarm), T and e (tension calibration) have nothing to keep.
        Return ""
    End Function

    Sub Main(ByVal Args() As String)
        RestoreDefaults()
        Dim Port As New SerialPort(If(Args.Length > 0, Args(0), "board"), 38400, Parity.None, 8, StopBits.One)
        Port.Encoding = Encoding.ASCII
        Port.Open()
        Dim Serial As New Thread(Sub() Serve(Port)) With {.IsBackground = True}
        Serial.Start()
        Console.WriteLine("Board ready. Type: speed N, tension N, pressure1 N, pressure2 N")
        Do
            Dim Line As String = Console.ReadLine()
            If Line Is Nothing Then
                ' No more input: keep serving the link until the process is ended.
                Thread.Sleep(Timeout.Infinite)
            End If
            Dim Words() As String = Line.Trim().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If Words.Length <> 2 Then Continue Do
            SyncLock Lock
                Move()
                Select Case Words(0).ToLowerInvariant()
                    Case "speed" : SpeedFeet = Num(Words(1))
                    Case "tension" : TensionPounds = Num(Words(1))
                    Case "pressure1" : Pressure1Counts = CInt(Num(Words(1)))
                    Case "pressure2" : Pressure2Counts = CInt(Num(Words(1)))
                    Case Else : Continue Do
                End Select
            End SyncLock
            Console.WriteLine("ok " & Line.Trim())
        Loop
    End Sub

    ''' <summary>Reads the link byte by byte; a bare letter is a command at once, the rest end with CR.</summary>
    Sub Serve(ByVal Port As SerialPort)
        Dim Pending As New StringBuilder()
        Do
            Dim c As Char = ChrW(Port.ReadByte())
            Dim Command As String = Nothing
            If c = vbCr OrElse c = vbLf Then
                Command = Pending.ToString()
                Pending.Clear()
            ElseIf Pending.Length = 0 AndAlso BareCommands.IndexOf(c) >= 0 Then
                Command = c
            Else
                Pending.Append(c)
            End If
            If Command IsNot Nothing Then
                Dim Reply As String
                SyncLock Lock
                    Reply = Execute(Command)
                End SyncLock
                If Reply <> "" Then Port.Write(Reply)
                If Command <> "" AndAlso Command <> "D" AndAlso Command(0) <> "C"c Then Console.WriteLine("command " & Command)
            End If
        Loop
    End Sub
End Module
