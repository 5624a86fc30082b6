' Stand-in for the Windows profile API of kernel32 (GetPrivateProfileString / WritePrivateProfileString),
' which Mono does not have. IniFile's calls bind to this module. Files are read and written in code page 1252;
' names are matched as the Ansi marshalling hands them to the API, converted to code page 1252.
Imports System.IO
Imports System.Text

Module Kernel32

    Private ReadOnly Ansi As Encoding = Encoding.GetEncoding(1252)

    Private Function AnsiText(ByVal text As String) As String
        Return If(text Is Nothing, Nothing, Ansi.GetString(Ansi.GetBytes(text)))
    End Function

    Private Function FindSection(ByVal lines As List(Of String), ByVal section As String) As Integer
        For i As Integer = 0 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") AndAlso String.Equals(t.Substring(1, t.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    Private Function SectionEnd(ByVal lines As List(Of String), ByVal start As Integer) As Integer
        Dim i As Integer = start + 1
        While i < lines.Count AndAlso Not lines(i).TrimStart().StartsWith("[")
            i += 1
        End While
        Return i
    End Function

    Private Function FindKey(ByVal lines As List(Of String), ByVal start As Integer, ByVal key As String) As Integer
        For i As Integer = start + 1 To SectionEnd(lines, start) - 1
            Dim eq As Integer = lines(i).IndexOf("="c)
            If eq >= 0 AndAlso String.Equals(lines(i).Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    Private Function ReadLines(ByVal fileName As String) As List(Of String)
        If Not File.Exists(fileName) Then Return New List(Of String)
        Return New List(Of String)(File.ReadAllLines(fileName, Ansi))
    End Function

    Public Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        lpAppName = AnsiText(lpAppName) : lpKeyName = AnsiText(lpKeyName)
        Dim value As String = If(lpDefault, "")
        Dim lines As List(Of String) = ReadLines(lpFileName)
        Dim s As Integer = FindSection(lines, lpAppName)
        If s >= 0 Then
            Dim k As Integer = FindKey(lines, s, lpKeyName)
            If k >= 0 Then value = lines(k).Substring(lines(k).IndexOf("="c) + 1).Trim()
        End If
        If value.Length > nSize - 1 Then value = value.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString = value
        Return value.Length
    End Function

    Public Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        lpAppName = AnsiText(lpAppName) : lpKeyName = AnsiText(lpKeyName)
        Dim lines As List(Of String) = ReadLines(lpFileName)
        Dim before As String() = lines.ToArray()
        Dim s As Integer = FindSection(lines, lpAppName)
        If lpKeyName Is Nothing Then
            If s >= 0 Then lines.RemoveRange(s, SectionEnd(lines, s) - s)
        Else
            Dim k As Integer = If(s >= 0, FindKey(lines, s, lpKeyName), -1)
            If lpString Is Nothing Then
                If k >= 0 Then lines.RemoveAt(k)
            ElseIf k >= 0 Then
                lines(k) = lpKeyName & "=" & lpString
            Else
                If s < 0 Then
                    lines.Add("[" & lpAppName & "]")
                    s = lines.Count - 1
                End If
                Dim e As Integer = SectionEnd(lines, s)
                While e > s + 1 AndAlso lines(e - 1).Trim() = ""
                    e -= 1
                End While
                lines.Insert(e, lpKeyName & "=" & lpString)
            End If
        End If
        If lines.SequenceEqual(before) Then Return 1
        Try
            File.WriteAllLines(lpFileName, lines, Ansi)
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
            Return 0
        End Try
        Return 1
    End Function

    Public Function WritePrivateProfileIntvalue(ByVal lpAppName As String, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer
        Return WritePrivateProfileString(lpAppName, Nothing, Nothing, lpFileName)
    End Function

    Public Function DeleteProfileSection(ByVal lpAppName As String, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer
        Return WritePrivateProfileString(lpAppName, Nothing, Nothing, lpFileName)
    End Function

End Module
