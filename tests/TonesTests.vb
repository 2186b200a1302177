''' <summary>The tone list window against the stand-in, opened beside the started main window.</summary>
Public Class TonesTests
    Implements IDisposable

    Private ReadOnly f As FrmMain = StartMain()
    Private ReadOnly t As Tones = Forms.Tones

    Public Sub New()
        ' Shows the default Tones instance after StartMain has opened the ports.
        t.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Function Row(r As Integer) As String()
        ' Reads the seven cells of grid row r as strings.
        Return Enumerable.Range(0, 7).Select(Function(c) CStr(t.DataGridView1(c, r).Value)).ToArray()
    End Function

    <Fact>
    Public Sub LoadFillsTheGridFromTonesTxt()
        Assert.Null(t.DataGridView1(2, 0).Value)
        ' Row r holds tone r. Columns 4-6 are the three values a row click sends, as
        ' RowClickSendsItsThreeValues shows.
        Assert.Equal({"1", "Tone", "Tone 1", "-", "84", "64", "1"}, Row(1))
        Assert.Equal({"1472", "Tone", "Tone 1472", "-", "84", "75", "64"}, Row(1472))
    End Sub

    <Fact>
    Public Sub FindMarksTheNextHitAndWrapsWithItsMessage()
        ' The search ignores case: "TONE 1471" finds "Tone 1471", marks its column 2 yellow and
        ' moves the current cell there.
        t.TextBox1.Text = "TONE 1471"
        t.Button1.PerformClick()
        Assert.Equal(Color.Yellow, t.DataGridView1(2, 1471).Style.BackColor)
        Assert.Equal(1471, t.DataGridView1.CurrentCell.RowIndex)
        ' No later row matches, so the search shows the wrap message and sets adatarow back to 1.
        Assert.Equal({"Could not Find Search Text in remaining Tone List. Continue Search from Top of List"}, WithDialogs(Sub() t.Button1.PerformClick()))
        Assert.Equal(1, adatarow)
    End Sub

    <Fact>
    Public Sub ClearMarksUnmarksAndStartsOver()
        t.TextBox1.Text = "tone 12"
        t.Button1.PerformClick()
        ' Button2 turns the marked cell white, empties the search text and resets adatarow to 1.
        t.Button2.PerformClick()
        Assert.Equal(Color.White, t.DataGridView1(2, 12).Style.BackColor)
        Assert.Equal("", t.TextBox1.Text)
        Assert.Equal(1, adatarow)
    End Sub

    <Fact>
    Public Sub RowClickSendsItsThreeValues()
        ' sysxc1 is the third address byte, so the three values go to 10 00 20 20, 21 and 22.
        sysxc1 = &H20
        ' Clicking row 0, which holds no tone, sends nothing.
        Raise(t.DataGridView1, "OnCellClick", New DataGridViewCellEventArgs(2, 0))
        Assert.Empty(Sent())
        Raise(t.DataGridView1, "OnCellClick", New DataGridViewCellEventArgs(2, 300))
        ' Row 300 holds 84, 66 and 44, which are sent as 54, 42 and 2B. The program goes out one
        ' lower, 43. The first checksum is 10+20+20+54 = 164, 164-128 = 36, 128-36 = 92, hex 5C.
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 20 20 54 5C F7", "F0 41 10 00 00 75 12 10 00 20 21 42 6D F7", "F0 41 10 00 00 75 12 10 00 20 22 2B 03 F7"}, Sent())
        Assert.Equal("84  66  44", t.Label1.Text)
    End Sub

    <Fact>
    Public Sub Button3FindsTheStoredToneOrSaysNoneMatches()
        sysxc1 = &H30
        ' Stores 54 41 00, i.e. 84, 65 and 0. The found row shows program 1, one more than the
        ' stored byte, just as a click sends one less.
        Store("10 00 30 20", "54 41 00")
        t.Button3.PerformClick()
        ' Three bytes from 10 00 30 20. The checksum is 10+30+20+03 = 99, and 128-99 gives 1D.
        Assert.Equal({"F0 41 10 00 00 75 11 10 00 30 20 00 00 00 03 1D F7"}, Sent())
        Assert.Equal("84  65  1", t.TextBox3.Text)
        Assert.Equal(129, t.DataGridView1.CurrentCell.RowIndex)
        ' A found tone marks all seven cells of its row, not only the name.
        Assert.All(Enumerable.Range(0, 7), Sub(c) Assert.Equal(Color.Yellow, t.DataGridView1(c, 129).Style.BackColor))

        ' No tone has bank value 6, though bank 64 holds that digit.
        Store("10 00 30 20", "54 06 00")
        ' The bank byte 06 matches no row, so the lookup ends in this message box.
        Assert.Equal({"Tone not found from Midi Dump ? Make sure you select Zone First and RD2000 is set to Midi In/Out"}, WithDialogs(Sub() t.Button3.PerformClick()))
    End Sub
End Class
