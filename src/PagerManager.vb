Imports System.IO

''' <summary>
''' Holds the pager profiles and reads and writes them as an INI file: an [Id] section a pager,
''' then its Name= and param1= to param4= lines.
''' </summary>
Public Class PagerManager
    Public Shared ReadOnly Property Instance As New PagerManager
    Public ReadOnly Property Pagers As New List(Of Pager)

    ''' <summary>Replaces the profiles with those of the file; a missing file holds none.</summary>
    Public Sub LoadProfiles(fileName As String)
        Pagers.Clear()
        If Not File.Exists(fileName) Then Return
        Dim pager As Pager = Nothing
        For Each line As String In File.ReadAllLines(fileName)
            line = line.Trim()
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                pager = New Pager With {.Id = line.Substring(1, line.Length - 2)}
                Pagers.Add(pager)
            ElseIf pager IsNot Nothing AndAlso line.Contains("=") Then
                Dim value As String = line.Substring(line.IndexOf("="c) + 1)
                Select Case line.Substring(0, line.IndexOf("="c))
                    Case "Name" : pager.Name = value
                    Case "param1" : pager.param1 = value
                    Case "param2" : pager.param2 = value
                    Case "param3" : pager.param3 = value
                    Case "param4" : pager.param4 = value
                End Select
            End If
        Next
    End Sub

    Public Sub SaveProfiles(fileName As String)
        Dim lines As New List(Of String)
        For Each pager As Pager In Pagers
            lines.AddRange({"[" + pager.Id + "]", "Name=" + pager.Name, "param1=" + pager.param1,
                            "param2=" + pager.param2, "param3=" + pager.param3, "param4=" + pager.param4})
        Next
        File.WriteAllLines(fileName, lines)
    End Sub
End Class
