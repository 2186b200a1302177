''' <summary>The Effects window (MFX per zone), opened beside the started main window, against the stand-in.</summary>
Public Class EffectsTests
    Implements IDisposable

    ''' <summary>
    ''' Fields initialise in declaration order, so the main window is started before the Effects
    ''' form is fetched, and the zone test can read the main window's TrackBar3.
    ''' </summary>
    Private ReadOnly main As FrmMain = StartMain()
    Private ReadOnly w As Effects = Forms.Effects

    Public Sub New()
        ' Showing the form and pumping messages lets its Load handler and layout run before any
        ' test touches its controls.
        w.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' xUnit builds a fresh instance for each test and disposes it afterwards, so the windows are
    ''' closed after every test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Setting Value from code raises ValueChanged but not Scroll, so the handler under test is
    ''' reached by raising OnScroll by hand.
    ''' </summary>
    Private Sub Scroll(t As TrackBar, value As Integer)
        t.Value = value
        Raise(t, "OnScroll", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub ZoneSetsTheZoneByte()
        ' "Zone 3" is stored zero-based as 2 on the main window, and picking a zone sends nothing
        ' on its own.
        w.ComboBox1.Text = "Zone 3"
        Assert.Equal(2, main.TrackBar3.Value)
        Assert.Empty(Sent())
        w.CheckBox1.Checked = True
        ' Checksum worked: 10+00+18+00+01 is 41, and 128 minus 41 is 87, hex 57, so the bytes plus
        ' checksum sum to 128.
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 18 00 01 57 F7"}, Sent())
    End Sub

    <Fact>
    Public Sub OnOffBoxSendsItsSwitchForTheEffect()
        w.ComboBox2.Text = "25 Slicer"
        w.CheckBox2.Checked = True
        ' The switch goes out as the two nibbles 00 01; checksum 10+10+47+08+01 is 112, leaving
        ' 16, hex 10.
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 10 47 08 00 00 01 10 F7"}, Sent())
        ' An effect that no block names has no switch: nothing goes out.
        ClearSent()
        w.ComboBox2.Text = "1 CE-1"
        w.CheckBox2.Checked = False
        Assert.Empty(Sent())
    End Sub

    <Fact>
    Public Sub SliderSendsItsValueInNibbles()
        w.ComboBox2.Text = "1 CE-1"
        Scroll(w.TrackBar3, 100)
        ' 100 is hex 64, split into the nibbles 06 and 04, which the two text boxes also show;
        ' checksum 10+10+0F+08+06+04 is 65, giving 63, hex 3F.
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 10 0F 08 00 06 04 3F F7"}, Sent())
        Assert.Equal("6", w.TextBox1.Text)
        Assert.Equal("4", w.TextBox2.Text)
        ' T-Scream shares D-Comp's place on the fourth slider.
        ClearSent()
        w.ComboBox2.Text = "10 T-Scream"
        Scroll(w.TrackBar4, 100)
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 10 13 08 00 06 04 3B F7"}, Sent())
    End Sub

    <Fact>
    Public Sub TypeComboSendsItsIndex()
        w.ComboBox2.Text = "14 Step Filter"
        w.ComboBox3.SelectedIndex = 3
        ' Index 3 goes out as nibbles 00 03; the sum 130 passes 128, so only its remainder 2
        ' counts and the checksum is 126, hex 7E.
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 10 57 08 00 00 03 7E F7"}, Sent())
    End Sub

    <Fact>
    Public Sub SlidersTwelveToTwentyTakeTheFreeSlicerPlaces()
        w.ComboBox2.Text = "25 Slicer"
        ' The addresses rise by 4 from 33 but pass over 47, the Slicer switch, and 57; the last
        ' one, 5B, sums to 136, remainder 8, so its checksum is 120, hex 78.
        For Each t In {w.TrackBar12, w.TrackBar13, w.TrackBar14, w.TrackBar15, w.TrackBar16, w.TrackBar17, w.TrackBar18, w.TrackBar19, w.TrackBar20}
            Scroll(t, 5)
        Next
        ' 53 sums to 128, so its checksum is 00.
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 10 33 08 00 00 05 20 F7",
                      "F0 41 10 00 00 75 12 10 00 10 37 08 00 00 05 1C F7",
                      "F0 41 10 00 00 75 12 10 00 10 3B 08 00 00 05 18 F7",
                      "F0 41 10 00 00 75 12 10 00 10 3F 08 00 00 05 14 F7",
                      "F0 41 10 00 00 75 12 10 00 10 43 08 00 00 05 10 F7",
                      "F0 41 10 00 00 75 12 10 00 10 4B 08 00 00 05 08 F7",
                      "F0 41 10 00 00 75 12 10 00 10 4F 08 00 00 05 04 F7",
                      "F0 41 10 00 00 75 12 10 00 10 53 08 00 00 05 00 F7",
                      "F0 41 10 00 00 75 12 10 00 10 5B 08 00 00 05 78 F7"}, Sent())
        ClearSent()
        w.ComboBox2.Text = "1 CE-1"
        Scroll(w.TrackBar12, 6)
        ' Under CE-1, TrackBar12 has no place, so moving it sends nothing.
        Assert.Empty(Sent())
    End Sub

    <Fact>
    Public Sub SaveThenLoadRestoresTheSettings()
        ' A unique temp name keeps runs apart, and the Finally deletes the file even when an
        ' assertion fails.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Try
            w.ComboBox2.Text = "25 Slicer"
            w.CheckBox4.Checked = True
            w.ComboBox6.SelectedIndex = 9
            w.TrackBar1.Value = 11
            w.TrackBar22.Value = 99
            ' WithDialogs answers the file dialog with this path; the empty result means no
            ' message box came up during the save.
            Assert.Empty(WithDialogs(Sub() w.Button3.PerformClick(), FileAnswer(file)))
            ' Every saved control is moved away from its saved value first, so the asserts below
            ' can only pass if the load puts them back.
            w.ComboBox2.Text = "1 CE-1"
            w.CheckBox4.Checked = False
            w.ComboBox6.SelectedIndex = -1
            w.TrackBar1.Value = 0
            w.TrackBar22.Value = 0
            Assert.Empty(WithDialogs(Sub() w.Button1.PerformClick(), FileAnswer(file)))
            Assert.Equal("25 Slicer", w.ComboBox2.Text)
            Assert.True(w.CheckBox4.Checked)
            Assert.Equal(9, w.ComboBox6.SelectedIndex)
            Assert.Equal(11, w.TrackBar1.Value)
            Assert.Equal(99, w.TrackBar22.Value)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub
End Class
