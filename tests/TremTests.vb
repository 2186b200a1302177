''' <summary>The Trem window (tremolo / amp simulator per zone), opened beside the started main window, against the stand-in.</summary>
Public Class TremTests
    Implements IDisposable

    Private ReadOnly main As FrmMain = StartMain()
    ''' <summary>
    ''' The default Trem instance, shown in the constructor. DoEvents lets it finish loading before
    ''' any test touches it.
    ''' </summary>
    Private ReadOnly w As Trem = Forms.Trem

    Public Sub New()
        w.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub ZoneSetsTheZoneByte()
        w.ComboBox1.Text = "Zone 4"
        ' Zone 4 moves the main window's zone slider to 3, counting zones from 0.
        Assert.Equal(3, main.TrackBar3.Value)
        w.CheckBox1.Checked = True
        ' Zone 4's address byte is 1E, where zone 1 is 12 and zone 3 is 1A. The checksum is
        ' 10+1E+01 = 47, and 128-47 gives 51.
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 1E 00 01 51 F7"}, Sent())
    End Sub

    <Fact>
    Public Sub OnOffBoxSendsItsSwitchForTheType()
        w.ComboBox2.Text = "Rotary 2"
        w.CheckBox3.Checked = True
        ' On/off switches go out as four nibbles 08 00 00 01, i.e. 8000 + 1. The checksum is
        ' 10+12+3F+08+01 = 106, and 128-106 gives 16.
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 12 3F 08 00 00 01 16 F7"}, Sent())
    End Sub

    <Fact>
    Public Sub SliderSendsItsValueInNibbles()
        w.ComboBox2.Text = "A Piano"
        w.TrackBar1.Value = 20
        Raise(w.TrackBar1, "OnScroll", EventArgs.Empty)
        ' The value 20 is hex 14, sent as nibbles 01 04 behind 08 00. The checksum is
        ' 10+12+07+08+01+04 = 54, giving 4A.
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 12 07 08 00 01 04 4A F7"}, Sent())
        ' The label shows the value plus one.
        Assert.Equal("Lid 21", w.Label1.Text)
    End Sub

    <Fact>
    Public Sub TypeFillsItsListsAndTheListSendsItsValue()
        w.ComboBox2.Text = "E Piano"
        ' The type decides which items the other lists offer.
        Assert.Equal(5, w.ComboBox4.Items.Count)
        w.ComboBox3.Text = "Dyno"
        w.ComboBox2.Text = "Guitar Amp"
        Assert.Equal(16, w.ComboBox3.Items.Count)
        w.ComboBox3.SelectedIndex = 5
        w.ComboBox2.Text = "MKS 20"
        Assert.Equal(0, w.ComboBox3.Items.Count)
        ' Changing the type itself sends nothing. The list sends its value at an address that
        ' depends on the type: 13 under E Piano, 0B under Guitar Amp, where SelectedIndex 5 goes
        ' out as 05.
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 12 13 08 00 00 03 40 F7",
                      "F0 41 10 00 00 75 12 10 00 12 0B 08 00 00 05 46 F7"}, Sent())
    End Sub

    <Fact>
    Public Sub LoadFromTheInstrumentSetsTheControls()
        ' Zone 1, Normal: the switch, then from byte 7 one field of four nibbles (8000 + value) a control.
        Store("10 00 12 00", "01 00 00 00 00 00 00 " &
              "08 00 00 01 08 00 06 04 08 00 00 01 08 00 00 02 08 00 00 01 08 00 01 0E " &
              "08 00 02 08 08 00 03 02 08 00 03 0C 08 00 04 06 08 00 05 00")
        w.ComboBox2.Text = "Normal"
        ' The request covers size 00 00 01 07, i.e. 128+7 = 135 bytes from 10 00 12 00. The
        ' checksum is 10+12+01+07 = 42, and 128-42 gives 56.
        Dim texts = WithDialogs(Sub() w.Button1.PerformClick())
        Assert.Equal({"Tremolo / Amp Sim Settings Loaded from File"}, texts)
        Assert.Equal("F0 41 10 00 00 75 11 10 00 12 00 00 00 01 07 56 F7", Sent()(0))
        Assert.True(w.CheckBox1.Checked And w.CheckBox2.Checked And w.CheckBox3.Checked And w.CheckBox4.Checked)
        Assert.Equal("Sine", w.ComboBox3.Text)
        ' Each field's last two nibbles are the value: 08 00 06 04 gives hex 64 = 100, and 08 00
        ' 01 0E gives 1E = 30.
        Assert.Equal({100, 30, 40, 50, 60, 70, 80},
                     {w.TrackBar1.Value, w.TrackBar8.Value, w.TrackBar2.Value, w.TrackBar3.Value, w.TrackBar4.Value, w.TrackBar5.Value, w.TrackBar6.Value})
    End Sub

    <Fact>
    Public Sub LoadOfAValueASliderCannotTakeSaysSo()
        ' Stores 08 00 0F 0F, i.e. hex FF = 255, at zone 3's address 1A 0B. The load fails and
        ' shows its error text.
        Store("10 00 1A 0B", "08 00 0F 0F")
        w.ComboBox1.Text = "Zone 3"
        w.ComboBox2.Text = "Normal"
        Assert.Equal({"Make sure both midi in and out set to RD2000. Make sure you select Zone and Tremolo type First ! Could not load sysex dump"},
                     WithDialogs(Sub() w.Button1.PerformClick()))
    End Sub

    <Fact>
    Public Sub SaveThenLoadRestoresTheSettings()
        ' A Guid name keeps this file apart from any other temp file.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Try
            w.ComboBox2.Text = "E Piano"
            w.ComboBox3.Text = "Dyno"
            w.ComboBox4.Text = "Old"
            w.CheckBox5.Checked = True
            w.TrackBar9.Value = 77
            w.TrackBar17.Value = 12
            ' FileAnswer answers the save dialog. A successful save shows no message box.
            Assert.Empty(WithDialogs(Sub() w.Button2.PerformClick(), FileAnswer(file)))
            w.ComboBox2.Text = "Normal"
            w.CheckBox5.Checked = False
            w.TrackBar9.Value = 0
            w.TrackBar17.Value = 0
            ' Every control changed after the save must come back from the file on load.
            Assert.Empty(WithDialogs(Sub() w.Button3.PerformClick(), FileAnswer(file)))
            Assert.Equal({"E Piano", "Dyno", "Old"}, {w.ComboBox2.Text, w.ComboBox3.Text, w.ComboBox4.Text})
            Assert.True(w.CheckBox5.Checked)
            Assert.Equal(77, w.TrackBar9.Value)
            Assert.Equal(12, w.TrackBar17.Value)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub
End Class
