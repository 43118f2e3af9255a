Public Class PTH

End Class
