Imports System.Reflection
Imports FSUIPC
Imports FSUIPCExampleCode_VB.LonLatHelperClasses

Public Class LatLonAreasTests
    Public Sub New()
        UseNewFolder()
    End Sub

    ''' <summary>Places the aircraft (in decimal degrees) in the stand-in simulator's file.</summary>
    Private Shared Sub PlaceAircraft(latitude As Double, longitude As Double)
        ' Inverts the unit constructors of FsLatitude and FsLongitude: latitude times
        ' 10001750·2^32/90, longitude times 2^64/360, rounded by F0; latitude 45, for example,
        ' gives 10001750·2^31.
        File.WriteAllText("simulator.txt", String.Format("0x560={0:F0}" & vbLf & "0x568={1:F0}",
                                                         latitude * 10001750.0 * 65536.0 * 65536.0 / 90, longitude * 65536.0 * 65536.0 * 65536.0 * 65536.0 / 360))
    End Sub

    <Theory>
    <InlineData(41.785, -87.7533, "YES", "NO", "NO")>
    <InlineData(49.20796, -2.1953, "NO", "YES", "NO")>
    <InlineData(49.205174, -2.196946, "NO", "NO", "YES")>
    Public Sub EachAreaHoldsOnlyItsOwnPositions(latitude As Double, longitude As Double, atKMDW As String, onEGJJRunway As String, atEGJJGate As String)
        ' With the variable cleared the simulator file is simulator.txt in this test's new folder,
        ' even if another test set it.
        Environment.SetEnvironmentVariable("FSUIPC_SIMULATOR", Nothing)
        PlaceAircraft(latitude, longitude)
        Using page As New LL003_UsingLatLonAreas()
            ' The connection must be open before StartExample, which otherwise starts nothing.
            FSUIPCConnection.Open()
            Try
                page.StartExample()
                ' The tick handler is called once through reflection instead of waiting for the
                ' timer.
                GetType(LL003_UsingLatLonAreas).GetMethod("timerMain_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(page, {page, EventArgs.Empty})
            Finally
                ' Closing here keeps the shared connection state from reaching the next test.
                page.StopExample()
                FSUIPCConnection.Close()
            End Try
            Dim readout = Function(name As String) page.Controls.Find(name, True).Single().Text
            ' For 41.785 the location must begin "N41"; every row has a northern latitude.
            Assert.StartsWith("N" & Math.Floor(latitude), readout("txtPlayerLocation"))
            Assert.Equal({atKMDW, onEGJJRunway, atEGJJGate}, {readout("txtAtKMDW"), readout("txtOnEGJJRunway"), readout("txtAtEGJJGate")})
        End Using
    End Sub
End Class
