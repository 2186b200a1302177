''' <summary>The zone Int/Ext switches: one DT1 a box, and the load from the instrument.</summary>
Public Class ZoneTests
    Implements IDisposable

    Private ReadOnly f As FrmMain = StartMain()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub SwitchSendsItsDT1()
        Dim z As zone = Forms.zone
        z.Show()
        ' Opening the window writes nothing.
        Assert.Empty(Sent())
        z.CheckBox1.Checked = True
        z.CheckBox8.Checked = False
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 01 3C 01 32 F7", "F0 41 10 00 00 75 12 10 00 01 40 00 2F F7"}, Sent())
    End Sub

    <Fact>
    Public Sub Button1ReadsStoredValuesIntoTheEightBoxes()
        Dim z As zone = Forms.zone
        z.Show()
        ' Zones 1 to 8; CheckBox8 is zone 5 and CheckBox5 zone 8.
        Store("10 00 01 3C", "01 00 01 00 00 01 00 01")
        Dim texts = WithDialogs(Sub() z.Button1.PerformClick())
        Assert.Equal({"Zone On/Off Setings Loaded from File"}, texts)
        Assert.Equal({True, False, True, False, False, True, False, True},
                     {z.CheckBox1.Checked, z.CheckBox2.Checked, z.CheckBox3.Checked, z.CheckBox4.Checked,
                      z.CheckBox8.Checked, z.CheckBox7.Checked, z.CheckBox6.Checked, z.CheckBox5.Checked})
        Assert.Equal("F0 41 10 00 00 75 11 10 00 01 3C 00 00 00 08 2B F7", Sent()(0))
    End Sub

    <Fact>
    Public Sub Button1WithoutReplyShowsItsError()
        ' No input port: the request goes out and nothing comes back.
        f.InCombo.SelectedIndex = -1
        f.cmdOpenMidi.PerformClick()
        Dim z As zone = Forms.zone
        z.Show()
        ClearSent()
        Dim texts = WithDialogs(Sub() z.Button1.PerformClick())
        Assert.Equal({"Make sure both midi in and out set to RD2000. Could not load sysex dump"}, texts)
        Assert.Equal({"F0 41 10 00 00 75 11 10 00 01 3C 00 00 00 08 2B F7"}, Sent())
        Assert.True(z.CheckBox5.Checked)
    End Sub
End Class
