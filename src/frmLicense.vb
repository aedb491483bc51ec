Imports System.Management
Imports System.Security.Cryptography
Imports System.Text
Imports FSUIPCExampleCode_VB.AdvancedConcepts

Public Class frmLicense


    ''' <summary>
    ''' Parent form that receives the accepted key and email, so setContext must be called before a
    ''' registration can succeed.
    ''' </summary>
    Dim frmMain As AC004_SendControls

    Public Sub setContext(ByRef frmParent As AC004_SendControls)
        frmMain = frmParent
    End Sub


    Private Sub frmLicense_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' validateRegister later reads this text box, so the ID checked is the one shown when the
        ' form loads.
        txtInsId.Text = GetInsID()
    End Sub

    ''' <summary>
    ''' Puts a fixed string between the processor ID and the baseboard serial, then hashes the
    ''' result into a 32-character lowercase hex ID. A failed lookup contributes "UNKNOWN", so an ID
    ''' is still produced.
    ''' </summary>
    Public Function GetInsID() As String
        Dim hashID As String = GetWMI("Win32_Processor", "ProcessorId")
        Dim board As String = GetWMI("Win32_BaseBoard", "SerialNumber")

        Dim finalstring = hashID + "LICENSE_SALT_PLACEHOLDER" + board
        Return GetMD5Hash(finalstring)
    End Function

    Private Function GetWMI(className As String, propertyName As String) As String
        Try
            ' Only the first returned instance is used. No instances, a query error or a null
            ' property value (its ToString throws) all lead to "UNKNOWN".
            Dim mos As New ManagementObjectSearcher("SELECT " + propertyName + " FROM " + className)

            For Each moc As ManagementObject In mos.Get()
                Return moc(propertyName).ToString().Trim()
            Next
        Catch ex As Exception
        End Try

        Return "UNKNOWN"
    End Function

    ''' <summary>
    ''' Each of MD5's 16 bytes becomes two lowercase hex digits, giving 32 characters; for example,
    ''' byte 10 becomes "0a".
    ''' </summary>
    Public Function GetMD5Hash(input As String) As String
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(input)
        Using md5Hasher As MD5 = MD5.Create()
            Dim hash As Byte() = md5Hasher.ComputeHash(bytes)
            Dim sb As New StringBuilder()
            For Each b As Byte In hash
                sb.Append(b.ToString("x2"))
            Next
            Return sb.ToString()
        End Using
    End Function

    Private Sub btnReg_Click(sender As Object, e As EventArgs) Handles btnReg.Click
        Dim licenseEmail As String = txtEmail.Text
        Dim licenseKey As String = txtLicenseKey.Text

        ' Checks run in order, and the first failure shows its message and stops the handler.
        If txtEmail.Text = "" Then
            MessageBox.Show("Enter email address")
            Return
        End If

        If IsValidEmail(txtEmail.Text) = False Then
            MessageBox.Show("Email address not valid")
            Return
        End If

        If txtLicenseKey.Text = "" Then
            MessageBox.Show("Enter license key")
            Return
        End If

        ' The 32-character length matches GetMD5Hash output; the trimmed key is what gets
        ' validated and stored.
        If Len(Trim(txtLicenseKey.Text)) <> 32 Then
            MessageBox.Show("License key must be 32 characters in length")
            Return
        End If


        If validateRegister(Trim(licenseKey), Trim(licenseEmail), txtInsId.Text) = True Then

            frmMain.licenseKey = Trim(txtLicenseKey.Text)
            frmMain.licenseEmail = Trim(txtEmail.Text)

            ' The parent's state is updated before the license is processed.
            frmMain.updateLastState()
            frmMain.processLicense()

            MessageBox.Show("Registered!!!")
            Close()
        Else
            MessageBox.Show("incorrect license key")
        End If
    End Sub

    Public Function validateRegister(licenseKey As String, licenseEmail As String, insID As String) As Boolean

        ' The key must equal the hash of email, fixed string and installation ID, which ties it to
        ' both that email and that machine. The comparison is case-sensitive, so uppercase hex
        ' digits fail.
        If licenseKey = GetMD5Hash(licenseEmail + "LICENSE_SALT_PLACEHOLDER" + insID) Then
            Return True
        End If
        Return False
    End Function

    Public Function IsValidEmail(email As String) As Boolean
        Try
            ' The constructor throws on malformed input, and any exception yields False.
            Dim mailAddress As New System.Net.Mail.MailAddress(email)
            Return True
        Catch
            Return False
        End Try
    End Function


    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim WebAddress As String = "https://registration.example/register.html"
        Dim ps As New ProcessStartInfo(WebAddress)
        ps.UseShellExecute = True ' Important for handling URLs correctly
        Process.Start(ps)
    End Sub

    ''' <summary>
    ''' Closes the form without registering.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
