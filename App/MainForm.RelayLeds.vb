' Each tick of Timer4 mirrors 32 relay flags from an INI file onto this form and onto PartnerForm.
' The file under UserPath is re-read on every tick. Each flag exactly equal to "1" shows a red LED
' in a PictureBox and disables a matching CheckBox on PartnerForm; any other value shows a green
' LED and enables it. The only state involved is the controls themselves and the file, so the
' display can lag the file by at most one timer interval. A failure anywhere stops Timer4 and
' shows the error, after which the LEDs stay at their last drawn state.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the UI thread as the Timer4.Tick handler, so control updates need no Invoke. It
    ''' reads all 32 values first and only then touches any control, so a read failure leaves every
    ''' LED and checkbox unchanged for that tick. A failure while controls are being updated leaves
    ''' the earlier relays updated and the later ones as before.
    ''' </summary>
    Private Sub UpdateRelayLeds(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Try
            ' A new IniFile is built on every tick rather than kept in a field, so edits made to
            ' the file by another process are picked up on the next tick without any reload step.
            Dim relayIni As New IniFile

            ' UserPath is joined by plain concatenation, so it must already end with a path
            ' separator. For example, a UserPath of "C:\Data\" gives
            ' "C:\Data\Link_R\relaisserver.ini", while "C:\Data" would give
            ' "C:\DataLink_R\relaisserver.ini".
            relayIni.Pfad = UserPath & "Link_R\relaisserver.ini"
            ' All 32 reads use the same section and the same default and size arguments, and
            ' differ only in the number inside the key name "Relais<N>aktiv". A missing key
            ' therefore yields the empty default, which the checks below treat like any other
            ' value that is not "1".
            Dim R1 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais1aktiv", "", 1024)
            Dim R2 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais2aktiv", "", 1024)
            Dim R3 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais3aktiv", "", 1024)
            Dim R4 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais4aktiv", "", 1024)
            Dim R5 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais5aktiv", "", 1024)
            Dim R6 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais6aktiv", "", 1024)
            Dim R7 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais7aktiv", "", 1024)
            Dim R8 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais8aktiv", "", 1024)
            Dim R9 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais9aktiv", "", 1024)
            Dim R10 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais10aktiv", "", 1024)
            Dim R11 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais11aktiv", "", 1024)
            Dim R12 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais12aktiv", "", 1024)
            Dim R13 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais13aktiv", "", 1024)
            Dim R14 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais14aktiv", "", 1024)
            Dim R15 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais15aktiv", "", 1024)
            Dim R16 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais16aktiv", "", 1024)

            ' Relays 17 to 32 follow the same key pattern. The gap in the listing has no effect on
            ' behavior.
            Dim R17 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais17aktiv", "", 1024)
            Dim R18 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais18aktiv", "", 1024)
            Dim R19 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais19aktiv", "", 1024)
            Dim R20 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais20aktiv", "", 1024)
            Dim R21 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais21aktiv", "", 1024)
            Dim R22 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais22aktiv", "", 1024)
            Dim R23 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais23aktiv", "", 1024)
            Dim R24 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais24aktiv", "", 1024)
            Dim R25 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais25aktiv", "", 1024)
            Dim R26 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais26aktiv", "", 1024)
            Dim R27 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais27aktiv", "", 1024)
            Dim R28 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais28aktiv", "", 1024)
            Dim R29 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais29aktiv", "", 1024)
            Dim R30 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais30aktiv", "", 1024)
            Dim R31 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais31aktiv", "", 1024)
            Dim R32 As String = relayIni.ReadIniValue("Relais Telegrammschnittstelle", "Relais32aktiv", "", 1024)


            ' The test is an exact, case-sensitive string comparison, so only "1" counts as
            ' active. Values such as " 1", "01", "true" or an empty string all take the green
            ' branch. Relay N maps to PictureBox(68 - N) and PartnerForm.CheckBox(50 - N). For
            ' example, relay 1 uses PictureBox67 and CheckBox49, and relay 32 uses PictureBox36
            ' and CheckBox18.
            If R1 = "1" Then
                ' The image is assigned on every tick even when the state has not changed, so the
                ' LED always reflects the latest read rather than only the latest change.
                PictureBox67.Image = App.Properties.ImageResources.LED_rot
                ' Disabling the matching checkbox on PartnerForm keeps the user from toggling it
                ' while this relay's flag is "1". This relies on PartnerForm and its controls
                ' being reachable whenever this timer runs.
                PartnerForm.CheckBox49.Enabled = False
            ElseIf R1 <> "1" Then
                PictureBox67.Image = App.Properties.ImageResources.LED_grün
                ' Re-enabling here means a checkbox becomes usable again on the first tick after
                ' its flag stops being "1", including when the key is removed from the file.
                PartnerForm.CheckBox49.Enabled = True
            End If

            If R2 = "1" Then
                PictureBox66.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox48.Enabled = False
            ElseIf R2 <> "1" Then
                PictureBox66.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox48.Enabled = True
            End If

            If R3 = "1" Then
                PictureBox65.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox47.Enabled = False
            ElseIf R3 <> "1" Then
                PictureBox65.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox47.Enabled = True
            End If

            If R4 = "1" Then
                PictureBox64.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox46.Enabled = False
            ElseIf R4 <> "1" Then
                PictureBox64.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox46.Enabled = True
            End If

            If R5 = "1" Then
                PictureBox63.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox45.Enabled = False
            ElseIf R5 <> "1" Then
                PictureBox63.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox45.Enabled = True
            End If

            If R6 = "1" Then
                PictureBox62.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox44.Enabled = False
            ElseIf R6 <> "1" Then
                PictureBox62.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox44.Enabled = True
            End If

            If R7 = "1" Then
                PictureBox61.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox43.Enabled = False
            ElseIf R7 <> "1" Then
                PictureBox61.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox43.Enabled = True
            End If

            ' Relay 8 follows the same pattern as the ones above: PictureBox60 (68 - 8) and
            ' CheckBox42 (50 - 8).
            If R8 = "1" Then
                PictureBox60.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox42.Enabled = False
            ElseIf R8 <> "1" Then
                PictureBox60.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox42.Enabled = True
            End If

            If R9 = "1" Then
                PictureBox59.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox41.Enabled = False
            ElseIf R9 <> "1" Then
                PictureBox59.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox41.Enabled = True
            End If

            If R10 = "1" Then
                PictureBox58.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox40.Enabled = False
            ElseIf R10 <> "1" Then
                PictureBox58.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox40.Enabled = True
            End If

            If R11 = "1" Then
                PictureBox57.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox39.Enabled = False
            ElseIf R11 <> "1" Then
                PictureBox57.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox39.Enabled = True
            End If

            If R12 = "1" Then
                PictureBox56.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox38.Enabled = False
            ElseIf R12 <> "1" Then
                PictureBox56.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox38.Enabled = True
            End If

            If R13 = "1" Then
                PictureBox55.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox37.Enabled = False
            ElseIf R13 <> "1" Then
                PictureBox55.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox37.Enabled = True
            End If

            If R14 = "1" Then
                PictureBox54.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox36.Enabled = False
            ElseIf R14 <> "1" Then
                PictureBox54.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox36.Enabled = True
            End If

            If R15 = "1" Then
                PictureBox53.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox35.Enabled = False
            ElseIf R15 <> "1" Then
                PictureBox53.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox35.Enabled = True
            End If

            If R16 = "1" Then
                PictureBox52.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox34.Enabled = False
            ElseIf R16 <> "1" Then
                PictureBox52.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox34.Enabled = True
            End If

            ' From relay 17 on, the pairing continues unchanged, with PictureBox51 and CheckBox33.
            ' The PictureBox and CheckBox numbers keep descending by one per relay.
            If R17 = "1" Then
                PictureBox51.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox33.Enabled = False
            ElseIf R17 <> "1" Then
                PictureBox51.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox33.Enabled = True
            End If

            If R18 = "1" Then
                PictureBox50.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox32.Enabled = False
            ElseIf R18 <> "1" Then
                PictureBox50.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox32.Enabled = True
            End If

            If R19 = "1" Then
                PictureBox49.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox31.Enabled = False
            ElseIf R19 <> "1" Then
                PictureBox49.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox31.Enabled = True
            End If

            If R20 = "1" Then
                PictureBox48.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox30.Enabled = False
            ElseIf R20 <> "1" Then
                PictureBox48.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox30.Enabled = True
            End If

            If R21 = "1" Then
                PictureBox47.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox29.Enabled = False
            ElseIf R21 <> "1" Then
                PictureBox47.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox29.Enabled = True
            End If

            If R22 = "1" Then
                PictureBox46.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox28.Enabled = False
            ElseIf R22 <> "1" Then
                PictureBox46.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox28.Enabled = True
            End If

            If R23 = "1" Then
                PictureBox45.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox27.Enabled = False
            ElseIf R23 <> "1" Then
                PictureBox45.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox27.Enabled = True
            End If

            ' Relay 24 uses PictureBox44 and CheckBox26, which keeps the 68 - N and 50 - N rule.
            If R24 = "1" Then
                PictureBox44.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox26.Enabled = False
            ElseIf R24 <> "1" Then
                PictureBox44.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox26.Enabled = True
            End If

            If R25 = "1" Then
                PictureBox43.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox25.Enabled = False
            ElseIf R25 <> "1" Then
                PictureBox43.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox25.Enabled = True
            End If

            If R26 = "1" Then
                PictureBox42.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox24.Enabled = False
            ElseIf R26 <> "1" Then
                PictureBox42.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox24.Enabled = True
            End If

            If R27 = "1" Then
                PictureBox41.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox23.Enabled = False
            ElseIf R27 <> "1" Then
                PictureBox41.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox23.Enabled = True
            End If

            If R28 = "1" Then
                PictureBox40.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox22.Enabled = False
            ElseIf R28 <> "1" Then
                PictureBox40.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox22.Enabled = True
            End If

            If R29 = "1" Then
                PictureBox39.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox21.Enabled = False
            ElseIf R29 <> "1" Then
                PictureBox39.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox21.Enabled = True
            End If

            If R30 = "1" Then
                PictureBox38.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox20.Enabled = False
            ElseIf R30 <> "1" Then
                PictureBox38.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox20.Enabled = True
            End If

            If R31 = "1" Then
                PictureBox37.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox19.Enabled = False
            ElseIf R31 <> "1" Then
                PictureBox37.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox19.Enabled = True
            End If

            ' Relay 32 is the last entry and uses the lowest numbers in the block, PictureBox36
            ' and CheckBox18. Adding a relay 33 under the same rule would mean PictureBox35 and
            ' CheckBox17.
            If R32 = "1" Then
                PictureBox36.Image = App.Properties.ImageResources.LED_rot
                PartnerForm.CheckBox18.Enabled = False
            ElseIf R32 <> "1" Then
                ' The green branch for the final relay ends the tick. Nothing is written back to
                ' the INI file, so this handler only reads the relay state and never changes it.
                PictureBox36.Image = App.Properties.ImageResources.LED_grün
                PartnerForm.CheckBox18.Enabled = True
            End If
        Catch exception As Exception
            ' The timer is stopped before the message box is shown. MsgBox runs a modal message
            ' loop in which WinForms timer ticks are still dispatched, so leaving the timer
            ' running would re-enter this handler and stack a new error box on every interval.
            ' Nothing in this method restarts Timer4.
            Timer4.Stop()
            ' The box uses the critical icon, an empty title and only the exception message, so
            ' the stack trace and the failing relay number are not shown.
            MsgBox(exception.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub
End Class
