''' <summary>
''' Declares the AFabout class with no members of its own.
''' </summary>
Public Class AFabout

End Class
