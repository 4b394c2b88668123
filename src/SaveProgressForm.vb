''' <summary>
''' Form class with no members of its own in this file.
''' </summary>
Public Class SaveProgressForm

End Class
