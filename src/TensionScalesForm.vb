''' <summary>
''' Chooses the main gauge's inner (relative) scale and outer scale, as MainModule does when it reads
''' HOISTMAN.DAT: 11,9 ticks for 500 to 2000 and 9,9 for 4000 and 8000.
''' </summary>
Public Class TensionScalesForm
    ''' <summary>
    ''' Unchecking a button also raises CheckedChanged, so only the newly checked button acts; its
    ''' text gives the inner scale, so "200" gives 200.
    ''' </summary>
    Private Sub IncScale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton100.CheckedChanged, RadioButton200.CheckedChanged, RadioButton400.CheckedChanged, RadioButton800.CheckedChanged
        If CType(sender, RadioButton).Checked Then
            Call MainMenu.ChangeIncTensionScale(Val(CType(sender, RadioButton).Text))
        End If
    End Sub

    Private Sub Scale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton500.CheckedChanged, RadioButton1000.CheckedChanged, RadioButton2000.CheckedChanged, RadioButton4000.CheckedChanged, RadioButton8000.CheckedChanged
        If CType(sender, RadioButton).Checked Then
            Dim NewScale As Single = Val(CType(sender, RadioButton).Text)
            ' Text "1000" gives 1000, which is at most 2000, so the call gets 11 and 9; "4000"
            ' takes the Else branch and gets 9 and 9.
            If NewScale <= 2000 Then
                Call MainMenu.ChangeTensionScale(NewScale, 11, 9)
            Else
                Call MainMenu.ChangeTensionScale(NewScale, 9, 9)
            End If
        End If
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub
End Class
