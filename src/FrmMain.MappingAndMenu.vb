' Drives a MIDI mapping grid, test messages and the menu that opens the other editor windows.
' DataGridView1 rows 1 to 29 hold mappings in columns 0 to 5, with column 5 as an on/off flag;
' rows up to 25 also hold a sysex template, min, max and mode in columns 6 to 9. Grid contents go
' to and from a comma-separated file through RichTextBox1, and cell clicks toggle flags or build a
' sysex string. Handlers talk to the send routines through shared fields: mshstr or sysxz is set
' first, then MidiSendShort or Midilong is called.
Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hover text for the sliders, set again on each scroll so it shows the current value.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Last max and min read from columns 8 and 7 by SysexValue; they are overwritten on each mode
    ''' branch taken.
    ''' </summary>
    Public maxv As Integer
    Public minv As Integer
    ''' <summary>
    ''' Learned values that the grid click writes into columns 1 and 2 when CheckBox8 is ticked.
    ''' </summary>
    Public partlearn As Integer
    Public data1learn As Integer

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        ' Any error while reading the saved values or setting an index jumps to the message, so
        ' the combos keep whatever they held.
        On Error GoTo L0
        InCombo.SelectedIndex = My.Computer.Registry.CurrentUser.GetValue("RD2000 editor midi in")
        OutCombo.SelectedIndex = My.Computer.Registry.CurrentUser.GetValue("RD2000 editor midi out")
        Exit Sub
L0:     MsgBox("Previously saved Midi In or Out port not present, select midi in/out ports manually and then Open Midi Port")

    End Sub

    Private Sub Button27_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Dim msb As Decimal = NumericUpDown3.Value
        Dim lsb As Decimal = NumericUpDown2.Value

        ' Bank select MSB is controller 0 on the channel from TrackBar3. Example: channel 0, MSB 1
        ' builds "B0001", read as B0 00 01.
        mshstr = "B" & Hex(TrackBar3.Value) & Hex(0) & "0" & Hex(msb)
        MidiSendShort(mshstr)
        ' Bank select LSB is controller 32 (hex 20). Example: channel 0, LSB 5 builds "B02005"
        ' without the pad, i.e. "B0205", read as B0 20 05.
        mshstr = "B" & Hex(TrackBar3.Value) & Hex(32) & Hex(lsb)
        MidiSendShort(mshstr)
        ' With CheckBox1 ticked, a program change follows, so bank and program arrive together.
        If CheckBox1.Checked = True Then
            Button26.PerformClick()
        End If

    End Sub

    Private Sub Button26_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        ' The up-down shows programs from 1, but MIDI program numbers start at 0.
        nn = CInt(NumericUpDown1.Value) - 1

        mshstr = "C" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        ' Below 16, Hex gives one digit, so a space after the status keeps the string the same
        ' length. Example: program 6 gives "C0 50", five characters like "C0130" for program 20.
        If nn < 16 Then
            mshstr = "C" & Hex(TrackBar3.Value) & " " & Hex(nn) & Hex(0)
        End If
        MidiSendShort(mshstr)
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        ToolTip1.SetToolTip(TrackBar2, TrackBar2.Value)
        Label7.Text = "Midi CC Controller No. " & TrackBar2.Value
    End Sub

    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        Dim OpenTxt As New OpenFileDialog
        Dim count As Integer
        Dim i As Integer = 0
        Dim j As Integer

        ' Position 1 is skipped because the save routine writes a comma before every field, so the
        ' text starts with ",".
        count = 2

        j = 1
        If OpenTxt.ShowDialog = DialogResult.OK Then
            RichTextBox1.LoadFile(OpenTxt.FileName)
        Else
            Exit Sub
        End If

        i = 0
        ' Cells are cleared first because the parser appends characters to them.
        Do Until i > 9

            j = 1
            Do Until j > 29
                DataGridView1(i, j).Value = ""
                j += 1
            Loop
            i += 1
        Loop

        i = 0
        j = 1
        ' i is the column and j the row; each comma moves one column, and after ten fields the row
        ' advances.
        Do Until count > Len(RichTextBox1.Text)
            If Mid(RichTextBox1.Text, count, 1) = "," Then
                ' Each comma ends one field, so an empty field leaves its cell empty.
                Do While Mid(RichTextBox1.Text, count, 1) = ","
                    count += 1
                    i += 1

                    If i = 10 Then
                        i = 0
                        j += 1
                    End If
                Loop

                ' Only 29 rows fit the grid, so any text past the 290th field is ignored.
                If j > 29 Then
                    Exit Do
                End If
            End If
            DataGridView1(i, j).Value &= Mid(RichTextBox1.Text, count, 1)
            count += 1
        Loop

        ' Columns 0 to 5 are coloured by the flag in column 5: above 0 green, 0 pink. An empty
        ' cell has Val 0, so it turns pink.
        j = 1
        Do Until j > 29
            i = 0
            Do Until i > 5
                If Val(DataGridView1(5, j).Value.ToString) > 0 Then
                    DataGridView1(i, j).Style.BackColor = Color.GreenYellow
                End If
                If Val(DataGridView1(5, j).Value.ToString) = 0 Then
                    DataGridView1(i, j).Style.BackColor = Color.LightPink
                End If
                i += 1
            Loop
            j += 1
        Loop
        DataGridView1.Refresh()

        ' Sysex columns 6 to 9 exist only on rows 2 to 25 and are coloured by the mode in column
        ' 9.
        j = 2
        Do Until j > 25
            i = 6
            Do Until i > 9
                If Val(DataGridView1(9, j).Value.ToString) > 0 Then
                    DataGridView1(i, j).Style.BackColor = Color.GreenYellow
                End If
                If Val(DataGridView1(9, j).Value.ToString) = 0 Then
                    DataGridView1(i, j).Style.BackColor = Color.LightPink
                End If
                i += 1
            Loop
            j += 1
        Loop
        DataGridView1.Refresh()
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        ' Check4 mirrors into PassSysex, so mapping is started with sysex pass-through off.
        If Check4.Checked = True Then
            Check4.Checked = False
        End If
        ' CheckBox14 holds the mapping on/off state, and the button text and colour follow it.
        If CheckBox14.Checked = False Then
            MsgBox("Click OK and then Click a Key on the Virtual Piano Keyboard on the Left and then Start using Mapping.   You can then use the RD2000 or a controller connected to Midi In and Map its controls to Midi Out.", MsgBoxStyle.Exclamation)
            CheckBox14.Checked = True
            Button33.Text = "Stop Mapping"
            Button33.BackColor = Color.GreenYellow

        Else
            If CheckBox14.Checked = True Then
                CheckBox14.Checked = False
                Button33.Text = "Start Mapping"
                Button33.BackColor = Control.DefaultBackColor
            End If
        End If

    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll
        ToolTip1.SetToolTip(TrackBar4, TrackBar4.Value)
        If CheckBox4.Checked = True Then
            ' Sends a control change: controller from TrackBar2, value from TrackBar4, channel
            ' from TrackBar3.
            mshstr = "B" & Hex(TrackBar3.Value) & Hex(TrackBar2.Value) & Hex(TrackBar4.Value)
            ' Controllers below 16 are padded to two digits. Example: channel 0, controller 7,
            ' value 100 gives "B00764".
            If Len(Hex(TrackBar2.Value)) < 2 Then
                mshstr = "B" & Hex(TrackBar3.Value) & "0" & Hex(TrackBar2.Value) & Hex(TrackBar4.Value)
            End If
            MidiSendShort(mshstr)
        End If
        Label8.Text = "Midi CC Value" & " " & TrackBar4.Value

    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        Dim k As Integer
        Dim i As Integer
        RichTextBox1.Text = ""
        ' Writes 29 rows of 10 fields, each preceded by a comma, plus a closing comma. That is the
        ' layout the loader expects from position 2.
        For k = 1 To 29
            For i = 0 To 9
                RichTextBox1.Text &= "," & DataGridView1(i, k).Value
            Next
        Next
        RichTextBox1.Text &= ","
        Dim SaveTxt As New SaveFileDialog
        SaveTxt.Filter = "txt Files|*.txt"
        If SaveTxt.ShowDialog = DialogResult.OK Then
            RichTextBox1.SaveFile(SaveTxt.FileName)
        End If
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Any error in the handler, including a failed number conversion in SysexValue or Sysex1,
        ' lands on L1 and only refreshes the grid.
        On Error GoTo L1: Dim i As Integer
        Dim CurR = e.RowIndex
        If CheckBox8.Checked = True Then
            ' Learned numbers are zero-padded to three digits, e.g. 7 becomes "007" and 42 becomes
            ' "042".
            If partlearn < 10 Then
                DataGridView1(1, e.RowIndex).Value = "00" & partlearn
            End If
            If partlearn < 100 And partlearn > 9 Then
                DataGridView1(1, e.RowIndex).Value = "0" & partlearn
            End If
            If partlearn > 99 Then
                DataGridView1(1, e.RowIndex).Value = (partlearn)
            End If
            ' Rows 1, 26, 28 and 29 get only the part value; column 2 is left as it is there.
            If e.RowIndex = 26 OrElse e.RowIndex = 1 OrElse e.RowIndex = 28 OrElse e.RowIndex = 29 Then

            Else
                If data1learn < 10 Then
                    DataGridView1(2, e.RowIndex).Value = "00" & data1learn
                End If
                If data1learn < 100 And data1learn > 9 Then
                    DataGridView1(2, e.RowIndex).Value = "0" & data1learn
                End If
                If data1learn > 99 Then
                    DataGridView1(2, e.RowIndex).Value = (data1learn)
                End If
            End If


            Exit Sub
        End If

        ' Cell text is compared as a number, so "001" counts as 1. A click on column 5 turns a row
        ' off if its flag is 1 and on otherwise.
        If CurR >= 1 And CurR < 30 And e.ColumnIndex = 5 AndAlso DataGridView1(5, CurR).Value.ToString = 1 Then


            ' The mapping half of the row, columns 0 to 5, is recoloured with the flag.
            For i = 0 To 5

                DataGridView1(i, CurR).Style.BackColor = Color.LightPink

            Next
            DataGridView1(5, CurR).Value = "000"
        ElseIf (CurR >= 1 And CurR < 26 And e.ColumnIndex = 9 AndAlso DataGridView1(9, CurR).Value.ToString > 0) Then

            ' A click on column 9 resets any mode above 0 to "000". The branch below sets 0 to
            ' "001", so clicks alternate between off and mode 1.
            For i = 6 To 9
                DataGridView1(i, CurR).Style.BackColor = Color.LightPink

            Next
            DataGridView1(9, CurR).Value = ("000")

        ElseIf (CurR >= 1 And CurR < 30 And e.ColumnIndex = 5 AndAlso DataGridView1(5, CurR).Value.ToString <> 1) Then
            For i = 0 To 5

                DataGridView1(i, e.RowIndex).Style.BackColor = Color.GreenYellow

            Next
            DataGridView1(5, CurR).Value = "001"

        ElseIf (CurR >= 1 And CurR < 26 And e.ColumnIndex = 9 AndAlso DataGridView1(9, CurR).Value.ToString = 0) Then

            For i = 6 To 9
                DataGridView1(i, e.RowIndex).Style.BackColor = Color.GreenYellow

            Next
            DataGridView1(9, CurR).Value = "001"

        Else

            ' Any other cell click builds a sysex message from the NumericUpDown4 value, as if a
            ' controller had sent it.
            Dim valz As Integer
            valz = NumericUpDown4.Value
            sysxz = ""
            SysexValue(e, valz)
            ' If no mode applies, sysxz stays empty, and nothing is shown or sent.
            If sysxz = "" Then GoTo L1
            RichTextBox1.Text = sysxz

            ' CheckBox6 chooses between sending the string as built and adding a Roland checksum
            ' first.
            If CheckBox6.Checked = False Then
                Midilong()
            End If
            If CheckBox6.Checked = True Then
                Sysex1()
            End If

        End If
' Both the normal path and the error path end here so colour changes become visible.
L1:     DataGridView1.Refresh()
    End Sub


    ''' <summary>
    ''' Works out sysxz for the row's sysex cell (column 6) from valz by the row's sysex mode
    ''' (column 9): a click on the cell with NumericUpDown4's value, the mapper with a controller's.
    ''' </summary>
    Friend Sub SysexValue(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal valz As Integer)
        ' Mode 1 scales the 0-127 knob value over the span max - min, from min.
        ' Example: min 0, max 64, value 127 gives 64 (hex 40).
        If e.ColumnIndex = 6 And e.RowIndex > 1 And e.RowIndex < 26 Then
            If DataGridView1(9, e.RowIndex).Value.ToString = 1 Then
                maxv = DataGridView1(8, e.RowIndex).Value.ToString
                minv = DataGridView1(7, e.RowIndex).Value.ToString
                ' Int drops the fraction, and values below 16 are padded to two hex digits.
                ' Example: min 0, max 100, value 64 gives 50, hex "32".
                sysxz = DataGridView1(6, e.RowIndex).Value.ToString & " " & Hex(Int(minv + ((maxv - minv) * valz) / 127)) & " F7"
                If Int(minv + ((maxv - minv) * valz) / 127) < 16 Then
                    sysxz = DataGridView1(6, e.RowIndex).Value.ToString & " " & "0" & Hex(Int(minv + ((maxv - minv) * valz) / 127)) & " F7"
                End If
            End If

        End If

        ' Mode 2 uses only the low four bits of the value (0 to 15), scaled over the span by 15.
        ' Example: value 53 gives lby 5; min 0, max 30 gives 10, sent as "0A".
        If e.ColumnIndex = 6 And e.RowIndex > 1 And e.RowIndex < 26 Then
            If DataGridView1(9, e.RowIndex).Value.ToString = 2 Then
                maxv = DataGridView1(8, e.RowIndex).Value.ToString
                minv = DataGridView1(7, e.RowIndex).Value.ToString

                Dim hby As Integer
                Dim lby As Integer


                hby = Math.Floor(valz / 16)
                lby = valz - (hby * 16)

                If (Int(minv + ((maxv - minv) * lby) / 15)) > 15 Then
                    sysxz = DataGridView1(6, e.RowIndex).Value.ToString & " " & (Hex(Int(minv + ((maxv - minv) * lby) / 15))) & " F7"
                Else
                    sysxz = DataGridView1(6, e.RowIndex).Value.ToString & " " & "0" & (Hex(Int(minv + ((maxv - minv) * lby) / 15))) & " F7"
                End If
            End If

        End If

        ' Mode 3 uses the high four bits, which are 0 to 7 for 0-127, scaled over the span by 7.
        ' Example: value 53 gives hby 3; min 0, max 14 gives 6, sent as "06".
        If e.ColumnIndex = 6 And e.RowIndex > 1 And e.RowIndex < 26 Then
            If DataGridView1(9, e.RowIndex).Value.ToString = 3 Then
                maxv = DataGridView1(8, e.RowIndex).Value.ToString
                minv = DataGridView1(7, e.RowIndex).Value.ToString
                Dim hby As Integer
                Dim lby As Integer


                hby = Math.Floor(valz / 16)
                lby = valz - (hby * 16)

                If (Int(minv + ((maxv - minv) * hby) / 7)) > 15 Then
                    sysxz = DataGridView1(6, e.RowIndex).Value.ToString & " " & (Hex(Int(minv + ((maxv - minv) * hby) / 7))) & " F7"
                Else
                    sysxz = DataGridView1(6, e.RowIndex).Value.ToString & " " & "0" & (Hex(Int(minv + ((maxv - minv) * hby) / 7))) & " F7"
                End If
            End If


        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged


        ' Rows 11 to 19 get column 2 set to 102 through 110 when ticked and to "007" when cleared.
        If CheckBox7.Checked = True Then
            Dim i As Integer
            Dim k As Integer
            i = 2
            k = 11
            For k = 11 To 19
                DataGridView1(i, k).Value = k + 91
            Next
            i = 4
            k = 11
            For k = 11 To 19

                ' In both states column 4 counts up from NumericUpDown4, padded to three digits.
                ' Example: 5 gives "005" on row 11 through "013" on row 19.
                If (NumericUpDown4.Value + k) - 11 < 10 Then
                    DataGridView1(i, k).Value = "00" & (NumericUpDown4.Value + k) - 11
                End If

                If (NumericUpDown4.Value + k) - 11 > 9 And (NumericUpDown4.Value + k) - 11 < 100 Then
                    DataGridView1(i, k).Value = "0" & (NumericUpDown4.Value + k) - 11
                End If

                If (NumericUpDown4.Value + k) - 11 > 99 Then
                    DataGridView1(i, k).Value = CStr((NumericUpDown4.Value + k) - 11)
                End If
            Next
        End If


        If CheckBox7.Checked = False Then
            Dim i As Integer
            Dim k As Integer
            i = 2
            k = 11

            For k = 11 To 19
                DataGridView1(i, k).Value = "007"
            Next

            i = 4
            k = 11
            For k = 11 To 19

                If (NumericUpDown4.Value + k) - 11 < 10 Then
                    DataGridView1(i, k).Value = "00" & (NumericUpDown4.Value + k) - 11
                End If

                If (NumericUpDown4.Value + k) - 11 > 9 And (NumericUpDown4.Value + k) - 11 < 100 Then
                    DataGridView1(i, k).Value = "0" & (NumericUpDown4.Value + k) - 11
                End If

                If (NumericUpDown4.Value + k) - 11 > 99 Then
                    DataGridView1(i, k).Value = CStr((NumericUpDown4.Value + k) - 11)
                End If
            Next
        End If

        DataGridView1.Refresh()
    End Sub

    Sub Sysex1()
        Dim i As Integer
        Dim strx As String
        Dim st, st2, st3, st4, st5 As Integer
        Dim lend As Integer

        ' Reads the last five two-digit bytes before the closing " F7", spaced three characters
        ' apart. sysxz needs at least five data bytes before F7, or Mid and the conversion fail.
        lend = Len(sysxz)
        st = Convert.ToInt32(Mid(sysxz, lend - 16, 2), 16)
        st2 = Convert.ToInt32(Mid(sysxz, lend - 13, 2), 16)
        st3 = Convert.ToInt32(Mid(sysxz, lend - 10, 2), 16)
        st4 = Convert.ToInt32(Mid(sysxz, lend - 7, 2), 16)
        st5 = Convert.ToInt32(Mid(sysxz, lend - 4, 2), 16)

        i = st + st2 + st3 + st4 + st5

        ' The loop leaves the sum between 1 and 128, or 0 for a zero sum, and the next line gives
        ' the Roland checksum that makes the total a multiple of 128. Example: 40 00 7F 00 00 sums
        ' to 191, reduces to 63, and gives 65, hex 41; 191 + 65 = 256.
        Do Until i <= 128
            i -= 128
        Loop

        i = (128 - i) Mod 128
        strx = Hex(i)
        ' A sum that is a multiple of 128 reduces to 128 (or stays 0), so the checksum becomes 0.
        ' It is written as "00" so every byte stays two digits.
        If i = 0 Then
            strx = "00"
        End If

        If strx.Length = 1 Then
            strx = "0" & strx
        End If

        Dim msbx As String = Hex(st)
        If msbx.Length = 1 Then
            msbx = "0" & msbx
        End If
        Dim dat1x As String = Hex(st2)
        If dat1x.Length = 1 Then
            dat1x = "0" & dat1x
        End If
        Dim dat2x As String = Hex(st3)
        If dat2x.Length = 1 Then
            dat2x = "0" & dat2x
        End If
        Dim dat3x As String = Hex(st4)
        If dat3x.Length = 1 Then
            dat3x = "0" & dat3x
        End If
        Dim dat4x As String = Hex(st5)
        If dat4x.Length = 1 Then
            dat4x = "0" & dat4x
        End If

        ' Keeps everything before the five bytes, then writes them back padded, with the checksum
        ' placed just before F7.
        sysxz = Mid(sysxz, 1, lend - 18) & " " & msbx & " " & dat1x & " " & dat2x & " " & dat3x & " " & dat4x & " " & strx & " F7"

        RichTextBox1.Text = ""

        ' The label goes only into the display text; sysxz, which Midilong sends, does not include
        ' it.
        RichTextBox1.Text = sysxz & "    " & "Roland Sysex with ChkSum"

        Midilong()
    End Sub

    Private Sub Check3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check3.CheckedChanged
        ' These boxes only copy their state into TrackMidi and PassSysex, which code outside this
        ' file reads.
        TrackMidi = Check3.Checked
    End Sub

    Private Sub Check4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check4.CheckedChanged
        PassSysex = Check4.Checked
    End Sub

    ''' <summary>Plays the base note on the chosen channel at the chosen velocity, then releases it.</summary>
    Private Sub cmdTestTone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestTone.Click
        nn = CInt(TextBox1.Text)
        ' TextBox1 must hold a whole number, as CInt has no error handler here.
        MidiSendShort("9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value))
        ' A note-on with velocity 0 ends the note. The sleep blocks the form for 300 ms so the
        ' tone is heard.
        Threading.Thread.Sleep(300)
        MidiSendShort("9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0))
    End Sub

    ''' <summary>General MIDI System On.</summary>
    Private Sub cmdGM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGM.Click
        sysxz = "F0 7E 7F 09 01 F7"
        Midilong()
    End Sub

    ''' <summary>
    ''' Ticking the box starts a capture: the counts start again at 0, millisecond11 is now on the
    ''' clock the key handlers read, and seqtime has two slots a note for the 19 notes of seqnote.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            seqnote1 = 0
            noteonn = 0
            ' Milliseconds since 1970-01-01 on the local clock, the base the captured note times
            ' are taken from.
            millisecond11 = (DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds
            ReDim seqtime(2 * 19)
        End If
    End Sub

    ''' <summary>
    ''' Each menu item here opens another window with Show, which is modeless, so this form stays
    ''' usable.
    ''' </summary>
    Private Sub SysexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SysexToolStripMenuItem.Click
        Progedit.Show()
    End Sub

    Private Sub ZoneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneToolStripMenuItem.Click
        zone.Show()
    End Sub

    Private Sub ExtZoneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtZoneToolStripMenuItem.Click
        zonext1.Show()
    End Sub

    Private Sub SympresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SympresToolStripMenuItem.Click
        sympres.Show()
    End Sub

    Private Sub TremToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TremToolStripMenuItem.Click
        Trem.Show()
    End Sub

    Private Sub EffectsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EffectsToolStripMenuItem.Click
        Effects.Show()
    End Sub

    Private Sub ProglibToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProglibToolStripMenuItem.Click
        proglib.Show()
    End Sub

    Private Sub TonesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TonesToolStripMenuItem.Click
        Tones.Show()
    End Sub

End Class
