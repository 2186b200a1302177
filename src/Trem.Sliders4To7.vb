' Turns four sliders and one selector on the Trem form into parameter messages for the mode chosen
' in ComboBox2. Each handler finds the branch whose text matches ComboBox2. It fills the shared
' sysxa to sysxh values with a fixed header, puts the address byte for that mode and control in
' sysxd, and splits the slider value into two 4-bit halves in sysxg and sysxh. It then calls
' Progedit.Sysex3, which takes no arguments, so every sysx value has to be assigned before that
' call. sysxc is copied from sysxc1 in every branch, so sysxc1 must already be set when any
' control changes.
Partial Public Class Trem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses below can bind the Scroll and
    ''' SelectedIndexChanged handlers to these controls.
    ''' </summary>
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' Only the TrackBar6 handler writes this label, and only in the MKS 20 and Normal modes; the
    ''' other modes leave its text as it was.
    ''' </summary>
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Sends the TrackBar4 value. Across the modes only sysxd changes, for example 1F for MKS 20
    ''' and Guitar Amp and 27 for Normal and A Piano. The Ifs are independent rather than ElseIf,
    ''' but ComboBox2.Text can equal at most one string, so at most one message goes out per scroll.
    ''' A mode not listed sends nothing.
    ''' </summary>
    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll
        ' Cleared on every scroll before the mode check, so it empties even when no branch
        ' matches.
        Progedit.TextBox1.Text = ""
        ' Shows the raw value; the Normal branch below replaces it with the value minus 15.
        ToolTip1.SetToolTip(TrackBar4, TrackBar4.Value)

        'sysx pitch   low 
        If ComboBox2.Text = "MKS 20" Then
            ' sysxa 10, sysxb 0, sysxe 8 and sysxf 0 are the same in every branch of this file, so
            ' only sysxd and the two value halves tell one message from another.
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H1F
            sysxe = &H8
            sysxf = 0
            ' Int floors the Double quotient, which gives the high half: a value of 37 gives
            ' Int(2.3125) = 2.
            sysxg = Int(TrackBar4.Value / 16)
            sysxh = (TrackBar4.Value)
            ' Repeated subtraction leaves the value modulo 16, which is the low half: 37 becomes
            ' 21, then 5, so 37 is sent as 2 and 5. A value above 255 would make sysxg larger than
            ' 15.
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            ' These are this form's TextBox1 and TextBox2, not Progedit's, and they echo the two
            ' halves that are about to be sent.
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
        If ComboBox2.Text = "Normal" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H27
            ' In this mode the tooltip shows the value offset by 15, so 15 reads as 0 and 0 reads
            ' as -15; the value sent is still the raw one.
            ToolTip1.SetToolTip(TrackBar4, (TrackBar4.Value) - 15)
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar4.Value / 16)
            sysxh = TrackBar4.Value
            While sysxh > 15
                sysxh = sysxh - 16
            End While
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "A Piano" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H27
            sysxe = &H8
            sysxf = 0
            sysxf = 0
            sysxg = Int(TrackBar4.Value / 16)
            sysxh = (TrackBar4.Value)
            While sysxh > 15
                sysxh = sysxh - 16
            End While
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
        If ComboBox2.Text = "E Piano" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H23
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar4.Value / 16)
            sysxh = (TrackBar4.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H1F
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar4.Value / 16)
            sysxh = (TrackBar4.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
        ' Both rotary modes share one branch and therefore the same sysxd.
        If ComboBox2.Text = "Rotary" Or ComboBox2.Text = "Rotary 2" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H1B
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar4.Value / 16)
            sysxh = (TrackBar4.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
    End Sub

    ''' <summary>
    ''' Sends the TrackBar5 value the same way, with its own sysxd per mode; here the MKS 20, Normal
    ''' and A Piano branches show the tooltip offset by 15.
    ''' </summary>
    Private Sub TrackBar5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll
        Progedit.TextBox1.Text = ""
        ToolTip1.SetToolTip(TrackBar5, TrackBar5.Value)

        'sysx pitch   low level 
        If ComboBox2.Text = "MKS 20" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H23
            ToolTip1.SetToolTip(TrackBar5, (TrackBar5.Value) - 15)
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar5.Value / 16)
            sysxh = (TrackBar5.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Normal" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H2B
            ToolTip1.SetToolTip(TrackBar5, (TrackBar5.Value) - 15)
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar5.Value / 16)
            sysxh = (TrackBar5.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()

        End If
        ' Uses the same sysxd, 2B, as the Normal branch, so both modes send this slider to one
        ' address.
        If ComboBox2.Text = "A Piano" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H2B
            ToolTip1.SetToolTip(TrackBar5, (TrackBar5.Value) - 15)
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar5.Value / 16)
            sysxh = (TrackBar5.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "E Piano" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H27
            sysxe = &H8
            sysxf = 0

            sysxg = Int(TrackBar5.Value / 16)
            sysxh = (TrackBar5.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H23
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar5.Value / 16)
            sysxh = (TrackBar5.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
        If ComboBox2.Text = "Rotary" Or ComboBox2.Text = "Rotary 2" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H1F
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar5.Value / 16)
            sysxh = (TrackBar5.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

    End Sub

    ''' <summary>
    ''' Sends the TrackBar6 value the same way. Besides sending, the MKS 20 and Normal branches
    ''' relabel Label16, and the MKS 20 and A Piano branches show the tooltip offset by 15.
    ''' </summary>
    Private Sub TrackBar6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll
        Progedit.TextBox1.Text = ""
        ToolTip1.SetToolTip(TrackBar6, TrackBar6.Value)

        'sysx pitch   high
        If ComboBox2.Text = "MKS 20" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H27
            ToolTip1.SetToolTip(TrackBar6, (TrackBar6.Value) - 15)
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar6.Value / 16)
            sysxh = (TrackBar6.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
            ' In this mode the label gets fixed text, set after the message is sent.
            Label16.Text = "High Gain"
        End If

        If ComboBox2.Text = "Normal" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H2F
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar6.Value / 16)
            sysxh = (TrackBar6.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
            ' Unlike the offset tooltip in other modes, the label shows the raw slider value, so a
            ' value of 20 reads Level 20.
            Label16.Text = "Level " & TrackBar6.Value
        End If
        If ComboBox2.Text = "A Piano" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H2F
            ToolTip1.SetToolTip(TrackBar6, (TrackBar6.Value) - 15)
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar6.Value / 16)
            sysxh = (TrackBar6.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
        If ComboBox2.Text = "E Piano" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H33
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar6.Value / 16)
            sysxh = (TrackBar6.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H3F
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar6.Value / 16)
            sysxh = (TrackBar6.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
        If ComboBox2.Text = "Rotary" Or ComboBox2.Text = "Rotary 2" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H23
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar6.Value / 16)
            sysxh = (TrackBar6.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
    End Sub

    ''' <summary>
    ''' Sends the TrackBar7 value in the same form. Unlike the other three slider handlers, it does
    ''' not clear Progedit.TextBox1. It has no Normal branch, so in Normal mode a scroll only
    ''' updates the tooltip.
    ''' </summary>
    Private Sub TrackBar7_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar7.Scroll

        ' The tooltip shows the raw value in every mode here, because no branch offsets it.
        ToolTip1.SetToolTip(TrackBar7, TrackBar7.Value)

        'sysx pitch   high level
        If ComboBox2.Text = "MKS 20" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H2B
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar7.Value / 16)
            sysxh = (TrackBar7.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "A Piano" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H33
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar7.Value / 16)
            sysxh = TrackBar7.Value
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "E Piano" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H37
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar7.Value / 16)
            sysxh = (TrackBar7.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H47
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar7.Value / 16)
            sysxh = (TrackBar7.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
        ' The rotary modes send this slider with sysxd 27, the value TrackBar6 uses in the MKS 20
        ' mode.
        If ComboBox2.Text = "Rotary" Or ComboBox2.Text = "Rotary 2" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H27
            sysxe = &H8
            sysxf = 0
            sysxg = Int(TrackBar7.Value / 16)
            sysxh = (TrackBar7.Value)
            While sysxh > 15
                sysxh = (sysxh - 16)
            End While

            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If

    End Sub

    ''' <summary>
    ''' Sends the choice made in ComboBox4 as a single value with sysxg fixed at 0, and only in the
    ''' E Piano and Guitar Amp modes; a change in any other mode sends nothing.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        If ComboBox2.Text = "E Piano" Then
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H2F
            sysxe = &H8
            sysxf = 0
            sysxg = 0
            ' Maps the five texts to 0 through 4. Text that matches none of them leaves sysxh at
            ' whatever the last handler stored, and that leftover value is sent.
            If ComboBox4.Text = "Line" Then
                sysxh = 0
            End If
            If ComboBox4.Text = "Old" Then
                sysxh = 1
            End If
            If ComboBox4.Text = "New" Then
                sysxh = 2
            End If
            If ComboBox4.Text = "Wurly" Then
                sysxh = 3
            End If
            If ComboBox4.Text = "Twin" Then
                sysxh = 4
            End If

            ' This branch sends without echoing sysxg and sysxh in TextBox1 and TextBox2.
            Progedit.Sysex3()
        End If
        If ComboBox2.Text = "Guitar Amp" Then 'gitar amp
            sysxa = &H10
            sysxb = &H0
            sysxc = sysxc1
            sysxd = &H17
            sysxe = &H8
            sysxf = 0
            sysxg = 0
            ' The index is sent as it is, so the order of the list items fixes the value; when the
            ' selection is cleared, the index is -1 and -1 is sent.
            sysxh = ComboBox4.SelectedIndex
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
    End Sub
End Class
