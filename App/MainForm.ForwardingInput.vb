' Keeps a set of forwarding IP-address settings in step with masked text boxes on the main form.
' Each box has up to two handlers. A KeyPress filter lets through only digits, backspace and the
' dot while typing. A Leave handler runs when focus leaves the box: it checks the text with
' IPAddress.TryParse, then writes the text into the user's OBDAVIO.conf.xml, or removes the stored
' value when the box is empty. The handlers share no state except UserPath and that file, and each
' Leave handler builds its own IniFile object, so they can fire in any order.
Imports System.Xml, System.Net, System.Text.RegularExpressions

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "IP-Funktion"
    ''' <summary>
    ''' On leaving MaskedTextBox8, decides between storing and removing the Weiterleitung-Facebook
    ''' value, so the file follows the box's content each time focus moves away.
    ''' </summary>
    Private Sub SaveFacebookForwarding(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles MaskedTextBox8.Leave
        Try
            ' A non-empty box leads to validation and a write. An empty box leads to removing the
            ' key, so clearing the field drops the setting rather than storing a blank.
            If MaskedTextBox8.TextLength > 0 Then

                Dim iptest As IPAddress
                Dim iptesterfolg As Boolean
                iptesterfolg = System.Net.IPAddress.TryParse(MaskedTextBox8.Text, iptest)
                If iptesterfolg = False Then
                    ' Shows the looked-up warning text, then empties the box so the invalid entry
                    ' does not stay visible.
                    MsgBox(StringLookup.GetString("Der Wert muss eine gültige IP-Adresse haben, das Feld wird daher geleert."), MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
                    MaskedTextBox8.Clear()

                End If


                ' A new IniFile is made on each Leave event and pointed at the config file under
                ' UserPath, so no file handle or cached document is shared between handlers.
                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                Dim ipcheck As String = MaskedTextBox8.Text
                ' The node path ends in Weiterleitung-Facebook and the key is Value. Each Save
                ' handler uses this same shape and changes only the last path segment.
                xml.WriteIniValue(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Facebook"), StringLookup.GetString("Value"), ipcheck)
            Else
                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                ' Removes the Value key under the same node path the write branch uses, so reading
                ' code finds no entry for this forwarding.
                xml.DeleteIniKey(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Facebook"), StringLookup.GetString("Value"))
            End If
        Catch ex As Exception
            ' Any exception from parsing, path lookup or the file helper is shown to the user and
            ' stops here, so the Leave event never throws into the form.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
        End Try
    End Sub


    ''' <summary>
    ''' Filters keystrokes in MaskedTextBox8 before they reach the box. This works together with the
    ''' Leave handler: the filter limits which characters can be typed, and the Leave check rejects
    ''' badly formed addresses.
    ''' </summary>
    Private Sub FilterFacebookForwardingKeys(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MaskedTextBox8.KeyPress
        Dim keyascii As Integer
        ' Asc turns the typed character into its numeric code, which the cases below compare
        ' against.
        keyascii = Asc(e.KeyChar)

        Select Case keyascii

            ' Codes 48 to 57 are the digits 0 to 9. The empty case bodies leave Handled at False,
            ' so these keys, backspace (8) and the dot (46) reach the box unchanged.
            Case 48 To 57
            Case 8 'löschen
            Case 46 'Punkt
            Case Else
                ' Setting Handled suppresses the key. For example "a" (97), "-" (45) and ":" (58)
                ' are all dropped, so typed input is limited to dotted IPv4 notation.
                e.Handled = True

        End Select
    End Sub

    ''' <summary>
    ''' Same store-or-remove steps as the MaskedTextBox8 handler, for MaskedTextBox11 and the
    ''' Weiterleitung-Youtube node.
    ''' </summary>
    Private Sub SaveYoutubeForwarding(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles MaskedTextBox11.Leave
        Try
            If MaskedTextBox11.TextLength > 0 Then

                Dim iptest As IPAddress
                Dim iptesterfolg As Boolean
                iptesterfolg = System.Net.IPAddress.TryParse(MaskedTextBox11.Text, iptest)
                If iptesterfolg = False Then
                    MsgBox(StringLookup.GetString("Der Wert muss eine gültige IP-Adresse haben, das Feld wird daher geleert."), MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
                    MaskedTextBox11.Clear()

                End If


                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                Dim ipcheck As String = MaskedTextBox11.Text
                xml.WriteIniValue(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Youtube"), StringLookup.GetString("Value"), ipcheck)
            Else
                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                ' Clearing MaskedTextBox11 removes only this node's Value key and leaves the other
                ' forwarding entries alone.
                xml.DeleteIniKey(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Youtube"), StringLookup.GetString("Value"))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
        End Try

    End Sub

    ''' <summary>
    ''' Same key filter as for MaskedTextBox8, applied to MaskedTextBox11.
    ''' </summary>
    Private Sub FilterYoutubeForwardingKeys(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MaskedTextBox11.KeyPress
        Dim keyascii As Integer
        keyascii = Asc(e.KeyChar)

        Select Case keyascii

            Case 48 To 57
            Case 8 'löschen
            Case 46 'Punkt
            Case Else
                e.Handled = True

        End Select
    End Sub

    ''' <summary>
    ''' Store-or-remove handler for MaskedTextBox29, writing under the Weiterleitung-Twitter node.
    ''' </summary>
    Private Sub SaveTwitterForwarding(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles MaskedTextBox29.Leave
        Try

            If MaskedTextBox29.TextLength > 0 Then

                Dim iptest As IPAddress
                Dim iptesterfolg As Boolean
                iptesterfolg = System.Net.IPAddress.TryParse(MaskedTextBox29.Text, iptest)
                If iptesterfolg = False Then
                    MsgBox(StringLookup.GetString("Der Wert muss eine gültige IP-Adresse haben, das Feld wird daher geleert."), MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
                    MaskedTextBox29.Clear()

                End If


                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                Dim ipcheck As String = MaskedTextBox29.Text
                ' The key name Value is the same for every node, so the node path alone tells the
                ' forwarding entries apart.
                xml.WriteIniValue(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Twitter"), StringLookup.GetString("Value"), ipcheck)


            Else
                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                xml.DeleteIniKey(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Twitter"), StringLookup.GetString("Value"))
            End If
        Catch ex As Exception
            ' Errors end the handler after the message box, so the file keeps whatever it held
            ' before this event.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
        End Try


    End Sub

    ''' <summary>
    ''' Key filter for MaskedTextBox29, allowing digits, backspace and the dot.
    ''' </summary>
    Private Sub FilterTwitterForwardingKeys(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MaskedTextBox29.KeyPress
        Dim keyascii As Integer
        keyascii = Asc(e.KeyChar)

        Select Case keyascii

            Case 48 To 57
            Case 8 'löschen
            Case 46 'Punkt
            Case Else
                e.Handled = True

        End Select

    End Sub

    ''' <summary>
    ''' Store-or-remove handler for MaskedTextBox3, writing under the
    ''' Weiterleitung-Fahrplanmetropolnrw node.
    ''' </summary>
    Private Sub SaveFahrplanmetropolnrwForwarding(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles MaskedTextBox3.Leave
        Try

            If MaskedTextBox3.TextLength > 0 Then

                Dim iptest As IPAddress
                Dim iptesterfolg As Boolean
                ' Validates the MaskedTextBox3 text the same way as the other boxes before the
                ' write below.
                iptesterfolg = System.Net.IPAddress.TryParse(MaskedTextBox3.Text, iptest)
                If iptesterfolg = False Then
                    MsgBox(StringLookup.GetString("Der Wert muss eine gültige IP-Adresse haben, das Feld wird daher geleert."), MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
                    MaskedTextBox3.Clear()

                End If


                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                Dim ipcheck As String = MaskedTextBox3.Text
                xml.WriteIniValue(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Fahrplanmetropolnrw"), StringLookup.GetString("Value"), ipcheck)


            Else
                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                ' Removal mirrors the write path exactly. If the node name is changed in one
                ' branch, it must also be changed in the other, or old values will stay in the
                ' file.
                xml.DeleteIniKey(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Fahrplanmetropolnrw"), StringLookup.GetString("Value"))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
        End Try
    End Sub

    ''' <summary>
    ''' Key filter for MaskedTextBox3, with the same accepted codes 8, 46 and 48 to 57.
    ''' </summary>
    Private Sub FilterFahrplanmetropolnrwForwardingKeys(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MaskedTextBox3.KeyPress
        Dim keyascii As Integer
        keyascii = Asc(e.KeyChar)

        Select Case keyascii

            Case 48 To 57
            Case 8 'löschen
            Case 46 'Punkt
            Case Else
                e.Handled = True

        End Select
    End Sub

    ''' <summary>
    ''' Store-or-remove handler for MaskedTextBox4, writing under the Weiterleitung-Rocketchat node.
    ''' </summary>
    Private Sub SaveRocketchatForwarding(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles MaskedTextBox4.Leave
        Try

            If MaskedTextBox4.TextLength > 0 Then

                Dim iptest As IPAddress
                Dim iptesterfolg As Boolean
                iptesterfolg = System.Net.IPAddress.TryParse(MaskedTextBox4.Text, iptest)
                If iptesterfolg = False Then
                    MsgBox(StringLookup.GetString("Der Wert muss eine gültige IP-Adresse haben, das Feld wird daher geleert."), MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
                    MaskedTextBox4.Clear()

                End If


                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                Dim ipcheck As String = MaskedTextBox4.Text
                ' Writes the current box text under the Rocketchat node, using the same file path
                ' and key as the other handlers.
                xml.WriteIniValue(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Rocketchat"), StringLookup.GetString("Value"), ipcheck)

            Else
                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                xml.DeleteIniKey(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Rocketchat"), StringLookup.GetString("Value"))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
        End Try
    End Sub

    ''' <summary>
    ''' Key filter for MaskedTextBox4.
    ''' </summary>
    Private Sub FilterRocketchatForwardingKeys(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MaskedTextBox4.KeyPress
        Dim keyascii As Integer
        keyascii = Asc(e.KeyChar)

        Select Case keyascii

            Case 48 To 57
            Case 8 'löschen
            Case 46 'Punkt
            Case Else
                e.Handled = True

        End Select
    End Sub

    ''' <summary>
    ''' Store-or-remove handler for MaskedTextBox7, writing under the Weiterleitung-Gemeindeboten
    ''' node.
    ''' </summary>
    Private Sub SaveGemeindebotenForwarding(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles MaskedTextBox7.Leave
        Try
            If MaskedTextBox7.TextLength > 0 Then

                Dim iptest As IPAddress
                Dim iptesterfolg As Boolean
                iptesterfolg = System.Net.IPAddress.TryParse(MaskedTextBox7.Text, iptest)
                If iptesterfolg = False Then
                    MsgBox(StringLookup.GetString("Der Wert muss eine gültige IP-Adresse haben, das Feld wird daher geleert."), MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
                    MaskedTextBox7.Clear()
                End If

                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                Dim ipcheck As String = MaskedTextBox7.Text
                xml.WriteIniValue(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Gemeindeboten"), StringLookup.GetString("Value"), ipcheck)

            Else

                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                ' Empty MaskedTextBox7 removes the Gemeindeboten Value key instead of writing an
                ' empty string.
                xml.DeleteIniKey(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Gemeindeboten"), StringLookup.GetString("Value"))

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
        End Try
    End Sub

    ''' <summary>
    ''' Key filter for MaskedTextBox7.
    ''' </summary>
    Private Sub FilterGemeindebotenForwardingKeys(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MaskedTextBox7.KeyPress
        Dim keyascii As Integer
        keyascii = Asc(e.KeyChar)

        Select Case keyascii

            Case 48 To 57
            Case 8 'löschen
            Case 46 'Punkt
            Case Else
                e.Handled = True

        End Select
    End Sub

    ''' <summary>
    ''' Store-or-remove handler for MaskedTextBox10, writing under the Weiterleitung-Gipsymedia
    ''' node.
    ''' </summary>
    Private Sub SaveGipsymediaForwarding(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
                                       Handles MaskedTextBox10.Leave
        Try

            If MaskedTextBox10.TextLength > 0 Then

                Dim iptest As IPAddress
                Dim iptesterfolg As Boolean
                iptesterfolg = System.Net.IPAddress.TryParse(MaskedTextBox10.Text, iptest)
                If iptesterfolg = False Then
                    MsgBox(StringLookup.GetString("Der Wert muss eine gültige IP-Adresse haben, das Feld wird daher geleert."), MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
                    MaskedTextBox10.Clear()

                End If


                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                Dim ipcheck As String = MaskedTextBox10.Text
                ' Writes under the Gipsymedia node. The file path is rebuilt from UserPath each
                ' time, so a changed UserPath takes effect on the next Leave event.
                xml.WriteIniValue(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Gipsymedia"), StringLookup.GetString("Value"), ipcheck)

            Else
                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                xml.DeleteIniKey(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Gipsymedia"), StringLookup.GetString("Value"))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
        End Try

    End Sub

    ''' <summary>
    ''' Key filter for MaskedTextBox10.
    ''' </summary>
    Private Sub FilterGipsymediaForwardingKeys(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MaskedTextBox10.KeyPress
        Dim keyascii As Integer
        keyascii = Asc(e.KeyChar)

        Select Case keyascii

            Case 48 To 57
            Case 8 'löschen
            Case 46 'Punkt
            Case Else
                e.Handled = True

        End Select
    End Sub

    ''' <summary>
    ''' Store-or-remove handler for MaskedTextBox28, writing under the Weiterleitung-Favplaza node.
    ''' </summary>
    Private Sub SaveFavplazaForwarding(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
                                       Handles MaskedTextBox28.Leave
        Try
            If MaskedTextBox28.TextLength > 0 Then

                Dim iptest As IPAddress
                Dim iptesterfolg As Boolean
                iptesterfolg = System.Net.IPAddress.TryParse(MaskedTextBox28.Text, iptest)
                If iptesterfolg = False Then
                    MsgBox(StringLookup.GetString("Der Wert muss eine gültige IP-Adresse haben, das Feld wird daher geleert."), MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
                    MaskedTextBox28.Clear()

                End If


                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                Dim ipcheck As String = MaskedTextBox28.Text
                xml.WriteIniValue(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Favplaza"), StringLookup.GetString("Value"), ipcheck)

            Else
                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                ' Removes the Favplaza Value key when MaskedTextBox28 is left empty.
                xml.DeleteIniKey(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Favplaza"), StringLookup.GetString("Value"))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
        End Try

    End Sub

    ''' <summary>
    ''' Key filter for MaskedTextBox28.
    ''' </summary>
    Private Sub FilterFavplazaForwardingKeys(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MaskedTextBox28.KeyPress
        Dim keyascii As Integer
        keyascii = Asc(e.KeyChar)

        Select Case keyascii

            Case 48 To 57
            Case 8 'löschen
            Case 46 'Punkt
            Case Else
                e.Handled = True

        End Select
    End Sub

    ''' <summary>
    ''' Store-or-remove handler for MaskedTextBox23, writing under the Weiterleitung-Immoscout node.
    ''' In this file it has no KeyPress filter, so any character can be typed, and only the TryParse
    ''' check below applies when focus leaves the box.
    ''' </summary>
    Private Sub SaveImmoscoutForwarding(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
                                       Handles MaskedTextBox23.Leave
        Try
            If MaskedTextBox23.TextLength > 0 Then

                Dim iptest As IPAddress
                Dim iptesterfolg As Boolean
                ' Because any character can be typed here, the TryParse result is the only check
                ' on this box's text.
                iptesterfolg = System.Net.IPAddress.TryParse(MaskedTextBox23.Text, iptest)
                If iptesterfolg = False Then
                    MsgBox(StringLookup.GetString("Der Wert muss eine gültige IP-Adresse haben, das Feld wird daher geleert."), MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
                    MaskedTextBox23.Clear()

                End If


                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                Dim ipcheck As String = MaskedTextBox23.Text
                ' Writes under the Immoscout node with the same key and file as every other
                ' forwarding entry.
                xml.WriteIniValue(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Immoscout"), StringLookup.GetString("Value"), ipcheck)

            Else
                Dim xml As New IniFile
                xml.Pfad = UserPath & StringLookup.GetString("\OBDAVIO.conf.xml")
                xml.DeleteIniKey(StringLookup.GetString("OBDAVIOConf/Einstellungen/Netzwerk/Weiterleitung-Immoscout"), StringLookup.GetString("Value"))
            End If
        Catch ex As Exception
            ' Shows the failure and ends the handler, as in the other Save handlers.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetString("Fehler!"))
        End Try
    End Sub
#End Region

End Class
