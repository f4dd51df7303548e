Imports Shell32
Imports System.Threading

Public Class WinXPToggle
#Region "Toggle a connection on or off"

    ''' <summary>
    ''' Throws if no wireless item is found. If no Enable or Disable verb is offered, nothing
    ''' changes but the one-second sleep still runs on the calling thread.
    ''' </summary>
    Public Shared Sub ToggleWirelessConnection()
        'Get all of the verbs for the Wireless Connection FolderItem
        For Each fiv As Shell32.FolderItemVerb In WirelessConnectionFolderItem.Verbs
            'Check for Disable or Enable (which ever one is initially shown.
            If fiv.Name = "En&able" OrElse fiv.Name = "Disa&ble" Then
                'Do Disable or Enable?
                fiv.DoIt()
                ' The matched verb decides the button state: the En&able verb means the connection
                ' is being switched on.
                If fiv.Name = "En&able" Then
                    Form1.WireOnOffBtn.BackColor = Color.LightGreen
                    Form1.WireOnOffBtn.Text = "Wireless Enabled"
                    Form1.WireOnOffBtn.ForeColor = Color.Black
                End If
                If fiv.Name = "Disa&ble" Then
                    Form1.WireOnOffBtn.BackColor = Color.Red
                    Form1.WireOnOffBtn.Text = "Wireless Disabled"
                    Form1.WireOnOffBtn.ForeColor = Color.White

                End If

                ' Only one of the two verbs is invoked, so each call toggles the connection at
                ' most once.
                Exit For
            End If
        Next

        'We are using the functions to toggle the state of the FolderItems.  So 
        'we want to insert a delay so that the next file to do DoIt on will result
        'in a successful Toggle of state. One second is enough of a delay to make it work.
        Thread.Sleep(1000)
    End Sub

    ''' <summary>
    ''' Throws if no local area item is found. The rules and the delay match
    ''' ToggleWirelessConnection.
    ''' </summary>
    Public Shared Sub ToggleLocalAreaConnection()
        'Get all of the verbs for the Local Area Connection FolderItem
        For Each fiv As Shell32.FolderItemVerb In LocalAreaConnectionFolderItem.Verbs
            'Check for Disable or Enable (which ever one is initally shown.
            If fiv.Name = "En&able" OrElse fiv.Name = "Disa&ble" Then
                'Do Disable or Enable?
                fiv.DoIt()
                If fiv.Name = "En&able" Then
                    Form1.LocalOnOffBtn.BackColor = Color.LightGreen
                    Form1.LocalOnOffBtn.Text = "Local Enabled"
                    Form1.LocalOnOffBtn.ForeColor = Color.Black
                End If
                If fiv.Name = "Disa&ble" Then
                    Form1.LocalOnOffBtn.BackColor = Color.Red
                    Form1.LocalOnOffBtn.Text = "Local Disabled"
                    Form1.LocalOnOffBtn.ForeColor = Color.White
                End If
                Exit For
            End If
        Next

        'We are using the functions to toggle the state of the FolderItems.  So 
        'we want to insert a delay so that the next file to do DoIt on will result
        'in a successful Toggle of state. One second is enough of a delay to make it work.
        Thread.Sleep(1000)
    End Sub
#End Region

#Region "State Getters"
    ''' <summary>
    ''' A new Shell object is created on every read, since the property caches nothing.
    ''' </summary>
    Private Shared ReadOnly Property ControlPanelFolder() As Shell32.Folder
        Get
            Dim sh As New Shell32.Shell
            Const CSIDL_CONTROLS As Integer = 3
            Dim fld As Shell32.Folder = sh.NameSpace(CSIDL_CONTROLS)
            Return fld
        End Get

    End Property

    Private Shared ReadOnly Property NetworkFolder() As Shell32.Folder
        Get
            Dim networkFol As Shell32.Folder = Nothing

            ' No early exit, so if several items are named "Network Connections", the last one
            ' wins.
            For Each fi As Shell32.FolderItem In ControlPanelFolder.Items
                If fi.Name = "Network Connections" Then
                    networkFol = fi.GetFolder
                End If
            Next

            If networkFol Is Nothing Then
                Throw New NetworkConnectionsFolderNotFoundException
            Else
                Return networkFol
            End If
        End Get
    End Property

    Public Class NetworkConnectionsFolderNotFoundException
        Inherits Exception
        Public Overrides ReadOnly Property Message() As String
            Get
                Return "The Network Connections Folder Could Not Be Found!"
            End Get
        End Property
    End Class

    Private Shared ReadOnly Property LocalAreaConnectionFolderItem() As Shell32.FolderItem
        Get
            Dim fiResult As Shell32.FolderItem = Nothing
            For Each fi As Shell32.FolderItem In NetworkFolder.Items
                Console.WriteLine(fi.Name)
                ' A nonzero InStr position counts as True. This is a case-insensitive substring
                ' match, so "Local Area Connection 2" also matches, and the first item in
                ' enumeration order is used.
                If InStr(fi.Name.ToLower, "Local Area Connection".ToLower) Then
                    fiResult = fi
                    Exit For
                End If
            Next
            If fiResult Is Nothing Then
                Throw New LocalAreaConnectionFolderItemNotFoundException
            Else
                Return fiResult
            End If
        End Get
    End Property

    Public Class LocalAreaConnectionFolderItemNotFoundException
        Inherits Exception
        Public Overrides ReadOnly Property Message() As String
            Get
                Return "The Local Area Connection Folder Could Not Be Found!"
            End Get
        End Property
    End Class

    Private Shared ReadOnly Property WirelessConnectionFolderItem() As Shell32.FolderItem
        Get
            Dim fiResult As Shell32.FolderItem = Nothing
            For Each fi As Shell32.FolderItem In NetworkFolder.Items

                Console.WriteLine(fi.Name)
                ' The same substring rule applies, and the first wireless item listed is used.
                If InStr(fi.Name.ToLower, "Wireless Network Connection".ToLower) Then
                    fiResult = fi
                    Exit For

                End If
            Next


            If fiResult Is Nothing Then
                Throw New WirelessConnectionFolderItemNotFoundException
            Else
                Return fiResult

            End If
        End Get
    End Property
    Public Class WirelessConnectionFolderItemNotFoundException
        Inherits Exception
        Public Overrides ReadOnly Property Message() As String
            Get
                Return "The Wireless Connection Folder Could Not Be Found!"
            End Get
        End Property
    End Class
#End Region
End Class
