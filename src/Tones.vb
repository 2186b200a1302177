' Shows a tone list read from a text file in a grid, lets the user search it, and exchanges
' parameter messages with the connected instrument. Clicking a row sends three values through
' Progedit.Sysex, while the current-tone button builds its own checksummed message, has FrmMain
' send it and show the reply, then finds the matching row. The load, search and clear handlers
' share adatarow as the next row for the search to scan. Row indices 1 to 1472 are fixed
' throughout and match the rows filled at load.
Partial Public Class Tones
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridView1 As Windows.Forms.DataGridView
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents TextBox1 As Windows.Forms.TextBox
    Friend WithEvents RichTextBox1 As Windows.Forms.RichTextBox
    Friend WithEvents TextBox2 As Windows.Forms.TextBox
    Friend WithEvents TextBox3 As Windows.Forms.TextBox

    ''' <summary>
    ''' Fills the grid from Tones.txt beside the program: one record a line, seven fields split
    ''' by commas, so a name must not contain a comma. The records land in rows 1 to 1472 of the
    ''' 1473 rows added and row 0 stays blank, so the search starts at row 1.
    ''' </summary>
    Private Sub Tones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim toneList() As String = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Tones.txt"))
        DataGridView1.Rows.Add(1473)
        For i = 1 To 1472
            ' Tones.txt must hold at least 1472 lines with at least seven comma-separated fields
            ' each, or the indexing throws; extra lines and fields are ignored.
            Dim fields() As String = Split(toneList(i - 1), ",")
            For ii = 0 To 6
                DataGridView1.Item(ii, i).Value = fields(ii)
            Next
        Next
        adatarow = 1
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        ' Row 0 is the blank row left at load, and header clicks give -1, so neither sends
        ' anything.
        If e.RowIndex > 0 Then

            ' Progedit.Sysex takes no arguments, so before each of the three calls its text box is
            ' cleared and all five shared sysx fields are set.
            Progedit.TextBox1.Text = ""
            sysxa = 16             'Warm Temp F010 0002 32 00 = preset
            sysxb = 0
            sysxc = sysxc1
            sysxd = 32
            sysxe = 84
            Progedit.Sysex()
            Progedit.TextBox1.Text = ""
            sysxa = 16             'Warm Temp F010 0002 33 00 = preset number
            sysxb = 0
            sysxc = sysxc1
            sysxd = 33
            sysxe = DataGridView1.Rows(e.RowIndex).Cells(5).Value
            Progedit.Sysex()
            Progedit.TextBox1.Text = ""
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = 34
            ' Column 6 holds a number one higher than the value sent, so a grid value of 5 sends
            ' 4. The current-tone button adds 1 to the byte it reads back, so both compare in the
            ' grid's numbering.
            sysxe = DataGridView1.Rows(e.RowIndex).Cells(6).Value - 1
            Progedit.Sysex()

            Label1.Text = DataGridView1.Rows(e.RowIndex).Cells(4).Value & "  " & DataGridView1.Rows(e.RowIndex).Cells(5).Value & "  " & DataGridView1.Rows(e.RowIndex).Cells(6).Value

        End If
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim s1 As String
        s1 = TextBox1.Text
        ' Scanning resumes at adatarow, and a hit moves it to the next row. Repeated clicks
        ' therefore step from row to row, and a second match in the same row is passed over.
        For i = adatarow To 1472

            For ii = 0 To 6

                ' Both sides are lowercased, so matching ignores case. Empty search text matches
                ' every cell, because Contains of an empty string is true.
                If DataGridView1.Item(ii, i).Value.ToString.ToLower.Contains(s1.ToLower) = True Then
                    DataGridView1.Item(ii, i).Style.BackColor = Color.Yellow
                    DataGridView1.CurrentCell = DataGridView1.Rows(i).Cells(0)
                    adatarow = i + 1
                    Exit Sub
                End If
            Next
        Next
        MessageBox.Show("Could not Find Search Text in remaining Tone List. Continue Search from Top of List", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' After a full pass with no hit, the next search wraps back to the first data row.
        adatarow = 1
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TextBox1.Text = ""

        ' This also clears the highlight left by the current-tone button.
        For i = 1 To 1472
            For ii = 0 To 6            'turn off all highlights

                DataGridView1.Item(ii, i).Style.BackColor = Color.White
            Next
        Next
        adatarow = 1
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        'Get Current Tone in Memory - used to show which tone is selected when using PC81 etc.

        On Error GoTo L1
        TextBox2.Text = ""
        TextBox3.Text = ""
        RichTextBox1.Text = ""

        '           Select Zone / Tone

        sysxa = 16             'Warm Temp F010 0002 20 00 tone number
        sysxb = 0
        sysxc = sysxc1
        sysxd = 32
        sysxe = 0
        sysxf = 0
        sysxg = 0
        sysxh = 3


        Dim end1 As Integer
        ' The eight values are summed, brought into 1 to 128 by subtracting 128, then subtracted
        ' from 128, giving 0 to 127. A sum of 200 becomes 72, then 56, which is hex 38. A sum of
        ' 256 stops at 128 and gives 0, written "00".
        end1 = sysxa + sysxb + sysxc + sysxd + sysxe + sysxf + sysxg + sysxh  'add up total for checksum

        While end1 > 128                                                'find checksum
            end1 = end1 - 128
        End While

        end1 = 128 - end1

        Dim ahex As String = Hex(end1)
        If end1 = 0 Then ahex = "00"
        If ahex.Length = 1 Then ahex = "0" + ahex

        Dim a1, a2, a3, a4, a5, a6, a7, a8 As String
        ' Each value is written as two hex digits; values above 255 would give more.
        a1 = Hex(sysxa) : If a1.Length = 1 Then a1 = "0" + a1
        a2 = Hex(sysxb) : If a2.Length = 1 Then a2 = "0" + a2
        a3 = Hex(sysxc) : If a3.Length = 1 Then a3 = "0" + a3
        a4 = Hex(sysxd) : If a4.Length = 1 Then a4 = "0" + a4
        a5 = Hex(sysxe) : If a5.Length = 1 Then a5 = "0" + a5
        a6 = Hex(sysxf) : If a6.Length = 1 Then a6 = "0" + a6
        a7 = Hex(sysxg) : If a7.Length = 1 Then a7 = "0" + a7
        a8 = Hex(sysxh) : If a8.Length = 1 Then a8 = "0" + a8

        ' F0 and F7 are the standard MIDI system-exclusive start and end bytes. The checksum goes
        ' last, just before F7.
        sysxz = "F0 41 10 00 00 75 11 " & a1 & " " & a2 & " " & a3 & " " & a4 & " " & a5 & " " & a6 & " " & a7 & " " & a8 & " " & ahex & " F7"

        ' sysxz must be set before this call because FrmMain.Midilong takes no arguments. The
        ' reply is read from FrmMain.TxtMidi after CmdShow is clicked.
        FrmMain.Midilong()                'do a Midi Dump
        FrmMain.CmdShow.PerformClick()

        RichTextBox1.Text = FrmMain.TxtMidi.Text

        Dim t4, t5, t6 As String
        ' Mid is 1-based, and positions 34, 37 and 40 step by three through space-separated hex
        ' pairs, picking the 12th to 14th bytes. Short or non-hex text makes the conversion throw
        ' and jumps to L1.
        t4 = Convert.ToInt32(Mid(RichTextBox1.Text, 34, 2), 16)
        t5 = Convert.ToInt32(Mid(RichTextBox1.Text, 37, 2), 16)
        t6 = Convert.ToInt32(Mid(RichTextBox1.Text, 40, 2), 16) + 1

        TextBox3.Text = t4 & "  " & t5 & "  " & t6

        For i = 1 To 1472
            ' The integers become decimal strings, so grid columns 4 to 6 must hold decimal
            ' numbers without leading zeros to match. Only the first matching row is highlighted.
            If DataGridView1.Item(4, i).Value.ToString.ToLower = t4.ToLower Then
                If DataGridView1.Item(5, i).Value.ToString.ToLower = t5.ToLower Then
                    If DataGridView1.Item(6, i).Value.ToString.ToLower = t6.ToLower Then

                        For ii = 0 To 6
                            DataGridView1.Item(ii, i).Style.BackColor = Color.Yellow
                        Next
                        DataGridView1.CurrentCell = DataGridView1.Rows(i).Cells(0)
                        Exit Sub
                    End If
                End If
            End If
        Next
        MessageBox.Show("Tone not found from Midi Dump ? Make sure you select Zone First and RD2000 is set to Midi In/Out", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' This Exit Sub keeps the normal path from falling into the error message at L1.
        Exit Sub
L1:
        MessageBox.Show("Make sure both midi in and out set to RD2000. Select Zone First! Could not load sysex dump", "Done", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs)

    End Sub
End Class
