''' <summary>
''' A form that lets the user type or drop a batch script, saves it as 1COM.bat in MainForm.UserPath
''' and launches qck.exe from that folder, either detached or waiting for its exit code.
''' RichTextBox1 is the input area and TextBox1 holds the text that is actually saved, and Timer1
''' keeps Button1 disabled while TextBox1 is empty. Button1 also reads window settings from
''' config.ini and writes the command line, folder and exit code into labels on MainForm, so
''' MainForm must already exist.
''' </summary>
Public Class MainForm2

    Private Sub Startup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Dropping only works if AllowDrop is on, and DragEnter must also set an effect.
        Me.RichTextBox1.AllowDrop = True
        ' Timer1 keeps polling TextBox1 to enable or disable Button1 until the form closes.
        Timer1.Start()
    End Sub

    Private Sub Closing1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Button2 reaches this handler through Close, so the timer is stopped on every close path.
        Timer1.Stop()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub RichTextBox1_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles RichTextBox1.DragDrop
        ' Only the first dropped path is used, and only if it exists and ends in .bat in any
        ' letter case. The file is read as code page 1252, the encoding Button1 saves with. The
        ' text goes straight into TextBox1 and leaves RichTextBox1 unchanged, so the next edit in
        ' RichTextBox1 overwrites it.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim files As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())
            Dim filePath As String = files(0)
            If System.IO.File.Exists(filePath) Then
                If filePath.ToLower.EndsWith(".bat") Then
                    Me.TextBox1.Text = System.IO.File.ReadAllText(filePath, System.Text.Encoding.GetEncoding(1252))
                End If
            End If
        End If
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        ' TextBox1 mirrors RichTextBox1 on every edit, because only TextBox1 is saved and checked
        ' by the timer.
        Me.TextBox1.Text = Me.RichTextBox1.Text
    End Sub

    Private Sub RichTextBox1_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles RichTextBox1.DragEnter
        ' Accepting whatever effect the source offers lets the drop happen. The file type is
        ' checked later, in DragDrop.
        e.Effect = e.AllowedEffect
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.RichTextBox1.Clear()
        ' Clearing TextBox1 makes the next timer tick disable Button1.
        Me.TextBox1.Clear()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try

            Dim BatPfad As String = MainForm.UserPath + "1COM.bat"
            ' The False argument overwrites any earlier 1COM.bat instead of appending to it.
            My.Computer.FileSystem.WriteAllText(BatPfad, TextBox1.Text, False, System.Text.Encoding.GetEncoding(1252))
            Dim AppPfad As String = MainForm.UserPath + "qck.exe"
            Dim appname As String = "qck"
            Dim exeappname As String = ".exe"
            ' apphilfe is "qck!.exe", and apphilfeb is the same with a space and a fixed suffix.
            ' Which one is passed depends on CheckBox1.
            Dim apphilfe As String = appname + "!" + exeappname
            Dim apphilfeb As String = appname + "!" + exeappname + " ʐOļźư"
            Dim p As New System.Diagnostics.Process()
            With p.StartInfo
                .FileName = AppPfad
                .WorkingDirectory = MainForm.UserPath
            End With

            ' Process.Start(path, args) below gets no working directory of its own, so the current
            ' directory is set to UserPath first. Label54 also displays this directory.
            System.IO.Directory.SetCurrentDirectory(MainForm.UserPath)

            Dim INI As New IniFile
            INI.Pfad = MainForm.UserPath + "config.ini"
            Dim windowVisible = INI.ReadIniValue("Fenster", "Visible", "", 1024)
            Dim chrono = INI.ReadIniValue("Fenster", "Chrono", "", 1024)
            Dim Tray = INI.ReadIniValue("Fenster", "Tray", "", 1024)

            ' With Visible "0" and Chrono "0" the label shows the path with the suffixed argument.
            ' With Visible "1" and Chrono "0" it shows the plain one. Any other pair, such as "1"
            ' and "1", hides and clears it.
            If windowVisible = "0" AndAlso chrono = "0" Then

                My.Forms.MainForm.Label158.Visible = True
                My.Forms.MainForm.Label158.Text = AppPfad + apphilfeb

            ElseIf windowVisible = "1" AndAlso chrono = "0" Then

                My.Forms.MainForm.Label158.Visible = True
                My.Forms.MainForm.Label158.Text = AppPfad + apphilfe

            Else

                My.Forms.MainForm.Label158.Visible = False
                My.Forms.MainForm.Label158.Text = ""
            End If

            ' Only "0" and "1" are handled. Any other Tray value leaves Label54 as it was.
            If Tray = "0" = True Then

                My.Forms.MainForm.Label54.Visible = True
                My.Forms.MainForm.Label54.Text = System.IO.Directory.GetCurrentDirectory()
            ElseIf Tray = "1" = True Then

                My.Forms.MainForm.Label54.Visible = False
                My.Forms.MainForm.Label54.Text = ""

            End If

            If CheckBox1.Checked Then
                ' When checked, qck runs detached and no exit code is read. Close only releases
                ' this app's handle to the process.
                p = System.Diagnostics.Process.Start(AppPfad, apphilfeb)
                p.Close()
            Else
                p = System.Diagnostics.Process.Start(AppPfad, apphilfe)
                ' This branch blocks the UI thread until qck exits, then stores the exit code as
                ' text in Label138.
                p.WaitForExit()
                My.Forms.MainForm.Label138.Text = p.ExitCode
                p.Close()
                ' The exit-code text picks the message. For example, exit code 5 becomes "5" and
                ' shows the Error 5 box. Exit code 0 matches no branch and shows the final Else
                ' message.
                If My.Forms.MainForm.Label138.Text = "1" = True Then

                    MsgBox("qck ist ein Programm von einem 16-32 Bit, es führt Betriebssystem Aufrufe durch.Sehen sie sich einfach die eigenschaften an", MsgBoxStyle.Information, "Error")

                ElseIf My.Forms.MainForm.Label138.Text = "3" = True Then

                    MsgBox("qck Error 3 Es konnte kein internes gerät in den laufenden Prozessl Handle geöffnet werden, vielleicht,weil kein laufender Handel ausgeführt war", MsgBoxStyle.Exclamation, "Error")

                ElseIf My.Forms.MainForm.Label138.Text = "2" = True Then

                    MsgBox("qck ist nicht kompatibel. Das Datei Format ist nicht vortyiert", MsgBoxStyle.Exclamation, "Error")

                ElseIf My.Forms.MainForm.Label138.Text = "5" = True Then

                    MsgBox("qck Error 5 Versuch auf zugriff einer verweigerten Methode", MsgBoxStyle.Critical, "Error")

                ElseIf My.Forms.MainForm.Label138.Text = "4" = True Then

                    MsgBox("qck Error 4 Oft behebt neu installieren der CUI Version von BASIC das Memory Eraser , Zu wenig ressouce Variablen", MsgBoxStyle.Critical, "Error")

                ElseIf My.Forms.MainForm.Label138.Text = "7" = True Then

                    MsgBox("qck Error 7 Konnte nicht festellen was wiederheregestellt ist als die Datei speicher wiederhergestellt wurde", MsgBoxStyle.Critical, "Error")

                ElseIf My.Forms.MainForm.Label138.Text = "6" = True Then

                    MsgBox("qck Error 6 Ungüutiges tastenfeld Handle. Konnte das Handle eines Tastuenfeldes nicht schließen,er könnte bereits geschlossen sein", MsgBoxStyle.Critical, "Error")

                ElseIf My.Forms.MainForm.Label138.Text = "9" = True Then

                    MsgBox("qck Error 9 qck erkennt keinen syntaktischen fehler in der  LOCK -Statement", MsgBoxStyle.Critical, "Error")

                ElseIf My.Forms.MainForm.Label138.Text = "8" = True Then

                    MsgBox("qck Error 8 Archiv Problem konnte die Datenbank Tabelle nicht in Quick Basic einladen", MsgBoxStyle.Critical, "Error")

                ElseIf My.Forms.MainForm.Label138.Text = "3`" = True Then

                    MsgBox("qck Testfehler 3` Ist in der Entwicklung unbekannter Fehler aus dem Speicher gelesen", MsgBoxStyle.Critical, "Error")

                ElseIf My.Forms.MainForm.Label138.Text = "3I" = True Then

                    MsgBox("qck Testfehler 3I Ist in der Entwicklung unbekannter Fehler in den Speicher geschrieben wurde", MsgBoxStyle.Critical, "Error")

                ElseIf My.Forms.MainForm.Label138.Text = "3j" = True Then

                    MsgBox("qck Testfehler 3j Ist in der Entwicklung unbekannter Fehler zeitlich verweigert", MsgBoxStyle.Critical, "Error")

                ElseIf My.Forms.MainForm.Label138.Text = "3J" = True Then

                    MsgBox("qck Testfehler 3J Ist in der Entwicklung unbekannter Fehler Datei Seitenende wurde zufällig aufgerufen soviel auch ist erfüllt", MsgBoxStyle.Critical, "Error")

                ElseIf My.Forms.MainForm.Label138.Text = "3e" = True Then

                    MsgBox("qck Testfehler 3e Testfehler 3e = 32 Daten die keine Datei sind sollen gefunden werden. Setzt sich dieser Vorgang fort , so hilft oft Windows neuinstallieren", MsgBoxStyle.Critical, "Error")

                ElseIf My.Forms.MainForm.Label138.Text = "3f" = True Then

                    MsgBox("qck Testfehler 3f Schreibmodus unbekannt", MsgBoxStyle.Critical, "Error")
                Else : MsgBox("qck Letzte Programm Sticht: ausgeführt", MsgBoxStyle.Critical, "Fehler")
                End If

            End If

            ' Both boxes are cleared only after a run without an exception. If the write or start
            ' throws, the script text stays for another attempt.
            Me.RichTextBox1.Clear()
            Me.TextBox1.Clear()
            'Das löscht den Richsort Text

        Catch ex As Exception
            ' Any failure here, such as writing the file, reading the ini or starting qck, shows
            ' only the exception message.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    Private Sub Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Button1 is enabled whenever TextBox1 holds at least one character, even if that is only
        ' whitespace.
        If Me.TextBox1.TextLength = 0 Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub

End Class
