Imports FSUIPCExampleCode_VB.AdvancedConcepts

Public Class SendControlsTests
    Public Sub New()
        UseNewFolder()
    End Sub

    ''' <summary>
    ''' Fills every field of the settings dialog and shows it; the offsets start as 5 and -10.
    ''' </summary>
    Private Shared Function SettingsFor(page As AC004_SendControls, simbriefId As String, timeout As String) As frmSettings
        Dim settings As New frmSettings()
        settings.txtSimbriefID.Text = simbriefId
        settings.txtSimbriefTO.Text = timeout
        settings.txtStartOffset.Text = "5"
        settings.txtEndOffset.Text = "-10"
        settings.setContext(page)
        settings.Show()
        Return settings
    End Function

    ''' <summary>
    ''' The second row shows fractions kept as whole numbers, "20.5" reading back as 20, and the
    ''' third shows empty fields reading back as 0.
    ''' </summary>
    <Theory>
    <InlineData("123456", "60", "5", "-10", "60", "5", "-10")>
    <InlineData("123456", "20.5", "5.4", "-10", "20", "5", "-10")>
    <InlineData("", "", "", "", "0", "0", "0")>
    Public Sub SaveStoresTheSettingsThatANewPageReadsBack(simbriefId As String, timeout As String, startOffset As String, endOffset As String, savedTimeout As String, savedStart As String, savedEnd As String)
        Dim settings As frmSettings = SettingsFor(New AC004_SendControls(), simbriefId, timeout)
        settings.txtStartOffset.Text = startOffset
        settings.txtEndOffset.Text = endOffset
        settings.btnSave.PerformClick()
        ' A valid save closes the dialog, which disposes it.
        Assert.True(settings.IsDisposed)

        ' A new page reads laststate.ini from the same folder, so the values must survive the
        ' round trip.
        Dim restarted As New AC004_SendControls()
        Assert.Equal({simbriefId, savedTimeout, savedStart, savedEnd}, {restarted.simbriefId, CStr(restarted.simbriefTO), CStr(restarted.minMinAdj), CStr(restarted.minMaxAdj)})
    End Sub

    <Fact>
    Public Sub SaveKeepsTheDialogOpenForATimeoutOutOfRange()
        Dim page As New AC004_SendControls()
        Using settings As frmSettings = SettingsFor(page, "123456", "10")
            ' A timeout of 10 lies below the range of 20 to 300 that the message gives.
            Assert.Equal("Simbrief value from 20 to 300 acceptable", MessageShownBy(AddressOf settings.btnSave.PerformClick))
            Assert.False(settings.IsDisposed)
            ' Nothing is stored when the check fails: the page keeps its empty id and no file is
            ' written.
            Assert.Equal("", page.simbriefId)
            Assert.False(File.Exists("laststate.ini"))
        End Using
    End Sub

    <Fact>
    Public Sub LicenceRulesRefuseAWrongKeyAndCheckEmails()
        Using license As New frmLicense()
            ' Compares the hash of "abc" with its known lowercase hexadecimal digest.
            Assert.Equal("900150983cd24fb0d6963f7d28e17f72", license.GetMD5Hash("abc"))
            Assert.False(license.validateRegister(New String("0"c, 32), "pilot@example.com", license.GetInsID()))
            ' An address without "@" is refused.
            Assert.True(license.IsValidEmail("pilot@example.com"))
            Assert.False(license.IsValidEmail("pilot.example.com"))
        End Using
    End Sub
End Class
