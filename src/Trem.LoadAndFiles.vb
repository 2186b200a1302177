Partial Public Class Trem
    Inherits Form

    ''' <summary>
    ''' Asks the instrument for one fixed block of settings and then shows the reply on this form.
    ''' ComboBox2 is not part of the request. It only chooses which field layout is read back from
    ''' the reply, and so which controls each field goes to.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Any runtime error jumps to hell. That includes a short reply, a bad hex pair, or a value
        ' a TrackBar or ComboBox rejects. Controls already set before the failing field keep their
        ' new values, so a failure can leave the form half updated.
        On Error GoTo hell

        'F0 41 10 00 00 75 11 32 00 00 0D 04 01 07 5C F7
        'F0 41 10 00 00 75 11 32 01 00 0D 02 02 07 5E F7
        ' F0 41 10 00 00 75 11 32 00 00 0D 04 01 07 5C F7


        sysxa = 16
        ' In sysxz, sysxa to sysxd follow the 11 in that order, and sysxe to sysxh come after
        ' them.
        sysxb = 0
        ' The only request byte that is not fixed here. It is read from Module1 and must be set
        ' before this button is used. Module1 has to be written out because the local sysxc1
        ' declared below shadows the module field for the whole method.
        sysxc = Module1.sysxc1
        ' sysxd, sysxe and sysxf are 0 in every request from this button and go out as 00.
        sysxd = 0
        sysxe = 0
        sysxf = 0
        ' These eight values are not declared in this method, so they keep these settings after it
        ' returns. Each must be 0 to 255 to give one two-digit hex pair below.
        sysxg = 1
        ' These give the last two data bytes, 01 and 07.
        sysxh = 7


        ' The string names are shifted one letter against the values they hold: sysxb1 holds sysxa
        ' and sysxi1 holds sysxh.
        Dim sysxb1, sysxc1, sysxd1, sysxe1, sysxf1, sysxg1, sysxh1, sysxi1, sysxj1 As String

        ' Checksum over the eight bytes between the fixed header and the checksum itself. With
        ' sysxc = 0 the sum is 16+0+0+0+0+0+1+7 = 24, and the checksum is 128 - 24 = 104, sent as
        ' 68.
        Dim checksysx As Integer = sysxa + sysxb + sysxc + sysxd + sysxe + sysxf + sysxg + sysxh
        ' Brings the sum into 1 to 128. A sum of exactly 128 stays 128 and gives a checksum of 0.
        ' For example, 224 becomes 96 and then the checksum is 32, sent as 20. The sum here is
        ' never 0 while sysxc is not negative, because sysxa + sysxg + sysxh is already 24.
        Do Until checksysx <= 128
            ' Each pass takes off one 128. For example, a sum of 300 takes two passes, 172 then
            ' 44, and the checksum is 84, sent as 54.
            checksysx = checksysx - 128
        Loop
        ' Sum plus checksum is then a multiple of 128. For example, 24 + 104 = 128.
        checksysx = 128 - checksysx

        ' Holds the checksum text, the only pair in sysxz not built straight from a sysx value.
        Dim sysxzz As String

        ' Hex gives no leading zero, so single digits are padded to the two-character form the
        ' message uses.
        sysxzz = Hex(checksysx)
        ' Hex(0) is "0", which the padding on the next line would also turn into "00". Either way
        ' the checksum stays two characters.
        If checksysx = 0 Then sysxzz = "00"
        ' For example, a checksum of 5 gives "5" and then "05", while 104 gives "68" and is left
        ' alone.
        If sysxzz.Length = 1 Then sysxzz = "0" + sysxzz

        ' Each byte is padded the same way, for example Hex(7) = "7" becomes "07". A value above
        ' 255 would give three digits and shift every later byte in the message.
        sysxb1 = Hex(sysxa)
        ' With sysxa = 16, Hex gives "10", already two characters, so no padding is added.
        If sysxb1.Length = 1 Then sysxb1 = "0" + sysxb1
        ' This is the local sysxc1, so Module1.sysxc1 is only read at the top of the method and
        ' never written.
        sysxc1 = Hex(sysxb)
        If sysxc1.Length = 1 Then sysxc1 = "0" + sysxc1
        ' sysxd1 carries sysxc, the byte taken from Module1. A value of 2 would go out as 02.
        sysxd1 = Hex(sysxc)
        If sysxd1.Length = 1 Then sysxd1 = "0" + sysxd1
        ' sysxd, sysxe and sysxf are 0, so sysxe1, sysxf1 and sysxg1 each become "00".
        sysxe1 = Hex(sysxd)
        If sysxe1.Length = 1 Then sysxe1 = "0" + sysxe1
        sysxf1 = Hex(sysxe)
        If sysxf1.Length = 1 Then sysxf1 = "0" + sysxf1
        sysxg1 = Hex(sysxf)
        If sysxg1.Length = 1 Then sysxg1 = "0" + sysxg1
        ' sysxg = 1 and sysxh = 7 give "01" and "07" after padding.
        sysxh1 = Hex(sysxg)
        If sysxh1.Length = 1 Then sysxh1 = "0" + sysxh1
        sysxi1 = Hex(sysxh)
        If sysxi1.Length = 1 Then sysxi1 = "0" + sysxi1

        ' Bytes are written as two hex digits joined by single spaces. F0 opens and F7 closes the
        ' MIDI System Exclusive message. The checksum sits just before F7.
        sysxz = "F0 41 10 00 00 75 11 " + sysxb1 + " " + sysxc1 + " " + sysxd1 + " " + sysxe1 + " " + sysxf1 + " " + sysxg1 + " " + sysxh1 + " " + sysxi1 + " " + sysxzz + " F7"
        ' sysxz must be complete before this call and the click below. The reply is read only
        ' after both have run.
        FrmMain.Midilong()
        ' PerformClick runs CmdShow's Click handler on this thread before returning. It does
        ' nothing if CmdShow is hidden or disabled.
        FrmMain.CmdShow.PerformClick()

        ' The reply is copied here, and every field below is read from this copy. If no reply
        ' arrived, whatever TxtMidi already held is parsed instead.
        RichTextBox1.Text = FrmMain.TxtMidi.Text

        ' Field layout. The text holds one byte per three characters (two hex digits and a space),
        ' so byte n, counting from 0, starts at character 3n+1. Each setting is four bytes that
        ' carry one hex digit each, most significant first, giving 0 to 65535. Each setting takes
        ' 12 characters, so the fields start at 55, 67, 79 and so on. A reply too short for a
        ' field makes Mid return an empty string, and Convert.ToInt32 then throws.
        Dim cvve, p, eec, rrv, tts As Integer
        ' valx is tts less 32768, the value each control receives.
        Dim valx As Integer

        ' Character 34 is byte 11 (3*11+1). Only 0 or 1 changes CheckBox1; any other value leaves
        ' it as it was.
        If Convert.ToInt32(Mid(RichTextBox1.Text, 34, 2), 16) = 1 Then CheckBox1.Checked = True
        ' The same pair is parsed again. An unreadable pair has already jumped to hell on the line
        ' above.
        If Convert.ToInt32(Mid(RichTextBox1.Text, 34, 2), 16) = 0 Then CheckBox1.Checked = False


        ' Reads 11 fields, from 55 to 175. The reply must reach character 185.
        If ComboBox2.Text = "Normal" Then

            ' Tremolo Rate
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 55, 2), 16) * 4096
            ' Worked example for the field starting at 55: bytes 08 00 00 05 give 8*4096 + 0*256 +
            ' 0*16 + 5 = 32773.
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 58, 2), 16) * 256
            ' The multipliers treat each byte as one hex digit. A byte above 0F still adds in
            ' full, so 10 here adds 16*16 = 256 and runs into the next digit's place.
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 61, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 64, 2), 16)
            ' With every byte from 00 to 0F, tts runs from 0 to 65535.
            tts = cvve + p + eec + rrv
            ' Values are stored offset by 32768, so 32773 becomes 5 and 32768 becomes 0. A raw
            ' value below 32768 gives a negative number.
            valx = tts - 32768
            ' Only 0 or 1 sets the box; any other value leaves it as it was. This holds for every
            ' checkbox field below.
            If valx = 0 Then CheckBox2.Checked = False
            If valx = 1 Then CheckBox2.Checked = True
            ' Tremolo Depth
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 67, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 70, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 73, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 76, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            ' Setting a TrackBar Value outside its Minimum to Maximum throws
            ' ArgumentOutOfRangeException, which ends the load at hell. The ranges set in the
            ' designer must cover every value the instrument sends.
            TrackBar1.Value = valx
            'Tremolo lfo waveform
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 79, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 82, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 85, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 88, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox3.Checked = False
            If valx = 1 Then CheckBox3.Checked = True
            'Trem lfo wave 3 point
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 91, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 94, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 97, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 100, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            ' SelectedIndex must be -1 or below the item count, or it throws. -1 clears the
            ' selection instead of failing.
            ComboBox3.SelectedIndex = valx
            'Trem Bpm Sync
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 103, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 106, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 109, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 112, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox4.Checked = False
            If valx = 1 Then CheckBox4.Checked = True
            'Trem Lfo Depth2
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 115, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 118, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 121, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 124, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar8.Value = valx
            'Trem lfo mod wheel
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 127, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 130, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 133, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 136, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar2.Value = valx
            'Trem lfo input level
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 139, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 142, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 145, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 148, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar3.Value = valx
            'Trem lfo output in level
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 151, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 154, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 157, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 160, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar4.Value = valx
            'Trem lfo stereo width
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 163, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 166, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 169, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 172, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar5.Value = valx
            'Trem lfo stereo balance
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 175, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 178, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 181, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 184, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            ' Normal leaves TrackBar7, TrackBar9 to TrackBar17, ComboBox4 to ComboBox6 and
            ' CheckBox5 as they were.
            TrackBar6.Value = valx

        End If

        ' Reads 12 fields, from 55 to 187, and needs the reply to reach character 197. The same
        ' positions go to different controls than in the Normal layout. For example, 55 sets
        ' TrackBar1 here but CheckBox2 there.
        If ComboBox2.Text = "A Piano" Then
            ' Tremolo Depth 1
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 55, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 58, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 61, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 64, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar1.Value = valx
            'Trem siesta time
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 67, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 70, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 73, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 76, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox2.Checked = False
            If valx = 1 Then CheckBox2.Checked = True
            'Trem lfo depth 3
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 79, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 82, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 85, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 88, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar2.Value = valx
            'Trem lfo waveform
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 91, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 94, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 97, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 100, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox3.Checked = False
            If valx = 1 Then CheckBox3.Checked = True
            'Trem wave 3 point
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 103, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 106, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 109, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 112, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            ComboBox3.SelectedIndex = valx
            'Trem Bpm Sync
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 115, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 118, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 121, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 124, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox4.Checked = False
            If valx = 1 Then CheckBox4.Checked = True
            'Trem Lfo Depth2
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 127, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 130, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 133, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 136, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar8.Value = valx
            'Trem Lfo mod wheel
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 139, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 142, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 145, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 148, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar3.Value = valx
            ' This field and the next two reuse TrackBar4, TrackBar5 and TrackBar6, as the Normal
            ' layout does for its last three fields.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 151, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 154, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 157, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 160, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar4.Value = valx
            ' Field 9, bytes 54 to 57, goes to TrackBar5.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 163, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 166, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 169, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 172, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar5.Value = valx
            ' Field 10, bytes 58 to 61, goes to TrackBar6.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 175, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 178, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 181, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 184, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar6.Value = valx
            ' Tremolo Curve
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 187, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 190, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 193, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 196, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar7.Value = valx

        End If

        ' Reads 13 fields, from 55 to 199, and needs the reply to reach character 209. Field 175
        ' sets ComboBox4, so that list must hold enough items for the value sent.
        If ComboBox2.Text = "E Piano" Then

            ' Field 0, bytes 18 to 21, goes to TrackBar1 unshifted. For example, 08 00 00 0A gives
            ' 32778 and puts the bar at 10.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 55, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 58, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 61, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 64, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar1.Value = valx
            ' Field 1, bytes 22 to 25, goes to TrackBar2.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 67, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 70, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 73, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 76, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar2.Value = valx
            ' Field 2, bytes 26 to 29, is a switch here. Only 0 or 1 affects CheckBox2.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 79, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 82, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 85, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 88, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox2.Checked = False
            If valx = 1 Then CheckBox2.Checked = True
            ' Field 3, bytes 30 to 33, goes to ComboBox3.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 91, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 94, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 97, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 100, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            ComboBox3.SelectedIndex = valx
            ' Field 4, bytes 34 to 37, goes to CheckBox3.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 103, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 106, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 109, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 112, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox3.Checked = False
            If valx = 1 Then CheckBox3.Checked = True
            ' Field 5, bytes 38 to 41, goes to TrackBar8.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 115, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 118, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 121, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 124, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar8.Value = valx
            ' Field 6, bytes 42 to 45, goes to TrackBar3.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 127, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 130, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 133, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 136, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar3.Value = valx
            ' Field 7, bytes 46 to 49, goes to TrackBar4.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 139, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 142, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 145, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 148, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar4.Value = valx
            ' Field 8, bytes 50 to 53, goes to TrackBar5.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 151, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 154, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 157, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 160, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar5.Value = valx
            ' Field 9, bytes 54 to 57, goes to CheckBox4.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 163, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 166, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 169, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 172, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox4.Checked = False
            If valx = 1 Then CheckBox4.Checked = True
            ' Field 10, bytes 58 to 61. A raw 32769 selects the second item of ComboBox4, and a
            ' raw 32767 gives -1.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 175, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 178, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 181, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 184, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            ComboBox4.SelectedIndex = valx
            ' Field 11, bytes 62 to 65, goes to TrackBar6.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 187, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 190, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 193, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 196, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar6.Value = valx
            ' Field 12, bytes 66 to 69, goes to TrackBar7. Its last pair ends at character 209.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 199, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 202, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 205, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 208, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar7.Value = valx

        End If


        ' Reads 17 fields, from 55 to 247, and needs the reply to reach character 257. This is the
        ' only layout that sets CheckBox5, ComboBox5 and ComboBox6.
        If ComboBox2.Text = "Guitar Amp" Then
            ' Tremolo Depth 1
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 55, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 58, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 61, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 64, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox2.Checked = False
            If valx = 1 Then CheckBox2.Checked = True
            ' Field 1, bytes 22 to 25, goes to ComboBox3.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 67, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 70, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 73, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 76, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            ComboBox3.SelectedIndex = valx
            ' Field 2, bytes 26 to 29, goes to TrackBar1.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 79, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 82, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 85, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 88, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar1.Value = valx
            ' Field 3, bytes 30 to 33, goes to TrackBar2.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 91, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 94, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 97, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 100, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar2.Value = valx
            ' Field 4, bytes 34 to 37, goes to ComboBox4, whose item count must exceed the value
            ' sent.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 103, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 106, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 109, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 112, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            ComboBox4.SelectedIndex = valx
            ' Field 5, bytes 38 to 41, goes to TrackBar3.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 115, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 118, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 121, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 124, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar3.Value = valx
            ' Field 6, bytes 42 to 45, goes to TrackBar4.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 127, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 130, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 133, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 136, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar4.Value = valx
            ' Field 7, bytes 46 to 49, goes to TrackBar5.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 139, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 142, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 145, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 148, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar5.Value = valx
            ' Field 8, bytes 50 to 53, goes to CheckBox3.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 151, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 154, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 157, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 160, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox3.Checked = False
            If valx = 1 Then CheckBox3.Checked = True
            ' Field 9, bytes 54 to 57, is read for ComboBox5.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 163, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 166, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 169, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 172, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            ' ComboBox5 and ComboBox6 are filled by index only. Their item order must follow the
            ' instrument's value order.
            ComboBox5.SelectedIndex = valx
            ' Field 10, bytes 58 to 61, goes to CheckBox4.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 175, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 178, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 181, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 184, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox4.Checked = False
            If valx = 1 Then CheckBox4.Checked = True
            ' Field 11, bytes 62 to 65, goes to ComboBox6 by index, as ComboBox5 does.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 187, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 190, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 193, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 196, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            ComboBox6.SelectedIndex = valx
            ' Field 12, bytes 66 to 69, goes to CheckBox5 by the 0-or-1 rule.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 199, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 202, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 205, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 208, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox5.Checked = False
            If valx = 1 Then CheckBox5.Checked = True
            ' Field 13, bytes 70 to 73, goes to TrackBar8.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 211, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 214, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 217, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 220, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar8.Value = valx
            ' Field 14, bytes 74 to 77, goes to TrackBar6.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 223, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 226, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 229, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 232, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar6.Value = valx
            ' Field 15, bytes 78 to 81, goes to TrackBar9.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 235, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 238, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 241, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 244, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar9.Value = valx
            ' Field 16, bytes 82 to 85, goes to TrackBar7. Its last pair at 256 to 257 ends this
            ' layout's reads.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 247, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 250, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 253, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 256, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar7.Value = valx
        End If

        ' Reads 20 fields, from 55 to 283, and needs the reply to reach character 293. This is the
        ' longest layout read. The first field goes to CheckBox4, not CheckBox2.
        If ComboBox2.Text = "Rotary" Then
            ' Field 0 goes to CheckBox4 and field 1 to CheckBox2. Fields 2 to 15 then all go to
            ' trackbars before CheckBox3 at field 16.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 55, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 58, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 61, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 64, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox4.Checked = False
            If valx = 1 Then CheckBox4.Checked = True
            ' Field 1, bytes 22 to 25, goes to CheckBox2.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 67, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 70, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 73, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 76, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox2.Checked = False
            If valx = 1 Then CheckBox2.Checked = True
            ' Field 2, bytes 26 to 29. From here to field 10 the bars run in order, TrackBar1 to
            ' TrackBar9.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 79, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 82, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 85, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 88, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar1.Value = valx
            ' Field 3, bytes 30 to 33, goes to TrackBar2.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 91, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 94, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 97, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 100, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar2.Value = valx
            ' Field 4, bytes 34 to 37, goes to TrackBar3.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 103, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 106, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 109, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 112, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar3.Value = valx
            ' Field 5, bytes 38 to 41, goes to TrackBar4.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 115, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 118, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 121, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 124, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar4.Value = valx
            ' Field 6, bytes 42 to 45, goes to TrackBar5.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 127, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 130, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 133, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 136, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar5.Value = valx
            ' Field 7, bytes 46 to 49, goes to TrackBar6.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 139, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 142, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 145, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 148, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar6.Value = valx
            ' Field 8, bytes 50 to 53, goes to TrackBar7.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 151, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 154, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 157, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 160, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar7.Value = valx
            ' Field 9, bytes 54 to 57, goes to TrackBar8.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 163, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 166, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 169, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 172, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar8.Value = valx
            ' Field 10, bytes 58 to 61, goes to TrackBar9.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 175, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 178, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 181, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 184, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar9.Value = valx
            ' Field 11, bytes 62 to 65. Fields 11 to 13 fill TrackBar13, TrackBar12 and
            ' TrackBar11, counting down.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 187, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 190, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 193, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 196, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar13.Value = valx
            ' Field 12, bytes 66 to 69, goes to TrackBar12.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 199, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 202, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 205, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 208, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar12.Value = valx
            ' Field 13, bytes 70 to 73, is read in full before the shift below is applied.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 211, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 214, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 217, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 220, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            ' Shown 15 lower than received, so a raw value of 15 puts the bar at 0 and 20 puts it
            ' at 5. The bar's Minimum must allow a received 0, which shows as -15.
            TrackBar11.Value = valx - 15
            ' Field 14, bytes 74 to 77, is read for TrackBar10.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 223, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 226, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 229, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 232, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            ' The same shift of 15 applies to TrackBar10 in this layout.
            TrackBar10.Value = valx - 15
            ' Field 15, bytes 78 to 81, goes to TrackBar15.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 235, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 238, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 241, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 244, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            ' TrackBar15 comes before TrackBar14 here; the control numbers do not follow field
            ' order.
            TrackBar15.Value = valx
            ' Field 16, bytes 82 to 85, goes to CheckBox3.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 247, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 250, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 253, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 256, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox3.Checked = False
            If valx = 1 Then CheckBox3.Checked = True
            ' Field 17, bytes 86 to 89, goes to TrackBar14.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 259, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 262, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 265, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 268, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar14.Value = valx
            ' Field 18, bytes 90 to 93, goes to TrackBar17, the only place in this method that
            ' sets it.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 271, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 274, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 277, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 280, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar17.Value = valx
            ' Field 19, bytes 94 to 97, goes to TrackBar16. Its last pair at 292 to 293 is the
            ' furthest any layout reads.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 283, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 286, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 289, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 292, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar16.Value = valx
        End If
        ' Reads 10 fields, from 55 to 163, and needs the reply to reach character 173. This is the
        ' shortest layout.
        If ComboBox2.Text = "MKS 20" Then
            ' Field 0 goes to CheckBox2, as in Guitar Amp.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 55, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 58, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 61, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 64, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox2.Checked = False
            If valx = 1 Then CheckBox2.Checked = True
            ' Field 1, bytes 22 to 25, goes to TrackBar1.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 67, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 70, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 73, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 76, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar1.Value = valx
            ' Field 2, bytes 26 to 29, goes to CheckBox3.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 79, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 82, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 85, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 88, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox3.Checked = False
            If valx = 1 Then CheckBox3.Checked = True
            ' Field 3, bytes 30 to 33, goes to CheckBox4, so three of the first four fields are
            ' switches.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 91, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 94, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 97, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 100, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox4.Checked = False
            If valx = 1 Then CheckBox4.Checked = True
            ' Field 4, bytes 34 to 37, goes to TrackBar2.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 103, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 106, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 109, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 112, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar2.Value = valx
            ' Field 5, bytes 38 to 41, goes to TrackBar3.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 115, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 118, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 121, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 124, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar3.Value = valx
            ' Field 6, bytes 42 to 45, is read for TrackBar4.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 127, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 130, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 133, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 136, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            ' Shown one higher than received, so a raw 0 puts the bar at 1. TrackBar4's Maximum
            ' must allow the largest received value plus one.
            TrackBar4.Value = valx + 1
            ' Field 7, bytes 46 to 49, goes to TrackBar5.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 139, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 142, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 145, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 148, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar5.Value = valx
            ' Field 8, bytes 50 to 53, goes to TrackBar6.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 151, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 154, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 157, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 160, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar6.Value = valx
            ' Field 9, bytes 54 to 57, goes to TrackBar7. MKS 20 sets no combo box at all.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 163, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 166, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 169, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 172, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar7.Value = valx
        End If
        ' Reads 19 fields, from 55 to 271, and needs the reply to reach character 281. It follows
        ' the Rotary order up to TrackBar11 and differs after that.
        If ComboBox2.Text = "Rotary 2" Then

            ' Field 0 goes to CheckBox4, the same control as in Rotary.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 55, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 58, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 61, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 64, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox4.Checked = False
            If valx = 1 Then CheckBox4.Checked = True
            ' Field 1, bytes 22 to 25, goes to CheckBox2.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 67, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 70, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 73, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 76, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox2.Checked = False
            If valx = 1 Then CheckBox2.Checked = True
            ' Field 2, bytes 26 to 29, goes to TrackBar1.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 79, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 82, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 85, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 88, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar1.Value = valx
            ' Field 3, bytes 30 to 33, goes to TrackBar2.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 91, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 94, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 97, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 100, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar2.Value = valx
            ' Field 4, bytes 34 to 37, goes to TrackBar3.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 103, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 106, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 109, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 112, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar3.Value = valx
            ' Field 5, bytes 38 to 41, goes to TrackBar4.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 115, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 118, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 121, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 124, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar4.Value = valx
            ' Field 6, bytes 42 to 45, goes to TrackBar5.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 127, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 130, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 133, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 136, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar5.Value = valx
            ' Field 7, bytes 46 to 49, goes to TrackBar6.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 139, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 142, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 145, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 148, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar6.Value = valx
            ' Field 8, bytes 50 to 53, goes to TrackBar7.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 151, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 154, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 157, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 160, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar7.Value = valx
            ' Field 9, bytes 54 to 57, goes to TrackBar8.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 163, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 166, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 169, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 172, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar8.Value = valx
            ' Field 10, bytes 58 to 61, goes to TrackBar9.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 175, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 178, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 181, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 184, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar9.Value = valx
            ' Field 11, bytes 62 to 65, goes to TrackBar13.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 187, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 190, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 193, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 196, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar13.Value = valx
            ' Field 12, bytes 66 to 69, goes to TrackBar12.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 199, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 202, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 205, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 208, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar12.Value = valx
            ' Field 13, bytes 70 to 73, is read for TrackBar11.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 211, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 214, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 217, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 220, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            ' Unlike the Rotary layout, TrackBar11 and TrackBar10 get the value unshifted here.
            ' The same bar can therefore need a different range for each type.
            TrackBar11.Value = valx
            ' Field 14, bytes 74 to 77, goes to CheckBox3 here, where Rotary fills TrackBar10.
            ' From this field on the two layouts part.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 223, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 226, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 229, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 232, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            If valx = 0 Then CheckBox3.Checked = False
            If valx = 1 Then CheckBox3.Checked = True
            ' Field 15, bytes 78 to 81, goes to TrackBar10, one field later than in Rotary.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 235, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 238, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 241, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 244, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar10.Value = valx
            ' Field 16, bytes 82 to 85, goes to TrackBar14.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 247, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 250, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 253, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 256, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar14.Value = valx
            ' Field 17, bytes 86 to 89, goes to TrackBar15.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 259, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 262, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 265, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 268, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar15.Value = valx
            ' Field 18, bytes 90 to 93, goes to TrackBar16 and is the last field. Rotary 2 never
            ' sets TrackBar17.
            cvve = Convert.ToInt32(Mid(RichTextBox1.Text, 271, 2), 16) * 4096
            p = Convert.ToInt32(Mid(RichTextBox1.Text, 274, 2), 16) * 256
            eec = Convert.ToInt32(Mid(RichTextBox1.Text, 277, 2), 16) * 16
            rrv = Convert.ToInt32(Mid(RichTextBox1.Text, 280, 2), 16)
            tts = cvve + p + eec + rrv
            valx = tts - 32768
            TrackBar16.Value = valx

        End If
        ' Shown for any ComboBox2 text, even one that matches no layout above. In that case only
        ' CheckBox1 has been updated.
        MessageBox.Show("Tremolo / Amp Sim Settings Loaded from File", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' Keeps the success path from running on into the error message below.
        Exit Sub


' Reached only through On Error. Nothing here reports which field failed, and every control read
' before the failure keeps its new value.
hell:
        MessageBox.Show("Make sure both midi in and out set to RD2000. Make sure you select Zone and Tremolo type First ! Could not load sysex dump", "Done", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' One value a line, as Effects saves them; Button3_Click reads them back by line index.
        ' ComboBox2 comes first, so on loading the type fills ComboBox3 and ComboBox4 before
        ' their indexes are set.
        RichTextBox1.Text = ComboBox2.SelectedIndex & vbNewLine & ComboBox3.SelectedIndex & vbNewLine & ComboBox4.SelectedIndex & vbNewLine & ComboBox5.SelectedIndex & vbNewLine & ComboBox6.SelectedIndex & vbNewLine & CheckBox1.Checked & vbNewLine & CheckBox2.Checked & vbNewLine & CheckBox3.Checked & vbNewLine & CheckBox4.Checked & vbNewLine & CheckBox5.Checked & vbNewLine & TrackBar1.Value & vbNewLine & TrackBar2.Value & vbNewLine & TrackBar3.Value & vbNewLine & TrackBar4.Value & vbNewLine & TrackBar5.Value & vbNewLine & TrackBar6.Value & vbNewLine & TrackBar7.Value & vbNewLine & TrackBar8.Value & vbNewLine & TrackBar9.Value & vbNewLine & TrackBar10.Value & vbNewLine & TrackBar11.Value & vbNewLine & TrackBar12.Value & vbNewLine & TrackBar13.Value & vbNewLine & TrackBar14.Value & vbNewLine & TrackBar15.Value & vbNewLine & TrackBar16.Value & vbNewLine & TrackBar17.Value & vbNewLine
        ' The dialog is only shown after RichTextBox1 has been overwritten, so cancelling still
        ' leaves the settings text in the box.
        Dim saveDialog As New SaveFileDialog
        saveDialog.Filter = "txt Files|*.txt"
        If saveDialog.ShowDialog() = DialogResult.OK Then
            ' RichText writes RTF despite the .txt filter. Button3_Click's LoadFile reads RTF by
            ' default, so the two match.
            RichTextBox1.SaveFile(saveDialog.FileName, RichTextBoxStreamType.RichText)
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim openDialog As New OpenFileDialog
        ' Cleared first, so cancelling the dialog leaves the box empty.
        RichTextBox1.Text = ""
        openDialog.Filter = "txt Files|*.txt"
        If openDialog.ShowDialog() = DialogResult.OK Then
            ' LoadFile with only a path expects RTF and throws for a file that is not, so only
            ' files saved by Button2_Click load.
            RichTextBox1.LoadFile(openDialog.FileName)
        Else
            Exit Sub
        End If
        ' Each line is converted implicitly. A non-numeric line, or a file with fewer than 27
        ' lines, throws here with no handler, and controls set before keep their new values.
        ComboBox2.SelectedIndex = RichTextBox1.Lines(0)
        ComboBox3.SelectedIndex = RichTextBox1.Lines(1)
        ComboBox4.SelectedIndex = RichTextBox1.Lines(2)
        ComboBox5.SelectedIndex = RichTextBox1.Lines(3)
        ComboBox6.SelectedIndex = RichTextBox1.Lines(4)
        ' The strings True and False convert directly to Boolean.
        CheckBox1.Checked = RichTextBox1.Lines(5)
        CheckBox2.Checked = RichTextBox1.Lines(6)
        CheckBox3.Checked = RichTextBox1.Lines(7)
        CheckBox4.Checked = RichTextBox1.Lines(8)
        CheckBox5.Checked = RichTextBox1.Lines(9)
        ' Values go in exactly as saved, so a value outside a bar's current Minimum to Maximum
        ' throws.
        TrackBar1.Value = RichTextBox1.Lines(10)
        TrackBar2.Value = RichTextBox1.Lines(11)
        TrackBar3.Value = RichTextBox1.Lines(12)
        TrackBar4.Value = RichTextBox1.Lines(13)
        TrackBar5.Value = RichTextBox1.Lines(14)
        TrackBar6.Value = RichTextBox1.Lines(15)
        TrackBar7.Value = RichTextBox1.Lines(16)
        TrackBar8.Value = RichTextBox1.Lines(17)
        TrackBar9.Value = RichTextBox1.Lines(18)
        TrackBar10.Value = RichTextBox1.Lines(19)
        ' TrackBar11 was saved as displayed, after any Rotary shift of 15, so loading restores the
        ' same position without shifting again.
        TrackBar11.Value = RichTextBox1.Lines(20)
        TrackBar12.Value = RichTextBox1.Lines(21)
        TrackBar13.Value = RichTextBox1.Lines(22)
        TrackBar14.Value = RichTextBox1.Lines(23)
        TrackBar15.Value = RichTextBox1.Lines(24)
        TrackBar16.Value = RichTextBox1.Lines(25)
        TrackBar17.Value = RichTextBox1.Lines(26)
    End Sub

End Class
