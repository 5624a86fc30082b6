' Handles the input fields of a settings tab. Key filters limit what can be typed, TextChanged
' handlers save each field to an INI file under UserPath as it is edited, and Leave handlers warn
' about wrong lengths. Every save builds a new IniFile and sets Pfad. It then writes the value, or
' deletes the key when the box is empty, so the file follows the current text. A combo box choice
' is checked against four check boxes and reset to index 1 when the matching box is unchecked. The
' short-code handler also rewrites the raw file text around its IniFile call.
Partial Public Class MainForm

    Inherits System.Windows.Forms.Form

    Private Sub ValidateSelection(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        ' Any change of selection enables Button7, even one that is reverted below.
        If Button7.Enabled = False Then
            Button7.Enabled = True
        End If
        If TabControl1.Visible = True Then
            Dim zsume As Boolean = True

            ' Select Case True runs the first Case whose comparison is True, so each Case acts as
            ' an If on SelectedIndex. Indexes 0 and 1 do nothing, and -1 or anything above 5
            ' matches no Case.
            Select Case zsume

                Case ComboBox8.SelectedIndex = 0
                Case ComboBox8.SelectedIndex = 1
                Case ComboBox8.SelectedIndex = 2
                    ' Indexes 2 to 5 each need their own check box (CheckBox3 to CheckBox6) to be
                    ' ticked. Otherwise the user sees an error and the choice falls back to index
                    ' 1.
                    If CheckBox3.Checked = False Then
                        MsgBox(StringLookup.Resolve("(ċȏ̒АԊ" & ChrW(&H604) & "݃ࡁतਾଭ౽പิ༴ၹᄑሿጸᐰᔺᙳ᜵ᠴᤧ᪫ᬦᰡᴸḮὪ" & ChrW(&H2000) & "℘≪⌈␠┰☹❢⠨⤳⩋⬞ⱇⵉ⹉⼚っㅝ㉞㍂㐕㕐㙖㝓㡚㥄㩆㭘㱄㵉㹙㽞䀇䄈䉥䍏䑑䕐䙆䜂䡗䥏䩭䬾䱜䵩乨佭偸兰剻匶呜啄嘾坜塴奤婵嬮尼崬幪彡恽慡扱捯摠敶晦杬栯"), MsgBoxStyle.Critical, StringLookup.Resolve(""))
                        ' Setting SelectedIndex raises this handler again, and it then lands in
                        ' the empty index-1 Case, so the reset cannot loop.
                        ComboBox8.SelectedIndex = 1
                    End If
                Case ComboBox8.SelectedIndex = 3
                    If CheckBox4.Checked = False Then
                        MsgBox(StringLookup.Resolve("(ċȏ̒АԊ" & ChrW(&H604) & "݃ࡁतਾଭ౽പิ༴ၹᄑሿጸᐰᔺᙳ᜵ᠴᤧ᪫ᬦᰡᴸḮὪ" & ChrW(&H2000) & "℘≪⌈␠┰☹❢⠨⤳⩋⬞ⱇⵉ⹉⼚っㅝ㉞㍂㐕㕐㙖㝓㡚㥄㩆㭘㱄㵉㹙㽞䀇䄈䉥䍏䑑䕐䙆䜂䡗䥏䩭䬾䱜䵩乨佭偸兰剻匶呜啄嘾坜塴奤婵嬮尿崬幪彡恽慡扱捯摠敶晦杬栯"), MsgBoxStyle.Critical, StringLookup.Resolve(""))
                        ComboBox8.SelectedIndex = 1
                    End If
                Case ComboBox8.SelectedIndex = 4
                    If CheckBox5.Checked = False Then
                        MsgBox(StringLookup.Resolve("(ċȏ̒АԊ" & ChrW(&H604) & "݃ࡁतਾଭ౽പิ༴ၹᄑሿጸᐰᔺᙳ᜵ᠴᤧ᪫ᬦᰡᴸḮὪ" & ChrW(&H2000) & "℘≪⌈␠┰☹❢⠨⤳⩋⬞ⱇⵉ⹉⼚っㅝ㉞㍂㐕㕐㙖㝓㡚㥄㩆㭘㱄㵉㹙㽞䀇䄈䉥䍏䑑䕐䙆䜂䡗䥏䩭䬾䱜䵩乨佭偸兰剻匶呜啄嘾坜塴奤婵嬮尾崬幪彡恽慡扱捯摠敶晦杬栯"), MsgBoxStyle.Critical, StringLookup.Resolve(""))
                        ComboBox8.SelectedIndex = 1
                    End If
                Case ComboBox8.SelectedIndex = 5
                    If CheckBox6.Checked = False Then
                        MsgBox(StringLookup.Resolve("(ċȏ̒АԊ" & ChrW(&H604) & "݃ࡁतਾଭ౽പิ༴ၹᄑሿጸᐰᔺᙳ᜵ᠴᤧ᪫ᬦᰡᴸḮὪ" & ChrW(&H2000) & "℘≪⌈␠┰☹❢⠨⤳⩋⬞ⱇⵉ⹉⼚っㅝ㉞㍂㐕㕐㙖㝓㡚㥄㩆㭘㱄㵉㹙㽞䀇䄈䉥䍏䑑䕐䙆䜂䡗䥏䩭䬾䱜䵩乨佭偸兰剻匶呜啄嘾坜塴奤婵嬮尹崬幪彡恽慡扱捯摠敶晦杬栯"), MsgBoxStyle.Critical, StringLookup.Resolve(""))
                        ComboBox8.SelectedIndex = 1
                    End If
            End Select
        End If

    End Sub

    Private Sub FilterDigitsKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox38.KeyPress
        ' Only digits (codes 48 to 57) and Backspace (8) are let through. Any other key is marked
        ' Handled and so never reaches the box.
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub ShowPartnerForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' Show is modeless, so this returns at once and MainForm stays usable.
        PartnerForm.Show()
    End Sub

    Private Sub SaveCodeOnTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox27.TextChanged
        ' MaxLength only limits typing. Text set from code can still be longer, and
        ' CheckCodeLength covers that case.
        TextBox27.MaxLength = 4
        Try

            ' This runs on every keystroke, so the INI file is rewritten each time. An empty box
            ' removes the key instead of storing an empty value.
            If TextBox27.TextLength > 0 Then
                Dim ini As New IniFile
                ini.Pfad = (UserPath & StringLookup.Resolve(""))
                ini.WriteIniValue(StringLookup.Resolve(""), StringLookup.Resolve(""), TextBox27.Text)
            Else
                Dim ini As New IniFile
                ini.Pfad = (UserPath & StringLookup.Resolve(""))
                ini.DeleteIniKey(StringLookup.Resolve(""), StringLookup.Resolve(""))
            End If

        Catch ex As Exception
            ' Any failure, such as an unreadable or locked file, is only shown to the user. The
            ' text box keeps its new text either way.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.Resolve(""))
        End Try
    End Sub

    Private Sub FilterHexKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox27.KeyPress
        Select Case Asc(e.KeyChar)
            ' Allows hexadecimal digits 0 to 9, a to f and A to F, plus Backspace.
            Case 48 To 57, 97 To 102, 65 To 70, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub CheckCodeLength(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox27.Leave
        ' This can only be reached when Text was set from code past the four-character MaxLength.
        If TextBox27.TextLength > 4 Then
            MsgBox(StringLookup.Resolve(""), MsgBoxStyle.Critical, StringLookup.Resolve(""))
        End If
    End Sub

    Private Sub SaveTitleOnTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox28.TextChanged
        TextBox28.MaxLength = 33
        Try
            If TextBox28.TextLength > 0 Then
                Dim ini As New IniFile
                ini.Pfad = (UserPath & StringLookup.Resolve(""))
                ' The title is stored between two copies of the same resolved marker string, not
                ' as bare text.
                Dim value As String = StringLookup.Resolve("#") & TextBox28.Text & StringLookup.Resolve("#")
                ini.WriteIniValue(StringLookup.Resolve(""), StringLookup.Resolve("JŢɯͤ"), value)
            Else
                Dim ini As New IniFile
                ini.Pfad = (UserPath & StringLookup.Resolve(""))
                ini.DeleteIniKey(StringLookup.Resolve(""), StringLookup.Resolve("JŢɯͤ"))
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.Resolve(""))
        End Try
    End Sub

    Private Sub CheckTitleLength(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox28.Leave
        If TextBox28.TextLength > 33 Then
            MsgBox(StringLookup.Resolve(""), MsgBoxStyle.Critical, StringLookup.Resolve(""))
        End If
    End Sub

    Private Sub SaveNameOnTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox29.TextChanged
        TextBox29.MaxLength = 23
        Try

            If TextBox29.TextLength > 0 Then
                Dim ini As New IniFile
                ini.Pfad = (UserPath & StringLookup.Resolve(""))
                ' As with the title, the stored name is wrapped between two copies of the resolved
                ' marker.
                Dim value As String = StringLookup.Resolve("#") & TextBox29.Text & StringLookup.Resolve("#")
                ini.WriteIniValue(StringLookup.Resolve(""), StringLookup.Resolve("LŰɵ"), value)
            Else
                Dim ini As New IniFile
                ini.Pfad = (UserPath & StringLookup.Resolve(""))

                ini.DeleteIniKey(StringLookup.Resolve(""), StringLookup.Resolve("LŰɵ"))
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.Resolve(""))
        End Try
    End Sub

    Private Sub CheckNameLength(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox29.Leave
        If TextBox29.TextLength > 23 Then
            MsgBox(StringLookup.Resolve(""), MsgBoxStyle.Critical, StringLookup.Resolve(""))
        End If
    End Sub

    Private Sub FilterDigitsInputKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox30.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub SaveShortCodeOnTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox30.TextChanged
        ' Unlike the other fields, this one also edits the whole file as raw text before and after
        ' the IniFile call.
        TextBox30.MaxLength = 8
        Try
            If TextBox30.TextLength > 0 Then
                ' Step one reads the whole file as code page 1252 and substitutes the resolved
                ' string that is also used below as the key name. The reader is disposed before
                ' the file is opened for writing.
                Dim sr As New System.IO.StreamReader((UserPath & StringLookup.Resolve("")), System.Text.Encoding.GetEncoding(1252))
                Dim Wert As String
                Try
                    Wert = sr.ReadToEnd
                Finally
                    If Not sr Is Nothing Then
                        sr.Dispose()
                    End If
                End Try
                Wert = Wert.Replace(StringLookup.Resolve(""), StringLookup.Resolve("Všɱ͌ѳ"))
                'Ersetze Inhalt:
                Dim sw As New System.IO.StreamWriter((UserPath & StringLookup.Resolve("")), False, System.Text.Encoding.GetEncoding(1252))
                Try
                    sw.Write(Wert)
                Finally
                    If Not sw Is Nothing Then
                        sw.Dispose()
                    End If
                End Try
                'Einträge schreiben
                Dim ini As New IniFile
                ini.Pfad = (UserPath & StringLookup.Resolve(""))
                ' The value is written while the substituted text is in the file, using that same
                ' string as the key.
                ini.WriteIniValue(StringLookup.Resolve(""), StringLookup.Resolve("Všɱ͌ѳ"), TextBox30.Text)
                'Zurücksetzen
                Dim sr2 As New System.IO.StreamReader((UserPath & StringLookup.Resolve("")), System.Text.Encoding.GetEncoding(1252))
                Dim Wert2 As String
                Try
                    Wert2 = sr2.ReadToEnd
                Finally
                    If Not sr2 Is Nothing Then
                        sr2.Dispose()
                    End If
                End Try
                ' Step three undoes the substitution of step one, swapping the key-name string
                ' back to the first resolved string across the whole file.
                Wert2 = Wert2.Replace(StringLookup.Resolve("Všɱ͌ѳ"), StringLookup.Resolve(""))
                Dim sw2 As New System.IO.StreamWriter((UserPath & StringLookup.Resolve("")), False, System.Text.Encoding.GetEncoding(1252))
                Try
                    sw2.Write(Wert2)
                Finally
                    If Not sw2 Is Nothing Then
                        sw2.Dispose()
                    End If
                End Try
            Else
                ' When the box is cleared, only the first substitution runs before the key is
                ' deleted. There is no second pass to swap it back.
                Dim reader As New System.IO.StreamReader((UserPath & StringLookup.Resolve("")), System.Text.Encoding.GetEncoding(1252))
                Dim sak As String
                Try
                    sak = reader.ReadToEnd
                Finally
                    If Not reader Is Nothing Then
                        reader.Dispose()
                    End If
                End Try
                sak = sak.Replace(StringLookup.Resolve(""), StringLookup.Resolve("Všɱ͌ѳ"))
                Dim writer As New System.IO.StreamWriter((UserPath & StringLookup.Resolve("")), False,
                System.Text.Encoding.GetEncoding(1252))
                Try
                    writer.Write(sak)
                Finally
                    If Not writer Is Nothing Then
                        writer.Dispose()
                    End If
                End Try
                Dim ini2 As New IniFile
                ini2.Pfad = (UserPath & StringLookup.Resolve(""))
                ini2.DeleteIniKey(StringLookup.Resolve(""), StringLookup.Resolve("Všɱ͌ѳ"))

            End If
        Catch ex As Exception
            ' A missing file makes the first StreamReader throw. The message is shown and nothing
            ' is written.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.Resolve(""))
        End Try
    End Sub

    Private Sub CheckShortCodeLength(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox30.Leave
        If TextBox30.TextLength > 8 Then
            MsgBox(StringLookup.Resolve(""), MsgBoxStyle.Critical, StringLookup.Resolve(""))
        End If
    End Sub

    Private Sub ValidateKeyLength(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox31.Leave
        ' Assigning Text here raises TextChanged, so SaveKeyOnTextChanged saves the upper-cased
        ' key again.
        TextBox31.Text = TextBox31.Text.ToUpper
        ' The key must be exactly 35 characters. A short key and a long key each get their own
        ' warning, and the text is kept either way.
        If TextBox31.TextLength < 35 Then
            MsgBox(StringLookup.Resolve(""), MsgBoxStyle.Exclamation, StringLookup.Resolve(""))
        End If
        If TextBox31.TextLength > 35 Then
            MsgBox(StringLookup.Resolve(""), MsgBoxStyle.Exclamation, StringLookup.Resolve(""))
        End If
    End Sub

    Private Sub SaveKeyOnTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox31.TextChanged
        ' MaxLength is set on each change, so typing stops at 35 characters. A longer value set
        ' from code still reaches the Leave check.
        TextBox31.MaxLength = 35
        Try
            ' Stores the key as typed, without the marker wrapping that the title and name fields
            ' use. Clearing the box deletes the key.
            If TextBox31.TextLength > 0 Then
                Dim ini As New IniFile
                ini.Pfad = (UserPath & StringLookup.Resolve(""))
                ini.WriteIniValue(StringLookup.Resolve(""), StringLookup.Resolve(""), TextBox31.Text)
            Else
                Dim ini As New IniFile
                ini.Pfad = (UserPath & StringLookup.Resolve(""))
                ini.DeleteIniKey(StringLookup.Resolve(""), StringLookup.Resolve(""))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.Resolve(""))
        End Try
    End Sub
End Class
