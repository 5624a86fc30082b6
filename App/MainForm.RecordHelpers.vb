Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub LaunchEditor()
        RichTextBox1.BackColor = Color.White
    End Sub

    Private Sub ConfirmReset()
        If MsgBox("Soll der aktuell angezeigte Datensatz gelöscht werden?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "Datensatz schließen") = MsgBoxResult.Yes Then
            RichTextBox1.Clear()
            Timer1.Stop()
            Timer2.Stop()
            Timer4.Stop()
            Timer5.Stop()
            Timer7.Stop()
            Timer8.Stop()
            TabControl1.TabPages.Remove(TabPage1)
            TabControl1.Visible = False
            ExpertenAnsichtToolStripMenuItem.Checked = False
            ExpertenAnsichtToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub BuildValidationReport()
        Dim Eintraege() As String = {"BenutzerName", "Gueltigkeit", "StartZeit", "EndZeit", "Montag", "Dienstag", "Mittwoch", "Donnerstag"}
        Dim Spalten()() As TextBoxBase = {
            New TextBoxBase() {TextBox1, MaskedTextBox1, MaskedTextBox2, MaskedTextBox3, MaskedTextBox23, TextBox3, TextBox4, TextBox5},
            New TextBoxBase() {TextBox10, MaskedTextBox6, MaskedTextBox5, MaskedTextBox4, MaskedTextBox24, TextBox8, TextBox7, TextBox6},
            New TextBoxBase() {TextBox15, MaskedTextBox9, MaskedTextBox8, MaskedTextBox7, MaskedTextBox25, TextBox13, TextBox12, TextBox11},
            New TextBoxBase() {TextBox20, MaskedTextBox12, MaskedTextBox11, MaskedTextBox10, MaskedTextBox26, TextBox18, TextBox17, TextBox16},
            New TextBoxBase() {TextBox19, MaskedTextBox30, MaskedTextBox29, MaskedTextBox28, MaskedTextBox27, TextBox14, TextBox9, TextBox2}}
        Dim Aktiv() As Boolean = {True, CheckBox3.Checked, CheckBox4.Checked, CheckBox5.Checked, CheckBox6.Checked}
        For Spalte As Integer = 0 To 4
            If Aktiv(Spalte) Then
                For Feld As Integer = 0 To 7
                    If Spalten(Spalte)(Feld).TextLength = 0 Then
                        Form17.RichTextBox1.Text += Eintraege(Feld) & Spalte & " fehlt" & vbNewLine
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub KillProcesses()
        Try
            Dim Laufzeit As String = Process.GetCurrentProcess().MainModule.FileName
            For Each Prozess As Process In Process.GetProcesses()
                Try
                    'Unter Mono heißt ein gestartetes qck.exe "mono-sgen": dort zählt die Datei aus der Befehlszeile
                    Dim Befehlszeile As String = "/proc/" & Prozess.Id & "/cmdline"
                    Dim Aufruf() As String = If(IO.File.Exists(Befehlszeile), IO.File.ReadAllText(Befehlszeile).Split(ChrW(0)), {Prozess.ProcessName & ".exe"})
                    Dim Programm As String = If(Aufruf(0) = Laufzeit AndAlso Aufruf.Length > 1, Aufruf(1), Aufruf(0))
                    If {"qck.exe", "09RzKm8EUv"}.Contains(Programm.Split("\"c, "/"c).Last(), StringComparer.OrdinalIgnoreCase) Then Prozess.Kill()
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
    End Sub

End Class
