' Click and check handlers for the main form that turn picture-box clicks into list selections,
' open a log file in a second form, and manage one named settings section in the virtual-host
' settings file. The 32 LED picture boxes set ComboBox7 to a fixed index and the 32 relay picture
' boxes set ComboBox9 to a fixed index, so the combo boxes hold the selection and any
' SelectedIndexChanged handlers do the rest. The settings handlers share the file at UserPath +
' "\conf\shs_virtuellhost.xrfp" and use the section name built from ComboBox11.Text. Button25
' saves and Button26 overwrites, and after a confirmed overwrite Button25 is enabled and Button26
' is disabled.
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is what lets ConfirmOverwrite bind to CheckedChanged with a Handles clause;
    ''' without it that clause does not compile.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' ReplaceInFile unchecks this box together with CheckBox7 and CheckBox8 when it resets the
    ''' settings fields.
    ''' </summary>
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Shows Form19 first and then fills its RichTextBox1 with the whole Postfix log, so the form
    ''' is visible even if the read fails. The error box then shows the exception text, and the rich
    ''' text box keeps whatever it held before.
    ''' </summary>
    Private Sub OpenPostfixLog01(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form19.Show()
            ' File.ReadAllText opens, reads and closes the file in one call, so no handle stays
            ' open and the log can be reopened on every click. Encoding.Default means the system's
            ' default encoding rather than the fixed code page 1252 used by ReplaceInFile, so the
            ' two files may decode the same bytes differently.
            Form19.RichTextBox1.Text = File.ReadAllText(UserPath + "\conf\postfix\Log.txt", System.Text.Encoding.Default)
        Catch ex As Exception
            ' A missing folder or file, or a file locked by another process, lands here as an
            ' exception, and its message is shown with the critical icon.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Lesen der Postfix-Log-Datei")
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as OpenPostfixLog01: show Form19, then replace its text with the current contents
    ''' of Log.txt.
    ''' </summary>
    Private Sub OpenPostfixLog02(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form19.Show()
            Form19.RichTextBox1.Text = File.ReadAllText(UserPath + "\conf\postfix\Log.txt", System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Lesen der Postfix-Log-Datei")
        End Try
    End Sub

    ''' <summary>
    ''' Each call reads the file again, so repeated clicks pick up lines appended to the log since
    ''' the last click.
    ''' </summary>
    Private Sub OpenPostfixLog03(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form19.Show()
            Form19.RichTextBox1.Text = File.ReadAllText(UserPath + "\conf\postfix\Log.txt", System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Lesen der Postfix-Log-Datei")
        End Try
    End Sub

    Private Sub OpenPostfixLog04(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form19.Show()
            Form19.RichTextBox1.Text = File.ReadAllText(UserPath + "\conf\postfix\Log.txt", System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Lesen der Postfix-Log-Datei")
        End Try
    End Sub

    Private Sub OpenPostfixLog05(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form19.Show()
            Form19.RichTextBox1.Text = File.ReadAllText(UserPath + "\conf\postfix\Log.txt", System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Lesen der Postfix-Log-Datei")
        End Try
    End Sub

    Private Sub OpenPostfixLog06(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form19.Show()
            Form19.RichTextBox1.Text = File.ReadAllText(UserPath + "\conf\postfix\Log.txt", System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Lesen der Postfix-Log-Datei")
        End Try
    End Sub

    ''' <summary>
    ''' Same show-then-load order as the other log handlers; moving Show after the read would hide
    ''' the form whenever the read throws.
    ''' </summary>
    Private Sub OpenPostfixLog07(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form19.Show()
            Form19.RichTextBox1.Text = File.ReadAllText(UserPath + "\conf\postfix\Log.txt", System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Lesen der Postfix-Log-Datei")
        End Try
    End Sub

    Private Sub OpenPostfixLog08(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form19.Show()
            Form19.RichTextBox1.Text = File.ReadAllText(UserPath + "\conf\postfix\Log.txt", System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Lesen der Postfix-Log-Datei")
        End Try
    End Sub

    Private Sub OpenPostfixLog09(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form19.Show()
            Form19.RichTextBox1.Text = File.ReadAllText(UserPath + "\conf\postfix\Log.txt", System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Lesen der Postfix-Log-Datei")
        End Try
    End Sub

    Private Sub OpenPostfixLog10(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form19.Show()
            Form19.RichTextBox1.Text = File.ReadAllText(UserPath + "\conf\postfix\Log.txt", System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Lesen der Postfix-Log-Datei")
        End Try
    End Sub

    Private Sub OpenPostfixLog11(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form19.Show()
            Form19.RichTextBox1.Text = File.ReadAllText(UserPath + "\conf\postfix\Log.txt", System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Lesen der Postfix-Log-Datei")
        End Try
    End Sub

    Private Sub OpenPostfixLog12(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form19.Show()
            Form19.RichTextBox1.Text = File.ReadAllText(UserPath + "\conf\postfix\Log.txt", System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Lesen der Postfix-Log-Datei")
        End Try
    End Sub

    Private Sub OpenPostfixLog13(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form19.Show()
            Form19.RichTextBox1.Text = File.ReadAllText(UserPath + "\conf\postfix\Log.txt", System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Lesen der Postfix-Log-Datei")
        End Try
    End Sub

    Private Sub OpenPostfixLog14(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form19.Show()
            Form19.RichTextBox1.Text = File.ReadAllText(UserPath + "\conf\postfix\Log.txt", System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Lesen der Postfix-Log-Datei")
        End Try
    End Sub

    ''' <summary>
    ''' This copy is bound by its Handles clause to the click of PictureBox79, so clicking that
    ''' picture box opens the log in Form19.
    ''' </summary>
    Private Sub OpenPostfixLog15(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox79.Click
        Try
            Form19.Show()
            Form19.RichTextBox1.Text = File.ReadAllText(UserPath + "\conf\postfix\Log.txt", System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Lesen der Postfix-Log-Datei")
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every change of CheckBox1 but acts only when the box becomes checked. Answering No
    ''' unchecks it, which raises CheckedChanged once more; that second call sees Checked = False
    ''' and skips the If, so the handler does not loop.
    ''' </summary>
    Private Sub ConfirmOverwrite(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            ' The long German warning is shown with Yes/No buttons, and the check stays only if
            ' the user confirms it.
            Dim result As MsgBoxResult = MsgBox("Diese Einstellung im Beispiel unbedingt beibehalten! Wenn gelöscht wird, dann sollten die übrigen WebFTP-Einstellungen geleert werden. Neue Einstellungspaare können hinzugefügt werden, fest in der Düte bleibt dabei das Kennwort als Key-File [Ziffern und Buchstaben eintragen]! Dadurch gibt es keine Fremdorganisation unter den Namen der Einstellungen. Anmeldedaten gehören in ein Kennwort-Safe auch wenn es nur eine Datei ist. Möglicherweise kommen andere noch an diese Datei ran, deshalb das Safe-Programm für diese Datei verwenden [KeePass,Password Safe oder ähnliches]. FALSCHE LOGIN-Daten notieren. Quasi ein Verwirrspiel betrieben. Nicht immer alles kompicierter als nötig anstellen. Bitte seien Sie gewiss. Style und Profil, Acronis Profiles und Acronis Images auch! [GIT blabla halt]", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "")

            If result = MsgBoxResult.Yes Then
                ' The box is already checked at this point, so this assignment changes nothing and
                ' raises no further CheckedChanged event; focus then moves to RichTextBox1 for
                ' editing.
                CheckBox1.Checked = True
                RichTextBox1.Focus()
            Else
                ' Undoes the user's check on No, so CheckBox1 can only stay checked after an
                ' explicit Yes.
                CheckBox1.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' LED picture boxes map in ascending order: PictureBox3 selects index 0, and in general
    ''' PictureBox(n) selects index n − 3, up to PictureBox34 at index 31. Setting SelectedIndex to
    ''' a value at or above the number of items in ComboBox7 throws ArgumentOutOfRangeException, so
    ''' the combo box needs at least 32 entries for every picture box to work.
    ''' </summary>
    Private Sub SelectLedStation00(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ComboBox7.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Selecting the index already selected raises no SelectedIndexChanged, so a second click on
    ''' the same LED picture has no further effect.
    ''' </summary>
    Private Sub SelectLedStation01(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ComboBox7.SelectedIndex = 1
    End Sub

    Private Sub SelectLedStation02(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        ComboBox7.SelectedIndex = 2
    End Sub

    Private Sub SelectLedStation03(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        ComboBox7.SelectedIndex = 3
    End Sub

    Private Sub SelectLedStation04(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        ComboBox7.SelectedIndex = 4
    End Sub

    Private Sub SelectLedStation05(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        ComboBox7.SelectedIndex = 5
    End Sub

    Private Sub SelectLedStation06(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        ComboBox7.SelectedIndex = 6
    End Sub

    Private Sub SelectLedStation07(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        ComboBox7.SelectedIndex = 7
    End Sub

    Private Sub SelectLedStation08(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        ComboBox7.SelectedIndex = 8
    End Sub

    Private Sub SelectLedStation09(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        ComboBox7.SelectedIndex = 9
    End Sub

    Private Sub SelectLedStation10(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click
        ComboBox7.SelectedIndex = 10
    End Sub

    Private Sub SelectLedStation11(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        ComboBox7.SelectedIndex = 11
    End Sub

    Private Sub SelectLedStation12(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox15.Click
        ComboBox7.SelectedIndex = 12
    End Sub

    Private Sub SelectLedStation13(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox16.Click
        ComboBox7.SelectedIndex = 13
    End Sub

    Private Sub SelectLedStation14(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox17.Click
        ComboBox7.SelectedIndex = 14
    End Sub

    ''' <summary>
    ''' PictureBox18 selects index 15, consistent with the n − 3 mapping.
    ''' </summary>
    Private Sub SelectLedStation15(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox18.Click
        ComboBox7.SelectedIndex = 15
    End Sub

    Private Sub SelectLedStation16(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox19.Click
        ComboBox7.SelectedIndex = 16
    End Sub

    Private Sub SelectLedStation17(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox20.Click
        ComboBox7.SelectedIndex = 17
    End Sub

    Private Sub SelectLedStation18(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox21.Click
        ComboBox7.SelectedIndex = 18
    End Sub

    Private Sub SelectLedStation19(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox22.Click
        ComboBox7.SelectedIndex = 19
    End Sub

    Private Sub SelectLedStation20(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox23.Click
        ComboBox7.SelectedIndex = 20
    End Sub

    Private Sub SelectLedStation21(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox24.Click
        ComboBox7.SelectedIndex = 21
    End Sub

    Private Sub SelectLedStation22(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox25.Click
        ComboBox7.SelectedIndex = 22
    End Sub

    Private Sub SelectLedStation23(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox26.Click
        ComboBox7.SelectedIndex = 23
    End Sub

    Private Sub SelectLedStation24(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox27.Click
        ComboBox7.SelectedIndex = 24
    End Sub

    Private Sub SelectLedStation25(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox28.Click
        ComboBox7.SelectedIndex = 25
    End Sub

    Private Sub SelectLedStation26(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox29.Click
        ComboBox7.SelectedIndex = 26
    End Sub

    Private Sub SelectLedStation27(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox30.Click
        ComboBox7.SelectedIndex = 27
    End Sub

    Private Sub SelectLedStation28(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox31.Click
        ComboBox7.SelectedIndex = 28
    End Sub

    Private Sub SelectLedStation29(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox32.Click
        ComboBox7.SelectedIndex = 29
    End Sub

    Private Sub SelectLedStation30(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox33.Click
        ComboBox7.SelectedIndex = 30
    End Sub

    ''' <summary>
    ''' PictureBox34 gives the last LED index, 31.
    ''' </summary>
    Private Sub SelectLedStation31(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox34.Click
        ComboBox7.SelectedIndex = 31
    End Sub

    ''' <summary>
    ''' Relay picture boxes map in descending order: PictureBox67 selects index 0, and in general
    ''' PictureBox(n) selects index 67 − n. For example PictureBox52 gives 15 and PictureBox36 gives
    ''' 31. Reordering the picture boxes on the form without changing these numbers would select the
    ''' wrong relay entry.
    ''' </summary>
    Private Sub SelectRelayStation00(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox67.Click
        ComboBox9.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' PictureBox66 selects 1, following 67 − n; ComboBox9 likewise needs at least 32 items.
    ''' </summary>
    Private Sub SelectRelayStation01(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox66.Click
        ComboBox9.SelectedIndex = 1
    End Sub

    Private Sub SelectRelayStation02(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox65.Click
        ComboBox9.SelectedIndex = 2
    End Sub

    Private Sub SelectRelayStation03(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox64.Click
        ComboBox9.SelectedIndex = 3
    End Sub

    Private Sub SelectRelayStation04(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox63.Click
        ComboBox9.SelectedIndex = 4
    End Sub

    Private Sub SelectRelayStation05(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox62.Click
        ComboBox9.SelectedIndex = 5
    End Sub

    Private Sub SelectRelayStation06(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox61.Click
        ComboBox9.SelectedIndex = 6
    End Sub

    Private Sub SelectRelayStation07(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox60.Click
        ComboBox9.SelectedIndex = 7
    End Sub

    Private Sub SelectRelayStation08(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox59.Click
        ComboBox9.SelectedIndex = 8
    End Sub

    Private Sub SelectRelayStation09(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox58.Click
        ComboBox9.SelectedIndex = 9
    End Sub

    Private Sub SelectRelayStation10(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox57.Click
        ComboBox9.SelectedIndex = 10
    End Sub

    Private Sub SelectRelayStation11(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox56.Click
        ComboBox9.SelectedIndex = 11
    End Sub

    Private Sub SelectRelayStation12(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox55.Click
        ComboBox9.SelectedIndex = 12
    End Sub

    Private Sub SelectRelayStation13(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox54.Click
        ComboBox9.SelectedIndex = 13
    End Sub

    Private Sub SelectRelayStation14(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox53.Click
        ComboBox9.SelectedIndex = 14
    End Sub

    ''' <summary>
    ''' 67 − 52 = 15, so this picture box selects the sixteenth relay entry.
    ''' </summary>
    Private Sub SelectRelayStation15(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox52.Click
        ComboBox9.SelectedIndex = 15
    End Sub

    Private Sub SelectRelayStation16(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox51.Click
        ComboBox9.SelectedIndex = 16
    End Sub

    Private Sub SelectRelayStation17(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox50.Click
        ComboBox9.SelectedIndex = 17
    End Sub

    Private Sub SelectRelayStation18(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox49.Click
        ComboBox9.SelectedIndex = 18
    End Sub

    Private Sub SelectRelayStation19(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox48.Click
        ComboBox9.SelectedIndex = 19
    End Sub

    Private Sub SelectRelayStation20(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox47.Click
        ComboBox9.SelectedIndex = 20
    End Sub

    Private Sub SelectRelayStation21(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox46.Click
        ComboBox9.SelectedIndex = 21
    End Sub

    Private Sub SelectRelayStation22(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox45.Click
        ComboBox9.SelectedIndex = 22
    End Sub

    Private Sub SelectRelayStation23(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox44.Click
        ComboBox9.SelectedIndex = 23
    End Sub

    Private Sub SelectRelayStation24(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox43.Click
        ComboBox9.SelectedIndex = 24
    End Sub

    Private Sub SelectRelayStation25(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox42.Click
        ComboBox9.SelectedIndex = 25
    End Sub

    Private Sub SelectRelayStation26(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox41.Click
        ComboBox9.SelectedIndex = 26
    End Sub

    Private Sub SelectRelayStation27(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox40.Click
        ComboBox9.SelectedIndex = 27
    End Sub

    Private Sub SelectRelayStation28(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox39.Click
        ComboBox9.SelectedIndex = 28
    End Sub

    Private Sub SelectRelayStation29(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox38.Click
        ComboBox9.SelectedIndex = 29
    End Sub

    Private Sub SelectRelayStation30(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox37.Click
        ComboBox9.SelectedIndex = 30
    End Sub

    ''' <summary>
    ''' PictureBox36 is the last relay picture and selects index 31.
    ''' </summary>
    Private Sub SelectRelayStation31(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox36.Click
        ComboBox9.SelectedIndex = 31
    End Sub

    ''' <summary>
    ''' Passes the Button25 click straight to SaveSettings, which ReplaceInFile re-enables after an
    ''' overwrite.
    ''' </summary>
    Private Sub OnSaveSettingsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        Me.SaveSettings()
    End Sub

    ''' <summary>
    ''' After a Yes, resets the settings fields on screen, calls DeleteIniKey for eight key names in
    ''' the current section, and then renames that section's header in the file text. Any exception
    ''' ends the whole sequence at the outer Catch, and steps already done are not undone; for
    ''' example, the text boxes stay cleared if the file read fails.
    ''' </summary>
    Private Sub ReplaceInFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Try

            ' On No or on closing the box, nothing else in the method runs and both buttons keep
            ' their states.
            Dim result As MsgBoxResult = MsgBox("Sind Sie sicher? Derzeitige Einstellungen überschreiben?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Einstellungen überschreiben")

            If result = MsgBoxResult.Yes Then

                Dim Conf As New IniFile

                ' The same path is used below for the direct read and write, so the key deletions
                ' and the header rename act on the same file.
                Conf.Pfad = UserPath + "\conf\shs_virtuellhost.xrfp"
                ' The section name is the literal "Einstellung" followed directly by the combo
                ' text, so selecting "3" gives section "Einstellung3". An empty ComboBox11.Text
                ' gives just "Einstellung".
                Dim section As String = "Einstellung" + ComboBox11.Text

                TextBox48.Clear()
                TextBox49.Clear()
                ' Setting index 0 assumes ComboBox5 has at least one item; with an empty list this
                ' throws and skips all the file steps below.
                ComboBox5.SelectedIndex = 0
                CheckBox7.Checked = False
                CheckBox8.Checked = False
                CheckBox9.Checked = False

                ' Eight DeleteIniKey calls, one per key name, all in the same section; adding a
                ' new key to the settings means adding a line here as well.
                Conf.DeleteIniKey(section, "Webftp_Server")
                Conf.DeleteIniKey(section, "Passwort")
                Conf.DeleteIniKey(section, "Benutzername")
                Conf.DeleteIniKey(section, "Port")
                Conf.DeleteIniKey(section, "Verzeichnis")
                Conf.DeleteIniKey(section, "Passiv_Active_Mode")
                Conf.DeleteIniKey(section, "Akzeptiere_SSL-Zertifikate")
                Conf.DeleteIniKey(section, "Upload-Deny_Komma_oder_Leerzeichen_getr")

                Dim doc As String = section
                ' The new header keeps the same name but wraps it in angle brackets, so section
                ' "Einstellung3" gets the file header "[<Einstellung3>]".
                Dim doc1 As String = "<Einstellung" + ComboBox11.Text + ">"
                ' The file is read only after the key deletions, so whatever those calls wrote to
                ' the file is part of the text rewritten below. Code page 1252 is used for both
                ' reading and writing, so characters such as umlauts survive the round trip
                ' unchanged.
                Dim readText As StreamReader = New StreamReader((UserPath + "\conf\shs_virtuellhost.xrfp"), System.Text.Encoding.GetEncoding(1252))
                Dim all As String
                Try
                    all = readText.ReadToEnd()
                Finally
                    ' Disposing the reader in Finally releases the file even if ReadToEnd throws,
                    ' and it does so before the writer below reopens the same path for writing.
                    If (Not (readText) Is Nothing) Then
                        readText.Dispose()
                    End If
                End Try
                ' String.Replace is case-sensitive and replaces every occurrence. Because the
                ' search string includes the closing bracket, "[Einstellung1]" does not match
                ' "[Einstellung10]". If the header is not found, the text is written back
                ' unchanged.
                all = all.Replace("[" + doc + "]", "[" + doc1 + "]")
                ' The False argument truncates the file instead of appending, so the file ends up
                ' holding exactly the modified text.
                Dim writeText As StreamWriter = New StreamWriter((UserPath + "\conf\shs_virtuellhost.xrfp"), False, System.Text.Encoding.GetEncoding(1252))
                Try
                    writeText.Write(all)
                Finally
                    ' Disposing flushes the buffered text to disk; if an exception occurs before
                    ' this, the file may already have been truncated.
                    If (Not (writeText) Is Nothing) Then
                        writeText.Dispose()
                    End If
                End Try

                ' After a successful overwrite, saving becomes possible again and a second
                ' overwrite of the now-renamed section is blocked until something else re-enables
                ' Button26.
                Button25.Enabled = True
                Button26.Enabled = False

            End If
        Catch ex As Exception
            ' Catches failures from the message box onward, including the IniFile calls, the read,
            ' the write and the ComboBox5 selection, and shows the message under the same title as
            ' the confirmation.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Einstellungen überschreiben")
        End Try

    End Sub

End Class
