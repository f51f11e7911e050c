''' <summary>
''' Keypad dialog that builds the new value in the fixed-width buffer NewData, with position marking
''' the next slot to fill. Every key rewrites NewValue from that buffer.
''' </summary>
Public Class InputDataForm
    Inherits System.Windows.Forms.Form

    '/// <value>Value of data position indicator.</value>
    Dim position As Integer

    '/// <value>Value of New Data.</value>
    Dim NewData As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " BUTTON CODE "

    Private Sub PreviousLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousLabel.Click

    End Sub

    Private Sub NewValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewValue.TextChanged


    End Sub

    Private Sub PreviousValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousValue.TextChanged

    End Sub

    Private Sub NewLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewLabel.Click

    End Sub

#End Region
#Region " IN BUTTON CODE"
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        '///<summary>
        '/// The button is used to enter the data in entry form.
        '///</summary>
        ' The keys fill the displayed text with the whole padded buffer, so a deleted entry reads
        ' as spaces; that, and text typed into the box that is not a plain number, is no entry.
        If Double.TryParse(NewValue.Text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, Nothing) Then '/// Only add new data if the form holds a number.
            UpdateData = True
        Else
            UpdateData = False
        End If
        Me.Close()

    End Sub


    '///<summary>
    '/// The button is used to Cancel the Input Data form and Return
    '/// NO change in values.
    '///</summary>
    Private Sub CancelButtonIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButtonIn.Click
        ' Cancel always clears UpdateData, whatever was entered.
        UpdateData = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' Each load starts from an empty entry. PreviousValue is not changed here.
    ''' </summary>
    Private Sub InputDataForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The buffer is fixed-width and Mid only overwrites characters in place, so it must stay
        ' at least seven characters long. Digit keys write up to position 7 once a decimal point
        ' is present, and Mid raises an error past the end of the string.
        NewData = "        "
        NewValue.Text = ""
        ' position is the 1-based index of the next free character, so position - 1 characters
        ' have been entered and 1 means the entry is empty.
        position = 1

    End Sub
#End Region

#Region " Data Button Code "

    Private Sub DelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelButton.Click
        '///<summary>
        '/// Delete prior digit if one exists.
        '///</summary>
        If position > 1 Then
            ' Delete does nothing on an empty entry, because position never drops below 1.
            position = position - 1
            ' Blanking the character also undoes a point or minus sign, so the six-character limit
            ' and the minus key apply again.
            Mid(NewData, position, 1) = " "
            NewValue.Text = NewData
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '///<summary>
        '/// Allow addition of new digit based on position counter.
        '///</summary>
        If InStr(NewData, ".") = 0 Then
            ' Without a decimal point, at most six characters are accepted at positions 1 to 6,
            ' with a leading minus sign counting as one of them, e.g. "-12345".
            If position < 7 Then
                Mid(NewData, position, 1) = "1"
                position = position + 1
                ' The displayed text carries the buffer's trailing spaces. MaxLength on NewValue
                ' does not limit text set from code.
                NewValue.Text = NewData
            End If
        ElseIf position < 8 Then
            ' Once a decimal point is anywhere in the buffer, one more character is allowed, so
            ' the point does not use up a digit. For example, "12345.6" fills positions 1 to 7.
            Mid(NewData, position, 1) = "1"
            position = position + 1
            NewValue.Text = NewData
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '///<summary>
        '/// Allow addition of new digit based on position counter.
        '///</summary>
        If InStr(NewData, ".") = 0 Then
            If position < 7 Then
                Mid(NewData, position, 1) = "2"
                position = position + 1
                NewValue.Text = NewData
            End If
        ElseIf position < 8 Then
            Mid(NewData, position, 1) = "2"
            position = position + 1
            NewValue.Text = NewData
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '///<summary>
        '/// Allow addition of new digit based on position counter.
        '///</summary>
        If InStr(NewData, ".") = 0 Then
            If position < 7 Then
                Mid(NewData, position, 1) = "3"
                position = position + 1
                NewValue.Text = NewData
            End If
        ElseIf position < 8 Then
            Mid(NewData, position, 1) = "3"
            position = position + 1
            NewValue.Text = NewData
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        '///<summary>
        '/// Allow addition of new digit based on position counter.
        '///</summary>
        If InStr(NewData, ".") = 0 Then
            If position < 7 Then
                Mid(NewData, position, 1) = "4"
                position = position + 1
                NewValue.Text = NewData
            End If
        ElseIf position < 8 Then
            Mid(NewData, position, 1) = "4"
            position = position + 1
            NewValue.Text = NewData
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        '///<summary>
        '/// Allow addition of new digit based on position counter.
        '///</summary>
        If InStr(NewData, ".") = 0 Then
            If position < 7 Then
                Mid(NewData, position, 1) = "5"
                position = position + 1
                NewValue.Text = NewData
            End If
        ElseIf position < 8 Then
            Mid(NewData, position, 1) = "5"
            position = position + 1
            NewValue.Text = NewData
        End If

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        '///<summary>
        '/// Allow addition of new digit based on position counter.
        '///</summary>
        If InStr(NewData, ".") = 0 Then
            If position < 7 Then
                Mid(NewData, position, 1) = "6"
                position = position + 1
                NewValue.Text = NewData
            End If
        ElseIf position < 8 Then
            Mid(NewData, position, 1) = "6"
            position = position + 1
            NewValue.Text = NewData
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        '///<summary>
        '/// Allow addition of new digit based on position counter.
        '///</summary>
        If InStr(NewData, ".") = 0 Then
            If position < 7 Then
                Mid(NewData, position, 1) = "7"
                position = position + 1
                NewValue.Text = NewData
            End If
        ElseIf position < 8 Then
            Mid(NewData, position, 1) = "7"
            position = position + 1
            NewValue.Text = NewData
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        '///<summary>
        '/// Allow addition of new digit based on position counter.
        '///</summary>
        If InStr(NewData, ".") = 0 Then
            If position < 7 Then
                Mid(NewData, position, 1) = "8"
                position = position + 1
                NewValue.Text = NewData
            End If
        ElseIf position < 8 Then
            Mid(NewData, position, 1) = "8"
            position = position + 1
            NewValue.Text = NewData
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        '///<summary>
        '/// Allow addition of new digit based on position counter.
        '///</summary>
        If InStr(NewData, ".") = 0 Then
            If position < 7 Then
                Mid(NewData, position, 1) = "9"
                position = position + 1
                NewValue.Text = NewData
            End If
        ElseIf position < 8 Then
            Mid(NewData, position, 1) = "9"
            position = position + 1
            NewValue.Text = NewData
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        '///<summary>
        '/// Allow addition of new digit based on position counter.
        '///</summary>
        If InStr(NewData, ".") = 0 Then
            If position < 7 Then
                Mid(NewData, position, 1) = "0"
                position = position + 1
                NewValue.Text = NewData
            End If
        ElseIf position < 8 Then
            Mid(NewData, position, 1) = "0"
            position = position + 1
            NewValue.Text = NewData
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        '///<summary>
        '/// Allow addition of new digit based on position counter.
        '///</summary>
        If InStr(NewData, ".") = 0 Then
            If position < 7 Then
                ' Only one point is allowed, because this key is ignored once the buffer holds
                ' one. It can land at positions 1 to 6, so at least one digit can still follow it.
                Mid(NewData, position, 1) = "."
                position = position + 1
                NewValue.Text = NewData
            End If
        End If
    End Sub

    Private Sub NegativeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NegativeButton.Click
        '///<summary>
        '/// Conduct the necessary program steps to reassign a lot of LIST PRICE value
        '/// to a negative value. If an employee enters a return of a product value with a
        '/// qty of 5, the addition of this lot to the existing board result in a NEGATIVE
        '/// output result.
        '///</summary>
        If position = 1 Then
            ' The minus sign is accepted only as the first character, so it can never follow a
            ' digit.
            Mid(NewData, position, 1) = "-"
            position = position + 1
            NewValue.Text = NewData
        End If

    End Sub
#End Region

End Class
