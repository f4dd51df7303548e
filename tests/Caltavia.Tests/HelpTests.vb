Imports Xunit

''' <summary>
''' Leaving Help by its Back button and by closing it directly must each bring the main window back;
''' the Windows 7 choice made first is checked only at the end, so it has to survive both round
''' trips.
''' </summary>
Public Class HelpTests

    <Fact>
    Public Sub HelpHidesTheMainWindowAndLeavingItShowsItAgainWithItsOS()
        WithMainWindow(
            Sub(main)
                main.Win7RadBtn.Checked = True
                main.HelpToolStripMenuItem.PerformClick()
                Assert.True(Forms.Help.Visible)
                Assert.False(main.Visible)
                Forms.Help.BackButton.PerformClick()
                Assert.True(main.Visible)

                main.HelpToolStripMenuItem.PerformClick()
                Assert.False(main.Visible)
                Forms.Help.Close()
                Assert.True(main.Visible)
                Assert.True(main.Win7RadBtn.Checked)
                ' The toggle takes the netsh path only with Windows 7 chosen, so this one disable
                ' call shows the OS choice outlived Help.
                Assert.Equal({"netsh interface set interface name= Local Area Connection admin=DISABLED"}, CallsOf(1, AddressOf main.LocalOnOffBtn.PerformClick))
            End Sub)
    End Sub
End Class
