''' <summary>
''' The serial number form. No valid serial number ships with the program, so every serial that
''' is typed is refused, and the form stays open for another try.
''' </summary>
Public Class password

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        If SerialTextBox.Text = "" Then
            MsgBox("Please enter your serial number", MsgBoxStyle.Exclamation, "No serial number")
        Else
            MsgBox("The serial number you entered is not valid", MsgBoxStyle.Critical, "Invalid serial number")
        End If
    End Sub
End Class
