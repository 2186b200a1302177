<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SysexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtZoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SympresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TremToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffectsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProglibToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TonesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InCombo = New System.Windows.Forms.ComboBox()
        Me.OutCombo = New System.Windows.Forms.ComboBox()
        Me.cmdOpenMidi = New System.Windows.Forms.Button()
        Me.cmdCloseMidi = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.CmdShow = New System.Windows.Forms.Button()
        Me.Check3 = New System.Windows.Forms.CheckBox()
        Me.Check4 = New System.Windows.Forms.CheckBox()
        Me.cmdTestTone = New System.Windows.Forms.Button()
        Me.cmdGM = New System.Windows.Forms.Button()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.TxtMidi = New System.Windows.Forms.RichTextBox()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1180, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SysexToolStripMenuItem, Me.ZoneToolStripMenuItem, Me.ExtZoneToolStripMenuItem, Me.SympresToolStripMenuItem, Me.TremToolStripMenuItem, Me.EffectsToolStripMenuItem, Me.ProglibToolStripMenuItem, Me.TonesToolStripMenuItem})
        '
        'SysexToolStripMenuItem
        '
        Me.SysexToolStripMenuItem.Name = "SysexToolStripMenuItem"
        Me.SysexToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.SysexToolStripMenuItem.Text = "Sysex Editor"
        '
        'ZoneToolStripMenuItem
        '
        Me.ZoneToolStripMenuItem.Name = "ZoneToolStripMenuItem"
        Me.ZoneToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.ZoneToolStripMenuItem.Text = "Zone Switches"
        '
        'ExtZoneToolStripMenuItem
        '
        Me.ExtZoneToolStripMenuItem.Name = "ExtZoneToolStripMenuItem"
        Me.ExtZoneToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.ExtZoneToolStripMenuItem.Text = "External Zones"
        '
        'SympresToolStripMenuItem
        '
        Me.SympresToolStripMenuItem.Name = "SympresToolStripMenuItem"
        Me.SympresToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.SympresToolStripMenuItem.Text = "Resonance"
        '
        'TremToolStripMenuItem
        '
        Me.TremToolStripMenuItem.Name = "TremToolStripMenuItem"
        Me.TremToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.TremToolStripMenuItem.Text = "Tremolo / Amp"
        '
        'EffectsToolStripMenuItem
        '
        Me.EffectsToolStripMenuItem.Name = "EffectsToolStripMenuItem"
        Me.EffectsToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.EffectsToolStripMenuItem.Text = "Effects"
        '
        'ProglibToolStripMenuItem
        '
        Me.ProglibToolStripMenuItem.Name = "ProglibToolStripMenuItem"
        Me.ProglibToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.ProglibToolStripMenuItem.Text = "Program Library"
        '
        'TonesToolStripMenuItem
        '
        Me.TonesToolStripMenuItem.Name = "TonesToolStripMenuItem"
        Me.TonesToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.TonesToolStripMenuItem.Text = "Tone List"
        '
        'InCombo
        '
        Me.InCombo.Location = New System.Drawing.Point(12, 48)
        Me.InCombo.Name = "InCombo"
        Me.InCombo.Size = New System.Drawing.Size(220, 21)
        Me.InCombo.TabIndex = 9
        Me.InCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'OutCombo
        '
        Me.OutCombo.Location = New System.Drawing.Point(12, 94)
        Me.OutCombo.Name = "OutCombo"
        Me.OutCombo.Size = New System.Drawing.Size(220, 21)
        Me.OutCombo.TabIndex = 10
        Me.OutCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'cmdOpenMidi
        '
        Me.cmdOpenMidi.Location = New System.Drawing.Point(12, 124)
        Me.cmdOpenMidi.Name = "cmdOpenMidi"
        Me.cmdOpenMidi.Size = New System.Drawing.Size(108, 28)
        Me.cmdOpenMidi.TabIndex = 11
        Me.cmdOpenMidi.Text = "Open Midi Port"
        Me.cmdOpenMidi.BackColor = System.Drawing.Color.LightPink
        Me.cmdOpenMidi.UseVisualStyleBackColor = False
        '
        'cmdCloseMidi
        '
        Me.cmdCloseMidi.Location = New System.Drawing.Point(124, 124)
        Me.cmdCloseMidi.Name = "cmdCloseMidi"
        Me.cmdCloseMidi.Size = New System.Drawing.Size(108, 28)
        Me.cmdCloseMidi.TabIndex = 12
        Me.cmdCloseMidi.Text = "Close Midi Port"
        Me.cmdCloseMidi.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(12, 156)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(108, 28)
        Me.Button31.TabIndex = 13
        Me.Button31.Text = "Saved Ports"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'CmdShow
        '
        Me.CmdShow.Location = New System.Drawing.Point(124, 156)
        Me.CmdShow.Name = "CmdShow"
        Me.CmdShow.Size = New System.Drawing.Size(108, 28)
        Me.CmdShow.TabIndex = 14
        Me.CmdShow.Text = "Show Midi In"
        Me.CmdShow.UseVisualStyleBackColor = True
        '
        'Check3
        '
        Me.Check3.Location = New System.Drawing.Point(12, 190)
        Me.Check3.Name = "Check3"
        Me.Check3.Size = New System.Drawing.Size(108, 20)
        Me.Check3.TabIndex = 15
        Me.Check3.Text = "Track Midi In"
        Me.Check3.UseVisualStyleBackColor = True
        '
        'Check4
        '
        Me.Check4.Location = New System.Drawing.Point(124, 190)
        Me.Check4.Name = "Check4"
        Me.Check4.Size = New System.Drawing.Size(108, 20)
        Me.Check4.TabIndex = 16
        Me.Check4.Text = "Pass Sysex"
        Me.Check4.UseVisualStyleBackColor = True
        '
        'cmdTestTone
        '
        Me.cmdTestTone.Location = New System.Drawing.Point(12, 214)
        Me.cmdTestTone.Name = "cmdTestTone"
        Me.cmdTestTone.Size = New System.Drawing.Size(108, 28)
        Me.cmdTestTone.TabIndex = 17
        Me.cmdTestTone.Text = "Test Tone"
        Me.cmdTestTone.UseVisualStyleBackColor = True
        '
        'cmdGM
        '
        Me.cmdGM.Location = New System.Drawing.Point(124, 214)
        Me.cmdGM.Name = "cmdGM"
        Me.cmdGM.Size = New System.Drawing.Size(108, 28)
        Me.cmdGM.TabIndex = 18
        Me.cmdGM.Text = "GM On"
        Me.cmdGM.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(12, 246)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox3.TabIndex = 19
        Me.CheckBox3.Text = "Send Fixed Sysex"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'TxtMidi
        '
        Me.TxtMidi.Location = New System.Drawing.Point(12, 272)
        Me.TxtMidi.Name = "TxtMidi"
        Me.TxtMidi.Size = New System.Drawing.Size(220, 150)
        Me.TxtMidi.TabIndex = 20
        Me.TxtMidi.Text = ""
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(12, 426)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(108, 26)
        Me.Button28.TabIndex = 21
        Me.Button28.Text = "Copy Log"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(12, 456)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(220, 120)
        Me.TextBox2.TabIndex = 22
        Me.TextBox2.Text = ""
        Me.TextBox2.Multiline = True
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(270, 48)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(20, 60)
        Me.Button11.TabIndex = 23
        Me.Button11.Text = ""
        Me.Button11.BackColor = System.Drawing.Color.Black
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(300, 48)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(20, 60)
        Me.Button13.TabIndex = 24
        Me.Button13.Text = ""
        Me.Button13.BackColor = System.Drawing.Color.Black
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(360, 48)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(20, 60)
        Me.Button16.TabIndex = 25
        Me.Button16.Text = ""
        Me.Button16.BackColor = System.Drawing.Color.Black
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(390, 48)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(20, 60)
        Me.Button18.TabIndex = 26
        Me.Button18.Text = ""
        Me.Button18.BackColor = System.Drawing.Color.Black
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(420, 48)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(20, 60)
        Me.Button2.TabIndex = 27
        Me.Button2.Text = ""
        Me.Button2.BackColor = System.Drawing.Color.Black
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(480, 48)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(20, 60)
        Me.Button17.TabIndex = 28
        Me.Button17.Text = ""
        Me.Button17.BackColor = System.Drawing.Color.Black
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(510, 48)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(20, 60)
        Me.Button8.TabIndex = 29
        Me.Button8.Text = ""
        Me.Button8.BackColor = System.Drawing.Color.Black
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(570, 48)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 60)
        Me.Button6.TabIndex = 30
        Me.Button6.Text = ""
        Me.Button6.BackColor = System.Drawing.Color.Black
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(600, 48)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(20, 60)
        Me.Button5.TabIndex = 31
        Me.Button5.Text = ""
        Me.Button5.BackColor = System.Drawing.Color.Black
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(630, 48)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 60)
        Me.Button3.TabIndex = 32
        Me.Button3.Text = ""
        Me.Button3.BackColor = System.Drawing.Color.Black
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(250, 48)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(30, 100)
        Me.Button10.TabIndex = 33
        Me.Button10.Text = ""
        Me.Button10.BackColor = System.Drawing.Color.White
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(280, 48)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(30, 100)
        Me.Button12.TabIndex = 34
        Me.Button12.Text = ""
        Me.Button12.BackColor = System.Drawing.Color.White
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(310, 48)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(30, 100)
        Me.Button14.TabIndex = 35
        Me.Button14.Text = ""
        Me.Button14.BackColor = System.Drawing.Color.White
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(340, 48)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(30, 100)
        Me.Button15.TabIndex = 36
        Me.Button15.Text = ""
        Me.Button15.BackColor = System.Drawing.Color.White
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(370, 48)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(30, 100)
        Me.Button7.TabIndex = 37
        Me.Button7.Text = ""
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(400, 48)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(30, 100)
        Me.Button19.TabIndex = 38
        Me.Button19.Text = ""
        Me.Button19.BackColor = System.Drawing.Color.White
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(430, 48)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 100)
        Me.Button1.TabIndex = 39
        Me.Button1.Text = ""
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(460, 48)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(30, 100)
        Me.Button24.TabIndex = 40
        Me.Button24.Text = ""
        Me.Button24.BackColor = System.Drawing.Color.White
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(490, 48)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(30, 100)
        Me.Button23.TabIndex = 41
        Me.Button23.Text = ""
        Me.Button23.BackColor = System.Drawing.Color.White
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(520, 48)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(30, 100)
        Me.Button22.TabIndex = 42
        Me.Button22.Text = ""
        Me.Button22.BackColor = System.Drawing.Color.White
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(550, 48)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(30, 100)
        Me.Button21.TabIndex = 43
        Me.Button21.Text = ""
        Me.Button21.BackColor = System.Drawing.Color.White
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(580, 48)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(30, 100)
        Me.Button20.TabIndex = 44
        Me.Button20.Text = ""
        Me.Button20.BackColor = System.Drawing.Color.White
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(610, 48)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(30, 100)
        Me.Button9.TabIndex = 45
        Me.Button9.Text = ""
        Me.Button9.BackColor = System.Drawing.Color.White
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(640, 48)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(30, 100)
        Me.Button4.TabIndex = 46
        Me.Button4.Text = ""
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(250, 152)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(420, 26)
        Me.Button25.TabIndex = 47
        Me.Button25.Text = "Computer Keys: Z S X D C V G B H N J M"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(250, 184)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(40, 20)
        Me.TextBox1.TabIndex = 48
        Me.TextBox1.Text = "60"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(300, 184)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox5.TabIndex = 49
        Me.CheckBox5.Text = "Hold"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(370, 184)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox2.TabIndex = 50
        Me.CheckBox2.Text = "Record Note Sequence"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(250, 210)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(200, 45)
        Me.TrackBar1.TabIndex = 51
        Me.TrackBar1.Maximum = 127
        Me.TrackBar1.TickFrequency = 8
        Me.TrackBar1.Value = 100
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(250, 254)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 16)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "MIDI Note Volume 100"
        '
        'TrackBar3
        '
        Me.TrackBar3.Location = New System.Drawing.Point(470, 210)
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(200, 45)
        Me.TrackBar3.TabIndex = 53
        Me.TrackBar3.Maximum = 15
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(470, 254)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 16)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "MIDI Channel 1"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(250, 282)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown1.TabIndex = 55
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(316, 280)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(110, 24)
        Me.Button26.TabIndex = 56
        Me.Button26.Text = "Program Change"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(250, 312)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown3.TabIndex = 57
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(316, 312)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown2.TabIndex = 58
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(382, 310)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(110, 24)
        Me.Button27.TabIndex = 59
        Me.Button27.Text = "Bank Select"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(500, 312)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox1.TabIndex = 60
        Me.CheckBox1.Text = "with Program Change"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(250, 342)
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(200, 45)
        Me.TrackBar2.TabIndex = 61
        Me.TrackBar2.Maximum = 127
        Me.TrackBar2.TickFrequency = 8
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(250, 386)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 16)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "Midi CC Controller No. 0"
        '
        'TrackBar4
        '
        Me.TrackBar4.Location = New System.Drawing.Point(470, 342)
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(200, 45)
        Me.TrackBar4.TabIndex = 63
        Me.TrackBar4.Maximum = 127
        Me.TrackBar4.TickFrequency = 8
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(470, 386)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 16)
        Me.Label8.TabIndex = 64
        Me.Label8.Text = "Midi CC Value 0"
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(250, 408)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(110, 24)
        Me.Button29.TabIndex = 65
        Me.Button29.Text = "Send CC"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(370, 410)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox4.TabIndex = 66
        Me.CheckBox4.Text = "Send on Scroll"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(250, 440)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(420, 136)
        Me.RichTextBox1.TabIndex = 67
        Me.RichTextBox1.Text = ""
        '
        'DataGridView1
        '
        Me.DataGridView1.Location = New System.Drawing.Point(690, 48)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(440, 440)
        Me.DataGridView1.TabIndex = 68
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10})
        Me.DataGridView1.RowHeadersVisible = False
        '
        'Column1
        '
        Me.Column1.HeaderText = "Name"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 130
        '
        'Column2
        '
        Me.Column2.HeaderText = "In Ch"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 40
        '
        'Column3
        '
        Me.Column3.HeaderText = "In No"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 40
        '
        'Column4
        '
        Me.Column4.HeaderText = "Out Ch"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 44
        '
        'Column5
        '
        Me.Column5.HeaderText = "Out No"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 44
        '
        'Column6
        '
        Me.Column6.HeaderText = "On"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 34
        '
        'Column7
        '
        Me.Column7.HeaderText = "Sysex"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 80
        '
        'Column8
        '
        Me.Column8.HeaderText = "Min"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 36
        '
        'Column9
        '
        Me.Column9.HeaderText = "Max"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 36
        '
        'Column10
        '
        Me.Column10.HeaderText = "Mode"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 40
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(690, 494)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(110, 26)
        Me.Button33.TabIndex = 79
        Me.Button33.Text = "Start Mapping"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.Location = New System.Drawing.Point(806, 498)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(110, 20)
        Me.CheckBox14.TabIndex = 80
        Me.CheckBox14.Text = "Mapping On"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(922, 498)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(70, 20)
        Me.CheckBox8.TabIndex = 81
        Me.CheckBox8.Text = "Learn"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(996, 498)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(160, 20)
        Me.CheckBox6.TabIndex = 82
        Me.CheckBox6.Text = "Sysex with Checksum"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(690, 526)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(110, 26)
        Me.Button30.TabIndex = 83
        Me.Button30.Text = "Save Map"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(806, 526)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(110, 26)
        Me.Button34.TabIndex = 84
        Me.Button34.Text = "Load Map"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(922, 526)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(150, 26)
        Me.Button32.TabIndex = 85
        Me.Button32.Text = "Out Channel to All"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(690, 558)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown4.TabIndex = 86
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(760, 558)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(200, 20)
        Me.CheckBox7.TabIndex = 87
        Me.CheckBox7.Text = "Sliders as CC 102-110"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1140, 590)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.InCombo)
        Me.Controls.Add(Me.OutCombo)
        Me.Controls.Add(Me.cmdOpenMidi)
        Me.Controls.Add(Me.cmdCloseMidi)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.CmdShow)
        Me.Controls.Add(Me.Check3)
        Me.Controls.Add(Me.Check4)
        Me.Controls.Add(Me.cmdTestTone)
        Me.Controls.Add(Me.cmdGM)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.TxtMidi)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TrackBar3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.NumericUpDown3)
        Me.Controls.Add(Me.NumericUpDown2)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.TrackBar2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TrackBar4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.CheckBox14)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.NumericUpDown4)
        Me.Controls.Add(Me.CheckBox7)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmMain"
        Me.Text = "Midi Settings and Mapper"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SysexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtZoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SympresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TremToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EffectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProglibToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TonesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem



    Friend WithEvents Check4 As CheckBox
    Friend WithEvents Check5 As CheckBox
    Friend WithEvents Check3 As CheckBox
    Friend WithEvents MenuStrip1 As MenuStrip
    Public WithEvents cmdTestTone As Button
    Public WithEvents cmdGM As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents Label4 As Label
    Friend WithEvents TrackBar3 As TrackBar
    Friend WithEvents Label5 As Label
    Friend WithEvents Button16 As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents Button21 As Button
    Friend WithEvents Button22 As Button
    Friend WithEvents Button23 As Button
    Friend WithEvents Button24 As Button
    Friend WithEvents Button25 As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
End Class
