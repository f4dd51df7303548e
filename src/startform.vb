''' <summary>
''' The start, and My.Application's main form. The user never sees it: the first request to show
''' it shows the main window and the trial notice instead, and it stays hidden in the background
''' until Form1 closes it or Thankyou disposes it.
''' </summary>
Public Class startform
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        If value AndAlso Not IsHandleCreated Then
            CreateHandle()
            Form1.Show()
            Thankyou.Show()
        End If
        MyBase.SetVisibleCore(False)
    End Sub
End Class
