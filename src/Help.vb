Public Class Help

    Private Sub Help_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Form1 was only hidden while this form was up, so it comes back with its choices kept,
        ' whichever way this form is left.
        Form1.Show()
    End Sub

    Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
        Me.Close()
    End Sub
End Class
