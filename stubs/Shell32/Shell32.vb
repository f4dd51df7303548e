' Stand-in for the Windows Shell's COM library (Shell32), which exists only on Windows. It holds
' just the members that WinXPToggle calls: namespace 3 is the Control Panel, which holds
' "Network Connections", whose folder holds "Local Area Connection" and "Wireless Network
' Connection". A connection offers "Disa&ble" while enabled and "En&able" while disabled, beside
' other verbs that do nothing here, and DoIt switches it. The state lasts for the whole process.
Imports System.Collections.Generic

Public Class Shell
    ' Each network connection by name, and whether it is enabled.
    Friend Shared ReadOnly Connections As New Dictionary(Of String, Boolean) From {
        {"Local Area Connection", True}, {"Wireless Network Connection", True}}

    Public Function [NameSpace](ByVal vDir As Object) As Folder
        Const CSIDL_CONTROLS As Integer = 3
        If CInt(vDir) <> CSIDL_CONTROLS Then Return Nothing
        Dim network As New List(Of FolderItem)
        For Each name As String In Connections.Keys
            network.Add(New FolderItem(name, Nothing))
        Next
        Return New Folder({New FolderItem("Network Connections", New Folder(network.ToArray()))})
    End Function
End Class

Public Class Folder
    Private ReadOnly contents() As FolderItem

    Friend Sub New(ByVal contents() As FolderItem)
        Me.contents = contents
    End Sub

    Public Function Items() As FolderItem()
        Return contents
    End Function
End Class

Public Class FolderItem
    Private ReadOnly subFolder As Folder

    Friend Sub New(ByVal name As String, ByVal subFolder As Folder)
        Me.Name = name
        Me.subFolder = subFolder
    End Sub

    Public ReadOnly Property Name As String

    Public Function GetFolder() As Folder
        Return subFolder
    End Function

    ''' <summary>
    ''' A connection's verbs, read afresh each time, so they follow its state.
    ''' </summary>
    Public Function Verbs() As FolderItemVerb()
        Dim switchName As String = If(Shell.Connections(Name), "Disa&ble", "En&able")
        Return {New FolderItemVerb("S&tatus", Nothing),
                New FolderItemVerb(switchName, Sub() Shell.Connections(Name) = Not Shell.Connections(Name)),
                New FolderItemVerb("P&roperties", Nothing)}
    End Function
End Class

Public Class FolderItemVerb
    Private ReadOnly action As Action

    Friend Sub New(ByVal name As String, ByVal action As Action)
        Me.Name = name
        Me.action = action
    End Sub

    Public ReadOnly Property Name As String

    Public Sub DoIt()
        If action IsNot Nothing Then action()
    End Sub
End Class
