' Stand-in for qck.exe, the outside DOS-era tool that the Tools window (MainForm2) starts; the tool can't be had.
' It reads 1COM.bat in its working folder and exits 0 when the file holds commands, 2 (wrong file format) when it is missing or empty.
Module qck

    Function Main() As Integer
        If System.IO.File.Exists("1COM.bat") AndAlso System.IO.File.ReadAllText("1COM.bat").Trim() <> "" Then Return 0
        Return 2
    End Function

End Module
