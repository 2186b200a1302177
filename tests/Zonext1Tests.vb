''' <summary>The external zones window (zonext1) against the stand-in, opened beside the started main window.</summary>
Public Class Zonext1Tests
    Implements IDisposable

    Private ReadOnly m As FrmMain = StartMain()
    ''' <summary>
    ''' Open shows the default zonext1 instance and lets it load before the test uses it.
    ''' </summary>
    Private ReadOnly z As zonext1 = Open()

    Private Shared Function Open() As zonext1
        Forms.zonext1.Show()
        Application.DoEvents()
        Return Forms.zonext1
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>Moves a slider as the user does: Scroll is raised only by the user, never by Value.</summary>
    Private Shared Sub Slide(t As TrackBar, value As Integer)
        t.Value = value
        ' Invoking the protected OnScroll raises Scroll, which is the event the window sends on.
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ZoneChoiceSetsTheBaseByte()
        Dim bases = New List(Of Integer)
        For i = 0 To 7
            ' Each zone choice sets sysxc1, stepping by 2: 40-46 for places 0-3 and 70-76 for
            ' places 4-7.
            z.ComboBox3.SelectedIndex = i
            bases.Add(sysxc1)
        Next
        Assert.Equal({&H40, &H42, &H44, &H46, &H70, &H72, &H74, &H76}, bases)
    End Sub

    <Fact>
    Public Sub SwitchAndLevelSendTheirDT1AtTheZonesAddress()
        z.ComboBox3.SelectedIndex = 5
        z.CheckBox16.Checked = True
        Slide(z.TrackBar14, 100)
        ' Place 5 uses base 72. The switch goes to offset 19: 10+72+19+01 = 156, then 156-128 =
        ' 28, and 128-28 gives 64. The level 100 (hex 64) goes to offset 04 with checksum 16.
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 72 19 01 64 F7", "F0 41 10 00 00 75 12 10 00 72 04 64 16 F7"}, Sent())
        Assert.Equal("36", z.ToolTip1.GetToolTip(z.TrackBar14))
    End Sub

    <Fact>
    Public Sub OutputChoiceSendsItsPlaceInTheList()
        z.ComboBox3.SelectedIndex = 1
        For i = 0 To 3
            ' Each place in the list goes out as its own number at offset 13. For place 0 the
            ' checksum is 10+42+13 = 101, giving 1B.
            z.ComboBox1.SelectedIndex = i
        Next
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 42 13 00 1B F7", "F0 41 10 00 00 75 12 10 00 42 13 01 1A F7",
                      "F0 41 10 00 00 75 12 10 00 42 13 02 19 F7", "F0 41 10 00 00 75 12 10 00 42 13 03 18 F7"}, Sent())
    End Sub

    <Fact>
    Public Sub LoadFromTheInstrumentReadsWhatItHolds()
        ' Fills zone base 76 at offsets 00-06, 13-14, 1E and 4B, all inside the single read that
        ' Button1 makes.
        Store("10 00 76 00", "05 06 07 08 09 01 00")
        Store("10 00 76 13", "02 05")
        Store("10 00 76 1E", "50")
        Store("10 00 76 4B", "01")
        z.ComboBox3.SelectedIndex = 7
        Dim shown = WithDialogs(Sub() z.Button1.PerformClick())
        Assert.Equal({"External Zone Settings Loaded from File"}, shown)
        ' The size 00 00 00 4C is 76 bytes, reaching offset 4B. The checksum is 10+76+4C = 210,
        ' 210-128 = 82, and 128-82 gives 2E.
        Assert.Equal("F0 41 10 00 00 75 11 10 00 76 00 00 00 00 4C 2E F7", Sent()(0))
        Assert.Equal({5, 6, 7, 8, 9}, {z.TrackBar8.Value, z.TrackBar10.Value, z.TrackBar7.Value, z.TrackBar6.Value, z.TrackBar14.Value})
        ' Offsets 05 and 06 hold 01 and 00.
        Assert.True(z.CheckBox2.Checked)
        Assert.False(z.CheckBox3.Checked)
        ' The byte 02 at offset 13 picks place 2 in the output list.
        Assert.Equal("Out 2", z.ComboBox1.Text)
        Assert.Equal(5, z.TrackBar3.Value)
        ' The byte 50 at offset 1E becomes the slider value 80 unchanged.
        Assert.Equal(&H50, z.TrackBar9.Value)
        Assert.True(z.CheckBox24.Checked)
    End Sub

    <Fact>
    Public Sub SaveThenLoadRestoresEveryControl()
        Dim file = Path.Combine(Path.GetTempPath(), "zonext1-" & Guid.NewGuid().ToString("N") & ".txt")
        ' Find with searchAllChildren also reaches controls inside containers. Indexing (0) fails
        ' if any name from 1 to 42 or 1 to 27 is absent.
        Dim boxes = Enumerable.Range(1, 42).Select(Function(i) CType(z.Controls.Find("CheckBox" & i, True)(0), CheckBox)).ToList()
        Dim bars = Enumerable.Range(1, 27).Select(Function(i) CType(z.Controls.Find("TrackBar" & i, True)(0), TrackBar)).ToList()
        For i = 0 To 41
            ' Every third box is checked, so the saved pattern differs from its inversion below.
            boxes(i).Checked = (i Mod 3 = 0)
        Next
        For i = 0 To 26
            ' Values 1 to 27 are all non-zero, so a slider the load skipped would still show 0.
            bars(i).Value = i + 1
        Next
        Try
            WithDialogs(Sub() z.Button2.PerformClick(), FileAnswer(file))
            boxes.ForEach(Sub(b) b.Checked = Not b.Checked)
            bars.ForEach(Sub(b) b.Value = 0)
            ' A successful load shows no message box.
            Assert.Empty(WithDialogs(Sub() z.Button3.PerformClick(), FileAnswer(file)))
            Assert.Equal(Enumerable.Range(0, 42).Select(Function(i) i Mod 3 = 0), boxes.Select(Function(b) b.Checked))
            Assert.Equal(Enumerable.Range(1, 27), bars.Select(Function(b) b.Value))
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub AFileThatIsNotSavedSettingsCannotBeOpened()
        Dim file = Path.Combine(Path.GetTempPath(), "zonext1-" & Guid.NewGuid().ToString("N") & ".txt")
        ' Two lines that read as booleans are still refused, with the single message "Cannot Open
        ' File".
        IO.File.WriteAllText(file, "True" & vbLf & "False" & vbLf)
        Try
            Assert.Equal({"Cannot Open File"}, WithDialogs(Sub() z.Button3.PerformClick(), FileAnswer(file)))
        Finally
            IO.File.Delete(file)
        End Try
    End Sub
End Class
