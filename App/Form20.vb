Public Class Form20

End Class
