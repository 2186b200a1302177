' Turns changes to the switches, the ComboBox3 list and two sliders on this form into parameter
' writes. Each handler clears Progedit.TextBox1 and reads the mode text in ComboBox2. It then
' fills the shared fields sysxa through sysxh with values picked by that mode and calls
' Progedit.Sysex3 after they are set. sysxa, sysxb, sysxe and sysxf get the same values in every
' branch and sysxc is copied from sysxc1, so mostly sysxd and the sent value in sysxg and sysxh
' differ. A mode text that matches no branch in a handler leads to no Sysex3 call from it.
Partial Public Class Trem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below attach the handlers to these controls;
    ''' Friend makes them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar

    ''' <summary>
    ''' Sends the switch state in sysxh, 0 when unchecked and 1 when checked, with sysxg fixed at 0.
    ''' Only sysxd changes with the mode, and several modes share one: MKS 20, Normal and Guitar Amp
    ''' use &amp;H7, A Piano and both Rotary modes &amp;HB, E Piano &amp;HF. The mode names all
    ''' differ, so at most one of these plain If blocks runs per event.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Cleared on every event, even when no mode matches and nothing is sent.
        Progedit.TextBox1.Text = ""

        If ComboBox2.Text = "MKS 20" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H7 : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            ' The two tests together cover both values of Checked, so sysxh is always assigned
            ' before the call.
            If CheckBox2.Checked = False Then sysxh = &H0
            If CheckBox2.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Normal" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H7 : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox2.Checked = False Then sysxh = &H0
            If CheckBox2.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "A Piano" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &HB : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox2.Checked = False Then sysxh = &H0
            If CheckBox2.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "E Piano" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &HF : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox2.Checked = False Then sysxh = &H0
            If CheckBox2.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H7 : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox2.Checked = False Then sysxh = &H0
            If CheckBox2.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If
        If ComboBox2.Text = "Rotary" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &HB : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox2.Checked = False Then sysxh = &H0
            If CheckBox2.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If
        If ComboBox2.Text = "Rotary 2" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &HB : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox2.Checked = False Then sysxh = &H0
            If CheckBox2.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If
    End Sub

    ''' <summary>
    ''' Same 0/1 switch as CheckBox2 with its own sysxd per mode: MKS 20 and Normal share &amp;HF,
    ''' while A Piano &amp;H13, E Piano &amp;H17, Guitar Amp &amp;H27, Rotary &amp;H47 and Rotary 2
    ''' &amp;H3F each differ.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Progedit.TextBox1.Text = ""
        If ComboBox2.Text = "MKS 20" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &HF : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox3.Checked = False Then sysxh = &H0
            If CheckBox3.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Normal" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &HF : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox3.Checked = False Then sysxh = &H0
            If CheckBox3.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "A Piano" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H13 : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox3.Checked = False Then sysxh = &H0
            If CheckBox3.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "E Piano" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H17 : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox3.Checked = False Then sysxh = &H0
            If CheckBox3.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H27 : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox3.Checked = False Then sysxh = &H0
            If CheckBox3.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If
        If ComboBox2.Text = "Rotary" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H47 : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox3.Checked = False Then sysxh = &H0
            If CheckBox3.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If
        If ComboBox2.Text = "Rotary 2" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H3F : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox3.Checked = False Then sysxh = &H0
            If CheckBox3.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If
    End Sub

    ''' <summary>
    ''' Maps the selected item to a small number in sysxh. Only Normal, A Piano, E Piano and Guitar
    ''' Amp have branches, so in MKS 20, Rotary or Rotary 2 a new selection only clears
    ''' Progedit.TextBox1. Normal and A Piano accept the same six names but send sysxd &amp;H13 and
    ''' &amp;H17; E Piano accepts its own five names, also with sysxd &amp;H13.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Progedit.TextBox1.Text = ""
        If ComboBox2.Text = "Normal" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H13 : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            ' Triangle through Trapez give 0 to 5 in the listed order. If the text equals none of
            ' these names, sysxh is not assigned here and keeps whatever value it last held.
            If ComboBox3.Text = "Triangle" Then sysxh = &H0
            If ComboBox3.Text = "Square" Then sysxh = &H1
            If ComboBox3.Text = "Sine" Then sysxh = &H2
            If ComboBox3.Text = "Saw1" Then sysxh = &H3
            If ComboBox3.Text = "Saw2" Then sysxh = &H4
            If ComboBox3.Text = "Trapez" Then sysxh = &H5
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "A Piano" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H17 : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If ComboBox3.Text = "Triangle" Then sysxh = &H0
            If ComboBox3.Text = "Square" Then sysxh = &H1
            If ComboBox3.Text = "Sine" Then sysxh = &H2
            If ComboBox3.Text = "Saw1" Then sysxh = &H3
            If ComboBox3.Text = "Saw2" Then sysxh = &H4
            If ComboBox3.Text = "Trapez" Then sysxh = &H5
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "E Piano" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H13 : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            ' This mode compares against a different set of names, so ComboBox3 must hold these
            ' exact strings while E Piano is chosen; Dyno, for example, sends 3.
            If ComboBox3.Text = "Old Case Mono" Then sysxh = &H0
            If ComboBox3.Text = "Old Case Stereo" Then sysxh = &H1
            If ComboBox3.Text = "New Case" Then sysxh = &H2
            If ComboBox3.Text = "Dyno" Then sysxh = &H3
            If ComboBox3.Text = "Wurly" Then sysxh = &H4
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &HB : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            ' Guitar Amp sends the list position instead of comparing text, so the item order
            ' alone decides the value: the third item sends 2.
            sysxh = ComboBox3.SelectedIndex
            Progedit.Sysex3()
        End If

    End Sub

    ''' <summary>
    ''' Same 0/1 switch pattern with sysxd MKS 20 &amp;H13, Normal &amp;H17, A Piano &amp;H1B, E
    ''' Piano &amp;H2B, Guitar Amp &amp;H2F and &amp;H7 for both Rotary modes.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Progedit.TextBox1.Text = ""
        If ComboBox2.Text = "MKS 20" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H13 : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox4.Checked = False Then sysxh = &H0
            If CheckBox4.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Normal" Then
            ' For Normal and A Piano the box label is also set before sending. Setting Text does
            ' not raise CheckedChanged, so this does not call the handler again.
            CheckBox4.Text = "Rate Sync Off/On"
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H17 : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox4.Checked = False Then sysxh = &H0
            If CheckBox4.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "A Piano" Then
            CheckBox4.Text = "Rate Sync Off/On"
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H1B : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox4.Checked = False Then sysxh = &H0
            If CheckBox4.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "E Piano" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H2B : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox4.Checked = False Then sysxh = &H0
            If CheckBox4.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H2F : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox4.Checked = False Then sysxh = &H0
            If CheckBox4.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If
        If ComboBox2.Text = "Rotary" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H7 : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox4.Checked = False Then sysxh = &H0
            If CheckBox4.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If
        If ComboBox2.Text = "Rotary 2" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H7 : sysxe = &H8 : sysxf = &H0 : sysxg = &H0
            If CheckBox4.Checked = False Then sysxh = &H0
            If CheckBox4.Checked = True Then sysxh = &H1
            Progedit.Sysex3()
        End If
    End Sub

    ''' <summary>
    ''' Sends the slider value split in two: sysxg is the value divided by 16 and rounded down,
    ''' sysxh what is left below 16, so the pair reads as two base-16 digits. For value 100, Int(100
    ''' / 16) = Int(6.25) = 6, and the loop takes 100 down through 84, 68, 52, 36, 20 to 4, giving
    ''' sysxg 6 and sysxh 4. MKS 20, Normal and A Piano show and send inside their branch; the other
    ''' four modes only compute there and share the block at the end.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        Progedit.TextBox1.Text = ""
        ' The tooltip first shows the raw value for every mode; the E Piano branch then replaces
        ' it.
        ToolTip1.SetToolTip(Me.TrackBar2, Me.TrackBar2.Value)


        If ComboBox2.Text = "MKS 20" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            ' sysxg is left off this line because the slider fills it below, where the switch
            ' handlers fix it at 0.
            sysxd = &H17 : sysxe = &H8 : sysxf = &H0
            sysxg = Int(TrackBar2.Value / 16)
            sysxh = TrackBar2.Value
            ' Repeated subtraction leaves the remainder of division by 16 for a value of 0 or
            ' more, which pairs with the quotient in sysxg; a value already below 16 skips the
            ' loop and is sent as it is, with sysxg 0.
            Do Until sysxh < 16
                sysxh = sysxh - 16
            Loop
            ' The two parts go into this form's own TextBox1 and TextBox2, not Progedit's, before
            ' the call.
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Normal" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H1F : sysxe = &H8 : sysxf = &H0
            sysxg = Int(TrackBar2.Value / 16)
            sysxh = TrackBar2.Value
            Do Until sysxh < 16
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "A Piano" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &HF : sysxe = &H8 : sysxf = &H0
            sysxg = Int(TrackBar2.Value / 16)
            sysxh = TrackBar2.Value
            Do Until sysxh < 16
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "E Piano" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &HB
            ' Only the tooltip is offset by 50 in this mode: value 50 shows 0 and value 20 shows
            ' -30, while sysxg and sysxh are still computed from the raw value.
            ToolTip1.SetToolTip(Me.TrackBar2, Me.TrackBar2.Value - 50)
            sysxe = &H8 : sysxf = &H0
            sysxg = Int(TrackBar2.Value / 16)
            sysxh = TrackBar2.Value
            Do Until sysxh < 16
                sysxh = sysxh - 16
            Loop
        End If

        ' Like E Piano and the Rotary modes, this branch only prepares the fields; display and
        ' sending wait for the shared block below.
        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H13 : sysxe = &H8 : sysxf = &H0
            sysxg = Int(TrackBar2.Value / 16)
            sysxh = TrackBar2.Value
            Do Until sysxh < 16
                sysxh = sysxh - 16
            Loop
        End If

        ' Both Rotary modes share one branch and sysxd &H13, the same value Guitar Amp uses for
        ' this slider.
        If ComboBox2.Text = "Rotary" Or ComboBox2.Text = "Rotary 2" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H13 : sysxe = &H8 : sysxf = &H0
            sysxg = Int(TrackBar2.Value / 16)
            sysxh = TrackBar2.Value
            Do Until sysxh < 16
                sysxh = sysxh - 16
            Loop
        End If

        ' For E Piano, Guitar Amp, Rotary and Rotary 2 this is the only place the digits are shown
        ' and Sysex3 is called. MKS 20, Normal and A Piano called it inside their branch.
        If ComboBox2.Text = "E Piano" Or ComboBox2.Text = "Guitar Amp" Or ComboBox2.Text = "Rotary" Or ComboBox2.Text = "Rotary 2" Then
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
    End Sub

    ''' <summary>
    ''' Same split into sysxg and sysxh as TrackBar2, but every mode here shows the parts and calls
    ''' Sysex3 inside its own branch. Normal and A Piano share sysxd &amp;H23, MKS 20 and Guitar Amp
    ''' &amp;H1B, E Piano uses &amp;H1F and both Rotary modes &amp;H17.
    ''' </summary>
    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
        Progedit.TextBox1.Text = ""
        ' This slider's tooltip shows the raw value in every mode, E Piano included, with no
        ' offset.
        ToolTip1.SetToolTip(Me.TrackBar3, Me.TrackBar3.Value)

        If ComboBox2.Text = "MKS 20" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H1B : sysxe = &H8 : sysxf = &H0
            sysxg = Int(TrackBar3.Value / 16)
            sysxh = TrackBar3.Value
            Do Until sysxh < 16
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Normal" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H23 : sysxe = &H8 : sysxf = &H0
            sysxg = Int(TrackBar3.Value / 16)
            sysxh = TrackBar3.Value
            Do Until sysxh < 16
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "A Piano" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H23 : sysxe = &H8 : sysxf = &H0
            sysxg = Int(TrackBar3.Value / 16)
            sysxh = TrackBar3.Value
            Do Until sysxh < 16
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

        ' Unlike TrackBar2, E Piano sends here right away and the value is not shifted anywhere.
        If ComboBox2.Text = "E Piano" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H1F : sysxe = &H8 : sysxf = &H0
            sysxg = Int(TrackBar3.Value / 16)
            sysxh = TrackBar3.Value
            Do Until sysxh < 16
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H1B : sysxe = &H8 : sysxf = &H0
            sysxg = Int(TrackBar3.Value / 16)
            sysxh = TrackBar3.Value
            Do Until sysxh < 16
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

        ' One branch covers both Rotary modes, so they can never send different sysxd values for
        ' this slider.
        If ComboBox2.Text = "Rotary" Or ComboBox2.Text = "Rotary 2" Then
            sysxa = &H10
            sysxb = &H0 : sysxc = sysxc1
            sysxd = &H17 : sysxe = &H8 : sysxf = &H0
            sysxg = Int(TrackBar3.Value / 16)
            sysxh = TrackBar3.Value
            Do Until sysxh < 16
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
    End Sub

End Class
