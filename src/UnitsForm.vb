''' <summary>
''' Depth units (Feet/Meters) and tension units (Pounds/Kilograms). A choice the operator clicks sets
''' the units and the main window's labels as GetParametersCaller does for the board's CN and CO
''' replies, and tells the board: "U1" feet, "U0" meters, "O1" pounds, "O0" kilograms. The alarms the
''' board keeps in feet and pounds are then read again in the new units. MainModule and
''' Timer1_Tick check these buttons themselves; that is no click, so nothing is sent then.
''' </summary>
Public Class UnitsForm
    Dim WritePort As String

    Private Sub DepthUnits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeetButton.Click, MetersButton.Click
        If ProgramStart = False Then
            If FeetButton.Checked Then
                DepthUnits = "F"
                MainMenu.DepthLabel.Text = "DEPTH (Ft)"
                MainMenu.LineSpeedLabel.Text = "SPEED (fpm)"
                WritePort = "U1"
                Command_Description = "Set Depth Units To Feet Command By Hoist Panel Operator"
            Else
                DepthUnits = "M"
                MainMenu.DepthLabel.Text = "DEPTH (Mt)"
                MainMenu.LineSpeedLabel.Text = "SPEED (mpm)"
                WritePort = "U0"
                Command_Description = "Set Depth Units To Meters Command By Hoist Panel Operator"
            End If
            Call SendUnits()
            Call GetDepthAlarms()
        End If
    End Sub

    Private Sub TensionUnits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PoundsButton.Click, KGButton.Click
        If ProgramStart = False Then
            If PoundsButton.Checked Then
                TensionUnits = "P"
                MainMenu.TensionLabel.Text = "TENSION (Lbs)"
                WritePort = "O1"
                Command_Description = "Set Tension Units To Pounds Command By Hoist Panel Operator"
            Else
                TensionUnits = "K"
                MainMenu.TensionLabel.Text = "TENSION (Kgs)"
                WritePort = "O0"
                Command_Description = "Set Tension Units To Kilograms Command By Hoist Panel Operator"
            End If
            Call SendUnits()
            Call GetTensionShutdowns()
        End If
    End Sub

    Private Sub SendUnits()
        If CommPortOpen Then
            oCP.ClearBothBuffers()
            Dim encoding As New System.Text.ASCIIEncoding
            Dim b() As Byte = encoding.GetBytes(WritePort & vbCr)
            Try
                oCP.WriteToPort(b)
            Catch ex As Exception
                MessageBox.Show("Unable To Send " & WritePort.Substring(0, 1) & " To Comm Port!")
            End Try
            Try
                PrintLine(FileHandle, TimeString & " " & Command_Description)
            Catch
                MsgBox("Error Appending To Hoistman Log File")
            Finally
            End Try
        End If
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub
End Class
