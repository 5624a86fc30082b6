' Fills a group of form fields from an INI file whenever the selection in ComboBox7 changes. The
' handler creates one IniFile reader per change and points it at a path under UserPath. A Select
' Case True on the selected index then picks one of 32 branches, for indices 0 through 31. Each
' branch copies seven values from the file into ComboBox6, TextBox37, MaskedTextBox13, TextBox46,
' TextBox47, TextBox21 and TextBox36. It then reads an eighth value and enables exactly one of
' Button16 and Button8, depending on whether that value equals a lookup result. Every section, key
' and default string comes from StringLookup.uh, and any exception is shown in a message box
' instead of being passed on.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every SelectedIndexChanged of ComboBox7, whether the user picks an entry or code
    ''' sets SelectedIndex. It re-reads the file each time, so values written to the file since the
    ''' last selection show up on the next change. Sender and e are not used; the branch depends
    ''' only on ComboBox7.SelectedIndex.
    ''' </summary>
    Private Sub LoadSelectedStation(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        ' The whole body sits inside one Try, including creating the reader and setting its path.
        ' A failure at any read or assignment skips the rest of the handler. Controls already
        ' assigned keep their new values, later controls keep the values from the previous
        ' selection, and the two buttons keep their earlier enabled states.
        Try
            ' Cleared before anything else, so if no Case matches, this box ends up empty while
            ' the other six fields and both buttons keep what they showed before. SelectedIndex
            ' -1, after the selection is removed, is one such case.
            MaskedTextBox13.Clear()

            ' A fresh reader is built on each selection change and held only in this local
            ' variable. No reader state carries from one change to the next; only what the
            ' controls display does.
            Dim x As New IniFile

            ' The path is UserPath with the lookup result appended directly, with no separator
            ' added here. It is assigned before the Select Case, so every read in whichever branch
            ' runs uses this one reader and this one path.
            x.Pfad = UserPath & StringLookup.uh("")

            ' Select Case True evaluates the Case expressions in order and runs only the first one
            ' that is True. Because SelectedIndex holds a single value, at most one branch runs
            ' per event. Example: for SelectedIndex 5, the tests for 0 through 4 are False, the
            ' branch for 5 runs, and the tests for 6 through 31 are never evaluated.
            Select Case True

                ' Index 0 is the first entry in ComboBox7. In this branch, as in all the others,
                ' the seven field reads run top to bottom before the button flag is read. The
                ' fields are therefore already filled by the time the buttons change state.
                Case ComboBox7.SelectedIndex = 0
                    ' Setting Text on a control raises its TextChanged event. Any handler attached
                    ' to ComboBox6 or to the text boxes below runs in the middle of this load,
                    ' before the later fields in the branch have been assigned.
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    ' MaskedTextBox13 was emptied at the start of the handler. This assignment
                    ' passes the read value through the box's mask, so the displayed text can
                    ' differ from the raw string in the file.
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)

                    ' The text boxes are overwritten, not merged. Anything the user typed into
                    ' them for the previous entry, and did not store elsewhere, is replaced as
                    ' soon as this line runs.
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)

                    ' The flag is read fresh and compared at once, without being stored or shown
                    ' in any control. The = comparison of strings follows the project's Option
                    ' Compare setting, which is case-sensitive under the default Binary mode.
                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        ' Button16 and Button8 are always set to opposite states. After any branch
                        ' finishes, exactly one of the two is enabled.
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        ' Every flag value other than an exact match with the lookup result lands
                        ' here. Only an exact match enables Button16; anything else enables
                        ' Button8.
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If

                ' Index 1 follows the same layout as index 0: seven reads into the same seven
                ' controls, then one flag read for the buttons. Reaching this branch costs two
                ' evaluations of ComboBox7.SelectedIndex, one for each Case tested.
                Case ComboBox7.SelectedIndex = 1
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    ' Each field assignment here depends on the read just before it having
                    ' returned. If that read throws, ComboBox6 and TextBox37 already hold this
                    ' entry's values, while MaskedTextBox13 stays empty from the Clear at the top.
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)

                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Example: choosing the third entry gives SelectedIndex 2. The tests for 0 and 1
                ' are False, so this branch runs and no later Case is examined.
                Case ComboBox7.SelectedIndex = 2
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    ' MaskedTextBox13 is the only one of the seven controls that was cleared
                    ' first. If any of the three reads before this line fails, it stays empty
                    ' rather than keeping the previous entry's text.
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    ' As in every branch, this is the eighth ReadIniValue call on the reader for
                    ' this event. Its result decides the buttons and is then discarded.
                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If

                ' Each Case line reads the SelectedIndex property again. For index 3, the property
                ' is read four times before this branch starts.
                Case ComboBox7.SelectedIndex = 3
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    ' The masked box is filled third, after ComboBox6 and TextBox37. Any
                    ' TextChanged handler on those two controls therefore sees MaskedTextBox13
                    ' still empty.
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' When the event arrives for index 4, nothing from any other branch runs. Values
                ' left by the previous selection are replaced only as each assignment below
                ' executes.
                Case ComboBox7.SelectedIndex = 4
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    ' If this read throws, all seven fields already hold index 4's values, but the
                    ' buttons keep whatever enabled states the previous selection gave them.
                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Example of a partial load: if the read for TextBox46 fails in this branch,
                ' ComboBox6, TextBox37 and MaskedTextBox13 show index 5's values. TextBox46,
                ' TextBox47, TextBox21 and TextBox36 still show the previous entry's values, and
                ' the buttons are unchanged.
                Case ComboBox7.SelectedIndex = 5
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' The flag check for index 6 comes directly after the seventh read. It is still
                ' the last read of the branch, so the button states are decided only after all
                ' seven fields are set.
                Case ComboBox7.SelectedIndex = 6
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If


                ' Every matching branch makes eight ReadIniValue calls on the same reader. Each
                ' call passes three strings from StringLookup.uh and the same fourth argument,
                ' 1024.
                Case ComboBox7.SelectedIndex = 7
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Because the Cases are tested from 0 upward, higher indices go through more
                ' tests. Index 8 needs nine comparisons before this branch starts.
                Case ComboBox7.SelectedIndex = 8
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Index 9 is the tenth entry in ComboBox7. Reaching it takes ten Case tests.
                Case ComboBox7.SelectedIndex = 9
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Setting ComboBox7.SelectedIndex to 10 from code raises SelectedIndexChanged just
                ' like a user choice. That leads to this branch and reloads all seven fields and
                ' both buttons.
                Case ComboBox7.SelectedIndex = 10
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    ' The buttons are set from this fresh read, not from anything typed into the
                    ' seven fields above. Editing those fields by hand does not change which
                    ' button is enabled until the handler runs again.
                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Index 11 takes twelve Case tests to reach. The eight reads in the branch then
                ' all go to the path that was set once, before the Select Case.
                Case ComboBox7.SelectedIndex = 11
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' For index 12, as for every index from 0 to 31, the same seven controls receive
                ' values. No branch leaves any of the seven untouched once it completes.
                Case ComboBox7.SelectedIndex = 12
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Index 13 is the fourteenth entry. If ComboBox7 holds fewer than fourteen items,
                ' this branch cannot be reached.
                Case ComboBox7.SelectedIndex = 13
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' The branch for index 14 writes ComboBox6 first. On a combo box, setting Text
                ' also raises TextChanged, so a handler on ComboBox6 runs before TextBox37 is
                ' updated.
                Case ComboBox7.SelectedIndex = 14
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Index 15 needs sixteen Case tests. Only the first Case that is True runs, so the
                ' later tests are never evaluated.
                Case ComboBox7.SelectedIndex = 15
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' For index 16, if ReadIniValue raises an exception at any of its eight calls,
                ' control jumps straight to the Catch. The remaining lines of this branch do not
                ' run.
                Case ComboBox7.SelectedIndex = 16
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Index 17 is the eighteenth entry. Its seven reads fill the controls in the fixed
                ' order ComboBox6, TextBox37, MaskedTextBox13, TextBox46, TextBox47, TextBox21,
                ' TextBox36.
                Case ComboBox7.SelectedIndex = 17
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' In the index 18 branch the flag check follows the field reads after one blank
                ' line, with no separate step between them.
                Case ComboBox7.SelectedIndex = 18
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)

                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Reaching index 19 takes twenty Case tests.
                Case ComboBox7.SelectedIndex = 19
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Index 20 is the twenty-first entry. Example: when it is selected, twenty Case
                ' tests are False, this one is True, and the eleven tests for 21 through 31 are
                ' never evaluated.
                Case ComboBox7.SelectedIndex = 20
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Index 21 needs twenty-two Case tests. A read that fails in this branch leaves
                ' the remaining fields showing the previously selected entry.
                Case ComboBox7.SelectedIndex = 21
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' For index 22, the flag read at the end of the branch decides both buttons in a
                ' single If/Else, so neither button is left unset.
                Case ComboBox7.SelectedIndex = 22
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Index 23 is the twenty-fourth entry. Its eight reads all go through the reader
                ' created at the top of this handler call.
                Case ComboBox7.SelectedIndex = 23
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)


                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' For index 24, MaskedTextBox13 shows the read value as filtered by its mask. The
                ' text boxes in this branch show the read strings as they are returned.
                Case ComboBox7.SelectedIndex = 24
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)

                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Index 25 needs twenty-six Case tests. After this branch completes, exactly one
                ' of Button16 and Button8 is enabled.
                Case ComboBox7.SelectedIndex = 25
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)

                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Index 26 is the twenty-seventh entry. The branch replaces all seven field values
                ' before the buttons are decided.
                Case ComboBox7.SelectedIndex = 26
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)

                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' For index 27, any TextChanged handlers on the seven controls fire in assignment
                ' order, each seeing the fields after it still holding the previous entry's
                ' values.
                Case ComboBox7.SelectedIndex = 27
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)

                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Index 28 needs twenty-nine Case tests. A failed read here ends the handler at
                ' the Catch, with no further assignments.
                Case ComboBox7.SelectedIndex = 28
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)

                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Index 29 is the thirtieth entry. Its reads and the button decision use the path
                ' set before the Select Case.
                Case ComboBox7.SelectedIndex = 29
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)

                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' For index 30, the branch is reached only after thirty-one Case tests.
                Case ComboBox7.SelectedIndex = 30
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)

                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
                ' Index 31 is the highest index handled. An entry at position 32 or beyond matches
                ' no Case, so selecting it only clears MaskedTextBox13 and leaves the other six
                ' fields and both buttons as they were.
                Case ComboBox7.SelectedIndex = 31
                    ComboBox6.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox37.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    MaskedTextBox13.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox46.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox47.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox21.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)
                    TextBox36.Text = x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024)

                    If x.ReadIniValue(StringLookup.uh(""), StringLookup.uh(""), StringLookup.uh(""), 1024) = StringLookup.uh("") Then
                        Button16.Enabled = True
                        Button8.Enabled = False
                    Else
                        Button16.Enabled = False
                        Button8.Enabled = True
                    End If
            End Select


        Catch ex As Exception
            ' Only ex.Message is shown, with a Critical icon and a caption from the lookup. The
            ' exception is not rethrown or logged here, so the event returns normally and the form
            ' stays open. The controls remain in whatever partly updated state the failure left
            ' them.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.uh(""))
        End Try
    End Sub

End Class
