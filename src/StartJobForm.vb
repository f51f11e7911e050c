''' <summary>
''' Starts the job: the unit number and operator entered here name the job, and a LAS file is opened in
''' C:\LAS Files for MenuForm.Timer1_Tick to fill, one data line a second, until End Job closes it.
''' HOISTMAN.DAT keeps both text boxes between runs. EXIT leaves without starting a job.
''' </summary>
Public Class StartJobForm

    Private Sub StartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton.Click
        Dim DepthUnitString, SpeedUnitString, TensionUnitString As String
        UnitNumber = UnitNumberTextBox.Text
        WirelineOperator = WirelineOperatorTextBox.Text
        If DepthUnits = "F" Then
            DepthUnitString = "F"
            SpeedUnitString = "F/MIN"
        Else
            DepthUnitString = "M"
            SpeedUnitString = "M/MIN"
        End If
        If TensionUnits = "P" Then
            TensionUnitString = "LBS"
        Else
            TensionUnitString = "KGS"
        End If
        ' The name is the start's date and time, so each job gets its own file.
        Dim NewFileName As String = Format(Now, "yyMMdd_HHmmss") & ".LAS"
        LASFileName = "C:\LAS Files\" & NewFileName
        Try
            LASFileHandle = FreeFile()
            FileOpen(LASFileHandle, LASFileName, OpenMode.Output, OpenAccess.Default, OpenShare.Shared)
            ' A LAS 2.0 header. The curves are the columns Timer1_Tick writes, in its order.
            PrintLine(LASFileHandle, "~Version Information")
            PrintLine(LASFileHandle, " VERS.          2.0 : CWLS LOG ASCII STANDARD - VERSION 2.0")
            PrintLine(LASFileHandle, " WRAP.           NO : ONE LINE PER DEPTH STEP")
            PrintLine(LASFileHandle, "~Well Information")
            PrintLine(LASFileHandle, " STRT." & DepthUnitString & "   " & Val(DEPTH) & " : START DEPTH")
            PrintLine(LASFileHandle, " STOP." & DepthUnitString & "   " & Val(DEPTH) & " : STOP DEPTH")
            PrintLine(LASFileHandle, " STEP." & DepthUnitString & "   0 : STEP")
            PrintLine(LASFileHandle, " NULL.   -999.25 : NULL VALUE")
            PrintLine(LASFileHandle, " UNIT.   " & UnitNumber & " : UNIT NUMBER")
            PrintLine(LASFileHandle, " OPER.   " & WirelineOperator & " : WIRELINE OPERATOR")
            PrintLine(LASFileHandle, " DATE.   " & DateString & " : DATE")
            PrintLine(LASFileHandle, " TIME.   " & TimeString & " : TIME")
            PrintLine(LASFileHandle, "~Curve Information")
            PrintLine(LASFileHandle, " DEPT." & DepthUnitString & " : DEPTH")
            PrintLine(LASFileHandle, " TDIR. : TOOL DIRECTION (0 STOPPED, 1 UP, 255 DOWN)")
            PrintLine(LASFileHandle, " TCOR. : TENSION CORRECTION (0 OFF, 255 ON)")
            PrintLine(LASFileHandle, " DATE. : DATE (YYYYMMDD)")
            PrintLine(LASFileHandle, " TIME. : TIME (HHMMSS.SS)")
            PrintLine(LASFileHandle, " SPD ." & SpeedUnitString & " : LINE SPEED")
            PrintLine(LASFileHandle, " TENS." & TensionUnitString & " : TENSION")
            PrintLine(LASFileHandle, "~A  DEPT TDIR TCOR DATE TIME SPD TENS")
            LASFileOpen = True
            MainMenu.lblFileName.Text = NewFileName
            MainMenu.lblFileName.ForeColor = Color.Green
        Catch
            MsgBox("Error Creating LAS File")
        End Try
        Command_Description = "Start Job Command By Hoist Panel Operator - LAS File Created"
        Try
            PrintLine(FileHandle, TimeString & " " & LASFileName & " " & Command_Description)
        Catch
            MsgBox("Error Appending To Hoistman Log File")
        Finally
        End Try
        Me.Close()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub
End Class
