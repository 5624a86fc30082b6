' Holds the input filter for one text field and the click handlers of five buttons, each of which
' wipes one group of entries on the main form. Each clear handler asks for a Yes/No confirmation,
' empties eight controls of its group, then deletes eight keys from an INI file under
' MainForm.UserPath. Groups two to five then also read a text file from that folder as
' Windows-1252, replace one looked-up text throughout it and write it back over itself. File
' names, keys and dialog texts all come from StringLookup.GetText, and any exception ends in a
' critical message box instead of leaving the handler.
Imports System.Text
Imports System.IO
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs for each character typed into TextBox2 before the box shows it; setting e.Handled to
    ''' True drops the character, while the Exit Select cases let it through.
    ''' </summary>
    Private Sub FilterKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        'Begrenzung der Eingabewerte auf nur die ausgewählten Zeichen per Unicode zuweisung

        Dim iKeyAsciiCode As Integer = Asc(e.KeyChar)

        ' Asc gives the ANSI code of the key, so typing '7' gives 55, falls in the first range and
        ' is kept, while a space (32) or a comma (44) reaches Case Else and is discarded.
        Select Case iKeyAsciiCode
            Case 48 To 57
                Exit Select
            Case 65 To 90
                Exit Select
            Case 97 To 122
                Exit Select
            ' Code 8 is Backspace, kept so the user can still delete; '.' and '-' are the only
            ' other characters allowed beyond ASCII letters and digits.
            Case Asc("."), Asc("-"), 8
                Exit Select
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Clears the first group; unlike groups two to five it only deletes INI keys and does not
    ''' rewrite a second file.
    ''' </summary>
    Private Sub ClearGroupOne(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click
        Try
            ' Nothing changes unless the user answers Yes; otherwise the Else branch returns and
            ' leaves both the controls and the files as they were.
            Dim result As MsgBoxResult = MsgBox(StringLookup.GetText(""), MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, StringLookup.GetText(""))
            If (result = MsgBoxResult.Yes) Then
                ' A new IniFile is created on each click, and its Pfad is set before any deletion
                ' so that every DeleteIniKey below works on that path.
                Dim file As New IniFile
                file.Pfad = MainForm.UserPath + StringLookup.GetText("")

                ' Controls are emptied before any key is deleted, so if a deletion throws, the
                ' fields stay cleared while the keys after it remain in the file; the Catch only
                ' reports the error.
                TextBox1.Clear() : MaskedTextBox1.Clear() : MaskedTextBox2.Clear() : MaskedTextBox3.Clear() : MaskedTextBox23.Clear()
                TextBox3.Clear() : TextBox4.Clear() : TextBox5.Clear()

                ' Each call passes a section and a key fetched through StringLookup; eight keys
                ' are removed, the same count as the controls cleared above.
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
            Else
                Exit Sub
            End If
        Catch ex As Exception
            ' The exception message becomes the dialog text, and the handler then returns
            ' normally, so the form stays open.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText(""))
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same confirm, clear and delete sequence as group one on the second group's
    ''' controls, then rewrites a text file under UserPath.
    ''' </summary>
    Private Sub ClearGroupTwo(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button11.Click
        Try
            Dim result As MsgBoxResult = MsgBox(StringLookup.GetText(""), MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, StringLookup.GetText(""))
            If (result = MsgBoxResult.Yes) Then
                Dim file As New IniFile
                file.Pfad = MainForm.UserPath + StringLookup.GetText("")

                TextBox10.Clear() : MaskedTextBox6.Clear() : MaskedTextBox5.Clear() : MaskedTextBox4.Clear() : MaskedTextBox24.Clear()
                TextBox8.Clear() : TextBox7.Clear() : TextBox6.Clear()

                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))

                ' The whole file is read into memory with code page 1252, and the reader is
                ' disposed before the writer opens the same path; a writer opened while the reader
                ' still held the file would fail with a sharing error.
                Dim Loaded_File As String
                Using sr As New StreamReader(MainForm.UserPath + StringLookup.GetText(""), Encoding.GetEncoding(1252))
                    Loaded_File = sr.ReadToEnd()
                End Using

                ' String.Replace swaps every occurrence, not only the first, so repeated matches
                ' are all changed in one pass.
                Loaded_File = Loaded_File.Replace(StringLookup.GetText(""), StringLookup.GetText(""))
                ' Append False truncates the file and rewrites it in full, and reusing code page
                ' 1252 writes characters back in the same single-byte form they were read in.
                Using writer As New StreamWriter(MainForm.UserPath + StringLookup.GetText(""), False, Encoding.GetEncoding(1252))
                    writer.Write(Loaded_File)
                End Using
            Else
                Exit Sub
            End If
        Catch ex As Exception
            ' Failures in the INI deletions, the read or the write all land here, so a rewrite
            ' that fails partway is reported but not undone.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText(""))
        End Try
    End Sub
    ''' <summary>
    ''' Third group: clears its own eight controls and deletes its keys, then does the same read,
    ''' replace and overwrite as group two.
    ''' </summary>
    Private Sub ClearGroupThree(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.Click
        Try
            Dim result As MsgBoxResult = MsgBox(StringLookup.GetText(""), MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, StringLookup.GetText(""))
            If (result = MsgBoxResult.Yes) Then
                Dim file As New IniFile
                file.Pfad = MainForm.UserPath + StringLookup.GetText("")

                ' The control numbering does not follow the group order, so the eight controls of
                ' each group are listed explicitly here.
                TextBox15.Clear() : MaskedTextBox9.Clear() : MaskedTextBox8.Clear() : MaskedTextBox7.Clear() : MaskedTextBox25.Clear()
                TextBox13.Clear() : TextBox12.Clear() : TextBox11.Clear()

                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))

                Dim Loaded_File As String
                ' The reader must close before the writer below opens the same path.
                Using sr As New StreamReader(MainForm.UserPath + StringLookup.GetText(""), Encoding.GetEncoding(1252))
                    Loaded_File = sr.ReadToEnd()
                End Using

                Loaded_File = Loaded_File.Replace(StringLookup.GetText(""), StringLookup.GetText(""))
                Using writer As New StreamWriter(MainForm.UserPath + StringLookup.GetText(""), False, Encoding.GetEncoding(1252))
                    writer.Write(Loaded_File)
                End Using
            Else
                Exit Sub
            End If
        Catch ex As Exception
            ' Errors are shown rather than rethrown, like in the other groups.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText(""))
        End Try
    End Sub
    ''' <summary>
    ''' Fourth group: the same confirm, clear, delete and rewrite steps, applied to its own
    ''' controls.
    ''' </summary>
    Private Sub ClearGroupFour(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button13.Click
        Try
            Dim result As MsgBoxResult = MsgBox(StringLookup.GetText(""), MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, StringLookup.GetText(""))
            If (result = MsgBoxResult.Yes) Then
                Dim file As New IniFile
                file.Pfad = MainForm.UserPath + StringLookup.GetText("")

                TextBox20.Clear() : MaskedTextBox12.Clear() : MaskedTextBox11.Clear() : MaskedTextBox10.Clear() : MaskedTextBox26.Clear()
                TextBox18.Clear() : TextBox17.Clear() : TextBox16.Clear()

                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))

                Dim Loaded_File As String
                ' The whole text is loaded so that Replace sees every occurrence at once.
                Using sr As New StreamReader(MainForm.UserPath + StringLookup.GetText(""), Encoding.GetEncoding(1252))
                    Loaded_File = sr.ReadToEnd()
                End Using

                Loaded_File = Loaded_File.Replace(StringLookup.GetText(""), StringLookup.GetText(""))
                Using writer As New StreamWriter(MainForm.UserPath + StringLookup.GetText(""), False, Encoding.GetEncoding(1252))
                    writer.Write(Loaded_File)
                End Using
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText(""))
        End Try
    End Sub
    ''' <summary>
    ''' Fifth group: the same sequence; among its controls is TextBox2, the field that
    ''' FilterKeyPress restricts.
    ''' </summary>
    Private Sub ClearGroupFive(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button14.Click
        Try
            Dim result As MsgBoxResult = MsgBox(StringLookup.GetText(""), MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, StringLookup.GetText(""))
            If (result = MsgBoxResult.Yes) Then
                Dim file As New IniFile
                file.Pfad = MainForm.UserPath + StringLookup.GetText("")

                TextBox19.Clear() : MaskedTextBox30.Clear() : MaskedTextBox29.Clear() : MaskedTextBox28.Clear() : MaskedTextBox27.Clear()
                ' Clearing TextBox2 raises no KeyPress, so the character filter is not involved
                ' here.
                TextBox14.Clear() : TextBox9.Clear() : TextBox2.Clear()

                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
                file.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))

                Dim Loaded_File As String
                Using sr As New StreamReader(MainForm.UserPath + StringLookup.GetText(""), Encoding.GetEncoding(1252))
                    Loaded_File = sr.ReadToEnd()
                End Using

                ' Each match is replaced before the file is overwritten below with 1252 encoding.
                Loaded_File = Loaded_File.Replace(StringLookup.GetText(""), StringLookup.GetText(""))
                Using writer As New StreamWriter(MainForm.UserPath + StringLookup.GetText(""), False, Encoding.GetEncoding(1252))
                    writer.Write(Loaded_File)
                End Using
            Else
                Exit Sub
            End If
        Catch ex As Exception
            ' A failure in any step after the controls were cleared still leaves them empty; this
            ' box only reports it.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText(""))
        End Try
    End Sub
End Class
