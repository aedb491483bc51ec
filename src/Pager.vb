''' <summary>
''' One pager profile of pager.ini: its section name is the Id.
''' </summary>
Public Class Pager
    Public Property Id As String
    Public Property Name As String
    Public Property param1 As String
    Public Property param2 As String
    Public Property param3 As String
    Public Property param4 As String
End Class
