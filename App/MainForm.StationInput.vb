' Handles the station-entry controls of MainForm: it filters keystrokes in the numeric,
' hexadecimal and IP text boxes, checks IP addresses when their boxes lose focus, and rejects
' ComboBox6 choices whose matching check box is unchecked. Edits to ComboBox6 and the two IP boxes
' enable Button16, which saves a gas meter entry through SaveGasMeterEntry, while Button7 saves a
' gas timer entry through SaveGasTimerEntry. Button9 and Button8 delete the selected timer or
' meter entry: each asks for confirmation, clears the input controls, deletes keys from the
' profile file through IniFile and rewrites a text file under UserPath with a string replacement.
' After a delete, Button7 and Button16 are enabled while Button9 and Button8 are disabled.
Imports System
Imports System.IO

Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Runs on each ComboBox6 change and enables Button16 first, whatever the selection. The checks
    ''' run only while TabControl1 is visible. Indices 2 to 5 need CheckBox3 to CheckBox6 checked,
    ''' in that order. Indices 0 and 1, and any index above 5, pass with no check. A rejected choice
    ''' shows a message and falls back to index 1. Setting the index raises this handler again, and
    ''' index 1 then passes.
    ''' </summary>
    Private Sub ValidateInputs(sender As Object, e As EventArgs) Handles ComboBox6.SelectedIndexChanged
        Select Case Button16.Enabled = False
            Case True
                Button16.Enabled = True
        End Select
        Select Case TabControl1.Visible = True
            Case True
                ' Select Case True runs the first Case whose condition is True, so at most one
                ' index branch is taken. Index 0 matches an empty Case and does nothing.
                Select Case True
                    Case ComboBox6.SelectedIndex = 0
                    Case ComboBox6.SelectedIndex = 1
                    Case ComboBox6.SelectedIndex = 2
                        Select Case CheckBox3.Checked = False
                            Case True
                                MsgBox(StringLookup.uh("(ċȏ̒АԊ" & ChrW(&H604) & "݃ࡁतਾଭ౽പิ༴ၹᄑሿጸᐰᔺᙳ᜵ᠴᤧ᪫ᬦᰡᴸḮὪ" & ChrW(&H2000) & "℘≪⌈␠┰☹❢⠨⤳⩋⬞ⱇⵉ⹉⼚っㅝ㉞㍂㐕㕐㙖㝓㡚㥄㩆㭘㱄㵉㹙㽞䀇䄈䉥䍏䑑䕐䙆䜂䡗䥏䩭䬾䱜䵩乨佭偸兰剻匶呜啄嘾坜塴奤婵嬮尼崬幪彡恽慡扱捯摠敶晦杬栯"), vbCritical, StringLookup.uh(""))
                                ComboBox6.SelectedIndex = 1
                        End Select
                    Case ComboBox6.SelectedIndex = 3
                        Select Case CheckBox4.Checked = False
                            Case True
                                MsgBox(StringLookup.uh("(ċȏ̒АԊ" & ChrW(&H604) & "݃ࡁतਾଭ౽പิ༴ၹᄑሿጸᐰᔺᙳ᜵ᠴᤧ᪫ᬦᰡᴸḮὪ" & ChrW(&H2000) & "℘≪⌈␠┰☹❢⠨⤳⩋⬞ⱇⵉ⹉⼚っㅝ㉞㍂㐕㕐㙖㝓㡚㥄㩆㭘㱄㵉㹙㽞䀇䄈䉥䍏䑑䕐䙆䜂䡗䥏䩭䬾䱜䵩乨佭偸兰剻匶呜啄嘾坜塴奤婵嬮尿崬幪彡恽慡扱捯摠敶晦杬栯"), vbCritical, StringLookup.uh(""))
                                ComboBox6.SelectedIndex = 1

                        End Select
                    Case ComboBox6.SelectedIndex = 4
                        ' The index 4 and 5 branches test Checked = True and act on Case False,
                        ' which is the same condition as the Checked = False tests above.
                        Select Case CheckBox5.Checked = True
                            Case False
                                MsgBox(StringLookup.uh("(ċȏ̒АԊ" & ChrW(&H604) & "݃ࡁतਾଭ౽പิ༴ၹᄑሿጸᐰᔺᙳ᜵ᠴᤧ᪫ᬦᰡᴸḮὪ" & ChrW(&H2000) & "℘≪⌈␠┰☹❢⠨⤳⩋⬞ⱇⵉ⹉⼚っㅝ㉞㍂㐕㕐㙖㝓㡚㥄㩆㭘㱄㵉㹙㽞䀇䄈䉥䍏䑑䕐䙆䜂䡗䥏䩭䬾䱜䵩乨佭偸兰剻匶呜啄嘾坜塴奤婵嬮尾崬幪彡恽慡扱捯摠敶晦杬栯"), MsgBoxStyle.Critical, StringLookup.uh(""))
                                ComboBox6.SelectedIndex = 1
                        End Select
                    Case ComboBox6.SelectedIndex = 5
                        Select Case CheckBox6.Checked = True
                            Case False
                                MsgBox(StringLookup.uh("(ċȏ̒АԊ" & ChrW(&H604) & "݃ࡁतਾଭ౽പิ༴ၹᄑሿጸᐰᔺᙳ᜵ᠴᤧ᪫ᬦᰡᴸḮὪ" & ChrW(&H2000) & "℘≪⌈␠┰☹❢⠨⤳⩋⬞ⱇⵉ⹉⼚っㅝ㉞㍂㐕㕐㙖㝓㡚㥄㩆㭘㱄㵉㹙㽞䀇䄈䉥䍏䑑䕐䙆䜂䡗䥏䩭䬾䱜䵩乨佭偸兰剻匶呜啄嘾坜塴奤婵嬮尹崬幪彡恽慡扱捯摠敶晦杬栯"), MsgBoxStyle.Critical, StringLookup.uh(""))
                                ComboBox6.SelectedIndex = 1
                        End Select

                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Lets through only backspace (code 8) and the digits 0 to 9 (codes 48 to 57). Any other key
    ''' is marked handled, so TextBox37 never receives it.
    ''' </summary>
    Private Sub OnDigitsOnlyKeyPress(sender As Object, e As Windows.Forms.KeyPressEventArgs) Handles TextBox37.KeyPress
        Dim key = Asc(e.KeyChar)
        Select Case key = 8
            Case False
                Select Case (key < 48) OrElse (key > 57)
                    Case True
                        e.Handled = True
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' When MaskedTextBox17 gains focus, it is emptied and focus moves on to TextBox46 before Form5
    ''' is shown. The masked box is therefore never typed into directly, and input continues in
    ''' Form5's TextBox1.
    ''' </summary>
    Private Sub OpenSecondaryForm(sender As Object, e As EventArgs) Handles MaskedTextBox17.GotFocus
        MaskedTextBox17.Clear()
        TextBox46.Focus()
        My.Forms.Form5.Show()
        My.Forms.Form5.TextBox1.Focus()
    End Sub
    ''' <summary>
    ''' Accepts hex digits 0-9, A-F and a-f plus code 22 (Ctrl+V), and appends a separator when the
    ''' length is 8, 17 or 26, before the typed character goes in. Example: after eight digits, the
    ''' ninth key press sees length 8 and appends the separator, and the digit lands after it. With
    ''' one-character separators, four groups of eight plus three separators fill the MaxLength of
    ''' 35.
    ''' </summary>
    Private Sub OnHexGroupsKeyPress(sender As Object, e As Windows.Forms.KeyPressEventArgs) Handles TextBox21.KeyPress
        TextBox21.MaxLength = 35
        Dim key = Asc(e.KeyChar)
        Select Case ((key >= 48) AndAlso (key <= 57)) OrElse ((key >= 65) AndAlso (key <= 70)) OrElse ((key >= 97) AndAlso (key <= 102)) OrElse key = 22
            Case True
                Select Case TextBox21.TextLength = 8
                    Case True
                        Me.TextBox21.AppendText(StringLookup.uh(","))
                End Select
                Select Case TextBox21.TextLength = 17
                    Case True
                        TextBox21.AppendText(StringLookup.uh(","))
                End Select
                Select Case TextBox21.TextLength = 26
                    Case True
                        TextBox21.AppendText(StringLookup.uh(","))
                End Select
            ' Backspace is the only key outside the hex set that still reaches the box.
            Case False
                Select Case key = 8
                    Case False
                        e.Handled = True
                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Allows digits, the dot (46) and backspace, which limits TextBox46 to the characters of a
    ''' dotted IPv4 address. The address itself is checked on Leave.
    ''' </summary>
    Private Sub OnPrimaryIpKeyPress(sender As Object, e As Windows.Forms.KeyPressEventArgs) Handles TextBox46.KeyPress
        Dim key = Asc(e.KeyChar)
        Select Case key = 8
            Case False
                Select Case ((key < 48) OrElse (key > 57)) AndAlso key <> 46
                    Case True
                        e.Handled = True
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Runs when TextBox46 loses focus. Empty text clears TextBox47. Text that TryParse rejects
    ''' shows an error and clears both boxes. A valid address fills TextBox47 with one of two lookup
    ''' values, chosen by comparing the text. Any exception is caught and dropped.
    ''' </summary>
    Private Sub ValidatePrimaryIp(sender As Object, e As EventArgs) Handles TextBox46.Leave
        Try
            If TextBox46.TextLength > 0 Then
                Dim addr As Net.IPAddress = Nothing
                ' TryParse also accepts shortened IPv4 forms such as 10.1, so those pass this
                ' check.
                If Net.IPAddress.TryParse(TextBox46.Text, addr) Then
                    Select Case TextBox46.Text = StringLookup.uh("")
                        Case True
                            TextBox47.Text = StringLookup.uh("")
                        Case Else
                            TextBox47.Text = StringLookup.uh("")

                    End Select
                Else
                    MsgBox(StringLookup.uh("󠇔"), MsgBoxStyle.Critical, StringLookup.uh(""))
                    TextBox46.Clear()
                    TextBox47.Clear()
                End If
            Else
                TextBox47.Clear()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' MaxLength 15 fits the longest dotted IPv4 text, 255.255.255.255. It is set here on each
    ''' change, and any edit also enables Button16.
    ''' </summary>
    Private Sub OnPrimaryIpTextChanged(sender As Object, e As EventArgs) Handles TextBox46.TextChanged
        TextBox46.MaxLength = 15
        Select Case Button16.Enabled = True
            Case False
                Button16.Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same filter as TextBox46: digits, dot and backspace only.
    ''' </summary>
    Private Sub OnIpDigitKeyPress(sender As Object, e As Windows.Forms.KeyPressEventArgs) Handles TextBox47.KeyPress
        Dim key = Asc(e.KeyChar)
        Select Case key = 8
            Case False
                Select Case ((key < 48) OrElse (key > 57)) AndAlso key <> 46
                    Case True
                        e.Handled = True
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Unlike the TextBox46 check, this one never touches the other box. Only a non-empty invalid
    ''' text is reported and cleared.
    ''' </summary>
    Private Sub ValidateSecondaryIp(sender As Object, e As EventArgs) Handles TextBox47.Leave
        Try
            If TextBox47.TextLength > 0 Then
                Dim addr As Net.IPAddress = Nothing
                If Not Net.IPAddress.TryParse(TextBox47.Text, addr) Then
                    MsgBox(StringLookup.uh("󠇔"), MsgBoxStyle.Critical, StringLookup.uh(""))
                    TextBox47.Clear()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub OnSecondaryIpTextChanged(sender As Object, e As EventArgs) Handles TextBox47.TextChanged
        TextBox47.MaxLength = 15
        Select Case Button16.Enabled = True
            Case False
                Button16.Enabled = True
        End Select
    End Sub
    Private Sub OnSaveGasTimerClick(sender As Object, e As EventArgs) Handles Button7.Click
        SaveGasTimerEntry()
    End Sub
    Private Sub OnSaveGasMeterClick(sender As Object, e As EventArgs) Handles Button16.Click
        SaveGasMeterEntry()
    End Sub
    ''' <summary>
    ''' Deletes the gas timer profile chosen in ComboBox9, and refuses index 0. Numbered sections 0
    ''' to 32 are searched first, and if any still holds this name, deletion is refused with a
    ''' message naming that section number. Only after a Yes answer are the controls reset, the keys
    ''' removed, the text file rewritten and RemoveStationFromLists called.
    ''' </summary>
    Private Sub DeleteGasTimerEntry(sender As Object, e As EventArgs) Handles Button9.Click
        Dim profileIni As New IniFile With {.Pfad = UserPath & StringLookup.uh("")}
        Select Case ComboBox9.SelectedIndex = 0
            Case True
                MsgBox(StringLookup.uh(""), MsgBoxStyle.Exclamation, StringLookup.uh(""))
                Return
        End Select
        Try
            ' index runs from -1 to 31, so number goes from 0 to 32, which covers 33 sections.
            ' Example: index 4 reads the section named by the prefix and "5".
            For index As Integer = -1 To 31
                Dim sectionPrefix As String = StringLookup.uh("")
                Dim number As String = CStr(index + 1)
                Dim profileName As String = ComboBox9.Text
                ' ReadIniValue takes the section, key, default and a buffer size of 1024. A value
                ' equal to the profile name stops the delete.
                Select Case profileIni.ReadIniValue(sectionPrefix & number, StringLookup.uh(""), StringLookup.uh(""), 1024) = profileName
                    Case True
                        MsgBox(StringLookup.uh("") & number & StringLookup.uh("") & profileName & StringLookup.uh("¤Ǩ˭ϯӦԖؙ܈ࠎऒਟଋఌ൙๖༰ဝᄝቒጽᒆᔜᘍᜅ᠉ᤅᩊᬀᰛᴓṆἁ" & ChrW(&H2005) & "ℋ∇⌓⑀┱☷✾⠴⤯⩺⬴Ⲯⴰ⸺⼼〷ㄻ㉼㍱㐒㔦㘺㜹㠩㥫㨦㮿㰻㴤㸮㼠䀪䅣䈑䌨䐥䔟䙄䝈䡒䧟䩙䭑䱋䵃世佑偑兝划即呕啛噜坈塅奉婏孛尅嵷幉彗恐愃扗捏摄政晿杳桯楸橲歵汱浲滉潰灺煷爲獵瑵畡瘮睄硜礦穆筠籦絬縦罕聫腱艶茯"), MsgBoxStyle.Exclamation, StringLookup.uh(""))
                        Return
                End Select
            Next
            Select Case (MsgBox(StringLookup.uh("󠇔ĳὺƨ󠇔ὑ󠇔ἁ󠇔Ȋ󠇔⓶󠇔Ỏ󠇔󠇔󠇔󠇔󠇔󠇔󠇔󠇔󠇔󠇔󠇔󠇔󠇔󠇔󠇔Ĺ󠇔󠇔󠇔󠇔󠇔󠇔󠇔󠇔󠇔󠇔󠇔󠇔؀"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringLookup.uh(""))) = MsgBoxResult.Yes
                Case True
                    Button7.Enabled = True
                    Button9.Enabled = False
                    ComboBox8.SelectedIndex = 0
                    TextBox38.Clear()
                    TextBox44.Clear()
                    TextBox45.Clear()
                    TextBox22.Clear()
                    Dim section As String = StringLookup.uh("") & ComboBox9.Text
                    profileIni.DeleteIniKey(section, StringLookup.uh("JŦɶͻ"))
                    profileIni.DeleteIniKey(section, StringLookup.uh(""))
                    profileIni.DeleteIniKey(section, StringLookup.uh(""))
                    profileIni.DeleteIniKey(section, StringLookup.uh(""))
                    profileIni.DeleteIniKey(section, StringLookup.uh(""))
                    Dim oldEntry = StringLookup.uh("") & ComboBox9.Text & StringLookup.uh("\")
                    Dim newEntry = StringLookup.uh("") & ComboBox9.Text & StringLookup.uh("\")
                    Dim content As String
                    ' The whole file is read into memory and written back over itself, using code
                    ' page 1252 both ways so single-byte characters keep their byte values.
                    ' Replace changes every occurrence of oldEntry, and if there is none, the file
                    ' is rewritten unchanged.
                    Using sr As New StreamReader(UserPath & StringLookup.uh(""), System.Text.Encoding.GetEncoding(1252))
                        content = sr.ReadToEnd()
                    End Using
                    content = content.Replace(oldEntry, newEntry)
                    Using sw As New StreamWriter(UserPath & StringLookup.uh(""), False, System.Text.Encoding.GetEncoding(1252))
                        sw.Write(content)
                    End Using
                    ' Reached only after the file has been rewritten. An exception in any earlier
                    ' step skips it and shows the exception message instead.
                    RemoveStationFromLists()
                    Return
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the gas meter entry chosen in ComboBox7 after a Yes/No confirmation, and refuses
    ''' index 0. Unlike the timer delete, it checks no numbered sections for references and updates
    ''' no list afterwards.
    ''' </summary>
    Private Sub DeleteGasMeterEntry(sender As Object, e As EventArgs) Handles Button8.Click
        Select Case ComboBox7.SelectedIndex = 0
            Case True
                MsgBox(StringLookup.uh(""), MsgBoxStyle.Exclamation, StringLookup.uh(""))
                Return
        End Select

        Try
            Select Case MsgBox(StringLookup.uh("超ॾ$:2'˚੐௧ှీयᾔὭ‌⇒⋿➌⣿⥞⧿⪺ⰵ⸿⻹ㅿさんき㋺㎷㒹㚝㞵㦼䂡䆘䊡丳伆儘呜塱妯娸孩尰嶸弴彾恲悭戺抏捐摴攵朲樾歐沢熇燿状礙籎糏繐耘蕵蘰虼豎貆賏贚趛跂躉鄗鈒鐪鑭鬞1󠇔"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringLookup.uh(""))
                Case MsgBoxResult.Yes
                    Dim profileIni As New IniFile With {.Pfad = UserPath & StringLookup.uh("")}
                    Dim section As String = StringLookup.uh("") & ComboBox7.Text
                    ' Resetting ComboBox6 to 0 raises ValidateInputs, which passes index 0.
                    ' Clearing TextBox46 and TextBox47 raises their TextChanged handlers. All of
                    ' these enable Button16, which is also set again at the end.
                    ComboBox6.SelectedIndex = 0
                    TextBox37.Clear()
                    MaskedTextBox17.Clear()
                    MaskedTextBox13.Clear()
                    TextBox46.Clear()
                    TextBox47.Clear()
                    TextBox21.Clear()
                    TextBox36.Clear()
                    ' Seven keys are deleted from this meter's section, and then the text file
                    ' goes through the same read, replace and write cycle as in the timer delete.
                    profileIni.DeleteIniKey(section, StringLookup.uh(""))
                    profileIni.DeleteIniKey(section, StringLookup.uh(""))
                    profileIni.DeleteIniKey(section, StringLookup.uh(""))
                    profileIni.DeleteIniKey(section, StringLookup.uh("LŴɂͦѳ"))
                    profileIni.DeleteIniKey(section, StringLookup.uh(""))
                    profileIni.DeleteIniKey(section, StringLookup.uh(""))
                    profileIni.DeleteIniKey(section, StringLookup.uh(""))
                    Dim oldEntry = StringLookup.uh("") & ComboBox7.Text & StringLookup.uh("\")
                    Dim newEntry = StringLookup.uh("") & ComboBox7.Text & StringLookup.uh("\")
                    Dim content As String
                    Using sr As New StreamReader(UserPath & StringLookup.uh(""), System.Text.Encoding.GetEncoding(1252))
                        content = sr.ReadToEnd()
                    End Using
                    content = content.Replace(oldEntry, newEntry)
                    Using sw As New StreamWriter(UserPath & StringLookup.uh(""), False, System.Text.Encoding.GetEncoding(1252))
                        sw.Write(content)
                    End Using
                    Button16.Enabled = True
                    Button8.Enabled = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
