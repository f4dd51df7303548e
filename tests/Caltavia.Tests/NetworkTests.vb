Imports System.Drawing
Imports System.Windows.Forms
Imports Xunit

Public Class NetworkTests
    ''' <summary>
    ''' Appended to every static address command: the subnet mask, gateway and gateway metric that
    ''' netsh takes after the address.
    ''' </summary>
    Const Suffix As String = " 255.255.255.0 192.168.0.1 1"
    ''' <summary>
    ''' These three sort before any netsh line, since a, i and n order that way, so tests put them
    ''' first in the expected array.
    ''' </summary>
    ReadOnly AddressRenewal() As String = {"arp -d", "ipconfig.exe /release", "ipconfig.exe /renew"}

    ''' <summary>
    ''' Shows Form1 with an OS chosen and both addresses typed, presses the button, checks that
    ''' it empties its address box, and returns the stand-ins' calls with the titles of the
    ''' message boxes it showed.
    ''' </summary>
    Private Shared Function Press(ByVal os As Func(Of Form1, RadioButton), ByVal button As Func(Of Form1, Button), ByVal box As Func(Of Form1, TextBox), ByVal expectedCalls As Integer) As (Calls As String(), Titles As List(Of String))
        ' Filled inside the UI-thread lambda; OnUiThread joins that thread before Return, so both
        ' fields are set by then.
        Dim result As (Calls As String(), Titles As List(Of String)) = Nothing
        WithMainWindow(
            Sub(main)
                os(main).Checked = True
                main.LocalIPtb.Text = "10.1.2.3"
                main.WirelessIPtb.Text = "10.4.5.6"
                ' MessageTitles runs inside CallsOf, so every message box is closed and the click
                ' has returned before CallsOf waits for expectedCalls log lines.
                result.Calls = CallsOf(expectedCalls, Sub() result.Titles = MessageTitles(AddressOf button(main).PerformClick))
                ' Each press clears the box paired with its button, the DHCP buttons included.
                Assert.Equal("", box(main).Text)
            End Sub)
        Return result
    End Function

    <Fact>
    Public Sub SetLocalStaticIPOnWindows7()
        ' Five calls: the three renewal commands plus one netsh line for ipv4 and one for ipv6.
        Dim pressed = Press(Function(f) f.Win7RadBtn, Function(f) f.LocalGoBtn, Function(f) f.LocalIPtb, 5)
        Assert.Equal(AddressRenewal.Concat({
            "netsh interface ipv4 set address Local Area Connection static 10.1.2.3" & Suffix,
            "netsh interface ipv6 set address Local Area Connection static 10.1.2.3" & Suffix}), pressed.Calls)
        ' A static address on Windows 7 shows exactly one message box, titled Caltavia.
        Assert.Equal({"Caltavia"}, pressed.Titles)
        ' CallsOf sorts what it returns, so the raw log is read again to check that release came
        ' before renew.
        Assert.True(CallsInOrder("ipconfig.exe /release", "ipconfig.exe /renew"))
    End Sub

    <Fact>
    Public Sub SetWirelessStaticIPOnWindowsXP()
        ' XP uses the single ip context, so this press logs four calls, not five.
        Assert.Equal(AddressRenewal.Concat({
            "netsh interface ip set address Wireless Network Connection static 10.4.5.6" & Suffix}),
            Press(Function(f) f.WinXPRadBtn, Function(f) f.WireGoBtn, Function(f) f.WirelessIPtb, 4).Calls)
    End Sub

    <Fact>
    Public Sub SetStaticIPOnWindowsXPProNamesTheConnections()
        ' A static address on XP Pro logs only the netsh line with no renewal commands, and each
        ' button names its own connection.
        Assert.Equal({"netsh interface ip set address Local Area Connection static 10.1.2.3" & Suffix},
            Press(Function(f) f.WinXPProRadBtn, Function(f) f.LocalGoBtn, Function(f) f.LocalIPtb, 1).Calls)
        Assert.Equal({"netsh interface ip set address Wireless Network Connection static 10.4.5.6" & Suffix},
            Press(Function(f) f.WinXPProRadBtn, Function(f) f.WireGoBtn, Function(f) f.WirelessIPtb, 1).Calls)
    End Sub

    <Fact>
    Public Sub LocalDHCPOnWindowsXPPro()
        ' DHCP on XP Pro still logs the renewal commands, unlike a static address on XP Pro.
        Assert.Equal(AddressRenewal.Concat({
            "netsh interface ip set address name=Local Area Connection source=dhcp"}),
            Press(Function(f) f.WinXPProRadBtn, Function(f) f.localdhcpbtn, Function(f) f.LocalIPtb, 4).Calls)
    End Sub

    <Fact>
    Public Sub WirelessDHCPOnWindows7()
        Dim pressed = Press(Function(f) f.Win7RadBtn, Function(f) f.wiredhcpbtn, Function(f) f.WirelessIPtb, 5)
        Assert.Equal(AddressRenewal.Concat({
            "netsh interface ipv4 set address name=Wireless Network Connection source=dhcp",
            "netsh interface ipv6 set address name=Wireless Network Connection source=dhcp"}), pressed.Calls)
        ' Unlike a static address, DHCP on Windows 7 shows no message box.
        Assert.Empty(pressed.Titles)
    End Sub

    ''' <summary>
    ''' Each adapter's toggle button, its connection name as netsh and the Shell use it, and the
    ''' word its caption starts with.
    ''' </summary>
    Private Shared Function Adapters(ByVal main As Form1) As (Button As Button, Name As String, Label As String)()
        Return {(main.LocalOnOffBtn, "Local Area Connection", "Local"), (main.WireOnOffBtn, "Wireless Network Connection", "Wireless")}
    End Function

    <Fact>
    Public Sub ToggleAdaptersOnWindows7ThroughNetsh()
        WithMainWindow(
            Sub(main)
                main.Win7RadBtn.Checked = True
                For Each adapter In Adapters(main)
                    ' Each test starts with a new main window and connections that are enabled, so
                    ' the first press disables and the second enables.
                    Assert.Equal({"netsh interface set interface name= " & adapter.Name & " admin=DISABLED"}, CallsOf(1, AddressOf adapter.Button.PerformClick))
                    Assert.Equal(adapter.Label & " Disabled", adapter.Button.Text)
                    Assert.Equal(Color.Red, adapter.Button.BackColor)
                    Assert.Equal({"netsh interface set interface name= " & adapter.Name & " admin=ENABLED"}, CallsOf(1, AddressOf adapter.Button.PerformClick))
                    Assert.Equal(adapter.Label & " Enabled", adapter.Button.Text)
                    Assert.Equal(Color.LightGreen, adapter.Button.BackColor)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub ToggleAdaptersOnWindowsXPThroughTheShell()
        WithMainWindow(
            Sub(main)
                main.WinXPRadBtn.Checked = True
                For Each adapter In Adapters(main)
                    adapter.Button.PerformClick()
                    Assert.Equal(adapter.Label & " Disabled", adapter.Button.Text)
                    ' En&able on offer means the connection is now disabled.
                    Assert.Equal("En&able", SwitchVerb(adapter.Name))
                    adapter.Button.PerformClick()
                    Assert.Equal(adapter.Label & " Enabled", adapter.Button.Text)
                    Assert.Equal("Disa&ble", SwitchVerb(adapter.Name))
                Next
            End Sub)
    End Sub

    ''' <summary>
    ''' The verb that the Shell's Network Connections folder offers now to switch a connection.
    ''' </summary>
    Private Shared Function SwitchVerb(ByVal connection As String) As String
        ' Namespace 3 holds a single item, Network Connections, whose folder lists the
        ' connections.
        Dim network As Shell32.Folder = New Shell32.Shell().NameSpace(3).Items().Single().GetFolder()
        ' With the ampersands removed, Disable and Enable both end in "able" while Status and
        ' Properties do not, so Single picks out exactly the switch verb.
        Return network.Items().Single(Function(i) i.Name = connection).Verbs().Select(Function(v) v.Name).Single(Function(n) n.Replace("&", "").EndsWith("able"))
    End Function

    <Fact>
    Public Sub EveryNetworkButtonRefusesUntilAnOSIsChosen()
        WithMainWindow(
            Sub(main)
                ' Both addresses are valid, so the missing OS is the only reason left to refuse.
                main.LocalIPtb.Text = "10.1.2.3"
                main.WirelessIPtb.Text = "10.4.5.6"
                For Each button As Button In {main.LocalGoBtn, main.WireGoBtn, main.localdhcpbtn, main.wiredhcpbtn, main.LocalOnOffBtn, main.WireOnOffBtn}
                    Dim titles As List(Of String) = Nothing
                    ' With zero expected, CallsOf stops waiting at once and then only sleeps its
                    ' extra half second, which still catches any stray call.
                    Assert.Empty(CallsOf(0, Sub() titles = MessageTitles(AddressOf button.PerformClick)))
                    Assert.Equal({"You must select an OS"}, titles)
                Next
                ' Refused presses leave the toggle captions bare, with no Enabled or Disabled
                ' added.
                Assert.Equal("Local", main.LocalOnOffBtn.Text)
                Assert.Equal("Wireless", main.WireOnOffBtn.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub StaticIPRefusesAnAddressThatDoesNotParse()
        WithMainWindow(
            Sub(main)
                main.Win7RadBtn.Checked = True
                For Each entry In {New With {.Box = main.LocalIPtb, .Button = main.LocalGoBtn}, New With {.Box = main.WirelessIPtb, .Button = main.WireGoBtn}}
                    ' 300 is past the 0 to 255 range of an octet, so the address cannot parse.
                    entry.Box.Text = "10.1.2.300"
                    Dim titles As List(Of String) = Nothing
                    ' The press is refused with no call logged and a single message box titled
                    ' Invalid IP address.
                    Assert.Empty(CallsOf(0, Sub() titles = MessageTitles(AddressOf entry.Button.PerformClick)))
                    Assert.Equal({"Invalid IP address"}, titles)
                Next
            End Sub)
    End Sub
End Class
