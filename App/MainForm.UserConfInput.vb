' Saves settings from the form's input boxes into a per-user configuration file each time one of
' those boxes loses focus. Four masked boxes take IP addresses: their Leave handlers check the
' text with IPAddress.TryParse, then either write it under the configuration section or delete the
' key when the box is empty. Six plain text boxes take free values: their Leave handlers wrap the
' text in a looked-up delimiter before writing, and delete the key when the box is empty. Each of
' those six boxes also has a KeyPress filter and a TextChanged handler that limit what can be
' typed and how long it can be. Every handler opens its own IniFile on a path built from UserPath,
' and all section names, key names and message texts come from StringLookup.GetText.
Imports System.Net

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on Leave rather than on every keystroke, so the file changes only after the user
    ''' finishes editing the box. A non-empty box is validated and written, and an empty box removes
    ''' the key.
    ''' </summary>
    Private Sub OnIpAddressBox24Changed(sender As Object, e As EventArgs) Handles MaskedTextBox24.Leave
        Try
            Dim address As IPAddress = Nothing
            If MaskedTextBox24.TextLength > 0 Then
                If IPAddress.TryParse(MaskedTextBox24.Text, address) = False Then
                    MsgBox(StringLookup.GetText("LP"), MsgBoxStyle.Critical, StringLookup.GetText("LSS"))
                    ' The rejected text is cleared and the handler leaves before any file call, so
                    ' the file keeps whatever entry it held before this edit.
                    MaskedTextBox24.Clear()
                    Exit Sub
                End If
                ' A fresh IniFile is created for each call and given the file path before the
                ' write, so no reader or writer state carries over between handlers.
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                userConf.WriteIniValue(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText("GŌɒ"), MaskedTextBox24.Text)
            Else
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                ' An emptied box goes to DeleteIniKey with the same section and key arguments that
                ' the write branch uses, rather than storing an empty value.
                userConf.DeleteIniKey(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText("GŌɒ"))
            End If
        Catch ex As Exception
            ' Any exception, whether from a lookup or from file access, is shown with its own
            ' message, and the box text is left as it was.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText("LSS"))
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same validate, clear-on-failure and write-or-delete sequence as box 24, but
    ''' reads MaskedTextBox25.
    ''' </summary>
    Private Sub OnIpAddressBox25Changed(sender As Object, e As EventArgs) Handles MaskedTextBox25.Leave
        Try
            Dim address As IPAddress = Nothing
            If MaskedTextBox25.TextLength > 0 Then
                ' As in box 24, text that fails to parse is reported and cleared, and nothing is
                ' written for it.
                If IPAddress.TryParse(MaskedTextBox25.Text, address) = False Then
                    MsgBox(StringLookup.GetText("LP"), MsgBoxStyle.Critical, StringLookup.GetText("LSS"))
                    MaskedTextBox25.Clear()
                    Exit Sub
                End If
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                userConf.WriteIniValue(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText("GŌɒ"), MaskedTextBox25.Text)
            Else
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                ' Deletion uses the same section and key lookups as the write two branches above.
                userConf.DeleteIniKey(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText("GŌɒ"))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText("LSS"))
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same sequence for MaskedTextBox26. A valid address is written as the raw box
    ''' text.
    ''' </summary>
    Private Sub OnIpAddressBox26Changed(sender As Object, e As EventArgs) Handles MaskedTextBox26.Leave
        Try
            Dim address As IPAddress = Nothing
            If MaskedTextBox26.TextLength > 0 Then
                If IPAddress.TryParse(MaskedTextBox26.Text, address) = False Then
                    MsgBox(StringLookup.GetText("LP"), MsgBoxStyle.Critical, StringLookup.GetText("LSS"))
                    ' Clearing here means the next Leave on an empty box takes the delete branch.
                    MaskedTextBox26.Clear()
                    Exit Sub
                End If
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                userConf.WriteIniValue(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText("GŌɒ"), MaskedTextBox26.Text)
            Else
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                userConf.DeleteIniKey(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText("GŌɒ"))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText("LSS"))
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same sequence for MaskedTextBox27, with the same section and key arguments as
    ''' the other address boxes.
    ''' </summary>
    Private Sub OnIpAddressBox27Changed(sender As Object, e As EventArgs) Handles MaskedTextBox27.Leave
        Try
            Dim address As IPAddress = Nothing
            If MaskedTextBox27.TextLength > 0 Then
                If IPAddress.TryParse(MaskedTextBox27.Text, address) = False Then
                    MsgBox(StringLookup.GetText("LP"), MsgBoxStyle.Critical, StringLookup.GetText("LSS"))
                    MaskedTextBox27.Clear()
                    Exit Sub
                End If
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                ' This write is reached only after TryParse has succeeded on the current text.
                userConf.WriteIniValue(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText("GŌɒ"), MaskedTextBox27.Text)
            Else
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                userConf.DeleteIniKey(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText("GŌɒ"))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText("LSS"))
        End Try
    End Sub

    ''' <summary>
    ''' Saves the free value on Leave. Any non-empty text is written without further checks in this
    ''' handler, and an empty box removes the key.
    ''' </summary>
    Private Sub OnValueBox3Changed(sender As Object, e As EventArgs) Handles TextBox3.Leave
        Try
            If TextBox3.TextLength > 0 Then
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                ' The text is placed between two copies of the same looked-up delimiter. For
                ' example, typed "ab-1" is saved as the delimiter, then ab-1, then the delimiter
                ' again.
                Dim value As String = StringLookup.GetText("#") & TextBox3.Text & StringLookup.GetText("#")
                userConf.WriteIniValue(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText(""), value)
            Else
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                ' The delete call passes the same section and key arguments as the write above.
                userConf.DeleteIniKey(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText(""))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText("LSS"))
        End Try
    End Sub

    Private Sub LimitValueBox3Length(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        ' MaxLength limits text the user enters to 64 characters. Because it is reassigned on
        ' every text change, it always resets to the same value.
        TextBox3.MaxLength = 64
    End Sub

    Private Sub FilterValueBox3KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox3.KeyPress
        ' Asc turns the typed character into a code that is compared against the allowed ranges:
        ' 48 to 57 are digits, 65 to 90 are A to Z, 97 to 122 are a to z, 46 is the period, 45 is
        ' the hyphen and 8 is backspace.
        Dim keyCode As Integer = Asc(e.KeyChar)
        If Not ((keyCode >= 48 AndAlso keyCode <= 57) _
                 OrElse (keyCode >= 65 AndAlso keyCode <= 90) _
                 OrElse (keyCode >= 97 AndAlso keyCode <= 122) _
                 OrElse keyCode = 46 _
                 OrElse keyCode = 45 _
                 OrElse keyCode = 8) Then
            ' Setting Handled drops the keystroke. For example an underscore (95) or a space (32)
            ' never reaches the box, while backspace (8) is let through so the user can still
            ' delete.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves TextBox8 with the same delimiter wrapping and the same delete-on-empty rule as
    ''' TextBox3.
    ''' </summary>
    Private Sub OnValueBox8Changed(sender As Object, e As EventArgs) Handles TextBox8.Leave
        Try
            If TextBox8.TextLength > 0 Then
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                ' An empty box never reaches this line, so a pair of delimiters with nothing
                ' between them is not written from here.
                Dim value As String = StringLookup.GetText("#") & TextBox8.Text & StringLookup.GetText("#")
                userConf.WriteIniValue(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText(""), value)
            Else
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                userConf.DeleteIniKey(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText(""))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText("LSS"))
        End Try
    End Sub

    Private Sub LimitValueBox8Length(sender As Object, e As EventArgs) Handles TextBox8.TextChanged
        ' Applies the same 64-character cap as the other value boxes.
        TextBox8.MaxLength = 64
    End Sub

    Private Sub FilterValueBox8KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox8.KeyPress
        ' Applies the same character filter as TextBox3: letters, digits, period, hyphen and
        ' backspace.
        Dim keyCode As Integer = Asc(e.KeyChar)
        If Not ((keyCode >= 48 AndAlso keyCode <= 57) _
                 OrElse (keyCode >= 65 AndAlso keyCode <= 90) _
                 OrElse (keyCode >= 97 AndAlso keyCode <= 122) _
                 OrElse keyCode = 46 _
                 OrElse keyCode = 45 _
                 OrElse keyCode = 8) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves TextBox13 on Leave, following the same write-or-delete rule.
    ''' </summary>
    Private Sub OnValueBox13Changed(sender As Object, e As EventArgs) Handles TextBox13.Leave
        Try
            If TextBox13.TextLength > 0 Then
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                Dim value As String = StringLookup.GetText("#") & TextBox13.Text & StringLookup.GetText("#")
                userConf.WriteIniValue(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText(""), value)
            Else
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                userConf.DeleteIniKey(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText(""))
            End If
        Catch ex As Exception
            ' Failures are reported with the exception's message, and the typed text stays in the
            ' box.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText("LSS"))
        End Try
    End Sub

    Private Sub LimitValueBox13Length(sender As Object, e As EventArgs) Handles TextBox13.TextChanged
        ' Applies the 64-character cap. The stored value can be longer by the two delimiters added
        ' when saving.
        TextBox13.MaxLength = 64
    End Sub

    Private Sub FilterValueBox13KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox13.KeyPress
        ' Any code outside the listed ranges, such as a comma (44) or a slash (47), is rejected.
        Dim keyCode As Integer = Asc(e.KeyChar)
        If Not ((keyCode >= 48 AndAlso keyCode <= 57) _
                 OrElse (keyCode >= 65 AndAlso keyCode <= 90) _
                 OrElse (keyCode >= 97 AndAlso keyCode <= 122) _
                 OrElse keyCode = 46 _
                 OrElse keyCode = 45 _
                 OrElse keyCode = 8) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves TextBox18 with the same wrapping and delete-on-empty behaviour as the other value
    ''' boxes.
    ''' </summary>
    Private Sub OnValueBox18Changed(sender As Object, e As EventArgs) Handles TextBox18.Leave
        Try
            If TextBox18.TextLength > 0 Then
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                Dim value As String = StringLookup.GetText("#") & TextBox18.Text & StringLookup.GetText("#")
                userConf.WriteIniValue(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText(""), value)
            Else
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                userConf.DeleteIniKey(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText(""))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText("LSS"))
        End Try
    End Sub

    Private Sub LimitValueBox18Length(sender As Object, e As EventArgs) Handles TextBox18.TextChanged
        ' Applies the same 64-character cap on each text change.
        TextBox18.MaxLength = 64
    End Sub

    Private Sub FilterValueBox18KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox18.KeyPress
        ' Uses the same allowed set. Upper- and lower-case letters are both accepted because both
        ' ranges are listed.
        Dim keyCode As Integer = Asc(e.KeyChar)
        If Not ((keyCode >= 48 AndAlso keyCode <= 57) _
                 OrElse (keyCode >= 65 AndAlso keyCode <= 90) _
                 OrElse (keyCode >= 97 AndAlso keyCode <= 122) _
                 OrElse keyCode = 46 _
                 OrElse keyCode = 45 _
                 OrElse keyCode = 8) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves TextBox14 on Leave. A new IniFile is built for each call, as in the other handlers.
    ''' </summary>
    Private Sub OnValueBox14Changed(sender As Object, e As EventArgs) Handles TextBox14.Leave
        Try
            If TextBox14.TextLength > 0 Then
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                Dim value As String = StringLookup.GetText("#") & TextBox14.Text & StringLookup.GetText("#")
                userConf.WriteIniValue(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText(""), value)
            Else
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                userConf.DeleteIniKey(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText(""))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText("LSS"))
        End Try
    End Sub

    Private Sub LimitValueBox14Length(sender As Object, e As EventArgs) Handles TextBox14.TextChanged
        ' Applies the same 64-character cap.
        TextBox14.MaxLength = 64
    End Sub

    Private Sub FilterValueBox14KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox14.KeyPress
        ' Uses the same allowed set. A period (46) and a hyphen (45) pass, which lets dotted or
        ' dashed values such as "v1.2-a" be typed.
        Dim keyCode As Integer = Asc(e.KeyChar)
        If Not ((keyCode >= 48 AndAlso keyCode <= 57) _
                 OrElse (keyCode >= 65 AndAlso keyCode <= 90) _
                 OrElse (keyCode >= 97 AndAlso keyCode <= 122) _
                 OrElse keyCode = 46 _
                 OrElse keyCode = 45 _
                 OrElse keyCode = 8) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves TextBox4 following the same write-or-delete rule, with errors shown in a message box.
    ''' </summary>
    Private Sub OnValueBox4Changed(sender As Object, e As EventArgs) Handles TextBox4.Leave
        Try
            If TextBox4.TextLength > 0 Then
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                Dim value As String = StringLookup.GetText("#") & TextBox4.Text & StringLookup.GetText("#")
                ' The section and key lookups match those passed to the delete call in the branch
                ' below.
                userConf.WriteIniValue(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText(""), value)
            Else
                Dim userConf As New IniFile
                userConf.Pfad = UserPath & StringLookup.GetText("User.conf")
                userConf.DeleteIniKey(StringLookup.GetText("OBDAVIO Configuration"), StringLookup.GetText(""))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetText("LSS"))
        End Try
    End Sub

    Private Sub LimitValueBox4Length(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        ' Applies the same 64-character cap as the other value boxes.
        TextBox4.MaxLength = 64
    End Sub

    Private Sub FilterValueBox4KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox4.KeyPress
        ' Uses the same allowed set. Every rejected keystroke is dropped silently, with no message
        ' shown.
        Dim keyCode As Integer = Asc(e.KeyChar)
        If Not ((keyCode >= 48 AndAlso keyCode <= 57) _
                 OrElse (keyCode >= 65 AndAlso keyCode <= 90) _
                 OrElse (keyCode >= 97 AndAlso keyCode <= 122) _
                 OrElse keyCode = 46 _
                 OrElse keyCode = 45 _
                 OrElse keyCode = 8) Then
            e.Handled = True
        End If
    End Sub
End Class
