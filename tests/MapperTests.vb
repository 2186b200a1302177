''' <summary>The mapper, learn, track and pass-through, played through the stand-in's MIDI input.</summary>
Public Class MapperTests
    Implements IDisposable

    Private ReadOnly f As FrmMain = StartMain()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Sub StartMapping()
        WithDialogs(Sub() f.Button33.PerformClick())
        Assert.True(f.CheckBox14.Checked)
    End Sub

    ''' <summary>Plays the lines, then waits until the program has taken the last, marked by its channel.</summary>
    Private Sub PlayAll(ParamArray lines As String())
        Dim last = lines.Last()
        f.partlearn = 0
        For Each line In lines
            Play(line)
        Next
        Assert.True(WaitFor(Function() f.partlearn = Convert.ToInt32(last.Substring(1, 1), 16) + 1 AndAlso f.data1learn = Convert.ToInt32(last.Substring(3, 2), 16)))
    End Sub

    <Fact>
    Public Sub KnobMappedToItsControllerAndOffRowSendsNothing()
        ' A blank cell, as a loaded map may hold, matches no channel.
        f.DataGridView1(1, 1).Value = ""
        StartMapping()
        ' Knob 2 (row 3) is off, Knob 1 (row 2) maps controller 14 to 20; channel 2 has no row.
        PlayAll("B0 0F 40", "B1 0E 40", "B0 0E 41")
        Assert.Equal({"B0 14 41"}, Sent())
    End Sub

    <Fact>
    Public Sub SysexModeRowSendsTheWorkedOutValue()
        f.DataGridView1(6, 3).Value = "F0 41 10 00 00 75 12 10 00 00 6B"
        f.DataGridView1(9, 3).Value = "003"
        StartMapping()
        ' Mode 3: the high nibble of 20 is 1, over 0-127 in 7 steps gives 18 (hex 12).
        PlayAll("B0 0F 14")
        f.CheckBox6.Checked = True
        PlayAll("B0 0F 14")
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 00 6B 12 F7", "F0 41 10 00 00 75 12 10 00 00 6B 12 73 F7"}, Sent())
    End Sub

    <Fact>
    Public Sub NoteRowsMoveNotesAndTurnThemIntoControllers()
        f.DataGridView1(3, 1).Value = "002"
        f.DataGridView1(5, 27).Value = "001"
        f.DataGridView1(5, 26).Value = "001"
        StartMapping()
        PlayAll("90 3C 64", "90 15 50", "E0 00 40", "D0 22 00")
        Assert.Equal({"91 3C 64", "91 15 50", "B0 12 50", "E0 00 40"}, Sent())
    End Sub

    <Fact>
    Public Sub LearnFillsTheClickedRow()
        WithDialogs(Sub() f.CheckBox8.Checked = True)
        PlayAll("B3 22 10")
        Raise(f.DataGridView1, "OnCellClick", New DataGridViewCellEventArgs(0, 5))
        Assert.Equal("004", f.DataGridView1(1, 5).Value)
        Assert.Equal("034", f.DataGridView1(2, 5).Value)
    End Sub

    <Fact>
    Public Sub StoppedMappingSendsNothing()
        StartMapping()
        WithDialogs(Sub() f.Button33.PerformClick())
        PlayAll("B0 0E 40")
        Assert.Empty(Sent())
    End Sub

    <Fact>
    Public Sub TrackShowsAndPassSendsOn()
        f.Check3.Checked = True
        f.Check4.Checked = True
        Play("F0 41 10 00 00 75 12 10 00 00 6B 40 45 F7")
        PlayAll("B0 0E 40")
        Assert.StartsWith("B0 0E 40", f.TxtMidi.Text)
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 00 6B 40 45 F7"}, Sent())
    End Sub
End Class
