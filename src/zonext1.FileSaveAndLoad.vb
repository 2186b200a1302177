' Saves and restores the form's settings as a fixed-order list of values kept in RichTextBox1.
' Button2 writes the Checked state of CheckBox1 to CheckBox42 and then the Value of TrackBar1 to
' TrackBar27, one per line, and saves the box to a chosen file. Button3 loads such a file back
' into the same box and reads each line by position into the matching control. Both handlers share
' the line order, so position N in the save must be position N in the load; a new control must be
' added at the same place in both.
Partial Public Class zonext1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events. Each control listed here is
    ''' also saved and loaded below at its fixed position.
    ''' </summary>
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBar9 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBar11 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBar12 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBar13 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBar15 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox33 As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBar16 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox34 As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBar17 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox35 As System.Windows.Forms.CheckBox

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        RichTextBox1.Text = CheckBox1.Checked & vbNewLine & CheckBox2.Checked & vbNewLine & CheckBox3.Checked & vbNewLine & CheckBox4.Checked & vbNewLine & CheckBox5.Checked & vbNewLine & CheckBox6.Checked & vbNewLine & CheckBox7.Checked & vbNewLine & CheckBox8.Checked & vbNewLine & CheckBox9.Checked & vbNewLine & CheckBox10.Checked & vbNewLine & CheckBox11.Checked & vbNewLine & CheckBox12.Checked & vbNewLine & CheckBox13.Checked & vbNewLine & CheckBox14.Checked & vbNewLine & CheckBox15.Checked & vbNewLine & CheckBox16.Checked & vbNewLine & CheckBox17.Checked & vbNewLine & CheckBox18.Checked & vbNewLine & CheckBox19.Checked & vbNewLine & CheckBox20.Checked & vbNewLine & CheckBox21.Checked & vbNewLine & CheckBox22.Checked & vbNewLine & CheckBox23.Checked & vbNewLine & CheckBox24.Checked & vbNewLine & CheckBox25.Checked & vbNewLine & CheckBox26.Checked & vbNewLine & CheckBox27.Checked & vbNewLine & CheckBox28.Checked & vbNewLine & CheckBox29.Checked & vbNewLine & CheckBox30.Checked & vbNewLine & CheckBox31.Checked & vbNewLine & CheckBox32.Checked & vbNewLine & CheckBox33.Checked & vbNewLine & CheckBox34.Checked & vbNewLine & CheckBox35.Checked & vbNewLine & CheckBox36.Checked & vbNewLine & CheckBox37.Checked & vbNewLine & CheckBox38.Checked & vbNewLine & CheckBox39.Checked & vbNewLine & CheckBox40.Checked & vbNewLine & CheckBox41.Checked & vbNewLine & CheckBox42.Checked & vbNewLine & TrackBar1.Value & vbNewLine & TrackBar2.Value & vbNewLine & TrackBar3.Value & vbNewLine & TrackBar4.Value & vbNewLine & TrackBar5.Value & vbNewLine & TrackBar6.Value & vbNewLine & TrackBar7.Value & vbNewLine & TrackBar8.Value & vbNewLine & TrackBar9.Value & vbNewLine & TrackBar10.Value & vbNewLine & TrackBar11.Value & vbNewLine & TrackBar12.Value & vbNewLine & TrackBar13.Value & vbNewLine & TrackBar14.Value & vbNewLine & TrackBar15.Value & vbNewLine & TrackBar16.Value & vbNewLine & TrackBar17.Value & vbNewLine & TrackBar18.Value & vbNewLine & TrackBar19.Value & vbNewLine & TrackBar20.Value & vbNewLine & TrackBar21.Value & vbNewLine & TrackBar22.Value & vbNewLine & TrackBar23.Value & vbNewLine & TrackBar24.Value & vbNewLine & TrackBar25.Value & vbNewLine & TrackBar26.Value & vbNewLine & TrackBar27.Value & vbNewLine
        ' This runs after the box has been overwritten, so the snapshot stays visible in
        ' RichTextBox1 even if the dialog is cancelled.
        Dim saveDialog As New SaveFileDialog
        saveDialog.Filter = "txt Files|*.txt"
        ' Nothing is written to disk unless the user confirms a file name.
        If saveDialog.ShowDialog() = DialogResult.OK Then
            ' SaveFile writes Rich Text Format, not plain text, so the .txt file holds RTF markup.
            ' LoadFile below reads that same format back. The type is named because Mono's
            ' single-argument SaveFile writes plain text for a .txt name.
            RichTextBox1.SaveFile(saveDialog.FileName, RichTextBoxStreamType.RichText)
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim openDialog As New OpenFileDialog
        ' From here on, any runtime error jumps to ErrorHandler. This covers a failed load, a
        ' missing line, a bad conversion or an out-of-range track bar value.
        On Error GoTo ErrorHandler
        ' The box is cleared before the dialog opens, so a cancelled open still leaves it empty.
        RichTextBox1.Text = ""
        openDialog.Filter = "txt Files|*.txt"
        If openDialog.ShowDialog() = DialogResult.OK Then
            ' Called with only a path, LoadFile expects Rich Text Format, matching what Button2
            ' writes. A plain-text file raises an error and goes to the handler.
            RichTextBox1.LoadFile(openDialog.FileName)
        Else
            ' A cancel leaves every check box and track bar unchanged.
            Exit Sub
        End If

        ' Each index must match the position the value had in Button2's concatenation. CBool
        ' accepts "True" or "False" and numeric text; any other text raises an error. An index
        ' past the end of Lines, as with a shorter file, also raises an error.
        CheckBox1.Checked = CBool(RichTextBox1.Lines(0))
        CheckBox2.Checked = CBool(RichTextBox1.Lines(1))
        CheckBox3.Checked = CBool(RichTextBox1.Lines(2))
        CheckBox4.Checked = CBool(RichTextBox1.Lines(3))
        CheckBox5.Checked = CBool(RichTextBox1.Lines(4))
        CheckBox6.Checked = CBool(RichTextBox1.Lines(5))
        CheckBox7.Checked = CBool(RichTextBox1.Lines(6))
        CheckBox8.Checked = CBool(RichTextBox1.Lines(7))
        CheckBox9.Checked = CBool(RichTextBox1.Lines(8))
        CheckBox10.Checked = CBool(RichTextBox1.Lines(9))
        CheckBox11.Checked = CBool(RichTextBox1.Lines(10))
        CheckBox12.Checked = CBool(RichTextBox1.Lines(11))
        CheckBox13.Checked = CBool(RichTextBox1.Lines(12))
        CheckBox14.Checked = CBool(RichTextBox1.Lines(13))
        CheckBox15.Checked = CBool(RichTextBox1.Lines(14))
        CheckBox16.Checked = CBool(RichTextBox1.Lines(15))
        CheckBox17.Checked = CBool(RichTextBox1.Lines(16))
        CheckBox18.Checked = CBool(RichTextBox1.Lines(17))
        CheckBox19.Checked = CBool(RichTextBox1.Lines(18))
        CheckBox20.Checked = CBool(RichTextBox1.Lines(19))
        CheckBox21.Checked = CBool(RichTextBox1.Lines(20))
        CheckBox22.Checked = CBool(RichTextBox1.Lines(21))
        CheckBox23.Checked = CBool(RichTextBox1.Lines(22))
        CheckBox24.Checked = CBool(RichTextBox1.Lines(23))
        CheckBox25.Checked = CBool(RichTextBox1.Lines(24))
        CheckBox26.Checked = CBool(RichTextBox1.Lines(25))
        CheckBox27.Checked = CBool(RichTextBox1.Lines(26))
        CheckBox28.Checked = CBool(RichTextBox1.Lines(27))
        CheckBox29.Checked = CBool(RichTextBox1.Lines(28))
        CheckBox30.Checked = CBool(RichTextBox1.Lines(29))
        CheckBox31.Checked = CBool(RichTextBox1.Lines(30))
        CheckBox32.Checked = CBool(RichTextBox1.Lines(31))
        CheckBox33.Checked = CBool(RichTextBox1.Lines(32))
        CheckBox34.Checked = CBool(RichTextBox1.Lines(33))
        CheckBox35.Checked = CBool(RichTextBox1.Lines(34))
        CheckBox36.Checked = CBool(RichTextBox1.Lines(35))
        CheckBox37.Checked = CBool(RichTextBox1.Lines(36))
        CheckBox38.Checked = CBool(RichTextBox1.Lines(37))
        CheckBox39.Checked = CBool(RichTextBox1.Lines(38))
        CheckBox40.Checked = CBool(RichTextBox1.Lines(39))
        CheckBox41.Checked = CBool(RichTextBox1.Lines(40))
        CheckBox42.Checked = CBool(RichTextBox1.Lines(41))
        ' The line's text is converted implicitly to an Integer. A value outside the track bar's
        ' Minimum to Maximum range raises an error rather than being clamped. For example, "5"
        ' sets TrackBar1 to 5 only if 5 lies within its range.
        TrackBar1.Value = RichTextBox1.Lines(42)
        TrackBar2.Value = RichTextBox1.Lines(43)
        TrackBar3.Value = RichTextBox1.Lines(44)
        TrackBar4.Value = RichTextBox1.Lines(45)
        TrackBar5.Value = RichTextBox1.Lines(46)
        TrackBar6.Value = RichTextBox1.Lines(47)
        TrackBar7.Value = RichTextBox1.Lines(48)
        TrackBar8.Value = RichTextBox1.Lines(49)
        TrackBar9.Value = RichTextBox1.Lines(50)
        TrackBar10.Value = RichTextBox1.Lines(51)
        TrackBar11.Value = RichTextBox1.Lines(52)
        TrackBar12.Value = RichTextBox1.Lines(53)
        TrackBar13.Value = RichTextBox1.Lines(54)
        TrackBar14.Value = RichTextBox1.Lines(55)
        TrackBar15.Value = RichTextBox1.Lines(56)
        TrackBar16.Value = RichTextBox1.Lines(57)
        TrackBar17.Value = RichTextBox1.Lines(58)
        TrackBar18.Value = RichTextBox1.Lines(59)
        TrackBar19.Value = RichTextBox1.Lines(60)
        TrackBar20.Value = RichTextBox1.Lines(61)
        TrackBar21.Value = RichTextBox1.Lines(62)
        TrackBar22.Value = RichTextBox1.Lines(63)
        TrackBar23.Value = RichTextBox1.Lines(64)
        TrackBar24.Value = RichTextBox1.Lines(65)
        TrackBar25.Value = RichTextBox1.Lines(66)
        TrackBar26.Value = RichTextBox1.Lines(67)
        TrackBar27.Value = RichTextBox1.Lines(68)
        ' This exit keeps a successful load from falling through into the error message below.
        Exit Sub
ErrorHandler:
        ' No rollback happens on failure. Controls assigned before the failing line keep their new
        ' values, while later ones keep their old values, so a partly loaded file leaves mixed
        ' settings.
        MessageBox.Show("Cannot Open File", "Done", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
End Class
