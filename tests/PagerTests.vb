Imports FSUIPCExampleCode_VB.AdvancedConcepts

Public Class PagerTests
    Public Sub New()
        UseNewFolder()
        ' AC004_SendControls loads pager.ini from the working folder, so the copy beside the tests
        ' is placed in the new folder.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pager.ini"), "pager.ini")
    End Sub

    Private Shared Function SaveEdits(pagerId As String) As String
        Using pagerEdit As New frmPagerEdit()
            ' The parameter boxes are set after setContext, so the values typed for saving are a
            ' to d.
            pagerEdit.setContext(pagerId, "Pager", "", "", "", "")
            pagerEdit.txtParam1.Text = "a"
            pagerEdit.txtParam2.Text = "b"
            pagerEdit.txtParam3.Text = "c"
            pagerEdit.txtParam4.Text = "d"
            pagerEdit.Show()
            Return MessageShownBy(AddressOf pagerEdit.btnPagerSave.PerformClick)
        End Using
    End Function

    <Fact>
    Public Sub SaveWritesTheChosenPagerToPagerIni()
        ' The page is built only for its constructor, which loads pager.ini into
        ' PagerManager.Instance.
        Dim page As New AC004_SendControls()
        Dim chosen As Pager = PagerManager.Instance.Pagers.First()
        Assert.Equal("Pager configuration saved", SaveEdits(chosen.Id))

        ' Reloading reads the written file rather than the list in memory.
        PagerManager.Instance.LoadProfiles("pager.ini")
        Dim saved As Pager = PagerManager.Instance.Pagers.Single(Function(p) p.Id = chosen.Id)
        Assert.Equal({chosen.Name, "a", "b", "c", "d"}, {saved.Name, saved.param1, saved.param2, saved.param3, saved.param4})
    End Sub

    <Fact>
    Public Sub SaveReportsAPagerThatIsNotThere()
        ' Built only so that its constructor loads the profiles before the save.
        Dim page As New AC004_SendControls()
        Assert.Equal("pager not found.", SaveEdits("no such pager"))
    End Sub
End Class
