Public Class Form9

End Class
