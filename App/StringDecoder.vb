''' <summary>
''' Restores text by undoing a per-character XOR keyed on position and length, returning the
''' interned result.
''' </summary>
Public Class StringDecoder
Public Shared Function DecodeString(ByVal s As String) As String


        Dim l As Integer = s.Length


        Dim t(l - 1) As Char

        For i As Integer = 0 To l - 1

            Dim c As Integer = AscW(s(i))
            ' The low byte is XORed with l - i and the high byte with i; for l = 3 and i = 0, the
            ' low byte is XORed with 3.
            Dim lo As Byte = CByte((c Xor (l - i)) And &HFF)
            Dim hi As Byte = CByte(((c >> 8) Xor i) And &HFF)
            t(i) = ChrW((CInt(hi) << 8) Or lo)


        Next


        Return String.Intern(New String(t))


    End Function

End Class
