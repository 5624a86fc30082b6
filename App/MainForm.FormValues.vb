' Loads saved settings from a per-user INI store into the form's text boxes, masked text boxes and
' combo boxes, and removes the station chosen in ComboBox9 from a set of numbered INI lists.
' LoadFormValues points one IniFile at UserPath, fills controls in a fixed order, calls
' ImportSettings partway through, and turns pairs of read values into combo box indices.
' RemoveStationFromLists walks numbered INI sections, strips the dash-delimited station entry from
' each list and writes the list back, then resets the selection combos and the enabled state of
' two buttons. Both methods catch any exception and show its message in a critical message box
' instead of passing it on.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so event handlers can bind to these controls with Handles clauses.
    ''' </summary>
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents MaskedTextBox27 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents MaskedTextBox28 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox29 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox30 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents MaskedTextBox4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents MaskedTextBox23 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents MaskedTextBox3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button


    ''' <summary>
    ''' All reads and index assignments share one Try block. The first failure stops the rest, and
    ''' any controls filled before it keep their loaded values.
    ''' </summary>
    Public Sub LoadFormValues()

        ' The path is set once before any read, and every ReadIniValue below reads from that same
        ' store.
        Dim ao As New IniFile
        ao.Pfad = UserPath & ""
        Try

            'Zugangstechnik1_ak spindel
            TextBox27.Text = ao.ReadIniValue("", "", "", 1024)

            'Zugangstechnik1_ak heidenhain
            TextBox28.Text = ao.ReadIniValue("", "JŢɯͤ", "", 1024)

            'Zugangstechnik1_ak cortrol
            TextBox29.Text = ao.ReadIniValue("", "LŰɵ", "", 1024)


            ' Runs after the first three text boxes are filled and before every read below it.
            ' Whatever it does can see those three values, and any control it sets that is also
            ' assigned further down is overwritten by the INI value.
            ImportSettings()


            'T2_typ
            TextBox31.Text = ao.ReadIniValue("", "", "", 1024)

            '-------------------------------------------

            'Zugangstechnik2_ak spindel
            TextBox1.Text = ao.ReadIniValue("", "JŢɯͤ", "", 1024)

            'Zugangstechnik2_ak heidenhain
            TextBox10.Text = ao.ReadIniValue("", "JŢɯͤ", "", 1024)

            'Zugangstechnik2_ak cortrol
            TextBox15.Text = ao.ReadIniValue("", "JŢɯͤ", "", 1024)

            'Zugangstechnik2_dk spindel
            TextBox20.Text = ao.ReadIniValue("", "JŢɯͤ", "", 1024)

            'Zugangstechnik2_dk heidenhain
            TextBox19.Text = ao.ReadIniValue("", "JŢɯͤ", "", 1024)

            '-------------------------------------------

            'Zugangswinkel1_ak mitte spindel
            MaskedTextBox1.Text = ao.ReadIniValue("", "LŴɂͦѳ", "", 1024)

            'Zugangswinkel2_ak mitte spindel
            MaskedTextBox6.Text = ao.ReadIniValue("", "LŴɂͦѳ", "", 1024)

            'Zugangswinkel3_ak mitte spindel
            MaskedTextBox9.Text = ao.ReadIniValue("", "LŴɂͦѳ", "", 1024)

            'Bearbeitungswinkel1_ak spindel
            MaskedTextBox12.Text = ao.ReadIniValue("", "LŴɂͦѳ", "", 1024)

            ' This is the fifth control filled from the same key as the four reads above.
            MaskedTextBox30.Text = ao.ReadIniValue("", "LŴɂͦѳ", "", 1024)

            '-------------------------------------------

            'Zugangswinkel1_ak - z spindel
            MaskedTextBox2.Text = ao.ReadIniValue("", "", "", 1024)

            'Zugangswinkel2_ak - z spindel
            MaskedTextBox5.Text = ao.ReadIniValue("", "", "", 1024)

            'Zugangswinkel3_ak - z spindel
            MaskedTextBox8.Text = ao.ReadIniValue("", "", "", 1024)

            'Bearbeitungswinkel1_ak -z spindel
            MaskedTextBox11.Text = ao.ReadIniValue("", "", "", 1024)

            MaskedTextBox29.Text = ao.ReadIniValue("", "", "", 1024)

            '-------------------------------------------

            'Zugangswinkel1_ak + z spindel
            MaskedTextBox3.Text = ao.ReadIniValue("", "", "", 1024)

            'Zugangswinkel2_ak +z spindel
            MaskedTextBox4.Text = ao.ReadIniValue("", "", "", 1024)

            'Zugangswinkel3_ak +z spindel
            MaskedTextBox7.Text = ao.ReadIniValue("", "", "", 1024)

            'Bearbeitungswinkel1_ak +z spindel
            MaskedTextBox10.Text = ao.ReadIniValue("", "", "", 1024)

            MaskedTextBox28.Text = ao.ReadIniValue("", "", "", 1024)

            '-------------------------------------------

            'Zugangswinkel_dk1+ spindel heidenhain
            MaskedTextBox23.Text = ao.ReadIniValue("", "GŌɒ", "", 1024)

            'Zugangswinkel_dk1- Tisch spindel heidenhain
            MaskedTextBox24.Text = ao.ReadIniValue("", "GŌɒ", "", 1024)

            'Zugangswinkel_dk2+ spindel heidenhain
            MaskedTextBox25.Text = ao.ReadIniValue("", "GŌɒ", "", 1024)

            'Zugangswinkel_dk2- Tisch  spindel heidenhain
            MaskedTextBox26.Text = ao.ReadIniValue("", "GŌɒ", "", 1024)

            ' This is the fifth control filled from the same key as the four heidenhain reads
            ' above.
            MaskedTextBox27.Text = ao.ReadIniValue("", "GŌɒ", "", 1024)

            'Zugangswinkel1_ak spindel cortrol
            TextBox3.Text = ao.ReadIniValue("", "", "", 1024)

            'Zugangswinkel_dk1 +c spindel cortrol
            TextBox8.Text = ao.ReadIniValue("", "", "", 1024)

            'Zugangswinkel_dk1 -c spindel cortrol
            TextBox13.Text = ao.ReadIniValue("", "", "", 1024)

            'Zugangswinkel_dk2 +c spindel cortrol
            TextBox18.Text = ao.ReadIniValue("", "", "", 1024)

            'Zugangswinkel_dk2 -c spindel cortrol
            TextBox14.Text = ao.ReadIniValue("", "", "", 1024)

            'Zugangswinkel2_ak spindel cortrol
            TextBox4.Text = ao.ReadIniValue("", "", "", 1024)

            'Zugangswinkel_dk1 -b spindel cortrol
            TextBox7.Text = ao.ReadIniValue("", "", "", 1024)

            'Zugangswinkel_dk2 -b spindel cortrol
            TextBox12.Text = ao.ReadIniValue("", "", "", 1024)

            ' Reads into the same kind of cortrol text box as its neighbours but carries no label
            ' of its own.
            TextBox17.Text = ao.ReadIniValue("", "", "", 1024)

            'Zugangswinkel3_ak spindel cortrol
            TextBox9.Text = ao.ReadIniValue("", "", "", 1024)

            '-------------------------------------------

            'Zugangswinkel1_ak +T2 drehtisch
            TextBox5.Text = ao.ReadIniValue("", "TŪɬͦ", "", 1024)

            'Zugangswinkel2_ak +T2 drehtisch
            TextBox6.Text = ao.ReadIniValue("", "TŪɬͦ", "", 1024)

            'Zugangswinkel3_ak +T2 drehtisch
            TextBox11.Text = ao.ReadIniValue("", "TŪɬͦ", "", 1024)

            'Bearbeitungswinkel1_ak +T2 drehtisch
            TextBox16.Text = ao.ReadIniValue("", "TŪɬͦ", "", 1024)

            ' This is the fifth control filled from the same key as the four drehtisch reads
            ' above.
            TextBox2.Text = ao.ReadIniValue("", "TŪɬͦ", "", 1024)



            '-------------------------------------------

            'schwenkkopf_art

            Dim s11 = ao.ReadIniValue("", "", "", 1024)
            ' The two values read here together choose ComboBox1's index in the chain below.
            Dim s12 = ao.ReadIniValue("", "VŢɶͤ", "", 1024)

            ' The first value picks a family and the second picks one of two variants. Both
            ' variants of the first family map to 0, and the other two families map to 1 through
            ' 4. For example, the third family's first value paired with the second variant falls
            ' through to index 3. A pair matching no branch leaves ComboBox1's current selection
            ' unchanged.
            If (s11 = "EŶɶͮ" And s12 = "2Ĳȱ") _
                Then
                ComboBox1.SelectedIndex = 0

            ElseIf (s11 = "EŶɶͮ" And s12 = "3ı") _
                Then
                ComboBox1.SelectedIndex = 0

            ElseIf (s11 = "DŅ" And s12 = "2Ĳȱ") _
               Then
                ComboBox1.SelectedIndex = 1

            ElseIf (s11 = "JŅ" And s12 = "2Ĳȱ") _
                Then
                ComboBox1.SelectedIndex = 2

            ElseIf (s11 = "DŅ" And s12 = "3ı") _
             Then
                ComboBox1.SelectedIndex = 3

            ElseIf (s11 = "JŅ" And s12 = "3ı") _
                Then
                ComboBox1.SelectedIndex = 4

            End If

            ' Same pair mapping as for ComboBox1, shifted up by one. This frees index 0 to mean
            ' that nothing is stored for this slot.
            Dim s21 = ao.ReadIniValue("", "", "", 1024)
            Dim s22 = ao.ReadIniValue("", "VŢɶͤ", "", 1024)

            TextBox23.Text = ao.ReadIniValue("", "", "", 1024)

            ' TextBox23 serves only as a presence check and is cleared straight away, so the read
            ' value is never shown. An empty read gives index 0, and a non-empty read with a
            ' first-family pair gives index 1. A non-empty read with an unmatched pair leaves
            ' ComboBox2 unchanged.
            If (TextBox23.TextLength > 0) Then

                TextBox23.Clear()

                If (s21 = "EŶɶͮ" And s22 = "2Ĳȱ") _
            Then
                    ComboBox2.SelectedIndex = 1

                ElseIf (s21 = "EŶɶͮ" And s22 = "3ı") _
                Then
                    ComboBox2.SelectedIndex = 1

                ElseIf (s21 = "DŅ" And s22 = "2Ĳȱ") _
            Then
                    ComboBox2.SelectedIndex = 2

                ElseIf (s21 = "JŅ" And s22 = "2Ĳȱ") _
            Then
                    ComboBox2.SelectedIndex = 3

                ElseIf (s21 = "DŅ" And s22 = "3ı") _
            Then
                    ComboBox2.SelectedIndex = 4

                ElseIf (s21 = "JŅ" And s22 = "3ı") _
            Then
                    ComboBox2.SelectedIndex = 5

                End If

            Else
                ComboBox2.SelectedIndex = 0

            End If


            ' Same pattern as ComboBox2, applied to ComboBox3, with TextBox24 as the presence
            ' check.
            Dim s31 = ao.ReadIniValue("", "", "", 1024)
            Dim s32 = ao.ReadIniValue("", "VŢɶͤ", "", 1024)


            TextBox24.Text = ao.ReadIniValue("", "", "", 1024)
            ' TextBox24 ends up empty on both branches. A matched pair gives index 1 to 5, and an
            ' empty read gives index 0.
            If (TextBox24.TextLength > 0) Then

                TextBox24.Clear()

                If (s31 = "EŶɶͮ" And s32 = "2Ĳȱ") _
                Then
                    ComboBox3.SelectedIndex = 1

                ElseIf (s31 = "EŶɶͮ" And s32 = "3ı") _
                Then
                    ComboBox3.SelectedIndex = 1

                ElseIf (s31 = "DŅ" And s32 = "2Ĳȱ") _
                Then
                    ComboBox3.SelectedIndex = 2

                ElseIf (s31 = "JŅ" And s32 = "2Ĳȱ") _
                Then
                    ComboBox3.SelectedIndex = 3

                ElseIf (s31 = "DŅ" And s32 = "3ı") _
                Then
                    ComboBox3.SelectedIndex = 4

                ElseIf (s31 = "JŅ" And s32 = "3ı") _
                Then
                    ComboBox3.SelectedIndex = 5

                End If
            Else
                ComboBox3.SelectedIndex = 0
                TextBox24.Clear()


            End If

            ' Same pattern again for ComboBox4, using TextBox25 as the presence check.
            Dim s41 = ao.ReadIniValue("", "", "", 1024)
            Dim s42 = ao.ReadIniValue("", "VŢɶͤ", "", 1024)

            TextBox25.Text = ao.ReadIniValue("", "", "", 1024)
            If (TextBox25.TextLength > 0) Then
                TextBox25.Clear()

                If (s41 = "EŶɶͮ" And s42 = "2Ĳȱ") _
            Then
                    ComboBox4.SelectedIndex = 1

                ElseIf (s41 = "EŶɶͮ" And s42 = "3ı") _
            Then
                    ComboBox4.SelectedIndex = 1

                ElseIf (s41 = "DŅ" And s42 = "2Ĳȱ") _
           Then
                    ComboBox4.SelectedIndex = 2

                ElseIf (s41 = "JŅ" And s42 = "2Ĳȱ") _
           Then
                    ComboBox4.SelectedIndex = 3

                ElseIf (s41 = "DŅ" And s42 = "3ı") _
           Then
                    ComboBox4.SelectedIndex = 4

                ElseIf (s41 = "JŅ" And s42 = "3ı") _
           Then
                    ComboBox4.SelectedIndex = 5

                End If
            Else
                ComboBox4.SelectedIndex = 0
                TextBox25.Clear()

            End If

            ' Same pattern for ComboBox10, using TextBox26 as the presence check.
            Dim s51 = ao.ReadIniValue("", "", "", 1024)
            Dim s52 = ao.ReadIniValue("", "VŢɶͤ", "", 1024)

            TextBox26.Text = ao.ReadIniValue("", "", "", 1024)
            If (TextBox26.TextLength > 0) Then
                TextBox26.Clear()

                If (s51 = "EŶɶͮ" And s52 = "2Ĳȱ") _
            Then
                    ComboBox10.SelectedIndex = 1

                ElseIf (s51 = "EŶɶͮ" And s52 = "3ı") _
            Then
                    ComboBox10.SelectedIndex = 1

                ElseIf (s51 = "DŅ" And s52 = "2Ĳȱ") _
         Then
                    ComboBox10.SelectedIndex = 2

                ElseIf (s51 = "JŅ" And s52 = "2Ĳȱ") _
         Then
                    ComboBox10.SelectedIndex = 3

                ElseIf (s51 = "DŅ" And s52 = "3ı") _
         Then
                    ComboBox10.SelectedIndex = 4

                ElseIf (s51 = "JŅ" And s52 = "3ı") _
         Then
                    ComboBox10.SelectedIndex = 5

                End If
            Else
                ComboBox10.SelectedIndex = 0
                TextBox26.Clear()

            End If


            'Erklärungen sperren
            ComboBox7.SelectedIndex = 31
            ' Moving to a high index and then back to 0 raises SelectedIndexChanged even when the
            ' index was already 0, because assigning the current index raises no event. It also
            ' requires at least 32 items in ComboBox7 and ComboBox9, 8 in ComboBox11 and 5 in
            ' ComboBox13. With fewer items the assignment throws, and the Catch below reports it.
            ComboBox7.SelectedIndex = 0

            ComboBox9.SelectedIndex = 31
            ComboBox9.SelectedIndex = 0

            ComboBox11.SelectedIndex = 7
            ComboBox11.SelectedIndex = 0

            ComboBox13.SelectedIndex = 4
            ComboBox13.SelectedIndex = 0
        Catch ex As Exception
            ' Only the exception message is shown, and the method simply returns with whatever was
            ' loaded before the failure.
            MsgBox(ex.Message, vbCritical + vbOKOnly, "")
        End Try

    End Sub
    ''' <summary>
    ''' Deletes the station selected in ComboBox9 from every numbered list section and writes back
    ''' only the lists that contained it. After each pass it also resets both combos, refreshes the
    ''' two button states and reloads TextBox36.
    ''' </summary>
    Private Sub RemoveStationFromLists()
        Try
            Dim ao As New IniFile
            ao.Pfad = UserPath & ""

            ' Wrapping the station in dashes means only whole entries match. For example, station
            ' 4 matches "-4-" but not the 4 inside "-14-". The token is taken before the loop, so
            ' resetting ComboBox9 inside the loop does not change which station is removed.
            Dim stationToken As String = "-" & ComboBox9.Text & "-"
            ' i runs from -1 to 31, so the section suffix i + 1 covers 0 through 32, which is 33
            ' sections in all. The Integer is converted implicitly to String.
            For i = -1 To 31
                Dim s1 As String = ""
                Dim s2 As String = i + 1
                Dim s As String = ao.ReadIniValue(s1 & s2, "", "", 1024)
                If s <> "" Then
                    ' Adding dashes around the stored list lets the first and last entries match
                    ' the token the same way middle entries do.
                    Dim s5 As String = "-" + s + "-"
                    If s5.Contains(stationToken) Then
                        ' Replace removes every non-overlapping occurrence. Because neighbouring
                        ' copies share a dash, two adjacent copies of the station lose only one.
                        ' Example: stored "3-4-7" with station 4 becomes "-3-4-7-", then "-3-7-".
                        Dim s6 As String = s5.Replace(stationToken, "-")
                        ' Strips the added outer dashes, so "-3-7-" becomes "3-7". If the station
                        ' was the only entry, just "-" remains. Math.Max then gives length 0, and
                        ' Substring(1, 0) on a one-character string returns an empty string rather
                        ' than throwing.
                        Dim s7 As String = s6.Substring(1, Math.Max(s6.Length - 2, 0))
                        ' Lists that do not contain the token are never rewritten.
                        ao.WriteIniValue(s1 & s2, "", s7)
                    End If
                End If

                ' This runs on every pass, not once after the loop. Only the first pass can change
                ' the selection, and later passes just repeat the reset.
                ComboBox7.SelectedIndex = 0
                ComboBox9.SelectedIndex = 0

                ' Button16 is enabled only while TextBox37 is empty, and Button7 likewise follows
                ' TextBox38.
                If TextBox37.TextLength = 0 Then
                    Button16.Enabled = True
                Else
                    Button16.Enabled = False
                End If
                If TextBox38.TextLength = 0 Then
                    Button7.Enabled = True
                Else
                    Button7.Enabled = False
                End If
                Dim s4 As String = "" + ComboBox7.Text
                ' TextBox36 is reloaded from the section named after ComboBox7's text at index 0,
                ' so it always shows the value for the reset selection.
                TextBox36.Text = ao.ReadIniValue(s4, "", "", 1024)
            Next
        Catch ex As Exception
            ' An exception stops the loop partway through. Sections already rewritten stay
            ' changed, and the remaining sections are left as they were.
            MsgBox(ex.Message, vbCritical + vbOKOnly, "")
        End Try

    End Sub
End Class
