Imports FSUIPC

Namespace LonLatHelperClasses
Public Partial Class LL003_UsingLatLonAreas
    Inherits FSUIPCExampleCode_VB.ctlExample

    ''' <summary>
    ''' Both offsets share the "LatLonArea" group name, so the Process call in timerMain_Tick
    ''' fetches just these two 8-byte values.
    ''' </summary>
    Dim playerLon As New Offset(Of FsLongitude)("LatLonArea", &H568, 8)
    Dim playerLat As New Offset(Of FsLatitude)("LatLonArea", &H560, 8)

    Dim KMDWBounds As FsLatLonQuadrilateral
    Dim EGJJRunway As FsLatLonQuadrilateral
    Dim EGJJGate As FsLatLonCircle


    Private Sub defineEGJJGate()
        ' The gate 03 parameters:
        Dim GateCentreLat As New FsLatitude(49, 12.31044)
        Dim GateCentreLon As New FsLongitude(-2, 11.81676)

        ' The gate area is every point within 18 metres of the centre point.
        EGJJGate = FsLatLonCircle.FromMetres(New FsLatLonPoint(GateCentreLat, GateCentreLon), 18)
    End Sub

    Private Sub defineEGJJRunway()
        ' A runway can be defined by its four corners, given anti-clockwise.
        Dim EGJJRwy09RightCorner As New FsLatLonPoint(New FsLatitude(49, 12.5234), New FsLongitude(-2, 11.0204))
        Dim EGJJRwy27RightCorner As New FsLatLonPoint(New FsLatitude(49, 12.5481), New FsLongitude(-2, 11.0252))
        Dim EGJJRwy27LeftCorner As New FsLatLonPoint(New FsLatitude(49, 12.4319), New FsLongitude(-2, 12.4204))
        Dim EGJJRwy09LeftCorner As New FsLatLonPoint(New FsLatitude(49, 12.4073), New FsLongitude(-2, 12.4156))

        ' The corners are passed in the anti-clockwise order the quadrilateral expects.
        EGJJRunway = New FsLatLonQuadrilateral(EGJJRwy09RightCorner, EGJJRwy27RightCorner, EGJJRwy27LeftCorner, EGJJRwy09LeftCorner)

        ' Alternatively a runway can be defined from a single threshold position, its heading, width and length.
        Dim EGJJRwy09ThresholdPosition As New FsLatLonPoint(49.208931, -2.183672)
        Dim EGJJRwy09Heading As Double = 262.75
        Const EGJJRwy09Width As Double = 151
        Const EGJJRwy09Length As Double = 5593

        ' This assignment replaces the corner-built area above, so the tick checks this one.
        EGJJRunway = FsLatLonQuadrilateral.ForRunway(EGJJRwy09ThresholdPosition, EGJJRwy09Heading, EGJJRwy09Width, EGJJRwy09Length)
    End Sub

    Private Sub defineKMDWBounds()
        ' The whole airport is taken to be the area inside its four corners.
        ' Quadrilaterals are defined with their 4 corners given anticlockwise.
        Dim KMDW_Corner1 As New FsLatLonPoint(New FsLatitude(41, 46.7), New FsLongitude(-87, 44.53))
        Dim KMDW_Corner2 As New FsLatLonPoint(New FsLatitude(41, 46.69), New FsLongitude(-87, 45.69))
        Dim KMDW_Corner3 As New FsLatLonPoint(New FsLatitude(41, 47.56), New FsLongitude(-87, 45.73))
        Dim KMDW_Corner4 As New FsLatLonPoint(New FsLatitude(41, 47.58), New FsLongitude(-87, 44.53))

        'Define a airport bounding area: a Quadrilateral defined anticlockwise
        KMDWBounds = New FsLatLonQuadrilateral(KMDW_Corner1, KMDW_Corner4, KMDW_Corner3, KMDW_Corner2)
    End Sub

    Protected Overrides Sub timerMain_Tick(sender As Object, e As EventArgs)
        ' Process reads only the offsets in the "LatLonArea" group. It must run before the Value
        ' reads below, or they show the previous tick's position.
        FSUIPC.FSUIPCConnection.Process("LatLonArea")
        'Get the player location
        Dim playerLatLon As New FsLatLonPoint(playerLat.Value, playerLon.Value)
        txtPlayerLocation.Text = playerLatLon.ToString

        'Derive a simple true/false whether the playerLatLon point is inside the various areas
        Dim playerAtKMDW As Boolean = KMDWBounds.ContainsPoint(playerLatLon)
        Dim playerAtEGJJGate3 As Boolean = EGJJGate.ContainsPoint(playerLatLon)
        Dim playerOnEGJJRwy09_27 As Boolean = EGJJRunway.ContainsPoint(playerLatLon)

        'set colours depending on the results
        setTextBox(txtAtKMDW, playerAtKMDW)
        setTextBox(txtAtEGJJGate, playerAtEGJJGate3)
        setTextBox(txtOnEGJJRunway, playerOnEGJJRwy09_27)
    End Sub

    Private Sub setTextBox(textBox As TextBox, inArea As Boolean)
        If inArea Then
            textBox.Text = "YES"
            textBox.BackColor = Color.LightGreen
        Else
            textBox.Text = "NO"
            ' Each tick resets the colour, so a box that turns NO loses its earlier green.
            textBox.BackColor = SystemColors.Control
        End If
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the designer.
        InitializeComponent()

        ' The three areas are built once here, before any timer tick can call ContainsPoint on
        ' them.
        defineKMDWBounds()
        defineEGJJRunway()
        defineEGJJGate()
    End Sub
    ''' <summary>
    ''' The readouts stay disabled until a connection exists, and StopExample disables them again.
    ''' </summary>
    Protected Overrides Sub onConnected()
        groupBox1.Enabled = True
    End Sub

    Public Overrides Sub StopExample()
        groupBox1.Enabled = False
        MyBase.StopExample()
    End Sub

    Protected Overrides ReadOnly Property referencePages As List(Of String)
        Get
            Return New List(Of String) From
                {
                "structFSUIPC_1_1FsLatLonQuadrilateral.html",
                "structFSUIPC_1_1FsLatLonCircle.html",
                "structFSUIPC_1_1FsLatLonPoint.html",
                "structFSUIPC_1_1FsLongitude.html",
                "structFSUIPC_1_1FsLatitude.html"
                }
        End Get
    End Property

End Class
End Namespace
