' Polls two sources on timer ticks and shows them on the form. One tick handler copies a text
' file's whole contents into RichTextBox1. The other reads thirty-two values through an IniFile
' object and paints each of thirty-two picture boxes as a red or green LED, depending on whether
' its value is empty. The two handlers share only the UserPath field, from which both build their
' path, and neither keeps state between ticks. When anything in its body throws, each handler
' stops its own timer and shows the exception message, so that display then stays as it was.
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The thirty-two LED boxes, PictureBox3 through PictureBox34, are fed in order by
    ''' RefreshLedStates: a101 goes to PictureBox3 and so on up to a132 to PictureBox34, so each
    ''' box's number is its value's suffix minus 98. The declaration order here does not affect that
    ''' mapping.
    ''' </summary>
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox

    '1. Timer
    Private Sub LoadFileText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick replaces the whole text with a fresh read of the file rather than appending,
        ' so anything typed into the box is overwritten on the next tick. The path is rebuilt from
        ' UserPath each time, so a change to UserPath takes effect at the next tick.
        Try
            ' Code page 1252 maps every byte to one character, so the read does not fail on bytes
            ' that would be invalid in UTF-8. ReadAllText can still honour a byte-order mark at
            ' the start of the file.
            RichTextBox1.Text = System.IO.File.ReadAllText(UserPath & "", System.Text.Encoding.GetEncoding(1252))
        Catch ex As System.Exception
            ' Stopping the timer before the modal message box keeps later ticks from repeating the
            ' failed read and raising more boxes while this one is open. A missing or locked file
            ' therefore ends the polling.
            Timer1.Stop()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

    End Sub
    '2. Timer
    Private Sub RefreshLedStates(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Everything from the IniFile setup to the last image assignment sits inside one Try, so
        ' any exception ends the whole refresh rather than just one LED.
        Try

            ' A new IniFile is built on every tick and given its path before any read, so nothing
            ' read on an earlier tick carries over into this one, and a change to UserPath shows
            ' at the next refresh.
            Dim oTagesli As New IniFile
            oTagesli.Pfad = UserPath & ""
            '-----------------------------------------------------------------------------------------Tageslichtversorgung------------------------------------------------------------------------------------------------------------------------------------
            Dim a101, a102, a103, a104, a105, a106, a107, a108, a109, a110, a111, a112, a113, a114, a115, a116, a117, a118, a119, a120, a121, a122, a123, a124, a125, a126, a127, a128, a129, a130, a131, a132 As String
            ' All thirty-two reads happen before any LED is touched, so if one of them throws, the
            ' Catch runs with every box still showing its image from the previous tick.
            a101 = oTagesli.ReadIniValue("", "", "", 1024)
            a102 = oTagesli.ReadIniValue("", "", "", 1024)
            a103 = oTagesli.ReadIniValue("", "", "", 1024)
            a104 = oTagesli.ReadIniValue("", "", "", 1024)
            a105 = oTagesli.ReadIniValue("", "", "", 1024)
            a106 = oTagesli.ReadIniValue("", "", "", 1024)
            a107 = oTagesli.ReadIniValue("", "", "", 1024)
            a108 = oTagesli.ReadIniValue("", "", "", 1024)
            a109 = oTagesli.ReadIniValue("", "", "", 1024)
            a110 = oTagesli.ReadIniValue("", "", "", 1024)
            a111 = oTagesli.ReadIniValue("", "", "", 1024)
            ' Values a112 to a121 are read with "0" as the first two arguments instead of the
            ' empty strings used for the others. The LED logic below still treats all thirty-two
            ' values alike.
            a112 = oTagesli.ReadIniValue("0", "0", "", 1024)
            a113 = oTagesli.ReadIniValue("0", "0", "", 1024)
            a114 = oTagesli.ReadIniValue("0", "0", "", 1024)
            a115 = oTagesli.ReadIniValue("0", "0", "", 1024)
            a116 = oTagesli.ReadIniValue("0", "0", "", 1024)
            a117 = oTagesli.ReadIniValue("0", "0", "", 1024)
            a118 = oTagesli.ReadIniValue("0", "0", "", 1024)
            a119 = oTagesli.ReadIniValue("0", "0", "", 1024)
            a120 = oTagesli.ReadIniValue("0", "0", "", 1024)
            a121 = oTagesli.ReadIniValue("0", "0", "", 1024)
            a122 = oTagesli.ReadIniValue("", "", "", 1024)
            a123 = oTagesli.ReadIniValue("", "", "", 1024)
            a124 = oTagesli.ReadIniValue("", "", "", 1024)
            a125 = oTagesli.ReadIniValue("", "", "", 1024)
            a126 = oTagesli.ReadIniValue("", "", "", 1024)
            a127 = oTagesli.ReadIniValue("", "", "", 1024)
            a128 = oTagesli.ReadIniValue("", "", "", 1024)
            a129 = oTagesli.ReadIniValue("", "", "", 1024)
            a130 = oTagesli.ReadIniValue("", "", "", 1024)
            a131 = oTagesli.ReadIniValue("", "", "", 1024)
            a132 = oTagesli.ReadIniValue("", "", "", 1024)
            ' Assigning the integer 1 to a Boolean gives True, since VB converts any nonzero
            ' number to True. Every flag from b101 to b132 is set the same way and never changes,
            ' so each test below reduces to checking whether its value is empty.
            Dim b101 As Boolean = 1

            ' Comparing True with the emptiness test picks red when the value is empty. A Nothing
            ' result also counts as empty here, because VB's string equality treats Nothing and an
            ' empty string as equal.
            If b101 = (a101 = "") Then
                PictureBox3.Image = Properties.ImageResources.LED_rot
            ElseIf b101 = (Not (a101 = "")) Then
                PictureBox3.Image = Properties.ImageResources.LED_grün

            End If
            ' Same pattern as above for a102 and PictureBox4; each block that follows repeats it
            ' with the next value and the next box number.
            Dim b102 As Boolean = 1

            If b102 = (a102 = "") Then
                PictureBox4.Image = Properties.ImageResources.LED_rot
            ElseIf b102 = (Not (a102 = "")) Then
                PictureBox4.Image = Properties.ImageResources.LED_grün

            End If
            Dim b103 As Boolean = 1

            If b103 = (a103 = "") Then
                PictureBox5.Image = Properties.ImageResources.LED_rot
            ElseIf b103 = (Not (a103 = "")) Then
                PictureBox5.Image = Properties.ImageResources.LED_grün

            End If
            Dim b104 As Boolean = 1

            If b104 = (a104 = "") Then
                PictureBox6.Image = Properties.ImageResources.LED_rot
            ElseIf b104 = (Not (a104 = "")) Then
                PictureBox6.Image = Properties.ImageResources.LED_grün

            End If
            Dim b105 As Boolean = 1

            If b105 = (a105 = "") Then
                PictureBox7.Image = Properties.ImageResources.LED_rot
            ElseIf b105 = (Not (a105 = "")) Then
                PictureBox7.Image = Properties.ImageResources.LED_grün

            End If
            Dim b106 As Boolean = 1

            If b106 = (a106 = "") Then
                PictureBox8.Image = Properties.ImageResources.LED_rot
            ElseIf b106 = (Not (a106 = "")) Then
                PictureBox8.Image = Properties.ImageResources.LED_grün

            End If
            Dim b107 As Boolean = 1

            If b107 = (a107 = "") Then
                PictureBox9.Image = Properties.ImageResources.LED_rot
            ElseIf b107 = (Not (a107 = "")) Then
                PictureBox9.Image = Properties.ImageResources.LED_grün

            End If
            Dim b108 As Boolean = 1

            If b108 = (a108 = "") Then
                PictureBox10.Image = Properties.ImageResources.LED_rot
            ElseIf b108 = (Not (a108 = "")) Then
                PictureBox10.Image = Properties.ImageResources.LED_grün

            End If
            Dim b109 As Boolean = 1

            If b109 = (a109 = "") Then
                PictureBox11.Image = Properties.ImageResources.LED_rot
            ElseIf b109 = (Not (a109 = "")) Then
                PictureBox11.Image = Properties.ImageResources.LED_grün

            End If
            Dim b110 As Boolean = 1

            If b110 = (a110 = "") Then
                PictureBox12.Image = Properties.ImageResources.LED_rot
            ElseIf b110 = (Not (a110 = "")) Then
                PictureBox12.Image = Properties.ImageResources.LED_grün

            End If
            Dim b111 As Boolean = 1

            If b111 = (a111 = "") Then
                PictureBox13.Image = Properties.ImageResources.LED_rot
            ElseIf b111 = (Not (a111 = "")) Then
                PictureBox13.Image = Properties.ImageResources.LED_grün

            End If
            ' From here through a121 the values come from the "0" reads, yet the same rule, red
            ' for empty and green otherwise, applies to PictureBox14 through PictureBox23.
            Dim b112 As Boolean = 1

            If b112 = (a112 = "") Then
                PictureBox14.Image = Properties.ImageResources.LED_rot
            ElseIf b112 = (Not (a112 = "")) Then
                PictureBox14.Image = Properties.ImageResources.LED_grün

            End If
            Dim b113 As Boolean = 1

            If b113 = (a113 = "") Then
                PictureBox15.Image = Properties.ImageResources.LED_rot
            ElseIf b113 = (Not (a113 = "")) Then
                PictureBox15.Image = Properties.ImageResources.LED_grün

            End If
            Dim b114 As Boolean = 1

            If b114 = (a114 = "") Then
                PictureBox16.Image = Properties.ImageResources.LED_rot
            ElseIf b114 = (Not (a114 = "")) Then
                PictureBox16.Image = Properties.ImageResources.LED_grün

            End If
            Dim b115 As Boolean = 1

            If b115 = (a115 = "") Then
                PictureBox17.Image = Properties.ImageResources.LED_rot
            ElseIf b115 = (Not (a115 = "")) Then
                PictureBox17.Image = Properties.ImageResources.LED_grün

            End If
            Dim b116 As Boolean = 1

            If b116 = (a116 = "") Then
                PictureBox18.Image = Properties.ImageResources.LED_rot
            ElseIf b116 = (Not (a116 = "")) Then
                PictureBox18.Image = Properties.ImageResources.LED_grün

            End If
            Dim b117 As Boolean = 1

            If b117 = (a117 = "") Then
                PictureBox19.Image = Properties.ImageResources.LED_rot
            ElseIf b117 = (Not (a117 = "")) Then
                PictureBox19.Image = Properties.ImageResources.LED_grün

            End If
            Dim b118 As Boolean = 1

            If b118 = (a118 = "") Then
                PictureBox20.Image = Properties.ImageResources.LED_rot
            ElseIf b118 = (Not (a118 = "")) Then
                PictureBox20.Image = Properties.ImageResources.LED_grün

            End If
            Dim b119 As Boolean = 1

            If b119 = (a119 = "") Then
                PictureBox21.Image = Properties.ImageResources.LED_rot
            ElseIf b119 = (Not (a119 = "")) Then
                PictureBox21.Image = Properties.ImageResources.LED_grün

            End If
            Dim b120 As Boolean = 1

            If b120 = (a120 = "") Then
                PictureBox22.Image = Properties.ImageResources.LED_rot
            ElseIf b120 = (Not (a120 = "")) Then
                PictureBox22.Image = Properties.ImageResources.LED_grün

            End If
            Dim b121 As Boolean = 1

            If b121 = (a121 = "") Then
                PictureBox23.Image = Properties.ImageResources.LED_rot
            ElseIf b121 = (Not (a121 = "")) Then
                PictureBox23.Image = Properties.ImageResources.LED_grün

            End If
            ' From a122 onward the values are again read with empty first arguments, and they
            ' drive PictureBox24 through PictureBox34.
            Dim b122 As Boolean = 1

            If b122 = (a122 = "") Then
                PictureBox24.Image = Properties.ImageResources.LED_rot
            ElseIf b122 = (Not (a122 = "")) Then
                PictureBox24.Image = Properties.ImageResources.LED_grün

            End If
            Dim b123 As Boolean = 1

            If b123 = (a123 = "") Then
                PictureBox25.Image = Properties.ImageResources.LED_rot
            ElseIf b123 = (Not (a123 = "")) Then
                PictureBox25.Image = Properties.ImageResources.LED_grün

            End If
            Dim b124 As Boolean = 1

            If b124 = (a124 = "") Then
                PictureBox26.Image = Properties.ImageResources.LED_rot
            ElseIf b124 = (Not (a124 = "")) Then
                PictureBox26.Image = Properties.ImageResources.LED_grün

            End If
            Dim b125 As Boolean = 1

            If b125 = (a125 = "") Then
                PictureBox27.Image = Properties.ImageResources.LED_rot
            ElseIf b125 = (Not (a125 = "")) Then
                PictureBox27.Image = Properties.ImageResources.LED_grün

            End If
            Dim b126 As Boolean = 1

            If b126 = (a126 = "") Then
                PictureBox28.Image = Properties.ImageResources.LED_rot
            ElseIf b126 = (Not (a126 = "")) Then
                PictureBox28.Image = Properties.ImageResources.LED_grün

            End If
            Dim b127 As Boolean = 1

            If b127 = (a127 = "") Then
                PictureBox29.Image = Properties.ImageResources.LED_rot
            ElseIf b127 = (Not (a127 = "")) Then
                PictureBox29.Image = Properties.ImageResources.LED_grün

            End If
            Dim b128 As Boolean = 1

            If b128 = (a128 = "") Then
                PictureBox30.Image = Properties.ImageResources.LED_rot
            ElseIf b128 = (Not (a128 = "")) Then
                PictureBox30.Image = Properties.ImageResources.LED_grün

            End If
            Dim b129 As Boolean = 1

            If b129 = (a129 = "") Then
                PictureBox31.Image = Properties.ImageResources.LED_rot
            ElseIf b129 = (Not (a129 = "")) Then
                PictureBox31.Image = Properties.ImageResources.LED_grün

            End If
            Dim b130 As Boolean = 1

            If b130 = (a130 = "") Then
                PictureBox32.Image = Properties.ImageResources.LED_rot
            ElseIf b130 = (Not (a130 = "")) Then
                PictureBox32.Image = Properties.ImageResources.LED_grün

            End If
            Dim b131 As Boolean = 1

            If b131 = (a131 = "") Then
                PictureBox33.Image = Properties.ImageResources.LED_rot
            ElseIf b131 = (Not (a131 = "")) Then
                PictureBox33.Image = Properties.ImageResources.LED_grün

            End If
            Dim b132 As Boolean = 1

            ' The last block maps a132 to PictureBox34, which is declared out of sequence among
            ' the fields but is still updated last.
            If b132 = (a132 = "") Then
                PictureBox34.Image = Properties.ImageResources.LED_rot
            ElseIf b132 = (Not (a132 = "")) Then
                PictureBox34.Image = Properties.ImageResources.LED_grün

            End If

            '-----------------------------------------------------------------------------------------Tageslichtversorgung------------------------------------------------------------------------------------------------------------------------------------
        Catch ex As System.Exception
            ' Stopping Timer2 freezes the LEDs at their last painted state until the timer runs
            ' again. The message shows the exception text alone, with an empty title.
            Timer2.Stop()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

End Class
