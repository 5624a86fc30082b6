' Keeps the form in sync with named sections of the TCS.CFG file. Choosing an entry in ComboBox11
' reads one section and copies its values into TextBox48, TextBox49, ComboBox5 and CheckBox7 to
' CheckBox9, and sets whether Button25 and Button26 are enabled. The SelectPreset handlers only
' change ComboBox11.SelectedIndex and rely on the resulting SelectedIndexChanged event to run that
' load. The two text boxes hold IP addresses: key presses are limited to digits, dots and
' backspace, and when focus leaves each box its text is checked with IPAddress.TryParse and
' cleared if it does not parse. Entering either box enables Button25, and an empty or rejected
' first address also empties the second box.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever ComboBox11's selection changes, including changes made by the SelectPreset
    ''' handlers. Indexes 0 to 7 map in order to the sections "YouSeekDBMP3", "Arena", "0100",
    ''' "0200", "0300", "0304", "0305" and "0410", and every branch reads the same six keys from its
    ''' section. Any other index, such as -1 when nothing is selected, matches no case and leaves
    ''' every control as it was. Adding a preset therefore needs both a ComboBox11 item and a Case
    ''' with its section name at the same position.
    ''' </summary>
    Private Sub LoadSettings(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox11.SelectedIndexChanged
        ' Any exception raised while reading is swallowed without a message. A failure partway
        ' through leaves the controls holding a mix of new and previous values.
        Try
            Dim hd As New IniFile
            ' The file name is appended directly to UserPath, so UserPath must already end with a
            ' path separator for the file to be looked up inside that folder.
            hd.Pfad = UserPath + "TCS.CFG"
            ' Select Case True runs the first Case whose comparison is true. The indexes are all
            ' distinct, so at most one branch runs.
            Select Case True
                Case ComboBox11.SelectedIndex = 0
                    TextBox48.Text = hd.ReadIniValue("YouSeekDBMP3", "HDD Ardiyesi", "TCS-Conf", 1024)
                    TextBox49.Text = hd.ReadIniValue("YouSeekDBMP3", "HDD Zip", "TCS-Conf", 1024)
                    ComboBox5.Text = hd.ReadIniValue("YouSeekDBMP3", "HDD Letter", "TCS-Conf", 1024)
                    Dim hda As String = hd.ReadIniValue("YouSeekDBMP3", "HDD Select", "TCS-Conf", 1024)
                    Dim hdzip As String = hd.ReadIniValue("YouSeekDBMP3", "Zip Select", "TCS-Conf", 1024)
                    Dim hdholen As String = hd.ReadIniValue("YouSeekDBMP3", "GetFromHDD Select", "TCS-Conf", 1024)
                    ' A stored value of exactly "0" checks the box, and any other value read
                    ' unchecks it. For example, both "1" and "" clear CheckBox7. CheckBox8 and
                    ' CheckBox9 follow the same rule with their own keys.
                    If hda = "0" Then
                        CheckBox7.Checked = True
                    Else
                        CheckBox7.Checked = False
                    End If
                    If hdzip = "0" Then
                        CheckBox8.Checked = True
                    Else
                        CheckBox8.Checked = False
                    End If
                    If hdholen = "0" Then
                        CheckBox9.Checked = True
                    Else
                        CheckBox9.Checked = False
                    End If
                    ' The first-address key is read a second time to choose the buttons. With
                    ' nothing stored, only Button25 is enabled; once a value is stored, only
                    ' Button26 is. In this method the two buttons are always set opposite to each
                    ' other.
                    If hd.ReadIniValue("YouSeekDBMP3", "HDD Ardiyesi", "TCS-Conf", 1024) = "" Then
                        Button25.Enabled = True
                        Button26.Enabled = False
                    Else
                        Button25.Enabled = False
                        Button26.Enabled = True
                    End If
                ' Same steps as the first branch, reading the "Arena" section instead. Every later
                ' branch also differs only in its section name.
                Case ComboBox11.SelectedIndex = 1
                    TextBox48.Text = hd.ReadIniValue("Arena", "HDD Ardiyesi", "TCS-Conf", 1024)
                    TextBox49.Text = hd.ReadIniValue("Arena", "HDD Zip", "TCS-Conf", 1024)
                    ComboBox5.Text = hd.ReadIniValue("Arena", "HDD Letter", "TCS-Conf", 1024)
                    Dim hda As String = hd.ReadIniValue("Arena", "HDD Select", "TCS-Conf", 1024)
                    Dim hdzip As String = hd.ReadIniValue("Arena", "Zip Select", "TCS-Conf", 1024)
                    Dim hdholen As String = hd.ReadIniValue("Arena", "GetFromHDD Select", "TCS-Conf", 1024)
                    If hda = "0" Then
                        CheckBox7.Checked = True
                    Else
                        CheckBox7.Checked = False
                    End If
                    If hdzip = "0" Then
                        CheckBox8.Checked = True
                    Else
                        CheckBox8.Checked = False
                    End If
                    If hdholen = "0" Then
                        CheckBox9.Checked = True
                    Else
                        CheckBox9.Checked = False
                    End If
                    If hd.ReadIniValue("Arena", "HDD Ardiyesi", "TCS-Conf", 1024) = "" Then
                        Button25.Enabled = True
                        Button26.Enabled = False
                    Else
                        Button25.Enabled = False
                        Button26.Enabled = True
                    End If
                Case ComboBox11.SelectedIndex = 2
                    TextBox48.Text = hd.ReadIniValue("0100", "HDD Ardiyesi", "TCS-Conf", 1024)
                    TextBox49.Text = hd.ReadIniValue("0100", "HDD Zip", "TCS-Conf", 1024)
                    ComboBox5.Text = hd.ReadIniValue("0100", "HDD Letter", "TCS-Conf", 1024)
                    Dim hda As String = hd.ReadIniValue("0100", "HDD Select", "TCS-Conf", 1024)
                    Dim hdzip As String = hd.ReadIniValue("0100", "Zip Select", "TCS-Conf", 1024)
                    Dim hdholen As String = hd.ReadIniValue("0100", "GetFromHDD Select", "TCS-Conf", 1024)
                    If hda = "0" Then
                        CheckBox7.Checked = True
                    Else
                        CheckBox7.Checked = False
                    End If
                    If hdzip = "0" Then
                        CheckBox8.Checked = True
                    Else
                        CheckBox8.Checked = False
                    End If
                    If hdholen = "0" Then
                        CheckBox9.Checked = True
                    Else
                        CheckBox9.Checked = False
                    End If
                    If hd.ReadIniValue("0100", "HDD Ardiyesi", "TCS-Conf", 1024) = "" Then
                        Button25.Enabled = True
                        Button26.Enabled = False
                    Else
                        Button25.Enabled = False
                        Button26.Enabled = True
                    End If
                Case ComboBox11.SelectedIndex = 3
                    TextBox48.Text = hd.ReadIniValue("0200", "HDD Ardiyesi", "TCS-Conf", 1024)
                    TextBox49.Text = hd.ReadIniValue("0200", "HDD Zip", "TCS-Conf", 1024)
                    ComboBox5.Text = hd.ReadIniValue("0200", "HDD Letter", "TCS-Conf", 1024)
                    Dim hda As String = hd.ReadIniValue("0200", "HDD Select", "TCS-Conf", 1024)
                    Dim hdzip As String = hd.ReadIniValue("0200", "Zip Select", "TCS-Conf", 1024)
                    Dim hdholen As String = hd.ReadIniValue("0200", "GetFromHDD Select", "TCS-Conf", 1024)
                    If hda = "0" Then
                        CheckBox7.Checked = True
                    Else
                        CheckBox7.Checked = False
                    End If
                    If hdzip = "0" Then
                        CheckBox8.Checked = True
                    Else
                        CheckBox8.Checked = False
                    End If
                    If hdholen = "0" Then
                        CheckBox9.Checked = True
                    Else
                        CheckBox9.Checked = False
                    End If
                    If hd.ReadIniValue("0200", "HDD Ardiyesi", "TCS-Conf", 1024) = "" Then
                        Button25.Enabled = True
                        Button26.Enabled = False
                    Else
                        Button25.Enabled = False
                        Button26.Enabled = True
                    End If
                Case ComboBox11.SelectedIndex = 4
                    TextBox48.Text = hd.ReadIniValue("0300", "HDD Ardiyesi", "TCS-Conf", 1024)
                    TextBox49.Text = hd.ReadIniValue("0300", "HDD Zip", "TCS-Conf", 1024)
                    ComboBox5.Text = hd.ReadIniValue("0300", "HDD Letter", "TCS-Conf", 1024)
                    Dim hda As String = hd.ReadIniValue("0300", "HDD Select", "TCS-Conf", 1024)
                    Dim hdzip As String = hd.ReadIniValue("0300", "Zip Select", "TCS-Conf", 1024)
                    Dim hdholen As String = hd.ReadIniValue("0300", "GetFromHDD Select", "TCS-Conf", 1024)
                    If hda = "0" Then
                        CheckBox7.Checked = True
                    Else
                        CheckBox7.Checked = False
                    End If
                    If hdzip = "0" Then
                        CheckBox8.Checked = True
                    Else
                        CheckBox8.Checked = False
                    End If
                    If hdholen = "0" Then
                        CheckBox9.Checked = True
                    Else
                        CheckBox9.Checked = False
                    End If
                    If hd.ReadIniValue("0300", "HDD Ardiyesi", "TCS-Conf", 1024) = "" Then
                        Button25.Enabled = True
                        Button26.Enabled = False
                    Else
                        Button25.Enabled = False
                        Button26.Enabled = True
                    End If
                Case ComboBox11.SelectedIndex = 5
                    TextBox48.Text = hd.ReadIniValue("0304", "HDD Ardiyesi", "TCS-Conf", 1024)
                    TextBox49.Text = hd.ReadIniValue("0304", "HDD Zip", "TCS-Conf", 1024)
                    ComboBox5.Text = hd.ReadIniValue("0304", "HDD Letter", "TCS-Conf", 1024)
                    Dim hda As String = hd.ReadIniValue("0304", "HDD Select", "TCS-Conf", 1024)
                    Dim hdzip As String = hd.ReadIniValue("0304", "Zip Select", "TCS-Conf", 1024)
                    Dim hdholen As String = hd.ReadIniValue("0304", "GetFromHDD Select", "TCS-Conf", 1024)
                    If hda = "0" Then
                        CheckBox7.Checked = True
                    Else
                        CheckBox7.Checked = False
                    End If
                    If hdzip = "0" Then
                        CheckBox8.Checked = True
                    Else
                        CheckBox8.Checked = False
                    End If
                    If hdholen = "0" Then
                        CheckBox9.Checked = True
                    Else
                        CheckBox9.Checked = False
                    End If
                    If hd.ReadIniValue("0304", "HDD Ardiyesi", "TCS-Conf", 1024) = "" Then
                        Button25.Enabled = True
                        Button26.Enabled = False
                    Else
                        Button25.Enabled = False
                        Button26.Enabled = True
                    End If
                Case ComboBox11.SelectedIndex = 6
                    TextBox48.Text = hd.ReadIniValue("0305", "HDD Ardiyesi", "TCS-Conf", 1024)
                    TextBox49.Text = hd.ReadIniValue("0305", "HDD Zip", "TCS-Conf", 1024)
                    ComboBox5.Text = hd.ReadIniValue("0305", "HDD Letter", "TCS-Conf", 1024)
                    Dim hda As String = hd.ReadIniValue("0305", "HDD Select", "TCS-Conf", 1024)
                    Dim hdzip As String = hd.ReadIniValue("0305", "Zip Select", "TCS-Conf", 1024)
                    Dim hdholen As String = hd.ReadIniValue("0305", "GetFromHDD Select", "TCS-Conf", 1024)
                    If hda = "0" Then
                        CheckBox7.Checked = True
                    Else
                        CheckBox7.Checked = False
                    End If
                    If hdzip = "0" Then
                        CheckBox8.Checked = True
                    Else
                        CheckBox8.Checked = False
                    End If
                    If hdholen = "0" Then
                        CheckBox9.Checked = True
                    Else
                        CheckBox9.Checked = False
                    End If
                    If hd.ReadIniValue("0305", "HDD Ardiyesi", "TCS-Conf", 1024) = "" Then
                        Button25.Enabled = True
                        Button26.Enabled = False
                    Else
                        Button25.Enabled = False
                        Button26.Enabled = True
                    End If
                Case ComboBox11.SelectedIndex = 7
                    TextBox48.Text = hd.ReadIniValue("0410", "HDD Ardiyesi", "TCS-Conf", 1024)
                    TextBox49.Text = hd.ReadIniValue("0410", "HDD Zip", "TCS-Conf", 1024)
                    ComboBox5.Text = hd.ReadIniValue("0410", "HDD Letter", "TCS-Conf", 1024)
                    Dim hda As String = hd.ReadIniValue("0410", "HDD Select", "TCS-Conf", 1024)
                    Dim hdzip As String = hd.ReadIniValue("0410", "Zip Select", "TCS-Conf", 1024)
                    Dim hdholen As String = hd.ReadIniValue("0410", "GetFromHDD Select", "TCS-Conf", 1024)
                    If hda = "0" Then
                        CheckBox7.Checked = True
                    Else
                        CheckBox7.Checked = False
                    End If
                    If hdzip = "0" Then
                        CheckBox8.Checked = True
                    Else
                        CheckBox8.Checked = False
                    End If
                    If hdholen = "0" Then
                        CheckBox9.Checked = True
                    Else
                        CheckBox9.Checked = False
                    End If
                    If hd.ReadIniValue("0410", "HDD Ardiyesi", "TCS-Conf", 1024) = "" Then
                        Button25.Enabled = True
                        Button26.Enabled = False
                    Else
                        Button25.Enabled = False
                        Button26.Enabled = True
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the selection instead of loading directly; the change raises SelectedIndexChanged,
    ''' which runs LoadSettings. If index 0 is already selected, no event is raised and nothing is
    ''' reloaded. Setting an index past ComboBox11's last item throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub SelectPreset1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ComboBox11.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' SelectPreset2 to SelectPreset8 follow the same pattern, each selecting the index one below
    ''' its own number. For example, SelectPreset8 selects index 7, so LoadSettings reads the "0410"
    ''' section.
    ''' </summary>
    Private Sub SelectPreset2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ComboBox11.SelectedIndex = 1
    End Sub

    Private Sub SelectPreset3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ComboBox11.SelectedIndex = 2
    End Sub

    Private Sub SelectPreset4(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ComboBox11.SelectedIndex = 3
    End Sub

    Private Sub SelectPreset5(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ComboBox11.SelectedIndex = 4
    End Sub

    Private Sub SelectPreset6(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ComboBox11.SelectedIndex = 5
    End Sub

    Private Sub SelectPreset7(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ComboBox11.SelectedIndex = 6
    End Sub

    Private Sub SelectPreset8(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ComboBox11.SelectedIndex = 7
    End Sub


    Private Sub PrimaryAddressEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox48.Enter
        TextBox48.MaxLength = 15
        ' Entering the box enables Button25 even when LoadSettings had disabled it because an
        ' address was already stored. Both buttons can therefore end up enabled at the same time.
        If Button25.Enabled = False Then
            Button25.Enabled = True
        End If
    End Sub
    Private Sub PrimaryAddressKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox48.KeyPress
        ' Only character codes 48 to 57 (digits 0 to 9), 8 (backspace) and 46 (the dot) get
        ' through; marking any other key as Handled keeps it out of the box. Typed text can still
        ' be a malformed address such as "1..2", which the Leave handler rejects.
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8, 46
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the first address box. An empty box is accepted but also empties the
    ''' second box, and text that does not parse empties both boxes after showing an error.
    ''' </summary>
    Private Sub ValidatePrimaryAddress(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox48.Leave
        Try
            If TextBox48.TextLength > 0 Then
                If Net.IPAddress.TryParse(TextBox48.Text, Nothing) Then
                    If TextBox48.Text = "" Then
                        TextBox49.Text = ""
                    End If
                Else
                    ' The modal message appears before the clearing. Both boxes are emptied, so a
                    ' bad first address also throws away the second one.
                    MsgBox("Invalid IP entered. Please try again.", MsgBoxStyle.Critical, "Error!")
                    TextBox48.Clear()
                    TextBox49.Clear()
                End If
            Else
                ' With the first box empty, the second address is cleared as well. This keeps a
                ' second address from being left on its own when focus leaves the first box.
                TextBox49.Clear()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as the first box: a 15-character limit, and Button25 is enabled whenever this box gains
    ''' focus.
    ''' </summary>
    Private Sub SecondaryAddressEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox49.Enter
        TextBox49.MaxLength = 15
        If Button25.Enabled = False Then
            Button25.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same key filter as the first box: only digits, backspace and the dot get through.
    ''' </summary>
    Private Sub SecondaryAddressKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox49.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8, 46
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Checks only the second box. An empty value is left alone, and an invalid one clears just
    ''' this box, while the first address stays untouched.
    ''' </summary>
    Private Sub ValidateSecondaryAddress(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox49.Leave
        Try
            If TextBox49.TextLength > 0 Then
                If Net.IPAddress.TryParse(TextBox49.Text, Nothing) Then
                Else
                    MsgBox("Invalid IP entered. Please try again.", MsgBoxStyle.Critical, "Error!")
                    TextBox49.Clear()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
