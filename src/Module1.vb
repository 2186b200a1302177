' Declares shared state and named MIDI numbers; no procedures run here. Module1 holds public
' arrays and scalars that any code in the project can read or write directly, so values persist
' between calls and no access is coordinated here. MIDCONST supplies status bytes, controller
' numbers, meta-event types and small state and command codes, so callers can build and compare
' MIDI data by name instead of raw hex. Option Strict Off lets the Object field and the Short,
' Integer and Long mixes convert implicitly at run time.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module Module1
    ''' <summary>
    ''' Arrays are declared by upper bound, so nnote through realo each hold 100001 elements,
    ''' indices 0 to 100000; all six share that bound, so one index is valid in every one of them.
    ''' </summary>
    Public nnote(100000) As Integer
    Public timeon(100000) As [Double]
    Public timeoff(100000) As [Double]
    ''' <summary>
    ''' Long is 64-bit here, unlike its Integer neighbours, so copying a flag value into them
    ''' narrows implicitly and throws OverflowException if it exceeds Integer range.
    ''' </summary>
    Public flag(100000) As Long
    Public keyk(100000) As Integer
    Public mnote(16) As Integer
    Public realo(100000) As Integer
    ''' <summary>
    ''' Four Double arrays of 500001 elements each, about 4 MB apiece, allocated when the module is
    ''' first accessed whether or not they are used.
    ''' </summary>
    Public seqm(500000) As [Double]
    Public seqx(500000) As [Double]
    Public seqy(500000) As [Double]
    Public seqstart(500000) As [Double]
    ''' <summary>
    ''' A bound of 128 gives indices 0 to 128, so any 7-bit MIDI data value from 0 to 127 is a valid
    ''' index.
    ''' </summary>
    Public levelprev(128) As Single
    Public undo1(128) As Single
    Public ccmap As Short
    Public chnlmap As Short
    Public valuemap As Short
    Public noteno As Short
    Public volum As Short
    Public sxstring As String
    Public sysxa As Integer
    Public sysxb As Integer
    Public sysxc As Integer
    Public sysxd As Integer
    Public sysxe As Integer
    Public sysxf As Integer
    Public sysxg As Integer
    Public sysxh As Integer
    Public sysxc1 As Integer
    Public sysxc1string As String
    Public sysxz As String
    Public adatarow As Integer
    Public adatarow1 As Integer
    Public adatarow2 As Integer
    Public mshstr As String
    Public v As Integer
    Public nn As Integer
    Public tunenote As String
    Public red As Integer, green As Integer, blue As Integer
    Public hue As Double, satur As Double, lumin As Double
    Public countter As Double, xmax As Double, Xmin As Double, ymax As Double, Ymin As Double
    Public ix As Integer, iy As Integer, tx As Integer, ty As Integer, bbbb As Integer
    Public aa As Integer, bb As Integer, cc As Integer, dd As Integer, aaa As Integer, bbb As Integer, ccc As Integer, ddd As Integer
    Public x As Integer, y As Integer
    Public save1 As String, save2 As String
    Public noteleng As Long, noteoffleng As Long
    Public seqnote1 As Integer
    Public xcord As Double, ycord As Double
    ''' <summary>
    ''' Declared As Object, so member access on it is late-bound and resolved only at run time,
    ''' which Option Strict Off permits.
    ''' </summary>
    Public drawflag1 As Integer, sysexdumpglobvar As Object
    Public seqno As Integer, noteonn As Integer
End Module

