''' <summary>The main window's jobs: keyboard, messages, capture, the grid's tools and the menu.</summary>
Public Class MainJobsTests
    Implements IDisposable

    Private ReadOnly f As FrmMain = StartMain()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' A key sounds on mouse down and stops on mouse up, so one press yields a note on followed by
    ''' its note off.
    ''' </summary>
    Private Sub Press(key As Button)
        Raise(key, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Raise(key, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    <Fact>
    Public Sub KeysSendNoteOnAndOffOnTheChosenChannel()
        ' The channel slider is zero-based: 2 gives status 92, channel 3; velocity 64 is 100, and
        ' note off reuses the note-on status with velocity 00.
        f.TrackBar3.Value = 2
        Press(f.Button11)
        Press(f.Button10)
        Raise(f.Button25, "OnKeyDown", New KeyEventArgs(Keys.S))
        Raise(f.Button25, "OnKeyUp", New KeyEventArgs(Keys.S))
        ' Button11 plays note 3D (61), Button10 3C (60), and the computer key S on Button25 plays
        ' 61 as well.
        Assert.Equal({"92 3D 64", "92 3D 00", "92 3C 64", "92 3C 00", "92 3D 64", "92 3D 00"}, Sent())
    End Sub

    <Fact>
    Public Sub HoldSendsOnWhenTickedAndOffWhenCleared()
        f.CheckBox5.Checked = True
        f.CheckBox5.Checked = False
        ' Hold sounds note 60 on channel 1, since TrackBar3 is still 0, and clearing it sends the
        ' velocity-zero message.
        Assert.Equal({"90 3C 64", "90 3C 00"}, Sent())
    End Sub

    <Fact>
    Public Sub ProgramAndBankSelect()
        ' Programs are numbered from 1 on screen and from 0 on the wire: 6 goes out as 05 and 20
        ' as 13 (19).
        f.NumericUpDown1.Value = 6
        f.Button26.PerformClick()
        f.NumericUpDown1.Value = 20
        f.Button26.PerformClick()
        ' NumericUpDown3 feeds controller 0 and NumericUpDown2 controller 32 (hex 20); with
        ' CheckBox1 ticked the bank pair is followed by the current program, C0 13.
        f.NumericUpDown3.Value = 1
        f.NumericUpDown2.Value = 2
        f.Button27.PerformClick()
        f.CheckBox1.Checked = True
        f.Button27.PerformClick()
        Assert.Equal({"C0 05", "C0 13", "B0 00 01", "B0 20 02", "B0 00 01", "B0 20 02", "C0 13"}, Sent())
    End Sub

    <Fact>
    Public Sub ControlChangeByButtonAndBySlider()
        ' TrackBar2 picks the controller number 7 and TrackBar4 its value; the button sends 64
        ' (100) at once, while a scroll sends only once CheckBox4 is ticked, so the first scroll
        ' adds nothing.
        f.TrackBar2.Value = 7
        f.TrackBar4.Value = 100
        f.Button29.PerformClick()
        Raise(f.TrackBar4, "OnScroll", EventArgs.Empty)
        f.CheckBox4.Checked = True
        f.TrackBar4.Value = 90
        Raise(f.TrackBar4, "OnScroll", EventArgs.Empty)
        Assert.Equal({"B0 07 64", "B0 07 5A"}, Sent())
        Assert.Equal("Midi CC Value 90", f.Label8.Text)
    End Sub

    <Fact>
    Public Sub FixedSysexTestToneAndGmOn()
        f.CheckBox3.Checked = True
        f.cmdTestTone.PerformClick()
        f.cmdGM.PerformClick()
        ' The test tone is a fixed sysex followed by note 60 on and off; GM sends the standard
        ' universal GM System On message.
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 04 02 03 99 F7", "90 3C 64", "90 3C 00", "F0 7E 7F 09 01 F7"}, Sent())
    End Sub

    <Fact>
    Public Sub CopyLogPutsTheLogOnTheClipboard()
        ' An empty log copies nothing.
        f.TxtMidi.Text = ""
        f.Button28.PerformClick()
        f.TxtMidi.Text = "F0 41 F7"
        f.Button28.PerformClick()
        Assert.Equal("F0 41 F7", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub MapSavedAndLoadedBack()
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        ' Column 4 holds a value and column 5 a flag whose state colours column 0 of its row.
        f.DataGridView1(4, 2).Value = "099"
        ' Blank cells, a flag among them, keep their places.
        f.DataGridView1(2, 4).Value = ""
        f.DataGridView1(5, 6).Value = ""
        WithDialogs(Sub() f.Button30.PerformClick(), FileAnswer(file))
        f.DataGridView1(4, 2).Value = "001"
        f.DataGridView1(5, 3).Value = "001"
        WithDialogs(Sub() f.Button34.PerformClick(), FileAnswer(file))
        Assert.Equal("099", f.DataGridView1(4, 2).Value)
        ' Loading restores (5,3) to 000 with a pink label, and the blank flag at (5,6) also loads
        ' as off, pink.
        Assert.Equal("000", f.DataGridView1(5, 3).Value)
        Assert.Equal(Color.LightPink, f.DataGridView1(0, 3).Style.BackColor)
        Assert.Equal("", f.DataGridView1(2, 4).Value)
        Assert.Equal(Color.LightPink, f.DataGridView1(0, 6).Style.BackColor)
        ' Row labels survive the round trip; Trim allows padding around the saved text.
        Assert.Equal("Polyphonic After Touch", f.DataGridView1(0, 29).Value.ToString.Trim())
        ' A cancelled dialog leaves the grid as it is.
        f.DataGridView1(4, 2).Value = "001"
        ' With no file answer the dialog is cancelled.
        WithDialogs(Sub() f.Button34.PerformClick())
        Assert.Equal("001", f.DataGridView1(4, 2).Value)
    End Sub

    <Fact>
    Public Sub GridTools()
        ' Button32 copies row 1's output channel to every row.
        f.DataGridView1(3, 1).Value = "005"
        f.Button32.PerformClick()
        ' Row 29 is the last row checked, so the copy reaches the bottom of the grid.
        Assert.Equal("005", f.DataGridView1(3, 29).Value)
        ' A flag cell toggles with its colours.
        Raise(f.DataGridView1, "OnCellClick", New DataGridViewCellEventArgs(5, 3))
        Assert.Equal("001", f.DataGridView1(5, 3).Value)
        Assert.Equal(Color.GreenYellow, f.DataGridView1(0, 3).Style.BackColor)
        Raise(f.DataGridView1, "OnCellClick", New DataGridViewCellEventArgs(5, 3))
        Assert.Equal("000", f.DataGridView1(5, 3).Value)
        ' Column 9 is a second flag that colours column 7 instead of column 0.
        Raise(f.DataGridView1, "OnCellClick", New DataGridViewCellEventArgs(9, 3))
        Assert.Equal("001", f.DataGridView1(9, 3).Value)
        Assert.Equal(Color.GreenYellow, f.DataGridView1(7, 3).Style.BackColor)
        ' CheckBox7 numbers the sliders' rows 11-19 from NumericUpDown4.
        f.NumericUpDown4.Value = 5
        f.CheckBox7.Checked = True
        ' Row 11 takes 102 in column 2 and the start value 5 in column 4, so row 19 gets 5+8=13;
        ' unticking puts column 2 back, 007 in row 19.
        Assert.Equal(102, f.DataGridView1(2, 11).Value)
        Assert.Equal("005", f.DataGridView1(4, 11).Value)
        Assert.Equal("013", f.DataGridView1(4, 19).Value)
        f.CheckBox7.Checked = False
        Assert.Equal("007", f.DataGridView1(2, 19).Value)
    End Sub

    <Fact>
    Public Sub SysexCellClickSendsWithAndWithoutChecksum()
        ' Column 6 holds the sysex bytes before the value, columns 7 and 8 the min 16 and max 80,
        ' and column 9 the mode.
        f.DataGridView1(6, 2).Value = "F0 41 10 00 00 75 12 10 00 00 6B"
        ' Mode 1 spreads the value over min..max: 127 gives the max, 80 (hex 50).
        f.DataGridView1(7, 2).Value = "016"
        f.DataGridView1(8, 2).Value = "080"
        f.DataGridView1(9, 2).Value = "001"
        f.NumericUpDown4.Value = 127
        Raise(f.DataGridView1, "OnCellClick", New DataGridViewCellEventArgs(6, 2))
        ' With CheckBox6 ticked a checksum follows the value: 10+00+00+6B+50 is 203, remainder 75,
        ' and 128 minus 75 is 53, hex 35; without it the message ends right after the value.
        f.CheckBox6.Checked = True
        Raise(f.DataGridView1, "OnCellClick", New DataGridViewCellEventArgs(6, 2))
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 00 6B 50 F7", "F0 41 10 00 00 75 12 10 00 00 6B 50 35 F7"}, Sent())
    End Sub

    <Fact>
    Public Sub CaptureRecordsNineteenNotesThenSaysSo()
        ' WithDialogs gathers the texts of message boxes raised inside the action; here only the
        ' completion message appears.
        Dim texts = WithDialogs(Sub()
                                    f.CheckBox2.Checked = True
                                    For i = 1 To 19
                                        Press(f.Button12)
                                    Next
                                End Sub)
        Assert.Equal({"16 NoteSequence Complete"}, texts)
        Assert.False(f.CheckBox2.Checked)
        ' Button12 plays note 62, which the capture records in nnote.
        Assert.Equal(62, nnote(18))
        Assert.Equal(36, noteonn)
        ' seqtime holds text converted with CDbl; the check asks only that a later recorded time
        ' is not earlier than the first.
        Assert.True(CDbl(f.seqtime(35)) >= CDbl(f.seqtime(0)))
    End Sub

    <Fact>
    Public Sub MenuOpensEachEditor()
        ' The items are copied into a list before any click, and the cast requires every top-level
        ' entry to be a ToolStripMenuItem.
        Dim items = f.MenuStrip1.Items.Cast(Of ToolStripMenuItem)().ToList()
        For Each item In items
            item.PerformClick()
        Next
        ' Forms are matched by type name, so each of the eight editors must be open after the
        ' clicks, in any order.
        Dim open = Application.OpenForms.Cast(Of Form).Select(Function(w) w.GetType().Name).ToList()
        For Each name In {"Progedit", "zone", "zonext1", "sympres", "Trem", "Effects", "proglib", "Tones"}
            Assert.Contains(name, open)
        Next
    End Sub
End Class
