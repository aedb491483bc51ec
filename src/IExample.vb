''' <summary>
''' A page that the main window hosts: it is started when shown and stopped when left.
''' </summary>
Public Interface IExample
    Sub StartExample()
    Sub StopExample()
    Sub Hide()
    Sub Show()
    Property Name As String
    Property Parent As Control
End Interface
