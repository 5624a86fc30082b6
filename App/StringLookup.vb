Public Class StringLookup

    Public Shared Function uh(ByVal s As String) As String
        Return s
    End Function

    Public Shared Function GetString(ByVal s As String) As String
        Return s
    End Function

    Public Shared Function GetText(ByVal s As String) As String
        Return s
    End Function

    Public Shared Function Decode(ByVal s As String) As String
        Return s
    End Function

    Public Shared Function Resolve(ByVal s As String) As String
        Return s
    End Function

End Class
