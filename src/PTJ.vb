Public Class PTJ

End Class
