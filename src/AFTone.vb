''' <summary>
''' Declares the AFTone class with no members of its own.
''' </summary>
Public Class AFTone

End Class
