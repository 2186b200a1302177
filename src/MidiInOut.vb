Option Strict Off
Option Explicit On

''' <summary>
''' The MIDI layer: winmm.dll's MIDI in and out ports, the input buffers that collect sysex replies
''' for FrmMain.CmdShow, and the input path that feeds the mapper.
''' </summary>
Module MidiInOut
    ''' <summary>
    ''' Fields are laid out in declaration order, the default for a Structure.
    ''' Marshal.StructureToPtr copies this layout into the unmanaged header memory that every winmm
    ''' buffer call receives.
    ''' </summary>
    Public Structure MIDIHDR
        Public lpData As IntPtr
        Public dwBufferLength As Integer
        Public dwBytesRecorded As Integer
        ''' <summary>
        ''' OpenMidiPort stores the buffer's index here. MidiInCallback reads it back to find which
        ''' mHdrData entry the driver has just filled.
        ''' </summary>
        Public dwUser As IntPtr
        Public dwFlags As Integer
        Public lpNext As IntPtr
        Public reserved As IntPtr
        Public dwOffset As Integer
        ''' <summary>
        ''' The fixed count of 8 makes Marshal.SizeOf, and so mHdrSize, include the reserved tail of
        ''' the header.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public dwReserved() As IntPtr
    End Structure

    ''' <summary>
    ''' Ansi layout matches the midiInGetDevCapsA entry point declared below, so the name arrives as
    ''' single-byte text.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> Public Structure MIDIINCAPS
        Public wMid As Short
        Public wPid As Short
        Public vDriverVersion As Integer
        ''' <summary>
        ''' The name is held inline as 32 characters, and SetMidiDevice lists it as it stands.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public szPname As String
        Public dwSupport As Integer
    End Structure

    ''' <summary>
    ''' Ansi layout matches midiOutGetDevCapsA in the same way as MIDIINCAPS.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> Public Structure MIDIOUTCAPS
        Public wMid As Short
        Public wPid As Short
        Public vDriverVersion As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public szPname As String
        Public wTechnology As Short
        Public wVoices As Short
        Public wNotes As Short
        Public wChannelMask As Short
        Public dwSupport As Integer
    End Structure

    ''' <summary>One input buffer's bytes, pinned while the driver holds it.</summary>
    Public Structure SYXBUFFER
        ''' <summary>
        ''' OpenMidiPort gives the driver SYXSIZE as this array's length, so the array must already
        ''' hold at least SYXSIZE bytes.
        ''' </summary>
        Public SyxData() As Byte
    End Structure

    ''' <summary>Where one received sysex stands in SyxString, and the buffer it came in.</summary>
    Public Structure SYXVECTOR
        ''' <summary>
        ''' Index in SyxString of the message's first byte.
        ''' </summary>
        Public SyxStart As Integer
        ''' <summary>
        ''' Grows by each buffer's byte count while a sysex runs on across buffers.
        ''' </summary>
        Public SyxLength As Integer
        ''' <summary>
        ''' The index of the buffer that held the first part of the message. Later parts may arrive
        ''' in other buffers.
        ''' </summary>
        Public HdrCount As Integer
    End Structure

    ''' <summary>
    ''' Matches the parameters winmm passes to a function callback. mInProc holds one instance so
    ''' the pointer the driver keeps stays valid.
    ''' </summary>
    Public Delegate Sub MidiInProc(ByVal hMidiIn As IntPtr, ByVal wMsg As Integer, ByVal dwInstance As IntPtr, ByVal dwParam1 As IntPtr, ByVal dwParam2 As IntPtr)

    ''' <summary>
    ''' Tells midiInOpen that dwCallback is a function to call, not a window or event.
    ''' </summary>
    Private Const CALLBACK_FUNCTION As Integer = &H30000
    ''' <summary>
    ''' A short message. dwParam1 holds status and data bytes packed low byte first.
    ''' </summary>
    Private Const MIM_DATA As Integer = &H3C3
    ''' <summary>
    ''' A filled input buffer. dwParam1 points at its header.
    ''' </summary>
    Private Const MIM_LONGDATA As Integer = &H3C4
    ''' <summary>
    ''' midiOutUnprepareHeader returns this while the driver is still sending the buffer.
    ''' </summary>
    Private Const MIDIERR_STILLPLAYING As Integer = 65

    Declare Function midiInGetNumDevs Lib "winmm.dll" () As Integer
    Declare Function midiOutGetNumDevs Lib "winmm.dll" () As Integer
    ''' <summary>
    ''' Declare marshals strings as ANSI by default, which fits the A entry points and the Ansi caps
    ''' structures.
    ''' </summary>
    Declare Function midiInGetDevCaps Lib "winmm.dll" Alias "midiInGetDevCapsA" (ByVal uDeviceID As Integer, ByRef lpCaps As MIDIINCAPS, ByVal uSize As Integer) As Integer
    Declare Function midiOutGetDevCaps Lib "winmm.dll" Alias "midiOutGetDevCapsA" (ByVal uDeviceID As Integer, ByRef lpCaps As MIDIOUTCAPS, ByVal uSize As Integer) As Integer
    ''' <summary>
    ''' The delegate is marshalled as a function pointer. It stays callable only while the delegate
    ''' object lives, which is why the caller passes the mInProc field.
    ''' </summary>
    Declare Function midiInOpen Lib "winmm.dll" (ByRef hMidiIn As IntPtr, ByVal uDeviceID As Integer, ByVal dwCallback As MidiInProc, ByVal dwInstance As IntPtr, ByVal dwFlags As Integer) As Integer
    Declare Function midiInPrepareHeader Lib "winmm.dll" (ByVal hMidiIn As IntPtr, ByVal lpMidiInHdr As IntPtr, ByVal uSize As Integer) As Integer
    Declare Function midiInUnprepareHeader Lib "winmm.dll" (ByVal hMidiIn As IntPtr, ByVal lpMidiInHdr As IntPtr, ByVal uSize As Integer) As Integer
    Declare Function midiInAddBuffer Lib "winmm.dll" (ByVal hMidiIn As IntPtr, ByVal lpMidiInHdr As IntPtr, ByVal uSize As Integer) As Integer
    Declare Function midiInStart Lib "winmm.dll" (ByVal hMidiIn As IntPtr) As Integer
    Declare Function midiInReset Lib "winmm.dll" (ByVal hMidiIn As IntPtr) As Integer
    Declare Function midiInClose Lib "winmm.dll" (ByVal hMidiIn As IntPtr) As Integer
    Declare Function midiOutOpen Lib "winmm.dll" (ByRef hMidiOut As IntPtr, ByVal uDeviceID As Integer, ByVal dwCallback As IntPtr, ByVal dwInstance As IntPtr, ByVal dwFlags As Integer) As Integer
    Declare Function midiOutShortMsg Lib "winmm.dll" (ByVal hMidiOut As IntPtr, ByVal dwMsg As Integer) As Integer
    Declare Function midiOutPrepareHeader Lib "winmm.dll" (ByVal hMidiOut As IntPtr, ByVal lpMidiOutHdr As IntPtr, ByVal uSize As Integer) As Integer
    Declare Function midiOutLongMsg Lib "winmm.dll" (ByVal hMidiOut As IntPtr, ByVal lpMidiOutHdr As IntPtr, ByVal uSize As Integer) As Integer
    Declare Function midiOutUnprepareHeader Lib "winmm.dll" (ByVal hMidiOut As IntPtr, ByVal lpMidiOutHdr As IntPtr, ByVal uSize As Integer) As Integer
    Declare Function midiOutClose Lib "winmm.dll" (ByVal hMidiOut As IntPtr) As Integer

    ''' <summary>
    ''' Device IDs. SetMidiDevice lists devices from ID 0 upward, so combo item i is device ID i.
    ''' </summary>
    Public mDevIn As Integer
    Public mDevOut As Integer
    ''' <summary>
    ''' Set from the open results in OpenMidiPort. CloseMidiPort clears MidiOpenIn first, and the
    ''' callback checks it before touching buffers.
    ''' </summary>
    Public MidiOpenIn As Boolean
    Public MidiOpenOut As Boolean
    ''' <summary>
    ''' True only once every input buffer has been pinned, prepared and queued. CloseMidiPort frees
    ''' buffers only when it is set.
    ''' </summary>
    Public MidiAlloc As Boolean
    ''' <summary>
    ''' When on, MidiInShort puts each incoming short message at the top of TxtMidi.
    ''' </summary>
    Public TrackMidi As Boolean
    ''' <summary>
    ''' When on, the callback sends each received sysex buffer straight on to MIDI out.
    ''' </summary>
    Public PassSysex As Boolean
    ''' <summary>
    ''' Bytes per input buffer. The callback also keeps this much room free in SyxString before it
    ''' starts a new message.
    ''' </summary>
    Public SYXSIZE As Integer
    ''' <summary>
    ''' Highest buffer index, so NUMHDRS + 1 buffers are used. mHdrs and mHdrData must already have
    ''' that many entries, because OpenMidiPort resizes only mPins.
    ''' </summary>
    Public NUMHDRS As Integer
    ''' <summary>The input headers, in unmanaged memory the driver may hold.</summary>
    Public mHdrs() As IntPtr
    Public mHdrData() As SYXBUFFER
    ''' <summary>Every received sysex byte, one message after another.</summary>
    Public SyxString() As Byte
    ''' <summary>
    ''' Next free index in SyxString. It is reset to 0 on open and whenever the callback wraps.
    ''' </summary>
    Public SyxCount As Integer
    ''' <summary>
    ''' Last InVector entry in use. Entries start at 1, so entry 0 is never filled.
    ''' </summary>
    Public InCount As Integer
    ''' <summary>
    ''' Indices 0 to 1000. The wrap test resets InCount at 1000, so entries 1 to 1000 are used
    ''' before older ones are overwritten.
    ''' </summary>
    Public InVector(1000) As SYXVECTOR

    Private hMidiIn As IntPtr
    Private hMidiOut As IntPtr
    ''' <summary>
    ''' One pinned handle per SyxData array, so the garbage collector cannot move an array the
    ''' driver is writing into. CloseMidiPort frees them.
    ''' </summary>
    Private mPins() As GCHandle
    ''' <summary>
    ''' Captured by OpenMidiPort. Short messages are marshalled to this form's thread.
    ''' </summary>
    Private mMain As FrmMain
    ''' <summary>
    ''' Kept in a module field so the delegate outlives every callback the driver makes.
    ''' </summary>
    Private mInProc As MidiInProc = AddressOf MidiInCallback
    ''' <summary>
    ''' True while the last buffer ended without EOX, which tells the callback to append the next
    ''' buffer to the same InVector entry.
    ''' </summary>
    Private mSyxOpen As Boolean
    ''' <summary>
    ''' Passed as uSize to every header call and used as the size of each header allocation.
    ''' </summary>
    Private ReadOnly mHdrSize As Integer = Marshal.SizeOf(GetType(MIDIHDR))

    ''' <summary>
    ''' Sends one short message written in hex, two characters a byte from the left: "903C64" is
    ''' 90 3C 64, a short last byte as in "903C0" is 00, and a space stands for a leading zero.
    ''' </summary>
    Public Sub MidiSendShort(ByVal hex As String)
        ' The first pair becomes the low byte. For example, "903C64" gives &H643C90, the packing
        ' midiOutShortMsg expects.
        Dim msg As Integer = 0
        Dim i As Integer
        hex = hex.Replace(" ", "0")
        For i = 0 To 2
            ' A two-character string sends only the status byte, with both data bytes 0.
            ' Characters past the sixth are never read.
            If i * 2 < hex.Length Then
                msg = msg Or (Convert.ToInt32(Mid(hex, i * 2 + 1, 2), 16) << (8 * i))
            End If
        Next i
        midiOutShortMsg(hMidiOut, msg)
    End Sub

    ''' <summary>"F0 41 F7" becomes a string of one character a byte.</summary>
    Public Function hexListToString(ByVal hexList As String) As String
        Dim s As New System.Text.StringBuilder
        For Each b As String In hexList.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            s.Append(Chr(Convert.ToInt32(b, 16)))
        Next
        Return s.ToString
    End Function

    ''' <summary>Sends the first n bytes as one system-exclusive message.</summary>
    Public Sub MidiSendLong(ByVal bytes() As Byte, ByVal n As Integer)
        Dim hdr As New MIDIHDR
        ' Both the header and a copy of the data go into unmanaged memory, so the driver sees
        ' fixed addresses during the send.
        Dim pHdr As IntPtr = Marshal.AllocHGlobal(mHdrSize)
        hdr.lpData = Marshal.AllocHGlobal(n)
        hdr.dwBufferLength = n
        ' n must not exceed the length of bytes, or Marshal.Copy throws before anything is sent.
        hdr.dwBytesRecorded = n
        Marshal.Copy(bytes, 0, hdr.lpData, n)
        ' False because pHdr is newly allocated and holds no earlier structure to release.
        Marshal.StructureToPtr(hdr, pHdr, False)
        ' If preparing fails, nothing is sent, but both blocks are still freed below.
        If midiOutPrepareHeader(hMidiOut, pHdr, mHdrSize) = 0 Then
            midiOutLongMsg(hMidiOut, pHdr, mHdrSize)
            ' The long send can return before the data has gone out. Polling unprepare every
            ' millisecond makes this sub wait until it has, so the memory can be freed safely.
            Do While midiOutUnprepareHeader(hMidiOut, pHdr, mHdrSize) = MIDIERR_STILLPLAYING
                Threading.Thread.Sleep(1)
            Loop
        End If
        Marshal.FreeHGlobal(hdr.lpData)
        Marshal.FreeHGlobal(pHdr)
    End Sub

    ''' <summary>Lists the MIDI devices in FrmMain's InCombo and OutCombo.</summary>
    Public Sub SetMidiDevice()
        Dim i As Integer
        Dim inCaps As New MIDIINCAPS
        Dim outCaps As New MIDIOUTCAPS
        FrmMain.InCombo.Items.Clear()
        FrmMain.OutCombo.Items.Clear()
        ' With no devices the range is 0 To -1 and nothing is added.
        For i = 0 To midiInGetNumDevs() - 1
            ' inCaps is reused. Each call overwrites it before its name is added.
            midiInGetDevCaps(i, inCaps, Marshal.SizeOf(inCaps))
            FrmMain.InCombo.Items.Add(inCaps.szPname)
        Next i
        For i = 0 To midiOutGetNumDevs() - 1
            midiOutGetDevCaps(i, outCaps, Marshal.SizeOf(outCaps))
            FrmMain.OutCombo.Items.Add(outCaps.szPname)
        Next i
    End Sub

    ''' <summary>
    ''' Opens mDevIn and mDevOut, hands the NUMHDRS + 1 input buffers to the driver and starts
    ''' input. The window that opens the ports is the one the input path reaches.
    ''' </summary>
    Public Sub OpenMidiPort()
        Dim i As Integer
        Dim hdr As New MIDIHDR
        ' Closing first releases any earlier handles and buffers, so calling this again reopens
        ' cleanly.
        CloseMidiPort()
        mMain = FrmMain
        ' Counters restart at the front of SyxString, and any half-received sysex is dropped.
        InCount = 0
        SyxCount = 0
        mSyxOpen = False
        ' Output is opened with no callback, since the sends here do not rely on driver
        ' notifications.
        MidiOpenOut = midiOutOpen(hMidiOut, mDevOut, IntPtr.Zero, IntPtr.Zero, 0) = 0
        MidiOpenIn = midiInOpen(hMidiIn, mDevIn, mInProc, IntPtr.Zero, CALLBACK_FUNCTION) = 0
        ' If input fails, output may still be open. No buffers are allocated and MidiAlloc stays
        ' False.
        If Not MidiOpenIn Then Exit Sub
        ReDim mPins(NUMHDRS)
        For i = 0 To NUMHDRS
            ' Pinning gives the driver a stable address inside the managed array, so received
            ' bytes land directly in mHdrData(i).SyxData.
            mPins(i) = GCHandle.Alloc(mHdrData(i).SyxData, GCHandleType.Pinned)
            hdr.lpData = mPins(i).AddrOfPinnedObject
            hdr.dwBufferLength = SYXSIZE
            ' The index rides in dwUser so the callback can map a header back to its managed
            ' array.
            hdr.dwUser = New IntPtr(i)
            mHdrs(i) = Marshal.AllocHGlobal(mHdrSize)
            ' hdr is reused for every buffer. Only lpData and dwUser change between passes.
            Marshal.StructureToPtr(hdr, mHdrs(i), False)
            ' Each header must be prepared before midiInAddBuffer will accept it.
            midiInPrepareHeader(hMidiIn, mHdrs(i), mHdrSize)
            midiInAddBuffer(hMidiIn, mHdrs(i), mHdrSize)
        Next i
        MidiAlloc = True
        ' Input starts only after all buffers are queued, so the first sysex already has somewhere
        ' to land.
        midiInStart(hMidiIn)
    End Sub

    ''' <summary>Stops input, takes the buffers back and closes both ports.</summary>
    Public Sub CloseMidiPort()
        Dim i As Integer
        If MidiOpenIn Then
            ' Cleared before the reset, so buffers the driver hands back during midiInReset are
            ' not queued again by the callback.
            MidiOpenIn = False
            ' Reset returns every queued buffer as done, typically with zero bytes recorded, which
            ' the callback ignores.
            midiInReset(hMidiIn)
            If MidiAlloc Then
                For i = 0 To NUMHDRS
                    ' Each header is unprepared before its memory is freed and its array unpinned,
                    ' in that order.
                    midiInUnprepareHeader(hMidiIn, mHdrs(i), mHdrSize)
                    Marshal.FreeHGlobal(mHdrs(i))
                    mPins(i).Free()
                Next i
                MidiAlloc = False
            End If
            midiInClose(hMidiIn)
            hMidiIn = IntPtr.Zero
        End If
        ' Output is closed on its own test, so it is closed even when input never opened.
        If MidiOpenOut Then
            MidiOpenOut = False
            midiOutClose(hMidiOut)
            hMidiOut = IntPtr.Zero
        End If
    End Sub

    ''' <summary>
    ''' The driver's input callback, on its own thread. A sysex goes into SyxString and InVector
    ''' (a sysex split over buffers stays one entry) and its buffer back to the driver.
    ''' </summary>
    Private Sub MidiInCallback(ByVal hIn As IntPtr, ByVal wMsg As Integer, ByVal dwInstance As IntPtr, ByVal dwParam1 As IntPtr, ByVal dwParam2 As IntPtr)
        If wMsg = MIM_LONGDATA Then
            ' A managed copy of the header. Only dwBytesRecorded and dwUser are used from it.
            Dim hdr As MIDIHDR = Marshal.PtrToStructure(dwParam1, GetType(MIDIHDR))
            Dim n As Integer = hdr.dwBytesRecorded
            Dim idx As Integer = hdr.dwUser.ToInt32
            ' Returned buffers with no bytes, and anything arriving after close, are not
            ' re-queued.
            If n = 0 Or Not MidiOpenIn Then Exit Sub
            If Not mSyxOpen Then
                ' Wraps when InVector is full or a further full buffer might not fit. For example,
                ' with SYXSIZE 256 and UBound(SyxString) 4095, SyxCount 3900 gives 4156, so
                ' writing restarts at 0.
                If InCount >= UBound(InVector) Or SyxCount + SYXSIZE > UBound(SyxString) Then
                    InCount = 0
                    SyxCount = 0
                End If
                InCount += 1
                InVector(InCount).SyxStart = SyxCount
                InVector(InCount).SyxLength = 0
                InVector(InCount).HdrCount = idx
            End If
            ' Copies from the pinned managed array that the driver filled in place.
            Array.Copy(mHdrData(idx).SyxData, 0, SyxString, SyxCount, n)
            SyxCount += n
            InVector(InCount).SyxLength += n
            ' A buffer filled without a closing EOX leaves the message open, so the next buffer
            ' extends this entry.
            mSyxOpen = mHdrData(idx).SyxData(n - 1) <> EOX
            ' The send runs on the driver's thread and blocks there until MidiSendLong's polling
            ' ends.
            If PassSysex Then MidiSendLong(mHdrData(idx).SyxData, n)
            ' The same prepared header goes back to the driver, so each buffer is reused for the
            ' life of the port.
            midiInAddBuffer(hIn, dwParam1, mHdrSize)
        ElseIf wMsg = MIM_DATA And MidiOpenIn Then
            Try
                ' BeginInvoke runs MidiInShort on the form's thread. It throws
                ' InvalidOperationException when the form has no handle, and that message is then
                ' dropped.
                mMain.BeginInvoke(New Action(Of Integer)(AddressOf MidiInShort), dwParam1.ToInt32)
            Catch ex As InvalidOperationException
            End Try
        End If
    End Sub

    ''' <summary>
    ''' One short message from MIDI in, on the window's thread. It is learnt, shown when TrackMidi
    ''' is on and, while mapping is on, sent on by the grid's rows that take it (columns: 1 in
    ''' channel, 2 in number, 3 out channel, 4 out number, 5 on, 9 sysex mode).
    ''' </summary>
    Private Sub MidiInShort(ByVal msg As Integer)
        ' For example, &H643C91 gives st &H90, ch 2, d1 &H3C and d2 &H64.
        Dim st As Integer = msg And &HF0
        Dim ch As Integer = (msg And &HF) + 1
        Dim d1 As Integer = (msg >> 8) And &HFF
        Dim d2 As Integer = (msg >> 16) And &HFF
        Dim g As DataGridView = mMain.DataGridView1
        Dim row As Integer
        ' The learn values are set for every message, whether or not mapping is on.
        mMain.partlearn = ch
        mMain.data1learn = d1
        ' The newest message goes on top, ahead of the existing text.
        If TrackMidi Then mMain.TxtMidi.Text = String.Format("{0:X2} {1:X2} {2:X2}", msg And &HFF, d1, d2) & vbCrLf & mMain.TxtMidi.Text
        ' CheckBox14 gates all mapping. When it is off, only learning and display happen.
        If Not mMain.CheckBox14.Checked Then Exit Sub
        ' Every row whose column 1 matches is handled, so several rows can send for one incoming
        ' message. Row 0 is never read.
        For row = 1 To 29
            ' An empty cell gives 0 from Val, which never equals a channel of 1 to 16.
            If Val(g(1, row).Value) <> ch Then Continue For
            ' The grid holds channels 1 to 16, and the 0-based value is ORed into the status byte.
            Dim outCh As Integer = Val(g(3, row).Value) - 1
            Dim outNo As Integer = Val(g(4, row).Value)
            Dim isOn As Boolean = Val(g(5, row).Value) > 0
            Select Case row
                Case 1
                    ' Note number and velocity pass unchanged, and only the channel moves. For
                    ' example, 91 3C 64 with column 3 set to 5 goes out as 94 3C 64.
                    If isOn And (st = NOTE_OFF Or st = NOTE_ON) Then midiOutShortMsg(hMidiOut, st Or outCh Or d1 << 8 Or d2 << 16)
                Case 2 To 25
                    ' Rows 2 to 25 react only to the controller numbered in column 2 and send it
                    ' on renumbered to column 4.
                    If st = CONTROLLER_CHANGE And d1 = Val(g(2, row).Value) Then
                        If isOn Then midiOutShortMsg(hMidiOut, CONTROLLER_CHANGE Or outCh Or outNo << 8 Or d2 << 16)
                        ' Sysex mode does not depend on column 5, so a row can send sysex without
                        ' passing the controller on.
                        If Val(g(9, row).Value) > 0 Then
                            ' The incoming value d2 goes to the form for the row's column 6 cell.
                            ' CheckBox6 then chooses Sysex1 or Midilong to send.
                            mMain.SysexValue(New DataGridViewCellEventArgs(6, row), d2)
                            If mMain.CheckBox6.Checked Then mMain.Sysex1() Else mMain.Midilong()
                        End If
                    End If
                Case 26
                    ' Both data bytes of the bend pass unchanged.
                    If isOn And st = PITCH_BEND Then midiOutShortMsg(hMidiOut, PITCH_BEND Or outCh Or d1 << 8 Or d2 << 16)
                Case 27
                    ' Only a note-on for the column 2 note is turned into a controller numbered by
                    ' column 4, with the velocity as its value.
                    If isOn And st = NOTE_ON And d1 = Val(g(2, row).Value) Then midiOutShortMsg(hMidiOut, CONTROLLER_CHANGE Or outCh Or outNo << 8 Or d2 << 16)
                Case 28
                    ' Channel pressure carries one data byte, so d2 is not sent.
                    If isOn And st = CHANNEL_PRESSURE Then midiOutShortMsg(hMidiOut, CHANNEL_PRESSURE Or outCh Or d1 << 8)
                Case 29
                    ' Polyphonic pressure passes with key and pressure unchanged, and only the
                    ' channel changes.
                    If isOn And st = POLY_KEY_PRESS Then midiOutShortMsg(hMidiOut, POLY_KEY_PRESS Or outCh Or d1 << 8 Or d2 << 16)
            End Select
        Next row
    End Sub
End Module
