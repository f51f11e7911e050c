''' <summary>
''' Lets the user set the alarm volume with a slider and sends each new level to the device over the
''' shared port (oCP), but only while CommPortOpen is True. The exit button closes the form.
''' </summary>
Public Class VolumeForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub AlarmVolumeTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlarmVolumeTrackBar.Scroll
        Dim AlarmVolume As Integer
        Dim WritePort As String

        ' The slider value is multiplied by 12 and then clamped to the range 40 to 127. For
        ' example, 2 gives 24, which is raised to 40; 5 gives 60; and 11 gives 132, which is
        ' lowered to 127.
        AlarmVolume = AlarmVolumeTrackBar.Value * 12
        If AlarmVolume > 127 Then AlarmVolume = 127
        If AlarmVolume < 40 Then AlarmVolume = 40

        ' Str puts a leading space before positive numbers, so Trim removes it, and 60 becomes
        ' "v60".
        WritePort = "v" + Str(AlarmVolume).Trim
        If CommPortOpen Then
            oCP.ClearBothBuffers()

            Dim byteOutString() As Byte
            Dim NTE As New System.Text.ASCIIEncoding

            byteOutString = NTE.GetBytes(WritePort & vbCr)

            Try
                oCP.WriteToPort(byteOutString)
            Catch exc As Exception
                MessageBox.Show("Unable To Write New Alarm Slider Value To Comm Port!")
            End Try
        End If

    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    Private Sub VolumeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
