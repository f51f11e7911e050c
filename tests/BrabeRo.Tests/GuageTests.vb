''' <summary>
''' The Guage and Guage2 controls, constructed and painted as a form would: each draws its arc in the
''' colour its rules give.
''' </summary>
<Collection("Board link")>
Public Class GuageTests
    ''' <summary>Paints the control onto a bitmap and returns the colour at one point.</summary>
    Private Shared Function PaintedAt(ByVal Gauge As Control, ByVal X As Integer, ByVal Y As Integer) As Color
        Return Ui(Function()
                      Gauge.Size = New Size(400, 400)
                      Using Picture As New Bitmap(400, 400)
                          Gauge.DrawToBitmap(Picture, New Rectangle(0, 0, 400, 400))
                          Return Color.FromArgb(Picture.GetPixel(X, Y).ToArgb())
                      End Using
                  End Function)
    End Function

    <Fact>
    Public Sub GuageDrawsTheTensionArcRedFromItsDangerValue()
        ' Half the 4000 scale sweeps from the bottom to the top through the left.
        Assert.Equal(Color.FromArgb(Color.Green.ToArgb()), PaintedAt(Ui(Function() New Guage() With {.Maximum = 4000, .Danger = 1, .Current = 2000}), 56, 161))
        Assert.Equal(Color.FromArgb(Color.Red.ToArgb()), PaintedAt(Ui(Function() New Guage() With {.Maximum = 4000, .Danger = 0, .Current = 2000}), 56, 161))
    End Sub

    <Fact>
    Public Sub Guage2DrawsGreenOnlyWithinItsBandBelowDanger()
        ' On the ±200 inner scale, 1400 sweeps 100 degrees from the top.
        Dim At = Function(Danger As Double) PaintedAt(Ui(Function() New Guage2() With {.Maximum = 4000, .Caution = 1, .Danger = Danger, .Current = 1400}), 301, 120)
        Assert.Equal(Color.FromArgb(Color.Green.ToArgb()), At(1500))
        Assert.Equal(Color.FromArgb(Color.Red.ToArgb()), At(1000))
        Assert.Equal(Color.FromArgb(Color.Red.ToArgb()), At(2000))
    End Sub
End Class
