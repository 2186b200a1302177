''' <summary>The program library window against the stand-in, opened beside the started main window.</summary>
Public Class ProglibTests
    Implements IDisposable

    Private ReadOnly f As FrmMain = StartMain()
    Private ReadOnly p As proglib = Forms.proglib

    Public Sub New()
        ' Shows the default proglib instance after StartMain has opened the ports, so its sends
        ' reach the stub.
        p.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Function Row(r As Integer) As String()
        ' Row reads the first six cells of grid row r as strings, for comparison with an expected
        ' array.
        Return Enumerable.Range(0, 6).Select(Function(c) CStr(p.DataGridView1(c, r).Value)).ToArray()
    End Function

    Private Shared Function Bytes(text As String) As String
        ' Each character becomes its hex code, e.g. "S" gives 53, which is the space-separated
        ' byte list that Store parses.
        Return String.Join(" ", text.Select(Function(c) Hex(Asc(c))))
    End Function

    <Fact>
    Public Sub LoadFillsThe300Programs()
        ' Row 0 holds no program; programs start at row 1.
        Assert.Null(p.DataGridView1(2, 0).Value)
        Assert.Equal({"A", "1", "Solo Jazz Grand", "84", "64", "1"}, Row(1))
        ' With 20 programs per bank, row 129 is (129-1) = 6*20+8, so bank G (the seventh letter)
        ' and program 9. Row 300 = 14*20+19+1 gives O 20.
        Assert.Equal({"G", "9", "Init", "84", "65", "1"}, Row(129))
        Assert.Equal({"O", "20", "Init", "84", "66", "44"}, Row(300))
        ' 15 banks, A to O, make 15*20 = 300 programs.
        Assert.Equal(15, p.ComboBox1.Items.Count)
    End Sub

    <Fact>
    Public Sub Button3ReadsTheStoredName()
        Store("10 00 00 00", Bytes("Stage Piano 1234"))
        p.Button3.PerformClick()
        ' Button3 asks for 16 bytes (size 00 00 00 10) from 10 00 00 00. The checksum is 10+10 =
        ' 32, and 128-32 gives 60.
        Assert.Equal({"F0 41 10 00 00 75 11 10 00 00 00 00 00 00 10 60 F7"}, Sent())
        Assert.Equal("Stage Piano 1234", p.TextBox2.Text)
        Assert.Equal("Stage Piano 1234", p.progname1)
    End Sub

    <Fact>
    Public Sub Button9SendsBankAndProgramChangesAndCollectsNamesUntilStopped()
        ' Padding to 16 characters fills exactly the 16 bytes that each read requests.
        Dim name = "Warm Pad".PadRight(16)
        Store("10 00 00 00", Bytes(name))
        p.TrackBar1.Value = p.TrackBar1.Minimum
        p.TrackBar2.Value = p.TrackBar2.Minimum
        ' TrackBar3 value 2 gives channel status nibble 2, so the messages below start B2 and C2.
        f.TrackBar3.Value = 2
        Dim clicks = 0
        ' Every read clicks Button3. The 30th click queues the tick on CheckBox3 that ends the
        ' loop, so exactly 30 reads are expected.
        AddHandler p.Button3.Click, Sub()
                                        clicks += 1
                                        ' The tick is queued as the user's would be.
                                        If clicks = 30 Then p.BeginInvoke(New Action(Sub() p.CheckBox3.Checked = True))
                                    End Sub
        Dim texts = WithDialogs(Sub() p.Button9.PerformClick())
        Dim rq = "F0 41 10 00 00 75 11 10 00 00 00 00 00 00 10 60 F7"
        Dim reads = Enumerable.Range(0, 30)
        ' For read a: bank select 00 = 54 and 20 = 40 (84 and 64, as in row 1), then program
        ' change a as two hex digits, then the name request.
        Assert.Equal(reads.SelectMany(Function(a) {"B2 00 54", "B2 20 40", "C2 " & Hex(a).PadLeft(2, "0"c), rq}), Sent())
        ' Reads 0-19 are listed as bank A and 20-29 as bank B, numbered a mod 20 + 1. For example,
        ' a = 25 gives "B 06".
        Assert.Equal(String.Concat(reads.Select(Function(a) If(a < 20, "A ", "B ") & (a Mod 20 + 1).ToString("00") & " " & name & " ")), p.RichTextBox1.Text)
        Assert.Equal(name, p.TextBox5.Text)
        Assert.StartsWith("Unable to Load All Banks Programs List!", Assert.Single(texts))
        Assert.Equal("Load All Programs From RD2000", p.Button9.Text)
        ' Each read sees its own reply alone: 29 bytes in one message.
        Assert.StartsWith("Total MIDI Messages:  1     Total Sysex Bytes:  29" & vbCrLf, f.TextBox2.Text)

        ' CheckBox1 sends on channel 16 whatever the main window's channel.
        clicks = 29
        ' With clicks already at 29, the first read's click makes 30 and stops the loop after a
        ' single read.
        p.CheckBox1.Checked = True
        ClearSent()
        WithDialogs(Sub() p.Button9.PerformClick())
        ' Both TrackBars are at their minimum, so the program goes out as CF 00.
        Assert.Equal({"BF 00 54", "BF 20 40", "CF 00", rq}, Sent())
    End Sub

    <Fact>
    Public Sub Button7AddsTheNameCutOrPaddedTo16()
        p.ComboBox1.Text = "B"
        p.ComboBox2.Text = "07"
        p.TextBox5.Text = "Piano"
        p.Button7.PerformClick()
        p.TextBox5.Text = "A Very Long Program Name"
        p.Button7.PerformClick()
        ' The short name is padded with dots to 16 characters, the long one is cut to 16, and each
        ' entry ends with a space.
        Assert.Equal("B 07 " & "Piano".PadRight(16, "."c) & " B 07 A Very Long Prog ", p.RichTextBox1.Text)
        Assert.Equal("A Very Long Prog", p.TextBox5.Text)
    End Sub

    <Fact>
    Public Sub Button10LoadsAListFile()
        ' The process id keeps this file name apart from other processes' temp files.
        Dim list = Path.Combine(Path.GetTempPath(), "proglib-list-" & Process.GetCurrentProcess().Id & ".txt")
        File.WriteAllText(list, "A 01 Stage Piano 1234 A 02 Warm Pad........ ")
        Try
            ' FileAnswer types the path into Mono's open dialog and clicks Open.
            WithDialogs(Sub() p.Button10.PerformClick(), FileAnswer(list))
            Assert.Equal("A 01 Stage Piano 1234 A 02 Warm Pad........ ", p.RichTextBox1.Text)
            ' A cancelled dialog leaves the list as it was.
            WithDialogs(Sub() p.Button10.PerformClick())
            Assert.Equal("A 01 Stage Piano 1234 A 02 Warm Pad........ ", p.RichTextBox1.Text)
        Finally
            ' Deleting in Finally removes the file even when an assert fails.
            File.Delete(list)
        End Try
    End Sub
End Class
