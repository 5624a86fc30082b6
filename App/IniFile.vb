Partial Public Class IniFile

    '''<summary>
    '''  Speicherort der INI-Datei
    '''</summary>
    Public Pfad As String

    '''<summary>
    '''  Einen String von einer INI-Datei aus dem Windowssystem holen
    '''</summary>
    Public Function ReadIniValue(ByVal section As String, ByVal key As String, Optional ByVal defaultValue As String = "", Optional bufferSize As Integer = 1024) As String
        If Pfad = "" Then
            MsgBox("" & section & ":" & key, MsgBoxStyle.Exclamation, "")
            ReadIniValue = ""
            Exit Function
        End If
        If Not System.IO.File.Exists(Pfad) Then
            MsgBox("" & Pfad & "" & section & "" & key, MsgBoxStyle.Exclamation, "")
            ReadIniValue = ""
            Exit Function
        End If
        Dim buffer As String = Space(bufferSize)
        Dim length As Integer = GetPrivateProfileString(section, key, defaultValue, buffer, bufferSize, Pfad)
        ReadIniValue = Left$(buffer, length)
    End Function

    '''<summary>
    '''  Einen Tring in eine INI-Datei ins Windowssystem schreiben
    '''</summary>
    Public Sub WriteIniValue(ByVal section As String, ByVal key As String, ByVal value As String)
        If Pfad = "" Then
            MsgBox("" & section & ":" & key, MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        Dim folder = System.IO.Path.GetDirectoryName(Pfad)
        If Not System.IO.Directory.Exists(folder) Then
            MsgBox("" & folder & "" & section & "" & key, MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        WritePrivateProfileString(section, key, value, Pfad)
    End Sub

    '''<summary>
    '''  Einen Tring in eine INI-Datei ins Windowssystem schreiben, als Standart gibt es null, der String wird also gelöscht
    '''</summary>
    Public Sub DeleteIniKey(ByVal section As String, ByVal key As String)
        If Pfad = "" Then
            MsgBox("" & section & ":" & key, MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        Dim folder = System.IO.Path.GetDirectoryName(Pfad)
        If Not System.IO.Directory.Exists(folder) Then
            MsgBox("" & folder & "" & section & "" & key, MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        WritePrivateProfileString(section, key, Nothing, Pfad)
    End Sub

    '''<summary>
    '''  Die gesamte Section löschen
    '''</summary>
    Public Sub DeleteIniSection(ByVal section As String)
        If Pfad = "" Then
            MsgBox("" & section, MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        If Not System.IO.File.Exists(Pfad) Then
            MsgBox("" & Pfad & "", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        WritePrivateProfileIntvalue(section, 0, 0, Pfad)
    End Sub


    '''<summary>
    '''  Die INI-Datei Sichern
    '''</summary>
    Public Sub CopyIniFile(ByVal targetPath As String, Optional ByVal showMessage As Boolean = False)
        If Pfad = "" Then
            If showMessage Then
                MsgBox("", MsgBoxStyle.Exclamation, "")
            End If
            Exit Sub
        End If

        'Den Dateiordnerpfadteil des Ziels extrahieren für die Sicherheitsprüfung
        Dim folder = System.IO.Path.GetDirectoryName(targetPath)


        If Not System.IO.Directory.Exists(folder) Then
            If showMessage Then
                MsgBox(targetPath & "", MsgBoxStyle.Exclamation, "")
            End If
            Exit Sub
        End If

        'File.Copy zum Kopieren der Datei außerhalb von Pfad mit Pfad (Mit der nicht Chronistischen Variable) als Neuer Pfad um die Datei zu kopieren
        System.IO.File.Copy(Pfad, targetPath)
    End Sub

    '''<summary>
    '''  Die INI-Datei löschen
    '''</summary>
    Private Sub DeleteIniFile(Optional ByVal showMessage As Boolean = False)
        If Pfad = "" Then
            If showMessage Then
                MsgBox("", MsgBoxStyle.Exclamation, "")
            End If
            Exit Sub
        End If

        If Not System.IO.File.Exists(Pfad) Then
            If showMessage Then
                MsgBox(Pfad & "", MsgBoxStyle.Exclamation, "")
            End If
            Exit Sub
        End If

        System.IO.File.Delete(Pfad)
    End Sub

End Class
