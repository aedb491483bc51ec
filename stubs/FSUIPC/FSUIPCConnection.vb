' Stand-in for the FSUIPC client library and the simulator behind it. The simulator is a text
' file of offset=value lines (offset in hex, value a whole number in the simulator's own units),
' read again at each Process. Its path is the FSUIPC_SIMULATOR environment variable, else
' simulator.txt in the working folder.
Imports System.IO

Public Class FSUIPCConnection
    Private Shared ReadOnly groups As New Dictionary(Of String, List(Of Action(Of Dictionary(Of Integer, Long))))
    Private Shared connected As Boolean

    Private Shared ReadOnly Property SimulatorFile As String
        Get
            Return If(Environment.GetEnvironmentVariable("FSUIPC_SIMULATOR"), "simulator.txt")
        End Get
    End Property

    Public Shared ReadOnly Property IsOpen As Boolean
        Get
            Return connected
        End Get
    End Property

    Public Shared Sub Open()
        If Not File.Exists(SimulatorFile) Then
            Throw New InvalidOperationException("No simulator was found: " & Path.GetFullPath(SimulatorFile) & " does not exist.")
        End If
        connected = True
    End Sub

    Public Shared Sub Close()
        connected = False
    End Sub

    ''' <summary>Fills every offset of the group with the simulator's current values.</summary>
    Public Shared Sub Process(groupName As String)
        If Not connected Then Throw New InvalidOperationException("The connection to the simulator is not open.")
        Dim values As New Dictionary(Of Integer, Long)
        For Each line As String In File.ReadAllLines(SimulatorFile)
            Dim parts As String() = line.Split("="c)
            If parts.Length = 2 Then
                values(Convert.ToInt32(parts(0).Trim(), 16)) = Long.Parse(parts(1).Trim())
            End If
        Next
        Dim fills As List(Of Action(Of Dictionary(Of Integer, Long))) = Nothing
        If groups.TryGetValue(groupName, fills) Then
            fills.ForEach(Sub(fill) fill(values))
        End If
    End Sub

    Friend Shared Sub AddToGroup(groupName As String, fill As Action(Of Dictionary(Of Integer, Long)))
        If Not groups.ContainsKey(groupName) Then groups(groupName) = New List(Of Action(Of Dictionary(Of Integer, Long)))
        groups(groupName).Add(fill)
    End Sub
End Class

''' <summary>A value at one offset of the simulator, filled when its group is processed.</summary>
Public Class Offset(Of T)
    Private fsUnits As Long

    Public Sub New(groupName As String, address As Integer, length As Integer)
        FSUIPCConnection.AddToGroup(groupName, Sub(values) values.TryGetValue(address, fsUnits))
    End Sub

    ''' <summary>The value built from the simulator's units, as FsLatitude and FsLongitude take them.</summary>
    Public ReadOnly Property Value As T
        Get
            Return CType(Activator.CreateInstance(GetType(T), fsUnits), T)
        End Get
    End Property
End Class
