' Fills the main form from stored settings. It first reads one text file into RichTextBox1 using
' the Windows-1252 code page, then copies one file under UserPath over another. It then opens an
' IniFile under UserPath and copies its values into text boxes, masked text boxes and combo box
' selections, calling ImportSettings after the first three reads. Most values come in groups of
' five controls, and pairs of values are turned into combo box indexes by Select Case True tables.
' The tab control is shown and six timers are started only if every earlier step succeeds; any
' exception ends the load at that point and is shown in a message box.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hidden until the end of a successful load, when TabPage1 is first taken out of it.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Enabled before anything is read, and unchecked only if the load reaches its last step.
    ''' </summary>
    Friend WithEvents ExpertenAnsichtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These six timers are started together as the last action of a load that raised no exception;
    ''' a failed load leaves them as they were.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents Timer8 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Writes control properties directly, so it must run on the UI thread. The Try block spans the
    ''' whole body, so a missing file or a combo box with too few items stops every later read, the
    ''' tab change and the timer starts. The caller gets no sign of the failure beyond the message
    ''' box.
    ''' </summary>
    Public Sub LoadConfiguration()
        Try
            ' Cleared first so that, if the read below throws, the box is left empty rather than
            ' showing text from an earlier load.
            RichTextBox1.Clear()

            ExpertenAnsichtToolStripMenuItem.Enabled = True

            Dim DateiPfad As String
            ' Paths are built by plain concatenation, so UserPath must already end with a
            ' directory separator unless the looked-up name begins with one.
            DateiPfad = UserPath & StringLookup.GetString("")
            ' Bytes are decoded with the Windows-1252 table regardless of the system's default
            ' encoding; a missing file throws here, before any INI value is read.
            RichTextBox1.Text = IO.File.ReadAllText(DateiPfad, System.Text.Encoding.GetEncoding(1252))

            Dim a2, b2 As String
            a2 = UserPath & StringLookup.GetString("")
            b2 = UserPath & StringLookup.GetString("")
            ' Overwrite is True, so an existing destination file is replaced; a missing source
            ' throws and ends the load here, after RichTextBox1 has already been filled.
            IO.File.Copy(a2, b2, True)


            ' One IniFile instance serves every read below; each call takes its section, key and
            ' default from StringLookup and passes 1024 as the last argument.
            Dim c2 As New IniFile
            c2.Pfad = UserPath & StringLookup.GetString("")

            ' These three boxes are filled before ImportSettings runs; TextBox31 and every control
            ' after it are filled only once it has returned.
            TextBox27.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            TextBox28.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("JŢɯͤ"), StringLookup.GetString(""), 1024)
            TextBox29.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("LŰɵ"), StringLookup.GetString(""), 1024)

            ' Its position matters: moving it changes which INI values are already in controls
            ' when it runs and which are written after it.
            ImportSettings()

            TextBox31.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)

            ' Start of the five-control groups: within each group, every read uses the same key
            ' lookup, and this group's key lookup is also the one used for TextBox28 above.
            TextBox1.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("JŢɯͤ"), StringLookup.GetString(""), 1024)
            TextBox10.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("JŢɯͤ"), StringLookup.GetString(""), 1024)
            TextBox15.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("JŢɯͤ"), StringLookup.GetString(""), 1024)
            TextBox20.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("JŢɯͤ"), StringLookup.GetString(""), 1024)
            TextBox19.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("JŢɯͤ"), StringLookup.GetString(""), 1024)

            ' Masked boxes receive the raw INI string; how text that does not fit the mask is
            ' handled is left to the MaskedTextBox itself and is not checked here.
            MaskedTextBox1.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("LŴɂͦѳ"), StringLookup.GetString(""), 1024)
            MaskedTextBox6.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("LŴɂͦѳ"), StringLookup.GetString(""), 1024)
            MaskedTextBox9.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("LŴɂͦѳ"), StringLookup.GetString(""), 1024)
            MaskedTextBox12.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("LŴɂͦѳ"), StringLookup.GetString(""), 1024)
            MaskedTextBox30.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("LŴɂͦѳ"), StringLookup.GetString(""), 1024)

            MaskedTextBox2.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            MaskedTextBox5.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            MaskedTextBox8.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            MaskedTextBox11.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            MaskedTextBox29.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)

            MaskedTextBox3.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            MaskedTextBox4.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            MaskedTextBox7.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            MaskedTextBox10.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            MaskedTextBox28.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)

            MaskedTextBox23.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("GŌɒ"), StringLookup.GetString(""), 1024)
            MaskedTextBox24.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("GŌɒ"), StringLookup.GetString(""), 1024)
            MaskedTextBox25.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("GŌɒ"), StringLookup.GetString(""), 1024)
            MaskedTextBox26.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("GŌɒ"), StringLookup.GetString(""), 1024)
            MaskedTextBox27.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("GŌɒ"), StringLookup.GetString(""), 1024)

            TextBox3.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            TextBox8.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            TextBox13.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            TextBox18.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            TextBox14.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)

            TextBox4.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            TextBox7.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            TextBox12.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            TextBox17.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            TextBox9.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)

            ' Last of the five-control groups; the five combo boxes ComboBox1, 2, 3, 4 and 10 are
            ' set next from pairs of values.
            TextBox5.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("TŪɬͦ"), StringLookup.GetString(""), 1024)
            TextBox6.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("TŪɬͦ"), StringLookup.GetString(""), 1024)
            TextBox11.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("TŪɬͦ"), StringLookup.GetString(""), 1024)
            TextBox16.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("TŪɬͦ"), StringLookup.GetString(""), 1024)
            TextBox2.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("TŪɬͦ"), StringLookup.GetString(""), 1024)

            Dim a1 As String
            Dim b1 As String

            ' a1 and b1 feed the table for ComboBox1; the other four combo boxes repeat this with
            ' their own pair of reads.
            a1 = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            b1 = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("VŢɶͤ"), StringLookup.GetString(""), 1024)
            ' Select Case True picks the first Case whose comparison is True. The table has three
            ' first-value options and two second-value options, and the first option gives the
            ' same index for both second values, so six cases yield five indexes, 0 to 4. Example:
            ' a1 equal to the second first-value option and b1 equal to the second second-value
            ' option matches the fifth case and selects index 3.
            Dim c1 As Boolean = True
            Select Case c1
                ' If none of the six cases matches, for example when a value is empty or
                ' unexpected, ComboBox1 keeps whatever index it already had.
                Case a1 = StringLookup.GetString("EŶɶͮ") And b1 = StringLookup.GetString("2Ĳȱ")
                    ComboBox1.SelectedIndex = 0
                Case a1 = StringLookup.GetString("EŶɶͮ") And b1 = StringLookup.GetString("3ı")
                    ComboBox1.SelectedIndex = 0
                Case a1 = StringLookup.GetString("DŅ") And b1 = StringLookup.GetString("2Ĳȱ")
                    ComboBox1.SelectedIndex = 1
                Case a1 = StringLookup.GetString("JŅ") And b1 = StringLookup.GetString("2Ĳȱ")
                    ComboBox1.SelectedIndex = 2
                Case a1 = StringLookup.GetString("DŅ") And b1 = StringLookup.GetString("3ı")
                    ComboBox1.SelectedIndex = 3
                Case a1 = StringLookup.GetString("JŅ") And b1 = StringLookup.GetString("3ı")
                    ComboBox1.SelectedIndex = 4
            End Select

            Dim a3 As String
            Dim b3 As String

            ' The pair is read the same way as for ComboBox1, but here a further value, read into
            ' TextBox23, decides whether the table is used at all.
            a3 = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            b3 = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("VŢɶͤ"), StringLookup.GetString(""), 1024)
            TextBox23.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            ' TextBox23 serves only as a presence flag: any non-empty value sends the pair through
            ' the table, and the box is then cleared, so the value never stays on screen.
            If TextBox23.TextLength > 0 Then
                TextBox23.Clear()
                Dim c3 As Boolean = True
                ' Indexes here are one higher than in the ComboBox1 table, running 1 to 5, because
                ' index 0 is kept for an empty flag. Example: the pair that gives ComboBox1 index
                ' 3 gives ComboBox2 index 4. If the flag is set but no case matches, ComboBox2
                ' keeps its previous index.
                Select Case c3
                    Case a3 = StringLookup.GetString("EŶɶͮ") And b3 = StringLookup.GetString("2Ĳȱ")
                        ComboBox2.SelectedIndex = 1
                    Case a3 = StringLookup.GetString("EŶɶͮ") And b3 = StringLookup.GetString("3ı")
                        ComboBox2.SelectedIndex = 1
                    Case a3 = StringLookup.GetString("DŅ") And b3 = StringLookup.GetString("2Ĳȱ")
                        ComboBox2.SelectedIndex = 2
                    Case a3 = StringLookup.GetString("JŅ") And b3 = StringLookup.GetString("2Ĳȱ")
                        ComboBox2.SelectedIndex = 3
                    Case a3 = StringLookup.GetString("DŅ") And b3 = StringLookup.GetString("3ı")
                        ComboBox2.SelectedIndex = 4
                    Case a3 = StringLookup.GetString("JŅ") And b3 = StringLookup.GetString("3ı")
                        ' Index 5 needs at least six items in the combo box; a smaller list makes
                        ' this assignment throw, which ends the load before the timers start.
                        ComboBox2.SelectedIndex = 5
                End Select
            Else
                ' An empty flag gives index 0 whatever the pair read above holds.
                ComboBox2.SelectedIndex = 0
            End If

            Dim a4 As String
            Dim b4 As String

            ' ComboBox3, ComboBox4 and ComboBox10 repeat the ComboBox2 pattern, with TextBox24,
            ' TextBox25 and TextBox26 as their flags.
            a4 = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            b4 = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("VŢɶͤ"), StringLookup.GetString(""), 1024)
            TextBox24.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            If TextBox24.TextLength > 0 Then
                TextBox24.Clear()
                Dim c4 As Boolean = True
                Select Case c4
                    Case a4 = StringLookup.GetString("EŶɶͮ") And b4 = StringLookup.GetString("2Ĳȱ")
                        ComboBox3.SelectedIndex = 1
                    Case a4 = StringLookup.GetString("EŶɶͮ") And b4 = StringLookup.GetString("3ı")
                        ComboBox3.SelectedIndex = 1
                    Case a4 = StringLookup.GetString("DŅ") And b4 = StringLookup.GetString("2Ĳȱ")
                        ComboBox3.SelectedIndex = 2
                    Case a4 = StringLookup.GetString("JŅ") And b4 = StringLookup.GetString("2Ĳȱ")
                        ComboBox3.SelectedIndex = 3
                    Case a4 = StringLookup.GetString("DŅ") And b4 = StringLookup.GetString("3ı")
                        ComboBox3.SelectedIndex = 4
                    Case a4 = StringLookup.GetString("JŅ") And b4 = StringLookup.GetString("3ı")
                        ComboBox3.SelectedIndex = 5
                End Select
            Else
                ComboBox3.SelectedIndex = 0
                ' The box is already empty on this branch, so the text box ends empty either way.
                TextBox24.Clear()
            End If

            Dim a5 As String
            Dim b5 As String

            a5 = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            b5 = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("VŢɶͤ"), StringLookup.GetString(""), 1024)
            TextBox25.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            If TextBox25.TextLength > 0 Then
                TextBox25.Clear()
                Dim c5 As Boolean = True
                Select Case c5
                    Case a5 = StringLookup.GetString("EŶɶͮ") And b5 = StringLookup.GetString("2Ĳȱ")
                        ComboBox4.SelectedIndex = 1
                    Case a5 = StringLookup.GetString("EŶɶͮ") And b5 = StringLookup.GetString("3ı")
                        ComboBox4.SelectedIndex = 1
                    Case a5 = StringLookup.GetString("DŅ") And b5 = StringLookup.GetString("2Ĳȱ")
                        ComboBox4.SelectedIndex = 2
                    Case a5 = StringLookup.GetString("JŅ") And b5 = StringLookup.GetString("2Ĳȱ")
                        ComboBox4.SelectedIndex = 3
                    Case a5 = StringLookup.GetString("DŅ") And b5 = StringLookup.GetString("3ı")
                        ComboBox4.SelectedIndex = 4
                    Case a5 = StringLookup.GetString("JŅ") And b5 = StringLookup.GetString("3ı")
                        ComboBox4.SelectedIndex = 5
                End Select
            Else
                ComboBox4.SelectedIndex = 0
                TextBox25.Clear()
            End If

            Dim OutcomeA As String
            Dim OutcomeB As String

            OutcomeA = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            OutcomeB = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString("VŢɶͤ"), StringLookup.GetString(""), 1024)
            TextBox26.Text = c2.ReadIniValue(StringLookup.GetString(""), StringLookup.GetString(""), StringLookup.GetString(""), 1024)
            If TextBox26.TextLength > 0 Then
                TextBox26.Clear()
                Dim OutcomeC As Boolean = True
                Select Case OutcomeC
                    Case OutcomeA = StringLookup.GetString("EŶɶͮ") And OutcomeB = StringLookup.GetString("2Ĳȱ")
                        ComboBox10.SelectedIndex = 1
                    Case OutcomeA = StringLookup.GetString("EŶɶͮ") And OutcomeB = StringLookup.GetString("3ı")
                        ComboBox10.SelectedIndex = 1
                    Case OutcomeA = StringLookup.GetString("DŅ") And OutcomeB = StringLookup.GetString("2Ĳȱ")
                        ComboBox10.SelectedIndex = 2
                    Case OutcomeA = StringLookup.GetString("JŅ") And OutcomeB = StringLookup.GetString("2Ĳȱ")
                        ComboBox10.SelectedIndex = 3
                    Case OutcomeA = StringLookup.GetString("DŅ") And OutcomeB = StringLookup.GetString("3ı")
                        ComboBox10.SelectedIndex = 4
                    Case OutcomeA = StringLookup.GetString("JŅ") And OutcomeB = StringLookup.GetString("3ı")
                        ComboBox10.SelectedIndex = 5
                End Select
            Else
                ComboBox10.SelectedIndex = 0
                TextBox26.Clear()
            End If

            ' These four combo boxes are not read from the INI file; every load that gets this far
            ' resets them to their first item.
            ComboBox7.SelectedIndex = 0
            ComboBox9.SelectedIndex = 0
            ComboBox11.SelectedIndex = 0
            ComboBox13.SelectedIndex = 0
            ' TabPage1 is taken out before the tab control is made visible, so it is not among the
            ' tabs shown after a load.
            TabControl1.TabPages.Remove(TabPage1)
            TabControl1.Visible = True
            ' Started last, so they run only when every earlier step succeeded; calling Start on a
            ' timer that is already running leaves it running.
            Timer1.Start()
            Timer2.Start()
            Timer4.Start()
            Timer5.Start()
            Timer7.Start()
            Timer8.Start()
            ' Leaves the menu item unchecked after every load that reaches this step; the If only
            ' skips the assignment when the item is already unchecked.
            If ExpertenAnsichtToolStripMenuItem.Checked = True Then
                ExpertenAnsichtToolStripMenuItem.Checked = False
            End If
        Catch ex As Exception
            ' The exception is reported and swallowed, and the method returns normally. Controls
            ' filled before the failing step keep their new values, while later ones keep their
            ' old ones.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringLookup.GetString(""))
        End Try
    End Sub

End Class
