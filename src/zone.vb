''' <summary>
''' Eight checkboxes each switch one zone flag on the device. Each handler clears
''' RD2000.Progedit.TextBox1, loads the shared sysx fields with the fixed address 16 0 1, an offset
''' from 60 to 67 and a value of 1 or 0, then calls RD2000.Progedit.Sysex to send it. Button1 builds
''' a request with a checksum, sends it through FrmMain.Midilong, and reads the reply text from
''' FrmMain.TxtMidi. It then sets each checkbox from one byte of that reply. A box whose state
''' changes fires its own handler, so the loaded value is sent straight back to the device.
''' </summary>
Public Class zone

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        RD2000.Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = 1
        sysxd = 60
        ' The two Ifs together cover both states, so sysxe is always 1 for checked and 0 for
        ' unchecked before Sysex runs.
        If CheckBox1.Checked = True Then sysxe = 1
        If CheckBox1.Checked = False Then sysxe = 0
        RD2000.Progedit.Sysex()
    End Sub
    Private Sub CheckBox2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox2.CheckedChanged
        RD2000.Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = 1
        sysxd = 61
        If CheckBox2.Checked = True Then sysxe = 1
        If CheckBox2.Checked = False Then sysxe = 0
        RD2000.Progedit.Sysex()
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox3.CheckedChanged
        RD2000.Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = 1
        sysxd = 62
        If CheckBox3.Checked = True Then sysxe = 1
        If CheckBox3.Checked = False Then sysxe = 0
        RD2000.Progedit.Sysex()
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox4.CheckedChanged
        RD2000.Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = 1
        sysxd = 63
        If CheckBox4.Checked = True Then sysxe = 1
        If CheckBox4.Checked = False Then sysxe = 0
        RD2000.Progedit.Sysex()
    End Sub

    Private Sub CheckBox8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If Not IsHandleCreated Then Exit Sub
        RD2000.Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = 1
        ' CheckBox8 uses offset 64 and CheckBox5 uses 67, so boxes 5 to 8 map to offsets in
        ' reverse order; Button1_Click reads the reply in the same reversed order.
        sysxd = 64
        If CheckBox8.Checked = True Then sysxe = 1
        If CheckBox8.Checked = False Then sysxe = 0
        RD2000.Progedit.Sysex()
    End Sub

    Private Sub CheckBox7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If Not IsHandleCreated Then Exit Sub
        RD2000.Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = 1
        sysxd = 65
        If CheckBox7.Checked = True Then sysxe = 1
        If CheckBox7.Checked = False Then sysxe = 0
        RD2000.Progedit.Sysex()
    End Sub

    Private Sub CheckBox6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If Not IsHandleCreated Then Exit Sub
        RD2000.Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = 1
        sysxd = 66
        If CheckBox6.Checked = True Then sysxe = 1
        If CheckBox6.Checked = False Then sysxe = 0
        RD2000.Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' Zones 5 to 8 start checked in the designer, so their handlers also run while the form is
    ''' being built, before its handle exists; they send nothing then.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If Not IsHandleCreated Then Exit Sub
        RD2000.Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        sysxc = 1
        sysxd = 67
        If CheckBox5.Checked = True Then sysxe = 1
        If CheckBox5.Checked = False Then sysxe = 0
        RD2000.Progedit.Sysex()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Any runtime error jumps to L0, for example a reply too short or not hex for
        ' Convert.ToInt32.
        On Error GoTo L0

        sysxa = 16
        sysxb = 0
        sysxc = 1
        sysxd = 60
        sysxe = 0
        sysxf = 0
        sysxg = 0
        ' The request starts at offset 60 and ends with the values 0 0 0 8; the reply is parsed as
        ' eight consecutive bytes, one per zone box.
        sysxh = 8
        Dim A As String, B As String, C As String, D As String, E1 As String, F As String, G As String, H As String, HH As String
        Dim Tot As Integer
        ' The checksum is 128 minus the sum reduced into 1 to 128; for this request
        ' 16+0+1+60+0+0+0+8 = 85, so Tot becomes 43, hex 2B.
        Tot = sysxa + sysxb + sysxc + sysxd + sysxe + sysxf + sysxg + sysxh
        Do While Tot > 128
            Tot = Tot - 128
        Loop
        Tot = 128 - Tot
        HH = Hex(Tot)
        ' A sum of exactly 128 stays 128 because the loop tests > 128, giving Tot 0; Hex(0) is
        ' "0", so it is set to two digits here.
        If Tot = 0 Then HH = "00"
        If HH.Length = 1 Then HH = "0" & HH
        ' Hex returns no leading zero, so each value under 16 is padded, e.g. Hex(1) = "1" becomes
        ' "01".
        A = Hex(sysxa)
        If A.Length = 1 Then A = "0" & A
        B = Hex(sysxb)
        If B.Length = 1 Then B = "0" & B
        C = Hex(sysxc)
        If C.Length = 1 Then C = "0" & C
        D = Hex(sysxd)
        If D.Length = 1 Then D = "0" & D
        E1 = Hex(sysxe)
        If E1.Length = 1 Then E1 = "0" & E1
        F = Hex(sysxf)
        If F.Length = 1 Then F = "0" & F
        G = Hex(sysxg)
        If G.Length = 1 Then G = "0" & G
        H = Hex(sysxh)
        If H.Length = 1 Then H = "0" & H
        ' The resulting text is F0 41 10 00 00 75 11 10 00 01 3C 00 00 00 08 2B F7.
        sysxz = "F0 41 10 00 00 75 11 " & A & " " & B & " " & C & " " & D & " " & E1 & " " & F & " " & G & " " & H & " " & HH & " F7"
        FrmMain.Midilong()
        ' The reply is read from FrmMain.TxtMidi right after these calls, so the text must already
        ' be there when PerformClick returns.
        FrmMain.CmdShow.PerformClick()

        RichTextBox1.Text = FrmMain.TxtMidi.Text

        ' With space-separated two-digit bytes, characters 1 to 33 hold eleven bytes, so position
        ' 34 is the twelfth byte; each later box reads 3 characters further on. A value other than
        ' 0 or 1 leaves the box unchanged.
        If Convert.ToInt32(Mid(RichTextBox1.Text, 34, 2), 16) = 1 Then CheckBox1.Checked = True
        If Convert.ToInt32(Mid(RichTextBox1.Text, 34, 2), 16) = 0 Then CheckBox1.Checked = False

        If Convert.ToInt32(Mid(RichTextBox1.Text, 37, 2), 16) = 1 Then CheckBox2.Checked = True
        If Convert.ToInt32(Mid(RichTextBox1.Text, 37, 2), 16) = 0 Then CheckBox2.Checked = False


        If Convert.ToInt32(Mid(RichTextBox1.Text, 40, 2), 16) = 1 Then CheckBox3.Checked = True
        If Convert.ToInt32(Mid(RichTextBox1.Text, 40, 2), 16) = 0 Then CheckBox3.Checked = False

        If Convert.ToInt32(Mid(RichTextBox1.Text, 43, 2), 16) = 1 Then CheckBox4.Checked = True
        If Convert.ToInt32(Mid(RichTextBox1.Text, 43, 2), 16) = 0 Then CheckBox4.Checked = False

        ' Boxes 8, 7, 6, 5 read consecutive bytes, matching their offsets 64 to 67.
        If Convert.ToInt32(Mid(RichTextBox1.Text, 46, 2), 16) = 1 Then CheckBox8.Checked = True
        If Convert.ToInt32(Mid(RichTextBox1.Text, 46, 2), 16) = 0 Then CheckBox8.Checked = False

        If Convert.ToInt32(Mid(RichTextBox1.Text, 49, 2), 16) = 1 Then CheckBox7.Checked = True
        If Convert.ToInt32(Mid(RichTextBox1.Text, 49, 2), 16) = 0 Then CheckBox7.Checked = False

        If Convert.ToInt32(Mid(RichTextBox1.Text, 52, 2), 16) = 1 Then CheckBox6.Checked = True
        If Convert.ToInt32(Mid(RichTextBox1.Text, 52, 2), 16) = 0 Then CheckBox6.Checked = False

        If Convert.ToInt32(Mid(RichTextBox1.Text, 55, 2), 16) = 1 Then CheckBox5.Checked = True
        If Convert.ToInt32(Mid(RichTextBox1.Text, 55, 2), 16) = 0 Then CheckBox5.Checked = False
        MessageBox.Show("Zone On/Off Setings Loaded from File", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
Exit Sub
' Boxes set before the failing line keep their new state, and their handlers have already sent
' those values.
L0:
MessageBox.Show("Make sure both midi in and out set to RD2000. Could not load sysex dump", "Done", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
End Class
