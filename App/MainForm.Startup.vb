' Startup and settings routines for the main form, all working on files under the shared UserPath
' folder, so LoadUserPath must run before any other routine here builds a path from that value. At
' startup, InstallConfig flags in config.ini decide which controls show and whether the update
' check runs. The update check may download a version file, ask the user, and start a program that
' must lie inside the application folder. Saving validates the form, reports gaps through Form17's
' text box, and writes a profile section to config.ini, while the import pulls one value out of
' work.tmp. Each routine shows its exceptions in a message box instead of passing them to the
' caller.
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields; WithEvents lets Handles clauses in this class bind to their events.
    ''' </summary>
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox73 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents PictureBox91 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Validates the profile inputs and, only when every check passes, writes them into the
    ''' config.ini section named Edit_Profil_ plus ComboBox11's text.
    ''' </summary>
    Sub SaveSettings()
        Dim ConfigIni As New IniFile
        ConfigIni.Pfad = UserPath & "\config.ini"
        Try
            ' Form17's text box collects one line per failed check, so its length afterwards
            ' decides whether anything is saved.
            Form17.RichTextBox1.Clear()

            If TextBox48.TextLength = 0 Then
                Form17.RichTextBox1.Text = Form17.RichTextBox1.Text & "Library Nummer fehlt" & vbCrLf
            End If
            If TextBox49.TextLength = 0 Then
                Form17.RichTextBox1.Text = Form17.RichTextBox1.Text & "Display Name fehlt" & vbCrLf
            End If
            ' Index -1 (nothing chosen) and index 0 (the first entry) are both rejected, so the
            ' first list entry acts as a placeholder.
            If ComboBox5.SelectedIndex < 1 Then
                Form17.RichTextBox1.Text = Form17.RichTextBox1.Text & "Bitte Bibliothek auswählen" & vbCrLf
            End If
            Dim ProfilSelected As Boolean = False
            ' Only CheckBoxes placed directly in GroupBox20 are checked; boxes inside nested
            ' containers are not seen by OfType on Controls.
            For Each Box As CheckBox In GroupBox20.Controls.OfType(Of CheckBox)()
                If Box.Checked Then
                    ProfilSelected = True
                    Exit For
                End If
            Next
            If Not ProfilSelected Then
                Form17.RichTextBox1.Text = Form17.RichTextBox1.Text & "Es ist kein Profil ausgewählt" & vbCrLf
            End If

            ' Empty text means no check failed.
            If Form17.RichTextBox1.TextLength = 0 Then
                Dim SearchString As String
                SearchString = "Edit_Profil_" & ComboBox11.Text
                ' The reader is disposed before the writer opens the same path, since an open
                ' reader would keep the file locked against rewriting.
                Dim srTemp As New StreamReader(UserPath & "\config.ini", System.Text.Encoding.GetEncoding(1252))
                Dim strTempData As String
                Try
                    strTempData = srTemp.ReadToEnd()
                Finally
                    If srTemp IsNot Nothing Then srTemp.Dispose()
                End Try
                ' Rewrites the whole file with one marker character before the section name
                ' (followed by a backslash) swapped for Z. This must finish before the
                ' WriteIniValue calls below, because a later whole-file write would overwrite
                ' their values.
                strTempData = strTempData.Replace(ChrW(156) & SearchString & "\", "Z" & SearchString & "\")

                ' False means overwrite rather than append, so the file holds exactly the replaced
                ' text.
                Dim swTemp As New StreamWriter(UserPath & "\config.ini", False, System.Text.Encoding.GetEncoding(1252))
                Try
                    swTemp.Write(strTempData)
                Finally
                    If swTemp IsNot Nothing Then swTemp.Dispose()
                End Try

                ' After a save, Button25 is disabled and Button26 enabled.
                Button25.Enabled = False
                Button26.Enabled = True

                ConfigIni.WriteIniValue(SearchString, "Template_Description", TextBox48.Text)
                ConfigIni.WriteIniValue(SearchString, "Template_Library", TextBox49.Text)
                ConfigIni.WriteIniValue(SearchString, "Template_Type", ComboBox5.Text)
                ' The stored flag is the inverse of the checkbox: checked writes 0, unchecked
                ' writes 1.
                If CheckBox7.Checked = True Then
                    ConfigIni.WriteIniValue(SearchString, "SP_Test", "0")
                Else
                    ConfigIni.WriteIniValue(SearchString, "SP_Test", "1")
                End If
                If CheckBox8.Checked = True Then
                    ConfigIni.WriteIniValue(SearchString, "PLC_FumexHMI_Test", "0")
                Else
                    ConfigIni.WriteIniValue(SearchString, "PLC_FumexHMI_Test", "1")
                End If
                If CheckBox8.Checked = True Then
                    ConfigIni.WriteIniValue(SearchString, "PLC_FumexHMI_Test", "0")
                Else
                    ConfigIni.WriteIniValue(SearchString, "PLC_FumexHMI_Test", "1")
                End If
                ' These two keys are written as 0 on every save, whatever the form shows.
                ConfigIni.WriteIniValue(SearchString, "RobotProgramm", "0")
                ConfigIni.WriteIniValue(SearchString, "PLC_ZB_Test", "0")
            Else
                ' On a failed check Form17 is shown with the collected messages and its Button2
                ' hidden, and nothing is written.
                Form17.Visible = True
                Form17.Button2.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "System Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the value under the key "–" with an empty section name from work.tmp into TextBox30,
    ''' rewriting the file before and after the read.
    ''' </summary>
    Sub ImportSettings()
        Try
            Dim srTemp As New StreamReader(UserPath & "\work.tmp", System.Text.Encoding.GetEncoding(1252))
            Dim strTempData As String
            Try
                strTempData = srTemp.ReadToEnd()
            Finally
                If srTemp IsNot Nothing Then srTemp.Dispose()
            End Try
            ' Every hyphen becomes an en dash, which code page 1252 stores as a single byte, so a
            ' line starting with "-" can be read back with the key "–".
            strTempData = strTempData.Replace("-", "–")

            Dim swTemp As New StreamWriter(UserPath & "\work.tmp", False, System.Text.Encoding.GetEncoding(1252))
            Try
                swTemp.Write(strTempData)
            Finally
                If swTemp IsNot Nothing Then swTemp.Dispose()
            End Try

            Dim WorkIni As New IniFile
            WorkIni.Pfad = UserPath & "\work.tmp"
            ' The signature matches the other calls: section, key, default, buffer size of 1024.
            TextBox30.Text = WorkIni.ReadIniValue("", "–", "", 1024)

            Dim srTemp4 As New StreamReader(UserPath & "\work.tmp", System.Text.Encoding.GetEncoding(1252))
            Dim strTempData4 As String
            Try
                strTempData4 = srTemp4.ReadToEnd()
            Finally
                If srTemp4 IsNot Nothing Then srTemp4.Dispose()
            End Try
            ' Removes every en dash from the file, so after this routine both the original hyphens
            ' and any en dashes already present are gone from work.tmp.
            strTempData4 = strTempData4.Replace("–", "")

            Dim swTemp4 As New StreamWriter(UserPath & "\work.tmp", False, System.Text.Encoding.GetEncoding(1252))
            Try
                swTemp4.Write(strTempData4)
            Finally
                If swTemp4 IsNot Nothing Then swTemp4.Dispose()
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "System Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Sets UserPath and shows it in Label53, the path every other routine depends on.
    ''' </summary>
    Sub LoadUserPath()
        Try
            If File.Exists(My.Application.Info.DirectoryPath & "\config.cfg") Then
                Dim CfgIni As New IniFile
                CfgIni.Pfad = My.Application.Info.DirectoryPath & "\config.cfg"
                Dim Include As String
                ' Include is appended straight to the hive name, so it needs a leading backslash:
                ' "\Software\Example" gives "HKEY_CURRENT_USER\Software\Example".
                Include = CfgIni.ReadIniValue("Temp", "Include", "", 1024)

                ' Registry.GetValue returns Nothing when the key is missing and "" when only the
                ' value is missing; IsNullOrEmpty below treats both as not found.
                UserPath = My.Computer.Registry.GetValue("HKEY_CURRENT_USER" & Include, "Custom_Template_Path", "")
                If String.IsNullOrEmpty(UserPath) Then
                    ' The machine-wide key is tried only when the per-user lookup gave nothing.
                    UserPath = Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE" & Include, "Custom_Template_Path", "")
                End If
                Label53.Text = UserPath
            Else
                ' Without config.cfg, the Data folder beside the executable is used.
                UserPath = My.Application.Info.DirectoryPath & "\Data\"
                Label53.Text = UserPath
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "System Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' File.Delete does nothing for a missing file but throws if the folder is missing; since all
    ''' four deletes share one Try, a throw skips the rest.
    ''' </summary>
    Private Sub DeleteCacheFiles()
        Try
            File.Delete(UserPath & "\13242\sp.nr")
            File.Delete(UserPath & "\13338\sp.nr")
            File.Delete(UserPath & "\12945\sp.nr")
            File.Delete(UserPath & "\12281\sp.nr")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "System Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' A missing work.tmp is not an error here; a missing UserPath folder is.
    ''' </summary>
    Private Sub DeleteTempFile()
        Try
            File.Delete(UserPath & "\work.tmp")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "System Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Offers an update when the downloaded sp.nr reports a version different from and greater than
    ''' the one in sp.vck.
    ''' </summary>
    Private Sub CheckForUpdate()
        Dim ConfigIni As New IniFile
        ConfigIni.Pfad = UserPath & "\config.ini"

        Dim sp_nrtest_enable As String
        sp_nrtest_enable = ConfigIni.ReadIniValue("InstallConfig", "sp_nrtest_enable", "", 1024)

        Try
            ' With sp_nrtest_enable set to 1 the whole check is skipped, including the deletion of
            ' the old sp.nr.
            If sp_nrtest_enable = "1" Then
                Exit Sub
            End If
            Try
                ' Errors are ignored here, so a missing sp.nr from an earlier run does not stop
                ' the check.
                My.Computer.FileSystem.DeleteFile(UserPath & "\sp.nr")
            Catch ex As Exception

            End Try

            If My.Computer.Network.IsAvailable = False Then
                Exit Sub
            End If

            Try
                Dim InstallPathIni As New IniFile
                InstallPathIni.Pfad = UserPath & "\config.ini"
                Dim Custom_Install_Path As String
                Custom_Install_Path = InstallPathIni.ReadIniValue("Temp", "Custom_Install_Path", "", 1024)

                ' Arguments: no user name or password, no progress dialog, a 5000 ms connection
                ' timeout, and overwrite of an existing sp.nr.
                My.Computer.Network.DownloadFile(Custom_Install_Path, UserPath & "\sp.nr", "", "", False, 5000, True)

                Dim InstalledVersionIni As New IniFile
                Dim OfferedVersionIni As New IniFile
                InstalledVersionIni.Pfad = UserPath & "\sp.vck"
                OfferedVersionIni.Pfad = UserPath & "\sp.nr"

                Dim Version_Prüfen As String
                Dim sp_nr_file As String
                Dim Version_Prüfen_File As String
                Dim sp_nr_file_File As String
                Version_Prüfen = InstalledVersionIni.ReadIniValue("Device_Update_Check", "Version", "", 1024)
                sp_nr_file = OfferedVersionIni.ReadIniValue("Device_Update_Check", "Version", "", 1024)
                Version_Prüfen_File = InstalledVersionIni.ReadIniValue("Device_Update_Check", "File", "", 1024)
                sp_nr_file_File = OfferedVersionIni.ReadIniValue("Device_Update_Check", "File", "", 1024)

                ' Versions are compared as strings, so this equality and the two ordering tests
                ' below cover every case, and only the third can lead to the prompt.
                If Version_Prüfen = sp_nr_file Then
                    Exit Sub
                End If

                If Version_Prüfen > sp_nr_file Then
                    Exit Sub
                End If

                If Version_Prüfen < sp_nr_file Then
                    Dim Message As Microsoft.VisualBasic.MsgBoxResult = MsgBox("EIN NEUERER BETRIEBSSYSTEMSTARTUP IST VORHANDEN:" & vbCr & Version_Prüfen & " - " & Version_Prüfen_File & vbCr & "" & vbCr & sp_nr_file & " - " & sp_nr_file_File & vbCr & vbCr & "SOLL DER BETRIEBSSYSTEMSTARTUP AKTUALISIERT WERDEN?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "System Hinweis")
                    If Message = MsgBoxResult.Yes Then
                        Dim UpdateFileIni As New IniFile
                        UpdateFileIni.Pfad = UserPath & "\sp.nr"
                        Dim Output_ID As String
                        Try
                            Output_ID = UpdateFileIni.ReadIniValue("Device_Update_Check", "File", "", 1024)
                            ' File is concatenated to the application folder without a separator,
                            ' so it is expected to start with a backslash; GetFullPath then
                            ' resolves any ".." parts before the containment test.
                            Dim StartFile As String = Path.GetFullPath(My.Application.Info.DirectoryPath & Output_ID)
                            If Not IsInsideFolder(StartFile, My.Application.Info.DirectoryPath) Then
                                ' Throwing sends a path outside the application folder to the
                                ' catch below, which reports that it could not be started.
                                Throw New IOException(Output_ID)
                            End If
                            Process.Start(StartFile)
                            ' The form closes only after Process.Start returned without an error.
                            Me.Close()
                        Catch ex As Exception
                            MsgBox(Output_ID & " Konnte nicht automatisch gestartet werden", MsgBoxStyle.Critical, "System Hinweis")
                        End Try
                    Else
                        Exit Sub
                    End If
                End If

            Catch ex As Exception
                ' Any failure while downloading or reading the version files just shows the form
                ' and ends the check silently.
                Show()
                Exit Sub
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "System Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Each InstallConfig flag takes effect only when it is exactly "1" or "0"; a missing key reads
    ''' as "" and leaves the controls as they were.
    ''' </summary>
    Private Sub ApplyControlVisibility()
        Dim ConfigIni As New IniFile
        ConfigIni.Pfad = UserPath & "\config.ini"

        Dim SP_Test As String
        Dim FumexHMI_Test As String
        Dim XZB_Test As String
        Dim HMI_Test As String
        Dim PraxisPC_ID As String
        Dim Show_PraxisPC_ID As String
        Dim ProgramNotes As String
        Dim Main_Programm As String
        Try
            SP_Test = ConfigIni.ReadIniValue("InstallConfig", "sp_nrtest_enable", "", 1024)
            FumexHMI_Test = ConfigIni.ReadIniValue("InstallConfig", "FumexHMI_Test_enable", "", 1024)
            XZB_Test = ConfigIni.ReadIniValue("InstallConfig", "XZB_Test_enable", "", 1024)
            HMI_Test = ConfigIni.ReadIniValue("InstallConfig", "HMI_Test_enable", "", 1024)
            PraxisPC_ID = ConfigIni.ReadIniValue("InstallConfig", "PraxisPC_ID", "", 1024)
            Show_PraxisPC_ID = ConfigIni.ReadIniValue("InstallConfig", "Show_PraxisPC_ID", "", 1024)
            ProgramNotes = ConfigIni.ReadIniValue("InstallConfig", "ProgramNotes", "", 1024)
            Main_Programm = ConfigIni.ReadIniValue("InstallConfig", "Main_Programm", "", 1024)

            If SP_Test = "1" Then
                TextBox36.Visible = False
            End If
            If SP_Test = "0" Then
                TextBox36.Visible = True
            End If
            If FumexHMI_Test = "1" Then
                TextBox30.Visible = False
                Label133.Visible = False
                PictureBox91.Visible = False
            End If
            If FumexHMI_Test = "0" Then
                TextBox30.Visible = True
                Label133.Visible = True
                PictureBox91.Visible = True
            End If
            If XZB_Test = "1" Then
                Label138.Visible = False
            End If
            If XZB_Test = "0" Then
                Label138.Visible = True
            End If
            If HMI_Test = "1" Then
                Label53.Visible = False
            End If
            If HMI_Test = "0" Then
                Label53.Visible = True
            End If
            If PraxisPC_ID = "1" Then
                TextBox47.Visible = False
                Label40.Visible = False
                PictureBox73.Visible = False
            End If
            If PraxisPC_ID = "0" Then
                TextBox47.Visible = True
                Label40.Visible = True
                PictureBox73.Visible = True
            End If
            ' This flag switches the form's AutoScroll instead of any control's visibility.
            If Show_PraxisPC_ID = "1" Then
                AutoScroll = False
            End If
            If Show_PraxisPC_ID = "0" Then
                AutoScroll = True
            End If
            ' Unlike the other flags, 1 here shows the panel and 0 hides it.
            If ProgramNotes = "1" Then
                Panel2.Visible = True
            End If
            If ProgramNotes = "0" Then
                Panel2.Visible = False
            End If
            If Main_Programm = "1" Then
                Label148.Visible = False
                TextBox49.Visible = False
                PictureBox2.Visible = False
            End If
            If Main_Programm = "0" Then
                Label148.Visible = True
                TextBox49.Visible = True
                PictureBox2.Visible = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "System Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Folder "C:\App\" is trimmed to "C:\App" and gets one separator back, giving "C:\App\".
    ''' "C:\AppData\x.exe" then fails the test, which a bare "C:\App" prefix would have passed. Case
    ''' is ignored, matching Windows paths.
    ''' </summary>
    Private Shared Function IsInsideFolder(ByVal filePath As String, ByVal folder As String) As Boolean
        Dim baseDir As String = Path.GetFullPath(folder).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Return Path.GetFullPath(filePath).StartsWith(baseDir, StringComparison.OrdinalIgnoreCase)
    End Function

End Class
