Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Xunit

Public Class StartTests

    <Fact>
    Public Sub StartShowsMainWindowAndTrialNoticeAndEndsWhenBothClose()
        ' Set on the UI thread and read only after OnUiThread has joined it, so the assertion sees
        ' the final value.
        Dim seen As String = Nothing
        OnUiThread(
            Sub()
                ' The first time the program's message loop is idle, its windows are up: the user sees
                ' these two, and not startform.
                Dim look As EventHandler = Nothing
                look = Sub()
                           RemoveHandler Application.Idle, look
                           ' Only visible forms are named, and the names are sorted so the string
                           ' does not depend on the order the forms opened; a hidden startform
                           ' drops out here.
                           seen = String.Join(", ", Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).Select(Function(f) f.GetType().Name).OrderBy(Function(s) s))
                           Forms.Thankyou.Close()
                           ' Closing both windows lets Application.Run return, so the UI thread
                           ' ends; if it kept running, OnUiThread would give up after 60 seconds.
                           Forms.Form1.Close()
                       End Sub
                AddHandler Application.Idle, look
                ' Running the project's own application object sends startform, as main form,
                ' through its SetVisibleCore start.
                Global.Caltavia.My.MyProject.Application.Run(New String() {})
            End Sub)
        Assert.Equal("Form1, Thankyou", seen)
    End Sub

    <Fact>
    Public Sub WelcomeShowsUserAddressAndOS()
        WithMainWindow(
            Sub(main)
                AssertWelcome(main)
            End Sub)
    End Sub

    <Fact>
    Public Sub RefreshIPFillsTheLabelsAgain()
        WithMainWindow(
            Sub(main)
                ' Blanking all three labels first shows that Button1 fills them again, not that
                ' the startup text was left in place.
                main.NameLabel.Text = ""
                main.IPLabel.Text = ""
                main.Label4.Text = ""
                main.Button1.PerformClick()
                AssertWelcome(main)
            End Sub)
    End Sub

    Private Sub AssertWelcome(ByVal main As Form1)
        Assert.Equal("Welcome " & Environment.UserName & "!", main.NameLabel.Text)
        ' Only the dotted four-number shape is checked, since the address depends on the machine.
        Assert.Matches(New Regex("^Your current IP is \d+\.\d+\.\d+\.\d+$"), main.IPLabel.Text)
        Assert.Equal("You are running " & New Microsoft.VisualBasic.Devices.ComputerInfo().OSFullName, main.Label4.Text)
    End Sub
End Class
