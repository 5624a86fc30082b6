Imports System.Text

Public Class IniFileTests

    Private Shared ReadOnly Ansi As Encoding = Encoding.GetEncoding(1252)

    ''' <summary>Runs the test on an IniFile whose Pfad is a file in a fresh temp folder (not created yet).</summary>
    Private Shared Sub WithIni(ByVal test As Action(Of Global.App.IniFile))
        Dim folder As String = Path.Combine(Path.GetTempPath(), "initest_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            test(New Global.App.IniFile With {.Pfad = Path.Combine(folder, "Test.ini")})
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub WriteCreatesFileThenReadGivesValueDefaultAndReplacedValue()
        WithIni(Sub(ini)
                    ini.WriteIniValue("Temp", "Custom_Install_Path", "C:\Daten")
                    Assert.Equal("C:\Daten", ini.ReadIniValue("Temp", "Custom_Install_Path"))
                    Assert.Equal("fehlt", ini.ReadIniValue("Temp", "Andere", "fehlt"))
                    Assert.Equal("fehlt", ini.ReadValue("Andere", "Custom_Install_Path", "fehlt"))
                    Assert.Equal("C:\", ini.ReadIniValue("Temp", "Custom_Install_Path", "", 4))
                    ini.WriteValue("Temp", "Custom_Install_Path", "D:\Neu")
                    Assert.Equal("D:\Neu", ini.ReadValue("Temp", "Custom_Install_Path"))
                    Assert.Equal({"[Temp]", "Custom_Install_Path=D:\Neu"}, File.ReadAllLines(ini.Pfad))
                End Sub)
    End Sub

    <Fact>
    Public Sub CopyIniFileAndCopyFileToCopyTheFile()
        WithIni(Sub(ini)
                    ini.WriteIniValue("Temp", "Wert", "1")
                    ini.CopyIniFile(ini.Pfad & ".a")
                    ini.CopyFileTo(ini.Pfad & ".b")
                    Assert.Equal(File.ReadAllText(ini.Pfad), File.ReadAllText(ini.Pfad & ".a"))
                    Assert.Equal(File.ReadAllText(ini.Pfad), File.ReadAllText(ini.Pfad & ".b"))

                    ' a target in a missing folder is reported, not thrown
                    Dim missing As String = Path.Combine(Path.GetDirectoryName(ini.Pfad), "fehlt", "Kopie.ini")
                    Dim start As Integer = Ui.Messages.Count
                    Ui.Run(Sub()
                               ini.CopyIniFile(missing, True)
                               ini.CopyFileTo(missing, True)
                           End Sub)
                    Assert.Equal({"|" & missing, "|" & missing & vbNewLine & "Der Ordner bzw. die Directory konnte nicht gefunden werden"}, Ui.Messages.Skip(start))
                End Sub)
    End Sub

    <Fact>
    Public Sub KeyDeleteRemovesOnlyThatKeyAndKeepsOtherLines()
        WithIni(Sub(ini)
                    File.WriteAllLines(ini.Pfad, {"; Kommentar", "[A]", "x=1", "y=2", "unbekannte Zeile", "z=3", "[B]", "x=4"}, Ansi)
                    ini.DeleteIniKey("A", "x")
                    ini.DeleteValue("A", "y")
                    ini.DeleteIniKey("A", "fehlt")
                    Assert.Equal({"; Kommentar", "[A]", "unbekannte Zeile", "z=3", "[B]", "x=4"}, File.ReadAllLines(ini.Pfad))
                    Assert.Equal("weg", ini.ReadIniValue("A", "x", "weg"))
                End Sub)
    End Sub

    <Fact>
    Public Sub SectionDeleteRemovesTheWholeSection()
        WithIni(Sub(ini)
                    File.WriteAllLines(ini.Pfad, {"[A]", "x=1", "", "[B]", "x=2", "[C]", "x=3"}, Ansi)
                    ini.DeleteIniSection("A")
                    ini.DeleteSection("C")
                    Assert.Equal({"[B]", "x=2"}, File.ReadAllLines(ini.Pfad))
                    Assert.Equal("", ini.ReadIniValue("A", "x"))
                End Sub)
    End Sub

    <Fact>
    Public Sub SectionAndKeyNamesMatchCaseInsensitively()
        WithIni(Sub(ini)
                    File.WriteAllLines(ini.Pfad, {"[Fenster]", "Visible=1"}, Ansi)
                    Assert.Equal("1", ini.ReadIniValue("FENSTER", "visible"))
                    ini.WriteIniValue("fenster", "VISIBLE", "0")
                    Assert.Equal("0", ini.ReadValue("Fenster", "Visible"))
                    Assert.Equal(2, File.ReadAllLines(ini.Pfad).Length)
                    ini.DeleteIniSection("FENSTER")
                    Assert.Empty(File.ReadAllLines(ini.Pfad))
                End Sub)
    End Sub

    <Fact>
    Public Sub MissingFileOrFolderShowsIniFilesMessageAndChangesNothing()
        WithIni(Sub(ini)
                    Dim folder As String = Path.GetDirectoryName(ini.Pfad)
                    Dim start As Integer = Ui.Messages.Count
                    Dim read As String = "x", read001 As String = "x"
                    Ui.Run(Sub()
                               read = ini.ReadIniValue("Fenster", "Visible", "Vorgabe")
                               read001 = ini.ReadValue("Fenster", "Tray", "Vorgabe")
                               ini.DeleteIniSection("Fenster")
                               ini.DeleteSection("Fenster")
                               Dim elsewhere As New Global.App.IniFile With {.Pfad = Path.Combine(folder, "fehlt", "Test.ini")}
                               elsewhere.WriteIniValue("Fenster", "Visible", "1")
                               ' a folder as Pfad (UserPath & "" of the hidden names): the write fails quietly, as the profile API does
                               Dim asFolder As New Global.App.IniFile With {.Pfad = folder & Path.DirectorySeparatorChar}
                               asFolder.WriteIniValue("Fenster", "Visible", "1")
                               asFolder.DeleteIniKey("Fenster", "Visible")
                           End Sub)
                    Assert.Equal("", read)
                    Assert.Equal("", read001)
                    Dim shown As List(Of String) = Ui.Messages.Skip(start).ToList()
                    Assert.Equal(5, shown.Count)
                    Assert.Equal("|" & ini.Pfad & "FensterVisible", shown(0))
                    Assert.EndsWith(ini.Pfad & "FensterTray", shown(1))
                    Assert.Equal("|" & ini.Pfad, shown(2))
                    Assert.Equal("|Die folgende Datei wurde nicht gefunden." & vbNewLine & ini.Pfad & vbNewLine & "Bei diesem Vorgang geschrieben :" & vbNewLine, shown(3))
                    Assert.Equal("|" & Path.Combine(folder, "fehlt") & "FensterVisible", shown(4))
                    Assert.Empty(Directory.GetFileSystemEntries(folder))
                End Sub)
    End Sub

    <Fact>
    Public Sub GermanValueRoundTripsInCodePage1252()
        WithIni(Sub(ini)
                    ini.WriteIniValue("Benutzer", "Name", "Grüße äöü ß")
                    Assert.Equal("Grüße äöü ß", ini.ReadIniValue("Benutzer", "Name"))
                    Dim bytes As Byte() = File.ReadAllBytes(ini.Pfad)
                    Dim expected As Byte() = {&H4E, &H61, &H6D, &H65, &H3D, &H47, &H72, &HFC, &HDF, &H65, &H20, &HE4, &HF6, &HFC, &H20, &HDF}
                    Assert.Contains(BitConverter.ToString(expected), BitConverter.ToString(bytes))
                End Sub)
    End Sub

    <Fact>
    Public Sub NamesOutside1252AndTheEmptyKeyAreReplacedAndADeleteWritesNoFile()
        WithIni(Sub(ini)
                    ini.DeleteValue("Temp", "Wert")
                    ini.DeleteIniKey("Temp", "Wert")
                    Assert.False(File.Exists(ini.Pfad))
                    For Each value As String In {"#Nr77#", "#Wert.1-xy#"}
                        ini.WriteValue("Abschnitt", "Vαβγ", value)
                        ini.WriteIniValue("", "", value)
                    Next
                    Assert.Equal("#Wert.1-xy#", ini.ReadValue("Abschnitt", "Vαβγ"))
                    Assert.Equal("#Wert.1-xy#", ini.ReadIniValue("", ""))
                    Assert.Equal(4, File.ReadAllLines(ini.Pfad).Length)
                End Sub)
    End Sub

End Class
