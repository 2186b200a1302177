' Slider moves are passed through SendStep, which acts only while ComboBox2 names the Slicer or
' Step Filter effect. It splits the slider's value into a sixteens part and a remainder, shows
' both, fills the shared sysx fields and calls Progedit.Sysex3. Button3 saves the state of five
' check boxes, five combo boxes and twenty-two sliders as one value per line, and Button1 reads
' such a file back. The write order in Button3 and the read indices in Button1 must stay matched
' line for line.
Partial Public Class Effects
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of these controls is one line of the saved file, at the position Button3 writes it and
    ''' Button1 reads it back.
    ''' </summary>
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents TrackBar8 As System.Windows.Forms.TrackBar
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBar11 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar10 As System.Windows.Forms.TrackBar

    ''' <summary>
    ''' Scroll is raised at every step of a drag or key press, so a single drag can reach SendStep
    ''' many times.
    ''' </summary>
    Private Sub TrackBar21_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar21.Scroll
        SendStep(TrackBar21, 99)
    End Sub

    ''' <summary>
    ''' 103 is the last place in the four-apart run, since 7 + 4 × 24 = 103.
    ''' </summary>
    Private Sub TrackBar22_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar22.Scroll
        SendStep(TrackBar22, 103)
    End Sub

    ' Slicer and Step Filter parameters sit four apart from 7 (TrackBar1 7 ... TrackBar22 103);
    ' TrackBar12 to TrackBar20 take, in order, the nine places after 47 that no other control
    ' uses: 51, 55, 59, 63, 67, 75, 79, 83 and 91.
    Private Sub TrackBar12_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar12.Scroll
        SendStep(TrackBar12, 51)
    End Sub

    Private Sub TrackBar13_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar13.Scroll
        SendStep(TrackBar13, 55)
    End Sub

    Private Sub TrackBar14_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar14.Scroll
        SendStep(TrackBar14, 59)
    End Sub

    Private Sub TrackBar15_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar15.Scroll
        SendStep(TrackBar15, 63)
    End Sub

    Private Sub TrackBar16_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar16.Scroll
        SendStep(TrackBar16, 67)
    End Sub

    Private Sub TrackBar17_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar17.Scroll
        SendStep(TrackBar17, 75)
    End Sub

    Private Sub TrackBar18_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar18.Scroll
        SendStep(TrackBar18, 79)
    End Sub

    Private Sub TrackBar19_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar19.Scroll
        SendStep(TrackBar19, 83)
    End Sub

    Private Sub TrackBar20_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar20.Scroll
        SendStep(TrackBar20, 91)
    End Sub

    ''' <summary>Sends a Slicer or Step Filter slider's value to its address.</summary>
    Private Sub SendStep(ByVal bar As TrackBar, ByVal address As Integer)
        ' Or evaluates both comparisons, and Text must equal an item exactly, so any other effect
        ' sends nothing and leaves TextBox1 and TextBox2 unchanged.
        If ComboBox2.Text = "25 Slicer" Or ComboBox2.Text = "14 Step Filter" Then
            ' Sysex3 reads these shared fields, so all of them must be set before the call; only
            ' sysxd differs from one slider to the next.
            sysxa = 16
            sysxb = 0
            sysxc = sysxc1
            sysxd = address
            sysxe = 8
            sysxf = 0
            ' VB's / gives a Double and Int drops the fraction, so a value of 37 gives 37 / 16 =
            ' 2.3125 and sysxg 2.
            sysxg = Int(bar.Value / 16)
            sysxh = bar.Value
            ' Repeated subtraction keeps the remainder for values of zero or more, so 37 goes to
            ' 21, then to 5. A negative value skips the loop and stays as it is.
            While sysxh > 15
                sysxh = sysxh - 16
            End While
            ' The two parts are shown before Sysex3 reads the fields.
            TextBox1.Text = sysxg
            TextBox2.Text = sysxh
            Progedit.Sysex3()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' & turns each Boolean into True or False and each index or value into decimal text. A
        ' combo box with no selection writes -1. Every entry ends with vbNewLine, so the text
        ' holds 32 value lines and then an empty line.
        RichTextBox1.Text = CheckBox1.Checked & vbNewLine & CheckBox2.Checked & vbNewLine & CheckBox3.Checked & vbNewLine & CheckBox4.Checked & vbNewLine & CheckBox5.Checked & vbNewLine & ComboBox2.SelectedIndex & vbNewLine & ComboBox3.SelectedIndex & vbNewLine & ComboBox4.SelectedIndex & vbNewLine & ComboBox5.SelectedIndex & vbNewLine & ComboBox6.SelectedIndex & vbNewLine & TrackBar1.Value & vbNewLine & TrackBar2.Value & vbNewLine & TrackBar3.Value & vbNewLine & TrackBar4.Value & vbNewLine & TrackBar5.Value & vbNewLine & TrackBar6.Value & vbNewLine & TrackBar7.Value & vbNewLine & TrackBar8.Value & vbNewLine & TrackBar9.Value & vbNewLine & TrackBar10.Value & vbNewLine & TrackBar11.Value & vbNewLine & TrackBar12.Value & vbNewLine & TrackBar13.Value & vbNewLine & TrackBar14.Value & vbNewLine & TrackBar15.Value & vbNewLine & TrackBar16.Value & vbNewLine & TrackBar17.Value & vbNewLine & TrackBar18.Value & vbNewLine & TrackBar19.Value & vbNewLine & TrackBar20.Value & vbNewLine & TrackBar21.Value & vbNewLine & TrackBar22.Value & vbNewLine
        Dim saveDialog As New SaveFileDialog
        saveDialog.Filter = "txt Files|*.txt"
        If saveDialog.ShowDialog() = DialogResult.OK Then
            ' SaveFile writes rich text format, not plain text, and LoadFile without a type expects
            ' that same format. The type is named because Mono's single-argument SaveFile writes
            ' plain text for a .txt name.
            RichTextBox1.SaveFile(saveDialog.FileName, RichTextBoxStreamType.RichText)
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim openDialog As New OpenFileDialog
        ' Clearing first means a cancelled dialog leaves the box empty, not holding an earlier
        ' file's text.
        RichTextBox1.Text = ""
        openDialog.Filter = "txt Files|*.txt"
        If openDialog.ShowDialog() = DialogResult.OK Then
            RichTextBox1.LoadFile(openDialog.FileName)
        Else
            Exit Sub
        End If
        ' Each line is converted implicitly, with True or False becoming a Boolean and digits
        ' becoming an Integer. A short file or text that won't convert throws partway through,
        ' after the earlier controls have already changed.
        CheckBox1.Checked = RichTextBox1.Lines(0)
        CheckBox2.Checked = RichTextBox1.Lines(1)
        CheckBox3.Checked = RichTextBox1.Lines(2)
        CheckBox4.Checked = RichTextBox1.Lines(3)
        CheckBox5.Checked = RichTextBox1.Lines(4)
        ' A -1 from the file clears the selection, while an index past the item count throws
        ' ArgumentOutOfRangeException.
        ComboBox2.SelectedIndex = RichTextBox1.Lines(5)
        ComboBox3.SelectedIndex = RichTextBox1.Lines(6)
        ComboBox4.SelectedIndex = RichTextBox1.Lines(7)
        ComboBox5.SelectedIndex = RichTextBox1.Lines(8)
        ComboBox6.SelectedIndex = RichTextBox1.Lines(9)
        ' Setting Value in code raises ValueChanged but not Scroll, so loading never calls
        ' SendStep. A value outside the slider's Minimum to Maximum range throws
        ' ArgumentOutOfRangeException.
        TrackBar1.Value = RichTextBox1.Lines(10)
        TrackBar2.Value = RichTextBox1.Lines(11)
        TrackBar3.Value = RichTextBox1.Lines(12)
        TrackBar4.Value = RichTextBox1.Lines(13)
        TrackBar5.Value = RichTextBox1.Lines(14)
        TrackBar6.Value = RichTextBox1.Lines(15)
        TrackBar7.Value = RichTextBox1.Lines(16)
        TrackBar8.Value = RichTextBox1.Lines(17)
        TrackBar9.Value = RichTextBox1.Lines(18)
        TrackBar10.Value = RichTextBox1.Lines(19)
        TrackBar11.Value = RichTextBox1.Lines(20)
        TrackBar12.Value = RichTextBox1.Lines(21)
        TrackBar13.Value = RichTextBox1.Lines(22)
        TrackBar14.Value = RichTextBox1.Lines(23)
        TrackBar15.Value = RichTextBox1.Lines(24)
        TrackBar16.Value = RichTextBox1.Lines(25)
        TrackBar17.Value = RichTextBox1.Lines(26)
        TrackBar18.Value = RichTextBox1.Lines(27)
        TrackBar19.Value = RichTextBox1.Lines(28)
        TrackBar20.Value = RichTextBox1.Lines(29)
        TrackBar21.Value = RichTextBox1.Lines(30)
        TrackBar22.Value = RichTextBox1.Lines(31)
    End Sub
End Class
