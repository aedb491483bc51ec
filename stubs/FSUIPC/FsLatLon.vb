' Stand-in for the FSUIPC client library: the position and area types that the examples use.

''' <summary>A latitude in decimal degrees.</summary>
Public Structure FsLatitude
    Public ReadOnly DecimalDegrees As Double

    ''' <summary>A negative degree value makes the whole angle negative.</summary>
    Public Sub New(degrees As Integer, decimalMinutes As Double)
        DecimalDegrees = If(degrees < 0, degrees - decimalMinutes / 60, degrees + decimalMinutes / 60)
    End Sub

    ''' <summary>From the simulator's 8-byte units.</summary>
    Public Sub New(fsUnits As Long)
        DecimalDegrees = fsUnits * 90.0 / (10001750.0 * 65536.0 * 65536.0)
    End Sub
End Structure

''' <summary>A longitude in decimal degrees.</summary>
Public Structure FsLongitude
    Public ReadOnly DecimalDegrees As Double

    ''' <summary>A negative degree value makes the whole angle negative.</summary>
    Public Sub New(degrees As Integer, decimalMinutes As Double)
        DecimalDegrees = If(degrees < 0, degrees - decimalMinutes / 60, degrees + decimalMinutes / 60)
    End Sub

    ''' <summary>From the simulator's 8-byte units.</summary>
    Public Sub New(fsUnits As Long)
        DecimalDegrees = fsUnits * 360.0 / (65536.0 * 65536.0 * 65536.0 * 65536.0)
    End Sub
End Structure

Public Structure FsLatLonPoint
    ' The simulator's own earth: 10001750 metres from the equator to a pole.
    Friend Const EarthRadiusMetres As Double = 10001750.0 * 2 / Math.PI
    Public ReadOnly Latitude As Double
    Public ReadOnly Longitude As Double

    Public Sub New(latitude As FsLatitude, longitude As FsLongitude)
        Me.New(latitude.DecimalDegrees, longitude.DecimalDegrees)
    End Sub

    Public Sub New(latitude As Double, longitude As Double)
        Me.Latitude = latitude
        Me.Longitude = longitude
    End Sub

    Public Overrides Function ToString() As String
        Return Format(Latitude, "N", "S") & " " & Format(Longitude, "E", "W")
    End Function

    Private Shared Function Format(degrees As Double, positive As String, negative As String) As String
        Dim angle As Double = Math.Abs(degrees)
        Return String.Format("{0}{1}° {2:00.0000}'", If(degrees < 0, negative, positive), Math.Floor(angle), (angle - Math.Floor(angle)) * 60)
    End Function

    Friend Function DistanceMetres(other As FsLatLonPoint) As Double
        Dim lat1 As Double = Latitude * Math.PI / 180, lat2 As Double = other.Latitude * Math.PI / 180
        Dim dLat As Double = lat2 - lat1, dLon As Double = (other.Longitude - Longitude) * Math.PI / 180
        Dim h As Double = Math.Sin(dLat / 2) ^ 2 + Math.Cos(lat1) * Math.Cos(lat2) * Math.Sin(dLon / 2) ^ 2
        Return 2 * EarthRadiusMetres * Math.Asin(Math.Min(1, Math.Sqrt(h)))
    End Function

    ''' <summary>The point reached by going the distance along the true bearing.</summary>
    Friend Function Travel(bearingDegrees As Double, metres As Double) As FsLatLonPoint
        Dim lat1 As Double = Latitude * Math.PI / 180, bearing As Double = bearingDegrees * Math.PI / 180
        Dim d As Double = metres / EarthRadiusMetres
        Dim lat2 As Double = Math.Asin(Math.Sin(lat1) * Math.Cos(d) + Math.Cos(lat1) * Math.Sin(d) * Math.Cos(bearing))
        Dim dLon As Double = Math.Atan2(Math.Sin(bearing) * Math.Sin(d) * Math.Cos(lat1), Math.Cos(d) - Math.Sin(lat1) * Math.Sin(lat2))
        Return New FsLatLonPoint(lat2 * 180 / Math.PI, Longitude + dLon * 180 / Math.PI)
    End Function
End Structure

Public Structure FsLatLonQuadrilateral
    Private ReadOnly corners As FsLatLonPoint()

    Public Sub New(p1 As FsLatLonPoint, p2 As FsLatLonPoint, p3 As FsLatLonPoint, p4 As FsLatLonPoint)
        corners = {p1, p2, p3, p4}
    End Sub

    ''' <summary>The runway runs from the threshold along the true heading, its width centred on that line.</summary>
    Public Shared Function ForRunway(threshold As FsLatLonPoint, headingTrue As Double, widthFeet As Double, lengthFeet As Double) As FsLatLonQuadrilateral
        Const MetresPerFoot As Double = 0.3048
        Dim halfWidth As Double = widthFeet * MetresPerFoot / 2
        Dim runwayEnd As FsLatLonPoint = threshold.Travel(headingTrue, lengthFeet * MetresPerFoot)
        Return New FsLatLonQuadrilateral(threshold.Travel(headingTrue + 90, halfWidth), runwayEnd.Travel(headingTrue + 90, halfWidth),
                                         runwayEnd.Travel(headingTrue - 90, halfWidth), threshold.Travel(headingTrue - 90, halfWidth))
    End Function

    ''' <summary>Counts the edges crossed by a line from the point, so either turning order of the corners gives the same answer.</summary>
    Public Function ContainsPoint(point As FsLatLonPoint) As Boolean
        Dim inside As Boolean = False
        For i As Integer = 0 To 3
            Dim a As FsLatLonPoint = corners(i), b As FsLatLonPoint = corners((i + 1) Mod 4)
            If (a.Latitude > point.Latitude) <> (b.Latitude > point.Latitude) Then
                Dim crossing As Double = a.Longitude + (point.Latitude - a.Latitude) / (b.Latitude - a.Latitude) * (b.Longitude - a.Longitude)
                If point.Longitude < crossing Then inside = Not inside
            End If
        Next
        Return inside
    End Function
End Structure

Public Structure FsLatLonCircle
    Private ReadOnly centre As FsLatLonPoint
    Private ReadOnly radiusMetres As Double

    Private Sub New(centre As FsLatLonPoint, radiusMetres As Double)
        Me.centre = centre
        Me.radiusMetres = radiusMetres
    End Sub

    Public Shared Function FromMetres(centre As FsLatLonPoint, radiusMetres As Double) As FsLatLonCircle
        Return New FsLatLonCircle(centre, radiusMetres)
    End Function

    Public Function ContainsPoint(point As FsLatLonPoint) As Boolean
        Return centre.DistanceMetres(point) <= radiusMetres
    End Function
End Structure
