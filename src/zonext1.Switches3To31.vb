Imports Microsoft.Win32
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Media
Imports System.ComponentModel.Design

Partial Public Class zonext1
    Inherits Form

    ''' <summary>
    ''' Every handler in this form writes the same five shared fields and then calls
    ''' Progedit.Sysex(). sysxa and sysxb stay &amp;H10 and &amp;H0 throughout, and sysxd alone
    ''' picks the parameter. The call always comes last so the message is built from this handler's
    ''' values and not from whichever control fired before it.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox3.CheckedChanged
        ' Progedit.TextBox1 is emptied before any field is set, so Progedit.Sysex() is always
        ' entered with that box blank, whatever the previously fired control left in it.
        Progedit.TextBox1.Text = ""
        ' &H10 and &H0 are the same first two address bytes (16 and 0) that Button1_Click sends in
        ' its load request, so a change made here goes to the block that the load reads back.
        sysxa = &H10
        sysxb = &H0
        ' Adding &H0 makes the third address byte equal to sysxc1 exactly as it stands when the
        ' event fires. If sysxc1 is &H20, sysxc is &H20, so changing sysxc1 moves every parameter
        ' on this form together.
        sysxc = sysxc1 + &H0
        ' Each control owns one distinct sysxd, and the values do not follow the control numbers.
        ' CheckBox8 uses &HB while CheckBox9 uses &HE, so look a value up in its handler rather
        ' than working it out from the name. Two controls sharing a value would write the same
        ' parameter.
        sysxd = &H6
        ' The two Ifs cover both states, so sysxe is always assigned: 1 when checked, 0 otherwise.
        ' An Indeterminate checkbox reports Checked = False and so sends 0.
        If CheckBox3.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox3.Checked = False Then
            sysxe = &H0
        End If
        ' With sysxd = &H6 this writes data byte 6, which Button1_Click reads at position 34 + 3 *
        ' 6 = 52 to set CheckBox3. Setting Checked there runs this handler whenever the loaded 0
        ' or 1 differs from the box's current state, so a load can send the value it has just read
        ' straight back.
        Progedit.Sysex()

    End Sub


    ''' <summary>
    ''' &amp;H7 is data byte 7, which the load reads at position 55. CheckBox3 through CheckBox8
    ''' write the consecutive bytes 6 to 11.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox4.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H7
        If CheckBox4.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox4.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H8 is data byte 8, which the load reads at position 34 + 24 = 58 for this box.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox5.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H8
        If CheckBox5.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox5.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H9 is data byte 9, which the load reads at position 61.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox6.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H9
        If CheckBox6.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox6.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;HA is data byte 10, which the load reads at position 34 + 30 = 64.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox7.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &HA
        If CheckBox7.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox7.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;HB is data byte 11, which the load reads at position 67.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox8.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &HB
        If CheckBox8.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox8.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;HE is data byte 14, which the load reads at position 34 + 42 = 76. The offset jumps
    ''' here from 11, so it is not one more than CheckBox8's.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox9.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &HE
        If CheckBox9.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox9.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub
    ''' <summary>
    ''' &amp;HF is data byte 15, which the load reads at position 79.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox10.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &HF
        If CheckBox10.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox10.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H10 is data byte 16, which the load reads at position 82. It has the same number as
    ''' sysxa but goes into the separate sysxd field.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox11.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H10
        If CheckBox11.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox11.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H11 is data byte 17, which the load reads at position 85.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox12.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H11
        If CheckBox12.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox12.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H12 is data byte 18, which the load reads at position 34 + 54 = 88.
    ''' </summary>
    Private Sub CheckBox13_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox13.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H12
        If CheckBox13.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox13.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' Scroll fires only for mouse or keyboard movement, not when Value is set in code. Loading
    ''' slider positions therefore sends nothing, unlike the checkboxes.
    ''' </summary>
    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar3.Scroll
        ' &H14 is data byte 20, which the load reads at position 94. The load puts the raw byte
        ' straight into Value, and the tooltip's +1 is not applied there.
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H14
        ' The tooltip shows one more than the value sent: at Value 0 it reads "1" while sysxe is
        ' 0.
        ToolTip1.SetToolTip(TrackBar3, CStr(TrackBar3.Value + 1))
        sysxe = TrackBar3.Value
        ' The tooltip changes only here. After a load sets Value directly, it keeps showing the
        ' last scrolled position until the user moves the slider again.
        Progedit.Sysex()
    End Sub


    ''' <summary>
    ''' SelectedIndexChanged fires for code changes to the selection as well as for user picks.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' &H13 is data byte 19, which the load reads at position 91 and assigns to SelectedIndex,
        ' and that assignment raises this handler.
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H13
        ' The match is on the exact display text. A text that matches none of these strings leaves
        ' sysxe holding whatever the previous handler stored, and that value is then sent with
        ' address &H13.
        If ComboBox1.Text = "All" Then
            sysxe = &H0
        End If
        If ComboBox1.Text = "Out 1" Then
            sysxe = &H1
        End If
        If ComboBox1.Text = "Out 2" Then
            sysxe = &H2
        End If
        If ComboBox1.Text = "USB" Then
            sysxe = &H3
        End If

        ' When the load sets SelectedIndex, the value sent back agrees with the byte read only if
        ' the item at index n is the text this handler maps to n: All to 0, Out 1 to 1, Out 2 to
        ' 2, USB to 3.
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H15 is data byte 21, which the load reads at position 97.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H15
        If CheckBox1.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox1.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H16 is data byte 22, which the load reads at position 34 + 66 = 100.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar2.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H16
        ' The tooltip and the sent value are the same number here. There is no offset, unlike
        ' TrackBar3 and the centred sliders.
        ToolTip1.SetToolTip(TrackBar2, CStr(TrackBar2.Value))
        ' Value goes out unchanged. The slider's own Minimum and Maximum are the only bound on
        ' sysxe, and nothing here clamps it.
        sysxe = TrackBar2.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' &amp;H18 is data byte 24, which the load reads at position 106. Offset &amp;H17, between
    ''' TrackBar2 and this slider, belongs to CheckBox15.
    ''' </summary>
    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar4.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H18
        ToolTip1.SetToolTip(TrackBar4, CStr(TrackBar4.Value))
        sysxe = TrackBar4.Value
        ' Scroll is raised for each step of a mouse drag or key press, so every step sends its own
        ' message with the new Value.
        Progedit.Sysex()
    End Sub
    ''' <summary>
    ''' &amp;H17 is data byte 23, which the load reads at position 103.
    ''' </summary>
    Private Sub CheckBox15_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox15.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H17
        If CheckBox15.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox15.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H19 is data byte 25, which the load reads at position 109.
    ''' </summary>
    Private Sub CheckBox16_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox16.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H19
        If CheckBox16.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox16.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H1A is data byte 26, which the load reads at position 112.
    ''' </summary>
    Private Sub TrackBar5_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar5.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H1A
        ToolTip1.SetToolTip(TrackBar5, CStr(TrackBar5.Value))
        sysxe = TrackBar5.Value
        ' The label shows the raw value, the same number that goes into sysxe. At Value 5 it reads
        ' "Program 5" and 5 is sent.
        Label15.Text = "Program " & CStr(TrackBar5.Value)
        ' Label15 is updated only by this handler. Loading TrackBar5.Value leaves the label
        ' showing the last scrolled program until the slider is moved.
        Progedit.Sysex()
    End Sub


    ''' <summary>
    ''' &amp;H1C is data byte 28, which the load reads at position 118. It follows CheckBox17's
    ''' &amp;H1B, not TrackBar5's &amp;H1A.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar1.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H1C
        ToolTip1.SetToolTip(TrackBar1, CStr(TrackBar1.Value))
        sysxe = TrackBar1.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' &amp;H1B is data byte 27, which the load reads at position 115.
    ''' </summary>
    Private Sub CheckBox17_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox17.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H1B
        If CheckBox17.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox17.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub


    ''' <summary>
    ''' &amp;H1D is data byte 29, which the load reads at position 34 + 87 = 121.
    ''' </summary>
    Private Sub CheckBox18_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox18.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H1D
        If CheckBox18.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox18.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H1E is data byte 30, which the load reads at position 124 and puts into Value raw. A
    ''' stored 64 therefore places the slider at 64, which the tooltip would show as 0 once
    ''' scrolled.
    ''' </summary>
    Private Sub TrackBar9_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar9.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H1E
        ' The tooltip is centred on 64 while sysxe stays raw. Value 64 shows "0" and sends 64,
        ' Value 60 shows "-4" and sends 60, and Value 0 shows "-64" and sends 0.
        ToolTip1.SetToolTip(TrackBar9, CStr(TrackBar9.Value - 64))
        sysxe = TrackBar9.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' &amp;H46 is data byte 70, which the load reads at position 244. This box and the five below
    ''' write bytes 70 to 75 in turn, while their numbers run 23, 22, 21, 20, 19 and then 24.
    ''' </summary>
    Private Sub CheckBox23_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox23.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H46
        If CheckBox23.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox23.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub
    ''' <summary>
    ''' &amp;H47 is data byte 71, which the load reads at position 247.
    ''' </summary>
    Private Sub CheckBox22_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox22.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H47
        If CheckBox22.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox22.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub
    ''' <summary>
    ''' &amp;H48 is data byte 72, which the load reads at position 250.
    ''' </summary>
    Private Sub CheckBox21_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox21.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H48
        If CheckBox21.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox21.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub
    ''' <summary>
    ''' &amp;H49 is data byte 73, which the load reads at position 253.
    ''' </summary>
    Private Sub CheckBox20_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox20.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H49
        If CheckBox20.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox20.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H4A is data byte 74, which the load reads at position 256.
    ''' </summary>
    Private Sub CheckBox19_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox19.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H4A
        If CheckBox19.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox19.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H4B is data byte 75, which the load reads at position 34 + 225 = 259. The load asks for
    ''' 76 bytes (sysxh = 76), so this is the highest offset it refreshes.
    ''' </summary>
    Private Sub CheckBox24_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox24.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H4B
        If CheckBox24.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox24.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' &amp;H20 is data byte 32, which the load reads at position 130.
    ''' </summary>
    Private Sub TrackBar11_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar11.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H20
        ' The tooltip subtracts 64 but Label35 shows the raw value, so at Value 60 the tooltip
        ' reads "-4" while the label reads "Coarse Tune 60". Either way, 60 is what is sent.
        ToolTip1.SetToolTip(TrackBar11, CStr(TrackBar11.Value - 64))
        sysxe = TrackBar11.Value
        ' Label35 changes only on Scroll. A load that sets TrackBar11.Value from position 130
        ' leaves the label with its earlier text.
        Label35.Text = "Coarse Tune " & CStr(TrackBar11.Value)
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' &amp;H22 is data byte 34, which the load reads at position 136.
    ''' </summary>
    Private Sub TrackBar12_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar12.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H22
        ' The centring matches TrackBar9: the tooltip shows Value - 64, while Label38 and sysxe
        ' use the raw value. At Value 70 the tooltip reads "6", the label reads "Fine Tune 70",
        ' and 70 is sent.
        ToolTip1.SetToolTip(TrackBar12, CStr(TrackBar12.Value - 64))
        sysxe = TrackBar12.Value
        ' As with Label35, loading does not refresh Label38. It is rewritten only when this slider
        ' is scrolled.
        Label38.Text = "Fine Tune " & CStr(TrackBar12.Value)
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' &amp;H21 is data byte 33, which the load reads at position 133. It lies between the two tune
    ''' sliders' bytes 32 and 34.
    ''' </summary>
    Private Sub CheckBox26_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox26.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H21
        If CheckBox26.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox26.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H1F is data byte 31, which the load reads at position 127. It sits just before
    ''' TrackBar11's &amp;H20.
    ''' </summary>
    Private Sub CheckBox25_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox25.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H1F
        If CheckBox25.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox25.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H23 is data byte 35, which the load reads at position 139. CheckBox28 comes before
    ''' CheckBox27 in offset order.
    ''' </summary>
    Private Sub CheckBox28_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox28.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H23
        If CheckBox28.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox28.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H24 is data byte 36, which the load reads at position 142.
    ''' </summary>
    Private Sub CheckBox27_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox27.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H24
        If CheckBox27.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox27.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H25 is data byte 37, which the load reads at position 145. CheckBox30 precedes
    ''' CheckBox29 here as well.
    ''' </summary>
    Private Sub CheckBox30_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox30.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H25
        If CheckBox30.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox30.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H26 is data byte 38, which the load reads at position 148.
    ''' </summary>
    Private Sub CheckBox29_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox29.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H26
        If CheckBox29.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox29.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' sysxd &amp;H28 sits between the checkbox addresses &amp;H27 (CheckBox31) and &amp;H29
    ''' (CheckBox32), so slider and checkbox addresses interleave in this part of the table.
    ''' </summary>
    Private Sub TrackBar13_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar13.Scroll
        ' &H28 is data byte 40, which the load reads at position 34 + 120 = 154.
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H28
        ToolTip1.SetToolTip(TrackBar13, CStr(TrackBar13.Value))
        sysxe = TrackBar13.Value
        Progedit.Sysex()
    End Sub
    ''' <summary>
    ''' &amp;H27 is data byte 39, which the load reads at position 151.
    ''' </summary>
    Private Sub CheckBox31_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox31.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H27
        If CheckBox31.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox31.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H2A is data byte 42, which the load reads at position 160.
    ''' </summary>
    Private Sub TrackBar15_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar15.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H2A
        ToolTip1.SetToolTip(TrackBar15, CStr(TrackBar15.Value))
        sysxe = TrackBar15.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' &amp;H29 is data byte 41, which the load reads at position 157.
    ''' </summary>
    Private Sub CheckBox32_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox32.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H29
        If CheckBox32.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox32.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub
    ''' <summary>
    ''' &amp;H2B is data byte 43, which the load reads at position 163.
    ''' </summary>
    Private Sub CheckBox33_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox33.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H2B
        If CheckBox33.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox33.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H2C is data byte 44, which the load reads at position 166.
    ''' </summary>
    Private Sub TrackBar16_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar16.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H2C
        ToolTip1.SetToolTip(TrackBar16, CStr(TrackBar16.Value))
        sysxe = TrackBar16.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' &amp;H2E is data byte 46, which the load reads at position 172. Offset &amp;H2D, in between,
    ''' is CheckBox34's.
    ''' </summary>
    Private Sub TrackBar17_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar17.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H2E
        ToolTip1.SetToolTip(TrackBar17, CStr(TrackBar17.Value))
        sysxe = TrackBar17.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' &amp;H2D is data byte 45, which the load reads at position 169.
    ''' </summary>
    Private Sub CheckBox34_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox34.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H2D
        If CheckBox34.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox34.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H2F is data byte 47, which the load reads at position 175.
    ''' </summary>
    Private Sub CheckBox35_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox35.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H2F
        If CheckBox35.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox35.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H30 is data byte 48, which the load reads at position 178.
    ''' </summary>
    Private Sub TrackBar18_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar18.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H30
        ToolTip1.SetToolTip(TrackBar18, CStr(TrackBar18.Value))
        sysxe = TrackBar18.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' &amp;H32 is data byte 50, which the load reads at position 184. &amp;H31 in between belongs
    ''' to CheckBox36.
    ''' </summary>
    Private Sub TrackBar19_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar19.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H32
        ToolTip1.SetToolTip(TrackBar19, CStr(TrackBar19.Value))
        sysxe = TrackBar19.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' &amp;H31 is data byte 49, which the load reads at position 181.
    ''' </summary>
    Private Sub CheckBox36_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox36.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H31
        If CheckBox36.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox36.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' &amp;H34 is data byte 52, which the load reads at position 190.
    ''' </summary>
    Private Sub TrackBar20_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar20.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H34
        ToolTip1.SetToolTip(TrackBar20, CStr(TrackBar20.Value))
        sysxe = TrackBar20.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' &amp;H33 is data byte 51, which the load reads at position 187.
    ''' </summary>
    Private Sub CheckBox37_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox37.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H33
        If CheckBox37.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox37.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' This slider sets sysxe straight from Value with no tooltip update. Nothing else about it
    ''' differs from the other sliders.
    ''' </summary>
    Private Sub TrackBar21_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar21.Scroll
        ' &H36 is data byte 54, which the load reads at position 196. The next offset, 55, is
        ' written by CheckBox39_CheckedChanged.
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H36
        sysxe = TrackBar21.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' &amp;H35 is data byte 53, which the load reads at position 34 + 159 = 193.
    ''' </summary>
    Private Sub CheckBox38_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox38.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = sysxc1 + &H0
        sysxd = &H35
        If CheckBox38.Checked = True Then
            sysxe = &H1
        End If
        If CheckBox38.Checked = False Then
            sysxe = &H0
        End If
        Progedit.Sysex()

    End Sub
End Class
