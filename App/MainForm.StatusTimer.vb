' Refreshes the form's status display and control states on each tick of Timer3. Each tick shows
' the text counts, the clock and the Caps Lock and Num Lock indicators, and enables the
' save-related commands only when RichTextBox1 holds text. It also keeps TextBox4, 7, 12, 17 and 9
' mutually exclusive and rewrites Users.db under UserPath. It then fills TextBox39 to TextBox43
' with presets chosen by the combo boxes and check boxes, and enables one button per combo. Any
' exception stops the timer, so nothing refreshes again until Timer3 is started again.
Imports System.IO
Imports System.Text

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents SpeichernUnterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label127 As System.Windows.Forms.Label
    ''' <summary>
    ''' Its Tick event runs RefreshTimerTick through the Handles clause, so stopping this timer
    ''' halts every update below.
    ''' </summary>
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox17 As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' CheckBox3 to CheckBox6 pick which preset the Autoadmin block writes. Which of them count,
    ''' and in what order, depends on the combo box that wins there.
    ''' </summary>
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' TextBox39 to TextBox43 receive the preset values, and Label162 to Label166 are blanked in
    ''' every branch that writes them.
    ''' </summary>
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button20, 21, 22 and 24 each follow one combo box: ComboBox2, ComboBox4, ComboBox10 and
    ''' ComboBox3 respectively.
    ''' </summary>
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button

    ''' <summary>
    ''' Rebuilds every state from the current control values and keeps nothing between ticks, so a
    ''' change to these rules shows within one interval. A Windows Forms timer ticks on the UI
    ''' thread, which lets the controls be touched directly.
    ''' </summary>
    Private Sub RefreshTimerTick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer3.Tick
        Try
            ' Concatenating with "" turns the counts into text. For the two lines "ab" and "c",
            ' Label160 shows 2 and Label161 a length that also counts the line break.
            Label160.Text = "" & RichTextBox1.Lines.Count
            Label161.Text = "" & RichTextBox1.TextLength
            If MaskedTextBox13.TextLength >= 1 Then
                MaskedTextBox17.Text = ""
            Else
                MaskedTextBox17.Text = ""
            End If
            ' Empty text disables Button3, Save As and the advanced configuration item; a single
            ' character enables all three on the next tick.
            If RichTextBox1.TextLength = 0 Then
                Button3.Enabled = False
                SpeichernUnterToolStripMenuItem.Enabled = False
                ErweiterteKonfigurationToolStripMenuItem.Enabled = False
            Else
                Button3.Enabled = True
                SpeichernUnterToolStripMenuItem.Enabled = True
                ErweiterteKonfigurationToolStripMenuItem.Enabled = True
            End If
            ' The Date from the clock is converted to text in the current culture's date and time
            ' format.
            Label127.Text = My.Computer.Clock.LocalTime
            ' The labels act as indicators: enabled while the lock key is on, grayed while it is
            ' off.
            If My.Computer.Keyboard.CapsLock = True Then
                Label128.Enabled = True
            Else
                Label128.Enabled = False
            End If
            If My.Computer.Keyboard.NumLock = True Then
                Label129.Enabled = True
            Else
                Label129.Enabled = False
            End If

            'TextBox4
            Select Case True
                ' The second case is the exact complement of the first, so one of them always
                ' applies. For example, typing in TextBox12 disables TextBox4 here, and at the
                ' next tick disables TextBox7, 17 and 9, but not TextBox12 itself. Its own length
                ' is never part of its condition.
                Case TextBox7.TextLength > 0 Or TextBox12.TextLength > 0 Or TextBox17.TextLength > 0 Or TextBox9.TextLength > 0
                    TextBox4.Enabled = False
                Case (TextBox7.TextLength = 0 And TextBox12.TextLength = 0 And TextBox17.TextLength = 0 And TextBox9.TextLength = 0)
                    TextBox4.Enabled = True
            End Select

            'TextBox7
            Select Case True
                ' Index 0 on the paired combo box wins over the emptiness checks and disables the
                ' box even when all the others are empty. No selection (index -1) does not match
                ' this case, so the emptiness rules decide instead.
                Case (ComboBox2.SelectedIndex = 0)
                    TextBox7.Enabled = False
                Case TextBox4.TextLength > 0 Or TextBox12.TextLength > 0 Or TextBox17.TextLength > 0 Or TextBox9.TextLength > 0
                    TextBox7.Enabled = False
                Case (TextBox4.TextLength = 0 And TextBox12.TextLength = 0 And TextBox17.TextLength = 0 And TextBox9.TextLength = 0)
                    TextBox7.Enabled = True
            End Select

            'TextBox12
            Select Case True
                ' Same pattern as TextBox7, gated by ComboBox3. If two boxes hold text at once,
                ' both end up disabled.
                Case (ComboBox3.SelectedIndex = 0)
                    TextBox12.Enabled = False
                Case TextBox4.TextLength > 0 Or TextBox7.TextLength > 0 Or TextBox17.TextLength > 0 Or TextBox9.TextLength > 0
                    TextBox12.Enabled = False
                Case (TextBox4.TextLength = 0 And TextBox7.TextLength = 0 And TextBox17.TextLength = 0 And TextBox9.TextLength = 0)
                    TextBox12.Enabled = True
            End Select

            'TextBox17
            Select Case True
                ' Same pattern, gated by ComboBox4.
                Case (ComboBox4.SelectedIndex = 0)
                    TextBox17.Enabled = False
                Case TextBox4.TextLength > 0 Or TextBox12.TextLength > 0 Or TextBox7.TextLength > 0 Or TextBox9.TextLength > 0
                    TextBox17.Enabled = False
                Case (TextBox4.TextLength = 0 And TextBox12.TextLength = 0 And TextBox7.TextLength = 0 And TextBox9.TextLength = 0)
                    TextBox17.Enabled = True
            End Select

            'TextBox9
            Select Case True
                ' Same pattern, gated by ComboBox10. TextBox4 is the only one of the five with no
                ' combo gate.
                Case (ComboBox10.SelectedIndex = 0)
                    TextBox9.Enabled = False
                Case TextBox4.TextLength > 0 Or TextBox12.TextLength > 0 Or TextBox17.TextLength > 0 Or TextBox7.TextLength > 0
                    TextBox9.Enabled = False
                Case (TextBox4.TextLength = 0 And TextBox12.TextLength = 0 And TextBox17.TextLength = 0 And TextBox7.TextLength = 0)
                    TextBox9.Enabled = True
            End Select

            Dim strpuffer As String
            ' Reads the whole file as code page 1252. If it is missing or locked, the exception
            ' lands in the handler below and stops the timer.
            Using rStream As New StreamReader((UserPath & "\Users.db"), Encoding.GetEncoding(1252))
                strpuffer = rStream.ReadToEnd
            End Using
            ' Replaces every occurrence of this fixed character sequence with a colon. On a file
            ' with no occurrence the content is unchanged.
            strpuffer = strpuffer.Replace("9ĺ", ":")
            ' Passing False overwrites the file instead of appending. The write happens on every
            ' tick, even when the replacement changed nothing.
            Using wStream As New StreamWriter((UserPath & "\Users.db"), False, Encoding.GetEncoding(1252))
                wStream.Write(strpuffer)
            End Using

            '----------------------------------------------------------------------------------------------------------------------
            '                                    Autoadmin
            '----------------------------------------------------------------------------------------------------------------------
            '================================================================================================================
            Select Case True
                ' The outer Select Case picks the first combo box with an index above 0, in this
                ' order: ComboBox2, ComboBox4, ComboBox3, ComboBox10, then ComboBox1. The inner
                ' Select picks the first checked box from that branch's list, and each later
                ' branch considers fewer check boxes. Example: ComboBox2 at 0 and ComboBox4 at 2,
                ' with CheckBox3 and CheckBox4 checked. CheckBox3 is ignored in the ComboBox4
                ' branch, so the CheckBox4 preset writes "1", "5" and a second value, and clears
                ' TextBox42 and TextBox43.
                Case ComboBox2.SelectedIndex > 0
                    Select Case True
                        ' Every inner case assigns all five text boxes and all five labels, so no
                        ' value from an earlier tick survives once a branch matches.
                        Case CheckBox3.Checked
                            TextBox39.Text = "1"
                            Label164.Text = ""
                            TextBox40.Text = "5"
                            Label166.Text = ""
                            TextBox41.Text = "3"
                            Label165.Text = ""
                            TextBox42.Text = "2"
                            Label163.Text = ""
                            TextBox43.Text = "0"
                            Label162.Text = ""
                        Case CheckBox5.Checked
                            TextBox39.Text = "3ĮȰ"
                            Label164.Text = ""
                            Label162.Text = ""
                            TextBox40.Text = "5"
                            Label166.Text = ""
                            TextBox41.Text = "3"
                            Label165.Text = ""
                            TextBox42.Text = "2"
                            Label163.Text = ""
                            TextBox43.Text = ""
                        Case CheckBox4.Checked
                            TextBox39.Text = "3ĮȰ"
                            Label164.Text = ""
                            Label162.Text = ""
                            TextBox40.Text = "5"
                            Label166.Text = ""
                            TextBox41.Text = "1ĮȲ"
                            Label163.Text = ""
                            Label165.Text = ""
                            TextBox42.Text = ""
                            TextBox43.Text = ""
                        Case CheckBox6.Checked
                            TextBox39.Text = ""
                            Label162.Text = ""
                            Label163.Text = ""
                            Label164.Text = ""
                            Label165.Text = ""
                            TextBox40.Text = "5"
                            Label166.Text = ""
                            TextBox41.Text = ""
                            TextBox42.Text = ""
                            TextBox43.Text = ""
                        Case Else
                            TextBox39.Text = ""
                            Label162.Text = ""
                            Label163.Text = ""
                            Label164.Text = ""
                            Label165.Text = ""
                            Label166.Text = ""
                            TextBox40.Text = ""
                            TextBox41.Text = ""
                            TextBox42.Text = ""
                            TextBox43.Text = ""
                    End Select
                ' ComboBox4 only counts when ComboBox2 is at 0 or unselected. Here CheckBox3 has
                ' no case and falls to the checks below it.
                Case ComboBox4.SelectedIndex > 0
                    Select Case True
                        Case CheckBox5.Checked
                            TextBox39.Text = "1"
                            Label164.Text = ""
                            TextBox40.Text = "5"
                            Label166.Text = ""
                            TextBox41.Text = "3"
                            Label165.Text = ""
                            TextBox42.Text = "2"
                            Label163.Text = ""
                            TextBox43.Text = ""
                            Label162.Text = ""
                        Case CheckBox4.Checked
                            TextBox39.Text = "1"
                            Label164.Text = ""
                            TextBox40.Text = "5"
                            Label166.Text = ""
                            TextBox41.Text = "1ĮȲ"
                            Label163.Text = ""
                            Label165.Text = ""
                            TextBox42.Text = ""
                            TextBox43.Text = ""
                            Label162.Text = ""
                        Case CheckBox6.Checked
                            TextBox39.Text = "5Ĩȱ̮в"
                            Label163.Text = ""
                            Label164.Text = ""
                            Label165.Text = ""
                            TextBox40.Text = "5"
                            Label166.Text = ""
                            TextBox41.Text = ""
                            TextBox42.Text = ""
                            TextBox43.Text = ""
                            Label162.Text = ""
                        Case Else
                            TextBox39.Text = ""
                            Label163.Text = ""
                            Label164.Text = ""
                            Label165.Text = ""
                            Label166.Text = ""
                            TextBox40.Text = ""
                            TextBox41.Text = ""
                            TextBox42.Text = ""
                            TextBox43.Text = ""
                            Label162.Text = ""
                    End Select
                ' In this branch the Case Else still writes a non-empty TextBox39 value, unlike
                ' the Case Else of the two branches above.
                Case ComboBox3.SelectedIndex > 0
                    Select Case True
                        Case CheckBox4.Checked
                            TextBox39.Text = "1"
                            Label164.Text = ""
                            TextBox40.Text = "5"
                            Label166.Text = ""
                            TextBox41.Text = "3"
                            Label165.Text = ""
                            TextBox42.Text = ""
                            TextBox43.Text = ""
                            Label162.Text = ""
                            Label163.Text = ""
                        Case CheckBox6.Checked
                            TextBox39.Text = "3Įȳ"
                            Label164.Text = ""
                            Label165.Text = ""
                            TextBox40.Text = "5"
                            Label166.Text = ""
                            TextBox41.Text = ""
                            TextBox42.Text = ""
                            TextBox43.Text = ""
                            Label162.Text = ""
                            Label163.Text = ""
                        Case Else
                            TextBox39.Text = "5Ĩȱ̮е"
                            Label164.Text = ""
                            Label165.Text = ""
                            Label166.Text = ""
                            TextBox40.Text = ""
                            TextBox41.Text = ""
                            TextBox42.Text = ""
                            TextBox43.Text = ""
                            Label162.Text = ""
                            Label163.Text = ""
                    End Select
                ' Only CheckBox6 is considered here. Any other state falls to Case Else, which
                ' also writes a value into TextBox39.
                Case ComboBox10.SelectedIndex > 0
                    Select Case True
                        Case CheckBox6.Checked
                            TextBox39.Text = "1"
                            Label164.Text = ""
                            TextBox40.Text = "5"
                            Label166.Text = ""
                            TextBox41.Text = ""
                            TextBox42.Text = ""
                            TextBox43.Text = ""
                            Label162.Text = ""
                            Label163.Text = ""
                            Label165.Text = ""
                        Case Else
                            TextBox39.Text = "3Įȵ"
                            Label164.Text = ""
                            Label166.Text = ""
                            TextBox40.Text = ""
                            TextBox41.Text = ""
                            TextBox42.Text = ""
                            TextBox43.Text = ""
                            Label162.Text = ""
                            Label163.Text = ""
                            Label165.Text = ""
                    End Select
                ' Unlike the other combo boxes, any selection counts here, including index 0. If
                ' ComboBox1 is also unselected, no case matches and TextBox39 to TextBox43 keep
                ' whatever the previous tick left.
                Case ComboBox1.SelectedIndex >= 0
                    TextBox39.Text = "1"
                    Label164.Text = ""
                    TextBox40.Text = ""
                    TextBox41.Text = ""
                    TextBox42.Text = ""
                    TextBox43.Text = ""
                    Label162.Text = ""
                    Label163.Text = ""
                    Label165.Text = ""
                    Label166.Text = ""
            End Select

            '----------------------------------------------------------------------------------------------------------------------
            '                                    Button Steur aktivieren/deaktivieren
            '----------------------------------------------------------------------------------------------------------------------
            If ComboBox10.SelectedIndex > 0 Then
                ' Each button follows its own combo box, independent of the Autoadmin precedence
                ' above, so several buttons can be enabled at once.
                Button22.Enabled = True
            Else
                Button22.Enabled = False
            End If

            If ComboBox3.SelectedIndex > 0 Then
                Button24.Enabled = True
            Else
                Button24.Enabled = False
            End If

            If ComboBox4.SelectedIndex > 0 Then
                Button21.Enabled = True
            Else
                Button21.Enabled = False
            End If

            If ComboBox2.SelectedIndex > 0 Then
                Button20.Enabled = True
            Else
                Button20.Enabled = False
            End If

        Catch ex As Exception
            ' The timer is stopped before the modal message box. Its message loop would otherwise
            ' keep delivering ticks, and a repeating error would stack further boxes. The timer
            ' stays stopped after the box closes.
            Timer3.Stop()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub
    '================================================================================================================

End Class
