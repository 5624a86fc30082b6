' Validates and saves two kinds of station entries, a gas runtime meter (GLZ) and a gas counter,
' into the configuration file under UserPath, and decides whether a configuration with errors may
' still be loaded. Both save routines collect validation messages in Form17's RichTextBox1 and
' treat an empty box as success. If messages remain, they show Form17 with its Button2 hidden and
' write nothing. Before writing, each routine checks the chosen device name against other station
' keys and aborts at the first clash, setting the name box to "Fehler". A successful save first
' rewrites the raw file text, then writes the section values through IniFile.
Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Station number for the timer entry, stored under the key Main and required before saving.
    ''' </summary>
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents ComboBox8 As ComboBox
    Friend WithEvents MaskedTextBox13 As MaskedTextBox
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents ComboBox6 As ComboBox
    Friend WithEvents Button9 As Button
    Friend WithEvents Button8 As Button
    ''' <summary>
    ''' End pressure, saved as V2; it is set to "1" when left empty.
    ''' </summary>
    Friend WithEvents TextBox45 As TextBox
    ''' <summary>
    ''' Start pressure, saved as V1; it is set to "230" when left empty.
    ''' </summary>
    Friend WithEvents TextBox44 As TextBox
    ''' <summary>
    ''' DfN start pressure; it must be filled together with TextBox47 or left empty along with it.
    ''' </summary>
    Friend WithEvents TextBox46 As TextBox

    ''' <summary>
    ''' Validates the gas runtime meter named in TextBox38 for the station chosen in ComboBox9, then
    ''' stores gas type, name, pressures and station number in that station's ST_PRESSURE section.
    ''' </summary>
    Private Sub SaveGasTimerEntry()

        Dim f As New IniFile
        f.Pfad = UserPath & "\$Config\@OBDAVIO@.at"
        Dim n As String
        Dim i, l As String
        Dim j, k As Integer
        Dim s1 As String
        Dim a As Integer
        Dim t4, k1, t5, k2 As String
        Dim i3, s12 As String

        Try

            ' Form17's box is cleared first so that messages from an earlier attempt do not block
            ' this save.
            Form17.RichTextBox1.Clear()

            If TextBox44.TextLength = 0 Then TextBox44.Text = "230"
            If TextBox45.TextLength = 0 Then TextBox45.Text = "1"

            If ComboBox8.SelectedIndex < 1 Then Form17.RichTextBox1.Text += _
            "Bitte wählen Sie erst einen Gastyp!" & vbNewLine
            If TextBox38.TextLength = 0 Then
                Form17.RichTextBox1.Text += _
                "Bitte einen Gaslaufzeitmesser auswählen!" & vbNewLine
            Else

                ' Because k starts at -1, k1 runs from 0 to 32, so 33 station keys are checked. A
                ' name already used as a gas counter on any of them aborts the save.
                For k = -1 To 31
                    t5 = "ST_COUNTER_"
                    k1 = k + 1
                    i3 = f.ReadIniValue(t5 & k1, "", "", 1024)
                    If i3 = TextBox38.Text Then
                        MsgBox("Dieser GLZ ist schon als Gaszähler auf Station " & k1 & " konfiguriert! ", MsgBoxStyle.Critical, "OBDAVIO Fehler")
                        TextBox38.Text = "Fehler"
                        Exit Sub
                    End If
                Next

                For j = -1 To 31
                    n = "ST_TURBI"
                    l = j + 1
                    i = f.ReadIniValue(n & l, "", "", 1024)
                    If i = TextBox38.Text Then
                        ' A match is accepted only on the station selected in ComboBox9, compared
                        ' as text. For example, a match under ST_TURBI3 with ComboBox9 showing "3"
                        ' leaves the loop, while a match on any other station aborts.
                        If l = ComboBox9.Text Then Exit For
                        MsgBox("Dieser Gaslaufzeitmesser ist nicht auf Station " & l & " konfiguriert!", vbCritical, "Configurator Fehler")
                        TextBox38.Text = "Fehler"
                        Exit Sub
                    End If
                Next

                For a = -1 To 31
                    t4 = "ST_PRESSURE"
                    k2 = a + 1
                    s12 = f.ReadIniValue(t4 & k2, "", "", 1024)
                    If s12 = TextBox38.Text Then
                        MsgBox("Dieser GLZ ist schon auf Station " & k2 & " konfiguriert! ", MsgBoxStyle.Critical, "OBDAVIO Fehler")
                        TextBox38.Text = "Fehler"
                        Exit Sub
                    End If
                Next


            End If

            If TextBox44.TextLength = 0 Then _
            Form17.RichTextBox1.Text += _
            "Bitte Startdruck eingeben!" & vbNewLine
            If TextBox45.TextLength = 0 Then _
            Form17.RichTextBox1.Text += _
            "Bitte Enddruck  eingeben!" & vbNewLine
            If TextBox22.TextLength = 0 Then _
            Form17.RichTextBox1.Text += _
            "Bitte geben Sie die Stationsnummer ein!" & vbNewLine

            ' An empty message box means every check above passed.
            If Form17.RichTextBox1.TextLength = 0 Then

                s1 = "ST_PRESSURE" & ComboBox9.Text
                Dim i2 As New IO.StreamReader(UserPath & "\$Config\@OBDAVIO@.at" _
                , System.Text.Encoding.GetEncoding(1252))
                Dim n1 As String
                Using i2
                    n1 = i2.ReadToEnd()
                End Using

                ' The file is read and written back as code page 1252 so that non-ASCII bytes
                ' survive. Replace swaps the literal prefix in front of this section name and its
                ' trailing backslash for "Z". It leaves the text unchanged when that prefix is
                ' absent.
                Dim n2 As String = n1.Replace("9Ś" & s1 & "\", "Z" & s1 & "\")
                ' The writer overwrites rather than appends and is closed before the IniFile
                ' writes below. Those writes therefore land on the rewritten text instead of being
                ' replaced by it.
                Dim n3 As New IO.StreamWriter(UserPath & "\$Config\@OBDAVIO@.at", _
                                                        False, System.Text.Encoding.GetEncoding(1252))
                Using n3
                    n3.Write(n2)
                End Using

                Button7.Enabled = False

                Button9.Enabled = True

                f.WriteIniValue(s1, "GLZ", ComboBox8.Text)
                f.WriteIniValue(s1, "Name_2", TextBox38.Text)
                f.WriteIniValue(s1, "V1", TextBox44.Text)
                f.WriteIniValue(s1, "V2", TextBox45.Text)
                f.WriteIniValue(s1, "Main", TextBox22.Text)

            Else
                ' Validation failed, so Form17 is shown with the collected messages and nothing is
                ' written.
                Form17.Visible = True
                Form17.Button2.Visible = False
            End If

        Catch ex As Exception
            ' Any exception, including file errors, is reported in a message box and not rethrown.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Configurator Fehler")
        End Try

    End Sub

    ''' <summary>
    ''' Validates the gas counter named in TextBox37 for the station chosen in ComboBox7, then
    ''' stores gas type, name, formula value, optional DfN values and station number in that
    ''' station's ST_PRESSURE section.
    ''' </summary>
    Private Sub SaveGasMeterEntry()

        Dim f As New IniFile
        f.Pfad = UserPath & "\$Config\@OBDAVIO@.at"
        Dim n As String
        Dim i, nfrau, l As String
        Dim j, k As Integer
        Dim s1 As String
        Dim a, b As Integer
        Dim s11, t1, t2, t3 As String
        Dim s12 As IO.StreamReader
        Dim s13 As String

        Try

            Form17.RichTextBox1.Clear()

            If ComboBox6.SelectedIndex < 1 Then Form17.RichTextBox1.Text += _
            "Bitte wählen Sie erst einen Gastyp aus!" & vbNewLine
            If TextBox37.TextLength = 0 Then
                Form17.RichTextBox1.Text += _
                "Bitte einen Gaszähler auswählen!" & vbNewLine
            Else

                For j = -1 To 31
                    n = "ST_COUNTER_"
                    l = j + 1
                    i = f.ReadIniValue(n & l, "", "", 1024)
                    If i = TextBox37.Text Then
                        ' A match is accepted only on the station selected in ComboBox7. A match
                        ' on any other ST_COUNTER_ station aborts the save.
                        If l = ComboBox7.Text Then Exit For
                        MsgBox("Dieser Gaszähler ist nicht auf Station " & l & " konfiguriert!", vbCritical, "Configurator Fehler")
                        TextBox37.Text = "Fehler"
                        Exit Sub
                    End If
                Next

                For a = -1 To 31
                    nfrau = "ST_PRESSURE"
                    k = a + 1
                    s1 = f.ReadIniValue(nfrau & k, "", "", 1024)
                    If s1 = TextBox37.Text Then
                        MsgBox("Dieser Gaszähler ist schon auf Station " & k & " konfiguriert! ", MsgBoxStyle.Critical, "OBDAVIO Fehler")
                        TextBox37.Text = "Fehler"
                        Exit Sub
                    End If
                Next

                ' Checks the six reference counter keys REF_COUNTER_1 to REF_COUNTER_6.
                For b = 0 To 5
                    t2 = "REF_COUNTER_"
                    t3 = b + 1
                    t1 = f.ReadIniValue(t2 & t3, "", "", 1024)
                    If t1 = TextBox37.Text Then
                        MsgBox("Dieser Gaszähler ist schon als Referenzzähler " & t3 & " konfiguriert! ", MsgBoxStyle.Critical, "OBDAVIO Fehler")
                        TextBox37.Text = "Fehler"
                        Exit Sub
                    End If
                Next


            End If

            If MaskedTextBox13.TextLength = 0 Then _
            Form17.RichTextBox1.Text += _
            "Bitte den gewünschten Formelwert eingeben!" & vbNewLine
            If TextBox36.TextLength = 0 Then _
            Form17.RichTextBox1.Text += _
            "Bitte geben Sie die Stationsnummer ein!" & vbNewLine

            ' Select Case True runs the first Case whose condition is True. The message is added
            ' when exactly one of TextBox46 and TextBox47 is filled. Example: "1" in TextBox46
            ' with TextBox47 empty is rejected, while both filled or both empty pass.
            Dim inputok As Boolean = True
            Select Case inputok
                Case TextBox46.TextLength > 0 AndAlso TextBox47.TextLength = 0
                    Form17.RichTextBox1.Text += "Bitte geben Sie eine korrekte DfN Konfiguration an!" & vbNewLine
                Case TextBox46.TextLength = 0 AndAlso TextBox47.TextLength > 0
                    Form17.RichTextBox1.Text += "Bitte geben Sie eine korrekte DfN Konfiguration an!" & vbNewLine
            End Select

            If Form17.RichTextBox1.TextLength = 0 Then

                s13 = "ST_PRESSURE" & ComboBox7.Text
                s12 = New IO.StreamReader(UserPath & "\$Config\@OBDAVIO@.at" _
                , System.Text.Encoding.GetEncoding(1252))
                Using s12
                    s11 = s12.ReadToEnd()
                End Using

                Dim s14 As String = s11.Replace("9Ś" & s13 & "\", "Z" & s13 & "\")
                Dim s15 As New IO.StreamWriter(UserPath & "\$Config\@OBDAVIO@.at", _
                                                        False, System.Text.Encoding.GetEncoding(1252))
                Using s15
                    s15.Write(s14)
                End Using

                Button16.Enabled = False

                Button8.Enabled = True

                f.WriteIniValue(s13, "GTP", ComboBox6.Text)
                f.WriteIniValue(s13, "Name_2", TextBox37.Text)
                ' The value is stored between # marks, so an input of 1,5 is written as #1,5#.
                f.WriteIniValue(s13, "Formel_Wert", "#" & MaskedTextBox13.Text & "#")

                ' An empty optional field deletes its key, so a value from an earlier save does
                ' not remain in the section.
                If TextBox46.TextLength > 0 Then
                    f.WriteIniValue(s13, "DfN_Startpressure", TextBox46.Text)
                Else
                    f.DeleteIniKey(s13, "DfN_Startpressure")
                End If

                If TextBox47.TextLength > 0 Then
                    f.WriteIniValue(s13, "V1", TextBox47.Text)
                Else
                    f.DeleteIniKey(s13, "V1")
                End If

                If TextBox21.TextLength > 0 Then
                    f.WriteIniValue(s13, "V2", TextBox21.Text)
                Else
                    f.DeleteIniKey(s13, "V2")
                End If
                f.WriteIniValue(s13, "Main", TextBox36.Text)

            Else
                Form17.Visible = True
                Form17.Button2.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Configurator Fehler")
        End Try

    End Sub

    ''' <summary>
    ''' Loads the configuration, asking for confirmation first if MainForm's own RichTextBox1 holds
    ''' error text.
    ''' </summary>
    Private Sub PromptSave()

        Try

            If RichTextBox1.TextLength = 0 Then

                LoadConfiguration()

            Else
                ' DefaultButton2 makes No the default, so pressing Enter does not load a
                ' configuration that has errors.
                If MsgBox("Möchten sie die Konfiguration mit Fehlern speichern?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Configurator Fehler") = MsgBoxResult.Yes Then
                    LoadConfiguration()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Configurator Fehler")
        End Try

    End Sub

End Class
