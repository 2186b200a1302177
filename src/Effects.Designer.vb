<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Effects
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
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.TrackBar6 = New System.Windows.Forms.TrackBar()
        Me.TrackBar7 = New System.Windows.Forms.TrackBar()
        Me.TrackBar8 = New System.Windows.Forms.TrackBar()
        Me.TrackBar9 = New System.Windows.Forms.TrackBar()
        Me.TrackBar10 = New System.Windows.Forms.TrackBar()
        Me.TrackBar11 = New System.Windows.Forms.TrackBar()
        Me.TrackBar12 = New System.Windows.Forms.TrackBar()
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
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox1.SuspendLayout()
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
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(12, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(118, 12)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(160, 21)
        Me.ComboBox2.TabIndex = 1
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox1.Location = New System.Drawing.Point(290, 14)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "Effect On/Off"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button3.Location = New System.Drawing.Point(400, 10)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(90, 23)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Save Settings"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button1.Location = New System.Drawing.Point(496, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Load Settings"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox1.Location = New System.Drawing.Point(592, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(96, 46)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Value"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(6, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(38, 20)
        Me.TextBox1.TabIndex = 6
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(50, 19)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(38, 20)
        Me.TextBox2.TabIndex = 7
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox2.Location = New System.Drawing.Point(12, 52)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.TabIndex = 8
        Me.CheckBox2.Text = "Switch 1"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox3.Location = New System.Drawing.Point(112, 52)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.TabIndex = 9
        Me.CheckBox3.Text = "Switch 2"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox4.Location = New System.Drawing.Point(212, 52)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.TabIndex = 10
        Me.CheckBox4.Text = "Switch 3"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox5.Location = New System.Drawing.Point(312, 52)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.TabIndex = 11
        Me.CheckBox5.Text = "Switch 4"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.ComboBox3.Location = New System.Drawing.Point(12, 76)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox3.TabIndex = 12
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.ComboBox4.Location = New System.Drawing.Point(112, 76)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox4.TabIndex = 13
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.ComboBox5.Location = New System.Drawing.Point(212, 76)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox5.TabIndex = 14
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.ComboBox6.Location = New System.Drawing.Point(312, 76)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox6.TabIndex = 15
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(12, 110)
        Me.TrackBar1.Maximum = 127
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar1.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar1.TabIndex = 16
        Me.TrackBar1.TickFrequency = 8
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(72, 110)
        Me.TrackBar2.Maximum = 127
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar2.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar2.TabIndex = 17
        Me.TrackBar2.TickFrequency = 8
        '
        'TrackBar3
        '
        Me.TrackBar3.Location = New System.Drawing.Point(132, 110)
        Me.TrackBar3.Maximum = 127
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar3.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar3.TabIndex = 18
        Me.TrackBar3.TickFrequency = 8
        '
        'TrackBar4
        '
        Me.TrackBar4.Location = New System.Drawing.Point(192, 110)
        Me.TrackBar4.Maximum = 127
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar4.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar4.TabIndex = 19
        Me.TrackBar4.TickFrequency = 8
        '
        'TrackBar5
        '
        Me.TrackBar5.Location = New System.Drawing.Point(252, 110)
        Me.TrackBar5.Maximum = 127
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar5.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar5.TabIndex = 20
        Me.TrackBar5.TickFrequency = 8
        '
        'TrackBar6
        '
        Me.TrackBar6.Location = New System.Drawing.Point(312, 110)
        Me.TrackBar6.Maximum = 127
        Me.TrackBar6.Name = "TrackBar6"
        Me.TrackBar6.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar6.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar6.TabIndex = 21
        Me.TrackBar6.TickFrequency = 8
        '
        'TrackBar7
        '
        Me.TrackBar7.Location = New System.Drawing.Point(372, 110)
        Me.TrackBar7.Maximum = 127
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar7.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar7.TabIndex = 22
        Me.TrackBar7.TickFrequency = 8
        '
        'TrackBar8
        '
        Me.TrackBar8.Location = New System.Drawing.Point(432, 110)
        Me.TrackBar8.Maximum = 127
        Me.TrackBar8.Name = "TrackBar8"
        Me.TrackBar8.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar8.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar8.TabIndex = 23
        Me.TrackBar8.TickFrequency = 8
        '
        'TrackBar9
        '
        Me.TrackBar9.Location = New System.Drawing.Point(492, 110)
        Me.TrackBar9.Maximum = 127
        Me.TrackBar9.Name = "TrackBar9"
        Me.TrackBar9.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar9.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar9.TabIndex = 24
        Me.TrackBar9.TickFrequency = 8
        '
        'TrackBar10
        '
        Me.TrackBar10.Location = New System.Drawing.Point(552, 110)
        Me.TrackBar10.Maximum = 127
        Me.TrackBar10.Name = "TrackBar10"
        Me.TrackBar10.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar10.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar10.TabIndex = 25
        Me.TrackBar10.TickFrequency = 8
        '
        'TrackBar11
        '
        Me.TrackBar11.Location = New System.Drawing.Point(612, 110)
        Me.TrackBar11.Maximum = 127
        Me.TrackBar11.Name = "TrackBar11"
        Me.TrackBar11.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar11.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar11.TabIndex = 26
        Me.TrackBar11.TickFrequency = 8
        '
        'TrackBar12
        '
        Me.TrackBar12.Location = New System.Drawing.Point(12, 270)
        Me.TrackBar12.Maximum = 127
        Me.TrackBar12.Name = "TrackBar12"
        Me.TrackBar12.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar12.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar12.TabIndex = 27
        Me.TrackBar12.TickFrequency = 8
        '
        'TrackBar13
        '
        Me.TrackBar13.Location = New System.Drawing.Point(72, 270)
        Me.TrackBar13.Maximum = 127
        Me.TrackBar13.Name = "TrackBar13"
        Me.TrackBar13.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar13.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar13.TabIndex = 28
        Me.TrackBar13.TickFrequency = 8
        '
        'TrackBar14
        '
        Me.TrackBar14.Location = New System.Drawing.Point(132, 270)
        Me.TrackBar14.Maximum = 127
        Me.TrackBar14.Name = "TrackBar14"
        Me.TrackBar14.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar14.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar14.TabIndex = 29
        Me.TrackBar14.TickFrequency = 8
        '
        'TrackBar15
        '
        Me.TrackBar15.Location = New System.Drawing.Point(192, 270)
        Me.TrackBar15.Maximum = 127
        Me.TrackBar15.Name = "TrackBar15"
        Me.TrackBar15.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar15.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar15.TabIndex = 30
        Me.TrackBar15.TickFrequency = 8
        '
        'TrackBar16
        '
        Me.TrackBar16.Location = New System.Drawing.Point(252, 270)
        Me.TrackBar16.Maximum = 127
        Me.TrackBar16.Name = "TrackBar16"
        Me.TrackBar16.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar16.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar16.TabIndex = 31
        Me.TrackBar16.TickFrequency = 8
        '
        'TrackBar17
        '
        Me.TrackBar17.Location = New System.Drawing.Point(312, 270)
        Me.TrackBar17.Maximum = 127
        Me.TrackBar17.Name = "TrackBar17"
        Me.TrackBar17.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar17.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar17.TabIndex = 32
        Me.TrackBar17.TickFrequency = 8
        '
        'TrackBar18
        '
        Me.TrackBar18.Location = New System.Drawing.Point(372, 270)
        Me.TrackBar18.Maximum = 127
        Me.TrackBar18.Name = "TrackBar18"
        Me.TrackBar18.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar18.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar18.TabIndex = 33
        Me.TrackBar18.TickFrequency = 8
        '
        'TrackBar19
        '
        Me.TrackBar19.Location = New System.Drawing.Point(432, 270)
        Me.TrackBar19.Maximum = 127
        Me.TrackBar19.Name = "TrackBar19"
        Me.TrackBar19.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar19.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar19.TabIndex = 34
        Me.TrackBar19.TickFrequency = 8
        '
        'TrackBar20
        '
        Me.TrackBar20.Location = New System.Drawing.Point(492, 270)
        Me.TrackBar20.Maximum = 127
        Me.TrackBar20.Name = "TrackBar20"
        Me.TrackBar20.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar20.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar20.TabIndex = 35
        Me.TrackBar20.TickFrequency = 8
        '
        'TrackBar21
        '
        Me.TrackBar21.Location = New System.Drawing.Point(552, 270)
        Me.TrackBar21.Maximum = 127
        Me.TrackBar21.Name = "TrackBar21"
        Me.TrackBar21.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar21.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar21.TabIndex = 36
        Me.TrackBar21.TickFrequency = 8
        '
        'TrackBar22
        '
        Me.TrackBar22.Location = New System.Drawing.Point(612, 270)
        Me.TrackBar22.Maximum = 127
        Me.TrackBar22.Name = "TrackBar22"
        Me.TrackBar22.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar22.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar22.TabIndex = 37
        Me.TrackBar22.TickFrequency = 8
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 430)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(676, 58)
        Me.RichTextBox1.TabIndex = 38
        Me.RichTextBox1.Text = ""
        '
        'Effects
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(700, 500)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.TrackBar22)
        Me.Controls.Add(Me.TrackBar21)
        Me.Controls.Add(Me.TrackBar20)
        Me.Controls.Add(Me.TrackBar19)
        Me.Controls.Add(Me.TrackBar18)
        Me.Controls.Add(Me.TrackBar17)
        Me.Controls.Add(Me.TrackBar16)
        Me.Controls.Add(Me.TrackBar15)
        Me.Controls.Add(Me.TrackBar14)
        Me.Controls.Add(Me.TrackBar13)
        Me.Controls.Add(Me.TrackBar12)
        Me.Controls.Add(Me.TrackBar11)
        Me.Controls.Add(Me.TrackBar10)
        Me.Controls.Add(Me.TrackBar9)
        Me.Controls.Add(Me.TrackBar8)
        Me.Controls.Add(Me.TrackBar7)
        Me.Controls.Add(Me.TrackBar6)
        Me.Controls.Add(Me.TrackBar5)
        Me.Controls.Add(Me.TrackBar4)
        Me.Controls.Add(Me.TrackBar3)
        Me.Controls.Add(Me.TrackBar2)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Name = "Effects"
        Me.Text = "Effects (MFX)"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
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
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
