' Lets the user switch a local or wireless network adapter on or off, give it a static IPv4
' address or return it to DHCP, and see the user name, current IP and OS name. Each action is
' built as a netsh command line and started with Shell, sometimes followed by ipconfig /release,
' /renew and arp -d. Which commands run depends on the shared OS field, which only the three
' radio-button handlers set. The IP text boxes are copied into localIP and WirelessIP as the user
' types, and the Go buttons read those fields. Nothing is changed until an OS is chosen.
Imports System.Net
Public Class Form1
    Dim username As String = Environment.UserName
    Dim rName As String = My.Computer.Name
    ''' <summary>
    ''' When the name has no backslash, LastIndexOf returns -1, so Substring(0) makes fName the
    ''' whole name.
    ''' </summary>
    Dim lSlash As Integer = rName.LastIndexOf("\")
    Dim fName As String = rName.Substring(lSlash + 1)
    ''' <summary>
    ''' The host lookup runs once, when the form is constructed, and Form1_Load reads this field;
    ''' refreship does its own lookup instead.
    ''' </summary>
    Dim h As System.Net.IPHostEntry = Dns.GetHostByName(Dns.GetHostName)
    ''' <summary>
    ''' OS holds "XP", "XPPro" or "7" once a radio button has fired, and is Nothing before that.
    ''' </summary>
    Dim localIP, WirelessIP, OS As String
    ''' <summary>
    ''' Both toggles start at 2, so the first press of either on/off button sets them to 1.
    ''' </summary>
    Dim wirelessToggle As Integer = 2
    Dim localToggle As Integer = 2

    ''' <summary>
    ''' This is windir from the process environment (on Windows the same value as the machine's),
    ''' used to build the full paths to ipconfig and arp under system32.
    ''' </summary>
    Dim windir As String = System.Environment.GetEnvironmentVariable("windir")

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        startform.Close()
        startform.Dispose()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NameLabel.Text = "Welcome " & username & "!"
        Dim sIPAddress As String = h.AddressList.GetValue(0).ToString
        Dim ar() As String = sIPAddress.Split(".".ToCharArray)
        IPLabel.Text = "Your current IP is " & ar(0) & "." & ar(1) & "." & ar(2) & "." & ar(3)
        Label4.Text = "You are running " & My.Computer.Info.OSFullName
    End Sub
    ''' <summary>
    ''' Repeats the Form1_Load text with a fresh DNS lookup, so the IP label follows changes made by
    ''' the Go and DHCP buttons. The local h and username hide the fields of the same names.
    ''' </summary>
    Private Sub refreship()

        Dim h As System.Net.IPHostEntry = Dns.GetHostByName(Dns.GetHostName)
        Dim username As String = Environment.UserName
        NameLabel.Text = "Welcome " & username & "!"
        Dim sIPAddress As String = h.AddressList.GetValue(0).ToString
        Dim ar() As String = sIPAddress.Split(".".ToCharArray)
        IPLabel.Text = "Your current IP is " & ar(0) & "." & ar(1) & "." & ar(2) & "." & ar(3)
        Label4.Text = "You are running " & My.Computer.Info.OSFullName

    End Sub
    Private Sub LocalOnOffBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocalOnOffBtn.Click
        ' VB's = treats Nothing as equal to "", so this also catches the state where no radio
        ' button has fired yet.
        If OS = "" Then
            MsgBox("Please select either Windows XP Home, Windows XP Pro or Windows 7", MsgBoxStyle.Critical, "You must select an OS")
        Else
            ' localToggle flips between 1 and 2 on every press, before the OS branches, and is never
            ' read back from the adapter. Starting at 2, the first press gives 1, which on Windows 7
            ' runs the DISABLED command for the adapter that is on when the program starts.
            If localToggle = 1 Then

                localToggle = 2

            Else
                localToggle = 1

            End If

            ' And binds tighter than Or, so this reads
            ' OS = "XP" Or (OS = "XPPro" And localToggle = 1). With "XP" the first branch runs whatever
            ' localToggle holds. Both branches make the same call, so for XP the adapter state is
            ' decided inside WinXPToggle, not by localToggle.
            If OS = "XP" Or OS = "XPPro" And localToggle = 1 Then
                WinXPToggle.ToggleLocalAreaConnection()
            ElseIf OS = "XP" Or OS = "XPPro" And localToggle = 2 Then
                WinXPToggle.ToggleLocalAreaConnection()

            Else
                ' For OS "7" the toggle is always 1 or 2 here, so exactly one of these two blocks
                ' runs. For "XP" and "XPPro" the earlier branches have already handled every
                ' press.
                If OS = "7" And localToggle = 1 Then
                    Try
                        ' Shell only starts netsh and returns, so the button turns red whatever
                        ' netsh then reports. The Catch sees only errors raised while starting the
                        ' process.
                        Dim command As String = "netsh interface set interface name= ""Local Area Connection"" admin=DISABLED "
                        Shell(command, vbHide)
                        LocalOnOffBtn.BackColor = Color.Red
                        LocalOnOffBtn.Text = "Local Disabled"
                        LocalOnOffBtn.ForeColor = Color.White
                    Catch ex As Exception
                        MsgBox(ex.ToString)
                    End Try

                End If
                If OS = "7" And localToggle = 2 Then
                    Try
                        Dim command As String = "netsh interface set interface name= ""Local Area Connection"" admin=ENABLED"
                        Shell(command, vbHide)
                        LocalOnOffBtn.BackColor = Color.LightGreen
                        LocalOnOffBtn.Text = "Local Enabled"
                        LocalOnOffBtn.ForeColor = Color.Black
                    Catch ex As Exception
                        MsgBox(ex.ToString)
                    End Try
                End If
            End If
        End If

    End Sub
    Private Sub WireOnOffBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WireOnOffBtn.Click
        If OS = "" Then
            MsgBox("Please select either Windows XP Home, Windows XP Pro or Windows 7", MsgBoxStyle.Critical, "You must select an OS")
        Else
            ' This is the same flip as the local button, held in wirelessToggle for the wireless
            ' adapter. The two counters change independently.
            If wirelessToggle = 1 Then

                wirelessToggle = 2

            Else
                wirelessToggle = 1

            End If
            ' This has the same And/Or precedence as the local button, so for "XP" only the first
            ' call is reached; for "XPPro" the toggle value picks the branch.
            If OS = "XP" Or OS = "XPPro" And wirelessToggle = 1 Then
                WinXPToggle.ToggleWirelessConnection()
            ElseIf OS = "XP" Or OS = "XPPro" And wirelessToggle = 2 Then
                Try
                    WinXPToggle.ToggleWirelessConnection()
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            Else
                ' These blocks mirror the local ones, using the "Wireless Network Connection"
                ' adapter name and the WireOnOffBtn colours.
                If OS = "7" And wirelessToggle = 1 Then
                    Try
                        Dim command As String = "netsh interface set interface name= ""Wireless Network Connection"" admin=DISABLED "
                        Shell(command, vbHide)
                        WireOnOffBtn.BackColor = Color.Red
                        WireOnOffBtn.Text = "Wireless Disabled"
                        WireOnOffBtn.ForeColor = Color.White
                    Catch ex As Exception
                        MsgBox(ex.ToString)
                    End Try

                End If
                If OS = "7" And wirelessToggle = 2 Then
                    Try
                        Dim command As String = "netsh interface set interface name= ""Wireless Network Connection"" admin=ENABLED"
                        Shell(command, vbHide)
                        WireOnOffBtn.BackColor = Color.LightGreen
                        WireOnOffBtn.Text = "Wireless Enabled"
                        WireOnOffBtn.ForeColor = Color.Black
                    Catch ex As Exception
                        MsgBox(ex.ToString)
                    End Try
                End If
            End If

        End If
    End Sub


    ''' <summary>
    ''' Each keystroke copies the box into localIP, which LocalGoBtn_Click then parses. Clearing the
    ''' box with Text = "" also fires this handler.
    ''' </summary>
    Private Sub LocalIPtb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocalIPtb.TextChanged
        localIP = LocalIPtb.Text
    End Sub

    Private Sub WirelessIPtb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WirelessIPtb.TextChanged
        WirelessIP = WirelessIPtb.Text
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, and the handler writes OS without
    ''' reading Checked, so OS holds whatever the last handler to run wrote.
    ''' </summary>
    Private Sub WinXPRadBtn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WinXPRadBtn.CheckedChanged
        OS = "XP"
    End Sub

    Private Sub Win7RadBtn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Win7RadBtn.CheckedChanged
        OS = "7"
    End Sub

    Private Sub WinXPProRadBtn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WinXPProRadBtn.CheckedChanged
        OS = "XPPro"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        refreship()
    End Sub

    Private Sub LocalGoBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocalGoBtn.Click
        Dim ipsuffix As String = " 255.255.255.0  192.168.0.1 1"
        If OS = "" Then
            MsgBox("Please select either Windows XP or Windows 7", MsgBoxStyle.Critical, "You must select an OS")
            Exit Sub
        End If

        Dim parsedIP As IPAddress = Nothing
        ' If the box was never typed in, localIP is Nothing and TryParse returns False, so the
        ' invalid-address message appears. IPv6 text also passes this check.
        If Not IPAddress.TryParse(localIP, parsedIP) Then
            MsgBox("Please enter a valid IP address", MsgBoxStyle.Critical, "Invalid IP address")
            Exit Sub
        End If
        ' The parsed address's own text replaces what was typed, so the value spliced into the
        ' netsh command is what IPAddress produced.
        localIP = parsedIP.ToString

        If OS = "XP" Then

            Dim oString As String = "netsh interface ip set address ""Local Area Connection"" static "
            Dim newString As String = oString & localIP & ipsuffix
            ' Shell returns without waiting for netsh, the renew and arp -d, which may finish in any
            ' order. It waits for the release, so the renew starts only after it.
            Shell(newString, vbHide)
            Shell(windir & "\system32\ipconfig.exe /release", , True)
            Shell(windir & "\system32\ipconfig.exe /renew ", , False)
            Shell(windir & "\system32\arp -d", , False)
        End If

        ' Windows 7 starts both an ipv4 and an ipv6 netsh command with the same address and
        ' suffix, one after the other without waiting, before the release/renew sequence.
        If OS = "7" Then
            Dim ofirstString As String = "netsh interface ipv4 set address ""Local Area Connection"" static "
            Dim osecondString As String = "netsh interface ipv6 set address ""Local Area Connection"" static "
            Dim nfirstString As String = ofirstString & localIP & ipsuffix
            Dim nsecondString As String = osecondString & localIP & ipsuffix
            Shell(nfirstString, vbHide)
            Shell(nsecondString, vbHide)
            Shell(windir & "\system32\ipconfig.exe /release", , True)
            Shell(windir & "\system32\ipconfig.exe /renew ", , False)
            Shell(windir & "\system32\arp -d", , False)
        End If

        ' XPPro only starts the netsh command; unlike "XP" and "7" it runs no ipconfig
        ' release/renew or arp -d.
        If OS = "XPPro" Then
            Dim ooString As String = "netsh interface ip set address ""Local Area Connection"" static "
            Dim noString As String = ooString & localIP & ipsuffix
            Shell(noString, vbHide)
        End If
        ' The message shows at once, while the started commands may still be running. Clearing
        ' LocalIPtb fires its TextChanged, which already empties localIP before the next line.
        MsgBox("Press Refresh to check for IP address change")
        LocalIPtb.Text = ""
        localIP = ""
    End Sub

    Private Sub WireGoBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WireGoBtn.Click
        ' The suffix and validation are the same as for the local adapter; only the adapter name
        ' in the netsh commands differs.
        Dim ipsuffix As String = " 255.255.255.0  192.168.0.1 1"
        If OS = "" Then
            MsgBox("Please select either Windows XP or Windows 7", MsgBoxStyle.Critical, "You must select an OS")
            Exit Sub
        End If

        Dim parsedIP As IPAddress = Nothing
        If Not IPAddress.TryParse(WirelessIP, parsedIP) Then
            MsgBox("Please enter a valid IP address", MsgBoxStyle.Critical, "Invalid IP address")
            Exit Sub
        End If
        WirelessIP = parsedIP.ToString

        ' The three OS blocks use the same commands and ordering as LocalGoBtn_Click, applied to
        ' "Wireless Network Connection".
        If OS = "XP" Then
            Dim oString As String = "netsh interface ip set address ""Wireless Network Connection"" static "
            Dim newString As String = oString & WirelessIP & ipsuffix
            Shell(newString, vbHide)
            Shell(windir & "\system32\ipconfig.exe /release", , True)
            Shell(windir & "\system32\ipconfig.exe /renew ", , False)
            Shell(windir & "\system32\arp -d", , False)
        End If

        If OS = "7" Then
            Dim ofirstString As String = "netsh interface ipv4 set address ""Wireless Network Connection"" static "
            Dim osecondString As String = "netsh interface ipv6 set address ""Wireless Network Connection"" static "
            Dim nfirstString As String = ofirstString & WirelessIP & ipsuffix
            Dim nsecondString As String = osecondString & WirelessIP & ipsuffix
            Shell(nfirstString, vbHide)
            Shell(nsecondString, vbHide)
            Shell(windir & "\system32\ipconfig.exe /release", , True)
            Shell(windir & "\system32\ipconfig.exe /renew ", , False)
            Shell(windir & "\system32\arp -d", , False)
        End If




        If OS = "XPPro" Then
            Dim ooString As String = "netsh interface ip set address ""Wireless Network Connection"" static "
            Dim noString As String = ooString & WirelessIP & ipsuffix
            Shell(noString, vbHide)
        End If


        MsgBox("Press Refresh to check for IP address change")
        WirelessIPtb.Text = ""
        WirelessIP = ""
    End Sub

    ''' <summary>
    ''' The adapter returns to DHCP without reading localIP. For "XP" and "XPPro" the command
    ''' sequence is the same, and "7" starts the ipv6 command before the ipv4 one. All three end
    ''' with the waited release and the unwaited renew and arp -d.
    ''' </summary>
    Private Sub localdhcpbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles localdhcpbtn.Click
        If OS = "" Then
            MsgBox("Please select either Windows XP or Windows 7", MsgBoxStyle.Critical, "You must select an OS")
            Exit Sub
        End If

        If OS = "XP" Then
            Dim command As String
            command = "netsh interface ip set address name=""Local Area Connection"" source=dhcp"
            Shell(command, vbHide)
            Shell(windir & "\system32\ipconfig.exe /release", , True)
            Shell(windir & "\system32\ipconfig.exe /renew ", , False)
            Shell(windir & "\system32\arp -d", , False)
        End If

        If OS = "7" Then
            Dim command As String
            Dim command2 As String
            command = "netsh interface ipv4 set address name=""Local Area Connection"" source=dhcp"
            command2 = "netsh interface ipv6 set address name=""Local Area Connection"" source=dhcp"
            Shell(command2, vbHide)
            Shell(command, vbHide)
            Shell(windir & "\system32\ipconfig.exe /release", , True)
            Shell(windir & "\system32\ipconfig.exe /renew ", , False)
            Shell(windir & "\system32\arp -d", , False)
        End If

        If OS = "XPPro" Then
            Dim command As String
            command = "netsh interface ip set address name=""Local Area Connection"" source=dhcp"
            Shell(command, vbHide)
            Shell(windir & "\system32\ipconfig.exe /release", , True)
            Shell(windir & "\system32\ipconfig.exe /renew ", , False)
            Shell(windir & "\system32\arp -d", , False)
        End If

        ' The local IP box and field are emptied even though DHCP mode never read them.
        MsgBox("Press Refresh to check for IP address change")
        LocalIPtb.Text = ""
        localIP = ""
    End Sub

    ''' <summary>
    ''' This mirrors localdhcpbtn_Click for "Wireless Network Connection", except that it shows no
    ''' message after starting the commands.
    ''' </summary>
    Private Sub wiredhcpbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wiredhcpbtn.Click
        If OS = "" Then
            MsgBox("Please select either Windows XP or Windows 7", MsgBoxStyle.Critical, "You must select an OS")
            Exit Sub
        End If

        If OS = "XP" Then
            Dim command As String
            command = "netsh interface ip set address name=""Wireless Network Connection"" source=dhcp"
            Shell(command, vbHide)
            Shell(windir & "\system32\ipconfig.exe /release", , True)
            Shell(windir & "\system32\ipconfig.exe /renew ", , False)
            Shell(windir & "\system32\arp -d", , False)
        End If

        If OS = "7" Then
            Dim command As String
            Dim command2 As String
            command = "netsh interface ipv4 set address name=""Wireless Network Connection"" source=dhcp"
            command2 = "netsh interface ipv6 set address name=""Wireless Network Connection"" source=dhcp"
            Shell(command2, vbHide)
            Shell(command, vbHide)
            Shell(windir & "\system32\ipconfig.exe /release", , True)
            Shell(windir & "\system32\ipconfig.exe /renew ", , False)
            Shell(windir & "\system32\arp -d", , False)
        End If

        If OS = "XPPro" Then
            Dim command As String
            command = "netsh interface ip set address name=""Wireless Network Connection"" source=dhcp"
            Shell(command, vbHide)
            Shell(windir & "\system32\ipconfig.exe /release", , True)
            Shell(windir & "\system32\ipconfig.exe /renew ", , False)
            Shell(windir & "\system32\arp -d", , False)
        End If

        WirelessIPtb.Text = ""
        WirelessIP = ""
    End Sub
    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        ' Hiding rather than closing keeps this instance and its fields, such as OS and both
        ' toggles, and does not raise FormClosing.
        Me.Hide()
        Help.Show()

    End Sub



    Private Sub DonateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonateButton.Click
        ' Process.Start receives the donation page address, so the default handler for that
        ' address opens it.
        Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
    End Sub
End Class
