''' <summary>
''' Help window shown by Form1's 説明; the text is in the designer.
''' </summary>
Public Class Form4
End Class
