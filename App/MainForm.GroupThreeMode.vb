Imports System.IO

Partial Public Class MainForm
    Inherits Form

    Private Sub ApplyGroupThreeMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Try

            If ComboBox3.SelectedIndex > 0 Then
                ComboBox4.Enabled = True
            Else
                ComboBox4.SelectedIndex = 0
                ComboBox4.Enabled = False
            End If

            Dim ini As New IniFile
            ini.Pfad = UserPath & "\alt.config.xml"

            Select Case True


                Case ComboBox3.SelectedIndex = 0

                    ini.DeleteIniKey("", "")
                    ini.DeleteIniKey("", StringLookup.uh("VŢɶͤ"))
                    ini.DeleteIniKey("", StringLookup.uh("JŢɯͤ"))
                    ini.DeleteIniKey("", StringLookup.uh("LŴɂͦѳ"))
                    ini.DeleteIniKey("", "")
                    ini.DeleteIniKey("", "")
                    ini.DeleteIniKey("", StringLookup.uh("GŌɒ"))
                    ini.DeleteIniKey("", "")
                    ini.DeleteIniKey("", "")
                    ini.DeleteIniKey("", StringLookup.uh("TŪɬͦ"))

                    Dim text As String
                    Using rdr As New System.IO.StreamReader(UserPath & "\tribalcity.bat",
                    System.Text.Encoding.GetEncoding(1252))
                        text = rdr.ReadToEnd()
                    End Using
                    text = text.Replace("Titan.jar", "Titan_Zeeauditing.jar")
                    Using wrt As New System.IO.StreamWriter(UserPath & "\tribalcity.bat",
                        False, System.Text.Encoding.GetEncoding(1252))
                        wrt.Write(text)
                    End Using

                    CheckBox4.Enabled = False
                    CheckBox4.Checked = False

                Case ComboBox3.SelectedIndex = 1

                    Dim text As String
                    Using rdr As New System.IO.StreamReader(UserPath & "\freewar.bat",
                    System.Text.Encoding.GetEncoding(1252))
                        text = rdr.ReadToEnd()
                    End Using
                    text = text.Replace("Titan.jar", "TitanRestart.jar")
                    Using wrt As New System.IO.StreamWriter(UserPath & "\freewar.bat",
                        False, System.Text.Encoding.GetEncoding(1252))
                        wrt.Write(text)
                    End Using

                    CheckBox4.Enabled = True
                    Select Case True
                        Case TextBox4.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox4.TextLength > 0
                            TextBox12.Enabled = False
                        Case TextBox7.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox7.TextLength > 0
                            TextBox12.Enabled = False
                        Case TextBox17.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox17.TextLength > 0
                            TextBox12.Enabled = False
                        Case TextBox9.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox9.TextLength > 0
                            TextBox12.Enabled = False
                    End Select

                    ini.WriteIniValue("", "", StringLookup.uh("EŶɶͮ"))
                    ini.WriteIniValue("", StringLookup.uh("VŢɶͤ"), StringLookup.uh("2Ĳȱ"))


                Case ComboBox3.SelectedIndex = 2

                    Dim text As String
                    Using rdr As New System.IO.StreamReader(UserPath & "\tribalcity_cerberus.bat",
                    System.Text.Encoding.GetEncoding(1252))
                        text = rdr.ReadToEnd()
                    End Using
                    text = text.Replace("tribalcity.jar", "tribalcity_Cerberus.jar")
                    Using wrt As New System.IO.StreamWriter(UserPath & "\tribalcity_cerberus.bat",
                        False, System.Text.Encoding.GetEncoding(1252))
                        wrt.Write(text)
                    End Using

                    CheckBox4.Enabled = True
                    Select Case True
                        Case TextBox4.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox4.TextLength > 0
                            TextBox12.Enabled = False
                        Case TextBox7.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox7.TextLength > 0
                            TextBox12.Enabled = False
                        Case TextBox17.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox17.TextLength > 0
                            TextBox12.Enabled = False
                        Case TextBox9.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox9.TextLength > 0
                            TextBox12.Enabled = False
                    End Select

                    ini.WriteIniValue("", "", StringLookup.uh("DŅ"))
                    ini.WriteIniValue("", StringLookup.uh("VŢɶͤ"), StringLookup.uh("2Ĳȱ"))


                Case ComboBox3.SelectedIndex = 3

                    Dim text As String
                    Using rdr As New System.IO.StreamReader(UserPath & "\Freewar_Orion.bat",
                    System.Text.Encoding.GetEncoding(1252))
                        text = rdr.ReadToEnd()
                    End Using
                    text = text.Replace("tribalcity.jar", "Freewar_Orion.jar")
                    Using wrt As New System.IO.StreamWriter(UserPath & "\Freewar_Orion.bat",
                        False, System.Text.Encoding.GetEncoding(1252))
                        wrt.Write(text)
                    End Using

                    CheckBox4.Enabled = True

                    Select Case True
                        Case TextBox4.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox4.TextLength > 0
                            TextBox12.Enabled = False
                        Case TextBox7.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox7.TextLength > 0
                            TextBox12.Enabled = False
                        Case TextBox17.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox17.TextLength > 0
                            TextBox12.Enabled = False
                        Case TextBox9.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox9.TextLength > 0
                            TextBox12.Enabled = False
                    End Select

                    ini.WriteIniValue("", "", StringLookup.uh("JŅ"))
                    ini.WriteIniValue("", StringLookup.uh("VŢɶͤ"), StringLookup.uh("2Ĳȱ"))

                Case ComboBox3.SelectedIndex = 4

                    Dim text As String
                    Using rdr As New System.IO.StreamReader(UserPath & "\Freewar_Orion.bat",
                    System.Text.Encoding.GetEncoding(1252))
                        text = rdr.ReadToEnd()
                    End Using
                    text = text.Replace("tribalcity.jar", "Freewar_Orion.jar")
                    Using wrt As New System.IO.StreamWriter(UserPath & "\Freewar_Orion.bat",
                        False, System.Text.Encoding.GetEncoding(1252))
                        wrt.Write(text)
                    End Using

                    CheckBox4.Enabled = True
                    Select Case True
                        Case TextBox4.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox4.TextLength > 0
                            TextBox12.Enabled = False
                        Case TextBox7.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox7.TextLength > 0
                            TextBox12.Enabled = False
                        Case TextBox17.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox17.TextLength > 0
                            TextBox12.Enabled = False
                        Case TextBox9.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox9.TextLength > 0
                            TextBox12.Enabled = False
                    End Select

                    ini.WriteIniValue("", "", StringLookup.uh("DŅ"))
                    ini.WriteIniValue("", StringLookup.uh("VŢɶͤ"), StringLookup.uh("3ı"))

                Case ComboBox3.SelectedIndex = 5

                    Dim text As String
                    Using rdr As New System.IO.StreamReader(UserPath & "\Silkroad_Phoebe.bat",
                    System.Text.Encoding.GetEncoding(1252))
                        text = rdr.ReadToEnd()
                    End Using
                    text = text.Replace("tribalcity.jar", "Silkroad_Phoebe.jar")
                    Using wrt As New System.IO.StreamWriter(UserPath & "\Silkroad_Phoebe.bat",
                        False, System.Text.Encoding.GetEncoding(1252))
                        wrt.Write(text)
                    End Using

                    CheckBox4.Enabled = True
                    Select Case True
                        Case TextBox4.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox4.TextLength > 0
                            TextBox12.Enabled = False
                        Case TextBox7.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox7.TextLength > 0
                            TextBox12.Enabled = False
                        Case TextBox17.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox17.TextLength > 0
                            TextBox12.Enabled = False
                        Case TextBox9.TextLength = 0
                            TextBox12.Enabled = True
                        Case TextBox9.TextLength > 0
                            TextBox12.Enabled = False
                    End Select

                    ini.WriteIniValue("", "", StringLookup.uh("JŅ"))
                    ini.WriteIniValue("", StringLookup.uh("VŢɶͤ"), StringLookup.uh("3ı"))

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

End Class
