' Sends one parameter change per control movement: each slider or checkbox handler clears
' Progedit.TextBox1, fills the shared variables sysxa through sysxe and then calls Progedit.Sysex,
' which takes no arguments. The selection in ComboBox3 sets sysxc1, and every later send copies it
' into sysxc, so the choice made there applies to each control that is moved afterwards. The
' handlers differ only in the index they put in sysxd (0 to 5) and in where sysxe comes from.
' Because the values live in shared variables rather than being passed, they must all be assigned
' before Sysex is called.
Partial Public Class zonext1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TrackBar18 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox36 As System.Windows.Forms.CheckBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents TrackBar19 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox37 As System.Windows.Forms.CheckBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents TrackBar20 As System.Windows.Forms.TrackBar
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents CheckBox38 As System.Windows.Forms.CheckBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TrackBar21 As System.Windows.Forms.TrackBar
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents CheckBox39 As System.Windows.Forms.CheckBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents TrackBar22 As System.Windows.Forms.TrackBar
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents CheckBox40 As System.Windows.Forms.CheckBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents TrackBar23 As System.Windows.Forms.TrackBar
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents TrackBar26 As System.Windows.Forms.TrackBar
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents CheckBox42 As System.Windows.Forms.CheckBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents TrackBar25 As System.Windows.Forms.TrackBar
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents CheckBox41 As System.Windows.Forms.CheckBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents TrackBar24 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar27 As System.Windows.Forms.TrackBar
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Shows the current slider value when hovered; each slider handler updates it on every scroll.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label83 As System.Windows.Forms.Label

    ''' <summary>
    ''' Fills ComboBox1 with four choices and ComboBox3 with "1" to "8", then resets the base value.
    ''' </summary>
    Private Sub zonext1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.Items.Add("All")
        ComboBox1.Items.Add("Out 1")
        ComboBox1.Items.Add("Out 2")
        ComboBox1.Items.Add("USB")

        ComboBox3.Items.Add("1")
        ComboBox3.Items.Add("2")
        ComboBox3.Items.Add("3")
        ComboBox3.Items.Add("4")
        ComboBox3.Items.Add("5")
        ComboBox3.Items.Add("6")
        ComboBox3.Items.Add("7")
        ComboBox3.Items.Add("8")


        ' Until an entry in ComboBox3 is picked, sends use 0 as their sysxc.
        sysxc1 = 0


    End Sub

    ''' <summary>
    ''' Maps the chosen entry to a base value in steps of 2: "1" gives &amp;H40 and "4" gives
    ''' &amp;H46. Text outside "1" to "8" matches no branch and leaves sysxc1 unchanged.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged

        If ComboBox3.Text = "1" Then
            sysxc1 = &H40
        End If

        If ComboBox3.Text = "2" Then
            sysxc1 = &H42
        End If
        If ComboBox3.Text = "3" Then
            sysxc1 = &H44
        End If
        If ComboBox3.Text = "4" Then
            sysxc1 = &H46
        End If
        ' The second group of four entries starts a separate run at &H70, so "5" gives &H70 and
        ' "8" gives &H76 rather than continuing from &H48.
        If ComboBox3.Text = "5" Then
            sysxc1 = &H70
        End If
        If ComboBox3.Text = "6" Then
            sysxc1 = &H72
        End If
        If ComboBox3.Text = "7" Then
            sysxc1 = &H74
        End If
        If ComboBox3.Text = "8" Then
            sysxc1 = &H76
        End If

    End Sub

    ''' <summary>
    ''' Sends parameter index 1. Every handler below follows the same pattern: a fixed &amp;H10 and
    ''' 0 in sysxa and sysxb, the base value in sysxc, the control's index in sysxd and its value in
    ''' sysxe.
    ''' </summary>
    Private Sub TrackBar10_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar10.Scroll
        ' Clears Progedit's text box before each send, so only the latest message's output remains
        ' there.
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = 0
        ' Adds no offset, so every control here sends the same base value and is told apart only
        ' by sysxd.
        sysxc = sysxc1 + 0
        sysxd = 1
        ' The integer value is converted to a string for display.
        ToolTip1.SetToolTip(TrackBar10, TrackBar10.Value)
        sysxe = TrackBar10.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' TrackBar8 is index 0, although its handler is listed after TrackBar10's.
    ''' </summary>
    Private Sub TrackBar8_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar8.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = 0
        sysxc = sysxc1 + 0
        sysxd = 0
        ToolTip1.SetToolTip(TrackBar8, TrackBar8.Value)
        sysxe = TrackBar8.Value
        Progedit.Sysex()
    End Sub

    Private Sub TrackBar7_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar7.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = 0
        sysxc = sysxc1 + 0
        sysxd = 2
        ToolTip1.SetToolTip(TrackBar7, TrackBar7.Value)
        sysxe = TrackBar7.Value
        Progedit.Sysex()
    End Sub

    Private Sub TrackBar6_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = 0
        sysxc = sysxc1 + 0
        sysxd = 3
        ToolTip1.SetToolTip(TrackBar6, TrackBar6.Value)
        sysxe = TrackBar6.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' Sends parameter index 4.
    ''' </summary>
    Private Sub TrackBar14_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar14.Scroll
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = 0
        sysxc = sysxc1 + 0
        sysxd = 4
        ' Displays the value shifted by 64, while sysxe still gets the raw value: position 64
        ' shows 0 and sends 64, and position 70 shows 6 and sends 70.
        ToolTip1.SetToolTip(TrackBar14, TrackBar14.Value - 64)
        sysxe = TrackBar14.Value
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' Sends parameter index 5 as an on or off value.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10
        sysxb = 0
        sysxc = sysxc1 + 0
        sysxd = 5

        ' A checked box sends 1 and an unchecked box sends 0; the two tests are exclusive, so
        ' sysxe is always set before the call.
        If CheckBox2.Checked Then
            sysxe = 1
        End If
        If Not CheckBox2.Checked Then
            sysxe = 0
        End If
        ' Also runs when Checked is changed from code, not only from a click.
        Progedit.Sysex()
    End Sub


End Class
