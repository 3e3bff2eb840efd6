Public Class AFCH

End Class
