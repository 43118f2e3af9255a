Public Class PTD

End Class
