' Sends a parameter change when either of two sliders on the effects form is scrolled. Each Scroll
' handler first clears Progedit's TextBox1. It then compares ComboBox2's text with a fixed list of
' effect names and, on a match, loads the shared sysxa through sysxh values and calls
' Progedit.Sysex3. The slider value is split into a high nibble (sysxg) and a low nibble (sysxh),
' which are also shown in TextBox1 and TextBox2. Only sysxd varies, chosen per effect and per
' slider; sysxa, sysxb, sysxe and sysxf are the same constants in every branch, and sysxc is
' copied from sysxc1.
Partial Public Class Effects
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the low nibble of the last scrolled slider value, while TextBox1 shows the high
    ''' nibble.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its Value is split into two nibbles by TrackBar1_Scroll, in the same way TrackBar3's value
    ''' is handled.
    ''' </summary>
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar

    ''' <summary>
    ''' The If statements are separate rather than ElseIf, but no effect name appears in more than
    ''' one of them. So at most one branch runs, and Sysex3 is called at most once per scroll event.
    ''' When ComboBox2 holds a name not listed here, only the clear below happens.
    ''' </summary>
    Private Sub TrackBar3_Scroll(sender As Object, e As EventArgs) Handles TrackBar3.Scroll

        ' This is cleared before any branch is tested, so it is emptied even when no effect name
        ' matches.
        Progedit.TextBox1.Text = ""

        ' Int floors the value divided by 16 to give sysxg, and the loop subtracts 16 until sysxh
        ' is 15 or less, leaving the remainder. For a value of 200, sysxg is 12 and sysxh is 8,
        ' and 12 * 16 + 8 gives back 200. Every sysx value is set on this one statement line
        ' before Sysex3 is called.
        If ComboBox2.Text = "29 Hexa-Chorus" Or ComboBox2.Text = "31 Space-D" Or ComboBox2.Text = "3 RE-201" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H13 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar3.Value / 16) : sysxh = TrackBar3.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()

        ' These are the same steps as the branch above; only sysxd changes, to &HF instead of
        ' &H13.
        If ComboBox2.Text = "1 CE-1" Or ComboBox2.Text = "12 Spectrum" Or ComboBox2.Text = "11 Equaliser" Or ComboBox2.Text = "25 Slicer" Or ComboBox2.Text = "14 Step Filter" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &HF : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar3.Value / 16) : sysxh = TrackBar3.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()

        ' Several single-name branches that follow reuse &HF, &H13 or &H17 and act exactly like
        ' the grouped branches with that value, so grouping or splitting names changes nothing
        ' that is sent.
        If ComboBox2.Text = "8 Cry Wah" Or ComboBox2.Text = "4 SBF-325" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H17 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar3.Value / 16) : sysxh = TrackBar3.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        If ComboBox2.Text = "2 SDD-320" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &HF : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar3.Value / 16) : sysxh = TrackBar3.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        If ComboBox2.Text = "5 Uni-Vibe" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H13 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar3.Value / 16) : sysxh = TrackBar3.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        If ComboBox2.Text = "6 SS Phaser" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H13 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar3.Value / 16) : sysxh = TrackBar3.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        If ComboBox2.Text = "7 Script Phaser" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H13 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar3.Value / 16) : sysxh = TrackBar3.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        If ComboBox2.Text = "9 D-Comp" Or ComboBox2.Text = "10 T-Scream" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &HF : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar3.Value / 16) : sysxh = TrackBar3.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()

        If ComboBox2.Text = "15 Enhancer" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H13 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar3.Value / 16) : sysxh = TrackBar3.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        ' 17 Humaniser is the only effect for which this slider sets sysxd to &H33.
        If ComboBox2.Text = "17 Humaniser" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H33 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar3.Value / 16) : sysxh = TrackBar3.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        If ComboBox2.Text = "22 Ring Modulator" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H13 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar3.Value / 16) : sysxh = TrackBar3.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        If ComboBox2.Text = "46 Bit Crusher" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H17 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar3.Value / 16) : sysxh = TrackBar3.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()

        End Sub



    ''' <summary>
    ''' This mirrors TrackBar3_Scroll with its own effect list and sysxd table. Most effects use
    ''' &amp;H7 here, 4 SBF-325 uses &amp;HF, and 17 Humaniser and 3 RE-201 use &amp;HB. No branch
    ''' here lists 2 SDD-320, so with that effect selected this slider only clears
    ''' Progedit.TextBox1.
    ''' </summary>
    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll

        Progedit.TextBox1.Text = ""

        ' 4 SBF-325 is the only effect for which this slider sets sysxd to &HF; for the same
        ' effect, TrackBar3 uses &H17.
        If ComboBox2.Text = "4 SBF-325" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &HF : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar1.Value / 16) : sysxh = TrackBar1.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()

        If ComboBox2.Text = "29 Hexa-Chorus" Or ComboBox2.Text = "12 Spectrum" Or ComboBox2.Text = "11 Equaliser" Or ComboBox2.Text = "25 Slicer" Or ComboBox2.Text = "14 Step Filter" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H7 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar1.Value / 16) : sysxh = TrackBar1.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        If ComboBox2.Text = "1 CE-1" Or ComboBox2.Text = "8 Cry Wah" Or ComboBox2.Text = "15 Enhancer" Or ComboBox2.Text = "46 Bit Crusher" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H7 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar1.Value / 16) : sysxh = TrackBar1.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        If ComboBox2.Text = "5 Uni-Vibe" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H7 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar1.Value / 16) : sysxh = TrackBar1.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        If ComboBox2.Text = "6 SS Phaser" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H7 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar1.Value / 16) : sysxh = TrackBar1.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        If ComboBox2.Text = "7 Script Phaser" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H7 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar1.Value / 16) : sysxh = TrackBar1.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        If ComboBox2.Text = "9 D-Comp" Or ComboBox2.Text = "10 T-Scream" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H7 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar1.Value / 16) : sysxh = TrackBar1.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()

        ' This slider uses &HB only for these two effects; every other listed effect gets &H7 or
        ' &HF.
        If ComboBox2.Text = "17 Humaniser" Or ComboBox2.Text = "3 RE-201" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &HB : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar1.Value / 16) : sysxh = TrackBar1.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()
        If ComboBox2.Text = "22 Ring Modulator" Or ComboBox2.Text = "31 Space-D" Then sysxa = 16 : sysxb = 0 : sysxc = sysxc1 : sysxd = &H7 : sysxe = 8 : sysxf = 0 : sysxg = Int(TrackBar1.Value / 16) : sysxh = TrackBar1.Value : Do While sysxh > 15 : sysxh = sysxh - &H10 : Loop : TextBox1.Text = sysxg : TextBox2.Text = sysxh : Progedit.Sysex3()

    End Sub

End Class
