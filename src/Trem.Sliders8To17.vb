Partial Public Class Trem
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TrackBar8 As System.Windows.Forms.TrackBar
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBar9 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar16 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar17 As System.Windows.Forms.TrackBar

    ''' <summary>
    ''' Scroll fires only on mouse or keyboard movement, not when Value is set from code, so loading
    ''' sliders sends nothing from here. Each If matches the exact, case-sensitive effect name in
    ''' ComboBox2. Any other name only updates the tooltip.
    ''' </summary>
    Private Sub TrackBar8_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar8.Scroll
        ' An Integer goes where a String is expected here and in the TextBox assignments below,
        ' which relies on Option Strict being Off.
        ToolTip1.SetToolTip(TrackBar8, TrackBar8.Value)

        ' In this handler the blocks differ only in sysxd and in whether Label22 changes. sysxa,
        ' sysxb, sysxe, sysxf and the split are the same.
        If ComboBox2.Text = "Normal" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 27
            sysxe = 8
            sysxf = 0
            ' The value is split into a high and a low four-bit part. / is floating division and
            ' Int floors it, so 200 gives 12 here and 8 after the loop (12 * 16 + 8 = 200). This
            ' split holds only for non-negative values.
            sysxg = Int(TrackBar8.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar8.Value

            ' Repeated subtraction leaves the value Mod 16 for non-negative input. Values 0 to 15
            ' pass through unchanged.
            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            ' Progedit.Sysex3 takes no arguments, so every sysx field is assigned above, on every
            ' branch, before the call.
            Progedit.Sysex3()
            ' Label22 is relabeled only for Normal, A Piano and E Piano. Guitar Amp and the rotary
            ' effects leave whatever text was set last.
            Label22.Text = "Rate Hz "
        End If

        If ComboBox2.Text = "A Piano" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 31
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar8.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar8.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
            Label22.Text = "Rate HZ "
        End If

        If ComboBox2.Text = "E Piano" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 27
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar8.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar8.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
            Label22.Text = "Rate Hz "
        End If

        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 59
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar8.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar8.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If


        ' Both rotary names send the same sysxd here, so one Or test covers them.
        If ComboBox2.Text = "Rotary" Or ComboBox2.Text = "Rotary 2" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 43
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar8.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar8.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

    End Sub

    ''' <summary>
    ''' SelectedIndexChanged also fires when the index is set from code, so loading a list value
    ''' sends it.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        ' This branch splits TrackBar8.Value rather than the list selection. It is the only place
        ' that sends sysxf 7.
        If ComboBox2.Text = "E Piano" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 23
            sysxe = 8
            sysxf = 7
            sysxg = Int(TrackBar8.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar8.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 43
            sysxe = 8
            sysxf = 0
            ' With no selection SelectedIndex is -1. Int(-1 / 16) is then -1, and the loop leaves
            ' sysxh at -1, so both parts are -1.
            sysxg = Int(ComboBox5.SelectedIndex / 16) 'value of single virtual (floor function)
            sysxh = ComboBox5.SelectedIndex

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If
    End Sub

    Private Sub TrackBar9_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar9.Scroll
        ToolTip1.SetToolTip(TrackBar9, TrackBar9.Value)

        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 67
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar9.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar9.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

        ' Both rotary names share sysxd 47 for this slider.
        If ComboBox2.Text = "Rotary" Or ComboBox2.Text = "Rotary 2" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 47
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar9.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar9.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when Checked is set from code, so filling this panel
    ''' programmatically sends this value as well.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' Only "MKS 20" and "Guitar Amp" send this checkbox. Other effect names ignore it.
        If ComboBox2.Text = "MKS 20" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 55
            sysxe = 8
            sysxf = 0
            ' The checkbox maps to 0 or 1 in the low part, with the high part at 0. TextBox1 and
            ' TextBox2 keep whatever the last slider showed.
            sysxg = 0
            If CheckBox5.Checked = False Then
                sysxh = 0
            End If
            If CheckBox5.Checked = True Then
                sysxh = 1
            End If
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 55
            sysxe = 8
            sysxf = 0
            sysxg = 0
            If CheckBox5.Checked = False Then
                sysxh = 0
            End If
            If CheckBox5.Checked = True Then
                sysxh = 1
            End If
            Progedit.Sysex3()
        End If
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged

        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 51
            sysxe = 8
            sysxf = 0
            sysxg = 0
            ' There is no split here. sysxg is fixed at 0 and the whole index goes into sysxh, so
            ' only indices 0 to 15 fit the low part. No selection gives -1.
            sysxh = ComboBox6.SelectedIndex
            Progedit.Sysex3()
        End If

    End Sub

    Private Sub TrackBar13_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar13.Scroll
        ToolTip1.SetToolTip(TrackBar13, TrackBar13.Value)

        If ComboBox2.Text = "Rotary" Or ComboBox2.Text = "Rotary 2" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 51
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar13.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar13.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

    End Sub

    Private Sub TrackBar12_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar12.Scroll
        ToolTip1.SetToolTip(TrackBar12, TrackBar12.Value)

        ' "Guitar Amp" sends sysxd 55 from this slider, the same sysxd its checkbox sends.
        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 55
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar12.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar12.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Rotary" Or ComboBox2.Text = "Rotary 2" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 55
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar12.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar12.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

    End Sub

    Private Sub TrackBar11_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar11.Scroll
        ToolTip1.SetToolTip(TrackBar11, TrackBar11.Value)

        ' From here on the rotary names are tested separately, because some sliders send different
        ' sysxd values for each.
        If ComboBox2.Text = "Rotary" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 59
            ' For "Rotary" this second call replaces the tooltip set above, so the slider shows
            ' its value less 15 (position 15 shows 0, position 30 shows 15). The raw position is
            ' still what gets split and sent. "Rotary 2" keeps the unshifted tooltip.
            ToolTip1.SetToolTip(TrackBar11, TrackBar11.Value - 15)
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar11.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar11.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Rotary 2" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 59
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar11.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar11.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

    End Sub

    Private Sub TrackBar10_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar10.Scroll
        ToolTip1.SetToolTip(TrackBar10, TrackBar10.Value)

        If ComboBox2.Text = "Rotary" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 63
            ' As with TrackBar11, only "Rotary" shows the value offset by 15, while the unshifted
            ' position is sent.
            ToolTip1.SetToolTip(TrackBar10, TrackBar10.Value - 15)
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar10.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar10.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

        ' Here "Rotary" and "Rotary 2" use different sysxd values (63 and 67), so the two names
        ' cannot share one Or test in this handler.
        If ComboBox2.Text = "Rotary 2" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 67
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar10.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar10.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

    End Sub

    Private Sub TrackBar15_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar15.Scroll
        ToolTip1.SetToolTip(TrackBar15, TrackBar15.Value)

        If ComboBox2.Text = "Rotary" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 67
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar15.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar15.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

        ' "Rotary 2" uses sysxd 75 here, not the 67 used for "Rotary".
        If ComboBox2.Text = "Rotary 2" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 75
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar15.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar15.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

    End Sub

    Private Sub TrackBar14_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar14.Scroll
        ToolTip1.SetToolTip(TrackBar14, TrackBar14.Value)

        If ComboBox2.Text = "Rotary" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 75
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar14.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar14.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

        ' Here the two rotary names swap numbering against TrackBar15: "Rotary" uses 75 and
        ' "Rotary 2" uses 71.
        If ComboBox2.Text = "Rotary 2" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 71
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar14.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar14.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If
    End Sub

    Private Sub TrackBar17_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar17.Scroll
        ToolTip1.SetToolTip(TrackBar17, TrackBar17.Value)

        If ComboBox2.Text = "Rotary" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 79
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar17.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar17.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Rotary 2" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 79
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar17.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar17.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If
    End Sub

    Private Sub TrackBar16_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar16.Scroll
        ToolTip1.SetToolTip(TrackBar16, TrackBar16.Value)

        If ComboBox2.Text = "Rotary" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 83
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar16.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar16.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If

        ' "Rotary 2" uses 79 here, not the 83 used for "Rotary".
        If ComboBox2.Text = "Rotary 2" Then
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 79
            sysxe = 8
            sysxf = 0
            sysxg = Int(TrackBar16.Value / 16) 'value of single virtual (floor function)
            sysxh = TrackBar16.Value

            Do While sysxh > 15 'remainder not yet within virtual control range
                sysxh = sysxh - 16
            Loop

            TextBox1.Text = sysxg 'display
            TextBox2.Text = sysxh 'display

            Progedit.Sysex3()
        End If
    End Sub

End Class
