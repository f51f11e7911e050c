Imports System.Diagnostics
Imports System.Threading

''' <summary>
''' Runs BrabeRo.exe under Mono as the operator starts it, in a fresh working folder that holds drive
''' C:, and reads what it writes there. Message boxes are answered with the keyboard (xdotool).
''' </summary>
Public Class ProgramRun
    Implements IDisposable

    Public ReadOnly Folder As String
    Private Proc As Process

    Public Sub New()
        Folder = Path.Combine(Path.GetTempPath(), "brabero-" & Guid.NewGuid().ToString("N"))
        For Each Name In {"Run Logs", "LAS Files", "LogPlotFiles"}
            Directory.CreateDirectory(Path.Combine(Folder, "C:", Name))
        Next
    End Sub

    Public Function CPath(ByVal Name As String) As String
        Return Path.Combine(Folder, "C:", Name)
    End Function

    Public Sub Start()
        Dim Exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BrabeRo.exe")
        Dim Info As New ProcessStartInfo("mono", """" & Exe & """") With {.WorkingDirectory = Folder, .UseShellExecute = False}
        Info.EnvironmentVariables("MONO_IOMAP") = "all"
        Proc = Process.Start(Info)
    End Sub

    ''' <summary>Presses a key with the pointer at the screen's middle, over the message boxes.</summary>
    Public Shared Sub PressKey(ByVal Key As String)
        Dim Screen() As String
        Using p = Process.Start(New ProcessStartInfo("xdotool", "getdisplaygeometry") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Screen = p.StandardOutput.ReadToEnd().Split()
        End Using
        Using p = Process.Start(New ProcessStartInfo("xdotool", "mousemove " & CInt(Screen(0)) \ 2 & " " & CInt(Screen(1)) \ 2 & " key --clearmodifiers " & Key) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>Clicks the screen at X, Y (the program's windows sit at the screen's corner).</summary>
    Public Shared Sub ClickAt(ByVal X As Integer, ByVal Y As Integer)
        Using p = Process.Start(New ProcessStartInfo("xdotool", "mousemove " & X & " " & Y & " click 1") With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>Waits until a window with this title is shown, or, with Shown False, gone.</summary>
    Public Shared Sub WaitForWindow(ByVal Title As String, Optional ByVal Shown As Boolean = True)
        Dim Deadline = Date.Now.AddSeconds(30)
        Do
            Using p = Process.Start(New ProcessStartInfo("xdotool", "search --onlyvisible --name ""^" & Title & "$""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                If (p.ExitCode = 0) = Shown Then Return
            End Using
            If Date.Now > Deadline Then Throw New TimeoutException(Title)
            Thread.Sleep(300)
        Loop
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal Name As IntPtr) As IntPtr
    Private Declare Function XInternAtom Lib "libX11.so.6" (ByVal Display As IntPtr, ByVal Name As String, ByVal OnlyIfExists As Boolean) As IntPtr
    Private Declare Function XSendEvent Lib "libX11.so.6" (ByVal Display As IntPtr, ByVal Window As IntPtr, ByVal Propagate As Boolean, ByVal Mask As IntPtr, ByVal XEvent() As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal Display As IntPtr) As Integer

    ''' <summary>
    ''' Closes the window with this title at the screen's corner (not the board-link tests' one, moved
    ''' off the screen) as its close box does: the window gets WM_DELETE_WINDOW.
    ''' </summary>
    Public Shared Sub CloseWindow(ByVal Title As String)
        Dim Display = XOpenDisplay(IntPtr.Zero)
        ' An XClientMessageEvent in its 24 slots: type, window, message type, format, data.
        Dim XEvent(23) As IntPtr
        XEvent(0) = New IntPtr(33)
        Using p = Process.Start(New ProcessStartInfo("xdotool", "search --onlyvisible --name ""^" & Title & "$"" getwindowgeometry --shell %@") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim Geometry = p.StandardOutput.ReadToEnd()
            XEvent(4) = New IntPtr(Long.Parse(Text.RegularExpressions.Regex.Match(Geometry, "WINDOW=(\d+)\nX=0\n").Groups(1).Value))
        End Using
        XEvent(5) = XInternAtom(Display, "WM_PROTOCOLS", False)
        XEvent(6) = New IntPtr(32)
        XEvent(7) = XInternAtom(Display, "WM_DELETE_WINDOW", False)
        XSendEvent(Display, XEvent(4), False, IntPtr.Zero, XEvent)
        XCloseDisplay(Display)
    End Sub

    Public ReadOnly Property Ended As Boolean
        Get
            Return Proc.WaitForExit(0)
        End Get
    End Property

    ''' <summary>The run log's text, "" before it exists.</summary>
    Public Function RunLog() As String
        Dim Logs = Directory.GetFiles(CPath("Run Logs"))
        If Logs.Length = 0 Then Return ""
        Using r As New StreamReader(New FileStream(Logs(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Return r.ReadToEnd()
        End Using
    End Function

    ''' <summary>Waits for the run log to hold Text, pressing Return on any message box meanwhile.</summary>
    Public Function WaitForLog(ByVal Text As String, Optional ByVal Seconds As Integer = 60) As String
        Dim Deadline = Date.Now.AddSeconds(Seconds)
        Do Until RunLog().Contains(Text) OrElse Date.Now > Deadline OrElse Proc.HasExited
            Thread.Sleep(1000)
            If Not RunLog().Contains(Text) Then PressKey("Return")
        Loop
        Return RunLog()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Proc IsNot Nothing AndAlso Not Proc.HasExited Then Proc.Kill()
        Try
            Directory.Delete(Folder, True)
        Catch
        End Try
    End Sub
End Class
