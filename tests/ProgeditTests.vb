''' <summary>The sysex editor: typed messages, and the four builders the other windows send through.</summary>
Public Class ProgeditTests
    Implements IDisposable

    Private ReadOnly f As FrmMain = StartMain()
    Private ReadOnly p As Progedit = Forms.Progedit

    Public Sub New()
        ' Showing the editor in the constructor gives every test a live window. StartMain has
        ' already opened the ports through the field initialiser.
        p.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub TypedSetGoesOutWithItsChecksumAndIsStored()
        ' TextBox2 to TextBox5 give the four address bytes and TextBox6 the data. The checksum 45
        ' follows from 10+6B+40 = 187, and 128 - 187 mod 128 = 69.
        p.TextBox2.Text = "10" : p.TextBox3.Text = "00" : p.TextBox4.Text = "00" : p.TextBox5.Text = "6B" : p.TextBox6.Text = "40"
        p.Button1.PerformClick()
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 00 6B 40 45 F7"}, Sent())
        ' Read back by a typed request; a checksum of one digit gets its leading zero.
        p.TextBox15.Text = "10" : p.TextBox16.Text = "00" : p.TextBox17.Text = "00" : p.TextBox18.Text = "6B"
        p.TextBox19.Text = "00" : p.TextBox20.Text = "00" : p.TextBox21.Text = "00" : p.TextBox22.Text = "01"
        ' The request's checksum is 10+6B+01 = 124, then 128-124 = 4, which is written as "04".
        p.Button2.PerformClick()
        Assert.Equal("F0 41 10 00 00 75 11 10 00 00 6B 00 00 00 01 04 F7", Sent().Last())
        f.CmdShow.PerformClick()
        ' CmdShow shows the reply from the stub, which returns the 40 stored by the set above
        ' together with its own checksum 45.
        Assert.Equal("F0 41 10 00 00 75 12 10 00 00 6B 40 45 F7 ", f.TxtMidi.Text)
    End Sub

    <Fact>
    Public Sub SysexSumOfExactly128GivesChecksum00()
        ' 10+01+3C+33 is exactly 128, so the checksum wraps to 00 rather than 80.
        sysxa = &H10 : sysxb = 0 : sysxc = 1 : sysxd = &H3C : sysxe = &H33
        p.Sysex()
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 01 3C 33 00 F7"}, Sent())
        Assert.Equal("F0 41 10 00 00 75 12 10 00 01 3C 33 00 F7     41", p.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub Sysex1SixBytes()
        ' sysex1 adds sysxf as a sixth byte: 10+6B+40+05 = 192, which leaves 64 over 128, and
        ' 128-64 gives 40.
        sysxa = &H10 : sysxb = 0 : sysxc = 0 : sysxd = &H6B : sysxe = &H40 : sysxf = 5
        p.sysex1()
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 00 6B 40 05 40 F7"}, Sent())
    End Sub

    <Fact>
    Public Sub Sysex2SevenBytesOneDigitChecksum()
        ' sysex2 adds sysxf and sysxg: 10+6B+02 = 125, and 128-125 gives 3, sent as "03".
        sysxa = &H10 : sysxb = 0 : sysxc = 0 : sysxd = &H6B : sysxe = 0 : sysxf = 0 : sysxg = 2
        p.sysex2()
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 00 6B 00 00 02 03 F7"}, Sent())
    End Sub

    <Fact>
    Public Sub Sysex3EightBytesSumOverSeveral128s()
        ' 10+7F+7F+7F+0A = 407 = 3*128+23, so the checksum is 128-23 = 105, hex 69.
        sysxa = &H10 : sysxb = 0 : sysxc = &H7F : sysxd = &H7F : sysxe = &H7F : sysxf = &HA : sysxg = 0 : sysxh = 0
        p.Sysex3()
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 7F 7F 7F 0A 00 00 69 F7"}, Sent())
    End Sub
End Class
