''' <summary>
''' Lets the operator name pressure 2. Loading opens the on-screen keyboard, and on exit the typed
''' name is stored, shown on the main menu and logged with the time.
''' </summary>
Public Class Pressure2NameForm
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        NamePressure2 = Pressure2NameTextBox.Text
        MainMenu.Pressure2NameLabel.Text = Pressure2NameTextBox.Text
        Command_Description = "Pressure 2 Named By Hoist Panel Operator"
        Try
            ' A failed log write only shows a message, and the form still closes.
            PrintLine(FileHandle, TimeString & " " & NamePressure2 & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try
        Me.Close()
    End Sub

    Private Sub Pressure2NameForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Process.Start("c:\Windows\System32\osk.exe")
    End Sub
End Class
