Public Class AFfunction

End Class
