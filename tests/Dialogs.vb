Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Dialogs
    ''' <summary>Works in a new empty folder, as the program works in its own.</summary>
    Sub UseNewFolder()
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Sub

    ''' <summary>Runs the action, closes the message box that it shows and returns the message.</summary>
    Function MessageShownBy(action As Action) As String
        Dim message As String = Nothing
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                        Dim text As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        If text IsNot Nothing Then
                            message = CStr(text.GetValue(box))
                            box.Close()
                        End If
                    Next
                End Sub
            closer.Start()
            action()
        End Using
        Return message
    End Function
End Module
