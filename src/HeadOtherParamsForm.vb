''' <summary>
''' Lets the operator change wheel size, stretch coefficient or line weight, but only when the
''' shared HeadType is "Other". Each button follows the same steps: it fills the shared GetInput
''' dialog with the current value and allowed range, shows it modally, and checks the shared
''' UpdateData flag and the range. It then stores the new text in a shared variable and converts
''' metric entries to feet or pounds. It clears oCP's buffers, sends a one-letter command ending in
''' a carriage return, and appends a timed line to the log open on FileHandle.
''' </summary>
Public Class HeadOtherParamsForm

    ''' <summary>
    ''' Holds the command text built by whichever handler ran last; each handler overwrites it
    ''' before sending, so no value carries over between clicks.
    ''' </summary>
    Private Writeport As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub WheelSizeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WheelSizeButton.Click
        'SEND W14.32 TO COMM PORT.
        'SEND DATA TO COMM PORT.

        Dim ChangeDepth As String

        If HeadType = "Other" Then
            ' Shows the stored value so the operator can see what the new entry replaces.
            GetInput.PreviousValue.Text = WheelSizeNum
            Dim LimitHigh As Double
            Dim LimitLow As Double
            ' The metric limits are the foot limits converted, e.g. 10.0 Ft × 0.3048 ≈ 3.05 Mt.
            If DepthUnits = "M" Then
                LimitLow = 0.1
                LimitHigh = 3.05
                GetInput.NewLabel.Text = "Wheel Range: .1 - 3.05 Mt"
            Else
                LimitLow = 0.3
                LimitHigh = 10.0
                GetInput.NewLabel.Text = "Wheel Range: .3 - 10.0 Ft"
            End If
            GetInput.Note.Text = "Valid For Head Type: Other"
            GetInput.ShowDialog()
            ' The entry is applied only when UpdateData is True after the modal dialog closes;
            ' otherwise nothing is stored, sent or logged.
            If UpdateData <> True Then
                Exit Sub
            Else
                ' Val reads only the leading number, so text such as "abc" gives 0 and is rejected
                ' as below LimitLow, while "2.5x" is checked as 2.5.
                If (Val(GetInput.NewValue.Text) < LimitLow) Or (Val(GetInput.NewValue.Text) > LimitHigh) Then
                    MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")
                    Exit Sub
                Else
                    ' Stores the text as typed; WheelSize adds the unit suffix used in the log
                    ' line.
                    WheelSizeNum = GetInput.NewValue.Text
                    If DepthUnits = "M" Then
                        WheelSize = WheelSizeNum & " Mt."
                        ' The port always receives feet: 1.5 Mt × 3.2808399 = 4.92125985. Str puts
                        ' a leading space before positive numbers, and the Trim below removes it.
                        ChangeDepth = Str(Val(WheelSizeNum) * 3.2808399)
                    Else
                        WheelSize = WheelSizeNum & " Ft."
                        ChangeDepth = WheelSizeNum
                    End If
                End If
                'CLEAR COMM PORT BUFFER
                oCP.ClearBothBuffers()
                ' For the example above this builds "W4.92125985"; the vbCr appended below ends
                ' the command.
                Writeport = "W" & ChangeDepth.Trim
                'SEND OUTPUT DATA TO COMM PORT
                Dim myBytes() As Byte
                Dim myASCIIEncoding As New System.Text.ASCIIEncoding()
                myBytes = myASCIIEncoding.GetBytes(Writeport & vbCr)
                ' A failed write only shows a message. The new value stays stored and the log line
                ' is still written.
                Try
                    oCP.WriteToPort(myBytes)
                Catch ex As System.Exception
                    MessageBox.Show("Unable To Send W To Comm Port!")
                End Try
                Command_Description = "Wheel Size For Head Other Command By Hoist Panel Operator"
                Try
                    ' The log line is the time of day, the value with its unit, and the
                    ' description, e.g. "14:02:10 1.5 Mt. Wheel Size For Head Other…".
                    PrintLine(FileHandle, _
                Microsoft.VisualBasic.TimeString & " " & _
                WheelSize & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
            End If
        Else
            ' For other head types nothing is changed or sent.
            MessageBox.Show("Choose Head Type OTHER First To Change Wheel Size!", _
            "                 NOTICE!")
        End If

    End Sub

    Private Sub StretchCoefButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StretchCoefButton.Click
        'SEND Q13.53 TO COMM PORT.
        'SEND DATA TO COMM PORT.

        Dim ChangeDepth As String

        If HeadType = "Other" Then
            ' Uses the same flow as the wheel size button, but with the Q command and no unit
            ' suffix on the stored value.
            GetInput.PreviousValue.Text = StretchCoef
            Dim LimitHigh As Double
            Dim LimitLow As Double
            If DepthUnits = "M" Then
                LimitLow = 0.1
                LimitHigh = 3.05
                GetInput.NewLabel.Text = "Range: 0.1 - 3.05 Mt/KFt/KLbs"
            Else : LimitLow = 0.3
                LimitHigh = 10.0
                GetInput.NewLabel.Text = "Range: 0.3 - 10.0 Ft/KFt/KLbs"
            End If
            GetInput.Note.Text = "Valid For Head Type: Other"
            GetInput.ShowDialog()
            If UpdateData <> True Then
                Exit Sub
            Else
                If (Val(GetInput.NewValue.Text) < LimitLow) Or (Val(GetInput.NewValue.Text) > LimitHigh) Then
                    MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")
                    Exit Sub
                Else
                    StretchCoef = GetInput.NewValue.Text
                    If DepthUnits = "M" Then
                        ' The metric coefficient is scaled by the same metres-to-feet factor: 2 ×
                        ' 3.2808399 = 6.5616798, which is sent as "Q6.5616798".
                        ChangeDepth = Str(Val(StretchCoef) * 3.2808399)
                        Command_Description = "Stretch Coefficient In Mt/KFt/KLbs For Head Other Line Command By Hoist Panel Operator"
                    Else : ChangeDepth = StretchCoef
                        ' The description carries the unit, because the logged StretchCoef is the
                        ' value as entered, not the converted one.
                        Command_Description = "Stretch Coefficient In Ft/KFt/KLbs For Head Other Line Command By Hoist Panel Operator"
                    End If
                End If
                'CLEAR COMM PORT BUFFER
                oCP.ClearBothBuffers()

                ' Trim removes the leading space that Str adds in the metric branch.
                Writeport = "Q" & ChangeDepth.Trim
                'SEND OUTPUT DATA TO COMM PORT
                Dim myBytes() As Byte
                Dim myASCIIEncoding As New System.Text.ASCIIEncoding()
                myBytes = myASCIIEncoding.GetBytes(Writeport & vbCr)
                Try
                    oCP.WriteToPort(myBytes)
                Catch ex As System.Exception
                    MessageBox.Show("Unable To Send Q To Comm Port!")
                End Try

                Try
                    ' Logs the entered coefficient, not the feet value that was sent.
                    PrintLine(FileHandle, _
                Microsoft.VisualBasic.TimeString & " " & _
                StretchCoef & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
            End If
        Else
            MessageBox.Show("Choose Head Type OTHER First To Change Stretch Coef!", _
            "                 NOTICE!")
        End If

    End Sub

    Private Sub LineWeightButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineWeightButton.Click
        'SEND Y222.45 TO COMM PORT.
        'SEND DATA TO COMM PORT.

        Dim ChangeWeight As String

        If HeadType = "Other" Then
            ' Uses the same flow again, but the range and conversion depend on TensionUnits
            ' instead of DepthUnits.
            GetInput.PreviousValue.Text = LineWeight
            Dim LimitHigh As Double
            Dim LimitLow As Double
            ' The kilogram limits match the pound limits divided by about 2.205: 1000 Lbs ≈ 453
            ' Kgs and 1 Lb ≈ 0.45 Kgs.
            If TensionUnits = "K" Then
                LimitLow = 0.45
                LimitHigh = 453.0
                GetInput.NewLabel.Text = "Line Wt(Air)Kgs/Kft: .45 -> 453"
            Else : LimitLow = 1.0
                LimitHigh = 1000.0
                GetInput.NewLabel.Text = "Line Wt(Air)Lbs/Kft: 1 -> 1000"
            End If
            GetInput.Note.Text = "Valid For Head Type: Other"
            GetInput.ShowDialog()
            If UpdateData <> True Then
                Exit Sub
            Else
                If (Val(GetInput.NewValue.Text) < LimitLow) Or (Val(GetInput.NewValue.Text) > LimitHigh) Then
                    MessageBox.Show("Out-Of-Range Value NOT Accepted!", "                   ERROR!")
                    Exit Sub
                Else
                    LineWeight = GetInput.NewValue.Text
                    If TensionUnits = "K" Then
                        ' The port always receives pounds: 100 Kgs/Kft × 2.205 = 220.5, which is
                        ' sent as "Y220.5".
                        ChangeWeight = Str(Val(LineWeight) * 2.205)
                        Command_Description = "Line Weight In Kgs For Head Other Line Command By Hoist Panel Operator"
                    Else
                        ChangeWeight = LineWeight
                        Command_Description = "Line Weight In Lbs For Head Other Line Command By Hoist Panel Operator"
                    End If
                End If
                'CLEAR COMM PORT BUFFER
                oCP.ClearBothBuffers()

                Writeport = "Y" & ChangeWeight.Trim
                'SEND OUTPUT DATA TO COMM PORT
                Dim myBytes() As Byte
                Dim myASCIIEncoding As New System.Text.ASCIIEncoding()
                myBytes = myASCIIEncoding.GetBytes(Writeport & vbCr)
                Try
                    oCP.WriteToPort(myBytes)
                Catch ex As System.Exception
                    MessageBox.Show("Unable To Send Y To Comm Port!")
                End Try

                Try
                    ' Logs LineWeight as entered; the description tells whether it is in Kgs or
                    ' Lbs.
                    PrintLine(FileHandle, _
                Microsoft.VisualBasic.TimeString & " " & _
                LineWeight & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                End Try
            End If
        Else
            MessageBox.Show("Choose Head Type OTHER First To Change Line Weight!", _
             "                 ERROR!")
        End If
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        ' Closing only hides the form's choices; each value was already sent and logged when its
        ' button was clicked.
        Me.Close()
    End Sub

End Class
