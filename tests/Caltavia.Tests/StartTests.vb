Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Xunit

Public Class StartTests

    <Fact>
    Public Sub StartShowsMainWindowAndTrialNoticeAndEndsWhenBothClose()
        Dim seen As String = Nothing
        OnUiThread(
            Sub()
                ' The windows get a second to settle first: a form disposed while Mono still has a
                ' paint pending for it keeps the message loop from ending.
                Dim look As New Timer With {.Interval = 1000}
                AddHandler look.Tick,
                    Sub()
                        Dim open As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
                        If Not open.OfType(Of Thankyou).Any() Then Return
                        look.Stop()
                        seen = String.Join(", ", open.Select(Function(f) f.GetType().Name & If(f.Visible, " shown", " hidden")).OrderBy(Function(s) s))
                        Forms.Thankyou.Close()
                        Forms.Form1.Close()
                    End Sub
                ' Mono holds back a timer started before the thread has a message queue, so this
                ' one starts with the program's message loop.
                Dim startLooking As EventHandler = Nothing
                startLooking = Sub()
                                   RemoveHandler Application.Idle, startLooking
                                   look.Start()
                               End Sub
                AddHandler Application.Idle, startLooking
                Global.Caltavia.My.MyProject.Application.Run(New String() {})
                look.Dispose()
            End Sub)
        Assert.Equal("Form1 shown, startform hidden, Thankyou shown", seen)
    End Sub

    <Fact>
    Public Sub WelcomeShowsUserAddressAndOS()
        OnUiThread(
            Sub()
                Dim main As Form1 = Forms.Form1
                main.Show()
                AssertWelcome(main)
            End Sub)
    End Sub

    <Fact>
    Public Sub RefreshIPFillsTheLabelsAgain()
        OnUiThread(
            Sub()
                Dim main As Form1 = Forms.Form1
                main.Show()
                main.NameLabel.Text = ""
                main.IPLabel.Text = ""
                main.Label4.Text = ""
                main.Button1.PerformClick()
                AssertWelcome(main)
            End Sub)
    End Sub

    Private Sub AssertWelcome(ByVal main As Form1)
        Assert.Equal("Welcome " & Environment.UserName & "!", main.NameLabel.Text)
        Assert.Matches(New Regex("^Your current IP is \d+\.\d+\.\d+\.\d+$"), main.IPLabel.Text)
        Assert.Equal("You are running " & New Microsoft.VisualBasic.Devices.ComputerInfo().OSFullName, main.Label4.Text)
    End Sub
End Class
