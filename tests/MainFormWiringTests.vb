Imports System.Reflection

''' <summary>The jobs of MainForm that its wired handlers and written methods make reachable.</summary>
Public Class MainFormWiringTests

    <Fact>
    Public Sub DatensatzSchliessenUndoesTheLoadedRecordOnYes()
        Ui.WithMainForm(Sub(form, data)
                         form.RichTextBox1.Text = "[Interval]"
                         form.TabControl1.Visible = True
                         form.ExpertenAnsichtToolStripMenuItem.Enabled = True
                         form.ExpertenAnsichtToolStripMenuItem.PerformClick()
                         Dim timers = {form.Timer1, form.Timer2, form.Timer4, form.Timer5, form.Timer7, form.Timer8}
                         For Each t In timers : t.Start() : Next
                         Ui.Answer = DialogResult.Yes
                         form.DatensatzSchließenToolStripMenuItem.PerformClick()
                         Assert.Equal("Datensatz schließen|Soll der aktuell angezeigte Datensatz gelöscht werden?", Ui.Messages.Last())
                         Assert.Equal(0, form.RichTextBox1.TextLength)
                         Assert.All(timers, Sub(t) Assert.False(t.Enabled))
                         Assert.False(form.TabControl1.Visible)
                         Assert.False(form.ExpertenAnsichtToolStripMenuItem.Checked)
                         Assert.False(form.ExpertenAnsichtToolStripMenuItem.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Public Sub DatentransferReportsMissingEntriesOfActiveColumnsElseOpensForm3()
        Ui.WithMainForm(Sub(form, data)
                         form.RichTextBox1.Text = "[Interval]"
                         For Each box As TextBoxBase In {form.TextBox1, form.MaskedTextBox1, form.MaskedTextBox3, form.MaskedTextBox23, form.TextBox3, form.TextBox4, form.TextBox5}
                             box.Text = "1"
                         Next
                         form.CheckBox3.Checked = True
                         form.DatentransferToolStripMenuItem.PerformClick()
                         form.Timer1.Stop()
                         Dim report = Global.App.My.MyProject.Forms.Form17
                         Assert.True(report.Visible)
                         Dim lines = report.RichTextBox1.Text.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                         Assert.Equal({"StartZeit0 fehlt", "BenutzerName1 fehlt"}, lines.Take(2))
                         Assert.Equal(9, lines.Length)
                         Assert.Equal(Drawing.Color.LightGray, form.RichTextBox1.BackColor)

                         form.MaskedTextBox2.Text = "1"
                         form.CheckBox3.Checked = False
                         form.DatentransferToolStripMenuItem.PerformClick()
                         form.Timer1.Stop()
                         Assert.Equal(0, report.RichTextBox1.TextLength)
                         Assert.True(Global.App.My.MyProject.Forms.Form3.Visible)
                     End Sub)
    End Sub

    <Fact>
    Public Sub RecordTimerStopsAtItsErrorAndLedClickSelectsItsStationSlot()
        Ui.WithMainForm(Sub(form, data)
                         ' The record file's name is hidden (""): the tick's read fails, the timer stops and shows why.
                         form.Timer1.Start()
                         Ui.Raise(form.Timer1, "OnTick", EventArgs.Empty)
                         Assert.False(form.Timer1.Enabled)
                         Assert.StartsWith("|", Assert.Single(Ui.Messages))

                         Ui.Raise(form.PictureBox28, "OnClick", EventArgs.Empty)
                         Assert.Equal(25, form.ComboBox7.SelectedIndex)
                         Ui.Raise(form.PictureBox3, "OnClick", EventArgs.Empty)
                         Assert.Equal(0, form.ComboBox7.SelectedIndex)
                     End Sub)
    End Sub

    <Fact>
    Public Sub ClearGroupClearsItsColumnOnYesThenStopsAtTheHiddenFileName()
        Ui.WithMainForm(Sub(form, data)
                         Dim column = {form.TextBox15, form.MaskedTextBox9, form.MaskedTextBox8, form.MaskedTextBox7, form.MaskedTextBox25, form.TextBox13, form.TextBox12, form.TextBox11}
                         For Each box As TextBoxBase In column
                             box.Text = "1"
                         Next
                         Dim before As Integer = Ui.Messages.Count
                         Ui.Answer = DialogResult.Yes
                         form.Button12.PerformClick()
                         ' The question, then the code's own error: the INI file name is hidden (""), so it writes to the folder.
                         Assert.All(column, Sub(box) Assert.Equal(0, box.TextLength))
                         Assert.Equal(2, Ui.Messages.Count - before)
                         Assert.Contains(data & "'", Ui.Messages.Last())
                     End Sub)
    End Sub

    <Fact>
    Public Sub StationASavesToTheStationFileAndDeleteClearsTheEditor()
        Ui.WithMainForm(Sub(form, data)
                         form.ComboBox7.SelectedIndex = 2
                         form.ComboBox6.SelectedIndex = 1
                         form.TextBox37.Text = "17"
                         form.MaskedTextBox13.Text = "5"
                         form.TextBox36.Text = "4"
                         Dim stationFile As String = Directory.GetFiles(data & "$Config", "*.at").Single()
                         Using locked As New FileStream(stationFile, FileMode.Open, FileAccess.Read, FileShare.Read)
                             Ui.Messages.Clear()
                             form.Button16.PerformClick()
                         End Using
                         Assert.StartsWith("Configurator Fehler|", Assert.Single(Ui.Messages))
                         Assert.True(form.Button16.Enabled)
                         form.Button16.PerformClick()
                         Dim stations As String = File.ReadAllText(stationFile)
                         Assert.Contains("[ST_PRESSURE3]", stations)
                         Assert.Contains("Name_2=17", stations)
                         Assert.Contains("Formel_Wert=#5#", stations)
                         Assert.Contains("Main=4", stations)
                         Assert.False(form.Button16.Enabled)
                         Assert.True(form.Button8.Enabled)

                         ' Delete clears the editor; its INI file name is hidden (""), so the file keeps the section.
                         Ui.Answer = DialogResult.Yes
                         form.Button8.PerformClick()
                         Assert.Equal(0, form.ComboBox6.SelectedIndex)
                         Assert.Equal("", form.TextBox37.Text & form.MaskedTextBox13.Text & form.TextBox36.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub StationBSavesToTheStationFile()
        Ui.WithMainForm(Sub(form, data)
                         form.ComboBox9.SelectedIndex = 4
                         form.ComboBox8.SelectedIndex = 1
                         form.TextBox38.Text = "12"
                         form.TextBox22.Text = "5"
                         Dim stationFile As String = Directory.GetFiles(data & "$Config", "*.at").Single()
                         Using locked As New FileStream(stationFile, FileMode.Open, FileAccess.Read, FileShare.Read)
                             form.Button7.PerformClick()
                         End Using
                         Assert.StartsWith("Configurator Fehler|", Assert.Single(Ui.Messages))
                         Assert.True(form.Button7.Enabled)
                         form.Button7.PerformClick()
                         Dim stations As String = File.ReadAllText(stationFile)
                         Assert.Contains("[ST_PRESSURE5]", stations)
                         Assert.Contains("Name_2=12", stations)
                         Assert.Contains("V1=230", stations)
                         Assert.False(form.Button7.Enabled)
                         Assert.True(form.Button9.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Public Sub TemplateEditorLoadsFromTcsCfgAndSavesToConfigIni()
        Ui.WithMainForm(Sub(form, data)
                         File.WriteAllText(data & "TCS.CFG", "[Arena]" & vbCrLf & "HDD Ardiyesi=10.0.0.1" & vbCrLf & "HDD Zip=10.0.0.2" & vbCrLf & "HDD Select=0" & vbCrLf)
                         form.ComboBox11.SelectedIndex = 1
                         Assert.Equal("10.0.0.1", form.TextBox48.Text)
                         Assert.Equal("10.0.0.2", form.TextBox49.Text)
                         Assert.Equal("TCS-Conf", form.ComboBox5.Text)
                         Assert.True(form.CheckBox7.Checked)
                         Assert.False(form.Button25.Enabled)
                         form.TextBox48.Text = "10.0.0.9"
                         Ui.Raise(form.TextBox48, "OnLeave", EventArgs.Empty)
                         Assert.Equal("10.0.0.2", form.TextBox49.Text)
                         form.TextBox48.Text = "10.0.0.1"

                         form.TextBox49.Focus() ' Enter offers Save again
                         Assert.True(form.Button25.Enabled)
                         File.Move(data & "config.ini", data & "config.alt")
                         form.Button25.PerformClick()
                         Assert.StartsWith("System Hinweis|", Assert.Single(Ui.Messages))
                         File.Move(data & "config.alt", data & "config.ini")
                         form.Button25.PerformClick()
                         Dim config As String = File.ReadAllText(data & "config.ini")
                         Assert.Contains("[Edit_Profil_2]", config)
                         Assert.Contains("Template_Description=10.0.0.1", config)
                         Assert.Contains("Template_Library=10.0.0.2", config)
                         Assert.False(form.Button25.Enabled)
                         Assert.True(form.Button26.Enabled)

                         ' Overwrite empties section Einstellung2 and marks its name; Einstellung20 keeps its own.
                         Dim hosts As String = data & "conf" & Path.DirectorySeparatorChar & "shs_virtuellhost.xrfp"
                         File.AppendAllText(hosts, vbCrLf & "[Einstellung20]" & vbCrLf & "Port=21" & vbCrLf)
                         Ui.Answer = DialogResult.Yes
                         form.Button26.PerformClick()
                         Dim settings As String = File.ReadAllText(hosts)
                         Assert.Contains("[<Einstellung2>]", settings)
                         Assert.Contains("[Einstellung20]", settings)
                         Assert.True(form.Button25.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Public Sub OeffnenLoadsTheChosenConfFileIntoTheForm()
        Ui.WithMainForm(Sub(form, data)
                         Dim record As String = data & "Station.conf"
                         File.WriteAllText(record, "[Remote Dynamisch]" & vbCrLf & "BenutzerName0=anna" & vbCrLf & "[Interval]" & vbCrLf & "StartZeit0=08:00" & vbCrLf)
                         File.WriteAllText(data & "work.tmp", "[Import]" & vbCrLf & "A-B=1" & vbCrLf)
                         ' Mono's file dialog is a form of its own: type the name and press Open, as a user does.
                         Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form.OpenFileDialog1)
                         Dim chooser As New Windows.Forms.Timer With {.Interval = 100}
                         AddHandler chooser.Tick, Sub()
                                                      If Not CType(field("form"), Form).Visible Then Return
                                                      chooser.Stop()
                                                      CType(field("fileNameComboBox"), ComboBox).Text = record
                                                      CType(field("openSaveButton"), Button).PerformClick()
                                                  End Sub
                         chooser.Start()
                         form.ÖffnenToolStripMenuItem.PerformClick()
                         chooser.Dispose()
                         form.Timer1.Stop()
                         form.Timer2.Stop()
                         form.Timer4.Stop()
                         Assert.Contains("BenutzerName0=anna", form.RichTextBox1.Text)
                         Assert.True(File.Exists(data & "conf.conf"))
                         Assert.Equal("anna", form.TextBox1.Text)
                         Assert.Equal("08:00", form.MaskedTextBox2.Text)
                         Assert.True(form.TabControl1.Visible)
                         ' the import marks each hyphen in work.tmp, then takes the marks out again
                         Assert.Equal("[Import]" & vbCrLf & "AB=1" & vbCrLf, File.ReadAllText(data & "work.tmp"))
                     End Sub)
    End Sub

End Class
