Partial Public Class proglib
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills the bank, number and group pickers, then parses the built-in tone table into the
    ''' grid with one record per row and six fields per record. The grid must have at least six
    ''' columns, or the indexer below throws. The fifteen bank letters times twenty numbers give
    ''' the 300 records the parser expects.
    ''' </summary>
    Private Sub proglib_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'COMBOBOXの設定
        ComboBox1.Items.Add("A")
        ' The letters run A to O in the table's bank order, so ComboBox1.SelectedIndex equals the
        ' bank index of the record formula below, with A at 0 and O at 14. Combined with
        ' ComboBox2's index, record k = bank index × 20 + number index + 1, and because row 1
        ' holds A1, k is also the grid row. For example, G with "09" gives 6 × 20 + 8 + 1 = 129,
        ' the row that holds G9.
        ComboBox1.Items.Add("B")
        ComboBox1.Items.Add("C")
        ComboBox1.Items.Add("D")
        ComboBox1.Items.Add("E")
        ComboBox1.Items.Add("F")
        ComboBox1.Items.Add("G")
        ComboBox1.Items.Add("H")
        ComboBox1.Items.Add("I")
        ComboBox1.Items.Add("J")
        ComboBox1.Items.Add("K")
        ComboBox1.Items.Add("L")
        ComboBox1.Items.Add("M")
        ComboBox1.Items.Add("N")
        ComboBox1.Items.Add("O")

        ' Numbers are two-digit strings here, but the table stores them without a leading zero
        ' ("1", not "01").
        ComboBox2.Items.Add("01")
        ' The entries run from index 0 ("01") to index 19 ("20"), so the index plus one is the
        ' stored number. The picker text matches the stored field as a plain string only for "10"
        ' to "20", because "05" differs from "5". Comparing the picker index plus one, or the
        ' numeric value of the text, matches all twenty.
        ComboBox2.Items.Add("02")
        ComboBox2.Items.Add("03")
        ComboBox2.Items.Add("04")
        ComboBox2.Items.Add("05")
        ComboBox2.Items.Add("06")
        ComboBox2.Items.Add("07")
        ComboBox2.Items.Add("08")
        ComboBox2.Items.Add("09")
        ComboBox2.Items.Add("10")
        ComboBox2.Items.Add("11")
        ComboBox2.Items.Add("12")
        ComboBox2.Items.Add("13")
        ComboBox2.Items.Add("14")
        ComboBox2.Items.Add("15")
        ComboBox2.Items.Add("16")
        ComboBox2.Items.Add("17")
        ComboBox2.Items.Add("18")
        ComboBox2.Items.Add("19")
        ComboBox2.Items.Add("20")

        ' This picker gets eight entries, "1" to "8", so index i gives the value i + 1. No field
        ' of the tone table below matches this picker, and this method does not read it again
        ' after filling it.
        ComboBox3.Items.Add("1")
        ComboBox3.Items.Add("2")
        ComboBox3.Items.Add("3")
        ComboBox3.Items.Add("4")
        ComboBox3.Items.Add("5")
        ComboBox3.Items.Add("6")
        ComboBox3.Items.Add("7")
        ComboBox3.Items.Add("8")

        ' These two class-level values are set here, before the table is parsed. This method does
        ' not read either of them later, so nothing in the parsing below depends on them.
        sysxc1 = 32
        adatarow2 = 1


        ' Each record is bank letter, number, name, two bank values and a program number, and
        ' every field ends in a comma. Records are joined by CRLF. A name must not contain a
        ' comma, because one would split the name across two columns and shift the rest of the
        ' record.
        Dim toneList As String
        ' Records run in order from A1 to O20, so record k = bank index × 20 + number, with A
        ' = 0. The program number is (k − 1) Mod 128 + 1 and the middle value is 64 + (k − 1)
        ' \ 128. For example, G9 is k = 129, giving 84,65,1, and O20 is k = 300, giving
        ' 84,66,44.
        toneList = "A,1,Solo Jazz Grand,84,64,1," & vbCrLf &
            "A,2,Honest EP Trem,84,64,2," & vbCrLf &
            "A,3,FC1 Cry Wah Clav,84,64,3," & vbCrLf &
            "A,4,Piano + ChoirPad,84,64,4," & vbCrLf &
            "A,5,Tine EP Menu,84,64,5," & vbCrLf &
            "A,6,1979 Envelope EP,84,64,6," & vbCrLf &
            "A,7,1975 Flanger EP,84,64,7," & vbCrLf &
            "A,8,Studio A Grand,84,64,8," & vbCrLf &
            "A,9,Phaser Bright EP,84,64,9," & vbCrLf &
            "A,10,1975 EP Burner,84,64,10," & vbCrLf &
            "A,11,1975 Soul Ballad,84,64,11," & vbCrLf &
            "A,12,Init,84,64,12," & vbCrLf &
            "A,13,Init,84,64,13," & vbCrLf &
            "A,14,Init,84,64,14," & vbCrLf &
            "A,15,Init,84,64,15," & vbCrLf &
            "A,16,Init,84,64,16," & vbCrLf &
            "A,17,Init,84,64,17," & vbCrLf &
            "A,18,Init,84,64,18," & vbCrLf &
            "A,19,Init,84,64,19," & vbCrLf &
            "A,20,Init,84,64,20," & vbCrLf &
            "B,1,1975 Phased EP,84,64,21," & vbCrLf &
            "B,2,1979 Sp Echo EP,84,64,22," & vbCrLf &
            "B,3,Resonant Grand,84,64,23," & vbCrLf &
            "B,4,1975 M-Phaser EP,84,64,24," & vbCrLf &
            "B,5,1975 UNI-V EP,84,64,25," & vbCrLf &
            "B,6,Norwegian Grand,84,64,26," & vbCrLf &
            "B,7,SR Tine 1979,84,64,27," & vbCrLf &
            "B,8,SR Tine 1975,84,64,28," & vbCrLf &
            "B,9,DEMO Stage Grand,84,64,29," & vbCrLf &
            "B,10,DEMO 1975 Tine,84,64,30," & vbCrLf &
            "B,11,DEMO 1979 Tine,84,64,31," & vbCrLf &
            "B,12,Init,84,64,32," & vbCrLf &
            "B,13,Init,84,64,33," & vbCrLf &
            "B,14,Init,84,64,34," & vbCrLf &
            "B,15,Init,84,64,35," & vbCrLf &
            "B,16,Init,84,64,36," & vbCrLf &
            "B,17,Init,84,64,37," & vbCrLf &
            "B,18,Init,84,64,38," & vbCrLf &
            "B,19,Init,84,64,39," & vbCrLf &
            "B,20,Init,84,64,40," & vbCrLf &
            "C,1,Piano + Strings,84,64,41," & vbCrLf &
            "C,2,MFX Tine EP Menu,84,64,42," & vbCrLf &
            "C,3,Funky Keys Split,84,64,43," & vbCrLf &
            "C,4,Nice SA E.Piano,84,64,44," & vbCrLf &
            "C,5,an old Friend...,84,64,45," & vbCrLf &
            "C,6,Piano + FM EP,84,64,46," & vbCrLf &
            "C,7,R&B Tine EP Set,84,64,47," & vbCrLf &
            "C,8,Bs+Ride / Grand,84,64,48," & vbCrLf &
            "C,9,Init,84,64,49," & vbCrLf &
            "C,10,Init,84,64,50," & vbCrLf &
            "C,11,Init,84,64,51," & vbCrLf &
            "C,12,Init,84,64,52," & vbCrLf &
            "C,13,Init,84,64,53," & vbCrLf &
            "C,14,Init,84,64,54," & vbCrLf &
            "C,15,Init,84,64,55," & vbCrLf &
            "C,16,Init,84,64,56," & vbCrLf &
            "C,17,Init,84,64,57," & vbCrLf &
            "C,18,Init,84,64,58," & vbCrLf &
            "C,19,Init,84,64,59," & vbCrLf &
            "C,20,Init,84,64,60," & vbCrLf &
            "D,1,Isn't she ...?,84,64,61," & vbCrLf &
            "D,2,SlapBs/TWahClav,84,64,62," & vbCrLf &
            "D,3,Maze of Love,84,64,63," & vbCrLf &
            "D,4,Silver Top Menu,84,64,64," & vbCrLf &
            "D,5,1978 ElectricPNO,84,64,65," & vbCrLf &
            "D,6,StarDust Fantasy,84,64,66," & vbCrLf &
            "D,7,RvrsPno & Pad,84,64,67," & vbCrLf &
            "D,8,Telephone Piano,84,64,68," & vbCrLf &
            "D,9,Init,84,64,69," & vbCrLf &
            "D,10,Init,84,64,70," & vbCrLf &
            "D,11,Init,84,64,71," & vbCrLf &
            "D,12,Init,84,64,72," & vbCrLf &
            "D,13,Init,84,64,73," & vbCrLf &
            "D,14,Init,84,64,74," & vbCrLf &
            "D,15,Init,84,64,75," & vbCrLf &
            "D,16,Init,84,64,76," & vbCrLf &
            "D,17,Init,84,64,77," & vbCrLf &
            "D,18,Init,84,64,78," & vbCrLf &
            "D,19,Init,84,64,79," & vbCrLf &
            "D,20,Init,84,64,80," & vbCrLf &
            "E,1,Small Jazz Club,84,64,81," & vbCrLf &
            "E,2,Rock Organ,84,64,82," & vbCrLf &
            "E,3,R&B Ballad,84,64,83," & vbCrLf &
            "E,4,Dyno EP Menu,84,64,84," & vbCrLf &
            "E,5,Healing Piano,84,64,85," & vbCrLf &
            "E,6,E.Bass /OrganFst,84,64,86," & vbCrLf &
            "E,7,CmpPno/AnalogStr,84,64,87," & vbCrLf &
            "E,8,DEMO Concert Grd,84,64,88," & vbCrLf &
            "E,9,Init,84,64,89," & vbCrLf &
            "E,10,Init,84,64,90," & vbCrLf &
            "E,11,Init,84,64,91," & vbCrLf &
            "E,12,Init,84,64,92," & vbCrLf &
            "E,13,Init,84,64,93," & vbCrLf &
            "E,14,Init,84,64,94," & vbCrLf &
            "E,15,Init,84,64,95," & vbCrLf &
            "E,16,Init,84,64,96," & vbCrLf &
            "E,17,Init,84,64,97," & vbCrLf &
            "E,18,Init,84,64,98," & vbCrLf &
            "E,19,Init,84,64,99," & vbCrLf &
            "E,20,Init,84,64,100," & vbCrLf &
            "F,1,Dist L-Org,84,64,101," & vbCrLf &
            "F,2,Rox Collection,84,64,102," & vbCrLf &
            "F,3,Wafting Piano,84,64,103," & vbCrLf &
            "F,4,Garbage EP,84,64,104," & vbCrLf &
            "F,5,Dream Keys,84,64,105," & vbCrLf &
            "F,6,E.Bass /OrganSlw,84,64,106," & vbCrLf &
            "F,7,SuperLight Piano,84,64,107," & vbCrLf &
            "F,8,DEMO Tine EP,84,64,108," & vbCrLf &
            "F,9,Init,84,64,109," & vbCrLf &
            "F,10,Init,84,64,110," & vbCrLf &
            "F,11,Init,84,64,111," & vbCrLf &
            "F,12,Init,84,64,112," & vbCrLf &
            "F,13,Init,84,64,113," & vbCrLf &
            "F,14,Init,84,64,114," & vbCrLf &
            "F,15,Init,84,64,115," & vbCrLf &
            "F,16,Init,84,64,116," & vbCrLf &
            "F,17,Init,84,64,117," & vbCrLf &
            "F,18,Init,84,64,118," & vbCrLf &
            "F,19,Init,84,64,119," & vbCrLf &
            "F,20,Init,84,64,120," & vbCrLf &
            "G,1,FC1 PedalWahClav,84,64,121," & vbCrLf &
            "G,2,TransistorOrgans,84,64,122," & vbCrLf &
            "G,3,BrightRainyWaltz,84,64,123," & vbCrLf &
            "G,4,E.Bass/RockPiano,84,64,124," & vbCrLf &
            "G,5,WaterRing Piano,84,64,125," & vbCrLf &
            "G,6,DynoEP /SoloLead,84,64,126," & vbCrLf &
            "G,7,DEMO ToneColor 1,84,64,127," & vbCrLf &
            "G,8,DEMO ToneColor 2,84,64,128," & vbCrLf &
            "G,9,Init,84,65,1," & vbCrLf &
            "G,10,Init,84,65,2," & vbCrLf &
            "G,11,Init,84,65,3," & vbCrLf &
            "G,12,Init,84,65,4," & vbCrLf &
            "G,13,Init,84,65,5," & vbCrLf &
            "G,14,Init,84,65,6," & vbCrLf &
            "G,15,Init,84,65,7," & vbCrLf &
            "G,16,Init,84,65,8," & vbCrLf &
            "G,17,Init,84,65,9," & vbCrLf &
            "G,18,Init,84,65,10," & vbCrLf &
            "G,19,Init,84,65,11," & vbCrLf &
            "G,20,Init,84,65,12," & vbCrLf &
            "H,1,Reed EP Menu,84,65,13," & vbCrLf &
            "H,2,History of Tine,84,65,14," & vbCrLf &
            "H,3,Symphonic Grand,84,65,15," & vbCrLf &
            "H,4,LA Brass Rock,84,65,16," & vbCrLf &
            "H,5,E.Bass/RockOrgan,84,65,17," & vbCrLf &
            "H,6,Re:Milian ScPno,84,65,18," & vbCrLf &
            "H,7,DEMO Upright Pno,84,65,19," & vbCrLf &
            "H,8,DEMO SA Piano,84,65,20," & vbCrLf &
            "H,9,Init,84,65,21," & vbCrLf &
            "H,10,Init,84,65,22," & vbCrLf &
            "H,11,Init,84,65,23," & vbCrLf &
            "H,12,Init,84,65,24," & vbCrLf &
            "H,13,Init,84,65,25," & vbCrLf &
            "H,14,Init,84,65,26," & vbCrLf &
            "H,15,Init,84,65,27," & vbCrLf &
            "H,16,Init,84,65,28," & vbCrLf &
            "H,17,Init,84,65,29," & vbCrLf &
            "H,18,Init,84,65,30," & vbCrLf &
            "H,19,Init,84,65,31," & vbCrLf &
            "H,20,Init,84,65,32," & vbCrLf &
            "I,1,Bright FM EP,84,65,33," & vbCrLf &
            "I,2,Piano + SA EP,84,65,34," & vbCrLf &
            "I,3,Piano + Choir,84,65,35," & vbCrLf &
            "I,4,TW-Org w/ LHBass,84,65,36," & vbCrLf &
            "I,5,+StrgsVelo>High1,84,65,37," & vbCrLf &
            "I,6,FranDoll ScPiano,84,65,38," & vbCrLf &
            "I,7,DEMO JD Piano,84,65,39," & vbCrLf &
            "I,8,DEMO Reed EP,84,65,40," & vbCrLf &
            "I,9,Init,84,65,41," & vbCrLf &
            "I,10,Init,84,65,42," & vbCrLf &
            "I,11,Init,84,65,43," & vbCrLf &
            "I,12,Init,84,65,44," & vbCrLf &
            "I,13,Init,84,65,45," & vbCrLf &
            "I,14,Init,84,65,46," & vbCrLf &
            "I,15,Init,84,65,47," & vbCrLf &
            "I,16,Init,84,65,48," & vbCrLf &
            "I,17,Init,84,65,49," & vbCrLf &
            "I,18,Init,84,65,50," & vbCrLf &
            "I,19,Init,84,65,51," & vbCrLf &
            "I,20,Init,84,65,52," & vbCrLf &
            "J,1,Tron Split,84,65,53," & vbCrLf &
            "J,2,Piano + Pad,84,65,54," & vbCrLf &
            "J,3,Misty as Last.Bs,84,65,55," & vbCrLf &
            "J,4,SA Piano Menu,84,65,56," & vbCrLf &
            "J,5,E.Bass / Tine EP,84,65,57," & vbCrLf &
            "J,6,Grand Piano Menu,84,65,58," & vbCrLf &
            "J,7,DEMO Tremolo EP,84,65,59," & vbCrLf &
            "J,8,DEMO SA E.Piano,84,65,60," & vbCrLf &
            "J,9,Init,84,65,61," & vbCrLf &
            "J,10,Init,84,65,62," & vbCrLf &
            "J,11,Init,84,65,63," & vbCrLf &
            "J,12,Init,84,65,64," & vbCrLf &
            "J,13,Init,84,65,65," & vbCrLf &
            "J,14,Init,84,65,66," & vbCrLf &
            "J,15,Init,84,65,67," & vbCrLf &
            "J,16,Init,84,65,68," & vbCrLf &
            "J,17,Init,84,65,69," & vbCrLf &
            "J,18,Init,84,65,70," & vbCrLf &
            "J,19,Init,84,65,71," & vbCrLf &
            "J,20,Init,84,65,72," & vbCrLf &
            "K,1,Too Deep Delay!,84,65,73," & vbCrLf &
            "K,2,JD Piano Menu,84,65,74," & vbCrLf &
            "K,3,SA Piano Layer,84,65,75," & vbCrLf &
            "K,4,WitchOfMilkyWay,84,65,76," & vbCrLf &
            "K,5,+StrgsVelo>High2,84,65,77," & vbCrLf &
            "K,6,Wedding,84,65,78," & vbCrLf &
            "K,7,SynPad/TwinBrass,84,65,79," & vbCrLf &
            "K,8,DEMO FM E.Piano ,84,65,80," & vbCrLf &
            "K,9,Init,84,65,81," & vbCrLf &
            "K,10,Init,84,65,82," & vbCrLf &
            "K,11,Init,84,65,83," & vbCrLf &
            "K,12,Init,84,65,84," & vbCrLf &
            "K,13,Init,84,65,85," & vbCrLf &
            "K,14,Init,84,65,86," & vbCrLf &
            "K,15,Init,84,65,87," & vbCrLf &
            "K,16,Init,84,65,88," & vbCrLf &
            "K,17,Init,84,65,89," & vbCrLf &
            "K,18,Init,84,65,90," & vbCrLf &
            "K,19,Init,84,65,91," & vbCrLf &
            "K,20,Init,84,65,92," & vbCrLf &
            "L,1,SynthBrass Ens,84,65,93," & vbCrLf &
            "L,2,Sweet House Set,84,65,94," & vbCrLf &
            "L,3,Electro Split,84,65,95," & vbCrLf &
            "L,4,4-Space Ballad,84,65,96," & vbCrLf &
            "L,5,DaNCe,84,65,97," & vbCrLf &
            "L,6,Dream Slice Pad,84,65,98," & vbCrLf &
            "L,7,Pontyfy,84,65,99," & vbCrLf &
            "L,8,Trance Synth,84,65,100," & vbCrLf &
            "L,9,Init,84,65,101," & vbCrLf &
            "L,10,Init,84,65,102," & vbCrLf &
            "L,11,Init,84,65,103," & vbCrLf &
            "L,12,Init,84,65,104," & vbCrLf &
            "L,13,Init,84,65,105," & vbCrLf &
            "L,14,Init,84,65,106," & vbCrLf &
            "L,15,Init,84,65,107," & vbCrLf &
            "L,16,Init,84,65,108," & vbCrLf &
            "L,17,Init,84,65,109," & vbCrLf &
            "L,18,Init,84,65,110," & vbCrLf &
            "L,19,Init,84,65,111," & vbCrLf &
            "L,20,Init,84,65,112," & vbCrLf &
            "M,1,Init,84,65,113," & vbCrLf &
            "M,2,Init,84,65,114," & vbCrLf &
            "M,3,Init,84,65,115," & vbCrLf &
            "M,4,Init,84,65,116," & vbCrLf &
            "M,5,Init,84,65,117," & vbCrLf &
            "M,6,Init,84,65,118," & vbCrLf &
            "M,7,Init,84,65,119," & vbCrLf &
            "M,8,Init,84,65,120," & vbCrLf &
            "M,9,Init,84,65,121," & vbCrLf &
            "M,10,Init,84,65,122," & vbCrLf &
            "M,11,Init,84,65,123," & vbCrLf &
            "M,12,Init,84,65,124," & vbCrLf &
            "M,13,Init,84,65,125," & vbCrLf &
            "M,14,Init,84,65,126," & vbCrLf &
            "M,15,Init,84,65,127," & vbCrLf &
            "M,16,Init,84,65,128," & vbCrLf &
            "M,17,Init,84,66,1," & vbCrLf &
            "M,18,Init,84,66,2," & vbCrLf &
            "M,19,Init,84,66,3," & vbCrLf &
            "M,20,Init,84,66,4," & vbCrLf &
            "N,1,Init,84,66,5," & vbCrLf &
            "N,2,Init,84,66,6," & vbCrLf &
            "N,3,Init,84,66,7," & vbCrLf &
            "N,4,Init,84,66,8," & vbCrLf &
            "N,5,Init,84,66,9," & vbCrLf &
            "N,6,Init,84,66,10," & vbCrLf &
            "N,7,Init,84,66,11," & vbCrLf &
            "N,8,Init,84,66,12," & vbCrLf &
            "N,9,Init,84,66,13," & vbCrLf &
            "N,10,Init,84,66,14," & vbCrLf &
            "N,11,Init,84,66,15," & vbCrLf &
            "N,12,Init,84,66,16," & vbCrLf &
            "N,13,Init,84,66,17," & vbCrLf &
            "N,14,Init,84,66,18," & vbCrLf &
            "N,15,Init,84,66,19," & vbCrLf &
            "N,16,Init,84,66,20," & vbCrLf &
            "N,17,Init,84,66,21," & vbCrLf &
            "N,18,Init,84,66,22," & vbCrLf &
            "N,19,Init,84,66,23," & vbCrLf &
            "N,20,Init,84,66,24," & vbCrLf &
            "O,1,Init,84,66,25," & vbCrLf &
            "O,2,Init,84,66,26," & vbCrLf &
            "O,3,Init,84,66,27," & vbCrLf &
            "O,4,Init,84,66,28," & vbCrLf &
            "O,5,Init,84,66,29," & vbCrLf &
            "O,6,Init,84,66,30," & vbCrLf &
            "O,7,Init,84,66,31," & vbCrLf &
            "O,8,Init,84,66,32," & vbCrLf &
            "O,9,Init,84,66,33," & vbCrLf &
            "O,10,Init,84,66,34," & vbCrLf &
            "O,11,Init,84,66,35," & vbCrLf &
            "O,12,Init,84,66,36," & vbCrLf &
            "O,13,Init,84,66,37," & vbCrLf &
            "O,14,Init,84,66,38," & vbCrLf &
            "O,15,Init,84,66,39," & vbCrLf &
            "O,16,Init,84,66,40," & vbCrLf &
            "O,17,Init,84,66,41," & vbCrLf &
            "O,18,Init,84,66,42," & vbCrLf &
            "O,19,Init,84,66,43," & vbCrLf &
            "O,20,Init,84,66,44,"
        ' Every record ends in a comma, so the line breaks go and no field starts with one.
        toneList = Replace(toneList, vbCrLf, "")
        ' This is 1-based because Mid counts characters from 1.
        Dim pos As Integer = 1
        ' Filling starts at row 1, so row 0 of the grid stays blank and the records land in
        ' rows 1 to 300 of the 301 rows added.
        Dim row As Integer = 1
        ' This is the grid column of the field being built. For each record, column 0 gets the
        ' bank letter, 1 the number, 2 the name, 3 and 4 the two bank values, and 5 the program
        ' number. It runs from 0 to 5 and goes back to 0 when a record is complete.
        Dim column As Integer = 0
        '行列初期化
        DataGridView1.Rows.Add(301)
        ' The loop stops only on the row count. The table must hold at least 300 complete
        ' records, because past the end Mid returns an empty string, which never equals a
        ' comma, so the character loop below would never finish.
        Do
            ' ','まで1文字づつ加算ループ
            Do While Mid(toneList, pos, 1) <> ","
                ' A cell's Value starts as Nothing, and & treats it as an empty string, so
                ' each field builds up one character at a time.
                DataGridView1(column, row).Value = DataGridView1(column, row).Value & Mid(toneList, pos, 1)
                ' When this loop ends, pos points at the comma that closes the field. For the
                ' first record "A,1,...", pos 1 adds "A" to cell (0, 1), and pos 2 is a comma, so
                ' the loop ends. The comma loop then moves pos to 3, and the "1" goes into column
                ' 1. Spaces are copied unchanged, so any leading or trailing space in a name stays
                ' in the cell.
                pos += 1
            Loop
            ' 連続する場合でもカラム位置を送る
            Do While Mid(toneList, pos, 1) = ","
                ' A run of commas counts as one separator, so an empty field would not leave
                ' an empty cell, and the following fields would move one column left.
                pos += 1
            Loop
            ' カラムをインクリメント
            column += 1
            ' カラムが最大になったら改行
            If column = 6 Then
                ' Six fields fill one row. After the last record, the column reaches 6 and the
                ' row becomes 301, so the outer loop ends without reading past the table.
                column = 0
                ' Each grid row gets exactly one record, so row r always holds record k = r. For
                ' example, A20 fills row 20, and the next record, B1, starts at column 0 of row
                ' 21. This is also why the per-record formula in the table comment gives the grid
                ' row directly.
                row += 1
            End If
        Loop While row <= 300

    End Sub



End Class
