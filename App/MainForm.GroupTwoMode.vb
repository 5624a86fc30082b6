Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    Private Sub ApplyGroupTwoMode(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        Try

            Dim ini As New IniFile
            ini.Pfad = UserPath & ""
            Select Case True
                Case ComboBox2.SelectedIndex = 0

                    ini.DeleteIniKey("", "")
                    ini.DeleteIniKey("", "VŢɶͤ")
                    ini.DeleteIniKey("", "JŢɯͤ")
                    ini.DeleteIniKey("", "LŴɂͦѳ")
                    ini.DeleteIniKey("", "")
                    ini.DeleteIniKey("", "")
                    ini.DeleteIniKey("", "GŌɒ")
                    ini.DeleteIniKey("", "")
                    ini.DeleteIniKey("", "")
                    ini.DeleteIniKey("", "TŪɬͦ")
                    Dim reader As New IO.StreamReader(UserPath & "", System.Text.Encoding.GetEncoding(1252))
                    Dim content As String
                    Try
                        content = reader.ReadToEnd()
                    Finally
                        If Not reader Is Nothing Then
                            reader.Dispose()
                        End If
                    End Try

                    content = content.Replace("", "")
                    Dim writer As New IO.StreamWriter(UserPath & "", False, System.Text.Encoding.GetEncoding(1252))
                    Try
                        writer.Write(content)
                    Finally
                        If Not writer Is Nothing Then
                            writer.Dispose()
                        End If
                    End Try
                    CheckBox3.Enabled = False
                    CheckBox3.Checked = False

                Case ComboBox2.SelectedIndex = 1

                    Dim reader As New IO.StreamReader(UserPath & "", System.Text.Encoding.GetEncoding(1252))
                    Dim content As String
                    Try
                        content = reader.ReadToEnd()
                    Finally
                        If Not reader Is Nothing Then
                            reader.Dispose()
                        End If
                    End Try
                    content = content.Replace("", "")
                    Dim writer As New IO.StreamWriter(UserPath & "", False, System.Text.Encoding.GetEncoding(1252))
                    Try
                        writer.Write(content)
                    Finally
                        If Not writer Is Nothing Then
                            writer.Dispose()
                        End If
                    End Try
                    CheckBox3.Enabled = True
                    Select Case True
                        Case TextBox4.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox4.TextLength > 0
                            TextBox7.Enabled = False
                        Case TextBox12.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox12.TextLength > 0
                            TextBox7.Enabled = False
                        Case TextBox17.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox17.TextLength > 0
                            TextBox7.Enabled = False
                        Case TextBox9.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox9.TextLength > 0
                            TextBox7.Enabled = False
                    End Select
                    ini.WriteIniValue("", "", "EŶɶͮ")
                    ini.WriteIniValue("", "VŢɶͤ", "2Ĳȱ")
                Case ComboBox2.SelectedIndex = 2

                    Dim reader As New IO.StreamReader(UserPath & "", System.Text.Encoding.GetEncoding(1252))
                    Dim content As String
                    Try
                        content = reader.ReadToEnd()
                    Finally
                        If Not reader Is Nothing Then
                            reader.Dispose()
                        End If
                    End Try
                    content = content.Replace("", "")
                    Dim writer As New IO.StreamWriter(UserPath & "", False, System.Text.Encoding.GetEncoding(1252))
                    Try
                        writer.Write(content)
                    Finally
                        If Not writer Is Nothing Then
                            writer.Dispose()
                        End If
                    End Try
                    CheckBox3.Enabled = True
                    Select Case True
                        Case TextBox4.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox4.TextLength > 0
                            TextBox7.Enabled = False
                        Case TextBox12.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox12.TextLength > 0
                            TextBox7.Enabled = False
                        Case TextBox17.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox17.TextLength > 0
                            TextBox7.Enabled = False
                        Case TextBox9.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox9.TextLength > 0
                            TextBox7.Enabled = False
                    End Select
                    ini.WriteIniValue("", "", "DŅ")
                    ini.WriteIniValue("", "VŢɶͤ", "2Ĳȱ")
                Case ComboBox2.SelectedIndex = 3

                    Dim reader As New IO.StreamReader(UserPath & "", System.Text.Encoding.GetEncoding(1252))
                    Dim content As String
                    Try
                        content = reader.ReadToEnd()
                    Finally
                        If Not reader Is Nothing Then
                            reader.Dispose()
                        End If
                    End Try
                    content = content.Replace("", "")
                    Dim writer As New IO.StreamWriter(UserPath & "", False, System.Text.Encoding.GetEncoding(1252))
                    Try
                        writer.Write(content)
                    Finally
                        If Not writer Is Nothing Then
                            writer.Dispose()
                        End If
                    End Try
                    CheckBox3.Enabled = True
                    Select Case True
                        Case TextBox4.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox4.TextLength > 0
                            TextBox7.Enabled = False
                        Case TextBox12.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox12.TextLength > 0
                            TextBox7.Enabled = False
                        Case TextBox17.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox17.TextLength > 0
                            TextBox7.Enabled = False
                        Case TextBox9.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox9.TextLength > 0
                            TextBox7.Enabled = False
                    End Select
                    ini.WriteIniValue("", "", "JŅ")
                    ini.WriteIniValue("", "VŢɶͤ", "2Ĳȱ")
                Case ComboBox2.SelectedIndex = 4

                    Dim reader As New IO.StreamReader(UserPath & "", System.Text.Encoding.GetEncoding(1252))
                    Dim content As String
                    Try
                        content = reader.ReadToEnd()
                    Finally
                        If Not reader Is Nothing Then
                            reader.Dispose()
                        End If
                    End Try
                    content = content.Replace("", "")
                    Dim writer As New IO.StreamWriter(UserPath & "", False, System.Text.Encoding.GetEncoding(1252))
                    Try
                        writer.Write(content)
                    Finally
                        If Not writer Is Nothing Then
                            writer.Dispose()
                        End If
                    End Try
                    CheckBox3.Enabled = True
                    Select Case True
                        Case TextBox4.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox4.TextLength > 0
                            TextBox7.Enabled = False
                        Case TextBox12.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox12.TextLength > 0
                            TextBox7.Enabled = False
                        Case TextBox17.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox17.TextLength > 0
                            TextBox7.Enabled = False
                        Case TextBox9.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox9.TextLength > 0
                            TextBox7.Enabled = False
                    End Select
                    ini.WriteIniValue("", "", "DŅ")
                    ini.WriteIniValue("", "VŢɶͤ", "3ı")
                Case ComboBox2.SelectedIndex = 5

                    Dim reader As New IO.StreamReader(UserPath & "", System.Text.Encoding.GetEncoding(1252))
                    Dim content As String
                    Try
                        content = reader.ReadToEnd()
                    Finally
                        If Not reader Is Nothing Then
                            reader.Dispose()
                        End If
                    End Try
                    content = content.Replace("", "")
                    Dim writer As New IO.StreamWriter(UserPath & "", False, System.Text.Encoding.GetEncoding(1252))
                    Try
                        writer.Write(content)
                    Finally
                        If Not writer Is Nothing Then
                            writer.Dispose()
                        End If
                    End Try
                    CheckBox3.Enabled = True
                    Select Case True
                        Case TextBox4.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox4.TextLength > 0
                            TextBox7.Enabled = False
                        Case TextBox12.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox12.TextLength > 0
                            TextBox7.Enabled = False
                        Case TextBox17.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox17.TextLength > 0
                            TextBox7.Enabled = False
                        Case TextBox9.TextLength = 0
                            TextBox7.Enabled = True
                        Case TextBox9.TextLength > 0
                            TextBox7.Enabled = False
                    End Select
                    ini.WriteIniValue("", "", "JŅ")
                    ini.WriteIniValue("", "VŢɶͤ", "3ı")
            End Select
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

    End Sub


End Class
