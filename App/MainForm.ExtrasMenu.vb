' Handles the Extras and help menu items and the F1 key on the main form. Most of it depends on
' whether RichTextBox1 holds text. With text, the configuration test runs and the extended
' configuration item is enabled; with none, the test opens MainForm2 instead and the item is
' disabled. The test starts an external program from the shared UserPath directory, reads three
' values from an INI file there to choose its arguments and what two labels show, then waits for
' it and maps its exit code to a message box. The handbook, F1 and remote support handlers read
' one INI key and start the file it names, relative to UserPath.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by all instances; every tool, INI and document path below is UserPath followed
    ''' directly by a name, with no separator inserted, so its value must end the way those names
    ''' expect.
    ''' </summary>
    Public Shared UserPath As String
    Public Shared UserName As String = "User.conf"

    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents ErweiterteKonfigurationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Starts the tool first, updates the labels while it runs, and only then waits; WaitForExit
    ''' blocks the UI thread until the tool ends. Any exception, such as a failed start or INI read,
    ''' ends in one message box carrying its text.
    ''' </summary>
    Private Sub RunToolAndReportResult(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KonfigurationsTestToolStripMenuItem.Click
        Try

            If RichTextBox1.TextLength > 0 Then

                Dim toolPath As String = UserPath & ("09RzKm8EUv")
                Dim CommandLine_VBS As String = ("8o8aeobvSv")
                Dim CommandLine_CMD As String = ("AaIn8SNze9")
                ' Both argument strings share the same prefix; the second adds a further suffix,
                ' and the INI value read below decides which one is passed.
                Dim CommandLine_VBSACI As String = CommandLine_VBS & ("!") & CommandLine_CMD
                Dim CommandLine_CMDACI As String = CommandLine_VBS & ("!") & CommandLine_CMD & ("#įɖ")
                ' The Process returned by Process.Start below replaces this reference, so
                ' WaitForExit and ExitCode later refer to the tool that was actually started.
                Dim Prozess As New System.Diagnostics.Process


                With Prozess.StartInfo

                    .FileName = toolPath
                    .WorkingDirectory = UserPath

                End With

                ' Changes the process-wide current directory; Label54 may display it below, and it
                ' stays changed after this handler returns.
                System.IO.Directory.SetCurrentDirectory(UserPath)

                Dim ACI_File As New IniFile

                ACI_File.Pfad = UserPath & ("8T9tzcq08S")

                ' All three values are read from the same INI file with a buffer size of 1024 and
                ' are only compared as strings against "0" or "1" below.
                Dim ACI_RealHash As String = ACI_File.ReadIniValue(("xynF4mNRF8"), ("AY478vcE6s"), ("tMfttNc5dP"), 1024)
                Dim ACI_Hash As String = ACI_File.ReadIniValue(("3afWwpAPHr"), ("HPgJZyHYAI"), ("lE7WTNunB2"), 1024)
                Dim ACI_Lock As String = ACI_File.ReadIniValue(("Xu7fFwqwbp"), ("oF5Um2F4Sx"), ("hEEmKLvGyu"), 1024)


                ' A value of "0" passes the argument string with the extra suffix; any other value
                ' passes the shorter one.
                If ACI_RealHash = ("0") Then

                    Prozess = Process.Start(toolPath, CommandLine_CMDACI)

                Else

                    Prozess = Process.Start(toolPath, CommandLine_VBSACI)

                End If

                Dim Permission_HashVerification As Boolean = True

                ' Since the flag is True, each test reduces to its bracketed condition: RealHash
                ' "0" with Hash "0" shows the path plus the longer arguments, RealHash "1" with
                ' Hash "0" shows the path plus the shorter ones, and any other pair hides and
                ' clears the label.
                If Permission_HashVerification = ((ACI_RealHash = ("0")) AndAlso (ACI_Hash = ("0"))) Then

                    Label158.Visible = True

                    Label158.Text = toolPath & CommandLine_CMDACI

                ElseIf Permission_HashVerification = ((ACI_RealHash = ("1")) AndAlso (ACI_Hash = ("0"))) Then

                    Label158.Visible = True

                    Label158.Text = toolPath & CommandLine_VBSACI

                Else

                    Label158.Visible = False

                    Label158.Text = ("")

                End If

                Dim Permission_Lock As Boolean = True

                ' Lock "0" shows the directory set above, "1" hides and clears the label, and any
                ' other value leaves Label54 unchanged.
                If Permission_Lock = (ACI_Lock = ("0")) Then

                    Label54.Visible = True
                    Label54.Text = System.IO.Directory.GetCurrentDirectory()

                ElseIf Permission_Lock = (ACI_Lock = ("1")) Then

                    Label54.Visible = False
                    Label54.Text = ("")

                End If

                Prozess.WaitForExit()

                ' The integer exit code becomes label text and is compared as a string; for
                ' example exit code 3 becomes "3" and takes the exclamation branch.
                Label138.Text = Prozess.ExitCode

                Prozess.Close()

                Dim Permission_ExitCode As Boolean = True

                ' Exit code 1 gives an information box, 2 and 3 an exclamation box, and every
                ' other value, listed or not, a critical box.
                If Permission_ExitCode = (Label138.Text = "1") Then


                    MsgBox((""), MsgBoxStyle.Information, (""))

                ElseIf Permission_ExitCode = (Label138.Text = "3") Then

                    MsgBox((""), MsgBoxStyle.Exclamation, (""))

                ElseIf Permission_ExitCode = (Label138.Text = "2") Then

                    MsgBox((""), MsgBoxStyle.Exclamation, (""))

                ElseIf Permission_ExitCode = (Label138.Text = "5") Then

                    MsgBox((""), MsgBoxStyle.Critical, (""))


                ElseIf Permission_ExitCode = (Label138.Text = "4") Then

                    MsgBox((""), MsgBoxStyle.Critical, (""))

                ElseIf Permission_ExitCode = (Label138.Text = "7") Then

                    MsgBox((""), MsgBoxStyle.Critical, (""))

                ElseIf Permission_ExitCode = (Label138.Text = "6") Then

                    MsgBox((""), MsgBoxStyle.Critical, (""))

                ElseIf Permission_ExitCode = (Label138.Text = "9") Then

                    MsgBox((""), MsgBoxStyle.Critical, (""))

                ElseIf Permission_ExitCode = (Label138.Text = "8") Then

                    MsgBox((""), MsgBoxStyle.Critical, (""))

                ElseIf Permission_ExitCode = (Label138.Text = "3ı") Then

                    MsgBox((""), MsgBoxStyle.Critical, (""))

                ElseIf Permission_ExitCode = (Label138.Text = "3İ") Then

                    MsgBox((""), MsgBoxStyle.Critical, (""))

                ElseIf Permission_ExitCode = (Label138.Text = "3ĳ") Then

                    MsgBox((""), MsgBoxStyle.Critical, (""))

                ElseIf Permission_ExitCode = (Label138.Text = "3Ĳ") Then

                    MsgBox((""), MsgBoxStyle.Critical, (""))

                ElseIf Permission_ExitCode = (Label138.Text = "3ĵ") Then

                    MsgBox((""), MsgBoxStyle.Critical, (""))

                ElseIf Permission_ExitCode = (Label138.Text = "3ķ") Then

                    MsgBox((""), MsgBoxStyle.Critical, (""))

                Else

                    MsgBox((""), MsgBoxStyle.Critical, (""))

                End If

            Else

                ' With an empty text box the tool is not started at all.
                MainForm2.Show()

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, (""))

        End Try

    End Sub

    Private Sub ShowNoticeAndOpenForm9(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCPTestToolStripMenuItem.Click

        ' MsgBox is modal, so Form9 opens only after the notice is dismissed.
        MsgBox((""), MsgBoxStyle.Information, vbNullString)
        Form9.Show()

    End Sub

    ''' <summary>
    ''' Unlike the other handlers here it carries no Handles clause.
    ''' </summary>
    Private Sub OpenForm20(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Form20.Show()

    End Sub

    ''' <summary>
    ''' Re-evaluated on every Extras click, so the extended configuration item matches whether
    ''' RichTextBox1 is empty at the moment the menu opens.
    ''' </summary>
    Private Sub UpdateExtendedMenuState(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtrasToolStripMenuItem.Click

        If RichTextBox1.TextLength = 0 Then

            ErweiterteKonfigurationToolStripMenuItem.Enabled = False

        Else

            ErweiterteKonfigurationToolStripMenuItem.Enabled = True

        End If

    End Sub

    Private Sub OpenForm21(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErweiterteKonfigurationToolStripMenuItem.Click

        Form21.Show()

    End Sub

    Private Sub OpenForm2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click

        Form2.Show()

    End Sub

    ''' <summary>
    ''' Starts UserPath plus the name read from the INI file, so the shell opens that document with
    ''' its associated program. The inner handler reports the attempted path with the error; the
    ''' outer one catches failures while preparing the INI reader.
    ''' </summary>
    Private Sub OpenUserDocument(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HandbuchÖffnenF1ToolStripMenuItem.Click

        Dim ACI_Handbook As String

        Try

            Dim ACI_File As New IniFile

            ACI_File.Pfad = UserPath & ("8T9tzcq08S")

            Try

                ACI_Handbook = ACI_File.ReadIniValue(("iwAjW90JNr"), ("V3DgIMAXEI"), ("pvX9vKGvJR"), 1024)

                Process.Start(UserPath & ACI_Handbook)

            Catch ex As Exception

                MsgBox(UserPath & ACI_Handbook & ("#įȡ") & ex.Message, MsgBoxStyle.Critical, (""))

            End Try

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, (""))

        End Try

    End Sub

    ''' <summary>
    ''' Fires only when the form itself receives the key, for example when KeyPreview is set; only
    ''' F1 acts, and the inner F1 test repeats the outer one.
    ''' </summary>
    Private Sub HandleHelpKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim ACI_Handbook As String

        If e.KeyCode = Keys.F1 Then

            Dim ACI_File As New IniFile

            ACI_File.Pfad = UserPath & ("8T9tzcq08S")

            Try

                If e.KeyCode = Keys.F1 Then

                    ACI_Handbook = ACI_File.ReadIniValue(("iwAjW90JNr"), ("V3DgIMAXEI"), ("pvX9vKGvJR"), 1024)

                    Process.Start(UserPath & ACI_Handbook)

                End If

            Catch ex As Exception

                MsgBox(UserPath & ACI_Handbook & ("#įȡ") & ex.Message, MsgBoxStyle.Critical, (""))

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Reads the same INI section and key as the handbook handlers, so it starts the same file they
    ''' do.
    ''' </summary>
    Private Sub OnRemoteSupportClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TASRemoteSupportStartenToolStripMenuItem.Click

        Dim ACI_Handbook As String

        Dim ACI_File As New IniFile

        ACI_File.Pfad = UserPath & ("8T9tzcq08S")

        Try

            ACI_Handbook = ACI_File.ReadIniValue(("iwAjW90JNr"), ("V3DgIMAXEI"), ("pvX9vKGvJR"), 1024)

            Process.Start(UserPath & ACI_Handbook)

        Catch ex As Exception

            MsgBox(UserPath & ACI_Handbook & ("#įȡ") & ex.Message, MsgBoxStyle.Critical, (""))

        End Try

    End Sub

End Class
