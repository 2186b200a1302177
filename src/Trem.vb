' Fills the shared sysx fields for one of four zones and passes them to Progedit.Sysex or
' Progedit.Sysex3. Load fills the zone and type lists and defaults sysxc1 to 18. Picking a zone
' rewrites sysxc1 and sysxc1string and moves FrmMain.TrackBar3 to match, so a zone must be chosen
' before a send for its part number to be used. The checkbox sends a value of 1 or 0 through
' Progedit.Sysex. The slider splits its value into a high part and a low 4-bit part and sends them
' through Progedit.Sysex3, with sysxd chosen by the type in ComboBox2.
Partial Public Class Trem
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' Shows the low 4 bits of the slider value from the last send.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Shows the high part of the last sent slider value, which is the value divided by 16 and
    ''' rounded down.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar14 As System.Windows.Forms.TrackBar
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TrackBar15 As System.Windows.Forms.TrackBar
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TrackBar10 As System.Windows.Forms.TrackBar
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TrackBar11 As System.Windows.Forms.TrackBar
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TrackBar12 As System.Windows.Forms.TrackBar
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TrackBar13 As System.Windows.Forms.TrackBar
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button

    Private Sub Trem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.Items.Add("Zone 1")
        ComboBox1.Items.Add("Zone 2")
        ComboBox1.Items.Add("Zone 3")
        ComboBox1.Items.Add("Zone 4")

        ComboBox2.Items.Add("Normal")
        ComboBox2.Items.Add("A Piano")
        ComboBox2.Items.Add("E Piano")
        ComboBox2.Items.Add("Guitar Amp")
        ComboBox2.Items.Add("Rotary")
        ComboBox2.Items.Add("MKS 20")
        ComboBox2.Items.Add("Rotary 2")
        ' Only sysxc1 gets a default here, the same as Zone 1, while sysxc1string is assigned only
        ' when a zone is picked. ComboBox2 starts with no selection, so the slider sends nothing
        ' until a type is chosen.
        sysxc1 = 18
        ' GroupBox1 starts hidden, and no handler here makes it visible again.
        GroupBox1.Visible = False
    End Sub

    ''' <summary>
    ''' Each zone moves the part number by 4, so Zone 1 gives 18 and Zone 4 gives 18 + 3 × 4 = 30.
    ''' sysxc1string holds the same number as hex text, and FrmMain.TrackBar3 takes the zero-based
    ''' zone index. Text that matches no zone leaves all three unchanged.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        If ComboBox1.Text = "Zone 1" Then
            sysxc1 = 18     'Dec 18
            sysxc1string = "12"    'Hex 12  72
            FrmMain.TrackBar3.Value = 0
        End If

        If ComboBox1.Text = "Zone 2" Then
            sysxc1 = 22     'Dec 22
            sysxc1string = "16"  'Hex 16   88
            FrmMain.TrackBar3.Value = 1
        End If

        If ComboBox1.Text = "Zone 3" Then
            sysxc1 = 26    'Dec 26
            sysxc1string = "1A"   'Hex 1A   104
            FrmMain.TrackBar3.Value = 2
        End If

        If ComboBox1.Text = "Zone 4" Then
            sysxc1 = 30    'Dec 30
            sysxc1string = "1E"   'Hex 1E   120
            FrmMain.TrackBar3.Value = 3
        End If

    End Sub

    ''' <summary>
    ''' ComboBox3 and ComboBox4 mean other things for each type, so their lists follow the type:
    ''' the texts their handlers compare, or numbered items where a handler sends the index.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Both lists are emptied first so entries from the previous type don't pile up. Rotary,
        ' MKS 20 and Rotary 2 have no branch below, so for them both lists stay empty.
        ComboBox3.Items.Clear()
        ComboBox4.Items.Clear()
        If ComboBox2.Text = "Normal" Or ComboBox2.Text = "A Piano" Then
            ComboBox3.Items.AddRange(New Object() {"Triangle", "Square", "Sine", "Saw1", "Saw2", "Trapez"})
        End If
        If ComboBox2.Text = "E Piano" Then
            ComboBox3.Items.AddRange(New Object() {"Old Case Mono", "Old Case Stereo", "New Case", "Dyno", "Wurly"})
            ComboBox4.Items.AddRange(New Object() {"Line", "Old", "New", "Wurly", "Twin"})
        End If
        If ComboBox2.Text = "Guitar Amp" Then
            ' There are sixteen entries, 0 to 15, so each item's index equals its text.
            For i As Integer = 0 To 15
                ComboBox3.Items.Add(CStr(i))
                ComboBox4.Items.Add(CStr(i))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Each toggle sends right away. Progedit's TextBox1 is cleared, the fields are filled, and
    ''' then Progedit.Sysex is called, so every field must be set before that call. sysxc is copied
    ''' from sysxc1, so the zone picked last is the target.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Progedit.TextBox1.Text = ""
        sysxa = &H10    ' RQ1
        sysxb = &H0   ' Model ID
        sysxc = sysxc1   ' 16 Part Number
        sysxd = 0    ' Lid
        ' The two Ifs cover both states, so sysxe is always set to 1 or 0 before the send.
        If CheckBox1.Checked = True Then
            sysxe = 1  'ON
        End If

        If CheckBox1.Checked = False Then
            sysxe = 0  'OFF
        End If
        Progedit.Sysex()
    End Sub

    ''' <summary>
    ''' Each scroll sends the slider value only when ComboBox2 holds a type with a branch below.
    ''' With no type chosen, only the tooltip updates. Every branch sets sysxc from sysxc1, sysxe to
    ''' 8 and sysxf to 0, and the branches differ in sysxd: &amp;HB for MKS 20 and Normal, &amp;H7
    ''' for both pianos, and &amp;HF for Guitar Amp and both Rotary types.
    ''' </summary>
    Private Sub TrackBar1_Scroll_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        Progedit.TextBox1.Text = ""
        Me.ToolTip1.SetToolTip(TrackBar1, CStr(TrackBar1.Value))

        If ComboBox2.Text = "MKS 20" Then
            sysxa = &H10    ' RQ1
            sysxb = &H0   ' Model ID
            sysxc = sysxc1    ' 16 Part Number
            sysxd = &HB    ' Lid
            sysxe = &H8    ' Size
            sysxf = &H0   ' Terminator
            ' The value is split into 16s and a remainder. For value 100, sysxg is Int(6.25) = 6,
            ' and the loop below takes 16 off 100 six times to leave sysxh = 4, so 6 × 16 + 4 =
            ' 100.
            sysxg = Int(TrackBar1.Value / 16)
            sysxh = TrackBar1.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = CStr(sysxg)
            TextBox2.Text = CStr(sysxh)
            ' Called only after every sysx field for this branch is set and both halves are shown.
            Progedit.Sysex3()
        End If

        ' Uses the same fields as the MKS 20 branch, including sysxd = &HB.
        If ComboBox2.Text = "Normal" Then
            sysxa = &H10    ' RQ1
            sysxb = &H0     ' Model ID
            sysxc = sysxc1   ' 16 Part Number
            sysxd = &HB    ' Lid
            sysxe = &H8   ' Size
            sysxf = &H0   ' Terminator
            sysxg = Int(TrackBar1.Value / 16)
            sysxh = TrackBar1.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = CStr(sysxg)
            TextBox2.Text = CStr(sysxh)
            Progedit.Sysex3()

        End If

        If ComboBox2.Text = "A Piano" Then
            sysxa = &H10    ' RQ1
            sysxb = &H0   ' Model ID
            sysxc = sysxc1  ' 16 Part Number
            sysxd = &H7    ' Lid
            ' For A Piano the tooltip shows value + 1, so slider 0 reads 1. Label1 below shows the
            ' same number, while sysxg and sysxh still come from the raw value.
            Me.ToolTip1.SetToolTip(TrackBar1, CStr(TrackBar1.Value + 1))
            sysxe = &H8   ' Size
            sysxf = &H0    ' Terminator
            sysxg = Int(TrackBar1.Value / 16)
            sysxh = TrackBar1.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = CStr(sysxg)
            TextBox2.Text = CStr(sysxh)
            Progedit.Sysex3()
            Label1.Text = "Lid " + CStr(TrackBar1.Value + 1)
        End If

        If ComboBox2.Text = "E Piano" Then
            sysxa = &H10    ' RQ1
            sysxb = &H0   ' Model ID
            sysxc = sysxc1  ' 16 Part Number
            sysxd = &H7    ' Lid
            ' The E Piano tooltip shows value − 50, so slider 50 reads 0. The sent halves still
            ' come from the raw value.
            Me.ToolTip1.SetToolTip(TrackBar1, CStr(TrackBar1.Value - 50))
            sysxe = &H8    ' Size
            sysxf = &H0    ' Terminator
            sysxg = Int(TrackBar1.Value / 16)
            sysxh = TrackBar1.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = CStr(sysxg)
            TextBox2.Text = CStr(sysxh)
            Progedit.Sysex3()
        End If

        If ComboBox2.Text = "Guitar Amp" Then
            sysxa = &H10    ' RQ1
            sysxb = &H0    ' Model ID
            sysxc = sysxc1  ' 16 Part Number
            sysxd = &HF     ' Lid
            sysxe = &H8    ' Size
            sysxf = &H0     ' Terminator
            sysxg = Int(TrackBar1.Value / 16)
            sysxh = TrackBar1.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = CStr(sysxg)
            TextBox2.Text = CStr(sysxh)
            Progedit.Sysex3()
        End If

        ' Rotary and Rotary 2 share one branch and set identical fields.
        If ComboBox2.Text = "Rotary" Or ComboBox2.Text = "Rotary 2" Then
            sysxa = &H10    ' RQ1
            sysxb = &H0   ' Model ID
            sysxc = sysxc1  ' 16 Part Number
            sysxd = &HF    ' Lid
            sysxe = &H8    ' Size
            sysxf = &H0    ' Terminator
            sysxg = Int(TrackBar1.Value / 16)
            sysxh = TrackBar1.Value
            Do While sysxh > 15
                sysxh = sysxh - 16
            Loop
            TextBox1.Text = CStr(sysxg)
            TextBox2.Text = CStr(sysxh)
            Progedit.Sysex3()
        End If

    End Sub
End Class
