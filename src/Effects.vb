' Form where the user picks one of four zones and sets a flag to 1 or 0 for it, handing the choice
' on through shared sysx values. Loading fills both drop-down lists and starts from the Zone 1
' values. Changing the zone rewrites sysxc1 and its text form and moves TrackBar3 on FrmMain to
' match. Toggling the check box copies sysxc1 into sysxc, sets the other sysx values and then
' calls Progedit.Sysex, so the zone must be chosen before the toggle for the call to use it.
Partial Public Class Effects
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TrackBar3 As TrackBar
    Friend WithEvents TrackBar12 As TrackBar
    Friend WithEvents Label49 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents TrackBar17 As TrackBar
    Friend WithEvents Label52 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents TrackBar18 As TrackBar
    Friend WithEvents Label56 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents TrackBar19 As TrackBar
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents TrackBar20 As TrackBar
    Friend WithEvents Label62 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents TrackBar21 As TrackBar
    Friend WithEvents Label66 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents TrackBar22 As TrackBar
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents TrackBar13 As TrackBar
    Friend WithEvents Label40 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents TrackBar14 As TrackBar
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents TrackBar15 As TrackBar
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents TrackBar16 As TrackBar
    Friend WithEvents Label153 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents RichTextBox1 As RichTextBox

    Private Sub Effects_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBox1.Items.Add("Zone 1")
        ComboBox1.Items.Add("Zone 2")
        ComboBox1.Items.Add("Zone 3")
        ComboBox1.Items.Add("Zone 4")

        ComboBox2.Items.Add("1 CE-1")
        ComboBox2.Items.Add("2 SDD-320")
        ComboBox2.Items.Add("3 RE-201")
        ComboBox2.Items.Add("4 SBF-325")
        ComboBox2.Items.Add("5 Uni-Vibe")
        ComboBox2.Items.Add("6 SS Phaser")
        ComboBox2.Items.Add("7 Script Phaser")
        ComboBox2.Items.Add("8 Cry Wah")
        ComboBox2.Items.Add("9 D-Comp")
        ComboBox2.Items.Add("10 T-Scream")
        ComboBox2.Items.Add("11 Equaliser")
        ComboBox2.Items.Add("12 Spectrum")
        ComboBox2.Items.Add("14 Step Filter")
        ComboBox2.Items.Add("15 Enhancer")
        ComboBox2.Items.Add("17 Humaniser")
        ComboBox2.Items.Add("22 Ring Modulator")
        ComboBox2.Items.Add("25 Slicer")
        ComboBox2.Items.Add("29 Hexa-Chorus")
        ComboBox2.Items.Add("31 Space-D")
        ComboBox2.Items.Add("46 Bit Crusher")

        ' These defaults match the Zone 1 branch of ComboBox1_SelectedIndexChanged, so a toggle
        ' made before any zone is chosen uses 16.
        sysxc1 = 16
        sysxc1string = "10"
        GroupBox1.Visible = False
    End Sub

    ''' <summary>
    ''' Each zone raises sysxc1 by 4 from 16 (16, 20, 24, 28), and sysxc1string holds the same
    ''' number in hexadecimal; for example, Zone 4 gives 28 and "1C". The text is matched exactly,
    ''' so a value outside the four strings leaves the previous settings in place. TrackBar3 on
    ''' FrmMain gets the zone's zero-based position, which keeps both forms showing the same zone.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Text = "Zone 1" Then
            sysxc1 = 16
            sysxc1string = "10"
            FrmMain.TrackBar3.Value = 0
        End If
        If ComboBox1.Text = "Zone 2" Then
            sysxc1 = 20
            sysxc1string = "14"
            FrmMain.TrackBar3.Value = 1
        End If
        If ComboBox1.Text = "Zone 3" Then
            sysxc1 = 24
            sysxc1string = "18"
            FrmMain.TrackBar3.Value = 2
        End If
        If ComboBox1.Text = "Zone 4" Then
            sysxc1 = 28
            sysxc1string = "1C"
            FrmMain.TrackBar3.Value = 3
        End If
    End Sub

    ''' <summary>
    ''' Runs on both checking and unchecking, so every toggle rebuilds all the sysx values and calls
    ''' Sysex again.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Progedit's TextBox1 is emptied before the new Sysex call runs.
        Progedit.TextBox1.Text = ""
        sysxa = 16
        sysxb = 0
        ' Takes whichever zone value was chosen last, or the load-time default.
        sysxc = sysxc1
        sysxd = 0
        ' Exactly one of these two tests matches, so sysxe ends as 1 when checked and 0 when not.
        If CheckBox1.Checked = True Then sysxe = 1
        If CheckBox1.Checked = False Then sysxe = 0
        ' Called last so that every sysx value is already set when Sysex reads them.
        Progedit.Sysex()
    End Sub

End Class
