Public Class WindowsTests

    ''' <summary>Drops a file onto the control as Explorer does (the control's DragDrop event).</summary>
    Private Shared Sub DropFile(ByVal target As Control, ByVal file As String)
        Dim data As New DataObject(DataFormats.FileDrop, New String() {file})
        Dim args As New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        Ui.Raise(target, "OnDragDrop", args)
    End Sub

    <Fact>
    Public Sub ToolsDroppedBatRunsQckAndReportsExitZero()
        Ui.WithDataFolder(Sub(data)
                           File.WriteAllText(data & "Test.bat", "ECHO Konfigurationstest", Text.Encoding.GetEncoding(1252))
                           Dim start As Integer = Ui.Messages.Count
                           Ui.Run(Sub()
                                      Dim tools = Global.App.My.MyProject.Forms.MainForm2
                                      Dim main = Global.App.My.MyProject.Forms.MainForm
                                      Try
                                          tools.Show()
                                          DropFile(tools.RichTextBox1, data & "Test.bat")
                                          Assert.Equal("ECHO Konfigurationstest", tools.TextBox1.Text)
                                          Ui.Pump(300)
                                          Assert.True(tools.Button1.Enabled)
                                          tools.Button1.PerformClick()
                                          Assert.Equal("ECHO Konfigurationstest", File.ReadAllText(data & "1COM.bat"))
                                          Assert.Equal("0", main.Label138.Text)
                                          Assert.Equal(data & "qck.exe" & "qck!.exe", main.Label158.Text)
                                          Assert.Equal("", tools.TextBox1.Text)
                                      Finally
                                          tools.Dispose()
                                          main.Dispose()
                                      End Try
                                  End Sub)
                           Assert.Equal({"Fehler|qck Letzte Programm Sticht: ausgeführt"}, Ui.Messages.Skip(start))
                       End Sub)
    End Sub

    <Fact>
    Public Sub ToolsWithoutCommandKeepsAusfuehrenDisabledAndRunsAPastedCommandToTheEndOfASlowTool()
        Ui.WithDataFolder(Sub(data)
                           File.WriteAllText(data & "Befehl.txt", "ECHO kein Batch")
                           ' a tool that runs longer than a second and then ends with code 2
                           File.WriteAllText(data & "qck.exe", "#!/bin/sh" & vbLf & "sleep 2" & vbLf & "exit 2" & vbLf)
                           Process.Start("chmod", "+x " & data & "qck.exe").WaitForExit()
                           Dim start As Integer = Ui.Messages.Count
                           Ui.Run(Sub()
                                      Dim tools = Global.App.My.MyProject.Forms.MainForm2
                                      Dim main = Global.App.My.MyProject.Forms.MainForm
                                      Try
                                          tools.Show()
                                          DropFile(tools.RichTextBox1, data & "Befehl.txt")
                                          Ui.Pump(300)
                                          Assert.Equal("", tools.TextBox1.Text)
                                          Assert.False(tools.Button1.Enabled)

                                          tools.RichTextBox1.Text = "ECHO eingefügt" ' as pasted with Strg+V
                                          Ui.Pump(300)
                                          Assert.True(tools.Button1.Enabled)
                                          tools.Button1.PerformClick()
                                          Assert.Equal("ECHO eingefügt", File.ReadAllText(data & "1COM.bat", Text.Encoding.GetEncoding(1252)))
                                          Assert.Equal("2", main.Label138.Text)
                                      Finally
                                          tools.Dispose()
                                          main.Dispose()
                                      End Try
                                  End Sub)
                           Assert.Equal({"Error|qck ist nicht kompatibel. Das Datei Format ist nicht vortyiert"}, Ui.Messages.Skip(start))
                       End Sub)
    End Sub

    <Fact>
    Public Sub PartnerFormTicksTheOptionsOfTextBox36()
        Ui.Run(Sub()
                   Dim main = Global.App.My.MyProject.Forms.MainForm
                   Try
                       main.Show()
                       main.TextBox36.Text = "/Ĳȭ"
                       main.Button15.PerformClick()
                       Dim partner = Global.App.My.MyProject.Forms.PartnerForm
                       Assert.True(partner.Visible)
                       Assert.True(partner.CheckBox49.Checked)
                       Assert.False(partner.CheckBox48.Checked)
                       ' the partner config file's name is hidden: no file, empty values, so only TabPage1 stays
                       Assert.Equal(1, partner.TabControl1.TabPages.Count)
                       partner.Dispose()
                   Finally
                       main.Dispose()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub PasswordDialogEmptyPasswordShowsMessageAndDecryptsNothing()
        Ui.WithDataFolder(Sub(data)
                           File.WriteAllText(data & "Export.txt", "verschlüsselt")
                           Dim start As Integer = Ui.Messages.Count
                           Ui.Run(Sub()
                                      Dim main = Global.App.My.MyProject.Forms.MainForm
                                      Dim dialog = Global.App.My.MyProject.Forms.PasswordDialog
                                      Try
                                          main.OpenFileDialog1.FileName = data & "Export.txt"
                                          dialog.Show()
                                          Dim failure As Exception = Record.Exception(Sub() dialog.Button1.PerformClick())
                                          Assert.Equal("", main.RichTextBox3.Text)
                                          ' no Exit Sub after the message: the import goes on to the record file whose name is hidden (UserPath & ""), a folder
                                          Assert.IsType(Of UnauthorizedAccessException)(failure)
                                      Finally
                                          dialog.Dispose()
                                          main.Dispose()
                                      End Try
                                  End Sub)
                           Assert.Equal("App|", Ui.Messages(start))
                       End Sub)
    End Sub

    <Fact>
    Public Sub ReportButton2OpensForm3AndClosesTheReport()
        Ui.Run(Sub()
                   Dim report = Global.App.My.MyProject.Forms.Form17
                   Try
                       report.Show()
                       report.Button2.PerformClick()
                       Assert.True(Global.App.My.MyProject.Forms.Form3.Visible)
                       Assert.True(report.IsDisposed)
                   Finally
                       report.Dispose()
                       Global.App.My.MyProject.Forms.Form3.Dispose()
                   End Try
               End Sub)
    End Sub

End Class
