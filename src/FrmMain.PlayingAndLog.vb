' Plays MIDI notes from on-screen buttons and computer keys, sends program, bank, controller and
' system-exclusive messages, and keeps a text log in TxtMidi. Each note handler adds an offset to
' the base note typed in TextBox1, builds a hex string from TrackBar3 (channel), the note and
' TrackBar1 (velocity), and hands it to MidiSendShort. While CheckBox2 is checked, seqnote appends
' each pressed note to nnote, and the mouse handlers append elapsed seconds to seqtime, sharing
' nn, seqnote1 and noteonn with the rest of the form. System-exclusive text is turned into bytes
' through hexListToString before MidiSendLong, and what was sent is prepended to the log.
Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Presses base note + 18. Status nibble 9 is MIDI note-on, so channel 0, base 48 and velocity
    ''' 100 give "9" &amp; "0" &amp; "42" &amp; "64" = "904264". nn must be set before seqnote runs,
    ''' because seqnote records nn.
    ''' </summary>
    Private Sub Button6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button6.MouseDown
        nn = CInt(Me.TextBox1.Text) + 18
        seqnote()
        mshstr = "9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value)
        MidiSendShort(mshstr)

        If CheckBox2.Checked Then
            ' Stores the current Unix time in milliseconds minus millisecond11, divided by 1000. A
            ' press 2500 ms after millisecond11 was taken stores 2.5. Press and release each write
            ' an entry, so noteonn advances by two per click while seqnote1 advances by one.
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If

    End Sub

    ''' <summary>
    ''' Releases the note by resending note-on with velocity 0, which MIDI treats as note-off. nn is
    ''' recomputed from TextBox1, so the release matches the press only if the text did not change
    ''' while the button was held.
    ''' </summary>
    Private Sub Button6_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button6.MouseUp
        nn = CInt(Me.TextBox1.Text) + 18
        mshstr = "9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
        If CheckBox2.Checked Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If


    End Sub

    ''' <summary>
    ''' Same pattern as the Button6 pair with offset 19. Button5, Button9, Button3 and Button4
    ''' follow with 20 to 23, giving six consecutive semitones from base + 18.
    ''' </summary>
    Private Sub Button20_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button20.MouseDown
        nn = CInt(Me.TextBox1.Text) + 19
        seqnote()
        mshstr = "9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value)
        MidiSendShort(mshstr)
        If CheckBox2.Checked Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If

    End Sub

    Private Sub Button20_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button20.MouseUp
        nn = CInt(Me.TextBox1.Text) + 19
        mshstr = "9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
        If CheckBox2.Checked Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If


    End Sub

    Private Sub Button5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button5.MouseDown
        nn = CInt(Me.TextBox1.Text) + 20
        seqnote()
        mshstr = "9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value)
        MidiSendShort(mshstr)

        If CheckBox2.Checked Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If

    End Sub

    Private Sub Button5_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button5.MouseUp
        nn = CInt(Me.TextBox1.Text) + 20
        mshstr = "9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
        If CheckBox2.Checked Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If


    End Sub

    Private Sub Button9_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button9.MouseDown
        nn = CInt(Me.TextBox1.Text) + 21
        seqnote()
        mshstr = "9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value)
        MidiSendShort(mshstr)
        If CheckBox2.Checked Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If

    End Sub

    Private Sub Button9_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button9.MouseUp
        nn = CInt(Me.TextBox1.Text) + 21
        mshstr = "9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
        If CheckBox2.Checked Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If


    End Sub

    Private Sub Button3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button3.MouseDown
        nn = CInt(Me.TextBox1.Text) + 22
        seqnote()
        mshstr = "9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value)
        MidiSendShort(mshstr)
        If CheckBox2.Checked Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If

    End Sub

    Private Sub Button3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button3.MouseUp
        nn = CInt(Me.TextBox1.Text) + 22
        mshstr = "9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
        If CheckBox2.Checked Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If


    End Sub

    Private Sub Button4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button4.MouseDown
        nn = CInt(Me.TextBox1.Text) + 23
        seqnote()
        mshstr = "9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value)
        MidiSendShort(mshstr)
        If CheckBox2.Checked Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If

    End Sub

    Private Sub Button4_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button4.MouseUp
        nn = CInt(Me.TextBox1.Text) + 23
        mshstr = "9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
        If CheckBox2.Checked Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If


    End Sub

    ''' <summary>
    ''' Maps Z S X D C V G B H N J M to offsets 0 to 11, one chromatic octave above the base note.
    ''' The bottom letter row gives the natural notes and the row above gives the sharps, as on a
    ''' piano. Keys record notes through seqnote but add no seqtime entry. Windows key auto-repeat
    ''' raises KeyDown again while a key is held, so each repeat resends note-on and, when
    ''' recording, stores the note again.
    ''' </summary>
    Private Sub Button25_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Button25.KeyDown

        If e.KeyCode = Keys.Z Then
            nn = CInt(Me.TextBox1.Text)
            seqnote()
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value))
        End If
        If e.KeyCode = Keys.S Then
            nn = CInt(Me.TextBox1.Text) + 1
            seqnote()
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value))
        End If
        If e.KeyCode = Keys.X Then
            nn = CInt(Me.TextBox1.Text) + 2
            seqnote()
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value))
        End If
        If e.KeyCode = Keys.D Then
            nn = CInt(Me.TextBox1.Text) + 3
            seqnote()
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value))
        End If
        If e.KeyCode = Keys.C Then
            nn = CInt(Me.TextBox1.Text) + 4
            seqnote()
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value))

        End If
        If e.KeyCode = Keys.V Then
            nn = CInt(Me.TextBox1.Text) + 5
            seqnote()
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value))

        End If

        If e.KeyCode = Keys.G Then
            nn = CInt(Me.TextBox1.Text) + 6
            seqnote()
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value))

        End If
        If e.KeyCode = Keys.B Then
            nn = CInt(Me.TextBox1.Text) + 7
            seqnote()
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value))

        End If
        If e.KeyCode = Keys.H Then
            nn = CInt(Me.TextBox1.Text) + 8
            seqnote()
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value))

        End If
        If e.KeyCode = Keys.N Then
            nn = CInt(Me.TextBox1.Text) + 9
            seqnote()
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value))

        End If
        If e.KeyCode = Keys.J Then
            nn = CInt(Me.TextBox1.Text) + 10
            seqnote()
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value))

        End If
        If e.KeyCode = Keys.M Then
            nn = CInt(Me.TextBox1.Text) + 11
            seqnote()
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value))

        End If

    End Sub

    ''' <summary>
    ''' Uses the local xz instead of nn, so a release does not overwrite nn, the last pressed note
    ''' that other handlers read. Every key is released with velocity 0 and nothing is recorded.
    ''' </summary>
    Private Sub Button25_Keyup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Button25.KeyUp
        Dim xz As Integer
        If e.KeyCode = Keys.Z Then
            xz = CInt(Me.TextBox1.Text)
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(xz) & Hex(0))
        End If
        If e.KeyCode = Keys.S Then
            xz = CInt(Me.TextBox1.Text) + 1
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(xz) & Hex(0))
        End If
        If e.KeyCode = Keys.X Then
            xz = CInt(Me.TextBox1.Text) + 2
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(xz) & Hex(0))
        End If
        If e.KeyCode = Keys.D Then
            xz = CInt(Me.TextBox1.Text) + 3
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(xz) & Hex(0))
        End If
        If e.KeyCode = Keys.C Then
            xz = CInt(Me.TextBox1.Text) + 4
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(xz) & Hex(0))

        End If
        If e.KeyCode = Keys.V Then
            xz = CInt(Me.TextBox1.Text) + 5
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(xz) & Hex(0))

        End If
        If e.KeyCode = Keys.G Then
            xz = CInt(Me.TextBox1.Text) + 6
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(xz) & Hex(0))

        End If
        If e.KeyCode = Keys.B Then
            xz = CInt(Me.TextBox1.Text) + 7
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(xz) & Hex(0))

        End If
        If e.KeyCode = Keys.H Then
            xz = CInt(Me.TextBox1.Text) + 8
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(xz) & Hex(0))

        End If
        If e.KeyCode = Keys.N Then
            xz = CInt(Me.TextBox1.Text) + 9
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(xz) & Hex(0))

        End If
        If e.KeyCode = Keys.J Then
            xz = CInt(Me.TextBox1.Text) + 10
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(xz) & Hex(0))

        End If
        If e.KeyCode = Keys.M Then
            xz = CInt(Me.TextBox1.Text) + 11
            MidiSendShort("9" & Hex(Me.TrackBar3.Value) & Hex(xz) & Hex(0))

        End If


    End Sub

    ''' <summary>
    ''' Appends nn to nnote at index seqnote1 only while CheckBox2 is checked. It is called by every
    ''' note-press handler, mouse or key, and never by a release.
    ''' </summary>
    Private Sub seqnote()
        If CheckBox2.Checked Then
            nnote(seqnote1) = nn
            seqnote1 = seqnote1 + 1
            ' Once seqnote1 reaches 19, the form shows a message and unchecks CheckBox2, which
            ' stops recording. The mouse handler that called this then finds CheckBox2 unchecked
            ' and stores no timestamp for that final press.
            If seqnote1 = 19 Then
                MessageBox.Show("16 NoteSequence Complete", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                CheckBox2.Checked = False
            End If
        End If
    End Sub
    Public Sub midiintime()
    End Sub

    ''' <summary>
    ''' Sends a MIDI program change (status nibble C). NumericUpDown1 counts programs from 1, and
    ''' MIDI counts from 0, hence the subtraction.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        nn = CInt(Me.NumericUpDown1.Value) - 1
        mshstr = "C" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(0)
        ' Programs below 16 give a one-digit Hex, so a space is placed before it. Program 5 on
        ' channel 0 becomes "C0" & " " & "5" & "0" = "C0 50".
        If nn < 16 Then
            mshstr = "C" & Hex(Me.TrackBar3.Value) & " " & Hex(nn) & Hex(0)
        End If
        MidiSendShort(mshstr)
    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
        ' TrackBar3 holds the 0-based MIDI channel used as the status low nibble. The label adds 1
        ' to show channels 1 to 16.
        Me.Label5.Text = "MIDI Channel " & Me.TrackBar3.Value + 1

    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        Me.Label4.Text = "MIDI Note Volume " & Me.TrackBar1.Value
    End Sub

    ''' <summary>
    ''' Sends bank select: controller 0 with NumericUpDown3, then controller 32 (Hex "20") with
    ''' NumericUpDown2. Controller 0 is written as Hex(0) &amp; "0" so its number takes two digits;
    ''' channel 0 with a value of 1 gives "B0001".
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim z1 As Decimal
        Dim z2 As Decimal
        z1 = NumericUpDown3.Value
        z2 = NumericUpDown2.Value
        mshstr = "B" & Hex(TrackBar3.Value) & Hex(0) & "0" & Hex(z1)
        MidiSendShort(mshstr)
        mshstr = "B" & Hex(TrackBar3.Value) & Hex(32) & Hex(z2)
        MidiSendShort(mshstr)
        ' The program change goes out after both bank bytes, because MIDI applies a bank selection
        ' at the next program change.
        If CheckBox1.Checked = True Then Button26.PerformClick()
    End Sub

    ''' <summary>
    ''' Holds the base note (no offset) for as long as CheckBox5 stays checked, with the TextBox1
    ''' colour showing the held state. Unchecking sends velocity 0 for whatever TextBox1 holds at
    ''' that moment.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            nn = CInt(Me.TextBox1.Text)
            mshstr = "9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(Me.TrackBar1.Value)
            MidiSendShort(mshstr)
            TextBox1.BackColor = Color.GreenYellow
        End If
        If CheckBox5.Checked = False Then
            nn = CInt(Me.TextBox1.Text)
            mshstr = "9" & Hex(Me.TrackBar3.Value) & Hex(nn) & Hex(0)
            MidiSendShort(mshstr)
            TextBox1.BackColor = Color.White
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged

        If CheckBox3.Checked Then
            ' Sends this fixed 14-byte system-exclusive message when CheckBox3 becomes checked.
            ' Unchecking sends nothing.
            sxstring = "F0 41 10 00 00 75 12 10 00 04 02 03 99 F7"
            Dim carray(SYXSIZE - 1) As Byte
            Dim sysexstr As String = hexListToString(sxstring)
            Dim ci As Integer
            ' hexListToString yields one character per hex pair, and Asc turns each back into a
            ' byte. The loop copies exactly 14 entries, matching the length passed to
            ' MidiSendLong. carray is sized by SYXSIZE, so SYXSIZE must be at least 14.
            For ci = 0 To 13
                carray(ci) = Asc(Mid(sysexstr, ci + 1, 1))
            Next ci
            Call MidiSendLong(carray, 14)
            ' Prepends the hex text, its character count, the converted string and SYXSIZE, so the
            ' newest entry sits at the top of the log.
            TxtMidi.Text = vbCrLf & sxstring & vbCrLf & sxstring.Length & vbCrLf & sysexstr & vbCrLf & SYXSIZE & vbCrLf & TxtMidi.Text
        End If
    End Sub
    ''' <summary>
    ''' Sends the space-separated hex list in sysxz as one system-exclusive message. Each byte takes
    ''' three characters ("F0 ") except the last, which takes two. The 512-byte buffer limits the
    ''' list to 512 bytes.
    ''' </summary>
    Public Sub Midilong()
        sxstring = sysxz
        Dim ci As Integer
        ' Computes the index of the last byte. For "F0 7E F7" (length 8), y = (8 - 2) / 3 = 2, so
        ' indices 0 to 2 are filled and y + 1 = 3 bytes are sent.
        Dim y As Integer = (Len(sxstring) - 2) / 3
        Dim carray(511) As Byte
        Dim sysexstr As String = hexListToString(sxstring)
        For ci = 0 To y
            carray(ci) = Asc(Mid(sysexstr, ci + 1, 1))
        Next ci
        Call MidiSendLong(carray, y + 1)
        TxtMidi.Text = sysxz & vbCrLf & sysxz.Length & " Sysex Length " & vbCrLf & sysexstr & vbCrLf & SYXSIZE & " Sysex Size " & vbCrLf & TxtMidi.Text
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        ' Clipboard.SetText throws ArgumentNullException when the log is empty, so an empty log is
        ' not copied.
        If TxtMidi.Text <> "" Then Clipboard.SetText(TxtMidi.Text, TextDataFormat.Text)
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click


        ' Sends a control change: TrackBar2 sets the controller number and TrackBar4 sets its
        ' value, on the TrackBar3 channel.
        mshstr = "B" & Hex(Me.TrackBar3.Value) & Hex(Me.TrackBar2.Value) & Hex(Me.TrackBar4.Value)
        ' Controller numbers below 16 get a leading zero so the number takes two digits.
        ' Controller 7 with value 100 on channel 0 gives "B0" & "0" & "7" & "64" = "B00764".
        If Len(Hex(Me.TrackBar2.Value)) < 2 Then

            mshstr = "B" & Hex(Me.TrackBar3.Value) & "0" & Hex(Me.TrackBar2.Value) & Hex(Me.TrackBar4.Value)
        End If
        MidiSendShort(mshstr)

    End Sub

    ''' <summary>
    ''' Copies the value in column 3 of row 1 into column 3 of rows 1 to 29. Row 0 is left as is,
    ''' and the grid must have at least 30 rows and 4 columns.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        Dim My2Row As Object
        Dim Mycell As Object = 3
        My2Row = DataGridView1.Item(Mycell, 1).Value

        For myrow As Integer = 1 To 29
            DataGridView1.Item(Mycell, myrow).Value = My2Row
        Next
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        ' Checking CheckBox8 only shows the instruction for assigning a controller to a row.
        If CheckBox8.Checked = True Then MsgBox("Move a Controller and Click on the Row you want to assign it to", MsgBoxStyle.Exclamation)
    End Sub


End Class
