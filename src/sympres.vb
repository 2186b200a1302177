''' <summary>
''' Sends one setting from this form's controls through the Progedit form each time one of them
''' changes. Every handler follows the same sequence: empty Progedit.TextBox1, load the shared
''' variables sysxa through sysxe, then call Progedit.Sysex. sysxa, sysxb and sysxc are &amp;H10,
''' &amp;H0 and &amp;H0 in every handler, sysxd is fixed per control, and sysxe carries the
''' control's current value. Track bars pass their Value directly and refresh their tooltip, while
''' check boxes pass 1 or 0. Because the values are shared rather than passed as arguments, each
''' handler assigns all five before Progedit.Sysex runs.
''' </summary>
Public Class sympres
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Clearing happens on every change, so text left in Progedit.TextBox1 by a previous
        ' control is gone before this control's values are set and sent.
        Progedit.TextBox1.Text = ""

        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        ' sysxd is the only value that tells one control from another: this track bar uses &H6B,
        ' and no two handlers here share a sysxd value.
        sysxd = &H6B
        ' The integer Value is converted to text implicitly for the tooltip, so a position of 64
        ' shows as "64".
        ToolTip1.SetToolTip(TrackBar1, TrackBar1.Value)

        sysxe = TrackBar1.Value
        ' Scroll is raised for each step the thumb moves, so dragging across several positions
        ' calls Progedit.Sysex once per step, each time with the new sysxe.
        Progedit.Sysex()

    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        Progedit.TextBox1.Text = ""

        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        sysxd = &H6C
        ToolTip1.SetToolTip(TrackBar2, TrackBar2.Value)

        sysxe = TrackBar2.Value
        Progedit.Sysex()

    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
        Progedit.TextBox1.Text = ""

        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        sysxd = &H6D
        ToolTip1.SetToolTip(TrackBar3, TrackBar3.Value)

        sysxe = TrackBar3.Value
        Progedit.Sysex()

    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll
        Progedit.TextBox1.Text = ""

        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        sysxd = &H70
        ToolTip1.SetToolTip(TrackBar4, TrackBar4.Value)

        sysxe = TrackBar4.Value
        Progedit.Sysex()

    End Sub

    Private Sub TrackBar5_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll
        Progedit.TextBox1.Text = ""

        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        sysxd = &H71
        ToolTip1.SetToolTip(TrackBar5, TrackBar5.Value)

        sysxe = TrackBar5.Value
        Progedit.Sysex()

    End Sub

    Private Sub TrackBar6_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll
        Progedit.TextBox1.Text = ""

        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        sysxd = &H72
        ToolTip1.SetToolTip(TrackBar6, TrackBar6.Value)

        sysxe = TrackBar6.Value
        Progedit.Sysex()

    End Sub

    Private Sub TrackBar7_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar7.Scroll
        Progedit.TextBox1.Text = ""

        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        sysxd = &H73
        ToolTip1.SetToolTip(TrackBar7, TrackBar7.Value)

        sysxe = TrackBar7.Value
        Progedit.Sysex()

    End Sub

    Private Sub TrackBar8_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar8.Scroll
        Progedit.TextBox1.Text = ""

        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        sysxd = &H74

        ToolTip1.SetToolTip(TrackBar8, TrackBar8.Value)

        sysxe = TrackBar8.Value
        Progedit.Sysex()
    End Sub

    Private Sub TrackBar9_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar9.Scroll
        Progedit.TextBox1.Text = ""

        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        sysxd = &H75
        ToolTip1.SetToolTip(TrackBar9, TrackBar9.Value)

        sysxe = TrackBar9.Value
        Progedit.Sysex()

    End Sub

    ''' <summary>
    ''' CheckedChanged is raised whenever Checked changes, including when code sets it, so a
    ''' programmatic change also sends a value.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        sysxd = &H77
        ' The two tests together cover both states of the Boolean Checked, so sysxe is 1 when
        ' checked and 0 when cleared before the call.
        If CheckBox1.Checked = True Then
            sysxe = 1
        End If
        If CheckBox1.Checked = False Then
            sysxe = 0
        End If
        Progedit.Sysex()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        sysxd = &H78
        If CheckBox2.Checked = True Then
            sysxe = 1
        End If
        If CheckBox2.Checked = False Then
            sysxe = 0
        End If
        Progedit.Sysex()
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        sysxd = &H7A
        If CheckBox3.Checked = True Then
            sysxe = 1
        End If
        If CheckBox3.Checked = False Then
            sysxe = 0
        End If
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' TrackBar12 through TrackBar15 keep the same pattern, with sysxd running from &amp;H7B to
    ''' &amp;H7E.
    ''' </summary>
    Private Sub TrackBar12_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar12.Scroll
        Progedit.TextBox1.Text = ""

        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        sysxd = &H7B
        ToolTip1.SetToolTip(TrackBar12, TrackBar12.Value)

        sysxe = TrackBar12.Value
        Progedit.Sysex()

    End Sub

    Private Sub TrackBar13_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar13.Scroll
        Progedit.TextBox1.Text = ""

        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        sysxd = &H7C
        ToolTip1.SetToolTip(TrackBar13, TrackBar13.Value)

        sysxe = TrackBar13.Value
        Progedit.Sysex()

    End Sub

    Private Sub TrackBar14_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar14.Scroll
        Progedit.TextBox1.Text = ""

        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        sysxd = &H7D
        ToolTip1.SetToolTip(TrackBar14, TrackBar14.Value)

        sysxe = TrackBar14.Value
        Progedit.Sysex()

    End Sub

    Private Sub TrackBar15_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar15.Scroll
        Progedit.TextBox1.Text = ""

        sysxa = &H10
        sysxb = &H0
        sysxc = &H0
        sysxd = &H7E
        ' Only this tooltip is offset: it shows Value minus 15, so a position of 20 reads "5" and
        ' a position of 0 reads "-15".
        ToolTip1.SetToolTip(TrackBar15, TrackBar15.Value - 15)

        ' The value sent is still the raw Value, not the offset shown in the tooltip, so position
        ' 20 sets sysxe to 20.
        sysxe = TrackBar15.Value
        Progedit.Sysex()

    End Sub
End Class
