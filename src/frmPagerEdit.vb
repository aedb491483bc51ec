''' <summary>
''' Edits the four text parameters of one pager. setContext must run first, since it fills the
''' fields and stores the id that savePager uses to look up the pager in PagerManager's list. Saving
''' copies the fields back onto that pager, writes the profiles to pager.ini, then closes the form.
''' </summary>
Public Class frmPagerEdit
    ''' <summary>
    ''' Set only by setContext; savePager compares it against each pager's Id.
    ''' </summary>
    Dim strPagerId As String

    Private Sub PagerEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Public Sub setContext(pagerId As String, pagerName As String, param1 As String, param2 As String, param3 As String, param4 As String)
        strPagerId = pagerId
        lblPagerName.Text = "Pager Settings for " + pagerName
        Me.Text = "Pager Settings - " + pagerName
        Me.txtParam1.Text = param1
        txtParam2.Text = param2
        txtParam3.Text = param3
        txtParam4.Text = param4
    End Sub

    Private Sub btnPagerSave_Click(sender As Object, e As EventArgs) Handles btnPagerSave.Click
        ' The form closes after savePager even when no pager matched, so the edits are then
        ' dropped.
        savePager(Me.txtParam1.Text, txtParam2.Text, txtParam3.Text, txtParam4.Text)
        Me.Close()



    End Sub
    Sub savePager(param1 As String, param2 As String, param3 As String, param4 As String)

        ' Takes the first pager with a matching Id, so any later duplicates are never updated.
        Dim pager As Pager = PagerManager.Instance.Pagers.FirstOrDefault(Function(p) p.Id = strPagerId)

        If pager IsNot Nothing Then
            pager.param1 = param1
            pager.param2 = param2
            pager.param3 = param3
            pager.param4 = param4

            ' Called only after all four fields are assigned, so the write includes every change.
            PagerManager.Instance.SaveProfiles("pager.ini")
            MessageBox.Show("Pager configuration saved")
        Else
            MessageBox.Show("pager not found.")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
