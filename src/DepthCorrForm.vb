''' <summary>
''' Toggles the shared stretch-correction flag CorrToTension after operator confirmation and
''' forwards the change to the serial device as "I" (enable) or "i" (disable), then appends a
''' timestamped line to the operator log. Each branch sets both the command byte and the log
''' description, which the shared send block uses afterward. The flag is updated before the status
''' text so the TextChanged handler colors it green when enabled and red when disabled. Sending and
''' logging happen only when the operator confirmed and the port is open.
''' </summary>
Public Class DepthCorrForm
    Dim WritePort As String

    Private Sub StretchCorrButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StretchCorrButton.Click
        ' The prompt offers the opposite of the current setting, so a confirmed click flips it and
        ' a declined click changes nothing.
        If CorrToTension Then
            Respond.ResponseLabel.Text = "Would You Like To Disable Stretch Correction?"
            Respond.ShowDialog()

            If Response = True Then
                CorrToTension = False
                StrCorrText.Text = "Disabled"
                WritePort = "i"
                'Create Output For Log File-------------------------------------------------------------------------------------------
                Command_Description = "Set Stretch Correction To Disabled Command By Hoist Panel Operator"
            End If

        Else
            Respond.ResponseLabel.Text = "Would You Like To Enable Stretch Correction?"
            Respond.ShowDialog()
            If Response = True Then
                CorrToTension = True
                StrCorrText.Text = "Enabled"
                WritePort = "I"
                'Create Output For Log File-------------------------------------------------------------------------------------------
                Command_Description = "Set Stretch Correction To Enabled Command By Hoist Panel Operator"
            End If
        End If

        ' If the operator declined, WritePort and Command_Description keep their old values, but
        ' this check skips the send so they are not used; clearing Response stops a later click
        ' from reusing this answer.
        If Response = True Then
            Response = False
            'Send Depth Correction Status To Comm Port==========================================================================
            If CommPortOpen Then

                'Clear Buffers For New Data Entering App
                oCP.ClearBothBuffers()
                'Convert The String "Writeport" to a Byte For Transmission
                Dim arrWriteByteStatus() As Byte
                Dim oEncodingStatus As New System.Text.ASCIIEncoding
                arrWriteByteStatus = oEncodingStatus.GetBytes(WritePort)

                'Write Byte To Port Via Oleport Object
                Try
                    oCP.WriteToPort(arrWriteByteStatus)
                Catch ex As System.Exception
                    MessageBox.Show("Unable To Send i/I To Comm Port!")
                End Try
                'Create Output For Log File-------------------------------------------------------------------------------------------
                Try
                    ' Logging sits inside the CommPortOpen block, so no entry is made when the
                    ' port is closed, but one is still made if the port write above raised.
                    PrintLine(FileHandle, TimeString & " " & Command_Description)
                Catch
                    MsgBox("Error Appending To Hoistman Log File")
                Finally
                    'No Action Required, File Is Closed On "At_Exit" Handler
                End Try
                'Create Output For Log File------------------------------------------------------------------------------------------
            End If
            'Send Correction Status  To Comm Port-------------------------------------------------------------------------------------------
        End If

    End Sub

    Private Sub StrCorrText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StrCorrText.TextChanged
        If CorrToTension Then
            StrCorrText.BackColor = Color.Beige
            StrCorrText.ForeColor = Color.Green
        Else
            StrCorrText.BackColor = Color.Beige
            StrCorrText.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub DepthCorrForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