Module MIDCONST
    ''' <summary>
    ''' Each code group below starts from zero and values repeat across groups, so a code means
    ''' something only next to the group it is compared against.
    ''' </summary>
    Public Const MIDISTATE_CLOSED As Short = 0
    Public Const MIDISTATE_OPEN As Short = 1
    Public Const MIDISTATE_STARTED As Short = 2
    Public Const MIDISTATE_STOPPED As Short = 3
    Public Const MIDISTATE_PAUSED As Short = 4

    Public Const MIDIOUT_NONE As Short = 0
    Public Const MIDIOUT_OPEN As Short = 1
    Public Const MIDIOUT_CLOSE As Short = 2
    Public Const MIDIOUT_RESET As Short = 3
    Public Const MIDIOUT_START As Short = 4
    Public Const MIDIOUT_STOP As Short = 5
    Public Const MIDIOUT_QUEUE As Short = 6
    Public Const MIDIOUT_SEND As Short = 7
    Public Const MIDIOUT_TIMER As Short = 8
    Public Const MIDIOUT_PAUSE As Short = 9

    Public Const MIDIIN_NONE As Short = 0
    Public Const MIDIIN_OPEN As Short = 1
    Public Const MIDIIN_CLOSE As Short = 2
    Public Const MIDIIN_RESET As Short = 3
    Public Const MIDIIN_START As Short = 4
    Public Const MIDIIN_STOP As Short = 5
    Public Const MIDIIN_REMOVE As Short = 6

    ''' <summary>
    ''' These reuse 0 to 3 from the MIDIOUT command codes above, so a device type cannot be told
    ''' apart from a command by its value alone.
    ''' </summary>
    Public Const MIDIOUT_PORT As Short = 0
    Public Const MIDIOUT_SQUARESYNTH As Short = 1
    Public Const MIDIOUT_FMSYNTH As Short = 2
    Public Const MIDIOUT_MIDIMAPPER As Short = 3

    Public Const MIDIFILE_NONE As Short = 0
    Public Const MIDIFILE_OPEN As Short = 1
    Public Const MIDIFILE_CLOSE As Short = 2
    Public Const MIDIFILE_CREATE As Short = 3
    Public Const MIDIFILE_SAVE As Short = 4
    Public Const MIDIFILE_CLEAR As Short = 5
    Public Const MIDIFILE_INSERT_MESSAGE As Short = 6
    Public Const MIDIFILE_MODIFY_MESSAGE As Short = 7
    Public Const MIDIFILE_DELETE_MESSAGE As Short = 8
    Public Const MIDIFILE_INSERT_TRACK As Short = 9
    Public Const MIDIFILE_DELETE_TRACK As Short = 10
    Public Const MIDIFILE_SAVE_AS As Short = 11

    ' Meta Event Types
    Public Const META As Integer = &HFF

    ''' <summary>
    ''' In a Standard MIDI File a meta event is META followed by one of these type bytes, for
    ''' example FF 51 for a tempo change.
    ''' </summary>
    Public Const META_SEQUENCE_NUMBER As Integer = &H0
    Public Const META_TEXT As Integer = &H1
    Public Const META_COPYRIGHT As Integer = &H2
    Public Const META_NAME As Integer = &H3
    Public Const META_INST_NAME As Integer = &H4
    Public Const META_LYRIC As Integer = &H5
    Public Const META_MARKER As Integer = &H6
    Public Const META_CUE_POINT As Integer = &H7
    Public Const META_CHAN_PREFIX As Integer = &H20
    Public Const META_EOT As Integer = &H2F             ' End Of Track
    Public Const META_TEMPO As Integer = &H51
    Public Const META_SMPTE_OFFSET As Integer = &H54
    Public Const META_TIME_SIG As Integer = &H58
    Public Const META_KEY_SIG As Integer = &H59
    Public Const META_SEQ_SPECIFIC As Integer = &H7F

    'Filtering constants

    Public Const FILTER_MTC As Integer = &HF1        'MIDI Time Code Quarter Frame - 241
    Public Const FILTER_SNGPTR As Integer = &HF2    'Song Position Pointer - 242
    Public Const FILTER_SNGSEL As Integer = &HF3    'Song Select - 243
    Public Const FILTER_F4 As Integer = &HF4        'undefined - 244
    Public Const FILTER_F5 As Integer = &HF5        'undefined - 245
    Public Const FILTER_TUNE As Integer = &HF6        'Tune Request - 246
    Public Const FILTER_CLOCK As Integer = &HF8        'Clock - 248
    Public Const FILTER_F9 As Integer = &HF9        'undefined - 249
    Public Const FILTER_START As Integer = &HFA        'Start - 250
    Public Const FILTER_CONT As Integer = &HFB        'Continue - 251
    Public Const FILTER_STOP As Integer = &HFC        'Stop - 252
    Public Const FILTER_FD As Integer = &HFD        'undefined - 253
    Public Const FILTER_ACTIVE_SENSE As Integer = &HFE        'Active Sense - 254
    ''' <summary>
    ''' &amp;HFF is also META above; in a file it starts a meta event, while on a live port it is
    ''' System Reset.
    ''' </summary>
    Public Const FILTER_RESET As Integer = &HFF        'reset from Sys Ex - 255
    ' MIDI Channel Voice Messages
    Public Const NOTE_OFF As Short = &H80S
    ''' <summary>
    ''' These statuses carry the channel in the low nibble, so a message is built by Or-ing a
    ''' zero-based channel: NOTE_ON Or 2 gives &amp;H92, channel 3.
    ''' </summary>
    Public Const NOTE_ON As Short = &H90S
    Public Const POLY_KEY_PRESS As Short = &HA0S
    Public Const CONTROLLER_CHANGE As Short = &HB0S
    Public Const PROGRAM_CHANGE As Short = &HC0S
    Public Const CHANNEL_PRESSURE As Short = &HD0S
    Public Const PITCH_BEND As Short = &HE0S

    ' MIDI Common Voice Messages
    Public Const SYSEX As Short = &HF0S
    Public Const MTC_QFRAME As Short = &HF1S
    ''' <summary>
    ''' EOX closes a message opened by SYSEX, so system-exclusive data runs from &amp;HF0 through
    ''' &amp;HF7.
    ''' </summary>
    Public Const EOX As Short = &HF7S
    Public Const MIDI_CLOCK As Short = &HF8S
    Public Const MIDI_START As Short = &HFAS
    Public Const MIDI_CONTINUE As Short = &HFBS
    Public Const MIDI_STOP As Short = &HFCS

    'MIDI Controller Change messages
    Public Const MOD_WHEEL As Short = &H1S
    ''' <summary>
    ''' Controller numbers are the first data byte after a CONTROLLER_CHANGE status; for example B0
    ''' 07 64 sets MAIN_VOLUME on channel 1 to 100.
    ''' </summary>
    Public Const BREATH_CONTROLLER As Short = &H2S
    Public Const FOOT_CONTROLLER As Short = &H4S
    Public Const PORTAMENTO_TIME As Short = &H5S
    Public Const MAIN_VOLUME As Short = &H7S
    Public Const BALANCE As Short = &H8S
    Public Const PAN As Short = &HAS
    Public Const EXPRESS_CONTROLLER As Short = &HBS
    Public Const DAMPER_PEDAL As Short = &H40S
    Public Const PORTAMENTO As Short = &H41S
    Public Const SOSTENUTO As Short = &H42S
    Public Const SOFT_PEDAL As Short = &H43S
    Public Const HOLD_2 As Short = &H45S
    Public Const EXTERNAL_FX_DEPTH As Short = &H5BS
    Public Const TREMELO_DEPTH As Short = &H5CS
    Public Const CHORUS_DEPTH As Short = &H5DS
    Public Const DETUNE_DEPTH As Short = &H5ES
    Public Const PHASER_DEPTH As Short = &H5FS
    Public Const DATA_INCREMENT As Short = &H60S
    Public Const DATA_DECREMENT As Short = &H61S

    ''' <summary>
    ''' Sixteen matches the four-bit channel field of a status byte, channels 0 to 15.
    ''' </summary>
    Public Const TOTAL_MIDI_CHANNELS As Short = 16
End Module
