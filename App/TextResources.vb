Public Class TextResources

    Public Shared Function GetText(ByVal s As String) As String
        Return s
    End Function

End Class
