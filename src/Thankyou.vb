Public Class Thankyou

    Private Sub Thankyou_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing this form by any path, including Button1, also disposes the startform default
        ' instance.
        startform.Dispose()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        'This code will open the Northwind Utilities home when the link is clicked.
        Process.Start("http://northwindutilities.example/")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        'This code will send an email to the Northwind Utilities Help Desk when clicked.
        Process.Start("mailto:helpdesk@northwindutilities.example")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The password form is shown before this form closes, so closing cannot end the
        ' application before the next form is up.
        password.Show()
        Me.Close()
        Me.Dispose()
    End Sub
End Class
