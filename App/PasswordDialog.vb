Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Public Class PasswordDialog
    Dim Stream As String
    Private Sub PasswordDialog_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.TextBox2.Focus()
    End Sub


    Private Function HashString(ByVal text As String)
        Dim TextBytes As Byte() = Encoding.UTF7.GetBytes(text)
        Dim Hash As Byte()
        Dim sha As New SHA512Managed
        Hash = sha.ComputeHash(TextBytes)
        Return Convert.ToBase64String(Hash)
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        MainForm.RichTextBox2.Clear()
        MainForm.RichTextBox2.Text = System.IO.File.ReadAllText(MainForm.OpenFileDialog1.FileName, System.Text.Encoding.GetEncoding(1252))
        If TextBox2.TextLength = 0 Then
            MsgBox("", vbCritical + vbOKOnly)
        Else
            Me.TextBox1.Text = HashString(Me.TextBox2.Text)
            Dim crypto As New StringCrypto

            crypto.Decrypt(256, MainForm.RichTextBox2.Text, TextBox1.Text)
            If crypto.DecryptedString = "" Then

                Me.Close()

                Exit Sub
            End If
            MainForm.RichTextBox3.Text = crypto.DecryptedString

            My.Computer.FileSystem.WriteAllText(MainForm.UserPath & "", MainForm.RichTextBox3.Text, False, System.Text.Encoding.GetEncoding(1252))
            MainForm.RichTextBox2.Clear()
            Me.Close()
        End If


        MainForm.ComboBox7.SelectedIndex = 0
        MainForm.ComboBox9.SelectedIndex = 0
        'Auth-------------------------
        Dim ini As New IniFile
        ini.Pfad = MainForm.UserPath & ""
        MainForm.TextBox27.Text = ini.ReadIniValue("", "", "", 1024)

        MainForm.TextBox28.Text = ini.ReadIniValue("", "ct", "", 1024)
        MainForm.TextBox29.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.ImportSettings()
        MainForm.TextBox31.Text = ini.ReadIniValue("", "", "", 1024)
        Dim Fernmodus As String = ini.ReadIniValue("ZFERN", "p", "", 1024)
        Dim Sendemodus As String = ini.ReadIniValue("ZFERN", "Ct", "", 1024)
        Dim Fernsteuerung As Boolean = True

        If Fernsteuerung = (Fernmodus = "A" And Sendemodus = "Dt") Then
            MainForm.ComboBox1.SelectedIndex = 0
        ElseIf Fernsteuerung = (Fernmodus = "A" And Sendemodus = "") Then
            MainForm.ComboBox1.SelectedIndex = 0
        ElseIf Fernsteuerung = (Fernmodus = "D" And Sendemodus = "Dt") Then
            MainForm.ComboBox1.SelectedIndex = 1
        ElseIf Fernsteuerung = (Fernmodus = "J" And Sendemodus = "Dt") Then
            MainForm.ComboBox1.SelectedIndex = 2
        ElseIf Fernsteuerung = (Fernmodus = "D" And Sendemodus = "") Then
            MainForm.ComboBox1.SelectedIndex = 3
        ElseIf Fernsteuerung = (Fernmodus = "J" And Sendemodus = "") Then
            MainForm.ComboBox1.SelectedIndex = 4
        End If

        Dim Fernmodus2 = ini.ReadIniValue("", "C", "", 1024)
        Dim Sendemodus2 = ini.ReadIniValue("", "Ct", "", 1024)
        MainForm.TextBox23.Text = ini.ReadIniValue("Dt", "", "", 1024)
        If MainForm.TextBox23.TextLength > 0 Then
            MainForm.TextBox23.Clear()
            Dim Fernsteuerung2 = True
            If Fernsteuerung2 = (Fernmodus2 = "A" And Sendemodus2 = "Dt") Then
                MainForm.ComboBox2.SelectedIndex = 1
                MainForm.CheckBox3.Checked = True
            ElseIf Fernsteuerung2 = (Fernmodus2 = "A" And Sendemodus2 = "") Then
                MainForm.ComboBox2.SelectedIndex = 1
                MainForm.CheckBox3.Checked = True
            ElseIf Fernsteuerung2 = (Fernmodus2 = "D" And Sendemodus2 = "Dt") Then
                MainForm.ComboBox2.SelectedIndex = 2
                MainForm.CheckBox3.Checked = True
            ElseIf Fernsteuerung2 = (Fernmodus2 = "J" And Sendemodus2 = "Dt") Then
                MainForm.ComboBox2.SelectedIndex = 3
                MainForm.CheckBox3.Checked = True
            ElseIf Fernsteuerung2 = (Fernmodus2 = "D" And Sendemodus2 = "") Then
                MainForm.ComboBox2.SelectedIndex = 4
                MainForm.CheckBox3.Checked = True
            ElseIf Fernsteuerung2 = (Fernmodus2 = "J" And Sendemodus2 = "") Then
                MainForm.ComboBox2.SelectedIndex = 5
                MainForm.CheckBox3.Checked = True
            End If
        Else
            MainForm.ComboBox2.SelectedIndex = 0

        End If
        Dim Fernmodus3 = ini.ReadIniValue("", "C", "", 1024)
        Dim Sendemodus3 = ini.ReadIniValue("", "Ct", "", 1024)
        MainForm.TextBox24.Text = ini.ReadIniValue("Dt", "", "", 1024)
        If MainForm.TextBox24.TextLength > 0 Then
            MainForm.TextBox24.Clear()
            Dim Fernsteuerung3 = True
            If Fernsteuerung3 = (Fernmodus3 = "A" And Sendemodus3 = "Dt") Then
                MainForm.ComboBox3.SelectedIndex = 1
                MainForm.CheckBox4.Checked = True
            ElseIf Fernsteuerung3 = (Fernmodus3 = "A" And Sendemodus3 = "") Then
                MainForm.ComboBox3.SelectedIndex = 1
                MainForm.CheckBox4.Checked = True
            ElseIf Fernsteuerung3 = (Fernmodus3 = "D" And Sendemodus3 = "Dt") Then
                MainForm.ComboBox3.SelectedIndex = 2
                MainForm.CheckBox4.Checked = True
            ElseIf Fernsteuerung3 = (Fernmodus3 = "J" And Sendemodus3 = "Dt") Then
                MainForm.ComboBox3.SelectedIndex = 3
                MainForm.CheckBox4.Checked = True
            ElseIf Fernsteuerung3 = (Fernmodus3 = "D" And Sendemodus3 = "") Then
                MainForm.ComboBox3.SelectedIndex = 4
                MainForm.CheckBox4.Checked = True
            ElseIf Fernsteuerung3 = (Fernmodus3 = "J" And Sendemodus3 = "") Then
                MainForm.ComboBox3.SelectedIndex = 5
                MainForm.CheckBox4.Checked = True
            End If
        Else
            MainForm.ComboBox3.SelectedIndex = 0
            MainForm.TextBox24.Clear()
        End If
        Dim Fernmodus4 = ini.ReadIniValue("", "C", "", 1024)
        Dim Sendemodus4 = ini.ReadIniValue("", "Ct", "", 1024)
        MainForm.TextBox25.Text = ini.ReadIniValue("Dt", "", "", 1024)
        If MainForm.TextBox25.TextLength > 0 Then
            MainForm.TextBox25.Clear()
            Dim Fernsteuerung4 = True
            If Fernsteuerung4 = (Fernmodus4 = "A" And Sendemodus4 = "Dt") Then
                MainForm.ComboBox4.SelectedIndex = 1
                MainForm.CheckBox5.Checked = True
            ElseIf Fernsteuerung4 = (Fernmodus4 = "A" And Sendemodus4 = "") Then
                MainForm.ComboBox4.SelectedIndex = 1
                MainForm.CheckBox5.Checked = True
            ElseIf Fernsteuerung4 = (Fernmodus4 = "D" And Sendemodus4 = "Dt") Then
                MainForm.ComboBox4.SelectedIndex = 2
                MainForm.CheckBox5.Checked = True
            ElseIf Fernsteuerung4 = (Fernmodus4 = "J" And Sendemodus4 = "Dt") Then
                MainForm.ComboBox4.SelectedIndex = 3
                MainForm.CheckBox5.Checked = True
            ElseIf Fernsteuerung4 = (Fernmodus4 = "D" And Sendemodus4 = "") Then
                MainForm.ComboBox4.SelectedIndex = 4
                MainForm.CheckBox5.Checked = True
            ElseIf Fernsteuerung4 = (Fernmodus4 = "J" And Sendemodus4 = "") Then
                MainForm.ComboBox4.SelectedIndex = 5
                MainForm.CheckBox5.Checked = True
            End If
        Else
            MainForm.ComboBox4.SelectedIndex = 0
            MainForm.TextBox25.Clear()
        End If
        Dim Fernmodus5 = ini.ReadIniValue("", "C", "", 1024)
        Dim Sendemodus5 = ini.ReadIniValue("", "Ct", "", 1024)
        MainForm.TextBox26.Text = ini.ReadIniValue("Dt", "", "", 1024)
        If MainForm.TextBox26.TextLength > 0 Then
            MainForm.TextBox26.Clear()
            Dim Fernsteuerung5 = True
            If Fernsteuerung5 = (Fernmodus5 = "A" And Sendemodus5 = "Dt") Then
                MainForm.ComboBox10.SelectedIndex = 1
                MainForm.CheckBox6.Checked = True
            ElseIf Fernsteuerung5 = (Fernmodus5 = "A" And Sendemodus5 = "") Then
                MainForm.ComboBox10.SelectedIndex = 1
                MainForm.CheckBox6.Checked = True
            ElseIf Fernsteuerung5 = (Fernmodus5 = "D" And Sendemodus5 = "Dt") Then
                MainForm.ComboBox10.SelectedIndex = 2
                MainForm.CheckBox6.Checked = True
            ElseIf Fernsteuerung5 = (Fernmodus5 = "J" And Sendemodus5 = "Dt") Then
                MainForm.ComboBox10.SelectedIndex = 3
                MainForm.CheckBox6.Checked = True
            ElseIf Fernsteuerung5 = (Fernmodus5 = "D" And Sendemodus5 = "") Then
                MainForm.ComboBox10.SelectedIndex = 4
                MainForm.CheckBox6.Checked = True
            ElseIf Fernsteuerung5 = (Fernmodus5 = "J" And Sendemodus5 = "") Then
                MainForm.ComboBox10.SelectedIndex = 5
                MainForm.CheckBox6.Checked = True
            End If
        Else
            MainForm.ComboBox10.SelectedIndex = 0
            MainForm.TextBox26.Clear()
        End If
        MainForm.TextBox1.Text = ini.ReadIniValue("", "ct", "", 1024)
        MainForm.TextBox10.Text = ini.ReadIniValue("", "ct", "", 1024)
        MainForm.TextBox15.Text = ini.ReadIniValue("", "ct", "", 1024)
        MainForm.TextBox20.Text = ini.ReadIniValue("", "ct", "", 1024)
        MainForm.TextBox19.Text = ini.ReadIniValue("", "ct", "", 1024)
        MainForm.MaskedTextBox1.Text = ini.ReadIniValue("", "ct", "", 1024)
        MainForm.MaskedTextBox6.Text = ini.ReadIniValue("", "ct", "", 1024)
        MainForm.MaskedTextBox9.Text = ini.ReadIniValue("", "ct", "", 1024)
        MainForm.MaskedTextBox12.Text = ini.ReadIniValue("", "ct", "", 1024)
        MainForm.MaskedTextBox30.Text = ini.ReadIniValue("", "ct", "", 1024)
        MainForm.MaskedTextBox2.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.MaskedTextBox5.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.MaskedTextBox8.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.MaskedTextBox11.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.MaskedTextBox29.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.MaskedTextBox3.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.MaskedTextBox4.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.MaskedTextBox7.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.MaskedTextBox10.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.MaskedTextBox28.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.MaskedTextBox23.Text = ini.ReadIniValue("", "Nm", "", 1024)
        MainForm.MaskedTextBox24.Text = ini.ReadIniValue("", "Nm", "", 1024)
        MainForm.MaskedTextBox25.Text = ini.ReadIniValue("", "Nm", "", 1024)
        MainForm.MaskedTextBox26.Text = ini.ReadIniValue("", "Nm", "", 1024)
        MainForm.MaskedTextBox27.Text = ini.ReadIniValue("", "Nm", "", 1024)
        MainForm.TextBox3.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.TextBox8.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.TextBox13.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.TextBox18.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.TextBox14.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.TextBox4.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.TextBox7.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.TextBox12.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.TextBox17.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.TextBox9.Text = ini.ReadIniValue("", "", "", 1024)
        MainForm.TextBox5.Text = ini.ReadIniValue("", "Bt", "", 1024)
        MainForm.TextBox6.Text = ini.ReadIniValue("", "Bt", "", 1024)
        MainForm.TextBox11.Text = ini.ReadIniValue("", "Bt", "", 1024)
        MainForm.TextBox16.Text = ini.ReadIniValue("", "Bt", "", 1024)
        MainForm.TextBox2.Text = ini.ReadIniValue("", "Bt", "", 1024)


        If MainForm.MaskedTextBox6.TextLength = 0 Then
            MainForm.CheckBox3.Checked = False
            Dim content As String
            Using read As StreamReader = New StreamReader(MainForm.UserPath & "", System.Text.Encoding.GetEncoding(1252))
                content = read.ReadToEnd()
            End Using  ' Ensures Reader is disposed when exiting
            content = content.Replace("", "")
            Using write As StreamWriter = New StreamWriter(MainForm.UserPath & "", False, System.Text.Encoding.GetEncoding(1252))
                write.Write(content)
            End Using
        End If
        If MainForm.MaskedTextBox9.TextLength = 0 Then
            MainForm.CheckBox4.Checked = False
            Dim content As String
            Using read As StreamReader = New StreamReader(MainForm.UserPath & "", System.Text.Encoding.GetEncoding(1252))
                content = read.ReadToEnd()
            End Using  ' Ensures Reader is disposed when exiting
            content = content.Replace("", "")
            Using write As StreamWriter = New StreamWriter(MainForm.UserPath & "", False, System.Text.Encoding.GetEncoding(1252))
                write.Write(content)
            End Using
        End If
        If MainForm.MaskedTextBox12.TextLength = 0 Then
            MainForm.CheckBox5.Checked = False
            Dim content As String
            Using read As StreamReader = New StreamReader(MainForm.UserPath & "", System.Text.Encoding.GetEncoding(1252))
                content = read.ReadToEnd()
            End Using  ' Ensures Reader is disposed when exiting
            content = content.Replace("", "")
            Using write As StreamWriter = New StreamWriter(MainForm.UserPath & "", False, System.Text.Encoding.GetEncoding(1252))
                write.Write(content)
            End Using
        End If
        If MainForm.MaskedTextBox30.TextLength = 0 Then
            MainForm.CheckBox6.Checked = False
            Dim content As String
            Using read As StreamReader = New StreamReader(MainForm.UserPath & "", System.Text.Encoding.GetEncoding(1252))
                content = read.ReadToEnd()
            End Using  ' Ensures Reader is disposed when exiting
            content = content.Replace("", "")
            Using write As StreamWriter = New StreamWriter(MainForm.UserPath & "", False, System.Text.Encoding.GetEncoding(1252))
                write.Write(content)
            End Using
        End If
        'End Auth
        If MainForm.RichTextBox3.TextLength > 0 Then
            MainForm.TabControl1.TabPages.Remove(MainForm.TabPage1)
            MainForm.TabControl1.Visible = True
            MainForm.Timer1.Start()
            MainForm.Timer2.Start()
            MainForm.Timer4.Start()
            MainForm.Timer5.Start()
            MainForm.Timer7.Start()
            MainForm.Timer8.Start()
        End If
        If MainForm.ExpertenAnsichtToolStripMenuItem.Checked Then
            MainForm.ExpertenAnsichtToolStripMenuItem.Checked = False
        End If
        If MainForm.RichTextBox3.TextLength > 0 Then
            MainForm.ExpertenAnsichtToolStripMenuItem.Enabled = True
        End If
        MainForm.ComboBox7.SelectedIndex = 31
        MainForm.ComboBox9.SelectedIndex = 31
        MainForm.ComboBox7.SelectedIndex = 0
        MainForm.ComboBox9.SelectedIndex = 0
        MainForm.ComboBox11.SelectedIndex = 4
        MainForm.ComboBox11.SelectedIndex = 0
        MainForm.ComboBox13.SelectedIndex = 4
        MainForm.ComboBox13.SelectedIndex = 0
        Me.Close()

    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        TextBox2.MaxLength = 24

    End Sub

    Private Sub PasswordDialog_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

End Class
