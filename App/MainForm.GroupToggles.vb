Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button


    Private Sub ToggleGroupThree(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Try
            If CheckBox4.Checked Then
                If Not CheckBox6.Checked Then CheckBox6.Checked = True
                Button12.Enabled = True
                TextBox15.Clear() : TextBox15.Enabled = True
                MaskedTextBox9.Clear() : MaskedTextBox9.Enabled = True
                MaskedTextBox8.Clear() : MaskedTextBox8.Enabled = True
                MaskedTextBox7.Clear() : MaskedTextBox7.Enabled = True
                MaskedTextBox25.Clear() : MaskedTextBox25.Enabled = True
                TextBox13.Clear() : TextBox13.Enabled = True
                TextBox12.Clear() : TextBox12.Enabled = True
                TextBox11.Clear() : TextBox11.Enabled = True
                Button12.Enabled = True

                Dim sr As New StreamReader(UserPath & SX.exp_inet, System.Text.Encoding.GetEncoding(1252))
                Dim content As String
                Try
                    content = sr.ReadToEnd()
                Finally
                    If sr IsNot Nothing Then sr.Dispose()
                End Try
                content = content.Replace(SX.vi_prx, SX.si_prx)
                Using writer As New StreamWriter(UserPath & SX.exp_inet, False, System.Text.Encoding.GetEncoding(1252)) : writer.Write(content) : End Using

            Else
                If CheckBox3.Checked Then CheckBox3.Checked = False
                If CheckBox5.Checked Then CheckBox5.Checked = False
                Button12.Enabled = False
                TextBox15.Clear() : TextBox15.Enabled = False
                MaskedTextBox9.Clear() : MaskedTextBox9.Enabled = False
                MaskedTextBox8.Clear() : MaskedTextBox8.Enabled = False
                MaskedTextBox7.Clear() : MaskedTextBox7.Enabled = False
                MaskedTextBox25.Clear() : MaskedTextBox25.Enabled = False
                TextBox13.Clear() : TextBox13.Enabled = False
                TextBox12.Clear() : TextBox12.Enabled = False
                TextBox11.Clear() : TextBox11.Enabled = False
                Button12.Enabled = False

                Dim ini = New IniFile()
                ini.Pfad = UserPath & SX.exp_inet
                ini.DeleteIniKey(SX.Domain_rfd, StringLookup.Decode("JŢɯͤ"))
                ini.DeleteIniKey(SX.User_rfd, StringLookup.Decode("LŴɂͦѳ"))
                ini.DeleteIniKey(SX.ProxyByPass_rfd, SX.ProxyByPass_rfd)
                ini.DeleteIniKey(SX.ProxyEnable_rfd, SX.ProxyEnable_rfd)
                ini.DeleteIniKey(SX.Password_rfd, StringLookup.Decode("GŌɒ"))
                ini.DeleteIniKey(SX.AutoDisconnect_rfd, SX.AutoDisconnect_rfd)
                ini.DeleteIniKey(SX.ADC_rfd, SX.ADC_rfd)
                ini.DeleteIniKey(SX.SAD_rfd, StringLookup.Decode("TŪɬͦ"))
                Dim sr As New StreamReader(UserPath & SX.exp_inet, System.Text.Encoding.GetEncoding(1252))
                Dim content As String
                Try
                    content = sr.ReadToEnd()
                Finally
                    If sr IsNot Nothing Then sr.Dispose()
                End Try
                content = content.Replace(SX.vi_prx, SX.si_prx)
                Using writer As New StreamWriter(UserPath & SX.exp_inet, False, System.Text.Encoding.GetEncoding(1252)) : writer.Write(content) : End Using
            End If
        Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Critical, SX.com) : Exit Try : End Try
    End Sub


    Private Sub ToggleGroupFour(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Try
            If CheckBox5.Checked Then
                If Not CheckBox6.Checked Then CheckBox6.Checked = True
                If Not CheckBox4.Checked Then CheckBox4.Checked = True
                Button13.Enabled = True
                TextBox20.Clear() : TextBox20.Enabled = True
                MaskedTextBox12.Clear() : MaskedTextBox12.Enabled = True
                MaskedTextBox11.Clear() : MaskedTextBox11.Enabled = True
                MaskedTextBox10.Clear() : MaskedTextBox10.Enabled = True
                MaskedTextBox26.Clear() : MaskedTextBox26.Enabled = True
                TextBox18.Clear() : TextBox18.Enabled = True
                TextBox17.Clear() : TextBox17.Enabled = True
                TextBox16.Clear() : TextBox16.Enabled = True
                Button13.Enabled = True

                Dim sr As New StreamReader(UserPath & SX.exp_inet, System.Text.Encoding.GetEncoding(1252))
                Dim content As String
                Try
                    content = sr.ReadToEnd()
                Finally
                    If sr IsNot Nothing Then sr.Dispose()
                End Try
                content = content.Replace(SX.vi_prx, SX.si_prx)
                Using writer As New StreamWriter(UserPath & SX.exp_inet, False, System.Text.Encoding.GetEncoding(1252)) : writer.Write(content) : End Using

            Else
                If CheckBox3.Checked Then CheckBox3.Checked = False
                Button13.Enabled = False
                TextBox20.Clear() : TextBox20.Enabled = False
                MaskedTextBox12.Clear() : MaskedTextBox12.Enabled = False
                MaskedTextBox11.Clear() : MaskedTextBox11.Enabled = False
                MaskedTextBox10.Clear() : MaskedTextBox10.Enabled = False
                MaskedTextBox26.Clear() : MaskedTextBox26.Enabled = False
                TextBox18.Clear() : TextBox18.Enabled = False
                TextBox17.Clear() : TextBox17.Enabled = False
                TextBox16.Clear() : TextBox16.Enabled = False
                Button13.Enabled = False

                Dim ini = New IniFile()
                ini.Pfad = UserPath & SX.exp_inet
                ini.DeleteIniKey(SX.Domain_rfd, StringLookup.Decode("JŢɯͤ"))
                ini.DeleteIniKey(SX.User_rfd, StringLookup.Decode("LŴɂͦѳ"))
                ini.DeleteIniKey(SX.ProxyByPass_rfd, SX.ProxyByPass_rfd)
                ini.DeleteIniKey(SX.ProxyEnable_rfd, SX.ProxyEnable_rfd)
                ini.DeleteIniKey(SX.Password_rfd, StringLookup.Decode("GŌɒ"))
                ini.DeleteIniKey(SX.AutoDisconnect_rfd, SX.AutoDisconnect_rfd)
                ini.DeleteIniKey(SX.ADC_rfd, SX.ADC_rfd)
                ini.DeleteIniKey(SX.SAD_rfd, StringLookup.Decode("TŪɬͦ"))
                Dim sr As New StreamReader(UserPath & SX.exp_inet, System.Text.Encoding.GetEncoding(1252))
                Dim content As String
                Try
                    content = sr.ReadToEnd()
                Finally
                    If sr IsNot Nothing Then sr.Dispose()
                End Try
                content = content.Replace(SX.vi_prx, SX.si_prx)
                Using writer As New StreamWriter(UserPath & SX.exp_inet, False, System.Text.Encoding.GetEncoding(1252)) : writer.Write(content) : End Using
            End If
        Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Critical, SX.com) : Exit Try : End Try
    End Sub

    Private Sub ToggleGroupFive(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Try
            If CheckBox6.Checked Then
                Button14.Enabled = True
                TextBox19.Clear() : TextBox19.Enabled = True
                MaskedTextBox30.Clear() : MaskedTextBox30.Enabled = True
                MaskedTextBox29.Clear() : MaskedTextBox29.Enabled = True
                MaskedTextBox28.Clear() : MaskedTextBox28.Enabled = True
                MaskedTextBox27.Clear() : MaskedTextBox27.Enabled = True
                TextBox14.Clear() : TextBox14.Enabled = True
                TextBox9.Clear() : TextBox9.Enabled = True
                TextBox2.Clear() : TextBox2.Enabled = True
                Button14.Enabled = True
                TextBox2.Enabled = True

                Dim sr As New StreamReader(UserPath & SX.exp_inet, System.Text.Encoding.GetEncoding(1252))
                Dim content As String
                Try
                    content = sr.ReadToEnd()
                Finally
                    If sr IsNot Nothing Then sr.Dispose()
                End Try
                content = content.Replace(SX.vi_prx, SX.si_prx)
                Using writer As New StreamWriter(UserPath & SX.exp_inet, False, System.Text.Encoding.GetEncoding(1252)) : writer.Write(content) : End Using
            Else
                If CheckBox3.Checked Then CheckBox3.Checked = False
                If CheckBox5.Checked Then CheckBox5.Checked = False
                If CheckBox4.Checked Then CheckBox4.Checked = False
                Button14.Enabled = False
                TextBox19.Clear() : TextBox19.Enabled = False
                MaskedTextBox30.Clear() : MaskedTextBox30.Enabled = False
                MaskedTextBox29.Clear() : MaskedTextBox29.Enabled = False
                MaskedTextBox28.Clear() : MaskedTextBox28.Enabled = False
                MaskedTextBox27.Clear() : MaskedTextBox27.Enabled = False
                TextBox14.Clear() : TextBox14.Enabled = False
                TextBox9.Clear() : TextBox9.Enabled = False
                TextBox2.Clear() : TextBox2.Enabled = False
                Button14.Enabled = False
                TextBox2.Enabled = False

                Dim ini = New IniFile()
                ini.Pfad = UserPath & SX.exp_inet
                ini.DeleteIniKey(SX.Domain_rfd, StringLookup.Decode("JŢɯͤ"))
                ini.DeleteIniKey(SX.User_rfd, StringLookup.Decode("LŴɂͦѳ"))
                ini.DeleteIniKey(SX.ProxyByPass_rfd, SX.ProxyByPass_rfd)
                ini.DeleteIniKey(SX.ProxyEnable_rfd, SX.ProxyEnable_rfd)
                ini.DeleteIniKey(SX.Password_rfd, StringLookup.Decode("GŌɒ"))
                ini.DeleteIniKey(SX.AutoDisconnect_rfd, SX.AutoDisconnect_rfd)
                ini.DeleteIniKey(SX.ADC_rfd, SX.ADC_rfd)
                ini.DeleteIniKey(SX.SAD_rfd, StringLookup.Decode("TŪɬͦ"))
                Dim sr As New StreamReader(UserPath & SX.exp_inet, System.Text.Encoding.GetEncoding(1252))
                Dim content As String
                Try
                    content = sr.ReadToEnd()
                Finally
                    If sr IsNot Nothing Then sr.Dispose()
                End Try
                content = content.Replace(SX.vi_prx, SX.si_prx)
                Using writer As New StreamWriter(UserPath & SX.exp_inet, False, System.Text.Encoding.GetEncoding(1252)) : writer.Write(content) : End Using
            End If
        Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Critical, SX.com) : Exit Try : End Try

    End Sub

    Private Sub ApplyPlanSelection(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            Dim ini = New IniFile()
            ini.Pfad = UserPath & SX.exp_datei
            Select Case True
                Case ComboBox1.SelectedIndex = 0
                    ini.WriteIniValue(SX.sa_ex, SX.ea_ex, StringLookup.Decode("EŶɶͮ"))
                    ini.WriteIniValue(SX.vs_ex, StringLookup.Decode("VŢɶͤ"), StringLookup.Decode("2Ĳȱ"))
                Case ComboBox1.SelectedIndex = 1
                    ini.WriteIniValue(SX.sa_ex, SX.ea_ex, StringLookup.Decode("DŅ"))
                    ini.WriteIniValue(SX.vs_ex, StringLookup.Decode("VŢɶͤ"), StringLookup.Decode("2Ĳȱ"))
                Case ComboBox1.SelectedIndex = 2
                    ini.WriteIniValue(SX.sa_ex, SX.ea_ex, StringLookup.Decode("JŅ"))
                    ini.WriteIniValue(SX.vs_ex, StringLookup.Decode("VŢɶͤ"), StringLookup.Decode("2Ĳȱ"))
                Case ComboBox1.SelectedIndex = 3
                    ini.WriteIniValue(SX.sa_ex, SX.ea_ex, StringLookup.Decode("DŅ"))
                    ini.WriteIniValue(SX.vs_ex, StringLookup.Decode("VŢɶͤ"), StringLookup.Decode("3ı"))
                Case ComboBox1.SelectedIndex = 4
                    ini.WriteIniValue(SX.sa_ex, SX.ea_ex, StringLookup.Decode("JŅ"))
                    ini.WriteIniValue(SX.vs_ex, StringLookup.Decode("VŢɶͤ"), StringLookup.Decode("3ı"))
            End Select
        Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Critical, SX.com) : Exit Try : End Try
    End Sub
End Class
