Imports System.IO

Namespace AdvancedConcepts
''' <summary>
''' Holds the settings and licence that frmSettings and frmLicense edit, saved between runs in
''' laststate.ini, and the pager profiles of pager.ini that frmPagerEdit edits.
''' </summary>
Public Class AC004_SendControls
    ''' <summary>
    ''' A relative path, so the settings live in the working folder; updateLastState writes the file
    ''' and readLastState reads it.
    ''' </summary>
    Private Const LastStateFile As String = "laststate.ini"

    Public licenseKey As String = ""
    Public licenseEmail As String = ""
    Public simbriefId As String = ""
    Public simbriefTO As Integer
    Public minMinAdj As Integer
    Public minMaxAdj As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the designer.
        InitializeComponent()

        ' readLastState must run before processLicense, which checks the key and e-mail that it
        ' loads; with no file both stay empty.
        readLastState()
        processLicense()
        ' PagerManager.Instance is shared and LoadProfiles clears its list first, so each new page
        ' replaces the profiles that earlier pages loaded.
        PagerManager.Instance.LoadProfiles("pager.ini")
        lstPagers.DisplayMember = "Name"
        lstPagers.Items.AddRange(PagerManager.Instance.Pagers.ToArray())
    End Sub

    ''' <summary>Saves the settings and licence as key=value lines.</summary>
    Public Sub updateLastState()
        ' Overwrites the file with one key=value line per setting; since readLastState splits each
        ' line at its first "=", a value such as "a=b" reads back whole.
        File.WriteAllLines(LastStateFile, {"licenseKey=" + licenseKey, "licenseEmail=" + licenseEmail, "simbriefId=" + simbriefId,
                                           "simbriefTO=" & simbriefTO, "minMinAdj=" & minMinAdj, "minMaxAdj=" & minMaxAdj})
    End Sub

    Private Sub readLastState()
        If Not File.Exists(LastStateFile) Then Return
        ' Lines without "=" are skipped; a key that appears twice makes ToDictionary throw.
        Dim values As Dictionary(Of String, String) = File.ReadAllLines(LastStateFile).Where(Function(line) line.Contains("=")).
            ToDictionary(Function(line) line.Substring(0, line.IndexOf("="c)), Function(line) line.Substring(line.IndexOf("="c) + 1))
        ' All six keys must be present or the lookup throws KeyNotFoundException, and the last
        ' three must convert with CInt.
        licenseKey = values("licenseKey")
        licenseEmail = values("licenseEmail")
        simbriefId = values("simbriefId")
        simbriefTO = CInt(values("simbriefTO"))
        minMinAdj = CInt(values("minMinAdj"))
        minMaxAdj = CInt(values("minMaxAdj"))
    End Sub

    ''' <summary>Shows whether the saved key registers this installation.</summary>
    Public Sub processLicense()
        ' The dialog is built only to run its check and is disposed once the label is set.
        Using license As New frmLicense()
            If license.validateRegister(licenseKey, licenseEmail, license.GetInsID()) Then
                lblLicense.Text = "Registered to " + licenseEmail
            Else
                lblLicense.Text = "Unregistered copy"
            End If
        End Using
    End Sub

    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click
        Using settings As New frmSettings()
            settings.txtSimbriefID.Text = simbriefId
            settings.txtSimbriefTO.Text = simbriefTO
            settings.txtStartOffset.Text = minMinAdj
            settings.txtEndOffset.Text = minMaxAdj
            settings.setContext(Me)
            settings.ShowDialog(Me)
        End Using
    End Sub

    Private Sub btnRegister_Click(sender As Object, e As EventArgs) Handles btnRegister.Click
        Using license As New frmLicense()
            license.setContext(Me)
            license.ShowDialog(Me)
        End Using
    End Sub

    Private Sub btnEditPager_Click(sender As Object, e As EventArgs) Handles btnEditPager.Click
        ' With no row chosen SelectedItem is Nothing, CType keeps it Nothing, and the click does
        ' nothing.
        Dim pager As Pager = CType(lstPagers.SelectedItem, Pager)
        If pager Is Nothing Then Return
        Using pagerEdit As New frmPagerEdit()
            ' The dialog receives the profile's Id, name and parameters rather than the Pager
            ' object.
            pagerEdit.setContext(pager.Id, pager.Name, pager.param1, pager.param2, pager.param3, pager.param4)
            pagerEdit.ShowDialog(Me)
        End Using
    End Sub
End Class
End Namespace
