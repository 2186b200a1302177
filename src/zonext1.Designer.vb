<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class zonext1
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
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.CheckBox34 = New System.Windows.Forms.CheckBox()
        Me.CheckBox35 = New System.Windows.Forms.CheckBox()
        Me.CheckBox36 = New System.Windows.Forms.CheckBox()
        Me.CheckBox37 = New System.Windows.Forms.CheckBox()
        Me.CheckBox38 = New System.Windows.Forms.CheckBox()
        Me.CheckBox39 = New System.Windows.Forms.CheckBox()
        Me.CheckBox40 = New System.Windows.Forms.CheckBox()
        Me.CheckBox41 = New System.Windows.Forms.CheckBox()
        Me.CheckBox42 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TrackBar6 = New System.Windows.Forms.TrackBar()
        Me.TrackBar7 = New System.Windows.Forms.TrackBar()
        Me.TrackBar8 = New System.Windows.Forms.TrackBar()
        Me.TrackBar9 = New System.Windows.Forms.TrackBar()
        Me.TrackBar10 = New System.Windows.Forms.TrackBar()
        Me.TrackBar11 = New System.Windows.Forms.TrackBar()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TrackBar12 = New System.Windows.Forms.TrackBar()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TrackBar13 = New System.Windows.Forms.TrackBar()
        Me.TrackBar14 = New System.Windows.Forms.TrackBar()
        Me.TrackBar15 = New System.Windows.Forms.TrackBar()
        Me.TrackBar16 = New System.Windows.Forms.TrackBar()
        Me.TrackBar17 = New System.Windows.Forms.TrackBar()
        Me.TrackBar18 = New System.Windows.Forms.TrackBar()
        Me.TrackBar19 = New System.Windows.Forms.TrackBar()
        Me.TrackBar20 = New System.Windows.Forms.TrackBar()
        Me.TrackBar21 = New System.Windows.Forms.TrackBar()
        Me.TrackBar22 = New System.Windows.Forms.TrackBar()
        Me.TrackBar23 = New System.Windows.Forms.TrackBar()
        Me.TrackBar24 = New System.Windows.Forms.TrackBar()
        Me.TrackBar25 = New System.Windows.Forms.TrackBar()
        Me.TrackBar26 = New System.Windows.Forms.TrackBar()
        Me.TrackBar27 = New System.Windows.Forms.TrackBar()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(12, 12)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox3.TabIndex = 0
        Me.ComboBox3.Text = "Zone"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(12, 45)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Text = "Output"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Location = New System.Drawing.Point(12, 80)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 45)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Load Settings from RD2000"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Location = New System.Drawing.Point(12, 135)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 30)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Save Settings to File"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Location = New System.Drawing.Point(12, 175)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(120, 30)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "Load Settings from File"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 215)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(120, 140)
        Me.RichTextBox1.TabIndex = 5
        Me.RichTextBox1.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Controls.Add(Me.CheckBox8)
        Me.GroupBox1.Controls.Add(Me.CheckBox9)
        Me.GroupBox1.Controls.Add(Me.CheckBox10)
        Me.GroupBox1.Controls.Add(Me.CheckBox11)
        Me.GroupBox1.Controls.Add(Me.CheckBox12)
        Me.GroupBox1.Controls.Add(Me.CheckBox13)
        Me.GroupBox1.Controls.Add(Me.CheckBox14)
        Me.GroupBox1.Controls.Add(Me.CheckBox15)
        Me.GroupBox1.Controls.Add(Me.CheckBox16)
        Me.GroupBox1.Controls.Add(Me.CheckBox17)
        Me.GroupBox1.Controls.Add(Me.CheckBox18)
        Me.GroupBox1.Controls.Add(Me.CheckBox19)
        Me.GroupBox1.Controls.Add(Me.CheckBox20)
        Me.GroupBox1.Controls.Add(Me.CheckBox21)
        Me.GroupBox1.Controls.Add(Me.CheckBox22)
        Me.GroupBox1.Controls.Add(Me.CheckBox23)
        Me.GroupBox1.Controls.Add(Me.CheckBox24)
        Me.GroupBox1.Controls.Add(Me.CheckBox25)
        Me.GroupBox1.Controls.Add(Me.CheckBox26)
        Me.GroupBox1.Controls.Add(Me.CheckBox27)
        Me.GroupBox1.Controls.Add(Me.CheckBox28)
        Me.GroupBox1.Controls.Add(Me.CheckBox29)
        Me.GroupBox1.Controls.Add(Me.CheckBox30)
        Me.GroupBox1.Controls.Add(Me.CheckBox31)
        Me.GroupBox1.Controls.Add(Me.CheckBox32)
        Me.GroupBox1.Controls.Add(Me.CheckBox33)
        Me.GroupBox1.Controls.Add(Me.CheckBox34)
        Me.GroupBox1.Controls.Add(Me.CheckBox35)
        Me.GroupBox1.Controls.Add(Me.CheckBox36)
        Me.GroupBox1.Controls.Add(Me.CheckBox37)
        Me.GroupBox1.Controls.Add(Me.CheckBox38)
        Me.GroupBox1.Controls.Add(Me.CheckBox39)
        Me.GroupBox1.Controls.Add(Me.CheckBox40)
        Me.GroupBox1.Controls.Add(Me.CheckBox41)
        Me.GroupBox1.Controls.Add(Me.CheckBox42)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox1.Location = New System.Drawing.Point(144, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 350)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Switches"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox1.Location = New System.Drawing.Point(12, 22)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox1.TabIndex = 7
        Me.CheckBox1.Text = "Switch 1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox2.Location = New System.Drawing.Point(12, 45)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox2.TabIndex = 8
        Me.CheckBox2.Text = "Switch 2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox3.Location = New System.Drawing.Point(12, 68)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox3.TabIndex = 9
        Me.CheckBox3.Text = "Switch 3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox4.Location = New System.Drawing.Point(12, 91)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox4.TabIndex = 10
        Me.CheckBox4.Text = "Switch 4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox5.Location = New System.Drawing.Point(12, 114)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox5.TabIndex = 11
        Me.CheckBox5.Text = "Switch 5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox6.Location = New System.Drawing.Point(12, 137)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox6.TabIndex = 12
        Me.CheckBox6.Text = "Switch 6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox7.Location = New System.Drawing.Point(12, 160)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox7.TabIndex = 13
        Me.CheckBox7.Text = "Switch 7"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox8.Location = New System.Drawing.Point(12, 183)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox8.TabIndex = 14
        Me.CheckBox8.Text = "Switch 8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox9.Location = New System.Drawing.Point(12, 206)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox9.TabIndex = 15
        Me.CheckBox9.Text = "Switch 9"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox10.Location = New System.Drawing.Point(12, 229)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox10.TabIndex = 16
        Me.CheckBox10.Text = "Switch 10"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox11.Location = New System.Drawing.Point(12, 252)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox11.TabIndex = 17
        Me.CheckBox11.Text = "Switch 11"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox12.Location = New System.Drawing.Point(12, 275)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox12.TabIndex = 18
        Me.CheckBox12.Text = "Switch 12"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox13.Location = New System.Drawing.Point(12, 298)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox13.TabIndex = 19
        Me.CheckBox13.Text = "Switch 13"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox14.Location = New System.Drawing.Point(12, 321)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox14.TabIndex = 20
        Me.CheckBox14.Text = "Switch 14"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox15.Location = New System.Drawing.Point(108, 22)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox15.TabIndex = 21
        Me.CheckBox15.Text = "Switch 15"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox16.Location = New System.Drawing.Point(108, 45)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox16.TabIndex = 22
        Me.CheckBox16.Text = "Switch 16"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox17.Location = New System.Drawing.Point(108, 68)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox17.TabIndex = 23
        Me.CheckBox17.Text = "Switch 17"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox18.Location = New System.Drawing.Point(108, 91)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox18.TabIndex = 24
        Me.CheckBox18.Text = "Switch 18"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox19.Location = New System.Drawing.Point(108, 114)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox19.TabIndex = 25
        Me.CheckBox19.Text = "Switch 19"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox20.Location = New System.Drawing.Point(108, 137)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox20.TabIndex = 26
        Me.CheckBox20.Text = "Switch 20"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox21.Location = New System.Drawing.Point(108, 160)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox21.TabIndex = 27
        Me.CheckBox21.Text = "Switch 21"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox22.Location = New System.Drawing.Point(108, 183)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox22.TabIndex = 28
        Me.CheckBox22.Text = "Switch 22"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox23.Location = New System.Drawing.Point(108, 206)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox23.TabIndex = 29
        Me.CheckBox23.Text = "Switch 23"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox24.Location = New System.Drawing.Point(108, 229)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox24.TabIndex = 30
        Me.CheckBox24.Text = "Switch 24"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox25.Location = New System.Drawing.Point(108, 252)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox25.TabIndex = 31
        Me.CheckBox25.Text = "Switch 25"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox26.Location = New System.Drawing.Point(108, 275)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox26.TabIndex = 32
        Me.CheckBox26.Text = "Switch 26"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox27.Location = New System.Drawing.Point(108, 298)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox27.TabIndex = 33
        Me.CheckBox27.Text = "Switch 27"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox28.Location = New System.Drawing.Point(108, 321)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox28.TabIndex = 34
        Me.CheckBox28.Text = "Switch 28"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox29.Location = New System.Drawing.Point(204, 22)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox29.TabIndex = 35
        Me.CheckBox29.Text = "Switch 29"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox30.Location = New System.Drawing.Point(204, 45)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox30.TabIndex = 36
        Me.CheckBox30.Text = "Switch 30"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox31.Location = New System.Drawing.Point(204, 68)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox31.TabIndex = 37
        Me.CheckBox31.Text = "Switch 31"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox32.Location = New System.Drawing.Point(204, 91)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox32.TabIndex = 38
        Me.CheckBox32.Text = "Switch 32"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox33.Location = New System.Drawing.Point(204, 114)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox33.TabIndex = 39
        Me.CheckBox33.Text = "Switch 33"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox34.Location = New System.Drawing.Point(204, 137)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox34.TabIndex = 40
        Me.CheckBox34.Text = "Switch 34"
        Me.CheckBox34.UseVisualStyleBackColor = True
        '
        'CheckBox35
        '
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox35.Location = New System.Drawing.Point(204, 160)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox35.TabIndex = 41
        Me.CheckBox35.Text = "Switch 35"
        Me.CheckBox35.UseVisualStyleBackColor = True
        '
        'CheckBox36
        '
        Me.CheckBox36.AutoSize = True
        Me.CheckBox36.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox36.Location = New System.Drawing.Point(204, 183)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox36.TabIndex = 42
        Me.CheckBox36.Text = "Switch 36"
        Me.CheckBox36.UseVisualStyleBackColor = True
        '
        'CheckBox37
        '
        Me.CheckBox37.AutoSize = True
        Me.CheckBox37.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox37.Location = New System.Drawing.Point(204, 206)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox37.TabIndex = 43
        Me.CheckBox37.Text = "Switch 37"
        Me.CheckBox37.UseVisualStyleBackColor = True
        '
        'CheckBox38
        '
        Me.CheckBox38.AutoSize = True
        Me.CheckBox38.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox38.Location = New System.Drawing.Point(204, 229)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox38.TabIndex = 44
        Me.CheckBox38.Text = "Switch 38"
        Me.CheckBox38.UseVisualStyleBackColor = True
        '
        'CheckBox39
        '
        Me.CheckBox39.AutoSize = True
        Me.CheckBox39.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox39.Location = New System.Drawing.Point(204, 252)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox39.TabIndex = 45
        Me.CheckBox39.Text = "Switch 39"
        Me.CheckBox39.UseVisualStyleBackColor = True
        '
        'CheckBox40
        '
        Me.CheckBox40.AutoSize = True
        Me.CheckBox40.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox40.Location = New System.Drawing.Point(204, 275)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox40.TabIndex = 46
        Me.CheckBox40.Text = "Switch 40"
        Me.CheckBox40.UseVisualStyleBackColor = True
        '
        'CheckBox41
        '
        Me.CheckBox41.AutoSize = True
        Me.CheckBox41.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox41.Location = New System.Drawing.Point(204, 298)
        Me.CheckBox41.Name = "CheckBox41"
        Me.CheckBox41.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox41.TabIndex = 47
        Me.CheckBox41.Text = "Switch 41"
        Me.CheckBox41.UseVisualStyleBackColor = True
        '
        'CheckBox42
        '
        Me.CheckBox42.AutoSize = True
        Me.CheckBox42.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox42.Location = New System.Drawing.Point(204, 321)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox42.TabIndex = 48
        Me.CheckBox42.Text = "Switch 42"
        Me.CheckBox42.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TrackBar1)
        Me.GroupBox2.Controls.Add(Me.TrackBar2)
        Me.GroupBox2.Controls.Add(Me.TrackBar3)
        Me.GroupBox2.Controls.Add(Me.TrackBar4)
        Me.GroupBox2.Controls.Add(Me.TrackBar5)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.TrackBar6)
        Me.GroupBox2.Controls.Add(Me.TrackBar7)
        Me.GroupBox2.Controls.Add(Me.TrackBar8)
        Me.GroupBox2.Controls.Add(Me.TrackBar9)
        Me.GroupBox2.Controls.Add(Me.TrackBar10)
        Me.GroupBox2.Controls.Add(Me.TrackBar11)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.TrackBar12)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.TrackBar13)
        Me.GroupBox2.Controls.Add(Me.TrackBar14)
        Me.GroupBox2.Controls.Add(Me.TrackBar15)
        Me.GroupBox2.Controls.Add(Me.TrackBar16)
        Me.GroupBox2.Controls.Add(Me.TrackBar17)
        Me.GroupBox2.Controls.Add(Me.TrackBar18)
        Me.GroupBox2.Controls.Add(Me.TrackBar19)
        Me.GroupBox2.Controls.Add(Me.TrackBar20)
        Me.GroupBox2.Controls.Add(Me.TrackBar21)
        Me.GroupBox2.Controls.Add(Me.TrackBar22)
        Me.GroupBox2.Controls.Add(Me.TrackBar23)
        Me.GroupBox2.Controls.Add(Me.TrackBar24)
        Me.GroupBox2.Controls.Add(Me.TrackBar25)
        Me.GroupBox2.Controls.Add(Me.TrackBar26)
        Me.GroupBox2.Controls.Add(Me.TrackBar27)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox2.Location = New System.Drawing.Point(456, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(534, 598)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Levels"
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(8, 34)
        Me.TrackBar1.Maximum = 127
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar1.TabIndex = 50
        Me.TrackBar1.TickFrequency = 8
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(8, 96)
        Me.TrackBar2.Maximum = 127
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar2.TabIndex = 51
        Me.TrackBar2.TickFrequency = 8
        '
        'TrackBar3
        '
        Me.TrackBar3.Location = New System.Drawing.Point(8, 158)
        Me.TrackBar3.Maximum = 15
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar3.TabIndex = 52
        Me.TrackBar3.TickFrequency = 1
        '
        'TrackBar4
        '
        Me.TrackBar4.Location = New System.Drawing.Point(8, 220)
        Me.TrackBar4.Maximum = 127
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar4.TabIndex = 53
        Me.TrackBar4.TickFrequency = 8
        '
        'TrackBar5
        '
        Me.TrackBar5.Location = New System.Drawing.Point(8, 282)
        Me.TrackBar5.Maximum = 127
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar5.TabIndex = 54
        Me.TrackBar5.TickFrequency = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label15.Location = New System.Drawing.Point(18, 268)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 13)
        Me.Label15.TabIndex = 55
        Me.Label15.Text = "Program 0"
        '
        'TrackBar6
        '
        Me.TrackBar6.Location = New System.Drawing.Point(8, 344)
        Me.TrackBar6.Maximum = 127
        Me.TrackBar6.Name = "TrackBar6"
        Me.TrackBar6.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar6.TabIndex = 56
        Me.TrackBar6.TickFrequency = 8
        '
        'TrackBar7
        '
        Me.TrackBar7.Location = New System.Drawing.Point(8, 406)
        Me.TrackBar7.Maximum = 127
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar7.TabIndex = 57
        Me.TrackBar7.TickFrequency = 8
        '
        'TrackBar8
        '
        Me.TrackBar8.Location = New System.Drawing.Point(8, 468)
        Me.TrackBar8.Maximum = 127
        Me.TrackBar8.Name = "TrackBar8"
        Me.TrackBar8.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar8.TabIndex = 58
        Me.TrackBar8.TickFrequency = 8
        '
        'TrackBar9
        '
        Me.TrackBar9.Location = New System.Drawing.Point(8, 530)
        Me.TrackBar9.Maximum = 127
        Me.TrackBar9.Name = "TrackBar9"
        Me.TrackBar9.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar9.TabIndex = 59
        Me.TrackBar9.TickFrequency = 8
        Me.TrackBar9.Value = 64
        '
        'TrackBar10
        '
        Me.TrackBar10.Location = New System.Drawing.Point(183, 34)
        Me.TrackBar10.Maximum = 127
        Me.TrackBar10.Name = "TrackBar10"
        Me.TrackBar10.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar10.TabIndex = 60
        Me.TrackBar10.TickFrequency = 8
        '
        'TrackBar11
        '
        Me.TrackBar11.Location = New System.Drawing.Point(183, 96)
        Me.TrackBar11.Maximum = 127
        Me.TrackBar11.Name = "TrackBar11"
        Me.TrackBar11.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar11.TabIndex = 61
        Me.TrackBar11.TickFrequency = 8
        Me.TrackBar11.Value = 64
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label35.Location = New System.Drawing.Point(193, 82)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(80, 13)
        Me.Label35.TabIndex = 62
        Me.Label35.Text = "Coarse Tune 64"
        '
        'TrackBar12
        '
        Me.TrackBar12.Location = New System.Drawing.Point(183, 158)
        Me.TrackBar12.Maximum = 127
        Me.TrackBar12.Name = "TrackBar12"
        Me.TrackBar12.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar12.TabIndex = 63
        Me.TrackBar12.TickFrequency = 8
        Me.TrackBar12.Value = 64
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label38.Location = New System.Drawing.Point(193, 144)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(80, 13)
        Me.Label38.TabIndex = 64
        Me.Label38.Text = "Fine Tune 64"
        '
        'TrackBar13
        '
        Me.TrackBar13.Location = New System.Drawing.Point(183, 220)
        Me.TrackBar13.Maximum = 127
        Me.TrackBar13.Name = "TrackBar13"
        Me.TrackBar13.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar13.TabIndex = 65
        Me.TrackBar13.TickFrequency = 8
        '
        'TrackBar14
        '
        Me.TrackBar14.Location = New System.Drawing.Point(183, 282)
        Me.TrackBar14.Maximum = 127
        Me.TrackBar14.Name = "TrackBar14"
        Me.TrackBar14.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar14.TabIndex = 66
        Me.TrackBar14.TickFrequency = 8
        Me.TrackBar14.Value = 64
        '
        'TrackBar15
        '
        Me.TrackBar15.Location = New System.Drawing.Point(183, 344)
        Me.TrackBar15.Maximum = 127
        Me.TrackBar15.Name = "TrackBar15"
        Me.TrackBar15.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar15.TabIndex = 67
        Me.TrackBar15.TickFrequency = 8
        '
        'TrackBar16
        '
        Me.TrackBar16.Location = New System.Drawing.Point(183, 406)
        Me.TrackBar16.Maximum = 127
        Me.TrackBar16.Name = "TrackBar16"
        Me.TrackBar16.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar16.TabIndex = 68
        Me.TrackBar16.TickFrequency = 8
        '
        'TrackBar17
        '
        Me.TrackBar17.Location = New System.Drawing.Point(183, 468)
        Me.TrackBar17.Maximum = 127
        Me.TrackBar17.Name = "TrackBar17"
        Me.TrackBar17.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar17.TabIndex = 69
        Me.TrackBar17.TickFrequency = 8
        '
        'TrackBar18
        '
        Me.TrackBar18.Location = New System.Drawing.Point(183, 530)
        Me.TrackBar18.Maximum = 127
        Me.TrackBar18.Name = "TrackBar18"
        Me.TrackBar18.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar18.TabIndex = 70
        Me.TrackBar18.TickFrequency = 8
        '
        'TrackBar19
        '
        Me.TrackBar19.Location = New System.Drawing.Point(358, 34)
        Me.TrackBar19.Maximum = 127
        Me.TrackBar19.Name = "TrackBar19"
        Me.TrackBar19.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar19.TabIndex = 71
        Me.TrackBar19.TickFrequency = 8
        '
        'TrackBar20
        '
        Me.TrackBar20.Location = New System.Drawing.Point(358, 96)
        Me.TrackBar20.Maximum = 127
        Me.TrackBar20.Name = "TrackBar20"
        Me.TrackBar20.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar20.TabIndex = 72
        Me.TrackBar20.TickFrequency = 8
        '
        'TrackBar21
        '
        Me.TrackBar21.Location = New System.Drawing.Point(358, 158)
        Me.TrackBar21.Maximum = 127
        Me.TrackBar21.Name = "TrackBar21"
        Me.TrackBar21.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar21.TabIndex = 73
        Me.TrackBar21.TickFrequency = 8
        '
        'TrackBar22
        '
        Me.TrackBar22.Location = New System.Drawing.Point(358, 220)
        Me.TrackBar22.Maximum = 127
        Me.TrackBar22.Name = "TrackBar22"
        Me.TrackBar22.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar22.TabIndex = 74
        Me.TrackBar22.TickFrequency = 8
        '
        'TrackBar23
        '
        Me.TrackBar23.Location = New System.Drawing.Point(358, 282)
        Me.TrackBar23.Maximum = 127
        Me.TrackBar23.Name = "TrackBar23"
        Me.TrackBar23.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar23.TabIndex = 75
        Me.TrackBar23.TickFrequency = 8
        '
        'TrackBar24
        '
        Me.TrackBar24.Location = New System.Drawing.Point(358, 344)
        Me.TrackBar24.Maximum = 127
        Me.TrackBar24.Name = "TrackBar24"
        Me.TrackBar24.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar24.TabIndex = 76
        Me.TrackBar24.TickFrequency = 8
        '
        'TrackBar25
        '
        Me.TrackBar25.Location = New System.Drawing.Point(358, 406)
        Me.TrackBar25.Maximum = 127
        Me.TrackBar25.Name = "TrackBar25"
        Me.TrackBar25.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar25.TabIndex = 77
        Me.TrackBar25.TickFrequency = 8
        '
        'TrackBar26
        '
        Me.TrackBar26.Location = New System.Drawing.Point(358, 468)
        Me.TrackBar26.Maximum = 127
        Me.TrackBar26.Name = "TrackBar26"
        Me.TrackBar26.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar26.TabIndex = 78
        Me.TrackBar26.TickFrequency = 8
        '
        'TrackBar27
        '
        Me.TrackBar27.Location = New System.Drawing.Point(358, 530)
        Me.TrackBar27.Maximum = 127
        Me.TrackBar27.Name = "TrackBar27"
        Me.TrackBar27.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar27.TabIndex = 79
        Me.TrackBar27.TickFrequency = 8
        '
        'zonext1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1002, 622)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ComboBox3)
        Me.Name = "zonext1"
        Me.Text = "External Zones"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TrackBar8 As System.Windows.Forms.TrackBar
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TrackBar10 As System.Windows.Forms.TrackBar
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TrackBar14 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
