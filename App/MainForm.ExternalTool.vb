' Saves the rich text box content to a user-chosen file, and runs an external program whose exit
' code decides whether that save happens. RunExternalTool sets the working directory to UserPath,
' reads three INI values, and starts the program with one of two argument strings. It updates
' three labels and blocks until the program ends. The exit code is stored as text in Label138, and
' the branches then read it back to call SaveDocument, either directly or after a Yes/No prompt.
' Both methods report any exception in a message box instead of letting it propagate.
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SaveDocument sets this dialog's directory, filter, filter index and title again on each call
    ''' before showing it.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label

    ''' <summary>
    ''' Empty text only produces an error box and no dialog; any non-empty text opens the dialog.
    ''' </summary>
    Public Sub SaveDocument()
        Try
            If True = (RichTextBox1.TextLength = 0) Then
                MsgBox(TextResources.GetText(""), vbCritical, TextResources.GetText(""))
            ElseIf True = (RichTextBox1.TextLength > 0) Then
                SaveFileDialog1.InitialDirectory = UserPath & TextResources.GetText("Aťɷͧѯ")  'Anzeige des aktuellen Verzeichnis des SaveFileDialog
                SaveFileDialog1.RestoreDirectory = True
                SaveFileDialog1.Filter = TextResources.GetText("") 'Dateityp im SaveFileDialog
                SaveFileDialog1.FilterIndex = 1
                SaveFileDialog1.Title = TextResources.GetText("")
                ' Only Cancel ends the method here; any other dialog result continues with the
                ' chosen file name.
                If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
                ' FilterIndex now holds the file type the user picked, so it chooses between
                ' writing the file directly and handing the name to Form6.
                Select Case True
                    Case SaveFileDialog1.FilterIndex = 1
                        'SaveFileDialog1 :  einspeichern des textes aus der TextBox als datei
                        Try
                            Dim strFileName As String = SaveFileDialog1.FileName
                            Dim strFileText As String = RichTextBox1.Text
                            ' The append argument is False, so an existing file is overwritten.
                            ' The text is encoded with Windows code page 1252, so characters
                            ' outside that code page cannot be written as they are.
                            My.Computer.FileSystem.WriteAllText(strFileName, strFileText, False, System.Text.Encoding.GetEncoding(1252))
                            SaveFileDialog1.Reset()
                            SaveFileDialog1.Dispose()
                        Catch ex As Exception
                            MsgBox(ex.Message, vbCritical, TextResources.GetText(""))
                        End Try
                    ' For the second file type nothing is written here; Form6 is shown and
                    ' receives the chosen path in its Label3.
                    Case SaveFileDialog1.FilterIndex = 2
                        Form6.Show()
                        Form6.Label3.Text = SaveFileDialog1.FileName
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, TextResources.GetText(""))
        End Try
    End Sub

    Private Sub RunExternalTool()
        Try
            Dim toolPath As String = UserPath & TextResources.GetText("")
            Dim Kopieren As String = TextResources.GetText("bb")
            Dim Kopieren2 As String = TextResources.GetText("cc")
            Dim AltExport As String = Kopieren & TextResources.GetText("!") & Kopieren2
            Dim AltnichtExport As String = Kopieren & TextResources.GetText("!") & Kopieren2 & TextResources.GetText("#įɖ")
            Dim toolProcess As New Process()
            With toolProcess.StartInfo
                .FileName = toolPath
                .WorkingDirectory = UserPath
            End With
            ' Process.Start with a file name and arguments uses the current directory when no
            ' working directory is given, so this call is what makes UserPath the directory the
            ' tool starts in.
            System.IO.Directory.SetCurrentDirectory(UserPath)
            Dim Einst As New IniFile
            Einst.Pfad = UserPath & TextResources.GetText("")
            Dim Computer As String = Einst.ReadIniValue(TextResources.GetText(""), TextResources.GetText(""), TextResources.GetText(""), 1024)
            Dim nichtverbunden As String = Einst.ReadIniValue(TextResources.GetText(""), TextResources.GetText(""), TextResources.GetText(""), 1024)
            Dim ordnerexistiertnicht As String = Einst.ReadIniValue(TextResources.GetText(""), TextResources.GetText(""), TextResources.GetText(""), 1024)

            ' Both argument strings share the same start and separator; the one used when Computer
            ' matches the "0" entry has an extra suffix.
            If Computer = TextResources.GetText("0") Then
                ' Process.Start returns a new Process instance here, so the StartInfo settings
                ' made on the earlier instance do not carry over.
                toolProcess = Process.Start(toolPath, AltnichtExport)
            Else
                toolProcess = Process.Start(toolPath, AltExport)
            End If

            ' Select Case True takes the first matching case. The command line is shown only when
            ' nichtverbunden matches the "0" entry, with the argument string chosen the same way
            ' as above.
            Select Case True
                Case Computer = TextResources.GetText("0") AndAlso nichtverbunden = TextResources.GetText("0")
                    Label158.Visible = True
                    Label158.Text = toolPath & AltnichtExport
                Case Computer = TextResources.GetText("1") AndAlso nichtverbunden = TextResources.GetText("0")
                    Label158.Visible = True
                    Label158.Text = toolPath & AltExport
                Case Else
                    Label158.Visible = False
                    Label158.Text = TextResources.GetText("")
            End Select

            ' Because of the SetCurrentDirectory call, the current directory shown here is
            ' UserPath. If the value matches neither entry, Label54 keeps its previous state.
            Select Case True
                Case ordnerexistiertnicht = TextResources.GetText("0")
                    Label54.Visible = True
                    Label54.Text = Directory.GetCurrentDirectory
                Case ordnerexistiertnicht = TextResources.GetText("1")
                    Label54.Visible = False
                    Label54.Text = TextResources.GetText("")
            End Select

            ' This blocks the UI thread until the tool exits.
            toolProcess.WaitForExit()
            ' The integer exit code is converted to text, and the cases below compare that text
            ' with the resource strings. ExitCode must be read before Close releases the process.
            Label138.Text = toolProcess.ExitCode
            toolProcess.Close()

            ' Some codes call SaveDocument directly, while the rest ask first and exit on No.
            ' Because Case Else also asks, every exit code leads to either a save or a prompt.
            Select Case True

                Case Label138.Text = TextResources.GetText("1")
                    SaveDocument()

                Case Label138.Text = TextResources.GetText("3")
                    SaveDocument()

                Case Label138.Text = TextResources.GetText("2")
                    SaveDocument()

                Case Label138.Text = TextResources.GetText("5")
                    If MsgBox(TextResources.GetText(""), vbYesNo + vbCritical, TextResources.GetText("")) = vbYes Then : SaveDocument() : Else : Exit Sub : End If

                Case Label138.Text = TextResources.GetText("4")
                    SaveDocument()

                Case Label138.Text = TextResources.GetText("7")
                    If MsgBox(TextResources.GetText(""), vbYesNo + vbCritical + vbQuestion, TextResources.GetText("")) = vbYes Then : SaveDocument() : Else : Exit Sub : End If

                Case Label138.Text = TextResources.GetText("6")
                    If MsgBox(TextResources.GetText(""), vbYesNo + vbCritical + vbQuestion, TextResources.GetText("")) = vbYes Then : SaveDocument() : Else : Exit Sub : End If

                Case Label138.Text = TextResources.GetText("9")
                    If MsgBox(TextResources.GetText(""), vbYesNo + vbCritical + vbQuestion, TextResources.GetText("")) = vbYes Then : SaveDocument() : Else : Exit Sub : End If

                Case Label138.Text = TextResources.GetText("8")
                    If MsgBox(TextResources.GetText(""), vbYesNo + vbCritical + vbQuestion, TextResources.GetText("")) = vbYes Then : SaveDocument() : Else : Exit Sub : End If

                Case Label138.Text = TextResources.GetText("3ı")
                    If MsgBox(TextResources.GetText(""), vbYesNo + vbCritical + vbQuestion, TextResources.GetText("")) = vbYes Then : SaveDocument() : Else : Exit Sub : End If

                Case Label138.Text = TextResources.GetText("3İ")
                    If MsgBox(TextResources.GetText(""), vbYesNo + vbCritical + vbQuestion, TextResources.GetText("")) = vbYes Then : SaveDocument() : Else : Exit Sub : End If

                Case Label138.Text = TextResources.GetText("3ĳ")
                    If MsgBox(TextResources.GetText(""), vbYesNo + vbCritical + vbQuestion, TextResources.GetText("")) = vbYes Then : SaveDocument() : Else : Exit Sub : End If

                Case Label138.Text = TextResources.GetText("3Ĳ")
                    If MsgBox(TextResources.GetText(""), vbYesNo + vbCritical + vbQuestion, TextResources.GetText("")) = vbYes Then : SaveDocument() : Else : Exit Sub : End If

                Case Label138.Text = TextResources.GetText("3ĵ")
                    If MsgBox(TextResources.GetText(""), vbYesNo + vbCritical + vbQuestion, TextResources.GetText("")) = vbYes Then : SaveDocument() : Else : Exit Sub : End If

                Case Label138.Text = TextResources.GetText("3ķ")
                    If MsgBox(TextResources.GetText(""), vbYesNo + vbCritical + vbQuestion, TextResources.GetText("")) = vbYes Then : SaveDocument() : Else : Exit Sub : End If

                Case Else
                    If MsgBox(TextResources.GetText(""), vbYesNo + vbCritical + vbQuestion, TextResources.GetText("")) = vbYes Then : SaveDocument() : Else : Exit Sub : End If

            End Select


        Catch ex As Exception
            ' Any failure, including a tool that cannot be started, skips the remaining steps and
            ' shows only the exception message.
            MsgBox(ex.Message, vbCritical, TextResources.GetText(""))
        End Try
    End Sub

End Class
