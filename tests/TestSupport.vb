<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the stand-in's two files, the started main window with its ports open,
''' and answering the dialogs that Mono shows as managed forms.
''' </summary>
Friend Module TestSupport
    ''' <summary>Every message the stand-in received, one hex line each ("90 3C 64").</summary>
    Public ReadOnly OutFile As String = Path.Combine(Path.GetTempPath(), "winmm-out-" & Process.GetCurrentProcess().Id & ".txt")
    ''' <summary>Lines written here reach the program as MIDI input.</summary>
    Public ReadOnly InFile As String = Path.Combine(Path.GetTempPath(), "winmm-in-" & Process.GetCurrentProcess().Id & ".txt")

    ''' <summary>The program's default instances of its windows (My.Forms), one set a thread.</summary>
    Public ReadOnly Property Forms As Global.RD2000.My.MyProject.MyForms
        Get
            Return Global.RD2000.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Starts the main window as the program does and opens the stand-in's ports with the Open button.</summary>
    Public Function StartMain() As FrmMain
        Environment.SetEnvironmentVariable("WINMM_STUB_OUT", OutFile)
        Environment.SetEnvironmentVariable("WINMM_STUB_IN", InFile)
        If Not File.Exists(InFile) Then File.WriteAllText(InFile, "")
        Dim f As FrmMain = Forms.FrmMain
        f.Show()
        Application.DoEvents()
        f.InCombo.SelectedIndex = 0
        f.OutCombo.SelectedIndex = 0
        f.cmdOpenMidi.PerformClick()
        ClearSent()
        Return f
    End Function

    ''' <summary>Closes every open window, the main window last, so the next test starts anew.</summary>
    Public Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
            f.Close()
        Next
        Application.DoEvents()
    End Sub

    Public Sub ClearSent()
        File.WriteAllText(OutFile, "")
    End Sub

    Public Function Sent() As String()
        If Not File.Exists(OutFile) Then Return New String() {}
        Return File.ReadAllLines(OutFile)
    End Function

    ''' <summary>Stores data in the stand-in by a DT1 with a good checksum, then forgets that it was sent.</summary>
    Public Sub Store(address As String, data As String)
        Dim bytes = (address & " " & data).Split(" "c).Select(Function(b) Convert.ToInt32(b, 16)).ToList()
        Dim sum = (128 - bytes.Sum() Mod 128) Mod 128
        Dim msg = New Integer() {&HF0, &H41, &H10, 0, 0, &H75, &H12}.Concat(bytes).Concat({sum, &HF7}).Select(Function(b) CByte(b)).ToArray()
        MidiInOut.MidiSendLong(msg, msg.Length)
        ClearSent()
    End Sub

    ''' <summary>Plays the instrument or a controller: the line reaches the program as MIDI input.</summary>
    Public Sub Play(hexLine As String)
        File.AppendAllText(InFile, hexLine & vbLf)
    End Sub

    ''' <summary>Lets the window work until the condition holds, five seconds at most.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional ms As Integer = 5000) As Boolean
        Dim until = DateTime.Now.AddMilliseconds(ms)
        Do Until condition()
            If DateTime.Now > until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>Raises a control's event as the user would, by its protected OnX method: Raise(b, "OnMouseDown", args).</summary>
    Public Sub Raise(control As Object, onMethod As String, args As EventArgs)
        control.GetType().GetMethod(onMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(control, {args})
    End Sub

    ''' <summary>
    ''' Runs the action, and answers each dialog it opens with the handler, which gets the dialog's
    ''' form. Returns the texts of the message boxes that were shown.
    ''' </summary>
    Public Function WithDialogs(action As Action, Optional handler As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim before = Application.OpenForms.Cast(Of Form).ToList()
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form).Except(before).ToList()
                                   If Not f.Modal Then Continue For
                                   Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                   If field IsNot Nothing Then
                                       texts.Add(CStr(field.GetValue(f)))
                                       f.Close()
                                   ElseIf handler IsNot Nothing Then
                                       handler(f)
                                   Else
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Answers an open or save file dialog with the file name; Mono's dialog starts on the desktop folder.</summary>
    Public Function FileAnswer(fileName As String) As Action(Of Form)
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        Return Sub(f)
                   Dim name = f.Controls.OfType(Of ComboBox).Where(Function(c) c.GetType() Is GetType(ComboBox)).OrderBy(Function(c) c.Top).First()
                   name.Text = fileName
                   Dim ok = f.Controls.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save")
                   f.BeginInvoke(New Action(AddressOf ok.PerformClick))
               End Sub
    End Function
End Module
