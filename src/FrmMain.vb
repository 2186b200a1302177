' Main window for choosing MIDI in and out devices, opening and closing the ports, showing
' buffered sysex data as hex, and filling a grid with a built-in table of control assignments.
' Loading sizes the shared sysex header and byte buffers for the running Windows platform before
' SetMidiDevice is called, so those arrays exist before a port is opened. The selected device
' indexes go into mDevIn and mDevOut, and the close button writes them to the current user's
' registry. CmdShow reads InCount, InVector, SyxString and SyxCount, which the MIDI input side
' fills, and publishes the last sysex as text in tunenote and sysexdumpglobvar.
Option Strict Off
Option Explicit On

Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The two combo handlers copy their SelectedIndex into mDevOut and mDevIn, which the port open
    ''' code and the registry save read.
    ''' </summary>
    Public WithEvents OutCombo As System.Windows.Forms.ComboBox
    Public WithEvents InCombo As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds the hex text of the last sysex message shown by CmdShow.
    ''' </summary>
    Public WithEvents TxtMidi As System.Windows.Forms.RichTextBox
    Public WithEvents cmdOpenMidi As System.Windows.Forms.Button
    Public WithEvents cmdCloseMidi As System.Windows.Forms.Button
    Public WithEvents CmdShow As System.Windows.Forms.Button
    Public WithEvents Button28 As System.Windows.Forms.Button
    ''' <summary>
    ''' Running log: CmdShow puts each new line in front of the old text, so the newest entries
    ''' appear at the top.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Public WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Filled at load with one table row per control in rows 1 to 29, ten text columns each.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Public WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Public WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn

    Private Sub frmain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim databufstring As String
        Dim i, j, m As Integer
        adatarow2 = 1
        ' Each record is ten comma-separated fields followed by empty fields and a CR LF. There
        ' are 29 records, from Note to Polyphonic After Touch, matching grid rows 1 to 29.
        databufstring = "Note,001,000,001,000,001,000,000,000,000,,,," & Chr(13) & Chr(10) & "Knob 1,001,014,001,020,001,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Knob 2,001,015,001,021,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Knob 3,001,016,001,022,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Knob 4,001,017,001,023,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Knob 5,001,018,001,024,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Knob 6,001,019,001,025,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Knob 7,001,020,001,026,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Knob 8,001,021,001,027,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Button 9,001,013,001,013,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Slider 1,001,007,001,012,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Slider 2,002,007,001,013,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Slider 3,003,007,001,014,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Slider 4,004,007,001,015,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Slider 5,001,007,001,016,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Slider 6,002,007,001,017,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Slider 7,003,007,001,018,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Slider 8,004,007,001,019,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Slider 9,005,007,001,020,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "FC 1 Damper Pedal,001,064,001,064,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "FC 2 Pedal,001,065,001,065,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Mod Wheel 1 ,001,001,001,001,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Mod Wheel 2 ,001,013,001,013,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Ext Expression Pedal,001,011,001,011,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Joy Stick Y,001,016,001,016,000,F0,000,127,000,,,," & Chr(13) & Chr(10) & "Pitch Bend Joy Stick X,001,000,001,128,000,000,000,000,000,,,," & Chr(13) & Chr(10) & "Note to CC,001,021,001,018,000,000,000,000,000,,,," & Chr(13) & Chr(10) & "Channel After Touch,001,000,001,128,000,000,000,000,000,,,," & Chr(13) & Chr(10) & "Polyphonic After Touch,001,000,001,000,000,000,000,000,000,,,,"


        j = 1
        m = 0
        i = 1

        ' Adds 30 rows. Row 0 is never written, because filling starts at row index 1.
        DataGridView1.Rows.Add(30)

        ' Scanner: j walks the string, m is the column and i is the row. Characters are appended
        ' to the current cell until a comma. A run of commas is then skipped as one separator, so
        ' the trailing ",,,," of a record does not create empty cells.
        Do
            Do While Mid$(databufstring, j, 1) <> ","
                DataGridView1.Item(m, i).Value = DataGridView1.Item(m, i).Value & Mid$(databufstring, j, 1)
                j = j + 1
            Loop
            Do While Mid$(databufstring, j, 1) = ","
                j = j + 1
            Loop
            m = m + 1
            ' After ten fields the scanner wraps to column 0 of the next row. The loop ends once
            ' row 29's tenth field moves i to 30.
            If m = 10 Then
                m = 0
                i = i + 1
            End If
        Loop While i <= 29

        ' Colours columns 0 to 5 from the number in column 5: above zero gives green, zero gives
        ' pink. For example, Knob 1 has "001" there and turns green, while Knob 2 has "000" and
        ' turns pink.
        For i = 1 To 29
            m = 0
            Do Until m > 5
                If CInt(DataGridView1.Item(5, i).Value.ToString) > 0 Then
                    DataGridView1.Item(m, i).Style.BackColor = Color.GreenYellow
                    DataGridView1.Refresh()
                End If
                If CInt(DataGridView1.Item(5, i).Value.ToString) = 0 Then
                    DataGridView1.Item(m, i).Style.BackColor = Color.LightPink
                    DataGridView1.Refresh()
                End If
                m = m + 1

            Loop
        Next i

        ' Colours columns 6 to 9 for rows 2 to 25 only, keyed on column 9. CInt must succeed on
        ' column 9's text for these rows.
        For i = 2 To 25
            m = 6
            Do Until m > 9
                If CInt(DataGridView1.Item(9, i).Value.ToString) > 0 Then
                    DataGridView1.Item(m, i).Style.BackColor = Color.GreenYellow
                    DataGridView1.Refresh()
                End If
                If CInt(DataGridView1.Item(9, i).Value.ToString) = 0 Then
                    DataGridView1.Item(m, i).Style.BackColor = Color.LightPink
                    DataGridView1.Refresh()
                End If

                m = m + 1
            Loop
        Next i

    End Sub
    ''' <summary>
    ''' Closes the ports, then stores the device indexes as values directly under the current-user
    ''' registry root, so the choice is remembered for later runs.
    ''' </summary>
    Private Sub cmdCloseMidi_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdCloseMidi.Click
        CloseMidiPort()
        cmdOpenMidi.BackColor = Color.LightPink
        My.Computer.Registry.CurrentUser.SetValue("RD2000 editor midi in", mDevIn)
        My.Computer.Registry.CurrentUser.SetValue("RD2000 editor midi out", mDevOut)

    End Sub

    Private Sub cmdOpenMidi_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdOpenMidi.Click
        ' The display is cleared only when at least one direction is still closed, so pressing
        ' Open again with both ports open keeps the old text.
        If Not MidiOpenIn Or Not MidiOpenOut Then
            TxtMidi.Text = ""
        End If
        OpenMidiPort()
        cmdOpenMidi.BackColor = Color.GreenYellow
    End Sub
    ''' <summary>
    ''' Converts each buffered message that carries sysex bytes into space-separated two-digit hex.
    ''' </summary>
    Private Sub CmdShow_Click(eventSender As Object, eventArgs As EventArgs) Handles CmdShow.Click
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim sbmp As String
        Dim smsg As String
        ' Show incoming buffered messages, now parsing sysex without precize length
        TxtMidi.Text = ""
        sysexdumpglobvar = ""
        ' Messages are numbered 1 to InCount. A message with SyxLength 0 is skipped.
        If InCount <> 0 Then
            For i = 1 To InCount
                If InVector(i).SyxLength <> 0 Then
                    ' Logs the message number, its byte count and its header count.
                    TextBox2.Text = " Start sysex bufferMessage: " + Str(i) + "   Bytes this message: " + Str(InVector(i).SyxLength) + "   HdrCount: " + Str(InVector(i).HdrCount) + Chr(13) + Chr(10) + TextBox2.Text
                    sbmp = ""
                    ' The bytes come from the shared SyxString buffer, starting at the message's
                    ' SyxStart offset.
                    For j = 0 To InVector(i).SyxLength - 1
                        k = InVector(i).SyxStart + j
                        ' Pads single-digit hex: the byte 15 gives "F" from Hex and is written as
                        ' "0F ".
                        If Len(Hex(SyxString(k))) = 1 Then
                            smsg = "0" + Mid(Hex(SyxString(k)), 1, 1)
                            sbmp = sbmp + smsg + " "
                        End If
                        If Len(Hex(SyxString(k))) = 2 Then
                            sbmp = sbmp + Hex(SyxString(k)) + " "
                        End If
                    Next j
                    ' tunenote, TxtMidi and sysexdumpglobvar are overwritten for every sysex
                    ' message, so only the last one converted remains in them.
                    tunenote = sbmp ' returns the sysex string
                    TxtMidi.Text = sbmp ' shows the incoming sysex string

                    sysexdumpglobvar = sbmp

                    Application.DoEvents()
                    ' Stops once the byte just converted is the last one counted in SyxCount,
                    ' since later entries of InVector would point past the filled part of the
                    ' buffer.
                    If k = SyxCount - 1 Then Exit For
                End If
            Next i
            ' The totals line is put in front of the per-message lines, so it ends up at the top
            ' of the log.
            TextBox2.Text = "Total MIDI Messages: " + Str(InCount) + "     Total Sysex Bytes: " + Str(SyxCount) + Chr(13) + Chr(10) + TextBox2.Text
        End If
    End Sub

    ''' <summary>
    ''' A second handler for the same Load event: it centres the form, sizes the MIDI buffers and
    ''' resets the port flags.
    ''' </summary>
    Private Sub FrmMain_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim platform As System.PlatformID
        Dim MajorVersion As Integer

        'Centre Screen 
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        platform = System.Environment.OSVersion.Platform

        ' Gives a default of 6*18+30 = 138 bytes, but both branches below set SYXSIZE again.
        SYXSIZE = (6 * 18) + 30
        NUMHDRS = 199
        ' On NT-family systems each buffer is 1024 bytes. There are 2 headers, or 99 when the
        ' major version is above 5. Other platforms get 138-byte buffers and 199 headers.
        If platform = System.PlatformID.Win32NT Then
            Me.Text = "Midi for XP/Vista"
            SYXSIZE = 1024
            'Number of Sysex buffers
            NUMHDRS = 2

            MajorVersion = System.Environment.OSVersion.Version.Major
            If MajorVersion > 5 Then
                Me.Text = "Midi Settings and Mapper"
                NUMHDRS = 99
            End If

        Else
            Me.Text = "Midi for Windows 95/98"
            SYXSIZE = 138
            NUMHDRS = 199
        End If
        ' ReDim bounds are inclusive, so NUMHDRS = 99 gives 100 headers, each with a SyxData array
        ' from 0 to SYXSIZE - 1.
        ReDim mHdrs(NUMHDRS)
        ReDim mHdrData(NUMHDRS)

        For i = 0 To NUMHDRS
            ReDim mHdrData(i).SyxData(SYXSIZE - 1)
        Next i

        ' The shared byte store's upper bound is 61000 plus one buffer size, which gives 62024
        ' when SYXSIZE is 1024.
        ReDim SyxString(1000 * 61 + SYXSIZE)
        ' The open and allocation flags are cleared before SetMidiDevice runs, so it starts with
        ' no port marked open.
        MidiOpenIn = False
        MidiOpenOut = False
        MidiAlloc = False
        TrackMidi = Check3.Checked
        PassSysex = Check4.Checked
        SetMidiDevice()

    End Sub


    ''' <summary>
    ''' Closing the window also closes the ports, but unlike the Close button it does not save the
    ''' device choice to the registry.
    ''' </summary>
    Private Sub frmMain_FormClosed(eventSender As Object, eventArgs As FormClosedEventArgs) Handles MyBase.FormClosed
        Call CloseMidiPort()
    End Sub

    ''' <summary>
    ''' SelectedIndex is -1 when nothing is selected, and that value is what gets stored.
    ''' </summary>
    Private Sub InCombo_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles InCombo.SelectedIndexChanged
        mDevIn = InCombo.SelectedIndex
    End Sub

    Private Sub OutCombo_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles OutCombo.SelectedIndexChanged
        mDevOut = OutCombo.SelectedIndex
    End Sub
End Class
