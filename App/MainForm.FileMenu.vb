' Handles the main form's startup, shutdown and File menu. Loading runs one-time setup and
' attaches tooltips. The menu handlers treat a non-empty RichTextBox1 as an open record, so
' opening a file, closing the form and closing a record ask for confirmation only in that case.
' The data-transfer entry fills Form17's text before deciding whether Form17 or Form3 is shown.
' Timer1 is switched on by the save-as and transfer handlers.
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are declared WithEvents so that Handles clauses in this class can attach
    ''' handlers to these controls.
    ''' </summary>
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents PictureBox79 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents PictureBox80 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents PictureBox92 As System.Windows.Forms.PictureBox
    Friend WithEvents Label189 As System.Windows.Forms.Label

    Private Property Stream As Stream

    ''' <summary>
    ''' Runs once when the form loads. The helper calls execute in the order listed, before any
    ''' tooltip is assigned.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadUserPath()
        ApplyControlVisibility()
        CheckForUpdate()
        ' The expert-view item starts disabled, so the user cannot toggle the expert tab until
        ' other code enables it again.
        ExpertenAnsichtToolStripMenuItem.Enabled = False
        ' KeyPreview lets the form receive key events before the focused control does.
        KeyPreview = True
        Timer3.Start()
        DeleteTempFile()
        DeleteCacheFiles()
        ' The version comes from the assembly's product version. The title bar set at the end of
        ' this method uses the same value.
        Label159.Text = "Version: " & Application.ProductVersion
        LaunchEditor()
        ' Each ToolTip component is bound to exactly one control. The German texts describe the
        ' action, for example that Button9 returns the tree to its original size.
        ToolTip2.SetToolTip(Button9, "Der Baum wird auf ursprüngliche Größe zurückgebracht")
        ToolTip3.SetToolTip(Button16, "Vergrößert die Ästchen auf 100 %")
        ToolTip4.SetToolTip(Button8, "Vergrößert die Ästchen und beide Aststücke auf 100 %")
        ToolTip5.SetToolTip(Button17, "Vergrößert die Äste oberhalb des Einschnittes auf 100 %")
        ToolTip6.SetToolTip(Button18, "Vergrößert die Äste unterhalb des Einschnittes auf 100 %")
        ToolTip7.SetToolTip(PictureBox68, "Nutzen Sie diesen Button um einen Quotenschnitt vorzunehmen.")
        ToolTip8.SetToolTip(PictureBox69, "Nutzen Sie diesen Button um einen Quotenschnitt vorzunehmen.")
        ToolTip9.SetToolTip(PictureBox70, "Nutzen Sie diesen Button um einen Quotenschnitt vorzunehmen.")
        ToolTip10.SetToolTip(PictureBox71, "Nutzen Sie diesen Button um einen Quotenschnitt vorzunehmen.")
        ToolTip11.SetToolTip(PictureBox72, "Nutzen Sie diesen Button um einen Quotenschnitt vorzunehmen.")
        ToolTip12.SetToolTip(PictureBox73, "Nutzen Sie diesen Button um einen Quotenschnitt vorzunehmen.")
        ToolTip13.SetToolTip(PictureBox74, "Nutzen Sie diesen Button um einen Quotenschnitt vorzunehmen.")
        ToolTip14.SetToolTip(PictureBox75, "Nutzen Sie diesen Button um einen Quotenschnitt vorzunehmen.")
        ToolTip15.SetToolTip(PictureBox76, "Nutzen Sie diesen Button um einen Quotenschnitt vorzunehmen.")
        ToolTip16.SetToolTip(PictureBox77, "Nutzen Sie diesen Button um einen Quotenschnitt vorzunehmen.")
        ToolTip17.SetToolTip(Button7, "Diese Befehlen drehen den Baum nach links.")
        ToolTip18.SetToolTip(Button10, "Diese Befehlen drehen den Baum nach rechts.")
        ToolTip19.SetToolTip(Button11, "Diese Befehlen drehen den Baum nach links.")
        ToolTip20.SetToolTip(Button12, "Diese Befehlen drehen den Baum nach rechts.")
        ToolTip21.SetToolTip(Button13, "Diese Befehlen drehen den Baum nach links.")
        ToolTip22.SetToolTip(Button14, "Diese Befehlen drehen den Baum nach rechts.")
        ToolTip23.SetToolTip(Button25, "Diese Befehlen drehen den Baum nach links.")
        ToolTip24.SetToolTip(Button26, "Diese Befehlen drehen den Baum nach rechts.")
        ToolTip25.SetToolTip(PictureBox1, "Nutzen Sie diesen Button um einen Quotenschnitt vorzunehmen.")
        ToolTip26.SetToolTip(PictureBox2, "Nutzen Sie diesen Button um einen Quotenschnitt vorzunehmen.")
        ToolTip27.SetToolTip(PictureBox78, "Nutzen Sie diesen Button um die Begrünung koplett zu entfernen.")
        ToolTip28.SetToolTip(Button28, "Diese Befehlen drehen den Baum nach links.")
        ToolTip29.SetToolTip(Button29, "Diese Befehlen drehen den Baum nach rechts.")
        ToolTip30.SetToolTip(PictureBox79, "Nutzen Sie diesen Button um einen Quotenschnitt vorzunehmen.")
        Me.Text = "OBDAVIO Schnittmuster - Version " & Application.ProductVersion
    End Sub

    ''' <summary>
    ''' Closing with text in RichTextBox1 asks whether the displayed record should be discarded.
    ''' DefaultButton2 makes No the default, so pressing Enter keeps the form open.
    ''' </summary>
    Private Sub OnFormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If RichTextBox1.TextLength > 0 Then
            If MsgBox("Soll der aktuell angezeigte Datensatz gelöscht werden?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation Or MsgBoxStyle.DefaultButton2, "OBDAVIO-Schnittmuster beenden?") = MsgBoxResult.Yes Then
                ' On Yes, processes are killed and the form is disposed. End then stops the
                ' application at once rather than returning to the normal closing sequence.
                KillProcesses()
                Dispose()
                End
            Else
                ' Cancelling the close keeps the form and its record unchanged.
                e.Cancel = True
            End If
        Else
            ' With no record, no question is asked. Cleanup runs directly, and unlike the Yes
            ' branch, End is not called.
            KillProcesses()
            Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Runs each time the File menu is clicked, so the Close record item is enabled exactly when
    ''' RichTextBox1 holds text.
    ''' </summary>
    Private Sub UpdateCloseRecordMenu(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateiToolStripMenuItem.Click
        If RichTextBox1.TextLength = 0 Then
            DatensatzSchließenToolStripMenuItem.Enabled = False
        Else
            DatensatzSchließenToolStripMenuItem.Enabled = True
        End If
    End Sub

    Private Sub OnNewClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuToolStripMenuItem.Click
        ' New record handling is left entirely to PromptSave.
        PromptSave()
    End Sub

    Private Sub OnOpenClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖffnenToolStripMenuItem.Click
        ' The question appears only when a record is shown. Answering No leaves everything as it
        ' was and opens nothing.
        If RichTextBox1.TextLength > 0 Then
            If MsgBox("Soll der aktuell angezeigte Datensatz gelöscht werden?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "Neuer Datensatz") = MsgBoxResult.Yes Then
                OpenConfigFile()
            End If
        Else
            OpenConfigFile()
        End If
    End Sub

    Private Sub OnSaveAsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernUnterToolStripMenuItem.Click
        ' Timer1 ends up enabled in either case before RunExternalTool runs. The check only skips
        ' assigning a value it already has.
        If Timer1.Enabled = False Then
            Timer1.Enabled = True
        End If
        RunExternalTool()
    End Sub

    Private Sub OnDataTransferClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatentransferToolStripMenuItem.Click
        ' Form17's text is cleared first, so the later length test reflects only what
        ' BuildValidationReport writes this time.
        Form17.RichTextBox1.Clear()

        ' This block applies only when a record exists and Timer1 is still off. It starts the
        ' timer, turns a white text box light gray and clears CheckBox1. If Timer1 is already
        ' running, none of this repeats.
        If RichTextBox1.TextLength > 0 And Timer1.Enabled = False Then
            Timer1.Enabled = True

            If RichTextBox1.BackColor = Color.White Then
                RichTextBox1.BackColor = Color.LightGray
            End If

            If CheckBox1.Checked = True Then
                CheckBox1.Checked = False
            End If
        End If

        ' An empty record leads straight to Form3. Otherwise the report is built, and Form17 is
        ' shown only if the report produced text, so an empty report also ends at Form3.
        If RichTextBox1.TextLength = 0 Then
            Form3.Show()
        Else
            BuildValidationReport()
            If Form17.RichTextBox1.TextLength = 0 Then
                Form3.Show()
            Else
                Form17.Show()
            End If
        End If

    End Sub

    Private Sub OnCloseRecordClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatensatzSchließenToolStripMenuItem.Click
        ' Closing the current record is left to ConfirmReset.
        ConfirmReset()
    End Sub

    Private Sub OnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        ' Close raises FormClosing, so exiting from the menu passes through the same confirmation
        ' as closing the window.
        Close()
    End Sub

    Private Sub OnExpertViewToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpertenAnsichtToolStripMenuItem.Click
        ' The check state is flipped here by hand. The tab is then added when checked and removed
        ' when unchecked, and each time it is re-added it goes to the end of TabControl1's pages.
        ExpertenAnsichtToolStripMenuItem.Checked = Not ExpertenAnsichtToolStripMenuItem.Checked
        If ExpertenAnsichtToolStripMenuItem.Checked = True Then
            TabControl1.TabPages.Add(TabPage1)
        Else
            TabControl1.TabPages.Remove(TabPage1)
        End If
    End Sub

End Class
