Partial Class GetTrace
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GetTrace))
        Me.Mkr5DeltaCheckBox.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(4, 122)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(74, 12)
        Me.Label83.TabIndex = 2
        Me.Label83.Text = "Marker Trace>"
        '
        'Mkr5TacComboBox
        '
        Me.Mkr5TacComboBox.FormattingEnabled = True
        Me.Mkr5TacComboBox.Items.AddRange(New Object() {"Auto", "Trace1", "Trace2", "Trace3", "Trace4"})
        Me.Mkr5TacComboBox.Location = New System.Drawing.Point(80, 119)
        Me.Mkr5TacComboBox.Name = "Mkr5TacComboBox"
        Me.Mkr5TacComboBox.Size = New System.Drawing.Size(70, 20)
        Me.Mkr5TacComboBox.TabIndex = 1
        Me.Mkr5TacComboBox.Text = "Auto"
        '
        'Mkr5NorCheckBox
        '
        Me.Mkr5NorCheckBox.AutoSize = True
        Me.Mkr5NorCheckBox.Location = New System.Drawing.Point(5, 15)
        Me.Mkr5NorCheckBox.Name = "Mkr5NorCheckBox"
        Me.Mkr5NorCheckBox.Size = New System.Drawing.Size(59, 16)
        Me.Mkr5NorCheckBox.TabIndex = 0
        Me.Mkr5NorCheckBox.Text = "Normal"
        Me.Mkr5NorCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox18.Controls.Add(Me.Label84)
        Me.GroupBox18.Controls.Add(Me.Label85)
        Me.GroupBox18.Controls.Add(Me.Mkr4CenterTextBox)
        Me.GroupBox18.Controls.Add(Me.Mkr4SpanTextBox)
        Me.GroupBox18.Controls.Add(Me.Label86)
        Me.GroupBox18.Controls.Add(Me.Label87)
        Me.GroupBox18.Controls.Add(Me.Label88)
        Me.GroupBox18.Controls.Add(Me.Label89)
        Me.GroupBox18.Controls.Add(Me.Label90)
        Me.GroupBox18.Controls.Add(Me.Label91)
        Me.GroupBox18.Controls.Add(Me.Mkr4DeltaTextBox)
        Me.GroupBox18.Controls.Add(Me.Mkr4NorTextBox)
        Me.GroupBox18.Controls.Add(Me.Mkr4DeltaCheckBox)
        Me.GroupBox18.Controls.Add(Me.Label92)
        Me.GroupBox18.Controls.Add(Me.Mkr4TacComboBox)
        Me.GroupBox18.Controls.Add(Me.Mkr4NorCheckBox)
        Me.GroupBox18.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(185, 145)
        Me.GroupBox18.TabIndex = 3
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Marker4"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.MineVia.My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label84.Location = New System.Drawing.Point(149, 92)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(28, 12)
        Me.Label84.TabIndex = 15
        Me.Label84.Text = Global.MineVia.My.MySettings.Default.MarkerUnit
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.MineVia.My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label85.Location = New System.Drawing.Point(149, 67)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(28, 12)
        Me.Label85.TabIndex = 14
        Me.Label85.Text = Global.MineVia.My.MySettings.Default.MarkerUnit
        '
        'Mkr4CenterTextBox
        '
        Me.Mkr4CenterTextBox.Enabled = False
        Me.Mkr4CenterTextBox.Location = New System.Drawing.Point(67, 89)
        Me.Mkr4CenterTextBox.MaxLength = 20
        Me.Mkr4CenterTextBox.Name = "Mkr4CenterTextBox"
        Me.Mkr4CenterTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr4CenterTextBox.TabIndex = 13
        '
        'Mkr4SpanTextBox
        '
        Me.Mkr4SpanTextBox.Enabled = False
        Me.Mkr4SpanTextBox.Location = New System.Drawing.Point(67, 64)
        Me.Mkr4SpanTextBox.MaxLength = 20
        Me.Mkr4SpanTextBox.Name = "Mkr4SpanTextBox"
        Me.Mkr4SpanTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr4SpanTextBox.TabIndex = 12
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(53, 94)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(17, 12)
        Me.Label86.TabIndex = 11
        Me.Label86.Text = "："
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(53, 70)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(17, 12)
        Me.Label87.TabIndex = 10
        Me.Label87.Text = "："
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(3, 92)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(57, 24)
        Me.Label88.TabIndex = 9
        Me.Label88.Text = "Move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pair Center"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(3, 64)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(49, 24)
        Me.Label89.TabIndex = 8
        Me.Label89.Text = "Move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pair Span"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.MineVia.My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label90.Location = New System.Drawing.Point(149, 42)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(28, 12)
        Me.Label90.TabIndex = 7
        Me.Label90.Text = Global.MineVia.My.MySettings.Default.MarkerUnit
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.MineVia.My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label91.Location = New System.Drawing.Point(149, 16)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(28, 12)
        Me.Label91.TabIndex = 6
        Me.Label91.Text = Global.MineVia.My.MySettings.Default.MarkerUnit
        '
        'Mkr4DeltaTextBox
        '
        Me.Mkr4DeltaTextBox.Enabled = False
        Me.Mkr4DeltaTextBox.Location = New System.Drawing.Point(67, 39)
        Me.Mkr4DeltaTextBox.MaxLength = 20
        Me.Mkr4DeltaTextBox.Name = "Mkr4DeltaTextBox"
        Me.Mkr4DeltaTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr4DeltaTextBox.TabIndex = 5
        '
        'Mkr4NorTextBox
        '
        Me.Mkr4NorTextBox.Enabled = False
        Me.Mkr4NorTextBox.Location = New System.Drawing.Point(67, 13)
        Me.Mkr4NorTextBox.MaxLength = 20
        Me.Mkr4NorTextBox.Name = "Mkr4NorTextBox"
        Me.Mkr4NorTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr4NorTextBox.TabIndex = 4
        '
        'Mkr4DeltaCheckBox
        '
        Me.Mkr4DeltaCheckBox.AutoSize = True
        Me.Mkr4DeltaCheckBox.Enabled = False
        Me.Mkr4DeltaCheckBox.Location = New System.Drawing.Point(4, 41)
        Me.Mkr4DeltaCheckBox.Name = "Mkr4DeltaCheckBox"
        Me.Mkr4DeltaCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.Mkr4DeltaCheckBox.TabIndex = 3
        Me.Mkr4DeltaCheckBox.Text = "Delta"
        Me.Mkr4DeltaCheckBox.UseVisualStyleBackColor = True
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(4, 122)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(74, 12)
        Me.Label92.TabIndex = 2
        Me.Label92.Text = "Marker Trace>"
        '
        'Mkr4TacComboBox
        '
        Me.Mkr4TacComboBox.FormattingEnabled = True
        Me.Mkr4TacComboBox.Items.AddRange(New Object() {"Auto", "Trace1", "Trace2", "Trace3", "Trace4"})
        Me.Mkr4TacComboBox.Location = New System.Drawing.Point(80, 119)
        Me.Mkr4TacComboBox.Name = "Mkr4TacComboBox"
        Me.Mkr4TacComboBox.Size = New System.Drawing.Size(70, 20)
        Me.Mkr4TacComboBox.TabIndex = 1
        Me.Mkr4TacComboBox.Text = "Auto"
        '
        'Mkr4NorCheckBox
        '
        Me.Mkr4NorCheckBox.AutoSize = True
        Me.Mkr4NorCheckBox.Location = New System.Drawing.Point(5, 15)
        Me.Mkr4NorCheckBox.Name = "Mkr4NorCheckBox"
        Me.Mkr4NorCheckBox.Size = New System.Drawing.Size(59, 16)
        Me.Mkr4NorCheckBox.TabIndex = 0
        Me.Mkr4NorCheckBox.Text = "Normal"
        Me.Mkr4NorCheckBox.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox19)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(575, 157)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Marker Table"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox19.Controls.Add(Me.DeltaMkr6AmpLabel)
        Me.GroupBox19.Controls.Add(Me.DeltaMkr5AmpLabel)
        Me.GroupBox19.Controls.Add(Me.DeltaMkr4AmpLabel)
        Me.GroupBox19.Controls.Add(Me.DeltaMkr3AmpLabel)
        Me.GroupBox19.Controls.Add(Me.DeltaMkr2AmpLabel)
        Me.GroupBox19.Controls.Add(Me.DeltaMkr1AmpLabel)
        Me.GroupBox19.Controls.Add(Me.DeltaMkr6FreqLabel)
        Me.GroupBox19.Controls.Add(Me.DeltaMkr5FreqLabel)
        Me.GroupBox19.Controls.Add(Me.DeltaMkr4FreqLabel)
        Me.GroupBox19.Controls.Add(Me.DeltaMkr3FreqLabel)
        Me.GroupBox19.Controls.Add(Me.DeltaMkr2FreqLabel)
        Me.GroupBox19.Controls.Add(Me.DeltaMkr1FreqLabel)
        Me.GroupBox19.Controls.Add(Me.Label107)
        Me.GroupBox19.Controls.Add(Me.Label108)
        Me.GroupBox19.Controls.Add(Me.Label109)
        Me.GroupBox19.Controls.Add(Me.Label110)
        Me.GroupBox19.Controls.Add(Me.Label111)
        Me.GroupBox19.Controls.Add(Me.Label112)
        Me.GroupBox19.Controls.Add(Me.Label113)
        Me.GroupBox19.Controls.Add(Me.Label114)
        Me.GroupBox19.Controls.Add(Me.Label115)
        Me.GroupBox19.Location = New System.Drawing.Point(287, 3)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(285, 151)
        Me.GroupBox19.TabIndex = 8
        Me.GroupBox19.TabStop = False
        '
        'DeltaMkr6AmpLabel
        '
        Me.DeltaMkr6AmpLabel.AutoSize = True
        Me.DeltaMkr6AmpLabel.Location = New System.Drawing.Point(214, 132)
        Me.DeltaMkr6AmpLabel.Name = "DeltaMkr6AmpLabel"
        Me.DeltaMkr6AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.DeltaMkr6AmpLabel.TabIndex = 21
        Me.DeltaMkr6AmpLabel.Text = "--"
        Me.DeltaMkr6AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DeltaMkr5AmpLabel
        '
        Me.DeltaMkr5AmpLabel.AutoSize = True
        Me.DeltaMkr5AmpLabel.Location = New System.Drawing.Point(214, 111)
        Me.DeltaMkr5AmpLabel.Name = "DeltaMkr5AmpLabel"
        Me.DeltaMkr5AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.DeltaMkr5AmpLabel.TabIndex = 20
        Me.DeltaMkr5AmpLabel.Text = "--"
        Me.DeltaMkr5AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DeltaMkr4AmpLabel
        '
        Me.DeltaMkr4AmpLabel.AutoSize = True
        Me.DeltaMkr4AmpLabel.Location = New System.Drawing.Point(214, 90)
        Me.DeltaMkr4AmpLabel.Name = "DeltaMkr4AmpLabel"
        Me.DeltaMkr4AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.DeltaMkr4AmpLabel.TabIndex = 19
        Me.DeltaMkr4AmpLabel.Text = "--"
        Me.DeltaMkr4AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DeltaMkr3AmpLabel
        '
        Me.DeltaMkr3AmpLabel.AutoSize = True
        Me.DeltaMkr3AmpLabel.Location = New System.Drawing.Point(214, 69)
        Me.DeltaMkr3AmpLabel.Name = "DeltaMkr3AmpLabel"
        Me.DeltaMkr3AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.DeltaMkr3AmpLabel.TabIndex = 18
        Me.DeltaMkr3AmpLabel.Text = "--"
        Me.DeltaMkr3AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DeltaMkr2AmpLabel
        '
        Me.DeltaMkr2AmpLabel.AutoSize = True
        Me.DeltaMkr2AmpLabel.Location = New System.Drawing.Point(214, 48)
        Me.DeltaMkr2AmpLabel.Name = "DeltaMkr2AmpLabel"
        Me.DeltaMkr2AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.DeltaMkr2AmpLabel.TabIndex = 17
        Me.DeltaMkr2AmpLabel.Text = "--"
        Me.DeltaMkr2AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DeltaMkr1AmpLabel
        '
        Me.DeltaMkr1AmpLabel.AutoSize = True
        Me.DeltaMkr1AmpLabel.Location = New System.Drawing.Point(214, 27)
        Me.DeltaMkr1AmpLabel.Name = "DeltaMkr1AmpLabel"
        Me.DeltaMkr1AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.DeltaMkr1AmpLabel.TabIndex = 16
        Me.DeltaMkr1AmpLabel.Text = "--"
        Me.DeltaMkr1AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DeltaMkr6FreqLabel
        '
        Me.DeltaMkr6FreqLabel.AutoSize = True
        Me.DeltaMkr6FreqLabel.Location = New System.Drawing.Point(65, 132)
        Me.DeltaMkr6FreqLabel.Name = "DeltaMkr6FreqLabel"
        Me.DeltaMkr6FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.DeltaMkr6FreqLabel.TabIndex = 15
        Me.DeltaMkr6FreqLabel.Text = "--"
        Me.DeltaMkr6FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DeltaMkr5FreqLabel
        '
        Me.DeltaMkr5FreqLabel.AutoSize = True
        Me.DeltaMkr5FreqLabel.Location = New System.Drawing.Point(65, 111)
        Me.DeltaMkr5FreqLabel.Name = "DeltaMkr5FreqLabel"
        Me.DeltaMkr5FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.DeltaMkr5FreqLabel.TabIndex = 14
        Me.DeltaMkr5FreqLabel.Text = "--"
        Me.DeltaMkr5FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DeltaMkr4FreqLabel
        '
        Me.DeltaMkr4FreqLabel.AutoSize = True
        Me.DeltaMkr4FreqLabel.Location = New System.Drawing.Point(65, 90)
        Me.DeltaMkr4FreqLabel.Name = "DeltaMkr4FreqLabel"
        Me.DeltaMkr4FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.DeltaMkr4FreqLabel.TabIndex = 13
        Me.DeltaMkr4FreqLabel.Text = "--"
        Me.DeltaMkr4FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DeltaMkr3FreqLabel
        '
        Me.DeltaMkr3FreqLabel.AutoSize = True
        Me.DeltaMkr3FreqLabel.Location = New System.Drawing.Point(65, 69)
        Me.DeltaMkr3FreqLabel.Name = "DeltaMkr3FreqLabel"
        Me.DeltaMkr3FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.DeltaMkr3FreqLabel.TabIndex = 12
        Me.DeltaMkr3FreqLabel.Text = "--"
        Me.DeltaMkr3FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DeltaMkr2FreqLabel
        '
        Me.DeltaMkr2FreqLabel.AutoSize = True
        Me.DeltaMkr2FreqLabel.Location = New System.Drawing.Point(65, 48)
        Me.DeltaMkr2FreqLabel.Name = "DeltaMkr2FreqLabel"
        Me.DeltaMkr2FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.DeltaMkr2FreqLabel.TabIndex = 11
        Me.DeltaMkr2FreqLabel.Text = "--"
        Me.DeltaMkr2FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DeltaMkr1FreqLabel
        '
        Me.DeltaMkr1FreqLabel.AutoSize = True
        Me.DeltaMkr1FreqLabel.Location = New System.Drawing.Point(65, 27)
        Me.DeltaMkr1FreqLabel.Name = "DeltaMkr1FreqLabel"
        Me.DeltaMkr1FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.DeltaMkr1FreqLabel.TabIndex = 10
        Me.DeltaMkr1FreqLabel.Text = "--"
        Me.DeltaMkr1FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.ForeColor = System.Drawing.Color.Blue
        Me.Label107.Location = New System.Drawing.Point(220, 6)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(31, 12)
        Me.Label107.TabIndex = 8
        Me.Label107.Text = "Amp."
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.ForeColor = System.Drawing.Color.Blue
        Me.Label108.Location = New System.Drawing.Point(65, 6)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(29, 12)
        Me.Label108.TabIndex = 7
        Me.Label108.Text = "Freq."
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.ForeColor = System.Drawing.Color.Blue
        Me.Label109.Location = New System.Drawing.Point(23, 90)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(14, 12)
        Me.Label109.TabIndex = 4
        Me.Label109.Text = "4."
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.ForeColor = System.Drawing.Color.Blue
        Me.Label110.Location = New System.Drawing.Point(23, 132)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(14, 12)
        Me.Label110.TabIndex = 6
        Me.Label110.Text = "6."
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.ForeColor = System.Drawing.Color.Blue
        Me.Label111.Location = New System.Drawing.Point(10, 6)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(40, 12)
        Me.Label111.TabIndex = 0
        Me.Label111.Text = "△Mkr."
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.ForeColor = System.Drawing.Color.Blue
        Me.Label112.Location = New System.Drawing.Point(23, 111)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(14, 12)
        Me.Label112.TabIndex = 5
        Me.Label112.Text = "5."
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.ForeColor = System.Drawing.Color.Blue
        Me.Label113.Location = New System.Drawing.Point(23, 27)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(14, 12)
        Me.Label113.TabIndex = 1
        Me.Label113.Text = "1."
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.ForeColor = System.Drawing.Color.Blue
        Me.Label114.Location = New System.Drawing.Point(23, 48)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(14, 12)
        Me.Label114.TabIndex = 2
        Me.Label114.Text = "2."
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.ForeColor = System.Drawing.Color.Blue
        Me.Label115.Location = New System.Drawing.Point(23, 69)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(14, 12)
        Me.Label115.TabIndex = 3
        Me.Label115.Text = "3."
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox1.Controls.Add(Me.Mkr6AmpLabel)
        Me.GroupBox1.Controls.Add(Me.Mkr5AmpLabel)
        Me.GroupBox1.Controls.Add(Me.Mkr4AmpLabel)
        Me.GroupBox1.Controls.Add(Me.Mkr3AmpLabel)
        Me.GroupBox1.Controls.Add(Me.Mkr2AmpLabel)
        Me.GroupBox1.Controls.Add(Me.Mkr1AmpLabel)
        Me.GroupBox1.Controls.Add(Me.Mkr6FreqLabel)
        Me.GroupBox1.Controls.Add(Me.Mkr5FreqLabel)
        Me.GroupBox1.Controls.Add(Me.Mkr4FreqLabel)
        Me.GroupBox1.Controls.Add(Me.Mkr3FreqLabel)
        Me.GroupBox1.Controls.Add(Me.Mkr2FreqLabel)
        Me.GroupBox1.Controls.Add(Me.Mkr1FreqLabel)
        Me.GroupBox1.Controls.Add(Me.Label106)
        Me.GroupBox1.Controls.Add(Me.Label105)
        Me.GroupBox1.Controls.Add(Me.Label102)
        Me.GroupBox1.Controls.Add(Me.Label104)
        Me.GroupBox1.Controls.Add(Me.Label98)
        Me.GroupBox1.Controls.Add(Me.Label103)
        Me.GroupBox1.Controls.Add(Me.Label99)
        Me.GroupBox1.Controls.Add(Me.Label100)
        Me.GroupBox1.Controls.Add(Me.Label101)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(285, 151)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'Mkr6AmpLabel
        '
        Me.Mkr6AmpLabel.AutoSize = True
        Me.Mkr6AmpLabel.Location = New System.Drawing.Point(214, 132)
        Me.Mkr6AmpLabel.Name = "Mkr6AmpLabel"
        Me.Mkr6AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.Mkr6AmpLabel.TabIndex = 20
        Me.Mkr6AmpLabel.Text = "--"
        Me.Mkr6AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Mkr5AmpLabel
        '
        Me.Mkr5AmpLabel.AutoSize = True
        Me.Mkr5AmpLabel.Location = New System.Drawing.Point(214, 111)
        Me.Mkr5AmpLabel.Name = "Mkr5AmpLabel"
        Me.Mkr5AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.Mkr5AmpLabel.TabIndex = 19
        Me.Mkr5AmpLabel.Text = "--"
        Me.Mkr5AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Mkr4AmpLabel
        '
        Me.Mkr4AmpLabel.AutoSize = True
        Me.Mkr4AmpLabel.Location = New System.Drawing.Point(214, 90)
        Me.Mkr4AmpLabel.Name = "Mkr4AmpLabel"
        Me.Mkr4AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.Mkr4AmpLabel.TabIndex = 18
        Me.Mkr4AmpLabel.Text = "--"
        Me.Mkr4AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Mkr3AmpLabel
        '
        Me.Mkr3AmpLabel.AutoSize = True
        Me.Mkr3AmpLabel.Location = New System.Drawing.Point(214, 69)
        Me.Mkr3AmpLabel.Name = "Mkr3AmpLabel"
        Me.Mkr3AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.Mkr3AmpLabel.TabIndex = 17
        Me.Mkr3AmpLabel.Text = "--"
        Me.Mkr3AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Mkr2AmpLabel
        '
        Me.Mkr2AmpLabel.AutoSize = True
        Me.Mkr2AmpLabel.Location = New System.Drawing.Point(214, 48)
        Me.Mkr2AmpLabel.Name = "Mkr2AmpLabel"
        Me.Mkr2AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.Mkr2AmpLabel.TabIndex = 16
        Me.Mkr2AmpLabel.Text = "--"
        Me.Mkr2AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Mkr1AmpLabel
        '
        Me.Mkr1AmpLabel.AutoSize = True
        Me.Mkr1AmpLabel.Location = New System.Drawing.Point(214, 27)
        Me.Mkr1AmpLabel.Name = "Mkr1AmpLabel"
        Me.Mkr1AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.Mkr1AmpLabel.TabIndex = 15
        Me.Mkr1AmpLabel.Text = "--"
        Me.Mkr1AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Mkr6FreqLabel
        '
        Me.Mkr6FreqLabel.AutoSize = True
        Me.Mkr6FreqLabel.Location = New System.Drawing.Point(65, 132)
        Me.Mkr6FreqLabel.Name = "Mkr6FreqLabel"
        Me.Mkr6FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.Mkr6FreqLabel.TabIndex = 14
        Me.Mkr6FreqLabel.Text = "--"
        Me.Mkr6FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Mkr5FreqLabel
        '
        Me.Mkr5FreqLabel.AutoSize = True
        Me.Mkr5FreqLabel.Location = New System.Drawing.Point(65, 111)
        Me.Mkr5FreqLabel.Name = "Mkr5FreqLabel"
        Me.Mkr5FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.Mkr5FreqLabel.TabIndex = 13
        Me.Mkr5FreqLabel.Text = "--"
        Me.Mkr5FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Mkr4FreqLabel
        '
        Me.Mkr4FreqLabel.AutoSize = True
        Me.Mkr4FreqLabel.Location = New System.Drawing.Point(65, 90)
        Me.Mkr4FreqLabel.Name = "Mkr4FreqLabel"
        Me.Mkr4FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.Mkr4FreqLabel.TabIndex = 12
        Me.Mkr4FreqLabel.Text = "--"
        Me.Mkr4FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Mkr3FreqLabel
        '
        Me.Mkr3FreqLabel.AutoSize = True
        Me.Mkr3FreqLabel.Location = New System.Drawing.Point(65, 69)
        Me.Mkr3FreqLabel.Name = "Mkr3FreqLabel"
        Me.Mkr3FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.Mkr3FreqLabel.TabIndex = 11
        Me.Mkr3FreqLabel.Text = "--"
        Me.Mkr3FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Mkr2FreqLabel
        '
        Me.Mkr2FreqLabel.AutoSize = True
        Me.Mkr2FreqLabel.Location = New System.Drawing.Point(65, 48)
        Me.Mkr2FreqLabel.Name = "Mkr2FreqLabel"
        Me.Mkr2FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.Mkr2FreqLabel.TabIndex = 10
        Me.Mkr2FreqLabel.Text = "--"
        Me.Mkr2FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Mkr1FreqLabel
        '
        Me.Mkr1FreqLabel.AutoSize = True
        Me.Mkr1FreqLabel.Location = New System.Drawing.Point(65, 27)
        Me.Mkr1FreqLabel.Name = "Mkr1FreqLabel"
        Me.Mkr1FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.Mkr1FreqLabel.TabIndex = 9
        Me.Mkr1FreqLabel.Text = "--"
        Me.Mkr1FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.ForeColor = System.Drawing.Color.Blue
        Me.Label106.Location = New System.Drawing.Point(220, 6)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(31, 12)
        Me.Label106.TabIndex = 8
        Me.Label106.Text = "Amp."
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.ForeColor = System.Drawing.Color.Blue
        Me.Label105.Location = New System.Drawing.Point(65, 6)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(29, 12)
        Me.Label105.TabIndex = 7
        Me.Label105.Text = "Freq."
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.ForeColor = System.Drawing.Color.Blue
        Me.Label102.Location = New System.Drawing.Point(23, 90)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(14, 12)
        Me.Label102.TabIndex = 4
        Me.Label102.Text = "4."
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.ForeColor = System.Drawing.Color.Blue
        Me.Label104.Location = New System.Drawing.Point(23, 132)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(14, 12)
        Me.Label104.TabIndex = 6
        Me.Label104.Text = "6."
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ForeColor = System.Drawing.Color.Blue
        Me.Label98.Location = New System.Drawing.Point(17, 6)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(28, 12)
        Me.Label98.TabIndex = 0
        Me.Label98.Text = "Mkr."
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.ForeColor = System.Drawing.Color.Blue
        Me.Label103.Location = New System.Drawing.Point(23, 111)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(14, 12)
        Me.Label103.TabIndex = 5
        Me.Label103.Text = "5."
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.ForeColor = System.Drawing.Color.Blue
        Me.Label99.Location = New System.Drawing.Point(23, 27)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(14, 12)
        Me.Label99.TabIndex = 1
        Me.Label99.Text = "1."
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ForeColor = System.Drawing.Color.Blue
        Me.Label100.Location = New System.Drawing.Point(23, 48)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(14, 12)
        Me.Label100.TabIndex = 2
        Me.Label100.Text = "2."
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.ForeColor = System.Drawing.Color.Blue
        Me.Label101.Location = New System.Drawing.Point(23, 69)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(14, 12)
        Me.Label101.TabIndex = 3
        Me.Label101.Text = "3."
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.LimitLineGroupBox)
        Me.TabPage5.Controls.Add(Me.RecordingIntervalGroupBox)
        Me.TabPage5.Controls.Add(Me.RecordingGroupBox)
        Me.TabPage5.Location = New System.Drawing.Point(4, 21)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(575, 157)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Recording Setting"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'LimitLineGroupBox
        '
        Me.LimitLineGroupBox.BackColor = System.Drawing.Color.LightGray
        Me.LimitLineGroupBox.Controls.Add(Me.Label44)
        Me.LimitLineGroupBox.Controls.Add(Me.Label13)
        Me.LimitLineGroupBox.Controls.Add(Me.LimitTraceSelectComboBox)
        Me.LimitLineGroupBox.Controls.Add(Me.LimitLabel)
        Me.LimitLineGroupBox.Controls.Add(Me.LimitTextBox)
        Me.LimitLineGroupBox.Location = New System.Drawing.Point(4, 78)
        Me.LimitLineGroupBox.Name = "LimitLineGroupBox"
        Me.LimitLineGroupBox.Size = New System.Drawing.Size(269, 76)
        Me.LimitLineGroupBox.TabIndex = 270
        Me.LimitLineGroupBox.TabStop = False
        Me.LimitLineGroupBox.Text = "Limit Line"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(208, 33)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(58, 12)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "restrictions."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(70, 33)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 12)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = " exceeds "
        '
        'LimitTraceSelectComboBox
        '
        Me.LimitTraceSelectComboBox.FormattingEnabled = True
        Me.LimitTraceSelectComboBox.Items.AddRange(New Object() {"Trace1", "Trace2", "Trace3", "Trace4"})
        Me.LimitTraceSelectComboBox.Location = New System.Drawing.Point(7, 30)
        Me.LimitTraceSelectComboBox.Name = "LimitTraceSelectComboBox"
        Me.LimitTraceSelectComboBox.Size = New System.Drawing.Size(57, 20)
        Me.LimitTraceSelectComboBox.TabIndex = 2
        Me.LimitTraceSelectComboBox.Text = "Trace1"
        '
        'LimitLabel
        '
        Me.LimitLabel.AutoSize = True
        Me.LimitLabel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.MineVia.My.MySettings.Default, "gettraceunit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LimitLabel.Location = New System.Drawing.Point(177, 33)
        Me.LimitLabel.Name = "LimitLabel"
        Me.LimitLabel.Size = New System.Drawing.Size(28, 12)
        Me.LimitLabel.TabIndex = 1
        Me.LimitLabel.Text = Global.MineVia.My.MySettings.Default.gettraceunit
        '
        'LimitTextBox
        '
        Me.LimitTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.MineVia.My.MySettings.Default, "GetTraceLimitValue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LimitTextBox.Location = New System.Drawing.Point(121, 30)
        Me.LimitTextBox.Name = "LimitTextBox"
        Me.LimitTextBox.Size = New System.Drawing.Size(49, 22)
        Me.LimitTextBox.TabIndex = 0
        Me.LimitTextBox.Text = Global.MineVia.My.MySettings.Default.GetTraceLimitValue
        '
        'RecordingIntervalGroupBox
        '
        Me.RecordingIntervalGroupBox.BackColor = System.Drawing.Color.LightGray
        Me.RecordingIntervalGroupBox.Controls.Add(Me.IntervalSecondNumericUpDown)
        Me.RecordingIntervalGroupBox.Controls.Add(Me.Label120)
        Me.RecordingIntervalGroupBox.Controls.Add(Me.IntervalMinuteNumericUpDown)
        Me.RecordingIntervalGroupBox.Controls.Add(Me.Label122)
        Me.RecordingIntervalGroupBox.Location = New System.Drawing.Point(372, 6)
        Me.RecordingIntervalGroupBox.Name = "RecordingIntervalGroupBox"
        Me.RecordingIntervalGroupBox.Size = New System.Drawing.Size(198, 70)
        Me.RecordingIntervalGroupBox.TabIndex = 269
        Me.RecordingIntervalGroupBox.TabStop = False
        Me.RecordingIntervalGroupBox.Text = "Recording interval"
        '
        'IntervalSecondNumericUpDown
        '
        Me.IntervalSecondNumericUpDown.Location = New System.Drawing.Point(147, 29)
        Me.IntervalSecondNumericUpDown.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.IntervalSecondNumericUpDown.Name = "IntervalSecondNumericUpDown"
        Me.IntervalSecondNumericUpDown.Size = New System.Drawing.Size(36, 22)
        Me.IntervalSecondNumericUpDown.TabIndex = 63
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(102, 31)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(51, 12)
        Me.Label120.TabIndex = 70
        Me.Label120.Text = "Second："
        '
        'IntervalMinuteNumericUpDown
        '
        Me.IntervalMinuteNumericUpDown.Location = New System.Drawing.Point(60, 29)
        Me.IntervalMinuteNumericUpDown.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.IntervalMinuteNumericUpDown.Name = "IntervalMinuteNumericUpDown"
        Me.IntervalMinuteNumericUpDown.Size = New System.Drawing.Size(36, 22)
        Me.IntervalMinuteNumericUpDown.TabIndex = 66
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(12, 31)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(53, 12)
        Me.Label122.TabIndex = 64
        Me.Label122.Text = "Minute ："
        '
        'RecordingGroupBox
        '
        Me.RecordingGroupBox.BackColor = System.Drawing.Color.LightGray
        Me.RecordingGroupBox.Controls.Add(Me.LenSecondNumericUpDown)
        Me.RecordingGroupBox.Controls.Add(Me.Label119)
        Me.RecordingGroupBox.Controls.Add(Me.LenDayNumericUpDown)
        Me.RecordingGroupBox.Controls.Add(Me.LenHourNumericUpDown)
        Me.RecordingGroupBox.Controls.Add(Me.LenMinuteNumericUpDown)
        Me.RecordingGroupBox.Controls.Add(Me.Label117)
        Me.RecordingGroupBox.Controls.Add(Me.Label116)
        Me.RecordingGroupBox.Controls.Add(Me.Label118)
        Me.RecordingGroupBox.Location = New System.Drawing.Point(4, 6)
        Me.RecordingGroupBox.Name = "RecordingGroupBox"
        Me.RecordingGroupBox.Size = New System.Drawing.Size(366, 70)
        Me.RecordingGroupBox.TabIndex = 268
        Me.RecordingGroupBox.TabStop = False
        Me.RecordingGroupBox.Text = "Store the length of time"
        '
        'LenSecondNumericUpDown
        '
        Me.LenSecondNumericUpDown.Location = New System.Drawing.Point(317, 29)
        Me.LenSecondNumericUpDown.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.LenSecondNumericUpDown.Name = "LenSecondNumericUpDown"
        Me.LenSecondNumericUpDown.Size = New System.Drawing.Size(36, 22)
        Me.LenSecondNumericUpDown.TabIndex = 2
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(270, 31)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(51, 12)
        Me.Label119.TabIndex = 62
        Me.Label119.Text = "Second："
        '
        'LenDayNumericUpDown
        '
        Me.LenDayNumericUpDown.Location = New System.Drawing.Point(40, 29)
        Me.LenDayNumericUpDown.Name = "LenDayNumericUpDown"
        Me.LenDayNumericUpDown.Size = New System.Drawing.Size(36, 22)
        Me.LenDayNumericUpDown.TabIndex = 60
        '
        'LenHourNumericUpDown
        '
        Me.LenHourNumericUpDown.Location = New System.Drawing.Point(126, 29)
        Me.LenHourNumericUpDown.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.LenHourNumericUpDown.Name = "LenHourNumericUpDown"
        Me.LenHourNumericUpDown.Size = New System.Drawing.Size(36, 22)
        Me.LenHourNumericUpDown.TabIndex = 59
        '
        'LenMinuteNumericUpDown
        '
        Me.LenMinuteNumericUpDown.Location = New System.Drawing.Point(221, 29)
        Me.LenMinuteNumericUpDown.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.LenMinuteNumericUpDown.Name = "LenMinuteNumericUpDown"
        Me.LenMinuteNumericUpDown.Size = New System.Drawing.Size(36, 22)
        Me.LenMinuteNumericUpDown.TabIndex = 58
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(87, 31)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(41, 12)
        Me.Label117.TabIndex = 56
        Me.Label117.Text = "Hour："
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(171, 31)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(53, 12)
        Me.Label116.TabIndex = 55
        Me.Label116.Text = "Minute ："
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(7, 31)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(36, 12)
        Me.Label118.TabIndex = 61
        Me.Label118.Text = "Day："
        '
        'SplitContainer1
        '
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 40)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.IntervalX1PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.IntervalX2PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.IntervalPinkPictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SweepLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SpanFreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.VBWLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RBWLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DateLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ScaleLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.StartFreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.StopFreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CenterFreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DMkr6PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr6PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DMkr5PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr5PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DMkr4PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr4PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DMkr3PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr3PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DMkr2PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr2PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DMkr1PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.AttLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RefValueLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr1PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label12)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CapturingGroupBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel11Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel10Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel1Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel9Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MainScalePicture)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel8Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel2Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel7Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel3Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel6Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel4Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel5Label)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.PlayGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Tra4StatPictureBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Tra3StatPictureBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Tra2StatPictureBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Tra1StatPictureBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Trace4PictureBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Trace3PictureBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Trace2PictureBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Trace1PictureBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DevicenameGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ConnectionPortGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PathGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.WirelessGroupBox)
        Me.SplitContainer1.Size = New System.Drawing.Size(1265, 600)
        Me.SplitContainer1.SplitterDistance = 667
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 264
        '
        'IntervalX1PictureBox
        '
        Me.IntervalX1PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.IntervalX1PictureBox.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.IntervalX1PictureBox.Image = CType(resources.GetObject("IntervalX1PictureBox.Image"), System.Drawing.Image)
        Me.IntervalX1PictureBox.Location = New System.Drawing.Point(565, 31)
        Me.IntervalX1PictureBox.Name = "IntervalX1PictureBox"
        Me.IntervalX1PictureBox.Size = New System.Drawing.Size(1, 483)
        Me.IntervalX1PictureBox.TabIndex = 276
        Me.IntervalX1PictureBox.TabStop = False
        Me.IntervalX1PictureBox.Visible = False
        '
        'IntervalX2PictureBox
        '
        Me.IntervalX2PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.IntervalX2PictureBox.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.IntervalX2PictureBox.Image = CType(resources.GetObject("IntervalX2PictureBox.Image"), System.Drawing.Image)
        Me.IntervalX2PictureBox.Location = New System.Drawing.Point(603, 31)
        Me.IntervalX2PictureBox.Name = "IntervalX2PictureBox"
        Me.IntervalX2PictureBox.Size = New System.Drawing.Size(1, 483)
        Me.IntervalX2PictureBox.TabIndex = 265
        Me.IntervalX2PictureBox.TabStop = False
        Me.IntervalX2PictureBox.Visible = False
        '
        'IntervalPinkPictureBox
        '
        Me.IntervalPinkPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.IntervalPinkPictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.IntervalPinkPictureBox.Image = CType(resources.GetObject("IntervalPinkPictureBox.Image"), System.Drawing.Image)
        Me.IntervalPinkPictureBox.Location = New System.Drawing.Point(12, 63)
        Me.IntervalPinkPictureBox.Name = "IntervalPinkPictureBox"
        Me.IntervalPinkPictureBox.Size = New System.Drawing.Size(601, 451)
        Me.IntervalPinkPictureBox.TabIndex = 59
        Me.IntervalPinkPictureBox.TabStop = False
        Me.IntervalPinkPictureBox.Visible = False
        '
        'DMkr6PictureBox
        '
        Me.DMkr6PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.DMkr6PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.DMkr6PictureBox.Image = CType(resources.GetObject("DMkr6PictureBox.Image"), System.Drawing.Image)
        Me.DMkr6PictureBox.Location = New System.Drawing.Point(632, 455)
        Me.DMkr6PictureBox.Name = "DMkr6PictureBox"
        Me.DMkr6PictureBox.Size = New System.Drawing.Size(19, 24)
        Me.DMkr6PictureBox.TabIndex = 275
        Me.DMkr6PictureBox.TabStop = False
        Me.DMkr6PictureBox.Visible = False
        '
        'Mkr6PictureBox
        '
        Me.Mkr6PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Mkr6PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Mkr6PictureBox.Image = Global.MineVia.My.Resources.Resources.MKR6
        Me.Mkr6PictureBox.Location = New System.Drawing.Point(632, 218)
        Me.Mkr6PictureBox.Name = "Mkr6PictureBox"
        Me.Mkr6PictureBox.Size = New System.Drawing.Size(19, 24)
        Me.Mkr6PictureBox.TabIndex = 269
        Me.Mkr6PictureBox.TabStop = False
        Me.Mkr6PictureBox.Visible = False
        '
        'DMkr5PictureBox
        '
        Me.DMkr5PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.DMkr5PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.DMkr5PictureBox.Image = CType(resources.GetObject("DMkr5PictureBox.Image"), System.Drawing.Image)
        Me.DMkr5PictureBox.Location = New System.Drawing.Point(632, 417)
        Me.DMkr5PictureBox.Name = "DMkr5PictureBox"
        Me.DMkr5PictureBox.Size = New System.Drawing.Size(19, 24)
        Me.DMkr5PictureBox.TabIndex = 273
        Me.DMkr5PictureBox.TabStop = False
        Me.DMkr5PictureBox.Visible = False
        '
        'Mkr5PictureBox
        '
        Me.Mkr5PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Mkr5PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Mkr5PictureBox.Image = Global.MineVia.My.Resources.Resources.MKR5
        Me.Mkr5PictureBox.Location = New System.Drawing.Point(632, 180)
        Me.Mkr5PictureBox.Name = "Mkr5PictureBox"
    End Sub

End Class
