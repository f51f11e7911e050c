Imports System.Diagnostics
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' The program started in this test host as the operator starts it, with the board stand-in on the
''' far end of a real serial link: socat makes COM1 and "board" in a fresh working folder, Board.exe
''' serves "board", and MainModule.Main runs on its own UI thread until the main window is up. Main
''' runs once a process, so the board-link tests share it.
''' </summary>
Public Class StartedProgram
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "brabero-link-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Link, BoardProcess As Process
    Private ReadOnly BoardOutput As New Text.StringBuilder()

    Public Sub New()
        For Each Name In {"Run Logs", "LAS Files", "LogPlotFiles"}
            Directory.CreateDirectory(Path.Combine(Folder, "C:", Name))
        Next
        Link = Process.Start(New ProcessStartInfo("socat", "pty,link=COM1,raw,echo=0 pty,link=board,raw,echo=0") With {.WorkingDirectory = Folder, .UseShellExecute = False})
        WaitFor(Function() File.Exists(Path.Combine(Folder, "COM1")) AndAlso File.Exists(Path.Combine(Folder, "board")), 10)
        Dim BoardExe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Board.exe")
        BoardProcess = Process.Start(New ProcessStartInfo("mono", """" & BoardExe & """ board") With {
            .WorkingDirectory = Folder, .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        AddHandler BoardProcess.OutputDataReceived, Sub(s, e)
                                                        SyncLock BoardOutput
                                                            BoardOutput.AppendLine(e.Data)
                                                        End SyncLock
                                                    End Sub
        BoardProcess.BeginOutputReadLine()
        WaitFor(Function() BoardSaid("Board ready"), 20)
        ' The host-program stand-in where Mono runs LogPlot, Acrobat Reader and the on-screen keyboard.
        For Each HostProgram In {"/Antares/LogPlot/Bin/LogPlot.exe", "/program files/adobe/acrobat 7.0/reader/acrord32.exe", "/Windows/System32/osk.exe"}
            Process.Start(New ProcessStartInfo("install", "-D -m 755 """ & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "hostprogram") & """ """ & HostProgram & """") With {.UseShellExecute = False}).WaitForExit()
        Next
        Environment.CurrentDirectory = Folder
        ' The module's forms are made on the UI thread, which touches them first.
        Dim Made As New ManualResetEventSlim()
        Dim UiThread As New Thread(Sub()
                                       If MainMenu IsNot Nothing Then Made.Set()
                                       MainModule.Main()
                                   End Sub)
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.IsBackground = True
        UiThread.Start()
        Made.Wait()
        WaitFor(Function() MainMenu.IsHandleCreated AndAlso Ui(Function() MainMenu.Visible), 60)
    End Sub

    ''' <summary>Waits until Condition holds; fails the test when it does not within Seconds.</summary>
    Public Shared Sub WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Double = 10)
        Dim Deadline = Date.Now.AddSeconds(Seconds)
        Do Until Condition()
            If Date.Now > Deadline Then Throw New TimeoutException("Condition not met in " & Seconds & " s; open: " &
                Ui(Function() String.Join(", ", VisibleForms().Select(Function(f) f.Text))))
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Runs Work on the program's UI thread and returns its result.</summary>
    Public Shared Function Ui(Of T)(ByVal Work As Func(Of T)) As T
        Return CType(MainMenu.Invoke(Work), T)
    End Function

    Public Shared Sub Ui(ByVal Work As Action)
        MainMenu.Invoke(Work)
    End Sub

    ' The clicks whose handlers are still running, the latest last.
    Private Shared ReadOnly Running As New List(Of ManualResetEventSlim)

    ''' <summary>Clicks a button the way the operator does, without waiting for a dialog it opens.</summary>
    Public Shared Sub Click(ByVal Target As Button)
        Dim Done As New ManualResetEventSlim()
        SyncLock Running
            Running.Add(Done)
        End SyncLock
        MainMenu.BeginInvoke(New Action(Sub()
                                            Try
                                                Target.PerformClick()
                                            Finally
                                                SyncLock Running
                                                    Running.Remove(Done)
                                                End SyncLock
                                                Done.Set()
                                            End Try
                                        End Sub))
    End Sub

    Private Shared Function VisibleForms() As Form()
        Return Ui(Function() Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToArray())
    End Function

    ''' <summary>
    ''' Leaves the dialog now showing with Leave, then waits for the handler that opened it (the
    ''' latest click still running) to finish with the answer, or to open its next dialog.
    ''' </summary>
    Private Shared Sub LeaveAndWait(ByVal Leave As Action)
        Dim Handler As ManualResetEventSlim
        SyncLock Running
            Handler = If(Running.Count > 0, Running(Running.Count - 1), New ManualResetEventSlim(True))
        End SyncLock
        Dim Before = VisibleForms()
        Ui(Leave)
        WaitFor(Function() Handler.IsSet OrElse VisibleForms().Except(Before).Any())
    End Sub

    ''' <summary>Waits for a dialog to show, fills it in and leaves it with one of its own buttons.</summary>
    Public Shared Sub Answer(ByVal Dialog As Form, ByVal Fill As Action, ByVal Leave As Button)
        WaitFor(Function() Ui(Function() Dialog.Visible))
        LeaveAndWait(Sub()
                         Fill()
                         Leave.PerformClick()
                     End Sub)
    End Sub

    ''' <summary>A part of the main window's tension gauge, such as ArcScaleComponent1 (the designer keeps them private).</summary>
    Public Shared Function GaugePart(ByVal Name As String) As Object
        Return Ui(Function() GetType(MenuForm).GetProperty(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(MainMenu))
    End Function

    ''' <summary>Waits for a dialog to show.</summary>
    Public Shared Sub Shown(ByVal Dialog As Form)
        WaitFor(Function() Ui(Function() Dialog.Visible))
    End Sub

    ''' <summary>Leaves a dialog with one of its buttons.</summary>
    Public Shared Sub Leave(ByVal Dialog As Form, ByVal Button As Button)
        Answer(Dialog, Sub()
                       End Sub, Button)
    End Sub

    ''' <summary>Answers the Yes/No confirmation dialog.</summary>
    Public Shared Sub Confirm(ByVal Yes As Boolean)
        Answer(Respond, Sub()
                        End Sub, If(Yes, Respond.YesButton, Respond.NoButton))
    End Sub

    ''' <summary>Types a value on the InputDataForm keypad, a key a character, and presses OK.</summary>
    Public Shared Sub EnterValue(ByVal Value As String)
        Answer(GetInput, Sub()
                             For Each c In Value
                                 GetInput.Controls.OfType(Of Button)().First(Function(Key) Key.Text = c).PerformClick()
                             Next
                         End Sub, GetInput.OKButton)
    End Sub

    ''' <summary>Waits for a message box with this caption and leaves it with its button.</summary>
    Public Shared Sub Notice(ByVal Caption As String)
        Dim Box As Form = Nothing
        WaitFor(Function() Ui(Function()
                                  Box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Text.Trim() = Caption)
                                  Return Box IsNot Nothing
                              End Function))
        LeaveAndWait(Sub() Box.Controls.OfType(Of Button)().First().PerformClick())
    End Sub

    ''' <summary>A line typed on the board stand-in's standard input, such as "tension 2500".</summary>
    Public Sub TypeOnBoard(ByVal Line As String)
        BoardProcess.StandardInput.WriteLine(Line)
        BoardProcess.StandardInput.Flush()
        WaitFor(Function() BoardSaid("ok " & Line))
    End Sub

    ''' <summary>The commands the board has taken, in order.</summary>
    Public Function Commands() As String()
        SyncLock BoardOutput
            Return BoardOutput.ToString().Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.StartsWith("command ")).Select(Function(l) l.Substring(8)).ToArray()
        End SyncLock
    End Function

    ''' <summary>Waits for the board to take Expected after the first Mark commands.</summary>
    Public Sub WaitForCommand(ByVal Mark As Integer, ByVal Expected As String)
        WaitFor(Function() Commands().Skip(Mark).Contains(Expected))
    End Sub

    ''' <summary>Stops or resumes the board stand-in, as a board that goes silent on the link.</summary>
    Public Sub PauseBoard(ByVal Paused As Boolean)
        Process.Start("kill", If(Paused, "-STOP ", "-CONT ") & BoardProcess.Id).WaitForExit()
    End Sub

    Public Function BoardSaid(ByVal Text As String) As Boolean
        SyncLock BoardOutput
            Return BoardOutput.ToString().Contains(Text)
        End SyncLock
    End Function

    ''' <summary>Asks the board for a setting through the program's own query.</summary>
    Public Shared Function AskBoard(ByVal Command As String, ByVal Width As Integer) As String
        Return Ui(Function() GetParameters(Command, Width)).Trim()
    End Function

    ''' <summary>
    ''' The text of a file that the program holds open, read by another process (Mono refuses a second
    ''' open of it inside this one).
    ''' </summary>
    Public Shared Function ReadOpenFile(ByVal FileName As String) As String
        Using Cat = Process.Start(New ProcessStartInfo("cat", """" & FileName & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return Cat.StandardOutput.ReadToEnd()
        End Using
    End Function

    Public Function RunLog() As String
        Return ReadOpenFile(Directory.GetFiles(Path.Combine(Folder, "C:", "Run Logs"))(0))
    End Function

    ''' <summary>What the host-program stand-in recorded: a line for each program started, with its arguments.</summary>
    Public Function StartedPrograms() As String
        Dim Record = Path.Combine(Folder, "started-programs.txt")
        Return If(File.Exists(Record), File.ReadAllText(Record), "")
    End Function

    ''' <summary>Opens the Setup Menu from the main window if it is not open, and clicks one of its buttons.</summary>
    Public Shared Sub SetupMenuClick(ByVal Target As Button)
        If Not Ui(Function() SetupMenu.Visible) Then
            Click(MainMenu.btnMenu)
            WaitFor(Function() Ui(Function() SetupMenu.Visible))
        End If
        Click(Target)
    End Sub

    ''' <summary>Leaves the Setup Menu with its EXIT button.</summary>
    Public Shared Sub CloseSetupMenu()
        If Ui(Function() SetupMenu.Visible) Then Answer(SetupMenu, Sub()
                                                                   End Sub, SetupMenu.ExitButton)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The window stays out of the way of the programs that the other tests start.
        Ui(Sub() MainMenu.Location = New Point(-2000, -2000))
        For Each p In {BoardProcess, Link}
            If p IsNot Nothing AndAlso Not p.HasExited Then p.Kill()
        Next
    End Sub
End Class

<CollectionDefinition("Board link")>
Public Class BoardLinkCollection
    Implements ICollectionFixture(Of StartedProgram)
End Class
