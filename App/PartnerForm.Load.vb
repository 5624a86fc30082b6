' Sets up the partner options dialog when it opens. It reads five values from a settings file
' under the user path and uses them to decide which of TabPage2 to TabPage6 stay visible. It then
' copies the option tokens found in MainForm's TextBox36 into the check boxes on those pages. All
' its state comes from MainForm: UserPath gives the file location, and TextBox36 gives the option
' string. MainForm must therefore hold a valid path and its current options before this form is
' loaded. The handler only ever sets boxes to checked.
Partial Public Class PartnerForm
    Inherits Form

    ''' <summary>
    ''' Runs once, when the Form.Load event fires, which happens before the dialog is first shown.
    ''' It has two independent phases. The first reads the settings file and prunes tab pages. The
    ''' second scans the option string and ticks matching check boxes. Neither phase reads what the
    ''' other produced, so their order could be swapped without changing the result. Nothing is
    ''' returned. Every effect is on this form's controls: tab pages removed and Checked flags set
    ''' to True.
    ''' </summary>
    Private Sub LoadPartnerSettings(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'OBDAVIO-Conf.exe.config Einstellungen einlesen:

        Dim configFile As New IniFile 'OBDAVIO-Conf config-Datei auslesen
        ' The file path is MainForm.UserPath joined directly to a decoded relative name with the
        ' string + operator. No separator is inserted, so any separator that is needed must
        ' already be at the end of UserPath or at the start of the decoded part. The same IniFile
        ' object serves all five reads that follow, so Pfad must be set before the first
        ' ReadIniValue call.
        configFile.Pfad = MainForm.UserPath + StringLookup.Decode("Ľϕ\ľάζlǰίψÑѲͬ͸ͰήͬѴ̀ϷÖ")
        ' In all five reads, the second and third arguments are the same decoded strings and the
        ' last argument is 1024. Only the first argument changes between calls, so the five
        ' settings differ just by that one value. The result is kept as a plain string and
        ' compared later, not parsed. This first value decides whether TabPage2 stays.
        Dim SettingATQC As String = configFile.ReadIniValue(StringLookup.Decode("ţϤ"), StringLookup.Decode("LŴɂͦѳ"), StringLookup.Decode(""), 1024)
        ' Same lookup pattern with a different first argument. The result only decides whether
        ' TabPage3 is kept.
        Dim SettingBEP As String = configFile.ReadIniValue(StringLookup.Decode("ţϤǎǟ"), StringLookup.Decode("LŴɂͦѳ"), StringLookup.Decode(""), 1024)
        ' Same lookup pattern again. The result only decides whether TabPage4 is kept.
        Dim SettingARC As String = configFile.ReadIniValue(StringLookup.Decode("ţϤɕɶǞ"), StringLookup.Decode("LŴɂͦѳ"), StringLookup.Decode(""), 1024)
        ' The value is held in SettingCHK, although the matching removal line is commented "CK".
        ' It only decides whether TabPage5 is kept.
        Dim SettingCHK As String = configFile.ReadIniValue(StringLookup.Decode("ţϤɔɯǵ"), StringLookup.Decode("LŴɂͦѳ"), StringLookup.Decode(""), 1024)
        ' Last of the five reads; the result decides whether TabPage6 is kept. In each removal
        ' below, the value is compared with a decoded string, and on equality the page is removed
        ' from TabControl1.TabPages. TabPage1 is never touched, so it always remains. Remove works
        ' by reference, so the five removals do not depend on each other's order. A removed page
        ' is only detached from the tab strip, not disposed. Its check boxes still exist, so the
        ' later lines still set them even when their page is hidden.
        Dim SettingNCS As String = configFile.ReadIniValue(StringLookup.Decode("ţϤɒɷ"), StringLookup.Decode("LŴɂͦѳ"), StringLookup.Decode(""), 1024)

        'ATQC:
        If SettingATQC = StringLookup.Decode("") Then TabControl1.TabPages.Remove(TabPage2)
        'BEP:
        If SettingBEP = StringLookup.Decode("") Then Me.TabControl1.TabPages.Remove(TabPage3)
        'ARC:
        If SettingARC = StringLookup.Decode("") Then Me.TabControl1.TabPages.Remove(TabPage4)
        'CK:
        If SettingCHK = StringLookup.Decode("") Then Me.TabControl1.TabPages.Remove(TabPage5)
        'NCS:
        If SettingNCS = StringLookup.Decode("") Then TabControl1.TabPages.Remove(TabPage6)

        'checkboxen nach den Einstellungen aus OBDAVIO-Conf.exe.config abhaken:
        Dim OptionsText As String = StringLookup.Decode("-") & My.Forms.MainForm.TextBox36.Text & StringLookup.Decode("-")
        '-----Alpha-Optionen: 
        '-M/MS: 
        If OptionsText.Contains(StringLookup.Decode("/Ĳȭ")) Then CheckBox49.Checked = True
        ' OptionsText is TextBox36's text with the same decoded string added before and after it.
        ' If a search token begins or ends with that string, it can then match at the very start
        ' or end of the text, just as it would in the middle. String.Contains is an ordinal,
        ' case-sensitive substring test, so each token must appear with exactly the same
        ' characters and case. Each line is tested on its own, and a box is never set back to
        ' False. A box that was already checked stays checked whether or not its token is present.
        If OptionsText.Contains(StringLookup.Decode("/ĳȭ")) Then CheckBox48.Checked = True
        ' Because each test is a plain substring search, one piece of option text can tick several
        ' boxes if the tokens overlap. No check depends on the result of an earlier one.
        If OptionsText.Contains(StringLookup.Decode("/İȭ")) Then CheckBox47.Checked = True
        ' Last of the four boxes in this block. It runs downward from CheckBox49 to CheckBox46, so
        ' lower box numbers follow later in the option list.
        If OptionsText.Contains(StringLookup.Decode("/ıȭ")) Then CheckBox46.Checked = True
        '-RK: 
        If OptionsText.Contains(StringLookup.Decode("/Ķȭ")) Then CheckBox45.Checked = True
        ' The RK block carries on the same downward numbering with six boxes, CheckBox45 to
        ' CheckBox40, one token per box.
        If OptionsText.Contains(StringLookup.Decode("/ķȭ")) Then CheckBox44.Checked = True
        If OptionsText.Contains(StringLookup.Decode("/Ĵȭ")) Then CheckBox43.Checked = True
        If OptionsText.Contains(StringLookup.Decode("/ĵȭ")) Then CheckBox42.Checked = True
        If OptionsText.Contains(StringLookup.Decode("/ĺȭ")) Then CheckBox41.Checked = True
        ' CheckBox40 ends the RK block. The next block starts at CheckBox39, so the numbering has
        ' no gap between blocks.
        If OptionsText.Contains(StringLookup.Decode("/Ļȭ")) Then CheckBox40.Checked = True
        '-SK: 
        If OptionsText.Contains(StringLookup.Decode("(ĲȲ̭")) Then CheckBox39.Checked = True
        ' The SK block covers 22 boxes, from CheckBox39 down to CheckBox18. With the four M/MS
        ' boxes and the six RK boxes, the three blocks fill CheckBox49 through CheckBox18 with no
        ' gaps, 32 boxes in all. Each token is tested independently, in the same way as above.
        If OptionsText.Contains(StringLookup.Decode("(Ĳȳ̭")) Then CheckBox38.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(ĲȰ̭")) Then CheckBox37.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(Ĳȱ̭")) Then CheckBox36.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(Ĳȶ̭")) Then CheckBox35.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(Ĳȷ̭")) Then CheckBox34.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(Ĳȴ̭")) Then CheckBox33.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(Ĳȵ̭")) Then CheckBox32.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(ĲȺ̭")) Then CheckBox31.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(ĲȻ̭")) Then CheckBox30.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(ıȲ̭")) Then CheckBox29.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(ıȳ̭")) Then CheckBox28.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(ıȰ̭")) Then CheckBox27.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(ıȱ̭")) Then CheckBox26.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(ıȶ̭")) Then CheckBox25.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(ıȷ̭")) Then CheckBox24.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(ıȴ̭")) Then CheckBox23.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(ıȵ̭")) Then CheckBox22.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(ıȺ̭")) Then CheckBox21.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(ıȻ̭")) Then CheckBox20.Checked = True
        If OptionsText.Contains(StringLookup.Decode("(İȲ̭")) Then CheckBox19.Checked = True
        ' CheckBox18 is the last box of this numbered series. From here on, the boxes are named
        ' PartnerNCheckBox with their own zero-based index.
        If OptionsText.Contains(StringLookup.Decode("(İȳ̭")) Then CheckBox18.Checked = True
        '-PR: 
        If OptionsText.Contains(StringLookup.Decode("4Œȳ̭")) Then Partner1CheckBox0.Checked = True
        ' The PR block maps 32 tokens in order onto Partner1CheckBox0 to Partner1CheckBox31, one
        ' token per box. The four blocks after it repeat this shape, one per PartnerN set of
        ' boxes. To add or remove an option, edit the token in the same line as its box, because
        ' the code never derives the box from the token.
        If OptionsText.Contains(StringLookup.Decode("5Œȳ̭")) Then Partner1CheckBox1.Checked = True
        If OptionsText.Contains(StringLookup.Decode("6Œȳ̭")) Then Partner1CheckBox2.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Œȳ̭")) Then Partner1CheckBox3.Checked = True
        If OptionsText.Contains(StringLookup.Decode("0Œȳ̭")) Then Partner1CheckBox4.Checked = True
        If OptionsText.Contains(StringLookup.Decode("1Œȳ̭")) Then Partner1CheckBox5.Checked = True
        If OptionsText.Contains(StringLookup.Decode("2Œȳ̭")) Then Partner1CheckBox6.Checked = True
        If OptionsText.Contains(StringLookup.Decode("3Œȳ̭")) Then Partner1CheckBox7.Checked = True
        If OptionsText.Contains(StringLookup.Decode("<Œȳ̭")) Then Partner1CheckBox8.Checked = True
        If OptionsText.Contains(StringLookup.Decode("=Œȳ̭")) Then Partner1CheckBox9.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ĵɒ̳Э")) Then Partner1CheckBox10.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ĵɒ̳Э")) Then Partner1CheckBox11.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ķɒ̳Э")) Then Partner1CheckBox12.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ķɒ̳Э")) Then Partner1CheckBox13.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4İɒ̳Э")) Then Partner1CheckBox14.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ıɒ̳Э")) Then Partner1CheckBox15.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ĳɒ̳Э")) Then Partner1CheckBox16.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ĳɒ̳Э")) Then Partner1CheckBox17.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ļɒ̳Э")) Then Partner1CheckBox18.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ľɒ̳Э")) Then Partner1CheckBox19.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ĵɒ̳Э")) Then Partner1CheckBox20.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ĵɒ̳Э")) Then Partner1CheckBox21.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ķɒ̳Э")) Then Partner1CheckBox22.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ķɒ̳Э")) Then Partner1CheckBox23.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7İɒ̳Э")) Then Partner1CheckBox24.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ıɒ̳Э")) Then Partner1CheckBox25.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ĳɒ̳Э")) Then Partner1CheckBox26.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ĳɒ̳Э")) Then Partner1CheckBox27.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ļɒ̳Э")) Then Partner1CheckBox28.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ľɒ̳Э")) Then Partner1CheckBox29.Checked = True
        If OptionsText.Contains(StringLookup.Decode("6Ĵɒ̳Э")) Then Partner1CheckBox30.Checked = True
        ' Partner1CheckBox31 closes the first 32-box set. The same 32-line layout repeats for the
        ' Partner2 boxes.
        If OptionsText.Contains(StringLookup.Decode("6ĵɒ̳Э")) Then Partner1CheckBox31.Checked = True
        '-sQ/sM/sR/sL: 
        If OptionsText.Contains(StringLookup.Decode("4ŒȰ̭")) Then Partner2CheckBox0.Checked = True
        ' This block fills Partner2CheckBox0 to Partner2CheckBox31 in the same index order as the
        ' Partner1 block. Only the token strings differ, so a box is ticked here independently of
        ' the same-numbered Partner1 box.
        If OptionsText.Contains(StringLookup.Decode("5ŒȰ̭")) Then Partner2CheckBox1.Checked = True
        If OptionsText.Contains(StringLookup.Decode("6ŒȰ̭")) Then Partner2CheckBox2.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ŒȰ̭")) Then Partner2CheckBox3.Checked = True
        If OptionsText.Contains(StringLookup.Decode("0ŒȰ̭")) Then Partner2CheckBox4.Checked = True
        If OptionsText.Contains(StringLookup.Decode("1ŒȰ̭")) Then Partner2CheckBox5.Checked = True
        If OptionsText.Contains(StringLookup.Decode("2ŒȰ̭")) Then Partner2CheckBox6.Checked = True
        If OptionsText.Contains(StringLookup.Decode("3ŒȰ̭")) Then Partner2CheckBox7.Checked = True
        If OptionsText.Contains(StringLookup.Decode("<ŒȰ̭")) Then Partner2CheckBox8.Checked = True
        If OptionsText.Contains(StringLookup.Decode("=ŒȰ̭")) Then Partner2CheckBox9.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ĵɒ̰Э")) Then Partner2CheckBox10.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ĵɒ̰Э")) Then Partner2CheckBox11.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ķɒ̰Э")) Then Partner2CheckBox12.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ķɒ̰Э")) Then Partner2CheckBox13.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4İɒ̰Э")) Then Partner2CheckBox14.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ıɒ̰Э")) Then Partner2CheckBox15.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ĳɒ̰Э")) Then Partner2CheckBox16.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ĳɒ̰Э")) Then Partner2CheckBox17.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ļɒ̰Э")) Then Partner2CheckBox18.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ľɒ̰Э")) Then Partner2CheckBox19.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ĵɒ̰Э")) Then Partner2CheckBox20.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ĵɒ̰Э")) Then Partner2CheckBox21.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ķɒ̰Э")) Then Partner2CheckBox22.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ķɒ̰Э")) Then Partner2CheckBox23.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7İɒ̰Э")) Then Partner2CheckBox24.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ıɒ̰Э")) Then Partner2CheckBox25.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ĳɒ̰Э")) Then Partner2CheckBox26.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ĳɒ̰Э")) Then Partner2CheckBox27.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ļɒ̰Э")) Then Partner2CheckBox28.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ľɒ̰Э")) Then Partner2CheckBox29.Checked = True
        If OptionsText.Contains(StringLookup.Decode("6Ĵɒ̰Э")) Then Partner2CheckBox30.Checked = True
        ' Partner2CheckBox31 ends the second set. No box is ever cleared here, so the final state
        ' is the boxes' earlier state plus the ticks added by this handler.
        If OptionsText.Contains(StringLookup.Decode("6ĵɒ̰Э")) Then Partner2CheckBox31.Checked = True
        '-sQP/sMP/sRP/sLP: 
        If OptionsText.Contains(StringLookup.Decode("4Œȱ̭")) Then Partner3CheckBox0.Checked = True
        ' This block fills Partner3CheckBox0 to Partner3CheckBox31, one token per box, with the
        ' same independent substring test and nothing ever unchecked.
        If OptionsText.Contains(StringLookup.Decode("5Œȱ̭")) Then Partner3CheckBox1.Checked = True
        If OptionsText.Contains(StringLookup.Decode("6Œȱ̭")) Then Partner3CheckBox2.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Œȱ̭")) Then Partner3CheckBox3.Checked = True
        If OptionsText.Contains(StringLookup.Decode("0Œȱ̭")) Then Partner3CheckBox4.Checked = True
        If OptionsText.Contains(StringLookup.Decode("1Œȱ̭")) Then Partner3CheckBox5.Checked = True
        If OptionsText.Contains(StringLookup.Decode("2Œȱ̭")) Then Partner3CheckBox6.Checked = True
        If OptionsText.Contains(StringLookup.Decode("3Œȱ̭")) Then Partner3CheckBox7.Checked = True
        If OptionsText.Contains(StringLookup.Decode("<Œȱ̭")) Then Partner3CheckBox8.Checked = True
        If OptionsText.Contains(StringLookup.Decode("=Œȱ̭")) Then Partner3CheckBox9.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ĵɒ̱Э")) Then Partner3CheckBox10.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ĵɒ̱Э")) Then Partner3CheckBox11.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ķɒ̱Э")) Then Partner3CheckBox12.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ķɒ̱Э")) Then Partner3CheckBox13.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4İɒ̱Э")) Then Partner3CheckBox14.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ıɒ̱Э")) Then Partner3CheckBox15.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ĳɒ̱Э")) Then Partner3CheckBox16.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ĳɒ̱Э")) Then Partner3CheckBox17.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ļɒ̱Э")) Then Partner3CheckBox18.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ľɒ̱Э")) Then Partner3CheckBox19.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ĵɒ̱Э")) Then Partner3CheckBox20.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ĵɒ̱Э")) Then Partner3CheckBox21.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ķɒ̱Э")) Then Partner3CheckBox22.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ķɒ̱Э")) Then Partner3CheckBox23.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7İɒ̱Э")) Then Partner3CheckBox24.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ıɒ̱Э")) Then Partner3CheckBox25.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ĳɒ̱Э")) Then Partner3CheckBox26.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ĳɒ̱Э")) Then Partner3CheckBox27.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ļɒ̱Э")) Then Partner3CheckBox28.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ľɒ̱Э")) Then Partner3CheckBox29.Checked = True
        If OptionsText.Contains(StringLookup.Decode("6Ĵɒ̱Э")) Then Partner3CheckBox30.Checked = True
        ' Last Partner3 box. The block that follows uses the same 32-line pattern for the Partner4
        ' boxes.
        If OptionsText.Contains(StringLookup.Decode("6ĵɒ̱Э")) Then Partner3CheckBox31.Checked = True
        '-RC: 
        If OptionsText.Contains(StringLookup.Decode("4Œȶ̭")) Then Partner4CheckBox0.Checked = True
        ' The RC block fills Partner4CheckBox0 to Partner4CheckBox31. Its tokens are searched in
        ' the same OptionsText, so no text is consumed: the same option text can match lines in
        ' any number of blocks.
        If OptionsText.Contains(StringLookup.Decode("5Œȶ̭")) Then Partner4CheckBox1.Checked = True
        If OptionsText.Contains(StringLookup.Decode("6Œȶ̭")) Then Partner4CheckBox2.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Œȶ̭")) Then Partner4CheckBox3.Checked = True
        If OptionsText.Contains(StringLookup.Decode("0Œȶ̭")) Then Partner4CheckBox4.Checked = True
        If OptionsText.Contains(StringLookup.Decode("1Œȶ̭")) Then Partner4CheckBox5.Checked = True
        If OptionsText.Contains(StringLookup.Decode("2Œȶ̭")) Then Partner4CheckBox6.Checked = True
        If OptionsText.Contains(StringLookup.Decode("3Œȶ̭")) Then Partner4CheckBox7.Checked = True
        If OptionsText.Contains(StringLookup.Decode("<Œȶ̭")) Then Partner4CheckBox8.Checked = True
        If OptionsText.Contains(StringLookup.Decode("=Œȶ̭")) Then Partner4CheckBox9.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ĵɒ̶Э")) Then Partner4CheckBox10.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ĵɒ̶Э")) Then Partner4CheckBox11.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ķɒ̶Э")) Then Partner4CheckBox12.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ķɒ̶Э")) Then Partner4CheckBox13.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4İɒ̶Э")) Then Partner4CheckBox14.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ıɒ̶Э")) Then Partner4CheckBox15.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ĳɒ̶Э")) Then Partner4CheckBox16.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ĳɒ̶Э")) Then Partner4CheckBox17.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ļɒ̶Э")) Then Partner4CheckBox18.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ľɒ̶Э")) Then Partner4CheckBox19.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ĵɒ̶Э")) Then Partner4CheckBox20.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ĵɒ̶Э")) Then Partner4CheckBox21.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ķɒ̶Э")) Then Partner4CheckBox22.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ķɒ̶Э")) Then Partner4CheckBox23.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7İɒ̶Э")) Then Partner4CheckBox24.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ıɒ̶Э")) Then Partner4CheckBox25.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ĳɒ̶Э")) Then Partner4CheckBox26.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ĳɒ̶Э")) Then Partner4CheckBox27.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ļɒ̶Э")) Then Partner4CheckBox28.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ľɒ̶Э")) Then Partner4CheckBox29.Checked = True
        If OptionsText.Contains(StringLookup.Decode("6Ĵɒ̶Э")) Then Partner4CheckBox30.Checked = True
        ' Partner4CheckBox31 ends the fourth set. One 32-box set is left, for Partner5.
        If OptionsText.Contains(StringLookup.Decode("6ĵɒ̶Э")) Then Partner4CheckBox31.Checked = True
        '-SPP: 
        If OptionsText.Contains(StringLookup.Decode("4Œȷ̭")) Then Partner5CheckBox0.Checked = True
        ' The SPP block fills Partner5CheckBox0 to Partner5CheckBox31 in the same way. These boxes
        ' sit on one of the tab pages that may have been removed above, and they are ticked
        ' whether or not that page is visible.
        If OptionsText.Contains(StringLookup.Decode("5Œȷ̭")) Then Partner5CheckBox1.Checked = True
        If OptionsText.Contains(StringLookup.Decode("6Œȷ̭")) Then Partner5CheckBox2.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Œȷ̭")) Then Partner5CheckBox3.Checked = True
        If OptionsText.Contains(StringLookup.Decode("0Œȷ̭")) Then Partner5CheckBox4.Checked = True
        If OptionsText.Contains(StringLookup.Decode("1Œȷ̭")) Then Partner5CheckBox5.Checked = True
        If OptionsText.Contains(StringLookup.Decode("2Œȷ̭")) Then Partner5CheckBox6.Checked = True
        If OptionsText.Contains(StringLookup.Decode("3Œȷ̭")) Then Partner5CheckBox7.Checked = True
        If OptionsText.Contains(StringLookup.Decode("<Œȷ̭")) Then Partner5CheckBox8.Checked = True
        If OptionsText.Contains(StringLookup.Decode("=Œȷ̭")) Then Partner5CheckBox9.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ĵɒ̷Э")) Then Partner5CheckBox10.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ĵɒ̷Э")) Then Partner5CheckBox11.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ķɒ̷Э")) Then Partner5CheckBox12.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ķɒ̷Э")) Then Partner5CheckBox13.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4İɒ̷Э")) Then Partner5CheckBox14.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ıɒ̷Э")) Then Partner5CheckBox15.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ĳɒ̷Э")) Then Partner5CheckBox16.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ĳɒ̷Э")) Then Partner5CheckBox17.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4ļɒ̷Э")) Then Partner5CheckBox18.Checked = True
        If OptionsText.Contains(StringLookup.Decode("4Ľɒ̷Э")) Then Partner5CheckBox19.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ĵɒ̷Э")) Then Partner5CheckBox20.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ĵɒ̷Э")) Then Partner5CheckBox21.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ķɒ̷Э")) Then Partner5CheckBox22.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ķɒ̷Э")) Then Partner5CheckBox23.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7İɒ̷Э")) Then Partner5CheckBox24.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ıɒ̷Э")) Then Partner5CheckBox25.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ĳɒ̷Э")) Then Partner5CheckBox26.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ĳɒ̷Э")) Then Partner5CheckBox27.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7ļɒ̷Э")) Then Partner5CheckBox28.Checked = True
        If OptionsText.Contains(StringLookup.Decode("7Ľɒ̷Э")) Then Partner5CheckBox29.Checked = True
        If OptionsText.Contains(StringLookup.Decode("6Ĵɒ̷Э")) Then Partner5CheckBox30.Checked = True
        ' Final check of the handler. Once it runs, every tab page that was not removed and every
        ' checked box reflects the settings file and the current TextBox36 text at the moment the
        ' form loaded. Later edits to TextBox36 are not picked up.
        If OptionsText.Contains(StringLookup.Decode("6ĵɒ̷Э")) Then Partner5CheckBox31.Checked = True
    End Sub

End Class
