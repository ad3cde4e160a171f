Public Class Dummy
End Class
