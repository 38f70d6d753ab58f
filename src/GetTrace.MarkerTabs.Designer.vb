Partial Class GetTrace
    Inherits System.Windows.Forms.Form


    'NOTE: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Tra1MinRadioButton
        '
        Me.Tra1MinRadioButton.Size = New System.Drawing.Size(68, 16)
        Me.Tra1MinRadioButton.TabIndex = 58
        Me.Tra1MinRadioButton.Text = "Min Hold"
        Me.Tra1MinRadioButton.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(4, 120)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(61, 12)
        Me.Label32.TabIndex = 44
        Me.Label32.Text = "Detection："
        '
        'Tra1CWRadioButton
        '
        Me.Tra1CWRadioButton.AutoSize = True
        Me.Tra1CWRadioButton.Checked = True
        Me.Tra1CWRadioButton.Location = New System.Drawing.Point(10, 20)
        Me.Tra1CWRadioButton.Name = "Tra1CWRadioButton"
        Me.Tra1CWRadioButton.Size = New System.Drawing.Size(74, 16)
        Me.Tra1CWRadioButton.TabIndex = 50
        Me.Tra1CWRadioButton.TabStop = True
        Me.Tra1CWRadioButton.Text = "Clear&Write"
        Me.Tra1CWRadioButton.UseVisualStyleBackColor = True
        '
        'Tra1MaxRadioButton
        '
        Me.Tra1MaxRadioButton.AutoSize = True
        Me.Tra1MaxRadioButton.Location = New System.Drawing.Point(10, 40)
        Me.Tra1MaxRadioButton.Name = "Tra1MaxRadioButton"
        Me.Tra1MaxRadioButton.Size = New System.Drawing.Size(70, 16)
        Me.Tra1MaxRadioButton.TabIndex = 54
        Me.Tra1MaxRadioButton.Text = "Max Hold"
        Me.Tra1MaxRadioButton.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox10.Controls.Add(Me.Trace3DetComboBox)
        Me.GroupBox10.Controls.Add(Me.Tra3BlankRadioButton)
        Me.GroupBox10.Controls.Add(Me.Tra3ViewRadioButton)
        Me.GroupBox10.Controls.Add(Me.Tra3MinRadioButton)
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.Tra3CWRadioButton)
        Me.GroupBox10.Controls.Add(Me.Tra3MaxRadioButton)
        Me.GroupBox10.Location = New System.Drawing.Point(289, 4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(140, 150)
        Me.GroupBox10.TabIndex = 64
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Trace3"
        '
        'Trace3DetComboBox
        '
        Me.Trace3DetComboBox.FormattingEnabled = True
        Me.Trace3DetComboBox.Items.AddRange(New Object() {"Auto", "Normal", "Positive", "Negative", "Sample", "RMS", "Quasi-Peak", "EAVG"})
        Me.Trace3DetComboBox.Location = New System.Drawing.Point(63, 117)
        Me.Trace3DetComboBox.Name = "Trace3DetComboBox"
        Me.Trace3DetComboBox.Size = New System.Drawing.Size(74, 20)
        Me.Trace3DetComboBox.TabIndex = 45
        Me.Trace3DetComboBox.Text = "Auto"
        '
        'Tra3BlankRadioButton
        '
        Me.Tra3BlankRadioButton.AutoSize = True
        Me.Tra3BlankRadioButton.Checked = True
        Me.Tra3BlankRadioButton.Location = New System.Drawing.Point(10, 99)
        Me.Tra3BlankRadioButton.Name = "Tra3BlankRadioButton"
        Me.Tra3BlankRadioButton.Size = New System.Drawing.Size(51, 16)
        Me.Tra3BlankRadioButton.TabIndex = 60
        Me.Tra3BlankRadioButton.TabStop = True
        Me.Tra3BlankRadioButton.Text = "Blank"
        Me.Tra3BlankRadioButton.UseVisualStyleBackColor = True
        '
        'Tra3ViewRadioButton
        '
        Me.Tra3ViewRadioButton.AutoSize = True
        Me.Tra3ViewRadioButton.Location = New System.Drawing.Point(10, 80)
        Me.Tra3ViewRadioButton.Name = "Tra3ViewRadioButton"
        Me.Tra3ViewRadioButton.Size = New System.Drawing.Size(47, 16)
        Me.Tra3ViewRadioButton.TabIndex = 59
        Me.Tra3ViewRadioButton.Text = "View"
        Me.Tra3ViewRadioButton.UseVisualStyleBackColor = True
        '
        'Tra3MinRadioButton
        '
        Me.Tra3MinRadioButton.AutoSize = True
        Me.Tra3MinRadioButton.Location = New System.Drawing.Point(10, 60)
        Me.Tra3MinRadioButton.Name = "Tra3MinRadioButton"
        Me.Tra3MinRadioButton.Size = New System.Drawing.Size(68, 16)
        Me.Tra3MinRadioButton.TabIndex = 58
        Me.Tra3MinRadioButton.Text = "Min Hold"
        Me.Tra3MinRadioButton.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(4, 120)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(61, 12)
        Me.Label34.TabIndex = 44
        Me.Label34.Text = "Detection："
        '
        'Tra3CWRadioButton
        '
        Me.Tra3CWRadioButton.AutoSize = True
        Me.Tra3CWRadioButton.Location = New System.Drawing.Point(10, 20)
        Me.Tra3CWRadioButton.Name = "Tra3CWRadioButton"
        Me.Tra3CWRadioButton.Size = New System.Drawing.Size(74, 16)
        Me.Tra3CWRadioButton.TabIndex = 50
        Me.Tra3CWRadioButton.Text = "Clear&Write"
        Me.Tra3CWRadioButton.UseVisualStyleBackColor = True
        '
        'Tra3MaxRadioButton
        '
        Me.Tra3MaxRadioButton.AutoSize = True
        Me.Tra3MaxRadioButton.Location = New System.Drawing.Point(10, 40)
        Me.Tra3MaxRadioButton.Name = "Tra3MaxRadioButton"
        Me.Tra3MaxRadioButton.Size = New System.Drawing.Size(70, 16)
        Me.Tra3MaxRadioButton.TabIndex = 54
        Me.Tra3MaxRadioButton.Text = "Max Hold"
        Me.Tra3MaxRadioButton.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox9.Controls.Add(Me.Trace2DetComboBox)
        Me.GroupBox9.Controls.Add(Me.Tra2BlankRadioButton)
        Me.GroupBox9.Controls.Add(Me.Tra2ViewRadioButton)
        Me.GroupBox9.Controls.Add(Me.Tra2MinRadioButton)
        Me.GroupBox9.Controls.Add(Me.Label30)
        Me.GroupBox9.Controls.Add(Me.Tra2CWRadioButton)
        Me.GroupBox9.Controls.Add(Me.Tra2MaxRadioButton)
        Me.GroupBox9.Location = New System.Drawing.Point(146, 4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(140, 150)
        Me.GroupBox9.TabIndex = 63
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Trace2"
        '
        'Trace2DetComboBox
        '
        Me.Trace2DetComboBox.FormattingEnabled = True
        Me.Trace2DetComboBox.Items.AddRange(New Object() {"Auto", "Normal", "Positive", "Negative", "Sample", "RMS", "Quasi-Peak", "EAVG"})
        Me.Trace2DetComboBox.Location = New System.Drawing.Point(63, 117)
        Me.Trace2DetComboBox.Name = "Trace2DetComboBox"
        Me.Trace2DetComboBox.Size = New System.Drawing.Size(74, 20)
        Me.Trace2DetComboBox.TabIndex = 45
        Me.Trace2DetComboBox.Text = "Auto"
        '
        'Tra2BlankRadioButton
        '
        Me.Tra2BlankRadioButton.AutoSize = True
        Me.Tra2BlankRadioButton.Checked = True
        Me.Tra2BlankRadioButton.Location = New System.Drawing.Point(10, 99)
        Me.Tra2BlankRadioButton.Name = "Tra2BlankRadioButton"
        Me.Tra2BlankRadioButton.Size = New System.Drawing.Size(51, 16)
        Me.Tra2BlankRadioButton.TabIndex = 60
        Me.Tra2BlankRadioButton.TabStop = True
        Me.Tra2BlankRadioButton.Text = "Blank"
        Me.Tra2BlankRadioButton.UseVisualStyleBackColor = True
        '
        'Tra2ViewRadioButton
        '
        Me.Tra2ViewRadioButton.AutoSize = True
        Me.Tra2ViewRadioButton.Location = New System.Drawing.Point(10, 80)
        Me.Tra2ViewRadioButton.Name = "Tra2ViewRadioButton"
        Me.Tra2ViewRadioButton.Size = New System.Drawing.Size(47, 16)
        Me.Tra2ViewRadioButton.TabIndex = 59
        Me.Tra2ViewRadioButton.Text = "View"
        Me.Tra2ViewRadioButton.UseVisualStyleBackColor = True
        '
        'Tra2MinRadioButton
        '
        Me.Tra2MinRadioButton.AutoSize = True
        Me.Tra2MinRadioButton.Location = New System.Drawing.Point(10, 60)
        Me.Tra2MinRadioButton.Name = "Tra2MinRadioButton"
        Me.Tra2MinRadioButton.Size = New System.Drawing.Size(68, 16)
        Me.Tra2MinRadioButton.TabIndex = 58
        Me.Tra2MinRadioButton.Text = "Min Hold"
        Me.Tra2MinRadioButton.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(4, 120)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(61, 12)
        Me.Label30.TabIndex = 44
        Me.Label30.Text = "Detection："
        '
        'Tra2CWRadioButton
        '
        Me.Tra2CWRadioButton.AutoSize = True
        Me.Tra2CWRadioButton.Location = New System.Drawing.Point(10, 20)
        Me.Tra2CWRadioButton.Name = "Tra2CWRadioButton"
        Me.Tra2CWRadioButton.Size = New System.Drawing.Size(74, 16)
        Me.Tra2CWRadioButton.TabIndex = 50
        Me.Tra2CWRadioButton.Text = "Clear&Write"
        Me.Tra2CWRadioButton.UseVisualStyleBackColor = True
        '
        'Tra2MaxRadioButton
        '
        Me.Tra2MaxRadioButton.AutoSize = True
        Me.Tra2MaxRadioButton.Location = New System.Drawing.Point(10, 40)
        Me.Tra2MaxRadioButton.Name = "Tra2MaxRadioButton"
        Me.Tra2MaxRadioButton.Size = New System.Drawing.Size(70, 16)
        Me.Tra2MaxRadioButton.TabIndex = 54
        Me.Tra2MaxRadioButton.Text = "Max Hold"
        Me.Tra2MaxRadioButton.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox15)
        Me.TabPage2.Controls.Add(Me.GroupBox14)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(575, 157)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Marker1~3 Setting"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox15.Controls.Add(Me.Label56)
        Me.GroupBox15.Controls.Add(Me.Label57)
        Me.GroupBox15.Controls.Add(Me.Mkr3CenterTextBox)
        Me.GroupBox15.Controls.Add(Me.Mkr3SpanTextBox)
        Me.GroupBox15.Controls.Add(Me.Label58)
        Me.GroupBox15.Controls.Add(Me.Label59)
        Me.GroupBox15.Controls.Add(Me.Label60)
        Me.GroupBox15.Controls.Add(Me.Label61)
        Me.GroupBox15.Controls.Add(Me.Label62)
        Me.GroupBox15.Controls.Add(Me.Label63)
        Me.GroupBox15.Controls.Add(Me.Mkr3DeltaTextBox)
        Me.GroupBox15.Controls.Add(Me.Mkr3NorTextBox)
        Me.GroupBox15.Controls.Add(Me.Mkr3DeltaCheckBox)
        Me.GroupBox15.Controls.Add(Me.Label64)
        Me.GroupBox15.Controls.Add(Me.Mkr3TacComboBox)
        Me.GroupBox15.Controls.Add(Me.Mkr3NorCheckBox)
        Me.GroupBox15.Location = New System.Drawing.Point(385, 6)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(185, 145)
        Me.GroupBox15.TabIndex = 2
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Marker3"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label56.Location = New System.Drawing.Point(149, 92)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(28, 12)
        Me.Label56.TabIndex = 15
        Me.Label56.Text = My.MySettings.Default.MarkerUnit
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label57.Location = New System.Drawing.Point(149, 67)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(28, 12)
        Me.Label57.TabIndex = 14
        Me.Label57.Text = My.MySettings.Default.MarkerUnit
        '
        'Mkr3CenterTextBox
        '
        Me.Mkr3CenterTextBox.Enabled = False
        Me.Mkr3CenterTextBox.Location = New System.Drawing.Point(67, 89)
        Me.Mkr3CenterTextBox.MaxLength = 20
        Me.Mkr3CenterTextBox.Name = "Mkr3CenterTextBox"
        Me.Mkr3CenterTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr3CenterTextBox.TabIndex = 13
        '
        'Mkr3SpanTextBox
        '
        Me.Mkr3SpanTextBox.Enabled = False
        Me.Mkr3SpanTextBox.Location = New System.Drawing.Point(67, 64)
        Me.Mkr3SpanTextBox.MaxLength = 20
        Me.Mkr3SpanTextBox.Name = "Mkr3SpanTextBox"
        Me.Mkr3SpanTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr3SpanTextBox.TabIndex = 12
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(53, 94)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(17, 12)
        Me.Label58.TabIndex = 11
        Me.Label58.Text = "："
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(53, 70)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(17, 12)
        Me.Label59.TabIndex = 10
        Me.Label59.Text = "："
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(3, 92)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(57, 24)
        Me.Label60.TabIndex = 9
        Me.Label60.Text = "Move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pair Center"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(3, 64)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(49, 24)
        Me.Label61.TabIndex = 8
        Me.Label61.Text = "Move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pair Span"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label62.Location = New System.Drawing.Point(149, 42)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(28, 12)
        Me.Label62.TabIndex = 7
        Me.Label62.Text = My.MySettings.Default.MarkerUnit
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label63.Location = New System.Drawing.Point(149, 16)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(28, 12)
        Me.Label63.TabIndex = 6
        Me.Label63.Text = My.MySettings.Default.MarkerUnit
        '
        'Mkr3DeltaTextBox
        '
        Me.Mkr3DeltaTextBox.Enabled = False
        Me.Mkr3DeltaTextBox.Location = New System.Drawing.Point(67, 39)
        Me.Mkr3DeltaTextBox.MaxLength = 20
        Me.Mkr3DeltaTextBox.Name = "Mkr3DeltaTextBox"
        Me.Mkr3DeltaTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr3DeltaTextBox.TabIndex = 5
        '
        'Mkr3NorTextBox
        '
        Me.Mkr3NorTextBox.Enabled = False
        Me.Mkr3NorTextBox.Location = New System.Drawing.Point(67, 13)
        Me.Mkr3NorTextBox.MaxLength = 20
        Me.Mkr3NorTextBox.Name = "Mkr3NorTextBox"
        Me.Mkr3NorTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr3NorTextBox.TabIndex = 4
        '
        'Mkr3DeltaCheckBox
        '
        Me.Mkr3DeltaCheckBox.AutoSize = True
        Me.Mkr3DeltaCheckBox.Enabled = False
        Me.Mkr3DeltaCheckBox.Location = New System.Drawing.Point(4, 41)
        Me.Mkr3DeltaCheckBox.Name = "Mkr3DeltaCheckBox"
        Me.Mkr3DeltaCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.Mkr3DeltaCheckBox.TabIndex = 3
        Me.Mkr3DeltaCheckBox.Text = "Delta"
        Me.Mkr3DeltaCheckBox.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(4, 122)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(74, 12)
        Me.Label64.TabIndex = 2
        Me.Label64.Text = "Marker Trace>"
        '
        'Mkr3TacComboBox
        '
        Me.Mkr3TacComboBox.FormattingEnabled = True
        Me.Mkr3TacComboBox.Items.AddRange(New Object() {"Auto", "Trace1", "Trace2", "Trace3", "Trace4"})
        Me.Mkr3TacComboBox.Location = New System.Drawing.Point(80, 119)
        Me.Mkr3TacComboBox.Name = "Mkr3TacComboBox"
        Me.Mkr3TacComboBox.Size = New System.Drawing.Size(70, 20)
        Me.Mkr3TacComboBox.TabIndex = 1
        Me.Mkr3TacComboBox.Text = "Auto"
        '
        'Mkr3NorCheckBox
        '
        Me.Mkr3NorCheckBox.AutoSize = True
        Me.Mkr3NorCheckBox.Location = New System.Drawing.Point(5, 15)
        Me.Mkr3NorCheckBox.Name = "Mkr3NorCheckBox"
        Me.Mkr3NorCheckBox.Size = New System.Drawing.Size(59, 16)
        Me.Mkr3NorCheckBox.TabIndex = 0
        Me.Mkr3NorCheckBox.Text = "Normal"
        Me.Mkr3NorCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox14.Controls.Add(Me.Label47)
        Me.GroupBox14.Controls.Add(Me.Label48)
        Me.GroupBox14.Controls.Add(Me.Mkr2CenterTextBox)
        Me.GroupBox14.Controls.Add(Me.Mkr2SpanTextBox)
        Me.GroupBox14.Controls.Add(Me.Label49)
        Me.GroupBox14.Controls.Add(Me.Label50)
        Me.GroupBox14.Controls.Add(Me.Label51)
        Me.GroupBox14.Controls.Add(Me.Label52)
        Me.GroupBox14.Controls.Add(Me.Label53)
        Me.GroupBox14.Controls.Add(Me.Label54)
        Me.GroupBox14.Controls.Add(Me.Mkr2DeltaTextBox)
        Me.GroupBox14.Controls.Add(Me.Mkr2NorTextBox)
        Me.GroupBox14.Controls.Add(Me.Mkr2DeltaCheckBox)
        Me.GroupBox14.Controls.Add(Me.Label55)
        Me.GroupBox14.Controls.Add(Me.Mkr2TacComboBox)
        Me.GroupBox14.Controls.Add(Me.Mkr2NorCheckBox)
        Me.GroupBox14.Location = New System.Drawing.Point(195, 6)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(185, 145)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Marker2"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label47.Location = New System.Drawing.Point(149, 92)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(28, 12)
        Me.Label47.TabIndex = 15
        Me.Label47.Text = My.MySettings.Default.MarkerUnit
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label48.Location = New System.Drawing.Point(149, 67)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(28, 12)
        Me.Label48.TabIndex = 14
        Me.Label48.Text = My.MySettings.Default.MarkerUnit
        '
        'Mkr2CenterTextBox
        '
        Me.Mkr2CenterTextBox.Enabled = False
        Me.Mkr2CenterTextBox.Location = New System.Drawing.Point(67, 89)
        Me.Mkr2CenterTextBox.MaxLength = 20
        Me.Mkr2CenterTextBox.Name = "Mkr2CenterTextBox"
        Me.Mkr2CenterTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr2CenterTextBox.TabIndex = 13
        '
        'Mkr2SpanTextBox
        '
        Me.Mkr2SpanTextBox.Enabled = False
        Me.Mkr2SpanTextBox.Location = New System.Drawing.Point(67, 64)
        Me.Mkr2SpanTextBox.MaxLength = 20
        Me.Mkr2SpanTextBox.Name = "Mkr2SpanTextBox"
        Me.Mkr2SpanTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr2SpanTextBox.TabIndex = 12
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(53, 94)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(17, 12)
        Me.Label49.TabIndex = 11
        Me.Label49.Text = "："
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(53, 70)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(17, 12)
        Me.Label50.TabIndex = 10
        Me.Label50.Text = "："
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(3, 92)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(57, 24)
        Me.Label51.TabIndex = 9
        Me.Label51.Text = "Move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pair Center"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(3, 64)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(49, 24)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "Move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pair Span"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label53.Location = New System.Drawing.Point(149, 42)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(28, 12)
        Me.Label53.TabIndex = 7
        Me.Label53.Text = My.MySettings.Default.MarkerUnit
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label54.Location = New System.Drawing.Point(149, 16)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(28, 12)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = My.MySettings.Default.MarkerUnit
        '
        'Mkr2DeltaTextBox
        '
        Me.Mkr2DeltaTextBox.Enabled = False
        Me.Mkr2DeltaTextBox.Location = New System.Drawing.Point(67, 39)
        Me.Mkr2DeltaTextBox.MaxLength = 20
        Me.Mkr2DeltaTextBox.Name = "Mkr2DeltaTextBox"
        Me.Mkr2DeltaTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr2DeltaTextBox.TabIndex = 5
        '
        'Mkr2NorTextBox
        '
        Me.Mkr2NorTextBox.Enabled = False
        Me.Mkr2NorTextBox.Location = New System.Drawing.Point(67, 13)
        Me.Mkr2NorTextBox.MaxLength = 20
        Me.Mkr2NorTextBox.Name = "Mkr2NorTextBox"
        Me.Mkr2NorTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr2NorTextBox.TabIndex = 4
        '
        'Mkr2DeltaCheckBox
        '
        Me.Mkr2DeltaCheckBox.AutoSize = True
        Me.Mkr2DeltaCheckBox.Enabled = False
        Me.Mkr2DeltaCheckBox.Location = New System.Drawing.Point(4, 41)
        Me.Mkr2DeltaCheckBox.Name = "Mkr2DeltaCheckBox"
        Me.Mkr2DeltaCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.Mkr2DeltaCheckBox.TabIndex = 3
        Me.Mkr2DeltaCheckBox.Text = "Delta"
        Me.Mkr2DeltaCheckBox.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(4, 122)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(74, 12)
        Me.Label55.TabIndex = 2
        Me.Label55.Text = "Marker Trace>"
        '
        'Mkr2TacComboBox
        '
        Me.Mkr2TacComboBox.FormattingEnabled = True
        Me.Mkr2TacComboBox.Items.AddRange(New Object() {"Auto", "Trace1", "Trace2", "Trace3", "Trace4"})
        Me.Mkr2TacComboBox.Location = New System.Drawing.Point(80, 119)
        Me.Mkr2TacComboBox.Name = "Mkr2TacComboBox"
        Me.Mkr2TacComboBox.Size = New System.Drawing.Size(70, 20)
        Me.Mkr2TacComboBox.TabIndex = 1
        Me.Mkr2TacComboBox.Text = "Auto"
        '
        'Mkr2NorCheckBox
        '
        Me.Mkr2NorCheckBox.AutoSize = True
        Me.Mkr2NorCheckBox.Location = New System.Drawing.Point(5, 15)
        Me.Mkr2NorCheckBox.Name = "Mkr2NorCheckBox"
        Me.Mkr2NorCheckBox.Size = New System.Drawing.Size(59, 16)
        Me.Mkr2NorCheckBox.TabIndex = 0
        Me.Mkr2NorCheckBox.Text = "Normal"
        Me.Mkr2NorCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox7.Controls.Add(Me.Label46)
        Me.GroupBox7.Controls.Add(Me.Label42)
        Me.GroupBox7.Controls.Add(Me.Mkr1CenterTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr1SpanTextBox)
        Me.GroupBox7.Controls.Add(Me.Label35)
        Me.GroupBox7.Controls.Add(Me.Label33)
        Me.GroupBox7.Controls.Add(Me.Label31)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Controls.Add(Me.MarkerUnitLabel)
        Me.GroupBox7.Controls.Add(Me.Mkr1DeltaTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr1NorTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr1DeltaCheckBox)
        Me.GroupBox7.Controls.Add(Me.Label37)
        Me.GroupBox7.Controls.Add(Me.Mkr1TacComboBox)
        Me.GroupBox7.Controls.Add(Me.Mkr1NorCheckBox)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(185, 145)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Marker1"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label46.Location = New System.Drawing.Point(149, 92)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(28, 12)
        Me.Label46.TabIndex = 15
        Me.Label46.Text = My.MySettings.Default.MarkerUnit
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label42.Location = New System.Drawing.Point(149, 67)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(28, 12)
        Me.Label42.TabIndex = 14
        Me.Label42.Text = My.MySettings.Default.MarkerUnit
        '
        'Mkr1CenterTextBox
        '
        Me.Mkr1CenterTextBox.Enabled = False
        Me.Mkr1CenterTextBox.Location = New System.Drawing.Point(67, 89)
        Me.Mkr1CenterTextBox.MaxLength = 20
        Me.Mkr1CenterTextBox.Name = "Mkr1CenterTextBox"
        Me.Mkr1CenterTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr1CenterTextBox.TabIndex = 13
        '
        'Mkr1SpanTextBox
        '
        Me.Mkr1SpanTextBox.Enabled = False
        Me.Mkr1SpanTextBox.Location = New System.Drawing.Point(67, 64)
        Me.Mkr1SpanTextBox.MaxLength = 20
        Me.Mkr1SpanTextBox.Name = "Mkr1SpanTextBox"
        Me.Mkr1SpanTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr1SpanTextBox.TabIndex = 12
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(53, 94)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(17, 12)
        Me.Label35.TabIndex = 11
        Me.Label35.Text = "："
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(53, 70)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 12)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "："
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(3, 92)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(57, 24)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "Move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pair Center"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 24)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pair Span"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label39.Location = New System.Drawing.Point(149, 42)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(28, 12)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = My.MySettings.Default.MarkerUnit
        '
        'MarkerUnitLabel
        '
        Me.MarkerUnitLabel.AutoSize = True
        Me.MarkerUnitLabel.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MarkerUnitLabel.Location = New System.Drawing.Point(149, 16)
        Me.MarkerUnitLabel.Name = "MarkerUnitLabel"
        Me.MarkerUnitLabel.Size = New System.Drawing.Size(28, 12)
        Me.MarkerUnitLabel.TabIndex = 6
        Me.MarkerUnitLabel.Text = My.MySettings.Default.MarkerUnit
        '
        'Mkr1DeltaTextBox
        '
        Me.Mkr1DeltaTextBox.Enabled = False
        Me.Mkr1DeltaTextBox.Location = New System.Drawing.Point(67, 39)
        Me.Mkr1DeltaTextBox.MaxLength = 20
        Me.Mkr1DeltaTextBox.Name = "Mkr1DeltaTextBox"
        Me.Mkr1DeltaTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr1DeltaTextBox.TabIndex = 5
        '
        'Mkr1NorTextBox
        '
        Me.Mkr1NorTextBox.Enabled = False
        Me.Mkr1NorTextBox.Location = New System.Drawing.Point(67, 13)
        Me.Mkr1NorTextBox.MaxLength = 20
        Me.Mkr1NorTextBox.Name = "Mkr1NorTextBox"
        Me.Mkr1NorTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr1NorTextBox.TabIndex = 4
        '
        'Mkr1DeltaCheckBox
        '
        Me.Mkr1DeltaCheckBox.AutoSize = True
        Me.Mkr1DeltaCheckBox.Enabled = False
        Me.Mkr1DeltaCheckBox.Location = New System.Drawing.Point(4, 41)
        Me.Mkr1DeltaCheckBox.Name = "Mkr1DeltaCheckBox"
        Me.Mkr1DeltaCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.Mkr1DeltaCheckBox.TabIndex = 3
        Me.Mkr1DeltaCheckBox.Text = "Delta"
        Me.Mkr1DeltaCheckBox.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(4, 122)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(74, 12)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "Marker Trace>"
        '
        'Mkr1TacComboBox
        '
        Me.Mkr1TacComboBox.FormattingEnabled = True
        Me.Mkr1TacComboBox.Items.AddRange(New Object() {"Auto", "Trace1", "Trace2", "Trace3", "Trace4"})
        Me.Mkr1TacComboBox.Location = New System.Drawing.Point(80, 119)
        Me.Mkr1TacComboBox.Name = "Mkr1TacComboBox"
        Me.Mkr1TacComboBox.Size = New System.Drawing.Size(70, 20)
        Me.Mkr1TacComboBox.TabIndex = 1
        Me.Mkr1TacComboBox.Text = "Auto"
        '
        'Mkr1NorCheckBox
        '
        Me.Mkr1NorCheckBox.AutoSize = True
        Me.Mkr1NorCheckBox.Location = New System.Drawing.Point(5, 15)
        Me.Mkr1NorCheckBox.Name = "Mkr1NorCheckBox"
        Me.Mkr1NorCheckBox.Size = New System.Drawing.Size(59, 16)
        Me.Mkr1NorCheckBox.TabIndex = 0
        Me.Mkr1NorCheckBox.Text = "Normal"
        Me.Mkr1NorCheckBox.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox16)
        Me.TabPage3.Controls.Add(Me.GroupBox17)
        Me.TabPage3.Controls.Add(Me.GroupBox18)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(575, 157)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Marker4~6 Setting"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox16.Controls.Add(Me.Label65)
        Me.GroupBox16.Controls.Add(Me.Label66)
        Me.GroupBox16.Controls.Add(Me.Mkr6CenterTextBox)
        Me.GroupBox16.Controls.Add(Me.Mkr6SpanTextBox)
        Me.GroupBox16.Controls.Add(Me.Label67)
        Me.GroupBox16.Controls.Add(Me.Label68)
        Me.GroupBox16.Controls.Add(Me.Label69)
        Me.GroupBox16.Controls.Add(Me.Label70)
        Me.GroupBox16.Controls.Add(Me.Label72)
        Me.GroupBox16.Controls.Add(Me.Label73)
        Me.GroupBox16.Controls.Add(Me.Mkr6DeltaTextBox)
        Me.GroupBox16.Controls.Add(Me.Mkr6NorTextBox)
        Me.GroupBox16.Controls.Add(Me.Mkr6DeltaCheckBox)
        Me.GroupBox16.Controls.Add(Me.Label74)
        Me.GroupBox16.Controls.Add(Me.Mkr6TacComboBox)
        Me.GroupBox16.Controls.Add(Me.Mkr6NorCheckBox)
        Me.GroupBox16.Location = New System.Drawing.Point(385, 6)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(185, 145)
        Me.GroupBox16.TabIndex = 5
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Marker6"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label65.Location = New System.Drawing.Point(149, 92)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(28, 12)
        Me.Label65.TabIndex = 15
        Me.Label65.Text = My.MySettings.Default.MarkerUnit
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label66.Location = New System.Drawing.Point(149, 67)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(28, 12)
        Me.Label66.TabIndex = 14
        Me.Label66.Text = My.MySettings.Default.MarkerUnit
        '
        'Mkr6CenterTextBox
        '
        Me.Mkr6CenterTextBox.Enabled = False
        Me.Mkr6CenterTextBox.Location = New System.Drawing.Point(67, 89)
        Me.Mkr6CenterTextBox.MaxLength = 20
        Me.Mkr6CenterTextBox.Name = "Mkr6CenterTextBox"
        Me.Mkr6CenterTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr6CenterTextBox.TabIndex = 13
        '
        'Mkr6SpanTextBox
        '
        Me.Mkr6SpanTextBox.Enabled = False
        Me.Mkr6SpanTextBox.Location = New System.Drawing.Point(67, 64)
        Me.Mkr6SpanTextBox.MaxLength = 20
        Me.Mkr6SpanTextBox.Name = "Mkr6SpanTextBox"
        Me.Mkr6SpanTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr6SpanTextBox.TabIndex = 12
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(53, 94)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(17, 12)
        Me.Label67.TabIndex = 11
        Me.Label67.Text = "："
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(53, 70)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(17, 12)
        Me.Label68.TabIndex = 10
        Me.Label68.Text = "："
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(3, 92)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(57, 24)
        Me.Label69.TabIndex = 9
        Me.Label69.Text = "Move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pair Center"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(3, 64)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(49, 24)
        Me.Label70.TabIndex = 8
        Me.Label70.Text = "Move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pair Span"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label72.Location = New System.Drawing.Point(149, 42)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(28, 12)
        Me.Label72.TabIndex = 7
        Me.Label72.Text = My.MySettings.Default.MarkerUnit
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label73.Location = New System.Drawing.Point(149, 16)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(28, 12)
        Me.Label73.TabIndex = 6
        Me.Label73.Text = My.MySettings.Default.MarkerUnit
        '
        'Mkr6DeltaTextBox
        '
        Me.Mkr6DeltaTextBox.Enabled = False
        Me.Mkr6DeltaTextBox.Location = New System.Drawing.Point(67, 39)
        Me.Mkr6DeltaTextBox.MaxLength = 20
        Me.Mkr6DeltaTextBox.Name = "Mkr6DeltaTextBox"
        Me.Mkr6DeltaTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr6DeltaTextBox.TabIndex = 5
        '
        'Mkr6NorTextBox
        '
        Me.Mkr6NorTextBox.Enabled = False
        Me.Mkr6NorTextBox.Location = New System.Drawing.Point(67, 13)
        Me.Mkr6NorTextBox.MaxLength = 20
        Me.Mkr6NorTextBox.Name = "Mkr6NorTextBox"
        Me.Mkr6NorTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr6NorTextBox.TabIndex = 4
        '
        'Mkr6DeltaCheckBox
        '
        Me.Mkr6DeltaCheckBox.AutoSize = True
        Me.Mkr6DeltaCheckBox.Enabled = False
        Me.Mkr6DeltaCheckBox.Location = New System.Drawing.Point(4, 41)
        Me.Mkr6DeltaCheckBox.Name = "Mkr6DeltaCheckBox"
        Me.Mkr6DeltaCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.Mkr6DeltaCheckBox.TabIndex = 3
        Me.Mkr6DeltaCheckBox.Text = "Delta"
        Me.Mkr6DeltaCheckBox.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(4, 122)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(74, 12)
        Me.Label74.TabIndex = 2
        Me.Label74.Text = "Marker Trace>"
        '
        'Mkr6TacComboBox
        '
        Me.Mkr6TacComboBox.FormattingEnabled = True
        Me.Mkr6TacComboBox.Items.AddRange(New Object() {"Auto", "Trace1", "Trace2", "Trace3", "Trace4"})
        Me.Mkr6TacComboBox.Location = New System.Drawing.Point(80, 119)
        Me.Mkr6TacComboBox.Name = "Mkr6TacComboBox"
        Me.Mkr6TacComboBox.Size = New System.Drawing.Size(70, 20)
        Me.Mkr6TacComboBox.TabIndex = 1
        Me.Mkr6TacComboBox.Text = "Auto"
        '
        'Mkr6NorCheckBox
        '
        Me.Mkr6NorCheckBox.AutoSize = True
        Me.Mkr6NorCheckBox.Location = New System.Drawing.Point(5, 15)
        Me.Mkr6NorCheckBox.Name = "Mkr6NorCheckBox"
        Me.Mkr6NorCheckBox.Size = New System.Drawing.Size(59, 16)
        Me.Mkr6NorCheckBox.TabIndex = 0
        Me.Mkr6NorCheckBox.Text = "Normal"
        Me.Mkr6NorCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox17.Controls.Add(Me.Label75)
        Me.GroupBox17.Controls.Add(Me.Label76)
        Me.GroupBox17.Controls.Add(Me.Mkr5CenterTextBox)
        Me.GroupBox17.Controls.Add(Me.Mkr5SpanTextBox)
        Me.GroupBox17.Controls.Add(Me.Label77)
        Me.GroupBox17.Controls.Add(Me.Label78)
        Me.GroupBox17.Controls.Add(Me.Label79)
        Me.GroupBox17.Controls.Add(Me.Label80)
        Me.GroupBox17.Controls.Add(Me.Label81)
        Me.GroupBox17.Controls.Add(Me.Label82)
        Me.GroupBox17.Controls.Add(Me.Mkr5DeltaTextBox)
        Me.GroupBox17.Controls.Add(Me.Mkr5NorTextBox)
        Me.GroupBox17.Controls.Add(Me.Mkr5DeltaCheckBox)
        Me.GroupBox17.Controls.Add(Me.Label83)
        Me.GroupBox17.Controls.Add(Me.Mkr5TacComboBox)
        Me.GroupBox17.Controls.Add(Me.Mkr5NorCheckBox)
        Me.GroupBox17.Location = New System.Drawing.Point(195, 6)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(185, 145)
        Me.GroupBox17.TabIndex = 4
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Marker5"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label75.Location = New System.Drawing.Point(149, 92)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(28, 12)
        Me.Label75.TabIndex = 15
        Me.Label75.Text = My.MySettings.Default.MarkerUnit
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label76.Location = New System.Drawing.Point(149, 67)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(28, 12)
        Me.Label76.TabIndex = 14
        Me.Label76.Text = My.MySettings.Default.MarkerUnit
        '
        'Mkr5CenterTextBox
        '
        Me.Mkr5CenterTextBox.Enabled = False
        Me.Mkr5CenterTextBox.Location = New System.Drawing.Point(67, 89)
        Me.Mkr5CenterTextBox.MaxLength = 20
        Me.Mkr5CenterTextBox.Name = "Mkr5CenterTextBox"
        Me.Mkr5CenterTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr5CenterTextBox.TabIndex = 13
        '
        'Mkr5SpanTextBox
        '
        Me.Mkr5SpanTextBox.Enabled = False
        Me.Mkr5SpanTextBox.Location = New System.Drawing.Point(67, 64)
        Me.Mkr5SpanTextBox.MaxLength = 20
        Me.Mkr5SpanTextBox.Name = "Mkr5SpanTextBox"
        Me.Mkr5SpanTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr5SpanTextBox.TabIndex = 12
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(53, 94)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(17, 12)
        Me.Label77.TabIndex = 11
        Me.Label77.Text = "："
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(53, 70)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(17, 12)
        Me.Label78.TabIndex = 10
        Me.Label78.Text = "："
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(3, 92)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(57, 24)
        Me.Label79.TabIndex = 9
        Me.Label79.Text = "Move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pair Center"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(3, 64)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(49, 24)
        Me.Label80.TabIndex = 8
        Me.Label80.Text = "Move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pair Span"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label81.Location = New System.Drawing.Point(149, 42)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(28, 12)
        Me.Label81.TabIndex = 7
        Me.Label81.Text = My.MySettings.Default.MarkerUnit
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MarkerUnit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label82.Location = New System.Drawing.Point(149, 16)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(28, 12)
        Me.Label82.TabIndex = 6
        Me.Label82.Text = My.MySettings.Default.MarkerUnit
        '
        'Mkr5DeltaTextBox
        '
        Me.Mkr5DeltaTextBox.Enabled = False
        Me.Mkr5DeltaTextBox.Location = New System.Drawing.Point(67, 39)
        Me.Mkr5DeltaTextBox.MaxLength = 20
        Me.Mkr5DeltaTextBox.Name = "Mkr5DeltaTextBox"
        Me.Mkr5DeltaTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr5DeltaTextBox.TabIndex = 5
        '
        'Mkr5NorTextBox
        '
        Me.Mkr5NorTextBox.Enabled = False
        Me.Mkr5NorTextBox.Location = New System.Drawing.Point(67, 13)
        Me.Mkr5NorTextBox.MaxLength = 20
        Me.Mkr5NorTextBox.Name = "Mkr5NorTextBox"
        Me.Mkr5NorTextBox.Size = New System.Drawing.Size(76, 22)
        Me.Mkr5NorTextBox.TabIndex = 4
        '
        'Mkr5DeltaCheckBox
        '
        Me.Mkr5DeltaCheckBox.AutoSize = True
        Me.Mkr5DeltaCheckBox.Enabled = False
        Me.Mkr5DeltaCheckBox.Location = New System.Drawing.Point(4, 41)
        Me.Mkr5DeltaCheckBox.Name = "Mkr5DeltaCheckBox"
        Me.Mkr5DeltaCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.Mkr5DeltaCheckBox.TabIndex = 3
        Me.Mkr5DeltaCheckBox.Text = "Delta"
        '
    End Sub
End Class
