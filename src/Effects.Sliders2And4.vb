' Turns movements of two sliders into parameter messages for whichever effect is named in
' ComboBox2. Each Scroll handler clears Progedit.TextBox1 and then finds the branch whose effect
' name matches the combo text. That branch loads the class-level fields sysxa to sysxf and splits
' the slider value into a high and a low part of sixteen in sysxg and sysxh. It shows both parts
' in TextBox1 and TextBox2 and then calls Progedit.Sysex3. The two handlers test the same effects
' and differ only in the slider they read and in each effect's sysxd value.
Partial Public Class Effects
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both sliders are declared WithEvents so that the Handles clauses on TrackBar2_Scroll and
    ''' TrackBar4_Scroll can bind to their Scroll events.
    ''' </summary>
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar

    ''' <summary>
    ''' The If blocks are not chained with ElseIf, but each effect name appears in only one of them,
    ''' so at most one branch runs per scroll. When the combo text matches none, only the clearing
    ''' line runs and Progedit.Sysex3 is not called.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        ' Cleared before any branch is tested, so it is emptied even when no effect matches.
        Progedit.TextBox1.Text = ""
        '***************************************LEVEL 1 PARAMS*****************************************************************************


        If ComboBox2.Text = "4 SBF-325" Then
            ' From one effect to the next only sysxd changes. sysxa, sysxb, sysxe and sysxf are
            ' the same constants in every branch, and sysxc takes whatever sysxc1 holds when the
            ' slider moves.
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 19 : sysxe = 8 : sysxf = 0
            ' Int(Value / 16) floors the quotient into sysxg, and the loop subtracts 16 until
            ' sysxh is below 16, leaving the remainder. For 37, 37 / 16 is 2.3125, so sysxg is 2
            ' and sysxh runs 37, 21, 5; since 2 * 16 + 5 is 37, the pair rebuilds the value. Below
            ' 16 the loop body never runs and sysxg is 0.
            sysxg = Int(TrackBar2.Value / 16) : sysxh = TrackBar2.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            ' Every sysx field and both text boxes are set within this branch before
            ' Progedit.Sysex3 runs, so that order must be kept if a branch is edited.
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        ' These three effects share one test and so all take sysxd 15 from this slider.
        If ComboBox2.Text = "29 Hexa-Chorus" Or ComboBox2.Text = "31 Space-D" Or ComboBox2.Text = "3 RE-201" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 15 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar2.Value / 16) : sysxh = TrackBar2.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        ' The line continuation joins five names into one test, and all five take sysxd 11.
        If ComboBox2.Text = "1 CE-1" Or ComboBox2.Text = "12 Spectrum" Or ComboBox2.Text = "11 Equaliser" _
            Or ComboBox2.Text = "25 Slicer" Or ComboBox2.Text = "14 Step Filter" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 11 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar2.Value / 16) : sysxh = TrackBar2.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        ' Cry Wah uses 19 here, like 4 SBF-325, but drops to 11 in TrackBar4_Scroll.
        If ComboBox2.Text = "8 Cry Wah" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 19 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar2.Value / 16) : sysxh = TrackBar2.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "2 SDD-320" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 11 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar2.Value / 16) : sysxh = TrackBar2.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        ' Uni-Vibe, both phasers and the Enhancer use 15 here, yet only 6 SS Phaser keeps a higher
        ' value, 23, for TrackBar4.
        If ComboBox2.Text = "5 Uni-Vibe" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 15 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar2.Value / 16) : sysxh = TrackBar2.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "6 SS Phaser" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 15 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar2.Value / 16) : sysxh = TrackBar2.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "7 Script Phaser" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 15 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar2.Value / 16) : sysxh = TrackBar2.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "9 D-Comp" Or ComboBox2.Text = "10 T-Scream" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 11 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar2.Value / 16) : sysxh = TrackBar2.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "15 Enhancer" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 15 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar2.Value / 16) : sysxh = TrackBar2.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        ' Humaniser uses 27 here, the largest sysxd in this handler.
        If ComboBox2.Text = "17 Humaniser" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 27 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar2.Value / 16) : sysxh = TrackBar2.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "22 Ring Modulator" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 11 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar2.Value / 16) : sysxh = TrackBar2.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        ' Last test. Bit Crusher shares 19 with 4 SBF-325 and 8 Cry Wah.
        If ComboBox2.Text = "46 Bit Crusher" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 19 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar2.Value / 16) : sysxh = TrackBar2.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If
    End Sub

    ''' <summary>
    ''' Runs the same steps as TrackBar2_Scroll on TrackBar4. For most effects sysxd is 8 higher
    ''' than for the first slider: 11 becomes 19, 15 becomes 23 and 19 becomes 27. 8 Cry Wah, 5
    ''' Uni-Vibe, 7 Script Phaser, 15 Enhancer and 46 Bit Crusher drop to 11, 22 Ring Modulator goes
    ''' from 11 to 23, and 17 Humaniser from 27 to 55.
    ''' </summary>
    Private Sub TrackBar4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll
        Progedit.TextBox1.Text = ""
        '***************************************LEVEL 1 PARAMS*****************************************************************************


        If ComboBox2.Text = "4 SBF-325" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 27 : sysxe = 8 : sysxf = 0
            ' The same split as in the first handler. Both sliders write sysxg, sysxh and the two
            ' text boxes, so whichever slider scrolled last decides what they hold.
            sysxg = Int(TrackBar4.Value / 16) : sysxh = TrackBar4.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "29 Hexa-Chorus" Or ComboBox2.Text = "31 Space-D" Or ComboBox2.Text = "3 RE-201" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 23 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar4.Value / 16) : sysxh = TrackBar4.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "1 CE-1" Or ComboBox2.Text = "12 Spectrum" Or ComboBox2.Text = "11 Equaliser" _
            Or ComboBox2.Text = "25 Slicer" Or ComboBox2.Text = "14 Step Filter" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 19 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar4.Value / 16) : sysxh = TrackBar4.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "8 Cry Wah" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 11 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar4.Value / 16) : sysxh = TrackBar4.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "2 SDD-320" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 19 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar4.Value / 16) : sysxh = TrackBar4.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "5 Uni-Vibe" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 11 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar4.Value / 16) : sysxh = TrackBar4.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "6 SS Phaser" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 23 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar4.Value / 16) : sysxh = TrackBar4.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "7 Script Phaser" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 11 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar4.Value / 16) : sysxh = TrackBar4.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        ' Unlike the first slider, the address of 9 D-Comp and 10 T-Scream is 19 rather than 11.
        If ComboBox2.Text = "9 D-Comp" Or ComboBox2.Text = "10 T-Scream" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 19 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar4.Value / 16) : sysxh = TrackBar4.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "15 Enhancer" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 11 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar4.Value / 16) : sysxh = TrackBar4.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "17 Humaniser" Then
            ' 55 is the largest sysxd in either handler.
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 55 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar4.Value / 16) : sysxh = TrackBar4.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        If ComboBox2.Text = "22 Ring Modulator" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 23 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar4.Value / 16) : sysxh = TrackBar4.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If

        ' Last test. With no match the handler ends after only clearing Progedit.TextBox1.
        If ComboBox2.Text = "46 Bit Crusher" Then
            sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = 11 : sysxe = 8 : sysxf = 0
            sysxg = Int(TrackBar4.Value / 16) : sysxh = TrackBar4.Value : Do Until sysxh < 16 : sysxh = sysxh - 16 : Loop
            TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        End If
    End Sub
End Class
