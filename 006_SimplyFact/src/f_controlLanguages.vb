''' <summary>
''' Declares this class with no members of its own.
''' </summary>
Public Class f_controlLanguages

End Class
