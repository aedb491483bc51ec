''' <summary>
''' Settings dialog; edits reach the page that opened it only when Save succeeds.
''' </summary>
Public Class frmSettings
    ''' <summary>
    ''' Set only by setContext and read only by the Save handler; the Cancel path never touches it.
    ''' </summary>
    Private parentPage As AdvancedConcepts.AC004_SendControls
    ''' <summary>
    ''' Must be called before Save is clicked, since Save writes straight into that page.
    ''' </summary>
    Public Sub setContext(ByRef frmParent As AdvancedConcepts.AC004_SendControls)
        ' The field keeps the page object the argument pointed to at call time.
        parentPage = frmParent
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' True exactly when the SimBrief ID box is non-empty, and every check below is enforced
        ' only then; with an empty ID, the chain falls straight through to saving.
        Dim requiredSimbrief As Boolean = False
        If txtSimbriefID.Text = "" Then
            requiredSimbrief = False
        Else
            requiredSimbrief = True
        End If
        If txtSimbriefTO.Text = "" And requiredSimbrief = True Then
            MessageBox.Show("Simbrief timeout is required. Value from 20 to 300 acceptable")
        Else
            If Not IsNumeric(txtSimbriefTO.Text) And requiredSimbrief = True Then
                MessageBox.Show("Simbrief timeout must be number")
            Else
                ' AndAlso keeps CInt from running when the ID is empty. The earlier IsNumeric
                ' check covers the required case. The range is inclusive, and CInt rounds first,
                ' so "19.6" becomes 20 and passes, while "19.4" becomes 19 and is rejected.
                If requiredSimbrief = True AndAlso (Not (CInt(txtSimbriefTO.Text) >= 20 And CInt(txtSimbriefTO.Text) <= 300)) Then
                    MessageBox.Show("Simbrief value from 20 to 300 acceptable")
                Else
                    If txtStartOffset.Text = "" And requiredSimbrief = True Then
                        MessageBox.Show("Block duration start offset is required. Zero or any positif number is acceptible")
                    Else
                        If Not IsNumeric(txtStartOffset.Text) And requiredSimbrief = True Then
                            MessageBox.Show("Block duration start offset must be number")
                        Else
                            ' Zero passes, and -1 is rejected; the end offset below gets no range
                            ' check, so negative values are accepted there.
                            If requiredSimbrief = True AndAlso (CInt(txtStartOffset.Text) < 0) Then
                                MessageBox.Show("Block duration start offset value must be a zero or positive number")
                            Else
                                If txtEndOffset.Text = "" And requiredSimbrief = True Then
                                    MessageBox.Show("Block duration end offset is required. Any positif or negative number is acceptible")
                                Else
                                    If Not IsNumeric(txtEndOffset.Text) And requiredSimbrief = True Then
                                        MessageBox.Show("Block duration end offset must be number")
                                    Else
                                        ' The page's fields are set before updateLastState so
                                        ' that it saves the new values; a box that holds no number
                                        ' (allowed only with an empty ID) keeps its saved value.
                                        parentPage.minMinAdj = If(IsNumeric(txtStartOffset.Text), CInt(txtStartOffset.Text), parentPage.minMinAdj)
                                        parentPage.minMaxAdj = If(IsNumeric(txtEndOffset.Text), CInt(txtEndOffset.Text), parentPage.minMaxAdj)
                                        ' Range checks are skipped with an empty ID, so a numeric
                                        ' timeout such as 5 is stored unchanged in that case.
                                        parentPage.simbriefTO = If(IsNumeric(txtSimbriefTO.Text), CInt(txtSimbriefTO.Text), parentPage.simbriefTO)
                                        ' Stored even when empty, which is the state that lets the
                                        ' checks above be bypassed on the next save.
                                        parentPage.simbriefId = txtSimbriefID.Text
                                        parentPage.updateLastState()
                                        ' The dialog closes only here; each failed check shows a
                                        ' message and leaves the dialog open with its inputs
                                        ' intact.
                                        Me.Close()
                                    End If
                                End If
                            End If
                        End If
                    End If

                End If
            End If
        End If
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Closes without writing to the page, so all edits are discarded.
        Me.Close()
    End Sub

    Private Sub frmSettings_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
