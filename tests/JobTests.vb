Imports Microsoft.Win32

''' <summary>The main window's jobs that the other test files leave: start, menus, timers, slots, fields, log viewer.</summary>
Public Class JobTests

    Private Shared ReadOnly AppDir As String = Path.GetDirectoryName(GetType(Global.App.MainForm).Assembly.Location)

    Private Shared Function Ini(ByVal file As String) As Global.App.IniFile
        Return New Global.App.IniFile With {.Pfad = file}
    End Function

    ''' <summary>Starts the main window with config.cfg beside the exe naming a registry key whose Custom_Template_Path is the data folder
    ''' (the user's key, or with <paramref name="machine"/> the machine's key while the user's key lacks the value).</summary>
    Private Shared Function StartFrom(ByVal data As String, Optional ByVal machine As Boolean = False) As Global.App.MainForm
        Dim key As String = "Software\AppJobTests" & Guid.NewGuid().ToString("N")
        Dim cfg As String = Path.Combine(AppDir, "config.cfg")
        File.WriteAllText(cfg, "[Temp]" & vbCrLf & "Include=\" & key & vbCrLf)
        Registry.SetValue("HKEY_CURRENT_USER\" & key, If(machine, "Andere", "Custom_Template_Path"), data)
        If machine Then Registry.SetValue("HKEY_LOCAL_MACHINE\" & key, "Custom_Template_Path", data)
        Try
            Dim form = Global.App.My.MyProject.Forms.MainForm
            form.Show()
            Return form
        Finally
            File.Delete(cfg)
            Registry.CurrentUser.DeleteSubKeyTree(key)
            If machine Then Registry.LocalMachine.DeleteSubKeyTree(key)
        End Try
    End Function

    <Fact>
    Public Sub StartAppliesEachInstallFlagGroupOfTheRegistryUserPath()
        Ui.WithMainForm(Sub(shipped, data)
                   Dim shown As Control() = {shipped.TextBox36, shipped.TextBox30, shipped.Label133, shipped.PictureBox91, shipped.Label138,
                                             shipped.Label53, shipped.TextBox47, shipped.Label40, shipped.Label148, shipped.TextBox49, shipped.PictureBox2}
                   Assert.All(shown, Sub(c) Assert.True(c.Visible, c.Name))
                   Assert.True(shipped.AutoScroll)
                   Assert.False(shipped.Panel2.Visible)
                   Assert.Empty(Ui.Messages)
                   shipped.Dispose()

                   For Each flag As String In {"sp_nrtest_enable", "FumexHMI_Test_enable", "XZB_Test_enable", "HMI_Test_enable", "PraxisPC_ID", "Show_PraxisPC_ID", "ProgramNotes", "Main_Programm"}
                       Ini(data & "config.ini").WriteIniValue("InstallConfig", flag, "1")
                   Next
                   File.WriteAllText(data & "work.tmp", "")
                   Dim form = StartFrom(data, machine:=True)
                   Assert.Equal(data, Global.App.MainForm.UserPath)
                   Assert.Equal(data, form.Label53.Text)
                   Assert.False(File.Exists(data & "work.tmp"))
                   Dim hidden As Control() = {form.TextBox36, form.TextBox30, form.Label133, form.PictureBox91, form.Label138,
                                              form.Label53, form.TextBox47, form.Label40, form.PictureBox73, form.Label148, form.TextBox49, form.PictureBox2}
                   Assert.All(hidden, Sub(c) Assert.False(c.Visible, c.Name))
                   Assert.False(form.AutoScroll)
                   Assert.True(form.Panel2.Visible)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartOffersTheNewerStartupFileAndNoKeepsTheWindow()
        Ui.WithMainForm(Sub(shipped, data)
                   shipped.Dispose()
                   Dim offer As String = Path.Combine(Path.GetTempPath(), "apptest_" & Guid.NewGuid().ToString("N") & ".nr")
                   File.WriteAllText(offer, "[Device_Update_Check]" & vbCrLf & "Version=2.0.0" & vbCrLf & "File=neu.exe" & vbCrLf)
                   Ini(data & "config.ini").WriteIniValue("Temp", "Custom_Install_Path", New Uri(offer).AbsoluteUri)
                   Ui.Answer = DialogResult.No
                   Dim form = StartFrom(data)
                   Assert.True(File.Exists(data & "sp.nr"))
                   Dim offered = Assert.Single(Ui.Messages)
                   Assert.StartsWith("System Hinweis|EIN NEUERER BETRIEBSSYSTEMSTARTUP IST VORHANDEN:", offered)
                   Assert.Contains("1.0.0 - ", offered)
                   Assert.Contains("2.0.0 - neu.exe", offered)
                   Assert.True(form.Visible)
                   File.Delete(offer)
               End Sub)
    End Sub

    <Fact>
    Public Sub NeuLoadsTheConfigurationAndAsksFirstWhileARecordIsShown()
        Ui.WithMainForm(Sub(form, data)
                   form.RichTextBox1.Text = "Datensatz"
                   form.NeuToolStripMenuItem.PerformClick()
                   Assert.Equal("Configurator Fehler|Möchten sie die Konfiguration mit Fehlern speichern?", Assert.Single(Ui.Messages))
                   Assert.Equal("Datensatz", form.RichTextBox1.Text)

                   ' LoadConfiguration's record file name is hidden (MainForm.ConfigurationLoad.vb): it runs to its own error box.
                   form.RichTextBox1.Clear()
                   Ui.Messages.Clear()
                   form.NeuToolStripMenuItem.PerformClick()
                   Assert.True(form.ExpertenAnsichtToolStripMenuItem.Enabled)
                   Assert.StartsWith("|", Assert.Single(Ui.Messages))
                   Assert.False(form.Timer1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Timer3TickShowsCountsInterlocksUsersDbAndAutoadmin()
        Ui.WithMainForm(Sub(form, data)
                   form.RichTextBox1.Text = "eins" & vbLf & "zwei"
                   form.TextBox7.Text = "7"
                   form.ComboBox1.SelectedIndex = 0
                   Ui.Raise(form.Timer3, "OnTick", EventArgs.Empty)
                   Assert.Equal("2", form.Label160.Text)
                   Assert.Equal("9", form.Label161.Text)
                   Assert.True(form.SpeichernUnterToolStripMenuItem.Enabled)
                   Assert.False(form.TextBox4.Enabled)
                   Assert.NotEqual("", form.Label127.Text)
                   Assert.Equal("1", form.TextBox39.Text)
                   Assert.True(form.Timer3.Enabled)

                   File.Delete(data & "Users.db")
                   Ui.Raise(form.Timer3, "OnTick", EventArgs.Empty)
                   Assert.False(form.Timer3.Enabled)
                   Assert.StartsWith("|", Assert.Single(Ui.Messages))
               End Sub)
    End Sub

    <Fact>
    Public Sub Timer4RelayTickLocksThePartnerBoxAndARelayLedSelectsSlotB()
        Ui.WithMainForm(Sub(form, data)
                   Ini(data & "Link_R\relaisserver.ini").WriteIniValue("Relais Telegrammschnittstelle", "Relais2aktiv", "1")
                   Dim partner = Global.App.My.MyProject.Forms.PartnerForm
                   Ui.Raise(form.Timer4, "OnTick", EventArgs.Empty)
                   Assert.True(partner.CheckBox49.Enabled)
                   Assert.False(partner.CheckBox48.Enabled)
                   Assert.Empty(Ui.Messages)
                   partner.Dispose()

                   Ui.Raise(form.PictureBox64, "OnClick", EventArgs.Empty)
                   Assert.Equal(3, form.ComboBox9.SelectedIndex)
               End Sub)
    End Sub

    <Fact>
    Public Sub SlotModesAndSwitchesWriteTheirSettings()
        Ui.WithMainForm(Sub(form, data)
                   form.ComboBox1.SelectedIndex = 2
                   Assert.StartsWith("J", Ini(data & Global.App.SX.exp_datei).ReadIniValue(Global.App.SX.sa_ex, Global.App.SX.ea_ex))

                   form.ComboBox10.SelectedIndex = 1
                   Dim user = Ini(data & "User.conf")
                   Assert.Equal("EW", user.ReadIniValue("EW_Netto", "Zuteilung_2009"))
                   Assert.True(form.CheckBox6.Enabled)
                   Assert.True(form.ComboBox3.Enabled)
                   form.ComboBox3.SelectedIndex = 1
                   Assert.Equal("java -jar TitanRestart.jar", File.ReadAllText(data & "freewar.bat").Trim())
                   Assert.True(form.CheckBox4.Enabled)

                   ' The switches rewrite the file SX.exp_inet names (a stand-in name: missing, it ends in the code's error box).
                   Dim inet As String = data & Global.App.SX.exp_inet
                   form.CheckBox6.Checked = True
                   Assert.True(form.Button14.Enabled)
                   Assert.StartsWith(Global.App.SX.com & "|", Assert.Single(Ui.Messages))
                   File.WriteAllText(inet, Global.App.SX.vi_prx)
                   form.CheckBox6.Checked = False
                   form.CheckBox6.Checked = True
                   Assert.Equal(Global.App.SX.si_prx, File.ReadAllText(inet).Trim())

                   form.ComboBox10.SelectedIndex = 0
                   Assert.Equal("", user.ReadIniValue("EW_Netto", "Zuteilung_2009"))
                   Assert.False(form.CheckBox6.Enabled)
                   Assert.False(form.CheckBox6.Checked)
                   Assert.False(form.ComboBox3.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub GridFieldSavesOnLeaveAndFiltersItsKeys()
        Ui.WithMainForm(Sub(form, data)
                   Dim key As New KeyPressEventArgs("%"c)
                   Ui.Raise(form.TextBox1, "OnKeyPress", key)
                   Assert.True(key.Handled)
                   key = New KeyPressEventArgs("b"c)
                   Ui.Raise(form.TextBox1, "OnKeyPress", key)
                   Assert.False(key.Handled)

                   form.TextBox1.Text = "AB12"
                   Ui.Raise(form.TextBox1, "OnLeave", EventArgs.Empty)
                   Dim user = Ini(data & "User.conf")
                   Assert.Equal("#AB12#", user.ReadIniValue("EW_Netto", "Ortnr"))
                   Assert.Equal(6, form.TextBox1.MaxLength)
                   form.TextBox1.Clear()
                   Ui.Raise(form.TextBox1, "OnLeave", EventArgs.Empty)
                   Assert.Equal("-", user.ReadIniValue("EW_Netto", "Ortnr", "-"))
               End Sub)
    End Sub

    <Fact>
    Public Sub SingleSettingsFieldsFilterAndLimitWhatIsTyped()
        ' TextBox27–31 save into UserPath & a hidden name (MainForm.AuthFields.vb): the profile API refuses that write without a box.
        Ui.WithMainForm(Sub(form, data)
                   Dim key As New KeyPressEventArgs("g"c)
                   Ui.Raise(form.TextBox27, "OnKeyPress", key)
                   Assert.True(key.Handled)
                   form.TextBox27.Text = "AF"
                   Assert.Equal(4, form.TextBox27.MaxLength)
                   Assert.Empty(Ui.Messages)

                   Ui.Messages.Clear()
                   form.TextBox31.Text = "abc"
                   Ui.Raise(form.TextBox31, "OnLeave", EventArgs.Empty)
                   Assert.Equal("ABC", form.TextBox31.Text)
                   Assert.Equal(35, form.TextBox31.MaxLength)
               End Sub)
    End Sub

    <Fact>
    Public Sub LogViewerShowsThePostfixLog()
        Ui.WithMainForm(Sub(form, data)
                   File.WriteAllText(data & "conf\postfix\Log.txt", "Zeile 1")
                   Ui.Raise(form.PictureBox79, "OnClick", EventArgs.Empty)
                   Dim viewer = Global.App.My.MyProject.Forms.Form19
                   Assert.True(viewer.Visible)
                   Assert.Equal("Zeile 1", viewer.RichTextBox1.Text)

                   File.Delete(data & "conf\postfix\Log.txt")
                   Ui.Raise(form.PictureBox79, "OnClick", EventArgs.Empty)
                   Assert.StartsWith("Lesen der Postfix-Log-Datei|", Assert.Single(Ui.Messages))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExpertViewAddsAndRemovesTabPage1()
        Ui.WithMainForm(Sub(form, data)
                   Assert.False(form.ExpertenAnsichtToolStripMenuItem.Enabled)
                   form.ExpertenAnsichtToolStripMenuItem.Enabled = True
                   form.ExpertenAnsichtToolStripMenuItem.PerformClick()
                   Assert.True(form.ExpertenAnsichtToolStripMenuItem.Checked)
                   Assert.Contains(form.TabPage1, form.TabControl1.TabPages.Cast(Of TabPage)())
                   form.ExpertenAnsichtToolStripMenuItem.PerformClick()
                   Assert.DoesNotContain(form.TabPage1, form.TabControl1.TabPages.Cast(Of TabPage)())
               End Sub)
    End Sub

    <Fact>
    Public Sub HandbookMenuF1AndRemoteSupportRunToTheirErrorBox()
        ' The handbook's name is read from a hidden file and key (MainForm.ExtrasMenu.vb): each way ends in the code's error box.
        Ui.WithMainForm(Sub(form, data)
                   form.HandbuchÖffnenF1ToolStripMenuItem.PerformClick()
                   Ui.Raise(form, "OnKeyDown", New KeyEventArgs(Keys.F1))
                   form.TASRemoteSupportStartenToolStripMenuItem.PerformClick()
                   Dim failures = Ui.Messages.Where(Function(m) m.StartsWith("|" & data & "#įȡ")).ToList()
                   Assert.Equal(3, failures.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingAsksWhileARecordIsShownAndNoKeepsTheWindow()
        Ui.WithMainForm(Sub(form, data)
                   form.RichTextBox1.Text = "Datensatz"
                   form.BeendenToolStripMenuItem.PerformClick()
                   Assert.EndsWith("|Soll der aktuell angezeigte Datensatz gelöscht werden?", Assert.Single(Ui.Messages))
                   Assert.True(form.Visible)
                   Assert.False(form.IsDisposed)

                   form.RichTextBox1.Clear()
                   form.BeendenToolStripMenuItem.PerformClick()
                   Assert.True(form.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExtrasAndInfoOpenTheirWindows()
        Ui.WithMainForm(Sub(form, data)
                   form.KonfigurationsTestToolStripMenuItem.PerformClick()
                   Assert.True(Global.App.My.MyProject.Forms.MainForm2.Visible)
                   form.TCPTestToolStripMenuItem.PerformClick()
                   Assert.True(Global.App.My.MyProject.Forms.Form9.Visible)
                   form.InfoToolStripMenuItem.PerformClick()
                   Assert.True(Global.App.My.MyProject.Forms.Form2.Visible)
                   form.RichTextBox1.Text = "Datensatz"
                   form.ExtrasToolStripMenuItem.PerformClick()
                   form.ErweiterteKonfigurationToolStripMenuItem.PerformClick()
                   Assert.True(Global.App.My.MyProject.Forms.Form21.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub KonfigurationstestAndSpeichernUnterRunToTheErrorOfTheirHiddenTool()
        ' Both tools' names are hidden (MainForm.ExtrasMenu.vb "09RzKm8EUv", MainForm.ExternalTool.vb ""): each ends in the code's error box.
        Ui.WithMainForm(Sub(form, data)
                   form.RichTextBox1.Text = "Datensatz"
                   form.KonfigurationsTestToolStripMenuItem.PerformClick()
                   Assert.StartsWith("|", Ui.Messages.Last())
                   Assert.False(Global.App.My.MyProject.Forms.MainForm2.Visible)

                   Ui.Messages.Clear()
                   Ui.Raise(form.Timer3, "OnTick", EventArgs.Empty)
                   form.SpeichernUnterToolStripMenuItem.PerformClick()
                   form.Timer1.Stop()
                   Assert.StartsWith("|", Ui.Messages.Last())
                   Assert.Equal(4, Ui.Messages.Count)
                   Assert.Equal(data, Directory.GetCurrentDirectory() & Path.DirectorySeparatorChar)
               End Sub)
    End Sub

End Class
