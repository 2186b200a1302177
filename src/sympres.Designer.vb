<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sympres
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sympres))
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TrackBar6 = New System.Windows.Forms.TrackBar()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TrackBar7 = New System.Windows.Forms.TrackBar()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TrackBar8 = New System.Windows.Forms.TrackBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TrackBar9 = New System.Windows.Forms.TrackBar()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TrackBar12 = New System.Windows.Forms.TrackBar()
        Me.TrackBar13 = New System.Windows.Forms.TrackBar()
        Me.TrackBar14 = New System.Windows.Forms.TrackBar()
        Me.TrackBar15 = New System.Windows.Forms.TrackBar()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox1.Location = New System.Drawing.Point(416, 238)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(83, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "CombA APF"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox2.Location = New System.Drawing.Point(416, 297)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(83, 17)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "CombB APF"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox3.Location = New System.Drawing.Point(416, 361)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Text = "RevB APF"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'TrackBar1
        '
        Me.TrackBar1.AccessibleName = "symp res body in level"
        Me.TrackBar1.Location = New System.Drawing.Point(12, 12)
        Me.TrackBar1.Maximum = 127
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar1.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar1.TabIndex = 90
        Me.TrackBar1.TickFrequency = 4
        Me.TrackBar1.Value = 63
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(3, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 91
        Me.Label1.Text = "Body In Level"
        '
        'TrackBar2
        '
        Me.TrackBar2.AccessibleName = "symp res body in low pass filter"
        Me.TrackBar2.Location = New System.Drawing.Point(74, 12)
        Me.TrackBar2.Maximum = 32
        Me.TrackBar2.Minimum = 1
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar2.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar2.TabIndex = 92
        Me.TrackBar2.TickFrequency = 4
        Me.TrackBar2.Value = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(54, 199)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 93
        Me.Label2.Text = "Body In LPF"
        '
        'TrackBar3
        '
        Me.TrackBar3.AccessibleName = "symp res pre delay"
        Me.TrackBar3.Location = New System.Drawing.Point(143, 12)
        Me.TrackBar3.Maximum = 84
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar3.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar3.TabIndex = 94
        Me.TrackBar3.TickFrequency = 4
        Me.TrackBar3.Value = 42
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Location = New System.Drawing.Point(123, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 95
        Me.Label3.Text = "Pre Delay"
        '
        'TrackBar4
        '
        Me.TrackBar4.AccessibleName = "symp res rev to comb"
        Me.TrackBar4.Location = New System.Drawing.Point(209, 12)
        Me.TrackBar4.Maximum = 127
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar4.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar4.TabIndex = 96
        Me.TrackBar4.TickFrequency = 4
        Me.TrackBar4.Value = 63
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label4.Location = New System.Drawing.Point(189, 199)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "Rev to Comb"
        '
        'TrackBar5
        '
        Me.TrackBar5.AccessibleName = "comb decay time"
        Me.TrackBar5.Location = New System.Drawing.Point(283, 12)
        Me.TrackBar5.Maximum = 100
        Me.TrackBar5.Minimum = 1
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar5.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar5.TabIndex = 98
        Me.TrackBar5.TickFrequency = 4
        Me.TrackBar5.Value = 50
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label5.Location = New System.Drawing.Point(248, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 99
        Me.Label5.Text = "Comb Decay Time"
        '
        'TrackBar6
        '
        Me.TrackBar6.AccessibleName = "comb high pass damp"
        Me.TrackBar6.Location = New System.Drawing.Point(351, 12)
        Me.TrackBar6.Maximum = 100
        Me.TrackBar6.Minimum = 1
        Me.TrackBar6.Name = "TrackBar6"
        Me.TrackBar6.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar6.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar6.TabIndex = 100
        Me.TrackBar6.TickFrequency = 4
        Me.TrackBar6.Value = 50
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label6.Location = New System.Drawing.Point(323, 199)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 101
        Me.Label6.Text = "Comb HF Damp"
        '
        'TrackBar7
        '
        Me.TrackBar7.AccessibleName = "comb level"
        Me.TrackBar7.Location = New System.Drawing.Point(416, 14)
        Me.TrackBar7.Maximum = 127
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar7.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar7.TabIndex = 102
        Me.TrackBar7.TickFrequency = 4
        Me.TrackBar7.Value = 63
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label7.Location = New System.Drawing.Point(400, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 13)
        Me.Label7.TabIndex = 103
        Me.Label7.Text = "Comb Level"
        '
        'TrackBar8
        '
        Me.TrackBar8.AccessibleName = "rev level"
        Me.TrackBar8.Location = New System.Drawing.Point(12, 229)
        Me.TrackBar8.Maximum = 127
        Me.TrackBar8.Name = "TrackBar8"
        Me.TrackBar8.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar8.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar8.TabIndex = 104
        Me.TrackBar8.TickFrequency = 4
        Me.TrackBar8.Value = 63
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label8.Location = New System.Drawing.Point(3, 392)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 13)
        Me.Label8.TabIndex = 105
        Me.Label8.Text = "Rev Level"
        '
        'TrackBar9
        '
        Me.TrackBar9.AccessibleName = "duplex scale"
        Me.TrackBar9.Location = New System.Drawing.Point(74, 229)
        Me.TrackBar9.Maximum = 127
        Me.TrackBar9.Name = "TrackBar9"
        Me.TrackBar9.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar9.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar9.TabIndex = 106
        Me.TrackBar9.TickFrequency = 4
        Me.TrackBar9.Value = 63
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label9.Location = New System.Drawing.Point(49, 416)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 13)
        Me.Label9.TabIndex = 107
        Me.Label9.Text = "Duplex Scale"
        '
        'TrackBar12
        '
        Me.TrackBar12.AccessibleName = "damper min comb balance"
        Me.TrackBar12.Location = New System.Drawing.Point(142, 229)
        Me.TrackBar12.Maximum = 100
        Me.TrackBar12.Name = "TrackBar12"
        Me.TrackBar12.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar12.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar12.TabIndex = 111
        Me.TrackBar12.TickFrequency = 4
        Me.TrackBar12.Value = 50
        '
        'TrackBar13
        '
        Me.TrackBar13.Location = New System.Drawing.Point(209, 229)
        Me.TrackBar13.Maximum = 127
        Me.TrackBar13.Name = "TrackBar13"
        Me.TrackBar13.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar13.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar13.TabIndex = 112
        Me.TrackBar13.TickFrequency = 4
        Me.TrackBar13.Value = 63
        '
        'TrackBar14
        '
        Me.TrackBar14.AccessibleName = "damper min rev time"
        Me.TrackBar14.Location = New System.Drawing.Point(286, 229)
        Me.TrackBar14.Maximum = 127
        Me.TrackBar14.Name = "TrackBar14"
        Me.TrackBar14.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar14.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar14.TabIndex = 113
        Me.TrackBar14.TickFrequency = 4
        Me.TrackBar14.Value = 63
        '
        'TrackBar15
        '
        Me.TrackBar15.AccessibleName = "damper min rev package"
        Me.TrackBar15.Location = New System.Drawing.Point(355, 229)
        Me.TrackBar15.Maximum = 40
        Me.TrackBar15.Minimum = 15
        Me.TrackBar15.Name = "TrackBar15"
        Me.TrackBar15.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar15.Size = New System.Drawing.Size(45, 150)
        Me.TrackBar15.TabIndex = 114
        Me.TrackBar15.Value = 27
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label12.Location = New System.Drawing.Point(106, 392)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(109, 13)
        Me.Label12.TabIndex = 116
        Me.Label12.Text = "Damper Min CombBal"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label13.Location = New System.Drawing.Point(164, 416)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 13)
        Me.Label13.TabIndex = 117
        Me.Label13.Text = "Damper Min Comb Time"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label14.Location = New System.Drawing.Point(238, 392)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 13)
        Me.Label14.TabIndex = 118
        Me.Label14.Text = "Damper Min Rev Time"
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label15.Location = New System.Drawing.Point(323, 416)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 29)
        Me.Label15.TabIndex = 119
        Me.Label15.Text = "Damper Min Rev PKG           0-15db"
        '
        'sympres
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ClientSize = New System.Drawing.Size(512, 445)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TrackBar15)
        Me.Controls.Add(Me.TrackBar14)
        Me.Controls.Add(Me.TrackBar13)
        Me.Controls.Add(Me.TrackBar12)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TrackBar9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TrackBar8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TrackBar7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TrackBar6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TrackBar5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TrackBar4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TrackBar3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TrackBar2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "sympres"
        Me.Text = "Sympathertic Resonance Other Settings "
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TrackBar8 As System.Windows.Forms.TrackBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TrackBar9 As System.Windows.Forms.TrackBar
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TrackBar12 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar13 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar14 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar15 As System.Windows.Forms.TrackBar
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class
