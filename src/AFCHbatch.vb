''' <summary>
''' Declares the AFCHbatch class with no members of its own.
''' </summary>
Public Class AFCHbatch

End Class
