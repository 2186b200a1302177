' Lets the user edit ten device parameters from this form and load all of the form's settings from
' a dump reply. Each CheckBox or TrackBar handler clears Progedit.TextBox1, sets the shared sysxa
' to sysxe values (a fixed 16 and 0, the sysxc1 value, a per-control index and the control's
' value) and then calls Progedit.Sysex. Button1_Click builds a request string with a checksum in
' sysxz, sends it through FrmMain.Midilong and FrmMain.CmdShow, then reads two-digit hex fields
' from FrmMain.TxtMidi's text into the form's controls. Loading changes Checked, which fires
' CheckedChanged, so loading can run this file's checkbox handlers and their sends.
Partial Class zonext1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends index 55 with 1 when checked and 0 when cleared. The load handler reads this box back
    ''' from position 199, which is 3*(55+11)+1. The same formula holds for all ten controls handled
    ''' in this file.
    ''' </summary>
    Private Sub CheckBox39_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox39.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        ' sysxc1 also becomes sysxc in the dump request, so edits and loading share the same third
        ' field.
        sysxc = sysxc1 + 0
        sysxd = 55
        ' Checked is Boolean, so exactly one of these two Ifs assigns sysxe.
        If CheckBox39.Checked = True Then
            sysxe = 1
        End If
        If CheckBox39.Checked = False Then
            sysxe = 0
        End If
        ' The sysx values are not passed as arguments. They are shared state, so every assignment
        ' above must come before this call, or the previous control's values would still be in
        ' place.
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' Sends index 56 with the slider's value, within the TrackBar's Minimum..Maximum. Scroll fires
    ''' only on user movement, not when Button1_Click sets Value, so loading does not resend slider
    ''' values.
    ''' </summary>
    Private Sub TrackBar22_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar22.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = sysxc1 + 0
        sysxd = 56
        ' The tooltip shows the value being sent, as decimal text.
        ToolTip1.SetToolTip(Me.TrackBar22, CStr(TrackBar22.Value))
        sysxe = TrackBar22.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' Sends index 58. The indices do not follow the control numbers: CheckBox40 uses 57. Loading
    ''' reads this slider from 208 = 3*(58+11)+1.
    ''' </summary>
    Private Sub TrackBar23_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar23.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = sysxc1 + 0
        sysxd = 58
        ToolTip1.SetToolTip(Me.TrackBar23, CStr(TrackBar23.Value))
        sysxe = TrackBar23.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' Sends index 57, 1 or 0. It is read back at 205 = 3*(57+11)+1.
    ''' </summary>
    Private Sub CheckBox40_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox40.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = sysxc1 + 0
        sysxd = 57
        If CheckBox40.Checked = True Then
            sysxe = 1
        End If
        If CheckBox40.Checked = False Then
            sysxe = 0
        End If
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' Sends index 60. It is read back at 214 = 3*(60+11)+1.
    ''' </summary>
    Private Sub TrackBar24_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar24.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = sysxc1 + 0
        sysxd = 60
        ToolTip1.SetToolTip(Me.TrackBar24, CStr(TrackBar24.Value))
        sysxe = TrackBar24.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' Sends index 59, 1 or 0. It is read back at 211 = 3*(59+11)+1.
    ''' </summary>
    Private Sub CheckBox41_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox41.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = sysxc1 + 0
        sysxd = 59
        If CheckBox41.Checked = True Then
            sysxe = 1
        End If
        If CheckBox41.Checked = False Then
            sysxe = 0
        End If
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' Sends index 62, 1 or 0. It is read back at 220 = 3*(62+11)+1.
    ''' </summary>
    Private Sub CheckBox42_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox42.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = sysxc1 + 0
        sysxd = 62
        If CheckBox42.Checked = True Then
            sysxe = 1
        End If
        If CheckBox42.Checked = False Then
            sysxe = 0
        End If
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' Sends index 63. It is read back at 223 = 3*(63+11)+1.
    ''' </summary>
    Private Sub TrackBar25_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar25.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = sysxc1 + 0
        sysxd = 63
        ToolTip1.SetToolTip(Me.TrackBar25, CStr(TrackBar25.Value))
        sysxe = TrackBar25.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' Sends index 64, the highest index among this file's handlers. It is read back at 226 =
    ''' 3*(64+11)+1.
    ''' </summary>
    Private Sub TrackBar27_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar27.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = sysxc1 + 0
        sysxd = 64
        ToolTip1.SetToolTip(Me.TrackBar27, CStr(TrackBar27.Value))
        sysxe = TrackBar27.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' Sends index 61, between TrackBar24 (60) and CheckBox42 (62). It is read back at 217 =
    ''' 3*(61+11)+1.
    ''' </summary>
    Private Sub TrackBar26_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar26.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = sysxc1 + 0
        sysxd = 61
        ToolTip1.SetToolTip(Me.TrackBar26, CStr(TrackBar26.Value))
        sysxe = TrackBar26.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' Requests a dump and spreads the reply over the form. The request uses the same sysxa and
    ''' sysxb values as the handlers, with sysxd through sysxg zero and sysxh 76.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Any runtime error below jumps to Whoa. Examples are a short reply giving Mid too few
        ' characters, or a value outside a TrackBar or ComboBox range. Controls assigned before
        ' the failing read keep their new values.
        On Error GoTo Whoa

        sysxa = 16
        sysxb = 0
        sysxc = sysxc1
        sysxd = 0
        sysxe = 0
        sysxf = 0
        sysxg = 0
        ' By the position formula used below, the last read at 259 is index 75. That is the 76th
        ' index counting from zero, matching sysxh.
        sysxh = 76
        Dim sysxp1 As String
        Dim sysxp1a As String
        Dim sysxp1b As String
        Dim sysxp1c As String
        Dim sysxp1d As String
        Dim sysxp1e As String
        Dim sysxp1f As String
        Dim sysxp1g As String
        Dim sysxp1h As String
        Dim sysxc4 As Integer
        ' The checksum is summed over the eight fields only, not over the fixed header bytes in
        ' sysxz. With sysxc1 = 0 the sum is 16+76 = 92, so the loop does not run and the checksum
        ' is 128-92 = 36, which is "24" in hex.
        sysxc4 = sysxa + sysxb + sysxc + sysxd + sysxe + sysxf + sysxg + sysxh
        ' The test is > 128, so a sum of exactly 128 (for example sysxc1 = 36) stays 128 and
        ' yields 0. A sum of 129 reduces to 1 and gives 127, "7F".
        Do While sysxc4 > 128
            sysxc4 = sysxc4 - 128
        Loop
        sysxc4 = 128 - sysxc4
        ' Hex returns uppercase digits without leading zeros. This step and the ones after it turn
        ' each value into a two-character field.
        sysxp1 = Hex(sysxc4)
        ' Zero is written as "00" directly.
        If sysxc4 = 0 Then
            sysxp1 = "00"
        End If
        If sysxp1.Length = 1 Then
            sysxp1 = "0" & sysxp1
        End If
        ' Each field gets the same padding, which only covers one-digit results. Values of 256 or
        ' more would give a longer field.
        sysxp1a = Hex(sysxa)
        If sysxp1a.Length = 1 Then
            sysxp1a = "0" & sysxp1a
        End If
        sysxp1b = Hex(sysxb)
        If sysxp1b.Length = 1 Then
            sysxp1b = "0" & sysxp1b
        End If
        sysxp1c = Hex(sysxc)
        If sysxp1c.Length = 1 Then
            sysxp1c = "0" & sysxp1c
        End If
        sysxp1d = Hex(sysxd)
        If sysxp1d.Length = 1 Then
            sysxp1d = "0" & sysxp1d
        End If
        sysxp1e = Hex(sysxe)
        If sysxp1e.Length = 1 Then
            sysxp1e = "0" & sysxp1e
        End If
        sysxp1f = Hex(sysxf)
        If sysxp1f.Length = 1 Then
            sysxp1f = "0" & sysxp1f
        End If
        sysxp1g = Hex(sysxg)
        If sysxp1g.Length = 1 Then
            sysxp1g = "0" & sysxp1g
        End If
        sysxp1h = Hex(sysxh)
        If sysxp1h.Length = 1 Then
            sysxp1h = "0" & sysxp1h
        End If
        ' The request is seven fixed header bytes, the eight fields a to h, the checksum and a
        ' closing byte, all space-separated like the reply text parsed below.
        sysxz = "F0" & " " & "41" & " " & "10" & " " & "00" & " " & "00" & " " & "75" & " " & "11" & " " & sysxp1a & " " & sysxp1b & " " & sysxp1c & " " & sysxp1d & " " & sysxp1e & " " & sysxp1f & " " & sysxp1g & " " & sysxp1h & " " & sysxp1 & " " & "F7"
        ' Midilong runs first, then CmdShow is clicked. The reply is read from FrmMain.TxtMidi
        ' immediately afterwards, so it must already be there once PerformClick returns.
        FrmMain.Midilong()
        FrmMain.CmdShow.PerformClick()
        ' Copying the reply into RichTextBox1 gives every read below a single source text.
        RichTextBox1.Text = FrmMain.TxtMidi.Text
        ' Mid is 1-based, and positions step by 3, i.e. two hex digits plus one separator. For the
        ' ten controls with handlers above, position = 3*(index+11)+1, where index is the sysxd
        ' their handler sends. Convert.ToInt32 with base 16 parses the pair. Setting
        ' TrackBar.Value outside Minimum..Maximum throws and goes to Whoa.
        TrackBar8.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 34, 2), 16)
        TrackBar10.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 37, 2), 16)
        TrackBar7.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 40, 2), 16)
        TrackBar6.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 43, 2), 16)
        TrackBar14.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 46, 2), 16)
        ' For each flag, 0 clears the box and 1 checks it. Any other value leaves the box as it
        ' was. Changing Checked in code fires that box's CheckedChanged.
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 49, 2), 16)) = 0 Then
            CheckBox2.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 49, 2), 16)) = 1 Then
            CheckBox2.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 52, 2), 16)) = 0 Then
            CheckBox3.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 52, 2), 16)) = 1 Then
            CheckBox3.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 55, 2), 16)) = 0 Then
            CheckBox4.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 55, 2), 16)) = 1 Then
            CheckBox4.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 58, 2), 16)) = 0 Then
            CheckBox5.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 58, 2), 16)) = 1 Then
            CheckBox5.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 61, 2), 16)) = 0 Then
            CheckBox6.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 61, 2), 16)) = 1 Then
            CheckBox6.Checked = True
        End If

        If (Convert.ToInt32(Mid(RichTextBox1.Text, 64, 2), 16)) = 0 Then
            CheckBox7.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 64, 2), 16)) = 1 Then
            CheckBox7.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 67, 2), 16)) = 0 Then
            CheckBox8.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 67, 2), 16)) = 1 Then
            CheckBox8.Checked = True
        End If

        ' Positions 70 and 73 are skipped, so those two bytes are not loaded into any control.
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 76, 2), 16)) = 0 Then
            CheckBox9.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 76, 2), 16)) = 1 Then
            CheckBox9.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 79, 2), 16)) = 0 Then
            CheckBox10.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 79, 2), 16)) = 1 Then
            CheckBox10.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 82, 2), 16)) = 0 Then
            CheckBox11.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 82, 2), 16)) = 1 Then
            CheckBox11.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 85, 2), 16)) = 0 Then
            CheckBox12.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 85, 2), 16)) = 1 Then
            CheckBox12.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 88, 2), 16)) = 0 Then
            CheckBox13.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 88, 2), 16)) = 1 Then
            CheckBox13.Checked = True
        End If
        ' The parsed value is used directly as an item position. An index of at least the item
        ' count throws and goes to Whoa.
        ComboBox1.SelectedIndex = Convert.ToInt32(Mid(RichTextBox1.Text, 91, 2), 16)
        TrackBar3.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 94, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 97, 2), 16)) = 0 Then
            CheckBox1.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 97, 2), 16)) = 1 Then
            CheckBox1.Checked = True
        End If
        TrackBar2.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 100, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 103, 2), 16)) = 0 Then
            CheckBox15.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 103, 2), 16)) = 1 Then
            CheckBox15.Checked = True
        End If
        TrackBar4.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 106, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 109, 2), 16)) = 0 Then
            CheckBox16.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 109, 2), 16)) = 1 Then
            CheckBox16.Checked = True
        End If
        TrackBar5.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 112, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 115, 2), 16)) = 0 Then
            CheckBox17.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 115, 2), 16)) = 1 Then
            CheckBox17.Checked = True
        End If
        TrackBar1.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 118, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 121, 2), 16)) = 0 Then
            CheckBox18.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 121, 2), 16)) = 1 Then
            CheckBox18.Checked = True
        End If

        TrackBar9.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 124, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 127, 2), 16)) = 0 Then
            CheckBox25.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 127, 2), 16)) = 1 Then
            CheckBox25.Checked = True
        End If
        TrackBar11.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 130, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 133, 2), 16)) = 0 Then
            CheckBox26.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 133, 2), 16)) = 1 Then
            CheckBox26.Checked = True
        End If
        TrackBar12.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 136, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 139, 2), 16)) = 0 Then
            CheckBox28.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 139, 2), 16)) = 1 Then
            CheckBox28.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 142, 2), 16)) = 0 Then
            CheckBox27.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 142, 2), 16)) = 1 Then
            CheckBox27.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 145, 2), 16)) = 0 Then
            CheckBox30.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 145, 2), 16)) = 1 Then
            CheckBox30.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 148, 2), 16)) = 0 Then
            CheckBox29.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 148, 2), 16)) = 1 Then
            CheckBox29.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 151, 2), 16)) = 0 Then
            CheckBox31.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 151, 2), 16)) = 1 Then
            CheckBox31.Checked = True
        End If

        TrackBar13.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 154, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 157, 2), 16)) = 0 Then
            CheckBox32.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 157, 2), 16)) = 1 Then
            CheckBox32.Checked = True
        End If
        TrackBar15.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 160, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 163, 2), 16)) = 0 Then
            CheckBox33.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 163, 2), 16)) = 1 Then
            CheckBox33.Checked = True
        End If
        TrackBar16.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 166, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 169, 2), 16)) = 0 Then
            CheckBox34.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 169, 2), 16)) = 1 Then
            CheckBox34.Checked = True
        End If
        TrackBar17.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 172, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 175, 2), 16)) = 0 Then
            CheckBox35.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 175, 2), 16)) = 1 Then
            CheckBox35.Checked = True
        End If
        TrackBar18.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 178, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 181, 2), 16)) = 0 Then
            CheckBox36.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 181, 2), 16)) = 1 Then
            CheckBox36.Checked = True
        End If
        TrackBar19.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 184, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 187, 2), 16)) = 0 Then
            CheckBox37.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 187, 2), 16)) = 1 Then
            CheckBox37.Checked = True
        End If
        TrackBar20.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 190, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 193, 2), 16)) = 0 Then
            CheckBox38.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 193, 2), 16)) = 1 Then
            CheckBox38.Checked = True
        End If
        ' From here on, the reads cover the controls handled in this file, each at its handler's
        ' index plus 11.
        TrackBar21.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 196, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 199, 2), 16)) = 0 Then
            ' If CheckBox39's state changes here, CheckBox39_CheckedChanged runs and sends index
            ' 55 with the loaded value.
            CheckBox39.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 199, 2), 16)) = 1 Then
            CheckBox39.Checked = True
        End If
        ' Setting Value does not raise Scroll, so unlike the checkboxes, the sliders send nothing
        ' while loading.
        TrackBar22.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 202, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 205, 2), 16)) = 0 Then
            CheckBox40.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 205, 2), 16)) = 1 Then
            CheckBox40.Checked = True
        End If
        TrackBar23.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 208, 2), 16)
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 211, 2), 16)) = 0 Then
            CheckBox41.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 211, 2), 16)) = 1 Then
            CheckBox41.Checked = True
        End If
        TrackBar24.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 214, 2), 16)
        ' TrackBar26 is read before CheckBox42 because the reads follow index order (61, then 62),
        ' not control numbers.
        TrackBar26.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 217, 2), 16)

        If (Convert.ToInt32(Mid(RichTextBox1.Text, 220, 2), 16)) = 0 Then
            CheckBox42.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 220, 2), 16)) = 1 Then
            CheckBox42.Checked = True
        End If
        TrackBar25.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 223, 2), 16)
        TrackBar27.Value = Convert.ToInt32(Mid(RichTextBox1.Text, 226, 2), 16)

        ' Positions 229 through 241 are five slots that are skipped. Reading resumes at 244.
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 244, 2), 16)) = 0 Then
            CheckBox23.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 244, 2), 16)) = 1 Then
            CheckBox23.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 247, 2), 16)) = 0 Then
            CheckBox22.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 247, 2), 16)) = 1 Then
            CheckBox22.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 250, 2), 16)) = 0 Then
            CheckBox21.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 250, 2), 16)) = 1 Then
            CheckBox21.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 253, 2), 16)) = 0 Then
            CheckBox20.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 253, 2), 16)) = 1 Then
            CheckBox20.Checked = True
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 256, 2), 16)) = 0 Then
            CheckBox19.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 256, 2), 16)) = 1 Then
            CheckBox19.Checked = True
        End If

        If (Convert.ToInt32(Mid(RichTextBox1.Text, 259, 2), 16)) = 0 Then
            CheckBox24.Checked = False
        End If
        If (Convert.ToInt32(Mid(RichTextBox1.Text, 259, 2), 16)) = 1 Then
            CheckBox24.Checked = True
        End If

        ' This message is reached only if every read above succeeded.
        MessageBox.Show("External Zone Settings Loaded from File", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Return keeps the success path from falling through into the Whoa label and its error
        ' message.
        Return

Whoa:
        ' The same message appears for any error. The failing read and the exception details are
        ' not shown.
        MessageBox.Show("Make sure both midi in and out set to RD2000. Make sure you set the External Zone before Loading Settings. Could not load sysex dump", "Done", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
End Class
