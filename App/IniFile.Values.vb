' Reads, writes and removes entries of an INI-style file at the path held in Pfad, and copies or
' deletes that file, through the Windows profile-string API and System.IO. Each member first
' checks that Pfad is set and that the file or folder it needs exists. When a check fails, it
' returns early with an empty string or no change, after an exclamation message box (in CopyFileTo
' and DeleteFile only when showMessage is True). Pfad must be assigned before any call.
Partial Public Class IniFile


    ''' <summary>
    ''' Returns the value of Key in Section, or DefaultValue when the key is absent. Values of
    ''' BufferSize characters or more are cut to BufferSize - 1 characters, since the API keeps room
    ''' for a terminating null.
    ''' </summary>
    Public Function ReadValue(ByVal Section As String, ByVal Key As String, Optional ByVal DefaultValue As String = "", Optional ByVal BufferSize As Integer = 1024) As String 'Auslesen

        Dim Length As Integer
        Dim RetStr As String
        Dim neu() As String
        If Pfad = "" Then
            MsgBox("Vor einem Schreib bzw. Lesevorgang muss die Datei mit einem Verzeichnis und Name angegeben werden." & vbNewLine & " Pfad = Pfad & Dateinamen" & vbNewLine & "Soll eine leere Datei erstellt werden CreateFile..." & vbNewLine & "Bei diesem Vorgang gelesen : " & Section & "" & Key, MsgBoxStyle.Exclamation, "")
            Return ""
        End If
        ' A missing file is reported by joining a decoded text with the path, section and key;
        ' neu(2) and neu(4) stay empty, so the parts meet without separators.
        If Not System.IO.File.Exists(Pfad) Then
            ReDim neu(5)
            neu(0) = StringDecoder.DecodeString("9ĕȞ͚ИԖؐܓࠒऑ" & ChrW(&HA11) & "ଗటക๏༧ဣᄥቆጮᐈᔜᘂᜏᡅᤁᨛᬑᰕᴉḺἬ" & ChrW(&H2029) & "ⅼ∺⌯" & ChrW(&H243F) & "╸☳✿⠰⤧⨶⬿ⱱⴂ⸪⼭〥ㄢ㈮㌸㑩㔦㘮㜥㠭㤰㩭㭢㰅㴥㹌㽖䁜䅐䉙䌚䑐䕋䙃䜖䡑䥕䩀䬒䱰䵅乜佂偈兟剎卄吉啌噂坕堅女婆子展嵅幬弾恳慵扸捲摭攸智柠桲楸橺歱汹派渂漄瀀焆牂獄瑀甥癃睧硱祡穪笸簡")
            neu(1) = Pfad
            neu(2) = ""
            neu(3) = Section
            neu(4) = ""
            neu(5) = Key
            MsgBox(String.Concat(neu), MsgBoxStyle.Exclamation, "")
            Return ""
        End If

        ' The API writes into a preallocated string, so RetStr is first filled with BufferSize
        ' spaces. Length is the count of characters actually copied, and Left drops the unused
        ' tail; for example, the value "abc" with BufferSize 1024 gives Length 3 and returns
        ' "abc".
        RetStr = Space(BufferSize)

        Length = GetPrivateProfileString(Section, Key, DefaultValue, RetStr, BufferSize, Pfad)

        Return (Microsoft.VisualBasic.Left(RetStr, Length))


    End Function
    ''' <summary>
    ''' Writes Value under Key in Section, adding the section or key when it is absent.
    ''' </summary>
    Public Sub WriteValue(ByVal Section As String, ByVal Key As String, ByVal Value As String)
        Dim lastfolder As String
        Dim neu() As String
        If Pfad = "" Then
            MsgBox("Vor einem Schreib bzw. Lesevorgang muss die Datei mit einem Verzeichnis und Name angegeben werden." & vbNewLine & " Pfad = Pfad & Dateinamen" & vbNewLine & "Soll eine leere Datei erstellt werden CreateFile..." & vbNewLine & "Bei diesem Vorgang gelesen : " & Section & "" & Key, MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        ' Only the folder is checked, not the file, because WritePrivateProfileString creates a
        ' missing file but not a missing directory.
        lastfolder = System.IO.Path.GetDirectoryName(Pfad)
        If Not System.IO.Directory.Exists(lastfolder) Then
            ReDim neu(5)
            neu(0) = StringDecoder.DecodeString("ÐǺ˷αӱס۩ߨ࣫৮૨௬೦" & ChrW(&HDE2) & ChrW(&HEA6) & "࿊ჶᇧዬᏤᓲᕟᘘខ" & ChrW(&H180E) & "ᥛ᨞ᬐᰝᵗḿἻ‽⅞∶⌐␄┊☇❍⠉⤓⨙⬝Ⰱⴂ⸔⼑い" & ChrW(&H3102) & "㈗㌇㑀㔻㘷㜸㠯㤾㨷㭹㰊㴲㸵㼽䀺䄶䈠䍱䐾䔦䘭䜥䠸䥥䩪䬍䰭䴴丮伤倨儡剢匨吳啋嘞坙塝奈娚孪屛嵟幄彐恝慑扗损搐敋晋杞栌楼橏歛汜浂湕漅灊煊牁獉瑔甿癳矫硻祷穳筺籰紹縛缟耙脙艔荴葸蕣虫蝣表襮詸謩豇赵蹢轫遡酱鈸錡")
            neu(1) = lastfolder
            neu(2) = ""
            neu(3) = Section
            neu(4) = ""
            neu(5) = Key
            MsgBox(String.Concat(neu), MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        WritePrivateProfileString(Section, Key, Value, Pfad)

    End Sub
    Public Sub DeleteValue(ByVal Section As String, ByVal Key As String)

        Dim text As String
        Dim neu() As String
        Dim lastfolder As String
        If Pfad = "" Then
            MsgBox("Vor einem Schreib bzw. Lesevorgang muss die Datei mit einem Verzeichnis und Name angegeben werden." & vbNewLine & " Pfad = Pfad & Dateinamen" & vbNewLine & "Soll eine leere Datei erstellt werden CreateFile..." & vbNewLine & "Bei diesem Vorgang gelesen : " & Section & "" & Key, MsgBoxStyle.Exclamation, "")

            Exit Sub
        End If
        lastfolder = System.IO.Path.GetDirectoryName(Pfad)
        If Not System.IO.Directory.Exists(lastfolder) Then
            ReDim neu(5)
            neu(0) = StringDecoder.DecodeString("ÖǸ˵ίӯף࣭۫߮৬૪" & ChrW(&HBE2) & "೨" & ChrW(&HDE0) & ChrW(&HEA4) & "࿌ჰᇥዮጚᐌᕝᘚជ᠈ᥙ" & ChrW(&H1A1C) & "ᬞᰓᵕḽἽ※⅜∴⌎␚┈★❋⠏⤑⨛⬓Ⰿⴀ⸖⼗あ" & ChrW(&H3100) & "㈕㌹㑾㔹㘵㜾㠩㤼㨵㭷㰄㴰㸷㼻䀼䄴䈢䍯䐠䔤䘯䜣䠾䥧䩨䬃䰣䴶丬伢倮儣剠卖呍啉嘜坟塛奊娘孻峀嵆幗彛恗慟成捋摋敞昌杼桏楛橜歂汕洅湊潊灁煉牔猿瑳痫登睷硳祺穰笹簛紟縙缙联腴艸荣葫蕣虨蝮衸褩詇譵豢赫蹡轱逸鄡")
            neu(1) = lastfolder
            neu(2) = ""
            neu(3) = Section
            neu(4) = ""
            neu(5) = Key
            MsgBox(String.Concat(neu), MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        ' Passing Nothing as the value makes WritePrivateProfileString remove Key from Section
        ' instead of writing a value.
        text = Nothing
        WritePrivateProfileString(Section, Key, text, Pfad)

    End Sub
    Public Sub DeleteSection(ByVal Section As String)

        If Pfad = "" Then
            MsgBox("Vor einem Schreib bzw. Lesevorgang muss die Datei mit einem Verzeichnis und Name angegeben werden." & vbNewLine & " Pfad = Pfad & Dateinamen" & vbNewLine & "Soll eine leere Datei erstellt werden CreateFile..." & vbNewLine & "Bei diesem Vorgang gelesen : " & Section, MsgBoxStyle.Exclamation, "")

            Exit Sub
        End If
        ' Unlike WriteValue and DeleteValue, this requires the file itself to exist, not only its
        ' folder.
        If Not System.IO.File.Exists(Pfad) Then
            MsgBox("Die folgende Datei wurde nicht gefunden." & vbNewLine & Pfad & vbNewLine & "Bei diesem Vorgang geschrieben :" & vbNewLine, MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        DeleteProfileSection(Section, 0, 0, Pfad)

    End Sub
    Public Sub CopyFileTo(ByVal targetPath As String, Optional ByVal showMessage As Boolean = False)
        Dim lastfolder As String
        If Pfad = "" Then
            If showMessage = True Then
                MsgBox("Vor einem Schreib bzw. Lesevorgang muss die Datei mit einem Verzeichnis und Name angegeben werden." & vbNewLine & " Pfad = Pfad & Dateinamen" & vbNewLine & "Soll eine leere Datei erstellt werden CreateFile...", MsgBoxStyle.Exclamation, "")
            End If
            Exit Sub
        End If
        ' Only the target's folder is validated; the source file's existence is not checked here.
        lastfolder = System.IO.Path.GetDirectoryName(targetPath)
        If Not System.IO.Directory.Exists(lastfolder) Then
            If showMessage = True Then
                MsgBox(targetPath & vbNewLine & "Der Ordner bzw. die Directory konnte nicht gefunden werden", MsgBoxStyle.Exclamation, "")
            End If
            Exit Sub
        End If
        ' This File.Copy overload does not overwrite, so an existing targetPath or a missing
        ' source file raises an IOException.
        System.IO.File.Copy(Pfad, targetPath)
    End Sub
    ''' <summary>
    ''' Removes the INI file itself; being Private, it is reachable only from within IniFile.
    ''' </summary>
    Private Sub DeleteFile(Optional ByVal showMessage As Boolean = False)
        If Pfad = "" Then
            If showMessage = True Then
                MsgBox("Vor einem Schreib bzw. Lesevorgang muss die Datei mit einem Verzeichnis und Name angegeben werden." & vbNewLine & " Pfad = Pfad & Dateinamen" & vbNewLine & "Soll eine leere Datei erstellt werden CreateFile...", MsgBoxStyle.Exclamation, "")
            End If
            Exit Sub
        End If
        If System.IO.File.Exists(Pfad) = False Then
            If showMessage = True Then
                MsgBox(Pfad & vbNewLine & "Die folgende Datei konnte nicht gefunden werden", MsgBoxStyle.Exclamation, "")
            End If
            Exit Sub
        End If

        System.IO.File.Delete(Pfad)

    End Sub
End Class
