''' <summary>
''' The rich text box of the RTF pages; no Windows DLL is loaded, so it is the plain RichTextBox.
''' </summary>
Public Class RichTextBox5
    Inherits RichTextBox
End Class
