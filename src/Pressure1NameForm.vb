''' <summary>
''' Starts the on-screen keyboard when loaded; on exit, copies the typed name to NamePressure1 and
''' the MainMenu label, appends a timestamped log line, then closes.
''' </summary>
Public Class Pressure1NameForm

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click

        NamePressure1 = Pressure1NameTextBox.Text

        MainMenu.Pressure1NameLabel.Text = Pressure1NameTextBox.Text

        Command_Description = "Pressure 1 Named By Hoist Panel Operator"

        Try
            ' Needs FileHandle to be open already; a failed write only shows a message, so the
            ' form still closes.
            PrintLine(FileHandle, TimeString & " " & NamePressure1 & " " & Command_Description)

        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try

        Me.Close()

    End Sub

    Private Sub Pressure1NameForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Process.Start("c:\Windows\System32\osk.exe")

    End Sub

End Class
