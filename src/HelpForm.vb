''' <summary>
''' Acts as a help menu: one button closes the form, one opens a PDF manual in an external reader,
''' and two others open the AboutMenu and DriveSpace forms modally, so this form waits until they
''' close.
''' </summary>
Public Class HelpForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub ManualButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManualButton.Click
        ' Both the reader and the manual use fixed absolute paths; Chr(&H22) is a double quote, so
        ' the manual path reaches the reader as one quoted argument.
        Process.Start("c:\program files\adobe\acrobat 7.0\reader\acrord32.exe", Chr(&H22) & "c:\MANUAL.pdf" & Chr(&H22))
    End Sub

    Private Sub AboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton.Click
        AboutMenu.ShowDialog()
    End Sub

    Private Sub DriveSpaceButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DriveSpaceButton.Click
        DriveSpace.ShowDialog()
    End Sub
End Class
