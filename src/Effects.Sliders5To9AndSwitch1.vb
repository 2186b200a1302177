' Turns moves of this form's sliders, its switch and its second list into parameter writes for
' whichever effect is named in ComboBox2. Each handler compares ComboBox2.Text with effect names
' and loads the shared values sysxa to sysxh. Every block sets sysxa 16, sysxb 0, sysxc from
' sysxc1, sysxe 8 and sysxf 0, and picks a parameter with sysxd. It then shows sysxg and sysxh in
' TextBox1 and TextBox2 and calls Progedit.Sysex3 last. Slider values are split into a high part
' sysxg and a low part sysxh below 16, while switch and list blocks send sysxg 0. An effect that a
' handler does not name sends nothing.
Partial Public Class Effects
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind these controls; a TrackBar raises Scroll only
    ''' when the user moves it, so setting its Value from code sends nothing.
    ''' </summary>
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' SelectedIndexChanged also fires when the index is set from code, so filling or resetting
    ''' this list from code can send a value.
    ''' </summary>
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' CheckedChanged fires on changes made from code too, so setting Checked while a listed effect
    ''' is selected sends the switch.
    ''' </summary>
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBar9 As System.Windows.Forms.TrackBar

    ''' <summary>
    ''' The If blocks are separate, but no effect name repeats, so at most one runs per scroll. They
    ''' differ only in sysxd: 31 for SBF-325 and Humaniser, 27 for the Hexa-Chorus group and Ring
    ''' Modulator, 23 for the Uni-Vibe group, Script Phaser and Enhancer, and 15 for Cry Wah and Bit
    ''' Crusher.
    ''' </summary>
    Private Sub TrackBar5_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll 'EFFECTS 8 Area dry/wet
        ' Cleared before any effect test, so it is emptied even when no block matches and nothing
        ' is sent.
        Progedit.TextBox1.Text = ""
        If ComboBox2.Text = "4 SBF-325" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 31
            sysxe = 8
            sysxf = 0
            ' Int floors the Double quotient: a slider value of 100 gives 100 / 16 = 6.25, so
            ' sysxg is 6.
            sysxg = Int(TrackBar5.Value / 16)
            sysxh = TrackBar5.Value
            ' Subtracting 16 until the value is at most 15 leaves the remainder, so 100 becomes 4
            ' and sysxg * 16 + sysxh gives back 100. A value below 16 skips the loop and pairs
            ' with sysxg 0.
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            ' Both halves reach the text boxes through implicit conversion to text, and all shared
            ' values are set before the Sysex3 call that ends the block.
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        ' These four effects share one parameter position, so one block serves them. An effect
        ' added to a group must not also be named in another block of the same handler, or one
        ' scroll would send twice.
        If ComboBox2.Text = "29 Hexa-Chorus" Or ComboBox2.Text = "31 Space-D" Or ComboBox2.Text = "3 RE-201" Or ComboBox2.Text = "11 Equaliser" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 27
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar5.Value / 16)
            sysxh = TrackBar5.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        If ComboBox2.Text = "5 Uni-Vibe" Or ComboBox2.Text = "12 Spectrum" Or ComboBox2.Text = "25 Slicer" Or ComboBox2.Text = "14 Step Filter" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 23
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar5.Value / 16)
            sysxh = TrackBar5.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        If ComboBox2.Text = "8 Cry Wah" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 15
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar5.Value / 16)
            sysxh = TrackBar5.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        ' Sends the same values as the Uni-Vibe group and the Enhancer block, all with sysxd 23.
        If ComboBox2.Text = "7 Script Phaser" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 23
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar5.Value / 16)
            sysxh = TrackBar5.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        If ComboBox2.Text = "15 Enhancer" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 23
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar5.Value / 16)
            sysxh = TrackBar5.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        If ComboBox2.Text = "17 Humaniser" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 31
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar5.Value / 16)
            sysxh = TrackBar5.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        If ComboBox2.Text = "22 Ring Modulator" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 27
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar5.Value / 16)
            sysxh = TrackBar5.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        ' Here Bit Crusher uses sysxd 15, like Cry Wah. Under TrackBar6 it joins the five-effect
        ' group at 27.
        If ComboBox2.Text = "46 Bit Crusher" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 15
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar5.Value / 16)
            sysxh = TrackBar5.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
    End Sub

    ''' <summary>
    ''' Same split and send as TrackBar5, with other sysxd values: 47 for SBF-325, 31 for the
    ''' Hexa-Chorus group and Ring Modulator, 35 for Humaniser and 27 for the five-effect group.
    ''' Uni-Vibe, Script Phaser and Enhancer have no block here, so this slider sends nothing for
    ''' them.
    ''' </summary>
    Private Sub TrackBar6_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll 'EFFECTS 9 Area dry/wet
        Progedit.TextBox1.Text = ""
        If ComboBox2.Text = "4 SBF-325" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 47
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar6.Value / 16)
            sysxh = TrackBar6.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        If ComboBox2.Text = "29 Hexa-Chorus" Or ComboBox2.Text = "31 Space-D" Or ComboBox2.Text = "3 RE-201" Or ComboBox2.Text = "11 Equaliser" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 31
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar6.Value / 16)
            sysxh = TrackBar6.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        If ComboBox2.Text = "17 Humaniser" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 35
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar6.Value / 16)
            sysxh = TrackBar6.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        If ComboBox2.Text = "22 Ring Modulator" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 31
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar6.Value / 16)
            sysxh = TrackBar6.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        'here including Bitcrusher -Mix-
        If ComboBox2.Text = "8 Cry Wah" Or ComboBox2.Text = "46 Bit Crusher" Or ComboBox2.Text = "12 Spectrum" Or ComboBox2.Text = "25 Slicer" Or ComboBox2.Text = "14 Step Filter" Then
            ' Worked case: with 12 Spectrum selected and the slider at 200, this block sends sysxd
            ' 27, sysxg 12 (200 / 16 = 12.5 floored) and sysxh 8 (200 − 192).
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 27
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar6.Value / 16)
            sysxh = TrackBar6.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
    End Sub

    ''' <summary>
    ''' Sends a one-bit switch. In every block sysxg is 0 and sysxh is 1 when checked or 0 when not.
    ''' sysxd is 71 for Slicer and Step Filter, 11 for Hexa-Chorus, SBF-325, SS Phaser and Space-D,
    ''' 7 for Humaniser and 15 for Ring Modulator. Unlike the sliders, the send is done once, after
    ''' all the tests.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Progedit.TextBox1.Text = ""
        ' sysxd keeps its value between handlers, so it is zeroed here. Without this, a value left
        ' from the last slider move would pass the guard below and resend the old sysxg and sysxh
        ' for an effect that has no switch.
        sysxd = 0
        'EFFECT 10 Slicer Key Sync
        If ComboBox2.Text = "25 Slicer" Or ComboBox2.Text = "14 Step Filter" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 71
            sysxe = 8
            sysxf = 0
            sysxg = 0
            ' The two tests cover both states of Checked, so a matched block always leaves sysxh
            ' at 0 or 1.
            If CheckBox2.Checked = False Then
                sysxh = 0
            End If
            If CheckBox2.Checked = True Then
                sysxh = 1
            End If
        End If
        If ComboBox2.Text = "29 Hexa-Chorus" Or ComboBox2.Text = "4 SBF-325" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 11
            sysxe = 8
            sysxf = 0
            sysxg = 0
            If CheckBox2.Checked = False Then
                sysxh = 0
            End If
            If CheckBox2.Checked = True Then
                sysxh = 1
            End If
        End If
        'EFFECT 16 Parallel/Serial SS Phase
        If ComboBox2.Text = "6 SS Phaser" Or ComboBox2.Text = "31 Space-D" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 11
            sysxe = 8
            sysxf = 0
            sysxg = 0
            If CheckBox2.Checked = False Then
                sysxh = 0
            End If
            If CheckBox2.Checked = True Then
                sysxh = 1
            End If
        End If
        If ComboBox2.Text = "17 Humaniser" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 7
            sysxe = 8
            sysxf = 0
            sysxg = 0
            If CheckBox2.Checked = False Then
                sysxh = 0
            End If
            If CheckBox2.Checked = True Then
                sysxh = 1
            End If
        End If
        If ComboBox2.Text = "22 Ring Modulator" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 15
            sysxe = 8
            sysxf = 0
            sysxg = 0
            If CheckBox2.Checked = False Then
                sysxh = 0
            End If
            If CheckBox2.Checked = True Then
                sysxh = 1
            End If
        End If
        ' Every block sets sysxd; an effect that none names has no switch, and nothing is sent.
        If sysxd = 0 Then Exit Sub
        ' Reached only when a block matched, because each block sets a non-zero sysxd.
        TextBox1.Text = sysxg
        TextBox2.Text = sysxh
        Call Progedit.Sysex3()
    End Sub

    ''' <summary>
    ''' Sends the list position itself: sysxg 0 and sysxh = ComboBox3.SelectedIndex, so choosing the
    ''' third item sends sysxh 2. sysxd is 87 for Step Filter, 23 for Equaliser, 39 for Spectrum, 7
    ''' for SDD-320, SBF-325 and RE-201, and 15 for Humaniser. Unlike TrackBar5, TrackBar6 and
    ''' CheckBox2, this handler leaves Progedit.TextBox1 as it is.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged 'Effect 2.1
        If ComboBox2.Text = "14 Step Filter" Then
            'EFFECT 1 Range
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 87
            sysxe = 8
            sysxf = 0
            sysxg = 0
            sysxh = ComboBox3.SelectedIndex
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        If ComboBox2.Text = "11 Equaliser" Then
            'EFFECT 11 Equal-Low
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 23
            sysxe = 8
            sysxf = 0
            sysxg = 0
            sysxh = ComboBox3.SelectedIndex
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        If ComboBox2.Text = "12 Spectrum" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 39
            sysxe = 8
            sysxf = 0
            sysxg = 0
            sysxh = ComboBox3.SelectedIndex
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        ' Three effects take the list choice at the same sysxd 7, so one selection serves all
        ' three.
        If ComboBox2.Text = "2 SDD-320" Or ComboBox2.Text = "4 SBF-325" Or ComboBox2.Text = "3 RE-201" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 7
            sysxe = 8
            sysxf = 0
            sysxg = 0
            sysxh = ComboBox3.SelectedIndex
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        If ComboBox2.Text = "17 Humaniser" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 15
            sysxe = 8
            sysxf = 0
            sysxg = 0
            sysxh = ComboBox3.SelectedIndex
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
    End Sub

    ''' <summary>
    ''' Same split as the other sliders: sysxd is 39 for Equaliser, 35 for Hexa-Chorus, Space-D and
    ''' RE-201, 31 for Cry Wah, Spectrum, Slicer and Step Filter, and 43 for Humaniser. Like
    ''' TrackBar9, it does not clear Progedit.TextBox1 first.
    ''' </summary>
    Private Sub TrackBar7_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar7.Scroll 'Effects 12 Area dry/wet
        If ComboBox2.Text = "11 Equaliser" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 39
            sysxe = 8
            sysxf = 0
            ' At a value of 37 this gives sysxg 2 and the loop below leaves sysxh 5.
            sysxg = Int(TrackBar7.Value / 16)
            sysxh = TrackBar7.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        If ComboBox2.Text = "29 Hexa-Chorus" Or ComboBox2.Text = "31 Space-D" Or ComboBox2.Text = "3 RE-201" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 35
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar7.Value / 16)
            sysxh = TrackBar7.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        If ComboBox2.Text = "8 Cry Wah" Or ComboBox2.Text = "12 Spectrum" Or ComboBox2.Text = "25 Slicer" Or ComboBox2.Text = "14 Step Filter" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 31
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar7.Value / 16)
            sysxh = TrackBar7.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        If ComboBox2.Text = "17 Humaniser" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 43
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar7.Value / 16)
            sysxh = TrackBar7.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
    End Sub

    ''' <summary>
    ''' sysxd is 43 for Hexa-Chorus, Space-D and Spectrum, 47 for Humaniser, RE-201 and Equaliser,
    ''' and 39 for Slicer and Step Filter. Across all handlers, every sysxd is 3 above a multiple of
    ''' 4. No two controls share a sysxd for the same effect; for Humaniser the values are 7 for the
    ''' switch, 15 for the list, and 31, 35, 43 and 47 for TrackBar5, 6, 7 and 9.
    ''' </summary>
    Private Sub TrackBar9_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar9.Scroll
        If ComboBox2.Text = "29 Hexa-Chorus" Or ComboBox2.Text = "31 Space-D" Or ComboBox2.Text = "12 Spectrum" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 43
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar9.Value / 16)
            sysxh = TrackBar9.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        ' These three effects share sysxd 47 for this slider, though they use different positions
        ' on TrackBar7.
        If ComboBox2.Text = "17 Humaniser" Or ComboBox2.Text = "3 RE-201" Or ComboBox2.Text = "11 Equaliser" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 47
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar9.Value / 16)
            sysxh = TrackBar9.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
        ' Slicer and Step Filter share a sysxd in every slider handler; only the list handler,
        ' which names Step Filter alone, treats them apart.
        If ComboBox2.Text = "25 Slicer" Or ComboBox2.Text = "14 Step Filter" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 39
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar9.Value / 16)
            sysxh = TrackBar9.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Call Progedit.Sysex3()
        End If
    End Sub
End Class
