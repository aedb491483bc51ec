Imports FSUIPC
Imports FSUIPCExampleCode_VB.LonLatHelperClasses

Public Class MainWindowTests
    Public Sub New()
        UseNewFolder()
    End Sub

    Private Shared Function ShownPage(main As frmMain) As Control
        ' Hidden pages stay in the panel, so the single visible child is the current page.
        Return main.pnlExample.Controls.Cast(Of Control).Single(Function(page) page.Visible)
    End Function

    <Fact>
    Public Sub OpensOnTheIntroductionAndShowsTheChosenPage()
        Using main As New frmMain()
            ' Show raises Load, which fills the list and selects the introduction.
            main.Show()
            Dim introduction As ctlRTF = Assert.IsType(Of ctlRTF)(ShownPage(main))
            Assert.Contains("press Connect", introduction.Controls(0).Text)

            main.lstExamples.SelectedIndex = 1
            Assert.IsType(Of LL003_UsingLatLonAreas)(ShownPage(main))
        End Using
    End Sub

    <Fact>
    Public Sub ConnectShowsTheMissingSimulatorThenEnablesTheReadoutsUntilDisconnected()
        ' A full path, so the variable points into this test's folder, where the file does not
        ' exist yet.
        Dim simulator As String = Path.GetFullPath("simulator.txt")
        Environment.SetEnvironmentVariable("FSUIPC_SIMULATOR", simulator)
        Using main As New frmMain()
            main.Show()
            main.lstExamples.SelectedIndex = 1
            Dim readouts As Control = ShownPage(main).Controls.Find("groupBox1", True).Single()

            ' The first click finds no file, so Open throws and the message box names the missing
            ' simulator.
            Assert.Contains("No simulator", MessageShownBy(AddressOf main.btnConnect.PerformClick))
            Assert.False(FSUIPCConnection.IsOpen)
            Assert.False(readouts.Enabled)

            ' Offsets written without the 0x prefix also parse as hex; both values zero put the
            ' aircraft at 0° 0°.
            File.WriteAllText(simulator, "560=0" & vbLf & "568=0")
            main.btnConnect.PerformClick()
            Assert.Equal("Connected", main.lblStatus.Text)
            Assert.True(readouts.Enabled)

            ' A second click closes the connection again.
            main.btnConnect.PerformClick()
            Assert.False(FSUIPCConnection.IsOpen)
            Assert.False(readouts.Enabled)
        End Using
    End Sub
End Class
