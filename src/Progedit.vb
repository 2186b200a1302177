''' <summary>
''' Builds and shows hexadecimal System Exclusive message strings that start with the header "F0 41
''' 10 00 00 75 12", then carry data bytes and a checksum, and end with "F7". The shared integers
''' sysxa through sysxh hold the data bytes. Sysex, sysex1, sysex2 and Sysex3 read the first five,
''' six, seven or eight of them. The two button handlers fill these integers from text boxes and
''' build the message inline. Every path writes the finished string to sysxz, shows it in TextBox1
''' and then calls FrmMain.Midilong.
''' </summary>
Public Class Progedit

   ''' <summary>
   ''' Uses all eight shared bytes, sysxa through sysxh, so each of them must be set before this is
   ''' called.
   ''' </summary>
   Sub Sysex3()
      Dim sysy As Integer
      Dim sysx As String
      ' The loop subtracts 128 until the sum is at most 128. A sum of 300 goes to 172 and then to
      ' 44, while a sum of exactly 128 stays 128.
      sysy = sysxa + sysxb + sysxc + sysxd + sysxe + sysxf + sysxg + sysxh
      Do Until sysy <= 128
         sysy = sysy - 128
      Loop
      ' This makes the sum of the data bytes plus the checksum a multiple of 128. A reduced sum of
      ' 44 gives (128 - 44) Mod 128 = 84, which Hex writes as "54".
      sysy = (128 - sysy) Mod 128
      sysx = Hex(sysy)
      ' A sum of exactly 128, or of 0, leaves 0, which is written as "00".
      If sysy = 0 Then
         sysx = "00"
      End If
      ' Hex writes values below 16 with one digit, so a zero is added in front to keep every byte
      ' two characters wide.
      If sysx.Length = 1 Then
         sysx = "0" & sysx
      End If
      ' Each data byte gets the same padding, so 10 becomes "A" and then "0A".
      Dim sysxaa As String = Hex(sysxa)
      If sysxaa.Length = 1 Then sysxaa = "0" & sysxaa
      Dim sysxbb As String = Hex(sysxb)
      If sysxbb.Length = 1 Then sysxbb = "0" & sysxbb
      Dim sysxcc As String = Hex(sysxc)
      If sysxcc.Length = 1 Then sysxcc = "0" & sysxcc
      Dim sysxdd As String = Hex(sysxd)
      If sysxdd.Length = 1 Then sysxdd = "0" & sysxdd
      Dim sysxee As String = Hex(sysxe)
      If sysxee.Length = 1 Then sysxee = "0" & sysxee
      Dim sysxff As String = Hex(sysxf)
      If sysxff.Length = 1 Then sysxff = "0" & sysxff
      Dim sysxgg As String = Hex(sysxg)
      If sysxgg.Length = 1 Then sysxgg = "0" & sysxgg
      Dim sysxhh As String = Hex(sysxh)
      If sysxhh.Length = 1 Then sysxhh = "0" & sysxhh
      ' The data bytes and the checksum are separated by single spaces, and the message ends with
      ' " F7".
      sysxz = "F0 41 10 00 00 75 12 " & sysxaa & " " & sysxbb & " " & sysxcc & " " & sysxdd & " " & sysxee & " " & sysxff & " " & sysxgg & " " & sysxhh & " " & sysx & " F7"
      ' The text box shows the message, five spaces and then the message's character count, while
      ' sysxz holds only the message.
      TextBox1.Text = sysxz & "     " & sysxz.Length
      ' This call comes after sysxz and TextBox1 have been updated.
      FrmMain.Midilong()

   End Sub
   ''' <summary>
   ''' Works like Sysex3 but with seven bytes, sysxa through sysxg, so sysxh is neither summed nor
   ''' written.
   ''' </summary>
   Sub sysex2()
      Dim sysy As Integer
      Dim sysx As String
      sysy = sysxa + sysxb + sysxc + sysxd + sysxe + sysxf + sysxg
      Do Until sysy <= 128
         sysy = sysy - 128
      Loop
      sysy = (128 - sysy) Mod 128
      sysx = Hex(sysy)
      If sysy = 0 Then
         sysx = "00"
      End If
      If sysx.Length = 1 Then
         sysx = "0" & sysx
      End If
      Dim sysxaa As String = Hex(sysxa)
      If sysxaa.Length = 1 Then sysxaa = "0" & sysxaa
      Dim sysxbb As String = Hex(sysxb)
      If sysxbb.Length = 1 Then sysxbb = "0" & sysxbb
      Dim sysxcc As String = Hex(sysxc)
      If sysxcc.Length = 1 Then sysxcc = "0" & sysxcc
      Dim sysxdd As String = Hex(sysxd)
      If sysxdd.Length = 1 Then sysxdd = "0" & sysxdd
      Dim sysxee As String = Hex(sysxe)
      If sysxee.Length = 1 Then sysxee = "0" & sysxee
      Dim sysxff As String = Hex(sysxf)
      If sysxff.Length = 1 Then sysxff = "0" & sysxff
      Dim sysxgg As String = Hex(sysxg)
      If sysxgg.Length = 1 Then sysxgg = "0" & sysxgg
      sysxz = "F0 41 10 00 00 75 12 " & sysxaa & " " & sysxbb & " " & sysxcc & " " & sysxdd & " " & sysxee & " " & sysxff & " " & sysxgg & " " & sysx & " F7"
      TextBox1.Text = sysxz & "     " & sysxz.Length
      FrmMain.Midilong()
   End Sub
   ''' <summary>
   ''' Works the same way with six bytes, sysxa through sysxf.
   ''' </summary>
   Sub sysex1()
      Dim sysy As Integer
      Dim sysx As String
      sysy = sysxa + sysxb + sysxc + sysxd + sysxe + sysxf
      Do Until sysy <= 128
         sysy = sysy - 128
      Loop
      sysy = (128 - sysy) Mod 128
      sysx = Hex(sysy)
      If sysy = 0 Then
         sysx = "00"
      End If
      If sysx.Length = 1 Then
         sysx = "0" & sysx
      End If
      Dim sysxaa As String = Hex(sysxa)
      If sysxaa.Length = 1 Then sysxaa = "0" & sysxaa
      Dim sysxbb As String = Hex(sysxb)
      If sysxbb.Length = 1 Then sysxbb = "0" & sysxbb
      Dim sysxcc As String = Hex(sysxc)
      If sysxcc.Length = 1 Then sysxcc = "0" & sysxcc
      Dim sysxdd As String = Hex(sysxd)
      If sysxdd.Length = 1 Then sysxdd = "0" & sysxdd
      Dim sysxee As String = Hex(sysxe)
      If sysxee.Length = 1 Then sysxee = "0" & sysxee
      Dim sysxff As String = Hex(sysxf)
      If sysxff.Length = 1 Then sysxff = "0" & sysxff
      sysxz = "F0 41 10 00 00 75 12 " & sysxaa & " " & sysxbb & " " & sysxcc & " " & sysxdd & " " & sysxee & " " & sysxff & " " & sysx & " F7"
      TextBox1.Text = sysxz & "     " & sysxz.Length
      FrmMain.Midilong()
   End Sub
   ''' <summary>
   ''' Works the same way with five bytes, sysxa through sysxe.
   ''' </summary>
   Sub Sysex()
      Dim sysy As Integer
      Dim sysx As String
      sysy = sysxa + sysxb + sysxc + sysxd + sysxe
      Do Until sysy <= 128
         sysy = sysy - 128
      Loop
      sysy = (128 - sysy) Mod 128
      sysx = Hex(sysy)
      If sysy = 0 Then
         sysx = "00"
      End If
      If sysx.Length = 1 Then
         sysx = "0" & sysx
      End If
      Dim sysxaa As String = Hex(sysxa)
      If sysxaa.Length = 1 Then sysxaa = "0" & sysxaa
      Dim sysxbb As String = Hex(sysxb)
      If sysxbb.Length = 1 Then sysxbb = "0" & sysxbb
      Dim sysxcc As String = Hex(sysxc)
      If sysxcc.Length = 1 Then sysxcc = "0" & sysxcc
      Dim sysxdd As String = Hex(sysxd)
      If sysxdd.Length = 1 Then sysxdd = "0" & sysxdd
      Dim sysxee As String = Hex(sysxe)
      If sysxee.Length = 1 Then sysxee = "0" & sysxee
      sysxz = "F0 41 10 00 00 75 12 " & sysxaa & " " & sysxbb & " " & sysxcc & " " & sysxdd & " " & sysxee & " " & sysx & " F7"
      TextBox1.Text = sysxz & "     " & sysxz.Length
      FrmMain.Midilong()
   End Sub

   Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
      'module1 for material in subs below
      Dim sysx1 As String = TextBox2.Text
      Dim sysx2 As String = TextBox3.Text
      Dim sysx3 As String = TextBox4.Text
      Dim sysx4 As String = TextBox5.Text
      Dim sysx5 As String = TextBox6.Text
      Dim sysy As String
      ' With "&H" in front, CInt reads the box text as hexadecimal, so "7F" becomes 127. Text that
      ' is not a hex number raises an exception before any message is built.
      sysxa = CInt("&H" & sysx1)
      sysxb = CInt("&H" & sysx2)
      sysxc = CInt("&H" & sysx3)
      sysxd = CInt("&H" & sysx4)
      sysxe = CInt("&H" & sysx5)
      Dim sysy1 As Integer
      sysy1 = sysxa + sysxb + sysxc + sysxd + sysxe
      Do Until sysy1 <= 128
         sysy1 = sysy1 - 128
      Loop
      sysy1 = (128 - sysy1) Mod 128
      sysy = Hex(sysy1)
      ' A checksum of 0 comes out of Hex as "0" and is padded here to "00", so it needs no
      ' separate case.
      If Len(sysy) = 1 Then
         sysy = "0" & sysy
      End If
      ' The message carries the five text boxes' text as typed. Their values read as hex feed only
      ' the checksum.
      sysxz = "F0 41 10 00 00 75 12 " & sysx1 & " " & sysx2 & " " & sysx3 & " " & sysx4 & " " & sysx5 & " " & sysy & " F7"
      ' Unlike the Sysex subs, only the message is shown here, without its length.
      TextBox1.Text = sysxz
      FrmMain.Midilong()
   End Sub
   ''' <summary>
   ''' Reads eight text boxes into sysxa through sysxh and builds an eight-byte message with the
   ''' same checksum steps as Button1_Click.
   ''' </summary>
   Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
      Dim sysx6 As String = TextBox15.Text
      Dim sysx7 As String = TextBox16.Text
      Dim sysx8 As String = TextBox17.Text
      Dim sysx9 As String = TextBox18.Text
      Dim sysx10 As String = TextBox19.Text
      Dim sysx11 As String = TextBox20.Text
      Dim sysx12 As String = TextBox21.Text
      Dim sysx13 As String = TextBox22.Text

      Dim sysy As String
      sysxa = CInt("&H" & sysx6)
      sysxb = CInt("&H" & sysx7)
      sysxc = CInt("&H" & sysx8)
      sysxd = CInt("&H" & sysx9)
      sysxe = CInt("&H" & sysx10)
      sysxf = CInt("&H" & sysx11)
      sysxg = CInt("&H" & sysx12)
      sysxh = CInt("&H" & sysx13)
      Dim sysy1 As Integer
      sysy1 = sysxa + sysxb + sysxc + sysxd + sysxe + sysxf + sysxg + sysxh
      Do Until sysy1 <= 128
         sysy1 = sysy1 - 128
      Loop
      sysy1 = (128 - sysy1) Mod 128
      sysy = Hex(sysy1)
      If Len(sysy) = 1 Then
         sysy = "0" & sysy
      End If
      ' The seventh header byte here is 11 rather than the 12 used everywhere else. As in
      ' Button1_Click, the data bytes are the boxes' text as typed.
      sysxz = "F0 41 10 00 00 75 11 " & sysx6 & " " & sysx7 & " " & sysx8 & " " & sysx9 & " " & sysx10 & " " & sysx11 & " " & sysx12 & " " & sysx13 & " " & sysy & " F7"
      TextBox1.Text = sysxz
      FrmMain.Midilong()
   End Sub
End Class
