''' <summary>
''' The start, and My.Application's main form. The user never sees it: it shows the main window
''' and the trial notice, then stays hidden in the background until Form1 closes it or Thankyou
''' disposes it.
''' </summary>
Public Class startform
    Inherits System.Windows.Forms.Form

    Private Sub startform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ShowInTaskbar = False
        Form1.Show()
        Thankyou.Show()
    End Sub

    Private Sub startform_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Hide()
    End Sub
End Class
