' Restricts keystrokes in several text boxes on the form and saves their contents to an INI file
' under UserPath when the user leaves each box. The KeyPress handlers drop unwanted keys.
' TextBox19 and TextBox20 accept letters, digits and backspace, and the masked boxes accept
' digits, dot and backspace. The masked boxes' Leave handlers parse the text with
' IPAddress.TryParse and write it through IniFile when it parses; otherwise they show a message
' and clear the box, and an empty box deletes its key instead. Every Leave handler catches any
' exception and shows its message in a box rather than letting it propagate.
Imports System.Net
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Net.Mime

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Discards every key except ASCII digits 48–57, uppercase 65–90, lowercase 97–122 and
    ''' backspace 8 by setting e.Handled; for example "a" (97) passes while "-" (45) and a space
    ''' (32) are dropped.
    ''' </summary>
    Private Sub TextBox20_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox20.KeyPress
        Dim ch As Integer = Asc(e.KeyChar)
        If Not ((ch >= 48 AndAlso ch <= 57) OrElse (ch >= 65 AndAlso ch <= 90) OrElse
                    (ch >= 97 AndAlso ch <= 122) OrElse (ch = 8)) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Persists TextBox19 when focus leaves it: non-empty text is stored and empty text removes the
    ''' key, so clearing the box also clears the saved setting. Each branch creates its own IniFile
    ''' and sets Pfad before the call, so the write or delete targets the file named by UserPath
    ''' plus a lookup string.
    ''' </summary>
    Private Sub TextBox19_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox19.Leave
        Try
            If TextBox19.TextLength > 0 Then
                Dim ini As New IniFile
                ini.Pfad = UserPath & StringLookup.GetText("")
                ' The box text is concatenated between two lookup strings before being written as
                ' the key's value, so the value is not the bare text.
                Dim value As String = StringLookup.GetText("") & TextBox19.Text & StringLookup.GetText("")
                ini.WriteIniValue(StringLookup.GetText(""), StringLookup.GetText(""), value)
            Else
                Dim ini As New IniFile
                ini.Pfad = UserPath & StringLookup.GetText("")
                ini.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))
            End If
        Catch ex As Exception
            ' Any failure from IniFile or StringLookup is shown in a critical message box and
            ' swallowed, so leaving the box never throws to the caller.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText(""))
        End Try
    End Sub
    ''' <summary>
    ''' MaxLength is reassigned to 6 on every text change; it limits further typing from then on,
    ''' and setting it does not trim text that is already longer.
    ''' </summary>
    Private Sub TextBox19_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox19.TextChanged
        TextBox19.MaxLength = 6
    End Sub
    ''' <summary>
    ''' Same filter as TextBox20: ASCII letters, digits and backspace pass, and any other key is
    ''' dropped by marking it handled.
    ''' </summary>
    Private Sub TextBox19_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox19.KeyPress
        Dim ch As Integer = Asc(e.KeyChar)
        If Not ((ch >= 48 AndAlso ch <= 57) OrElse (ch >= 65 AndAlso ch <= 90) OrElse
                (ch >= 97 AndAlso ch <= 122) OrElse (ch = 8)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Stores MaskedTextBox1 only if its text parses as an IP address. The KeyPress filter admits
    ''' digits and dots in any order, so text such as "1..2" can reach here. TryParse rejects it, a
    ''' message is shown and the box is cleared, so nothing is written and whatever was stored
    ''' before is left in place.
    ''' </summary>
    Private Sub MaskedTextBox1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MaskedTextBox1.Leave
        Try
            If MaskedTextBox1.TextLength > 0 Then
                Dim UserIP As IPAddress
                Dim UserIP_Ok As Boolean = IPAddress.TryParse(MaskedTextBox1.Text, UserIP)
                If UserIP_Ok Then
                    Dim ini As New IniFile
                    ini.Pfad = UserPath & StringLookup.GetText("")
                    ini.WriteIniValue(StringLookup.GetText(""), StringLookup.GetText(""), MaskedTextBox1.Text)
                Else
                    MsgBox(StringLookup.GetText(""), MsgBoxStyle.Critical, StringLookup.GetText(""))
                    MaskedTextBox1.Clear()
                End If
            Else
                ' An empty box deletes the key rather than writing an empty value.
                Dim ini As New IniFile
                ini.Pfad = UserPath & StringLookup.GetText("")
                ini.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText(""))
        End Try
    End Sub
    ''' <summary>
    ''' Allows only ASCII digits 48–57, the dot 46 and backspace 8; for example "7" and "." pass,
    ''' while a space (32) or any letter is dropped.
    ''' </summary>
    Private Sub MaskedTextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles MaskedTextBox1.KeyPress
        Dim ch As Integer = Asc(e.KeyChar)
        If Not ((ch >= 48 AndAlso ch <= 57) OrElse (ch = 8) OrElse (ch = 46)) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Same parse-then-store flow as MaskedTextBox1_Leave, applied to MaskedTextBox6: a parsed
    ''' address is written, unparsable text is reported and cleared, and an empty box deletes the
    ''' key.
    ''' </summary>
    Private Sub MaskedTextBox6_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MaskedTextBox6.Leave
        Try
            If MaskedTextBox6.TextLength > 0 Then
                Dim UserIP As IPAddress
                Dim UserIP_Ok As Boolean = IPAddress.TryParse(MaskedTextBox6.Text, UserIP)
                If UserIP_Ok Then
                    Dim ini As New IniFile
                    ini.Pfad = UserPath & StringLookup.GetText("")
                    ini.WriteIniValue(StringLookup.GetText(""), StringLookup.GetText(""), MaskedTextBox6.Text)
                Else
                    MsgBox(StringLookup.GetText(""), MsgBoxStyle.Critical, StringLookup.GetText(""))
                    MaskedTextBox6.Clear()
                End If
            Else
                Dim ini As New IniFile
                ini.Pfad = UserPath & StringLookup.GetText("")
                ini.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))

            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText(""))
        End Try

    End Sub
    ''' <summary>
    ''' Same digit, dot and backspace filter as the other masked boxes.
    ''' </summary>
    Private Sub MaskedTextBox6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles MaskedTextBox6.KeyPress
        Dim ch As Integer = Asc(e.KeyChar)
        If Not ((ch >= 48 AndAlso ch <= 57) OrElse (ch = 8) OrElse (ch = 46)) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' MaskedTextBox9 follows the same flow: a parsed address is written, unparsable text is
    ''' reported and cleared, and empty text deletes the key.
    ''' </summary>
    Private Sub MaskedTextBox9_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MaskedTextBox9.Leave
        Try
            If MaskedTextBox9.TextLength > 0 Then
                Dim UserIP As IPAddress
                Dim UserIP_Ok As Boolean = IPAddress.TryParse(MaskedTextBox9.Text, UserIP)
                If UserIP_Ok Then
                    Dim ini As New IniFile
                    ini.Pfad = UserPath & StringLookup.GetText("")
                    ini.WriteIniValue(StringLookup.GetText(""), StringLookup.GetText(""), MaskedTextBox9.Text)
                Else
                    MsgBox(StringLookup.GetText(""), MsgBoxStyle.Critical, StringLookup.GetText(""))
                    MaskedTextBox9.Clear()
                End If
            Else
                Dim ini As New IniFile
                ini.Pfad = UserPath & StringLookup.GetText("")
                ini.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))

            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText(""))
        End Try
    End Sub
    ''' <summary>
    ''' Same digit, dot and backspace filter as the other masked boxes.
    ''' </summary>
    Private Sub MaskedTextBox9_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles MaskedTextBox9.KeyPress
        Dim ch As Integer = Asc(e.KeyChar)
        If Not ((ch >= 48 AndAlso ch <= 57) OrElse (ch = 8) OrElse (ch = 46)) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' MaskedTextBox12 follows the same parse, write or clear, and delete-on-empty flow as the
    ''' other masked boxes.
    ''' </summary>
    Private Sub MaskedTextBox12_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MaskedTextBox12.Leave
        Try
            If MaskedTextBox12.TextLength > 0 Then
                Dim UserIP As IPAddress
                Dim UserIP_Ok As Boolean = IPAddress.TryParse(MaskedTextBox12.Text, UserIP)
                If UserIP_Ok Then
                    Dim ini As New IniFile
                    ini.Pfad = UserPath & StringLookup.GetText("")
                    ini.WriteIniValue(StringLookup.GetText(""), StringLookup.GetText(""), MaskedTextBox12.Text)
                Else
                    MsgBox(StringLookup.GetText(""), MsgBoxStyle.Critical, StringLookup.GetText(""))
                    MaskedTextBox12.Clear()
                End If
            Else
                Dim ini As New IniFile
                ini.Pfad = UserPath & StringLookup.GetText("")
                ini.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText(""))
        End Try
    End Sub
    ''' <summary>
    ''' Same digit, dot and backspace filter as the other masked boxes.
    ''' </summary>
    Private Sub MaskedTextBox12_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles MaskedTextBox12.KeyPress
        Dim ch As Integer = Asc(e.KeyChar)
        If Not ((ch >= 48 AndAlso ch <= 57) OrElse (ch = 8) OrElse (ch = 46)) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' MaskedTextBox30 follows the same parse, write or clear, and delete-on-empty flow as the
    ''' other masked boxes.
    ''' </summary>
    Private Sub MaskedTextBox30_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MaskedTextBox30.Leave
        Try
            If MaskedTextBox30.TextLength > 0 Then
                Dim UserIP As IPAddress
                Dim UserIP_Ok As Boolean = IPAddress.TryParse(MaskedTextBox30.Text, UserIP)
                If UserIP_Ok Then
                    Dim ini As New IniFile
                    ini.Pfad = UserPath & StringLookup.GetText("")
                    ini.WriteIniValue(StringLookup.GetText(""), StringLookup.GetText(""), MaskedTextBox30.Text)
                Else
                    MsgBox(StringLookup.GetText(""), MsgBoxStyle.Critical, StringLookup.GetText(""))
                    MaskedTextBox30.Clear()
                End If
            Else
                Dim ini As New IniFile
                ini.Pfad = UserPath & StringLookup.GetText("")
                ini.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText(""))
        End Try
    End Sub
    ''' <summary>
    ''' Same digit, dot and backspace filter as the other masked boxes.
    ''' </summary>
    Private Sub MaskedTextBox30_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles MaskedTextBox30.KeyPress
        Dim ch As Integer = Asc(e.KeyChar)
        If Not ((ch >= 48 AndAlso ch <= 57) OrElse (ch = 8) OrElse (ch = 46)) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Same outcome as the other masked-box handlers, arranged differently. The empty success
    ''' branch falls through, the failure path exits early, and the write after the If runs only for
    ''' a parsed address.
    ''' </summary>
    Private Sub MaskedTextBox2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MaskedTextBox2.Leave
        Try
            If MaskedTextBox2.TextLength > 0 Then
                Dim UserIP As IPAddress
                Dim UserIP_Ok As Boolean = IPAddress.TryParse(MaskedTextBox2.Text, UserIP)
                If UserIP_Ok Then
                Else
                    MsgBox(StringLookup.GetText(""), MsgBoxStyle.Critical, StringLookup.GetText(""))
                    MaskedTextBox2.Clear()
                    ' Exit Sub skips the write below; without it, the write would run and store
                    ' the text of the box just cleared.
                    Exit Sub
                End If
                Dim ini As New IniFile
                ini.Pfad = UserPath & StringLookup.GetText("")
                ini.WriteIniValue(StringLookup.GetText(""), StringLookup.GetText(""), MaskedTextBox2.Text)

            Else
                Dim ini As New IniFile
                ini.Pfad = UserPath & StringLookup.GetText("")
                ini.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText(""))
        End Try
    End Sub
    ''' <summary>
    ''' Same digit, dot and backspace filter as the other masked boxes.
    ''' </summary>
    Private Sub MaskedTextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles MaskedTextBox2.KeyPress
        Dim ch As Integer = Asc(e.KeyChar)
        If Not ((ch >= 48 AndAlso ch <= 57) OrElse (ch = 8) OrElse (ch = 46)) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' MaskedTextBox5 uses the same early-exit arrangement as MaskedTextBox2_Leave: the write after
    ''' the If is reached only when TryParse succeeds.
    ''' </summary>
    Private Sub MaskedTextBox5_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MaskedTextBox5.Leave
        Try
            If MaskedTextBox5.TextLength > 0 Then
                Dim UserIP As IPAddress
                Dim UserIP_Ok As Boolean = IPAddress.TryParse(MaskedTextBox5.Text, UserIP)
                If UserIP_Ok Then
                Else
                    MsgBox(StringLookup.GetText(""), MsgBoxStyle.Critical, StringLookup.GetText(""))
                    MaskedTextBox5.Clear()
                    ' Leaving here keeps the cleared, unparsable entry from being written to the
                    ' INI file.
                    Exit Sub
                End If
                Dim ini As New IniFile
                ini.Pfad = UserPath & StringLookup.GetText("")
                ini.WriteIniValue(StringLookup.GetText(""), StringLookup.GetText(""), MaskedTextBox5.Text)


            Else
                Dim ini As New IniFile
                ini.Pfad = UserPath & StringLookup.GetText("")
                ini.DeleteIniKey(StringLookup.GetText(""), StringLookup.GetText(""))

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText(""))
        End Try
    End Sub
    ''' <summary>
    ''' Same digit, dot and backspace filter as the other masked boxes; pressing backspace (8) is
    ''' kept so the user can correct a rejected address before leaving the box again.
    ''' </summary>
    Private Sub MaskedTextBox5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles MaskedTextBox5.KeyPress
        Dim ch As Integer = Asc(e.KeyChar)
        If Not ((ch >= 48 AndAlso ch <= 57) OrElse (ch = 8) OrElse (ch = 46)) Then e.Handled = True
    End Sub
End Class
