' Keeps the EW_Netto section of a per-user INI file in step with the allocation drop-down and four
' code text boxes on the main form. Choosing an allocation entry enables or resets dependent
' controls and rewrites the whole file so every "@ö47" becomes "#". The first entry then clears
' ten EW_Netto keys; entries 1 to 5 write a Zuteilung_2009/Ortn pair instead. When focus leaves
' TextBox1, TextBox10, TextBox15 or TextBox20, its text goes, wrapped in "#", to the one shared
' Ortnr key, or the key is deleted if the box is empty, so the box left last decides the stored
' value. Each handler opens UserPath & MainForm.UserName afresh and shows errors in a message box
' instead of rethrowing.
Partial Public Class MainForm

    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Maps the selected allocation entry to stored settings: index 1 gives Zuteilung_2009=EW and
    ''' Ortn=2B2, 2 gives E/2B2, 3 gives G/2B2, 4 gives E/3B1 and 5 gives G/3B1, while index 0
    ''' removes these and eight further keys. Any other index, including -1 when nothing is
    ''' selected, touches only ComboBox3 and leaves the file alone.
    ''' </summary>
    Private Sub ApplyAllocationSelection(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged

        Try

            ' ComboBox3 is only usable once a real entry is chosen; going back to index 0 also
            ' resets it to its first item before disabling it, so no stale choice stays behind a
            ' disabled box.
            If ComboBox10.SelectedIndex > 0 Then
                ComboBox3.Enabled = True
            Else
                ComboBox3.SelectedIndex = 0
                ComboBox3.Enabled = False
            End If

            ' The INI file path is the user folder joined directly with the user name, so UserPath
            ' must already end with a separator.
            Dim userConf As New IniFile
            userConf.Pfad = UserPath & MainForm.UserName

            ' Select Case True runs the first case whose condition is True, so exactly one index
            ' branch below runs for indexes 0 to 5.
            Select Case True

                Case ComboBox10.SelectedIndex = 0

                    ' The deletions run before the file is read back below, so the rewritten text
                    ' no longer holds these ten keys.
                    userConf.DeleteIniKey("EW_Netto", "Zuteilung_2009")
                    userConf.DeleteIniKey("EW_Netto", "Ortn")
                    userConf.DeleteIniKey("EW_Netto", "Ortnr")
                    userConf.DeleteIniKey("EW_Netto", "Flagge")
                    userConf.DeleteIniKey("EW_Netto", "Listen_Nr")
                    userConf.DeleteIniKey("EW_Netto", "Stimmnummer")
                    userConf.DeleteIniKey("EW_Netto", "geh_Ort")
                    userConf.DeleteIniKey("EW_Netto", "Wahllokal")
                    userConf.DeleteIniKey("EW_Netto", "Ortskennzahl")
                    userConf.DeleteIniKey("EW_Netto", "Ausgezaehlt")

                    ' The file is read and written as Windows-1252 in every branch, so non-ASCII
                    ' characters such as the "ö" in the marker match when searched and survive
                    ' unchanged when written back.
                    Dim fileText As String
                    Using dateiR As New IO.StreamReader(UserPath & MainForm.UserName, System.Text.Encoding.GetEncoding(1252))
                        fileText = dateiR.ReadToEnd()
                    End Using
                    ' Replace acts on every occurrence, so "A@ö47B@ö47" becomes "A#B#"; "#" is
                    ' also the delimiter the Leave handlers wrap around Ortnr values.
                    fileText = fileText.Replace("@ö47", "#")

                    ' Append is False, so the whole file is replaced with the edited text; if
                    ' reading failed above, the Catch is reached before the file is truncated.
                    Dim dateiW As New IO.StreamWriter(UserPath & MainForm.UserName, False, System.Text.Encoding.GetEncoding(1252))
                    Using dateiW
                        dateiW.Write(fileText)
                    End Using

                    ' With no allocation chosen, CheckBox6 is both unchecked and locked, so no
                    ' earlier tick survives the reset.
                    CheckBox6.Enabled = False
                    CheckBox6.Checked = False


                ' Entries 1 to 5 share the same steps: rewrite the marker, unlock CheckBox6, set
                ' TextBox9's state, then store their own Zuteilung_2009 and Ortn pair.
                Case ComboBox10.SelectedIndex = 1

                    Dim fileText As String
                    Using dateiR As New IO.StreamReader(UserPath & MainForm.UserName, System.Text.Encoding.GetEncoding(1252))
                        fileText = dateiR.ReadToEnd()
                    End Using
                    fileText = fileText.Replace("@ö47", "#")

                    Dim datei As New IO.StreamWriter(UserPath & MainForm.UserName, False, System.Text.Encoding.GetEncoding(1252))
                    Using datei
                        datei.Write(fileText)
                    End Using

                    CheckBox6.Enabled = True

                    ' The first matching case wins, and TextBox4's length is always either zero or
                    ' more than zero, so its two cases decide TextBox9: enabled when TextBox4 is
                    ' empty, disabled otherwise.
                    Select Case True

                        Case TextBox4.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox4.TextLength > 0

                            TextBox9.Enabled = False

                        Case TextBox7.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox7.TextLength > 0

                            TextBox9.Enabled = False

                        Case TextBox12.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox12.TextLength > 0

                            TextBox9.Enabled = False

                        Case TextBox17.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox17.TextLength > 0

                            TextBox9.Enabled = False

                    End Select

                    ' WriteIniValue sets the key whether or not it already exists, so switching
                    ' from index 1 to 2 replaces EW with E rather than adding a second entry.
                    userConf.WriteIniValue("EW_Netto", "Zuteilung_2009", "EW")
                    userConf.WriteIniValue("EW_Netto", "Ortn", "2B2")


                Case ComboBox10.SelectedIndex = 2

                    Dim fileText As String
                    Using dateiR As New IO.StreamReader(UserPath & MainForm.UserName, System.Text.Encoding.GetEncoding(1252))
                        fileText = dateiR.ReadToEnd()
                    End Using
                    fileText = fileText.Replace("@ö47", "#")

                    Dim dateiW As New IO.StreamWriter(UserPath & MainForm.UserName, False, System.Text.Encoding.GetEncoding(1252))
                    Using dateiW
                        dateiW.Write(fileText)
                    End Using

                    CheckBox6.Enabled = True

                    Select Case True

                        Case TextBox4.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox4.TextLength > 0

                            TextBox9.Enabled = False

                        Case TextBox7.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox7.TextLength > 0

                            TextBox9.Enabled = False

                        Case TextBox12.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox12.TextLength > 0

                            TextBox9.Enabled = False

                        Case TextBox17.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox17.TextLength > 0

                            TextBox9.Enabled = False

                    End Select

                    userConf.WriteIniValue("EW_Netto", "Zuteilung_2009", "E")
                    userConf.WriteIniValue("EW_Netto", "Ortn", "2B2")


                Case ComboBox10.SelectedIndex = 3

                    Dim fileText As String
                    Using dateiR As New IO.StreamReader(UserPath & MainForm.UserName, System.Text.Encoding.GetEncoding(1252))
                        fileText = dateiR.ReadToEnd()
                    End Using
                    fileText = fileText.Replace("@ö47", "#")

                    Dim datei As New IO.StreamWriter(UserPath & MainForm.UserName, False, System.Text.Encoding.GetEncoding(1252))
                    Using datei
                        datei.Write(fileText)
                    End Using

                    CheckBox6.Enabled = True

                    Select Case True

                        Case TextBox4.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox4.TextLength > 0

                            TextBox9.Enabled = False

                        Case TextBox7.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox7.TextLength > 0

                            TextBox9.Enabled = False

                        Case TextBox12.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox12.TextLength > 0

                            TextBox9.Enabled = False

                        Case TextBox17.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox17.TextLength > 0

                            TextBox9.Enabled = False

                    End Select

                    ' Index 3 differs from index 1 only in the Zuteilung_2009 letter, G instead of
                    ' EW.
                    userConf.WriteIniValue("EW_Netto", "Zuteilung_2009", "G")
                    userConf.WriteIniValue("EW_Netto", "Ortn", "2B2")


                Case ComboBox10.SelectedIndex = 4

                    Dim fileText As String
                    Using dateiR As New IO.StreamReader(UserPath & MainForm.UserName, System.Text.Encoding.GetEncoding(1252))
                        fileText = dateiR.ReadToEnd()
                    End Using
                    fileText = fileText.Replace("@ö47", "#")

                    Dim dateiW As New IO.StreamWriter(UserPath & MainForm.UserName, False, System.Text.Encoding.GetEncoding(1252))
                    Using dateiW
                        dateiW.Write(fileText)
                    End Using

                    CheckBox6.Enabled = True

                    Select Case True

                        Case TextBox4.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox4.TextLength > 0

                            TextBox9.Enabled = False

                        Case TextBox7.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox7.TextLength > 0

                            TextBox9.Enabled = False

                        Case TextBox12.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox12.TextLength > 0

                            TextBox9.Enabled = False

                        Case TextBox17.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox17.TextLength > 0

                            TextBox9.Enabled = False

                    End Select

                    userConf.WriteIniValue("EW_Netto", "Zuteilung_2009", "E")
                    ' Indexes 4 and 5 repeat the letters of indexes 2 and 3 but store Ortn as 3B1
                    ' instead of 2B2.
                    userConf.WriteIniValue("EW_Netto", "Ortn", "3B1")


                Case ComboBox10.SelectedIndex = 5

                    Dim fileText As String
                    Using dateiR As New IO.StreamReader(UserPath & MainForm.UserName, System.Text.Encoding.GetEncoding(1252))
                        fileText = dateiR.ReadToEnd()
                    End Using
                    fileText = fileText.Replace("@ö47", "#")


                    Dim dateiW As New IO.StreamWriter(UserPath & MainForm.UserName, False, System.Text.Encoding.GetEncoding(1252))
                    Using dateiW
                        dateiW.Write(fileText)
                    End Using

                    CheckBox6.Enabled = True

                    Select Case True

                        Case TextBox4.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox4.TextLength > 0

                            TextBox9.Enabled = False

                        Case TextBox7.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox7.TextLength > 0

                            TextBox9.Enabled = False

                        Case TextBox12.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox12.TextLength > 0

                            TextBox9.Enabled = False

                        Case TextBox17.TextLength = 0

                            TextBox9.Enabled = True

                        Case TextBox17.TextLength > 0

                            TextBox9.Enabled = False

                    End Select

                    userConf.WriteIniValue("EW_Netto", "Zuteilung_2009", "G")
                    userConf.WriteIniValue("EW_Netto", "Ortn", "3B1")


            End Select


        Catch ex As Exception

            ' Any failure, such as a missing or locked user file, ends the handler here; control
            ' changes made before the failing step stay in place, and the message box has an empty
            ' title.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")

        End Try

    End Sub

    ''' <summary>
    ''' Stores TextBox1's code when focus leaves the box, which is the only moment this value
    ''' reaches the file.
    ''' </summary>
    Private Sub UpdateFirstKey(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Leave


        Try

            Dim userConf As IniFile
            Dim value As String
            ' An empty box removes Ortnr instead of storing "##", so clearing the box erases the
            ' saved code.
            If TextBox1.TextLength > 0 Then
                userConf = New IniFile
                userConf.Pfad = UserPath & MainForm.UserName
                ' The code is wrapped in "#" on both sides, so typing AB12 stores Ortnr=#AB12#.
                value = "#" & TextBox1.Text & "#"
                userConf.WriteIniValue("EW_Netto", "Ortnr", value)
            Else
                userConf = New IniFile
                userConf.Pfad = UserPath & MainForm.UserName
                userConf.DeleteIniKey("EW_Netto", "Ortnr")
            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "")

        End Try

    End Sub

    ''' <summary>
    ''' MaxLength is set on every text change, so the six-character cap applies only from the first
    ''' change onward and limits only what the user types, not text assigned in code.
    ''' </summary>
    Private Sub LimitFirstKeyBox(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        TextBox1.MaxLength = 6
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox1: characters in the listed ranges pass through, and every other
    ''' character is swallowed before it reaches the box.
    ''' </summary>
    Private Sub FilterFirstKeyInput(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        ' Asc gives the ANSI code of the character, so letters such as "ä" (228) fall outside the
        ' ranges and are rejected, just like space and punctuation.
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        Select Case KeyAscii

            Case 8

                'allow the BACKSPACE key
            Case 48 To 57

                'allow the 0 - 9 numbers
            Case 65 To 90

                'allow Upper A - Z letters
            Case 97 To 122

                'allow Lower a - z letters
            Case Else

                ' Setting Handled to True stops the character from being inserted, which keeps
                ' codes to ASCII letters and digits.
                e.Handled = True

        End Select

    End Sub

    ''' <summary>
    ''' Writes the same Ortnr key as TextBox1's handler, so leaving this box overwrites any code
    ''' saved from another box, and leaving it empty deletes that code.
    ''' </summary>
    Private Sub UpdateSecondKey(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox10.Leave


        Try

            ' Creates a fresh IniFile pointed at the user file, as every handler here does, so no
            ' file object is kept between events.
            Dim userConf As IniFile
            Dim value As String
            If TextBox10.TextLength > 0 Then
                userConf = New IniFile
                userConf.Pfad = UserPath & MainForm.UserName
                value = "#" & TextBox10.Text & "#"
                userConf.WriteIniValue("EW_Netto", "Ortnr", value)
            Else
                userConf = New IniFile
                userConf.Pfad = UserPath & MainForm.UserName
                userConf.DeleteIniKey("EW_Netto", "Ortnr")
            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "")

        End Try

    End Sub

    ''' <summary>
    ''' The same six-character cap as TextBox1, applied from the first text change onward.
    ''' </summary>
    Private Sub LimitSecondKeyBox(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox10.TextChanged
        TextBox10.MaxLength = 6
    End Sub

    ''' <summary>
    ''' Same rule as TextBox1: backspace, ASCII digits and ASCII letters pass, and everything else
    ''' is dropped.
    ''' </summary>
    Private Sub FilterSecondKeyInput(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox10.KeyPress

        Dim KeyAscii As Integer = Asc(e.KeyChar)
        Select Case KeyAscii

            Case 8

                'allow the BACKSPACE key
            Case 48 To 57

                'allow the 0 - 9 numbers
            Case 65 To 90

                'allow Upper A - Z letters
            Case 97 To 122

                'allow Lower a - z letters
            Case Else

                e.Handled = True

        End Select

    End Sub

    ''' <summary>
    ''' Third writer of the shared Ortnr key; whichever of the four boxes loses focus last
    ''' determines the value left in the file.
    ''' </summary>
    Private Sub UpdateThirdKey(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox15.Leave


        Try

            Dim userConf As IniFile
            Dim value As String
            If TextBox15.TextLength > 0 Then
                userConf = New IniFile
                userConf.Pfad = UserPath & MainForm.UserName
                ' With MaxLength 6 the stored value is at most eight characters, such as #ABC123#.
                value = "#" & TextBox15.Text & "#"
                userConf.WriteIniValue("EW_Netto", "Ortnr", value)
            Else
                userConf = New IniFile
                userConf.Pfad = UserPath & MainForm.UserName
                userConf.DeleteIniKey("EW_Netto", "Ortnr")
            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "")

        End Try

    End Sub

    Private Sub LimitThirdKeyBox(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox15.TextChanged
        TextBox15.MaxLength = 6
    End Sub

    ''' <summary>
    ''' Same character filter as the first two boxes, with the ANSI code from Asc checked against
    ''' the allowed ranges.
    ''' </summary>
    Private Sub FilterThirdKeyInput(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox15.KeyPress

        Dim KeyAscii As Integer = Asc(e.KeyChar)

        Select Case KeyAscii

            Case 8

                'allow the BACKSPACE key
            Case 48 To 57

                'allow the 0 - 9 numbers
            Case 65 To 90

                'allow Upper A - Z letters
            Case 97 To 122

                'allow Lower a - z letters
            Case Else

                e.Handled = True

        End Select

    End Sub

    ''' <summary>
    ''' Fourth writer of Ortnr with the same rules: wrap in "#" when text is present, delete the key
    ''' when empty.
    ''' </summary>
    Private Sub UpdateFourthKey(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox20.Leave

        Try
            Dim userConf As IniFile
            Dim value As String
            If TextBox20.TextLength > 0 Then
                userConf = New IniFile
                userConf.Pfad = UserPath & MainForm.UserName
                value = "#" & TextBox20.Text & "#"
                userConf.WriteIniValue("EW_Netto", "Ortnr", value)
            Else
                userConf = New IniFile
                userConf.Pfad = UserPath & MainForm.UserName
                userConf.DeleteIniKey("EW_Netto", "Ortnr")
            End If

        Catch ex As Exception

            ' As in the other handlers, errors are shown and swallowed, so focus still moves on
            ' even if the file could not be updated.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")

        End Try


    End Sub

    ''' <summary>
    ''' Caps TextBox20 at six characters from its first text change onward, matching the other three
    ''' code boxes.
    ''' </summary>
    Private Sub LimitFourthKeyBox(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox20.TextChanged
        TextBox20.MaxLength = 6
    End Sub

End Class
