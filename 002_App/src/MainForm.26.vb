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
        Dim Steckplaetze()() As Control = {
            New Control() {TextBox1, MaskedTextBox1, MaskedTextBox2, MaskedTextBox3, MaskedTextBox23, TextBox3, TextBox4, TextBox5},
            New Control() {TextBox10, MaskedTextBox6, MaskedTextBox5, MaskedTextBox4, MaskedTextBox24, TextBox6, TextBox7, TextBox8},
            New Control() {TextBox15, MaskedTextBox9, MaskedTextBox8, MaskedTextBox7, MaskedTextBox25, TextBox11, TextBox12, TextBox13},
            New Control() {TextBox20, MaskedTextBox12, MaskedTextBox11, MaskedTextBox10, MaskedTextBox26, TextBox16, TextBox17, TextBox18},
            New Control() {TextBox19, MaskedTextBox30, MaskedTextBox29, MaskedTextBox28, MaskedTextBox27, TextBox2, TextBox9, TextBox14}}
        Dim Aktiv() As Boolean = {True, CheckBox3.Checked, CheckBox4.Checked, CheckBox5.Checked, CheckBox6.Checked}
        For Steckplatz As Integer = 0 To 4
            If Aktiv(Steckplatz) Then
                For Each Feld As Control In Steckplaetze(Steckplatz)
                    If Feld.Text.Trim().Length = 0 Then
                        Form17.RichTextBox1.Text += "Steckplatz " & Steckplatz & ": Eintrag " & Feld.Name & " fehlt" & vbNewLine
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub KillProcesses()
        For Each Programm As String In {"qck.exe", "09RzKm8EUv"}
            Try
                For Each Prozess As Process In Process.GetProcessesByName(IO.Path.GetFileNameWithoutExtension(Programm))
                    Prozess.Kill()
                Next
            Catch ex As Exception
            End Try
        Next
    End Sub

End Class
