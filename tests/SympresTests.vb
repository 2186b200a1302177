''' <summary>The resonance window: each slider and box writes its one parameter.</summary>
Public Class SympresTests
    Implements IDisposable

    Private ReadOnly f As FrmMain = StartMain()
    Private ReadOnly s As sympres = Forms.sympres

    Public Sub New()
        s.Show()
        ClearSent()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub SliderSendsItsRawValue()
        ' The tooltip shows Value - 15, but the raw value goes out.
        s.TrackBar15.Value = 30
        Raise(s.TrackBar15, "OnScroll", EventArgs.Empty)
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 00 7E 1E 54 F7"}, Sent())
        Assert.Equal("15", s.ToolTip1.GetToolTip(s.TrackBar15))
    End Sub

    <Fact>
    Public Sub BoxSendsOneAndZero()
        s.CheckBox1.Checked = True
        s.CheckBox1.Checked = False
        s.CheckBox3.Checked = True
        Assert.Equal({"F0 41 10 00 00 75 12 10 00 00 77 01 78 F7", "F0 41 10 00 00 75 12 10 00 00 77 00 79 F7", "F0 41 10 00 00 75 12 10 00 00 7A 01 75 F7"}, Sent())
    End Sub
End Class
