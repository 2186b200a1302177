Imports System.IO.Ports
Imports System.IO.MemoryStream
Imports System.ComponentModel.TypeConverter
Imports System.Security.Cryptography
Imports System.Text.ASCIIEncoding
Imports System.Text.UnicodeEncoding
Imports System.Byte
Imports System.Net.Sockets
Imports System.Windows.Forms.DataVisualization.Charting

Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Key handlers fill this while CheckBox2 is checked. It must already be sized past the highest
    ''' noteonn reached, because nothing here resizes it. An index past the end throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public seqtime() As String      'シーケンサーの時間を格納
    ''' <summary>
    ''' Subtracted from the current time in milliseconds since the Unix epoch, so it must be on that
    ''' same scale. The difference divided by 1000 is the stored time in seconds.
    ''' </summary>
    Public millisecond11 As Long

    ''' <summary>
    ''' Press of the key at offset 0, the base note itself. Note, channel and velocity all come from
    ''' the controls as they stand at the moment of the press: TextBox1 for the note, TrackBar3 for
    ''' the channel and TrackBar1 for the velocity.
    ''' </summary>
    Private Sub Button10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button10.MouseDown
        ' CInt throws on an empty or non-numeric TextBox1. That happens before seqnote, the send
        ' and the recording, so a bad entry changes nothing. A fractional entry is rounded to
        ' even, so "60.5" gives 60 and "61.5" gives 62.
        nn = CInt(TextBox1.Text)
        ' An exception raised inside seqnote ends this handler, so the note-on goes out only after
        ' seqnote returns normally.
        seqnote()
        ' Channel 10 (TrackBar3 at 10), note 60 and velocity 100 give "9" & "A" & "3C" & "64" =
        ' "9A3C64". A velocity below 16 has one digit, so velocity 5 gives "9A3C5".
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        ' The send comes before the timestamp, so the recorded time is taken after the send call
        ' returns rather than at the click itself.
        Call MidiInOut.MidiSendShort(mshstr)
        ' Unticking CheckBox2 only stops recording; noteonn and the contents of seqtime are left
        ' as they were.
        If CheckBox2.Checked = True Then
            ' After ReDim seqtime(2 * 19) the valid indexes run from 0 to 38, so 39 events fit and
            ' the 40th press or release throws here.
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            ' The index moves only after the store succeeds, so an exception on the store leaves
            ' noteonn on the same slot.
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Release of the key at offset 0. It sends a note-on with velocity 0, which MIDI receivers
    ''' treat as a note-off, so status nibble 9 serves both press and release.
    ''' </summary>
    Private Sub Button10_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button10.MouseUp
        ' A release with unusable TextBox1 text throws here, and no note-off for the key goes out.
        nn = CInt(TextBox1.Text)
        ' Hex adds no padding. Channel 0 and note 60 give "9" & "0" & "3C" & "0" = "903C0". Hex(0)
        ' is a single digit, so a release string is one character shorter than a press string. The
        ' note field is two digits only while nn is 16 or more.
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        ' Neither MouseDown nor MouseUp checks e.Button, so right or middle clicks play and
        ' release keys just as the left button does.
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            ' DateTime.Now is local time, so millisecond11 must come from the same clock for the
            ' difference to be elapsed time. Example: now 1,000,000,002,500 ms and millisecond11
            ' 1,000,000,000,000 give 2.5. The Double becomes a String by implicit conversion,
            ' which uses the current culture's decimal separator.
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            ' Releases advance the index too, so one press and release of a key use two
            ' consecutive slots.
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of the key at offset 1. nn is set before seqnote runs and before the message is built.
    ''' Only press handlers call seqnote.
    ''' </summary>
    Private Sub Button11_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button11.MouseDown
        ' The highest key has offset 17, so the base note must be at most 110 to keep every pitch
        ' within the MIDI data range of 0 to 127.
        nn = CInt(TextBox1.Text) + 1
        seqnote()
        ' Same layout as the release string, but the last field is the TrackBar1 velocity. Channel
        ' 0, note 61 and velocity 100 give "903D64". A velocity of 0 here makes the press act as a
        ' release.
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        ' If this send throws, the recording step below is skipped, so seqtime and noteonn stay as
        ' they were.
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            ' A press stored as 1.25 and its release stored as 1.75 in the next slot mean a
            ' half-second hold, but only when no other key event fell between them.
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' The release rebuilds channel and note from the controls at release time. If TextBox1 or
    ''' TrackBar3 changed while the key was held, this note-off names a different note or channel
    ''' than the press did.
    ''' </summary>
    Private Sub Button11_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button11.MouseUp
        ' The button captures the mouse when pressed, so this MouseUp still runs if the pointer
        ' slides off the key before the button is let go.
        nn = CInt(TextBox1.Text) + 1
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            ' Held keys interleave: press A, press B, release A, release B fill slots 0 to 3, so
            ' seqtime alone does not tell which release belongs to which press.
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' The remaining handler pairs repeat the Button11 pattern with offsets 2 to 17. Button numbers
    ''' do not follow the offsets, so identify a key by the number added to the base note. A change
    ''' to the message format or the timing has to be made in every handler.
    ''' </summary>
    Private Sub Button12_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button12.MouseDown
        nn = CInt(TextBox1.Text) + 2
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        ' A focused button activated with Space or Enter raises Click, not MouseDown or MouseUp,
        ' so keyboard activation neither plays nor records a key.
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Release of offset 2. Base 60 and channel 0 send "903E0".
    ''' </summary>
    Private Sub Button12_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button12.MouseUp
        nn = CInt(TextBox1.Text) + 2
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            ' DateTime.Now follows local clock changes, so a daylight-saving switch between
            ' ticking CheckBox2 and this event shifts the recorded time by the size of the switch.
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of offset 3. Base 60, channel 1 and velocity 127 give "913F7F".
    ''' </summary>
    Private Sub Button13_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button13.MouseDown
        nn = CInt(TextBox1.Text) + 3
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Release of offset 3. Base 60 and channel 1 send "913F0".
    ''' </summary>
    Private Sub Button13_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button13.MouseUp
        nn = CInt(TextBox1.Text) + 3
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            ' The stored value is seconds since the capture start, with fractional milliseconds
            ' kept: 65,432.5 ms elapsed becomes 65.4325.
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of offset 4. Base 12 makes nn 16, the lowest note written with two hex digits, "10".
    ''' </summary>
    Private Sub Button14_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button14.MouseDown
        nn = CInt(TextBox1.Text) + 4
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Release of offset 4. Base 0 makes nn 4, so channel 0 sends "9040", four characters in all.
    ''' </summary>
    Private Sub Button14_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button14.MouseUp
        nn = CInt(TextBox1.Text) + 4
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            ' millisecond11 holds the start rounded to a whole millisecond, so an event less than
            ' half a millisecond after ticking CheckBox2 can record a tiny negative time: a start
            ' of 1000.6 stored as 1001 and an event at 1000.9 give -0.0001.
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of offset 5. Base 60 gives 65, hex 41.
    ''' </summary>
    Private Sub Button15_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button15.MouseDown
        nn = CInt(TextBox1.Text) + 5
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    Private Sub Button15_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button15.MouseUp
        nn = CInt(TextBox1.Text) + 5
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of offset 6. Base 60 gives 66, hex 42.
    ''' </summary>
    Private Sub Button16_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button16.MouseDown
        nn = CInt(TextBox1.Text) + 6
        seqnote()
        ' Velocity is read only on the press. The release always sends 0, so moving TrackBar1
        ' while a key is held has no effect on that note.
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Release of offset 6. The note-off string is the note-on string with its last field replaced
    ''' by "0".
    ''' </summary>
    Private Sub Button16_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button16.MouseUp
        nn = CInt(TextBox1.Text) + 6
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of offset 7, seven semitones above the base, so base 60 gives 67, hex 43. Button10 to
    ''' Button16 carry offset plus ten in their numbers; Button7 is the first key that breaks that
    ''' pattern.
    ''' </summary>
    Private Sub Button7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button7.MouseDown
        nn = CInt(TextBox1.Text) + 7
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Release of offset 7.
    ''' </summary>
    Private Sub Button7_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button7.MouseUp
        nn = CInt(TextBox1.Text) + 7
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of offset 8 on Button18. Base 60 gives 68, hex 44.
    ''' </summary>
    Private Sub Button18_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button18.MouseDown
        nn = CInt(TextBox1.Text) + 8
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    Private Sub Button18_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button18.MouseUp
        nn = CInt(TextBox1.Text) + 8
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            ' A key pressed before CheckBox2 was ticked still records its release, so a capture
            ' can begin with an unmatched release.
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of offset 9 on Button19. Base 60 gives 69, hex 45.
    ''' </summary>
    Private Sub Button19_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button19.MouseDown
        nn = CInt(TextBox1.Text) + 9
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    Private Sub Button19_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button19.MouseUp
        nn = CInt(TextBox1.Text) + 9
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            ' The slot count grows by one per event whichever of the 18 keys raised it, so seqtime
            ' holds only times and no note numbers.
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of offset 10 on Button2. Base 60 gives 70, hex 46.
    ''' </summary>
    Private Sub Button2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseDown
        nn = CInt(TextBox1.Text) + 10
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Release of offset 10 on Button2.
    ''' </summary>
    Private Sub Button2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseUp
        nn = CInt(TextBox1.Text) + 10
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of offset 11 on Button1. Base 60 gives 71, hex 47.
    ''' </summary>
    Private Sub Button1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown
        nn = CInt(TextBox1.Text) + 11
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    Private Sub Button1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseUp
        nn = CInt(TextBox1.Text) + 11
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        ' CheckBox2 is read on every event, so ticking it while a key is held records only that
        ' key's release, in slot 0.
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of offset 12 on Button24, an octave above the base. Base 60 gives 72, hex 48.
    ''' </summary>
    Private Sub Button24_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button24.MouseDown
        nn = CInt(TextBox1.Text) + 12
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Release of offset 12. Base 60 and channel 0 send "90480".
    ''' </summary>
    Private Sub Button24_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button24.MouseUp
        nn = CInt(TextBox1.Text) + 12
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of offset 13 on Button17. Base 60 gives 73, hex 49.
    ''' </summary>
    Private Sub Button17_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button17.MouseDown
        nn = CInt(TextBox1.Text) + 13
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    Private Sub Button17_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button17.MouseUp
        nn = CInt(TextBox1.Text) + 13
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of offset 14 on Button23. Base 60 gives 74, hex 4A.
    ''' </summary>
    Private Sub Button23_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button23.MouseDown
        nn = CInt(TextBox1.Text) + 14
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    Private Sub Button23_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button23.MouseUp
        nn = CInt(TextBox1.Text) + 14
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        ' Ticking CheckBox2 again during a capture resets noteonn to 0 and recreates seqtime, so
        ' every time recorded so far is dropped.
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of offset 15 on Button8. Base 60 gives 75, hex 4B.
    ''' </summary>
    Private Sub Button8_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button8.MouseDown
        nn = CInt(TextBox1.Text) + 15
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    Private Sub Button8_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button8.MouseUp
        nn = CInt(TextBox1.Text) + 15
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        ' CheckBox2 is read at release time, so unticking it while a key is held leaves that press
        ' recorded without its release.
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of offset 16 on Button22. Base 60 gives 76, hex 4C.
    ''' </summary>
    Private Sub Button22_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button22.MouseDown
        nn = CInt(TextBox1.Text) + 16
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    Private Sub Button22_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button22.MouseUp
        nn = CInt(TextBox1.Text) + 16
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        ' Slot parity is not fixed: a lone release, or a key held across another key's events,
        ' puts presses in odd slots as well.
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Press of offset 17 on Button21, the highest key. Base 110 gives 127, hex 7F; base 111 gives
    ''' 128, and the note field becomes "80".
    ''' </summary>
    Private Sub Button21_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button21.MouseDown
        nn = CInt(TextBox1.Text) + 17
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            noteonn = noteonn + 1
        End If
    End Sub

    ''' <summary>
    ''' Release of offset 17 on Button21.
    ''' </summary>
    Private Sub Button21_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button21.MouseUp
        nn = CInt(TextBox1.Text) + 17
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        Call MidiInOut.MidiSendShort(mshstr)
        If CheckBox2.Checked = True Then
            seqtime(noteonn) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000
            ' Pressing and releasing each of the 18 keys once records 36 events, which fits within
            ' the 39 slots of a fresh capture.
            noteonn = noteonn + 1
        End If
    End Sub

End Class
