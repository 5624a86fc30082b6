' Lets the user pick a configuration file, copies it over a fixed working copy under UserPath, and
' fills the form's controls from the INI keys of that copy. Nearly every value comes from section
' "Remote Dynamisch" or "Interval" through an IniFile reader pointed at the copy. Security and
' per-slot WEP settings are turned into combo box indexes and check box states. The copy may then
' be rewritten for slots whose validity field is empty. Finally, several combo boxes are nudged to
' raise their change events, and the main tab view and timers start only if raw text was loaded.
Imports System.IO
Imports System.Text

Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Runs the whole open sequence in one Try block, so any exception stops the remaining steps
    ''' and only shows a message box. Steps that already ran, such as the file copy or control
    ''' updates, are not undone.
    ''' </summary>
    Public Sub OpenConfigFile()
        Try

            ' Clearing first matters later: RichTextBox1 only gets text on the ".conf" path, and
            ' the tab and timer step near the end checks its length to decide whether to run.
            RichTextBox1.Clear()
            ExpertenAnsichtToolStripMenuItem.Enabled = True

            With OpenFileDialog1

                ' UserPath is joined by plain concatenation here and below, so it is expected to
                ' end with a directory separator.
                .InitialDirectory = UserPath & "userdata"
                .RestoreDirectory = True
                .Filter = ""
                .Title = ""
                .FileName = ""

                Dim x As DialogResult = OpenFileDialog1.ShowDialog

                ' Only Cancel aborts. Any other dialog result carries on with whatever FileName
                ' holds.
                If x = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub

                End If

                Dim Dateiname As String = OpenFileDialog1.FileName

                ' Select Case True runs the first case whose condition is True. ToLower makes the
                ' extension test case-insensitive, so "A.CONF" matches ".conf".
                Select Case True
                    Case Dateiname.ToLower.EndsWith(".conf")
                        ' The file is read as Windows code page 1252, the same encoding used below
                        ' to rewrite the working copy.
                        RichTextBox1.Text = File.ReadAllText(Dateiname, Encoding.GetEncoding(1252))

                    Case Dateiname.ToLower.EndsWith(".txt")
                        ' Show is non-modal, so the method does not wait for the dialog. It goes
                        ' on to copy and read the ".txt" file with RichTextBox1 still empty, so
                        ' the final tab and timer step is skipped.
                        PasswordDialog.Show()

                    Case Else
                        ' Files with any other extension leave before anything is copied or read.
                        Exit Sub
                End Select

            End With

            Dim dateiname1 As String = OpenFileDialog1.FileName
            Dim dateiname2 As String = dateiname1
            Dim Pfad As String = UserPath & "conf.conf"
            ' The chosen file overwrites conf.conf (the third argument allows overwriting). All
            ' later reads and rewrites act on this copy, never on the file the user picked.
            File.Copy(dateiname2, Pfad, True)

            ' Both boxes are set to index 0 here. The 1-then-0 toggles near the end then make sure
            ' a change event still fires, even if they were already at 0.
            ComboBox7.SelectedIndex = 0
            ComboBox9.SelectedIndex = 0

            Dim Reader As New IniFile

            Reader.Pfad = UserPath & "conf.conf"

            ' Each read passes a section, a key, a third argument ("Null" for most keys here) and
            ' 1024. The result is written straight into the named control.
            TextBox27.Text = Reader.ReadIniValue("Remote Dynamisch", "BenutzerName", "Null", 1024)
            TextBox28.Text = Reader.ReadIniValue("Remote Dynamisch", "Domain", "Null", 1024)
            TextBox29.Text = Reader.ReadIniValue("Remote Dynamisch", "Passwort", "Null", 1024)

            ' ImportSettings is called after the three credential fields are filled and before the
            ' remaining keys are read. Moving it changes which control values exist when it runs.
            ImportSettings()

            TextBox31.Text = Reader.ReadIniValue("Remote Dynamisch", "DNS-Server", "0.0.0.0", 1024)
            Dim Absicherung As String = Reader.ReadIniValue("Remote Dynamisch", "Absicherung", "Null", 1024)
            Dim Variation As String = Reader.ReadIniValue("Remote Dynamisch", "Variation", "Null", 1024)


            ' Maps the "Absicherung"/"Variation" pair to ComboBox1. WPA with PSK and WPA with
            ' Enterprise both give index 0. A pair matching no case leaves ComboBox1 at its
            ' previous index.
            Select Case True
                Case Absicherung = "WPA" And Variation = "PSK"
                    ComboBox1.SelectedIndex = 0
                Case Absicherung = "WPA" And Variation = "Enterprise"
                    ComboBox1.SelectedIndex = 0
                Case Absicherung = "WPA2" And Variation = "PSK"
                    ComboBox1.SelectedIndex = 1
                Case Absicherung = "WPA-WPA2" And Variation = "PSK"
                    ComboBox1.SelectedIndex = 2
                Case Absicherung = "WPA2" And Variation = "Enterprise"
                    ComboBox1.SelectedIndex = 3
                Case Absicherung = "WPA-WPA2" And Variation = "Enterprise"
                    ComboBox1.SelectedIndex = 4

            End Select


            'WEP1

            Dim VWEP_Gso_Name1 As String = Reader.ReadIniValue("Remote Dynamisch", "VWEP_Gso_Name1", "Null", 1024)
            ' A missing "Var" key here and in the other three slots is passed "0" as the third
            ' argument, which matches neither "40" nor "128" in the cases below.
            Dim VWEP_Gso_Var1 As String = Reader.ReadIniValue("Remote Dynamisch", "VWEP_Gso_Var1", "0", 1024)

            ' The key text is loaded only to test whether it is non-empty. It is cleared straight
            ' away, so the key itself never stays in TextBox23.
            TextBox23.Text = Reader.ReadIniValue("Remote Dynamisch", "VWEP_Gso_Key1", "Null", 1024)


            If TextBox23.TextLength > 0 Then
                TextBox23.Clear()

                Select Case True
                    ' WEP with 40 and WEP with 128 both select index 1. Each matching case also
                    ' ticks CheckBox3. An unmatched name/length pair leaves ComboBox2 and
                    ' CheckBox3 unchanged.
                    Case VWEP_Gso_Name1 = "WEP" And VWEP_Gso_Var1 = "40"
                        ComboBox2.SelectedIndex = 1
                        CheckBox3.Checked = True

                    Case VWEP_Gso_Name1 = "WEP" And VWEP_Gso_Var1 = "128"
                        ComboBox2.SelectedIndex = 1
                        CheckBox3.Checked = True

                    Case VWEP_Gso_Name1 = "Dynamische WEP" And VWEP_Gso_Var1 = "40"
                        ComboBox2.SelectedIndex = 2
                        CheckBox3.Checked = True

                    Case VWEP_Gso_Name1 = "Geschützte WEP" And VWEP_Gso_Var1 = "40"
                        ComboBox2.SelectedIndex = 3
                        CheckBox3.Checked = True

                    Case VWEP_Gso_Name1 = "Dynamische WEP" And VWEP_Gso_Var1 = "128"
                        ComboBox2.SelectedIndex = 4
                        CheckBox3.Checked = True

                    Case VWEP_Gso_Name1 = "Geschützte WEP" And VWEP_Gso_Var1 = "128"
                        ComboBox2.SelectedIndex = 5
                        CheckBox3.Checked = True
                End Select

            Else
                ' An empty key resets the slot's combo to index 0 without touching CheckBox3.
                ComboBox2.SelectedIndex = 0
            End If

            'WEP2

            Dim VWEP_Gso_Name2 As String = Reader.ReadIniValue("Remote Dynamisch", "VWEP_Gso_Name2", "Null", 1024)
            Dim VWEP_Gso_Var2 As String = Reader.ReadIniValue("Remote Dynamisch", "VWEP_Gso_Var2", "0", 1024)

            ' Slot 2 repeats the slot 1 logic with TextBox24, ComboBox3 and CheckBox4. For
            ' example, Name2 "Dynamische WEP" with Var2 "128" gives ComboBox3 index 4 and ticks
            ' CheckBox4.
            TextBox24.Text = Reader.ReadIniValue("Remote Dynamisch", "VWEP_Gso_Key2", "Null", 1024)

            If TextBox24.TextLength > 0 Then
                TextBox24.Clear()

                Select Case True
                    Case VWEP_Gso_Name2 = "WEP" And VWEP_Gso_Var2 = "40"
                        ComboBox3.SelectedIndex = 1
                        CheckBox4.Checked = True

                    Case VWEP_Gso_Name2 = "WEP" And VWEP_Gso_Var2 = "128"
                        ComboBox3.SelectedIndex = 1
                        CheckBox4.Checked = True

                    Case VWEP_Gso_Name2 = "Dynamische WEP" And VWEP_Gso_Var2 = "40"
                        ComboBox3.SelectedIndex = 2
                        CheckBox4.Checked = True

                    Case VWEP_Gso_Name2 = "Geschützte WEP" And VWEP_Gso_Var2 = "40"
                        ComboBox3.SelectedIndex = 3
                        CheckBox4.Checked = True

                    Case VWEP_Gso_Name2 = "Dynamische WEP" And VWEP_Gso_Var2 = "128"
                        ComboBox3.SelectedIndex = 4
                        CheckBox4.Checked = True

                    Case VWEP_Gso_Name2 = "Geschützte WEP" And VWEP_Gso_Var2 = "128"
                        ComboBox3.SelectedIndex = 5
                        CheckBox4.Checked = True
                End Select


            Else
                ComboBox3.SelectedIndex = 0
                ' TextBox24 is already empty in this branch, so this Clear leaves the result
                ' unchanged.
                TextBox24.Clear()
            End If


            'WEP3

            Dim VWEP_Gso_Name3 As String = Reader.ReadIniValue("Remote Dynamisch", "VWEP_Gso_Name3", "Null", 1024)
            Dim VWEP_Gso_Var3 As String = Reader.ReadIniValue("Remote Dynamisch", "VWEP_Gso_Var3", "0", 1024)

            ' Slot 3 uses TextBox25, ComboBox4 and CheckBox5, with the same index table as the
            ' slots above.
            TextBox25.Text = Reader.ReadIniValue("Remote Dynamisch", "VWEP_Gso_Key3", "Null", 1024)

            If TextBox25.TextLength > 0 Then
                TextBox25.Clear()

                Select Case True
                    Case VWEP_Gso_Name3 = "WEP" And VWEP_Gso_Var3 = "40"
                        ComboBox4.SelectedIndex = 1
                        CheckBox5.Checked = True

                    Case VWEP_Gso_Name3 = "WEP" And VWEP_Gso_Var3 = "128"
                        ComboBox4.SelectedIndex = 1
                        CheckBox5.Checked = True

                    Case VWEP_Gso_Name3 = "Dynamische WEP" And VWEP_Gso_Var3 = "40"
                        ComboBox4.SelectedIndex = 2
                        CheckBox5.Checked = True

                    Case VWEP_Gso_Name3 = "Geschützte WEP" And VWEP_Gso_Var3 = "40"
                        ComboBox4.SelectedIndex = 3
                        CheckBox5.Checked = True

                    Case VWEP_Gso_Name3 = "Dynamische WEP" And VWEP_Gso_Var3 = "128"
                        ComboBox4.SelectedIndex = 4
                        CheckBox5.Checked = True

                    Case VWEP_Gso_Name3 = "Geschützte WEP" And VWEP_Gso_Var3 = "128"
                        ComboBox4.SelectedIndex = 5
                        CheckBox5.Checked = True
                End Select


            Else
                ComboBox4.SelectedIndex = 0
                TextBox25.Clear()
            End If

            'WEP4

            Dim VWEP_Gso_Name4 As String = Reader.ReadIniValue("Remote Dynamisch", "VWEP_Gso_Name4", "Null", 1024)
            Dim VWEP_Gso_Var4 As String = Reader.ReadIniValue("Remote Dynamisch", "VWEP_Gso_Var4", "0", 1024)

            ' Slot 4 uses TextBox26, ComboBox10 and CheckBox6. Note the combo is ComboBox10, not
            ' the next number in sequence.
            TextBox26.Text = Reader.ReadIniValue("Remote Dynamisch", "VWEP_Gso_Key4", "Null", 1024)

            If TextBox26.TextLength > 0 Then
                TextBox26.Clear()

                Select Case True
                    Case VWEP_Gso_Name4 = "WEP" And VWEP_Gso_Var4 = "40"
                        ComboBox10.SelectedIndex = 1
                        CheckBox6.Checked = True

                    Case VWEP_Gso_Name4 = "WEP" And VWEP_Gso_Var4 = "128"
                        ComboBox10.SelectedIndex = 1
                        CheckBox6.Checked = True

                    Case VWEP_Gso_Name4 = "Dynamische WEP" And VWEP_Gso_Var4 = "40"
                        ComboBox10.SelectedIndex = 2
                        CheckBox6.Checked = True

                    Case VWEP_Gso_Name4 = "Geschützte WEP" And VWEP_Gso_Var4 = "40"
                        ComboBox10.SelectedIndex = 3
                        CheckBox6.Checked = True

                    Case VWEP_Gso_Name4 = "Dynamische WEP" And VWEP_Gso_Var4 = "128"
                        ComboBox10.SelectedIndex = 4
                        CheckBox6.Checked = True

                    Case VWEP_Gso_Name4 = "Geschützte WEP" And VWEP_Gso_Var4 = "128"
                        ComboBox10.SelectedIndex = 5
                        CheckBox6.Checked = True
                End Select


            Else
                ComboBox10.SelectedIndex = 0
                TextBox26.Clear()
            End If

            ' User names 0 to 4 go to text boxes whose numbers do not follow the index order. Slot
            ' 4, for example, goes to TextBox19, not TextBox20.
            TextBox1.Text = Reader.ReadIniValue("Remote Dynamisch", "BenutzerName0", "Null", 1024)
            TextBox10.Text = Reader.ReadIniValue("Remote Dynamisch", "BenutzerName1", "Null", 1024)
            TextBox15.Text = Reader.ReadIniValue("Remote Dynamisch", "BenutzerName2", "Null", 1024)
            TextBox20.Text = Reader.ReadIniValue("Remote Dynamisch", "BenutzerName3", "Null", 1024)
            TextBox19.Text = Reader.ReadIniValue("Remote Dynamisch", "BenutzerName4", "Null", 1024)

            ' The validity fields for slots 1 to 4 (MaskedTextBox6, 9, 12 and 30) are checked
            ' again further down to decide which check boxes to clear.
            MaskedTextBox1.Text = Reader.ReadIniValue("Remote Dynamisch", "Gueltigkeit0", "01/01/2006 00:00:00", 1024)
            MaskedTextBox6.Text = Reader.ReadIniValue("Remote Dynamisch", "Gueltigkeit1", "01/01/2006 00:00:00", 1024)
            MaskedTextBox9.Text = Reader.ReadIniValue("Remote Dynamisch", "Gueltigkeit2", "01/01/2006 00:00:00", 1024)
            MaskedTextBox12.Text = Reader.ReadIniValue("Remote Dynamisch", "Gueltigkeit3", "01/01/2006 00:00:00", 1024)
            MaskedTextBox30.Text = Reader.ReadIniValue("Remote Dynamisch", "Gueltigkeit4", "01/01/2006 00:00:00", 1024)

            ' The start and end time keys in section "Interval" are passed an empty third
            ' argument, unlike the "Remote Dynamisch" keys above.
            MaskedTextBox2.Text = Reader.ReadIniValue("Interval", "StartZeit0", "", 1024)
            MaskedTextBox5.Text = Reader.ReadIniValue("Interval", "StartZeit1", "", 1024)
            MaskedTextBox8.Text = Reader.ReadIniValue("Interval", "StartZeit2", "", 1024)
            MaskedTextBox11.Text = Reader.ReadIniValue("Interval", "StartZeit3", "", 1024)
            MaskedTextBox29.Text = Reader.ReadIniValue("Interval", "StartZeit4", "", 1024)

            MaskedTextBox3.Text = Reader.ReadIniValue("Interval", "EndZeit0", "", 1024)
            MaskedTextBox4.Text = Reader.ReadIniValue("Interval", "EndZeit1", "", 1024)
            MaskedTextBox7.Text = Reader.ReadIniValue("Interval", "EndZeit2", "", 1024)
            MaskedTextBox10.Text = Reader.ReadIniValue("Interval", "EndZeit3", "", 1024)
            MaskedTextBox28.Text = Reader.ReadIniValue("Interval", "EndZeit4", "", 1024)

            ' Monday values go to masked boxes, while Tuesday to Thursday values go to plain text
            ' boxes. Monday and Thursday are passed "0" as the third argument, Tuesday and
            ' Wednesday an empty one.
            MaskedTextBox23.Text = Reader.ReadIniValue("Interval", "Montag0", "0", 1024)
            MaskedTextBox24.Text = Reader.ReadIniValue("Interval", "Montag1", "0", 1024)
            MaskedTextBox25.Text = Reader.ReadIniValue("Interval", "Montag2", "0", 1024)
            MaskedTextBox26.Text = Reader.ReadIniValue("Interval", "Montag3", "0", 1024)
            MaskedTextBox27.Text = Reader.ReadIniValue("Interval", "Montag4", "0", 1024)

            TextBox3.Text = Reader.ReadIniValue("Interval", "Dienstag0", "", 1024)
            TextBox8.Text = Reader.ReadIniValue("Interval", "Dienstag1", "", 1024)
            TextBox13.Text = Reader.ReadIniValue("Interval", "Dienstag2", "", 1024)
            TextBox18.Text = Reader.ReadIniValue("Interval", "Dienstag3", "", 1024)
            TextBox14.Text = Reader.ReadIniValue("Interval", "Dienstag4", "", 1024)

            TextBox4.Text = Reader.ReadIniValue("Interval", "Mittwoch0", "", 1024)
            TextBox7.Text = Reader.ReadIniValue("Interval", "Mittwoch1", "", 1024)
            TextBox12.Text = Reader.ReadIniValue("Interval", "Mittwoch2", "", 1024)
            TextBox17.Text = Reader.ReadIniValue("Interval", "Mittwoch3", "", 1024)
            TextBox9.Text = Reader.ReadIniValue("Interval", "Mittwoch4", "", 1024)

            TextBox5.Text = Reader.ReadIniValue("Interval", "Donnerstag0", "0", 1024)
            TextBox6.Text = Reader.ReadIniValue("Interval", "Donnerstag1", "0", 1024)
            TextBox11.Text = Reader.ReadIniValue("Interval", "Donnerstag2", "0", 1024)
            TextBox16.Text = Reader.ReadIniValue("Interval", "Donnerstag3", "0", 1024)
            TextBox2.Text = Reader.ReadIniValue("Interval", "Donnerstag4", "0", 1024)

            ' An empty validity field for slot 1 unticks CheckBox3, which may undo the tick set by
            ' the WEP1 block above. Slots 2 to 4 follow the same pattern below with CheckBox4, 5
            ' and 6.
            If MaskedTextBox6.TextLength = 0 Then
                CheckBox3.Checked = False
                Dim sOriginal As String
                ' The working copy is read whole and written back whole, using the same code page
                ' 1252 as the initial load.
                Using SR As New StreamReader(UserPath & "conf.conf", Encoding.GetEncoding(1252))
                    sOriginal = SR.ReadToEnd
                End Using

                ' The replacement text does not contain the search text. So once one block has
                ' rewritten the file, the blocks after it find nothing to replace and write the
                ' same content back.
                sOriginal = sOriginal.Replace("WPA-PSK,WEP,dynWEP,protWEP", "WEP,Dynamische WEP,Geschützte WEP")

                ' The False argument makes the writer truncate the file instead of appending.
                ' Values already read into the controls are not re-read after this rewrite.
                Using SW As New StreamWriter(UserPath & "conf.conf", False, encoding:=Encoding.GetEncoding(1252))
                    SW.Write(sOriginal)
                End Using
            End If

            ' Slot 2: an empty MaskedTextBox9 unticks CheckBox4 and repeats the same read, replace
            ' and write on conf.conf.
            If MaskedTextBox9.TextLength = 0 Then
                CheckBox4.Checked = False
                Dim sOriginal As String
                Using SR As New StreamReader(UserPath & "conf.conf", Encoding.GetEncoding(1252))
                    sOriginal = SR.ReadToEnd
                End Using

                sOriginal = sOriginal.Replace("WPA-PSK,WEP,dynWEP,protWEP", "WEP,Dynamische WEP,Geschützte WEP")

                Using SW As New StreamWriter(UserPath & "conf.conf", False, encoding:=Encoding.GetEncoding(1252))
                    SW.Write(sOriginal)
                End Using
            End If

            ' Slot 3: an empty MaskedTextBox12 unticks CheckBox5 and repeats the rewrite.
            If MaskedTextBox12.TextLength = 0 Then
                CheckBox5.Checked = False
                Dim sOriginal As String
                Using SR As New StreamReader(UserPath & "conf.conf", Encoding.GetEncoding(1252))
                    sOriginal = SR.ReadToEnd
                End Using

                sOriginal = sOriginal.Replace("WPA-PSK,WEP,dynWEP,protWEP", "WEP,Dynamische WEP,Geschützte WEP")

                Using SW As New StreamWriter(UserPath & "conf.conf", False, encoding:=Encoding.GetEncoding(1252))
                    SW.Write(sOriginal)
                End Using
            End If

            ' Slot 4: an empty MaskedTextBox30 unticks CheckBox6 and repeats the rewrite.
            If MaskedTextBox30.TextLength = 0 Then
                CheckBox6.Checked = False
                Dim sOriginal As String
                Using SR As New StreamReader(UserPath & "conf.conf", Encoding.GetEncoding(1252))
                    sOriginal = SR.ReadToEnd
                End Using

                sOriginal = sOriginal.Replace("WPA-PSK,WEP,dynWEP,protWEP", "WEP,Dynamische WEP,Geschützte WEP")

                Using SW As New StreamWriter(UserPath & "conf.conf", False, encoding:=Encoding.GetEncoding(1252))
                    SW.Write(sOriginal)
                End Using
            End If
            ' WinForms raises SelectedIndexChanged only when the index actually changes. Stepping
            ' to 1 and back to 0 makes any handler run on index 0 for the newly loaded data. Each
            ' of these four combos needs at least two items for this.
            ComboBox7.SelectedIndex = 1
            ComboBox7.SelectedIndex = 0

            ComboBox9.SelectedIndex = 1
            ComboBox9.SelectedIndex = 0

            ComboBox11.SelectedIndex = 1
            ComboBox11.SelectedIndex = 0

            ComboBox13.SelectedIndex = 1
            ComboBox13.SelectedIndex = 0


            ' Only the ".conf" path fills RichTextBox1, so only that path removes TabPage1, shows
            ' the tab control and starts the six timers. The same applies to a non-empty file,
            ' since an empty one leaves the box empty.
            If RichTextBox1.TextLength > 0 Then
                TabControl1.TabPages.Remove(TabPage1)
                TabControl1.Visible = True
                Timer1.Start()
                Timer2.Start()
                Timer4.Start()
                Timer5.Start()
                Timer7.Start()
                Timer8.Start()

            End If
            ' After each open, the expert view menu item is left unchecked, whatever its state was
            ' before.
            If Me.ExpertenAnsichtToolStripMenuItem.Checked = True Then
                ExpertenAnsichtToolStripMenuItem.Checked = False
            End If

            If RichTextBox1.TextLength > 0 Then
                ' The item was already enabled at the start of the method. This only sets it to
                ' True again when text was loaded.
                ExpertenAnsichtToolStripMenuItem.Enabled = True
            End If

        Catch ex As Exception
            ' The exception text is shown with an empty caption. The method then returns normally,
            ' so callers see no failure.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

    End Sub

End Class
