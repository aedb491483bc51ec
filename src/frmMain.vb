Imports FSUIPC

''' <summary>
''' The main window: lists the example pages, hosts the chosen one and holds the connection to
''' the simulator.
''' </summary>
Public Class frmMain
    Private currentExample As IExample

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim introduction As New ctlRTF With {.Name = "Introduction", .ResourceName = "Introduction"}
        introduction.SetDocking()
        lstExamples.DisplayMember = "Name"
        ' Every item must implement IExample, because the selection handler casts to it; building
        ' AC004_SendControls here already reads laststate.ini and pager.ini.
        lstExamples.Items.AddRange(New Object() {introduction, New LonLatHelperClasses.LL003_UsingLatLonAreas(), New AdvancedConcepts.AC004_SendControls()})
        ' Setting the index raises SelectedIndexChanged, which shows and starts the introduction.
        lstExamples.SelectedIndex = 0
    End Sub

    Private Sub lstExamples_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstExamples.SelectedIndexChanged
        If currentExample IsNot Nothing Then
            ' The old page's timer stops before the page is hidden; the page stays in pnlExample,
            ' only invisible.
            currentExample.StopExample()
            currentExample.Hide()
        End If
        currentExample = CType(lstExamples.SelectedItem, IExample)
        ' The parent is set before Show so the page appears inside the panel, and StartExample
        ' comes last.
        currentExample.Parent = pnlExample
        currentExample.Show()
        currentExample.StartExample()
    End Sub

    Private Sub btnConnect_Click(sender As Object, e As EventArgs) Handles btnConnect.Click
        If FSUIPCConnection.IsOpen Then
            ' The timer stops before the connection closes, since Process refuses to run on a
            ' closed connection.
            currentExample.StopExample()
            FSUIPCConnection.Close()
        Else
            Try
                FSUIPCConnection.Open()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                ' After a failed open the button and status texts keep their old values.
                Return
            End Try
            ' Starting the shown page again runs its onConnected.
            currentExample.StartExample()
        End If
        btnConnect.Text = If(FSUIPCConnection.IsOpen, "Disconnect", "Connect")
        lblStatus.Text = If(FSUIPCConnection.IsOpen, "Connected", "Not connected")
    End Sub
End Class
