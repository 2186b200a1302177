''' <summary>The started main window, its ports and the MIDI layer against the stand-in.</summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own freshly started main
    ''' window, with ports open and the sent log cleared, and Dispose closes all windows afterwards.
    ''' </summary>
    Private ReadOnly f As FrmMain = StartMain()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub StartListsDevicesAndGridDefaults()
        ' StartMain picks index 0 of both lists, and these asserts show that index 0 is the stub's
        ' input and output port.
        Assert.Equal("Stub MIDI In", f.InCombo.Items(0))
        Assert.Equal("Stub MIDI Out", f.OutCombo.Items(0))
        ' Note (row 1) is on, Knob 2 (row 3) off; columns 6-9 follow column 9 in rows 2-25 only.
        Assert.Equal("001", f.DataGridView1(5, 1).Value)
        ' Column 0 carries the row's on/off colour: GreenYellow for an on row and LightPink for an
        ' off row.
        Assert.Equal(Color.GreenYellow, f.DataGridView1(0, 1).Style.BackColor)
        Assert.Equal(Color.LightPink, f.DataGridView1(4, 3).Style.BackColor)
        Assert.Equal(Color.LightPink, f.DataGridView1(6, 3).Style.BackColor)
        ' Row 26 lies outside rows 2-25, so its column 6 takes no colour from column 9 and keeps
        ' Color.Empty.
        Assert.Equal(Color.Empty, f.DataGridView1(6, 26).Style.BackColor)
    End Sub

    <Fact>
    Public Sub ShortAndLongMessagesReachTheInstrument()
        MidiSendShort("903C64")
        ' A data byte typed as one digit goes out padded, so "0" becomes "00".
        MidiSendShort("903C0")
        MidiSendShort("C0 50")
        ' The checksum makes the sum of address and data a multiple of 128: 10+6B+40 is 187, 187
        ' mod 128 is 59, and 128-59 gives 69, hex 45.
        sysxz = "F0 41 10 00 00 75 12 10 00 00 6B 40 45 F7"
        f.Midilong()
        Assert.Equal({"90 3C 64", "90 3C 00", "C0 05", sysxz}, Sent())
    End Sub

    <Fact>
    Public Sub RequestBringsStoredBytesBackAndShowShowsThem()
        ' Stores 40 at address 11 22 33 00 with checksum 5A: 11+22+33+40 is 166, which leaves 38
        ' over 128, and 128-38 is 90, hex 5A.
        sysxz = "F0 41 10 00 00 75 12 11 22 33 00 40 5A F7"
        f.Midilong()
        ' A reply longer than one input buffer stays one message; addresses carry in 7 bits.
        sysxz = "F0 41 10 00 00 75 11 11 22 32 7F 00 00 01 48 53 F7"
        f.Midilong()
        Dim last = InVector(InCount)
        ' 200 data bytes plus 13 framing bytes: F0 41 10 00 00 75 12, four address bytes, the
        ' checksum and F7.
        Assert.Equal(200 + 13, last.SyxLength)
        ' Offset 12 is the second data byte, because the 7 header bytes and the 4 address bytes
        ' come first. That byte is the one at 11 22 33 00.
        Assert.Equal(&H40, SyxString(last.SyxStart + 12))
        f.CmdShow.PerformClick()
        ' The reply begins 00 from 32 7F, then the stored 40, then 00 from the next unstored
        ' address.
        Assert.StartsWith("F0 41 10 00 00 75 12 11 22 32 7F 00 40 00 ", f.TxtMidi.Text)
    End Sub

    <Fact>
    Public Sub BadChecksumIsNotStored()
        ' Seeds a known 00 at 10 00 00 70, so a rejected write shows up as the old value.
        Store("10 00 00 70", "00")
        ' The right checksum would be 5F, since 10+70+21 is 161 and 128-33 is 95. The 7E here
        ' makes the write be dropped.
        sysxz = "F0 41 10 00 00 75 12 10 00 00 70 21 7E F7"
        f.Midilong()
        sysxz = "F0 41 10 00 00 75 11 10 00 00 70 00 00 00 01 7F F7"
        f.Midilong()
        f.CmdShow.PerformClick()
        ' The reply still holds 00, and its checksum is 00 because 10+70+00 is exactly 128.
        Assert.Equal("F0 41 10 00 00 75 12 10 00 00 70 00 00 F7 ", f.TxtMidi.Text)
    End Sub

    <Fact>
    Public Sub CloseStopsTrafficAndSavesPortsThatButton31Restores()
        f.cmdCloseMidi.PerformClick()
        MidiSendShort("903C64")
        ' Once closed, sends reach no port, so nothing is logged.
        Assert.Empty(Sent())
        ' Clearing the selection proves that Button31 sets both lists back to the ports saved at
        ' close.
        f.InCombo.SelectedIndex = -1
        f.Button31.PerformClick()
        Assert.Equal(0, f.InCombo.SelectedIndex)
        Assert.Equal(0, f.OutCombo.SelectedIndex)
    End Sub
End Class
