' Reads the names of 300 programs from the instrument over MIDI into a text list, which can also
' be loaded from a file and extended by hand. Button9 steps through every program: for each it
' sends bank select and program change on one channel, then clicks Button3, whose SysEx request
' fills progname1 and TextBox2 with the current program's name. Button9 then appends a padded
' "letter number name" entry to RichTextBox1. Button10 replaces that list from a text file, and
' Button7 appends one typed entry. The sliders set the pauses the instrument gets between
' messages.
Partial Public Class proglib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by Button3 from each reply, then cut or padded in place to exactly 16 characters by
    ''' Button9 before it is listed.
    ''' </summary>
    Public progname1 As String
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        On Error GoTo lab1
        CheckBox3.Checked = False
        RichTextBox1.Text = ""
        Dim a As Integer
        Dim b As Integer


        ' The channel is 15 when CheckBox1 is ticked and otherwise the main form's slider value;
        ' it becomes the hex digit after B and C in every message below.
        If CheckBox1.Checked = True Then b = 15 Else b = FrmMain.TrackBar3.Value
        For a = 0 To 299
            ' CheckBox3 is cleared at the start, so it stops only the current run. Stopping jumps
            ' to lab1 and shows the same error message as a failure. DoEvents lets the user tick
            ' it and the progress text repaint.
            Application.DoEvents()
            If CheckBox3.Checked = True Then GoTo lab1
            ' Progress is a / 3 rounded down, so the last program (a = 299) shows 99 %.
            Button9.Text = Int(a / 3) & " % Complete"


            ' Controller 0 with value 84 (hex 54) is sent before every program, so the bank select
            ' MSB is the same for the whole run.
            mshstr = "B" & Hex(b) & "00" & Hex(84)
            MidiSendShort(mshstr)


            ' The bank select LSB (controller 32, hex 20) picks one group of 128 programs: 64 for
            ' a up to 127, 65 up to 255 and 66 after that, so a = 130 on channel 0 sends "B02041".
            If a < 128 Then mshstr = "B" & Hex(b) & Hex(32) & Hex(64)
            If a >= 128 And a < 256 Then mshstr = "B" & Hex(b) & Hex(32) & Hex(65)
            If a >= 256 Then mshstr = "B" & Hex(b) & Hex(32) & Hex(66)


            Threading.Thread.Sleep(TrackBar1.Value)
            MidiSendShort(mshstr)
            ' The program number starts again at 0 in each group, so a = 130 sends program 2 after
            ' LSB 65.
            If a < 128 Then mshstr = "C" & Hex(b) & Hex(a)
            If a >= 128 And a < 256 Then mshstr = "C" & Hex(b) & Hex(a - 128)
            If a >= 256 Then mshstr = "C" & Hex(b) & Hex(a - 256)
            Threading.Thread.Sleep(TrackBar1.Value)
            MidiSendShort(mshstr)

            ' TrackBar2 sets the wait before the name request, giving the instrument time to
            ' switch programs so that Button3 reads the new one.
            Threading.Thread.Sleep(TrackBar2.Value)
            Button3.PerformClick()
            ' The list labels the 300 programs as 15 letters of 20 each, so a = 130 falls in "G"
            ' (120 to 139).
            If a < 20 Then ComboBox1.Text = "A"
            If a < 40 And a > 19 Then ComboBox1.Text = "B"
            If a < 60 And a > 39 Then ComboBox1.Text = "C"
            If a < 80 And a > 59 Then ComboBox1.Text = "D"
            If a < 100 And a > 79 Then ComboBox1.Text = "E"
            If a < 120 And a > 99 Then ComboBox1.Text = "F"
            If a < 140 And a > 119 Then ComboBox1.Text = "G"
            If a < 160 And a > 139 Then ComboBox1.Text = "H"
            If a < 180 And a > 159 Then ComboBox1.Text = "I"
            If a < 200 And a > 179 Then ComboBox1.Text = "J"
            If a < 220 And a > 199 Then ComboBox1.Text = "K"
            If a < 240 And a > 219 Then ComboBox1.Text = "L"
            If a < 260 And a > 239 Then ComboBox1.Text = "M"
            If a < 280 And a > 259 Then ComboBox1.Text = "N"
            If a < 300 And a > 279 Then ComboBox1.Text = "O"


            ' The number counts from 1 within its letter: a = 130 gives 130 - 120 + 1 = 11, and a
            ' below 20 keeps a + 1.
            ComboBox2.Text = a + 1
            If a < 40 And a > 19 Then ComboBox2.Text = a - 20 + 1
            If a < 60 And a > 39 Then ComboBox2.Text = a - 40 + 1
            If a < 80 And a > 59 Then ComboBox2.Text = a - 60 + 1
            If a < 100 And a > 79 Then ComboBox2.Text = a - 80 + 1
            If a < 120 And a > 99 Then ComboBox2.Text = a - 100 + 1
            If a < 140 And a > 119 Then ComboBox2.Text = a - 120 + 1
            If a < 160 And a > 139 Then ComboBox2.Text = a - 140 + 1
            If a < 180 And a > 159 Then ComboBox2.Text = a - 160 + 1
            If a < 200 And a > 179 Then ComboBox2.Text = a - 180 + 1
            If a < 220 And a > 199 Then ComboBox2.Text = a - 200 + 1
            If a < 240 And a > 219 Then ComboBox2.Text = a - 220 + 1
            If a < 260 And a > 239 Then ComboBox2.Text = a - 240 + 1
            If a < 280 And a > 259 Then ComboBox2.Text = a - 260 + 1
            If a < 300 And a > 279 Then ComboBox2.Text = a - 280 + 1
            ' Single digits get a leading zero, so a = 0 is listed as "01" and entries keep the
            ' same width.
            If Len(ComboBox2.Text) < 2 Then ComboBox2.Text = "0" & ComboBox2.Text
            ' TextBox5 gets the name too, so Button7 can append it again after editing.
            TextBox5.Text = TextBox2.Text
            ' The name is cut or dot-padded to 16 characters, so each entry is the letter, the
            ' two-digit number and a 16-character name, each followed by a space.
            If Len(progname1) > 16 Then progname1 = Mid(progname1, 1, 16)
            Do Until Len(progname1) >= 16
                progname1 = progname1 & "."
            Loop

            RichTextBox1.Text = RichTextBox1.Text & ComboBox1.Text & " " & ComboBox2.Text & " " & progname1 & " "
            Threading.Thread.Sleep(TrackBar1.Value)


        Next a
        ' Reached only after all 300 programs; the list lives only in RichTextBox1 until the user
        ' saves it.
        MessageBox.Show("All Banks Program List loaded from RD2000 - Remember to Save your Program List to File", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Button9.Text = "Load All Programs From RD2000"
        Exit Sub
' Any runtime error in the loop, including one raised inside Button3's handler, and the user's
' stop both end here, leaving the entries read so far in RichTextBox1.
lab1:
        MessageBox.Show("Unable to Load All Banks Programs List! Loading Stopped. Make sure Midi In and Out is set to RD2000", "Done", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Button9.Text = "Load All Programs From RD2000"
    End Sub


    ''' <summary>
    ''' Asks the instrument for the current program's name, the first 16 bytes of the program
    ''' common area at 10 00 00 00, and puts the 16 characters of the reply into progname1 and
    ''' TextBox2. A missing reply makes Convert throw, which Button9's loop takes to lab1.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Address 10 00 00 00, size 00 00 00 10: the sum is 32, so the checksum is 96, sent as 60.
        sysxz = "F0 41 10 00 00 75 11 10 00 00 00 00 00 00 10 60 F7"
        ' The input buffer starts again, so CmdShow shows this reply alone.
        InCount = 0
        SyxCount = 0
        FrmMain.Midilong()
        FrmMain.CmdShow.PerformClick()

        ' RichTextBox1 holds the list, so the reply is read from TxtMidi itself.
        Dim reply As String = FrmMain.TxtMidi.Text
        Dim i As Integer
        progname1 = ""
        ' Data byte i of the reply starts at character 34 + 3i.
        For i = 0 To 15
            progname1 = progname1 & Chr(Convert.ToInt32(Mid(reply, 34 + 3 * i, 2), 16))
        Next i
        TextBox2.Text = progname1
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' The list is cleared only when a file is chosen, so cancelling leaves it as it was.
        Dim openFileDialog1 As New OpenFileDialog()
        openFileDialog1.Filter = "txt Files|*.txt"
        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            RichTextBox1.Text = ""
            ' The file is read as plain text, so it should hold entries in the format that Button9
            ' and Button7 write.
            RichTextBox1.LoadFile(openFileDialog1.FileName, RichTextBoxStreamType.PlainText)


        End If
    End Sub
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub
    ''' <summary>
    ''' Appends one entry from the chosen letter, number and the name in TextBox5, which is first
    ''' cut or dot-padded to 16 characters in the box itself.
    ''' </summary>
    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If Len(TextBox5.Text) > 16 Then TextBox5.Text = Mid(TextBox5.Text, 1, 16)
        Do Until Len(TextBox5.Text) >= 16
            TextBox5.Text = TextBox5.Text & "."
        Loop
        RichTextBox1.Text = RichTextBox1.Text & ComboBox1.Text & " " & ComboBox2.Text & " " & TextBox5.Text & " "
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' The tooltip shows the slider's value as it moves; for TrackBar1 and TrackBar2 this is
        ' the milliseconds Button9 sleeps.
        ToolTip1.SetToolTip(TrackBar1, TrackBar1.Value)
    End Sub
    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        ToolTip1.SetToolTip(TrackBar2, TrackBar2.Value)
    End Sub
    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
        ToolTip1.SetToolTip(TrackBar3, TrackBar3.Value)
    End Sub


End Class
