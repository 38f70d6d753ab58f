Partial Class GetTrace
    Inherits System.Windows.Forms.Form

    'NOTE: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GetTrace))
        Me.Mkr5PictureBox.Size = New System.Drawing.Size(19, 24)
        Me.Mkr5PictureBox.TabIndex = 268
        Me.Mkr5PictureBox.TabStop = False
        Me.Mkr5PictureBox.Visible = False
        Me.DMkr4PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.DMkr4PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.DMkr4PictureBox.Image = CType(resources.GetObject("DMkr4PictureBox.Image"), System.Drawing.Image)
        Me.DMkr4PictureBox.Location = New System.Drawing.Point(632, 382)
        Me.DMkr4PictureBox.Name = "DMkr4PictureBox"
        Me.DMkr4PictureBox.Size = New System.Drawing.Size(19, 24)
        Me.DMkr4PictureBox.TabIndex = 274
        Me.DMkr4PictureBox.TabStop = False
        Me.DMkr4PictureBox.Visible = False
        Me.Mkr4PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Mkr4PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Mkr4PictureBox.Image = My.Resources.Resources.MKR4
        Me.Mkr4PictureBox.Location = New System.Drawing.Point(632, 145)
        Me.Mkr4PictureBox.Name = "Mkr4PictureBox"
        Me.Mkr4PictureBox.Size = New System.Drawing.Size(19, 24)
        Me.Mkr4PictureBox.TabIndex = 268
        Me.Mkr4PictureBox.TabStop = False
        Me.Mkr4PictureBox.Visible = False
        Me.DMkr3PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.DMkr3PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.DMkr3PictureBox.Image = CType(resources.GetObject("DMkr3PictureBox.Image"), System.Drawing.Image)
        Me.DMkr3PictureBox.Location = New System.Drawing.Point(632, 347)
        Me.DMkr3PictureBox.Name = "DMkr3PictureBox"
        Me.DMkr3PictureBox.Size = New System.Drawing.Size(19, 24)
        Me.DMkr3PictureBox.TabIndex = 271
        Me.DMkr3PictureBox.TabStop = False
        Me.DMkr3PictureBox.Visible = False
        Me.Mkr3PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Mkr3PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Mkr3PictureBox.Image = CType(resources.GetObject("Mkr3PictureBox.Image"), System.Drawing.Image)
        Me.Mkr3PictureBox.Location = New System.Drawing.Point(632, 110)
        Me.Mkr3PictureBox.Name = "Mkr3PictureBox"
        Me.Mkr3PictureBox.Size = New System.Drawing.Size(19, 24)
        Me.Mkr3PictureBox.TabIndex = 268
        Me.Mkr3PictureBox.TabStop = False
        Me.Mkr3PictureBox.Visible = False
        Me.DMkr2PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.DMkr2PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.DMkr2PictureBox.Image = CType(resources.GetObject("DMkr2PictureBox.Image"), System.Drawing.Image)
        Me.DMkr2PictureBox.Location = New System.Drawing.Point(632, 310)
        Me.DMkr2PictureBox.Name = "DMkr2PictureBox"
        Me.DMkr2PictureBox.Size = New System.Drawing.Size(19, 24)
        Me.DMkr2PictureBox.TabIndex = 272
        Me.DMkr2PictureBox.TabStop = False
        Me.DMkr2PictureBox.Visible = False
        Me.Mkr2PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Mkr2PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Mkr2PictureBox.Image = CType(resources.GetObject("Mkr2PictureBox.Image"), System.Drawing.Image)
        Me.Mkr2PictureBox.Location = New System.Drawing.Point(632, 73)
        Me.Mkr2PictureBox.Name = "Mkr2PictureBox"
        Me.Mkr2PictureBox.Size = New System.Drawing.Size(19, 24)
        Me.Mkr2PictureBox.TabIndex = 268
        Me.Mkr2PictureBox.TabStop = False
        Me.Mkr2PictureBox.Visible = False
        Me.DMkr1PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.DMkr1PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.DMkr1PictureBox.Image = CType(resources.GetObject("DMkr1PictureBox.Image"), System.Drawing.Image)
        Me.DMkr1PictureBox.Location = New System.Drawing.Point(632, 271)
        Me.DMkr1PictureBox.Name = "DMkr1PictureBox"
        Me.DMkr1PictureBox.Size = New System.Drawing.Size(19, 24)
        Me.DMkr1PictureBox.TabIndex = 270
        Me.DMkr1PictureBox.TabStop = False
        Me.DMkr1PictureBox.Visible = False
        Me.Mkr1PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Mkr1PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Mkr1PictureBox.Image = My.Resources.Resources.MKR1
        Me.Mkr1PictureBox.Location = New System.Drawing.Point(632, 34)
        Me.Mkr1PictureBox.Name = "Mkr1PictureBox"
        Me.Mkr1PictureBox.Size = New System.Drawing.Size(19, 24)
        Me.Mkr1PictureBox.TabIndex = 265
        Me.Mkr1PictureBox.TabStop = False
        Me.Mkr1PictureBox.Visible = False
        Me.CapturingGroupBox.BackColor = System.Drawing.Color.Transparent
        Me.CapturingGroupBox.Controls.Add(Me.SweepProgressBar)
        Me.CapturingGroupBox.ForeColor = System.Drawing.Color.Cyan
        Me.CapturingGroupBox.Location = New System.Drawing.Point(212, 249)
        Me.CapturingGroupBox.Name = "CapturingGroupBox"
        Me.CapturingGroupBox.Size = New System.Drawing.Size(200, 34)
        Me.CapturingGroupBox.TabIndex = 263
        Me.CapturingGroupBox.TabStop = False
        Me.CapturingGroupBox.Text = "Capturing..."
        Me.CapturingGroupBox.Visible = False
        Me.SweepProgressBar.Location = New System.Drawing.Point(6, 18)
        Me.SweepProgressBar.Name = "SweepProgressBar"
        Me.SweepProgressBar.Size = New System.Drawing.Size(189, 10)
        Me.SweepProgressBar.TabIndex = 239
        Me.Rel11Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel11Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel11Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel11Label.Location = New System.Drawing.Point(619, 499)
        Me.Rel11Label.Name = "Rel11Label"
        Me.Rel11Label.Size = New System.Drawing.Size(47, 15)
        Me.Rel11Label.TabIndex = 262
        Me.Rel11Label.Text = "--"
        Me.Rel11Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainScalePicture.Image = My.Resources.Resources.mainstring
        Me.MainScalePicture.Location = New System.Drawing.Point(1, 515)
        Me.MainScalePicture.Name = "MainScalePicture"
        Me.MainScalePicture.Size = New System.Drawing.Size(650, 18)
        Me.MainScalePicture.TabIndex = 251
        Me.MainScalePicture.TabStop = False
        Me.PlayGroupBox.BackColor = System.Drawing.Color.DarkGray
        Me.PlayGroupBox.Controls.Add(Me.SettingGroupBox)
        Me.PlayGroupBox.Controls.Add(Me.GroupBox22)
        Me.PlayGroupBox.Controls.Add(Me.DateProgressBar)
        Me.PlayGroupBox.Controls.Add(Me.PlayDateLabel)
        Me.PlayGroupBox.Controls.Add(Me.GroupBox23)
        Me.PlayGroupBox.Controls.Add(Me.CloseButton)
        Me.PlayGroupBox.Controls.Add(Me.PauseButton)
        Me.PlayGroupBox.Controls.Add(Me.RunNowButton)
        Me.PlayGroupBox.Controls.Add(Me.RefreshButton)
        Me.PlayGroupBox.Controls.Add(Me.GroupBox20)
        Me.PlayGroupBox.Controls.Add(Me.GroupBox21)
        Me.PlayGroupBox.Location = New System.Drawing.Point(4, 129)
        Me.PlayGroupBox.Name = "PlayGroupBox"
        Me.PlayGroupBox.Size = New System.Drawing.Size(590, 404)
        Me.PlayGroupBox.TabIndex = 276
        Me.PlayGroupBox.TabStop = False
        Me.PlayGroupBox.Text = "Playback Settings"
        Me.PlayGroupBox.Visible = False
        Me.GroupBox22.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox22.Controls.Add(Me.Label146)
        Me.GroupBox22.Controls.Add(Me.Label145)
        Me.GroupBox22.Controls.Add(Me.Label144)
        Me.GroupBox22.Controls.Add(Me.Label143)
        Me.GroupBox22.Controls.Add(Me.ChPowerLabelTr4Label)
        Me.GroupBox22.Controls.Add(Me.Label131)
        Me.GroupBox22.Controls.Add(Me.ChannelBWTr4Label)
        Me.GroupBox22.Controls.Add(Me.Label133)
        Me.GroupBox22.Controls.Add(Me.ChPowerLabelTr3Label)
        Me.GroupBox22.Controls.Add(Me.Label127)
        Me.GroupBox22.Controls.Add(Me.ChannelBWTr3Label)
        Me.GroupBox22.Controls.Add(Me.Label129)
        Me.GroupBox22.Controls.Add(Me.ChPowerLabelTr2Label)
        Me.GroupBox22.Controls.Add(Me.Label121)
        Me.GroupBox22.Controls.Add(Me.ChannelBWTr2Label)
        Me.GroupBox22.Controls.Add(Me.Label125)
        Me.GroupBox22.Controls.Add(Me.ChPowerLabelTr1Label)
        Me.GroupBox22.Controls.Add(Me.Label123)
        Me.GroupBox22.Controls.Add(Me.ChannelBWTr1Label)
        Me.GroupBox22.Controls.Add(Me.Label93)
        Me.GroupBox22.Controls.Add(Me.ChannelPowerCheckBox)
        Me.GroupBox22.Location = New System.Drawing.Point(7, 78)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(572, 115)
        Me.GroupBox22.TabIndex = 20
        Me.GroupBox22.TabStop = False
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(108, 91)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(37, 12)
        Me.Label146.TabIndex = 39
        Me.Label146.Text = "Trace4"
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(108, 68)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(37, 12)
        Me.Label145.TabIndex = 38
        Me.Label145.Text = "Trace3"
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(108, 42)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(37, 12)
        Me.Label144.TabIndex = 37
        Me.Label144.Text = "Trace2"
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(108, 17)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(37, 12)
        Me.Label143.TabIndex = 36
        Me.Label143.Text = "Trace1"
        Me.ChPowerLabelTr4Label.AutoSize = True
        Me.ChPowerLabelTr4Label.Location = New System.Drawing.Point(442, 91)
        Me.ChPowerLabelTr4Label.Name = "ChPowerLabelTr4Label"
        Me.ChPowerLabelTr4Label.Size = New System.Drawing.Size(13, 12)
        Me.ChPowerLabelTr4Label.TabIndex = 35
        Me.ChPowerLabelTr4Label.Text = "--"
        Me.Label131.AutoSize = True
        Me.Label131.ForeColor = System.Drawing.Color.Blue
        Me.Label131.Location = New System.Drawing.Point(352, 91)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(88, 12)
        Me.Label131.TabIndex = 34
        Me.Label131.Text = "Channel Power："
        Me.ChannelBWTr4Label.AutoSize = True
        Me.ChannelBWTr4Label.Location = New System.Drawing.Point(245, 91)
        Me.ChannelBWTr4Label.Name = "ChannelBWTr4Label"
        Me.ChannelBWTr4Label.Size = New System.Drawing.Size(13, 12)
        Me.ChannelBWTr4Label.TabIndex = 33
        Me.ChannelBWTr4Label.Text = "--"
        Me.Label133.AutoSize = True
        Me.Label133.ForeColor = System.Drawing.Color.Blue
        Me.Label133.Location = New System.Drawing.Point(169, 91)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(78, 12)
        Me.Label133.TabIndex = 32
        Me.Label133.Text = "Channel BW："
        Me.ChPowerLabelTr3Label.AutoSize = True
        Me.ChPowerLabelTr3Label.Location = New System.Drawing.Point(442, 68)
        Me.ChPowerLabelTr3Label.Name = "ChPowerLabelTr3Label"
        Me.ChPowerLabelTr3Label.Size = New System.Drawing.Size(13, 12)
        Me.ChPowerLabelTr3Label.TabIndex = 31
        Me.ChPowerLabelTr3Label.Text = "--"
        Me.Label127.AutoSize = True
        Me.Label127.ForeColor = System.Drawing.Color.Blue
        Me.Label127.Location = New System.Drawing.Point(352, 68)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(88, 12)
        Me.Label127.TabIndex = 30
        Me.Label127.Text = "Channel Power："
        Me.ChannelBWTr3Label.AutoSize = True
        Me.ChannelBWTr3Label.Location = New System.Drawing.Point(245, 68)
        Me.ChannelBWTr3Label.Name = "ChannelBWTr3Label"
        Me.ChannelBWTr3Label.Size = New System.Drawing.Size(13, 12)
        Me.ChannelBWTr3Label.TabIndex = 29
        Me.ChannelBWTr3Label.Text = "--"
        Me.Label129.AutoSize = True
        Me.Label129.ForeColor = System.Drawing.Color.Blue
        Me.Label129.Location = New System.Drawing.Point(169, 68)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(78, 12)
        Me.Label129.TabIndex = 28
        Me.Label129.Text = "Channel BW："
        Me.ChPowerLabelTr2Label.AutoSize = True
        Me.ChPowerLabelTr2Label.Location = New System.Drawing.Point(442, 42)
        Me.ChPowerLabelTr2Label.Name = "ChPowerLabelTr2Label"
        Me.ChPowerLabelTr2Label.Size = New System.Drawing.Size(13, 12)
        Me.ChPowerLabelTr2Label.TabIndex = 27
        Me.ChPowerLabelTr2Label.Text = "--"
        Me.Label121.AutoSize = True
        Me.Label121.ForeColor = System.Drawing.Color.Blue
        Me.Label121.Location = New System.Drawing.Point(352, 42)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(88, 12)
        Me.Label121.TabIndex = 26
        Me.Label121.Text = "Channel Power："
        Me.ChannelBWTr2Label.AutoSize = True
        Me.ChannelBWTr2Label.Location = New System.Drawing.Point(245, 42)
        Me.ChannelBWTr2Label.Name = "ChannelBWTr2Label"
        Me.ChannelBWTr2Label.Size = New System.Drawing.Size(13, 12)
        Me.ChannelBWTr2Label.TabIndex = 25
        Me.ChannelBWTr2Label.Text = "--"
        Me.Label125.AutoSize = True
        Me.Label125.ForeColor = System.Drawing.Color.Blue
        Me.Label125.Location = New System.Drawing.Point(169, 42)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(78, 12)
        Me.Label125.TabIndex = 24
        Me.Label125.Text = "Channel BW："
        Me.ChPowerLabelTr1Label.AutoSize = True
        Me.ChPowerLabelTr1Label.Location = New System.Drawing.Point(442, 17)
        Me.ChPowerLabelTr1Label.Name = "ChPowerLabelTr1Label"
        Me.ChPowerLabelTr1Label.Size = New System.Drawing.Size(13, 12)
        Me.ChPowerLabelTr1Label.TabIndex = 23
        Me.ChPowerLabelTr1Label.Text = "--"
        Me.Label123.AutoSize = True
        Me.Label123.ForeColor = System.Drawing.Color.Blue
        Me.Label123.Location = New System.Drawing.Point(352, 17)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(88, 12)
        Me.Label123.TabIndex = 22
        Me.Label123.Text = "Channel Power："
        Me.ChannelBWTr1Label.AutoSize = True
        Me.ChannelBWTr1Label.Location = New System.Drawing.Point(245, 17)
        Me.ChannelBWTr1Label.Name = "ChannelBWTr1Label"
        Me.ChannelBWTr1Label.Size = New System.Drawing.Size(13, 12)
        Me.ChannelBWTr1Label.TabIndex = 21
        Me.ChannelBWTr1Label.Text = "--"
        Me.Label93.AutoSize = True
        Me.Label93.ForeColor = System.Drawing.Color.Blue
        Me.Label93.Location = New System.Drawing.Point(169, 17)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(78, 12)
        Me.Label93.TabIndex = 20
        Me.Label93.Text = "Channel BW："
        Me.ChannelPowerCheckBox.AutoSize = True
        Me.ChannelPowerCheckBox.Location = New System.Drawing.Point(7, 16)
        Me.ChannelPowerCheckBox.Name = "ChannelPowerCheckBox"
        Me.ChannelPowerCheckBox.Size = New System.Drawing.Size(95, 16)
        Me.ChannelPowerCheckBox.TabIndex = 19
        Me.ChannelPowerCheckBox.Text = "Channel Power"
        Me.ChannelPowerCheckBox.UseVisualStyleBackColor = True
        Me.DateProgressBar.Location = New System.Drawing.Point(182, 44)
        Me.DateProgressBar.Name = "DateProgressBar"
        Me.DateProgressBar.Size = New System.Drawing.Size(295, 14)
        Me.DateProgressBar.TabIndex = 18
        Me.PlayDateLabel.AutoSize = True
        Me.PlayDateLabel.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.PlayDateLabel.Location = New System.Drawing.Point(180, 17)
        Me.PlayDateLabel.Name = "PlayDateLabel"
        Me.PlayDateLabel.Size = New System.Drawing.Size(80, 12)
        Me.PlayDateLabel.TabIndex = 17
        Me.PlayDateLabel.Text = "Recording time:"
        Me.GroupBox23.Controls.Add(Me.Label164)
        Me.GroupBox23.Controls.Add(Me.PlayIntervalNumericUpDown)
        Me.GroupBox23.Location = New System.Drawing.Point(495, 17)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(88, 53)
        Me.GroupBox23.TabIndex = 16
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Play interval"
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(62, 23)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(11, 12)
        Me.Label164.TabIndex = 1
        Me.Label164.Text = "S"
        Me.PlayIntervalNumericUpDown.Location = New System.Drawing.Point(15, 21)
        Me.PlayIntervalNumericUpDown.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.PlayIntervalNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PlayIntervalNumericUpDown.Name = "PlayIntervalNumericUpDown"
        Me.PlayIntervalNumericUpDown.Size = New System.Drawing.Size(44, 22)
        Me.PlayIntervalNumericUpDown.TabIndex = 0
        Me.PlayIntervalNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CloseButton.BackgroundImage = My.Resources.Resources.brownback
        Me.CloseButton.ForeColor = System.Drawing.Color.White
        Me.CloseButton.Location = New System.Drawing.Point(504, 353)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(75, 39)
        Me.CloseButton.TabIndex = 15
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        Me.PauseButton.BackgroundImage = My.Resources.Resources.grayback
        Me.PauseButton.Image = My.Resources.Resources.Pause_icon
        Me.PauseButton.Location = New System.Drawing.Point(98, 15)
        Me.PauseButton.Name = "PauseButton"
        Me.PauseButton.Size = New System.Drawing.Size(66, 55)
        Me.PauseButton.TabIndex = 14
        Me.PauseButton.UseVisualStyleBackColor = True
        Me.RunNowButton.BackgroundImage = My.Resources.Resources.grayback
        Me.RunNowButton.Image = My.Resources.Resources.Play_icon
        Me.RunNowButton.Location = New System.Drawing.Point(98, 15)
        Me.RunNowButton.Name = "RunNowButton"
        Me.RunNowButton.Size = New System.Drawing.Size(66, 55)
        Me.RunNowButton.TabIndex = 13
        Me.RunNowButton.UseVisualStyleBackColor = True
        Me.RefreshButton.BackgroundImage = My.Resources.Resources.grayback
        Me.RefreshButton.Enabled = False
        Me.RefreshButton.Image = My.Resources.Resources.Redo_icon
        Me.RefreshButton.Location = New System.Drawing.Point(18, 15)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(66, 55)
        Me.RefreshButton.TabIndex = 12
        Me.RefreshButton.UseVisualStyleBackColor = True
        Me.GroupBox20.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox20.Controls.Add(Me.PlayDMkr6AmpLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr5AmpLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr4AmpLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr3AmpLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr2AmpLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr1AmpLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr6FreqLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr5FreqLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr4FreqLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr3FreqLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr2FreqLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr1FreqLabel)
        Me.GroupBox20.Controls.Add(Me.Label134)
        Me.GroupBox20.Controls.Add(Me.Label135)
        Me.GroupBox20.Controls.Add(Me.Label136)
        Me.GroupBox20.Controls.Add(Me.Label137)
        Me.GroupBox20.Controls.Add(Me.Label138)
        Me.GroupBox20.Controls.Add(Me.Label139)
        Me.GroupBox20.Controls.Add(Me.Label140)
        Me.GroupBox20.Controls.Add(Me.Label141)
        Me.GroupBox20.Controls.Add(Me.Label142)
        Me.GroupBox20.Location = New System.Drawing.Point(294, 195)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(285, 151)
        Me.GroupBox20.TabIndex = 10
        Me.GroupBox20.TabStop = False
        Me.PlayDMkr6AmpLabel.AutoSize = True
        Me.PlayDMkr6AmpLabel.Location = New System.Drawing.Point(214, 132)
        Me.PlayDMkr6AmpLabel.Name = "PlayDMkr6AmpLabel"
        Me.PlayDMkr6AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayDMkr6AmpLabel.TabIndex = 21
        Me.PlayDMkr6AmpLabel.Text = "--"
        Me.PlayDMkr6AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayDMkr5AmpLabel.AutoSize = True
        Me.PlayDMkr5AmpLabel.Location = New System.Drawing.Point(214, 111)
        Me.PlayDMkr5AmpLabel.Name = "PlayDMkr5AmpLabel"
        Me.PlayDMkr5AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayDMkr5AmpLabel.TabIndex = 20
        Me.PlayDMkr5AmpLabel.Text = "--"
        Me.PlayDMkr5AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayDMkr4AmpLabel.AutoSize = True
        Me.PlayDMkr4AmpLabel.Location = New System.Drawing.Point(214, 90)
        Me.PlayDMkr4AmpLabel.Name = "PlayDMkr4AmpLabel"
        Me.PlayDMkr4AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayDMkr4AmpLabel.TabIndex = 19
        Me.PlayDMkr4AmpLabel.Text = "--"
        Me.PlayDMkr4AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayDMkr3AmpLabel.AutoSize = True
        Me.PlayDMkr3AmpLabel.Location = New System.Drawing.Point(214, 69)
        Me.PlayDMkr3AmpLabel.Name = "PlayDMkr3AmpLabel"
        Me.PlayDMkr3AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayDMkr3AmpLabel.TabIndex = 18
        Me.PlayDMkr3AmpLabel.Text = "--"
        Me.PlayDMkr3AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayDMkr2AmpLabel.AutoSize = True
        Me.PlayDMkr2AmpLabel.Location = New System.Drawing.Point(214, 48)
        Me.PlayDMkr2AmpLabel.Name = "PlayDMkr2AmpLabel"
        Me.PlayDMkr2AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayDMkr2AmpLabel.TabIndex = 17
        Me.PlayDMkr2AmpLabel.Text = "--"
        Me.PlayDMkr2AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayDMkr1AmpLabel.AutoSize = True
        Me.PlayDMkr1AmpLabel.Location = New System.Drawing.Point(214, 27)
        Me.PlayDMkr1AmpLabel.Name = "PlayDMkr1AmpLabel"
        Me.PlayDMkr1AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayDMkr1AmpLabel.TabIndex = 16
        Me.PlayDMkr1AmpLabel.Text = "--"
        Me.PlayDMkr1AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayDMkr6FreqLabel.AutoSize = True
        Me.PlayDMkr6FreqLabel.Location = New System.Drawing.Point(65, 132)
        Me.PlayDMkr6FreqLabel.Name = "PlayDMkr6FreqLabel"
        Me.PlayDMkr6FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayDMkr6FreqLabel.TabIndex = 15
        Me.PlayDMkr6FreqLabel.Text = "--"
        Me.PlayDMkr6FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayDMkr5FreqLabel.AutoSize = True
        Me.PlayDMkr5FreqLabel.Location = New System.Drawing.Point(65, 111)
        Me.PlayDMkr5FreqLabel.Name = "PlayDMkr5FreqLabel"
        Me.PlayDMkr5FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayDMkr5FreqLabel.TabIndex = 14
        Me.PlayDMkr5FreqLabel.Text = "--"
        Me.PlayDMkr5FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayDMkr4FreqLabel.AutoSize = True
        Me.PlayDMkr4FreqLabel.Location = New System.Drawing.Point(65, 90)
        Me.PlayDMkr4FreqLabel.Name = "PlayDMkr4FreqLabel"
        Me.PlayDMkr4FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayDMkr4FreqLabel.TabIndex = 13
        Me.PlayDMkr4FreqLabel.Text = "--"
        Me.PlayDMkr4FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayDMkr3FreqLabel.AutoSize = True
        Me.PlayDMkr3FreqLabel.Location = New System.Drawing.Point(65, 69)
        Me.PlayDMkr3FreqLabel.Name = "PlayDMkr3FreqLabel"
        Me.PlayDMkr3FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayDMkr3FreqLabel.TabIndex = 12
        Me.PlayDMkr3FreqLabel.Text = "--"
        Me.PlayDMkr3FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayDMkr2FreqLabel.AutoSize = True
        Me.PlayDMkr2FreqLabel.Location = New System.Drawing.Point(65, 48)
        Me.PlayDMkr2FreqLabel.Name = "PlayDMkr2FreqLabel"
        Me.PlayDMkr2FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayDMkr2FreqLabel.TabIndex = 11
        Me.PlayDMkr2FreqLabel.Text = "--"
        Me.PlayDMkr2FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayDMkr1FreqLabel.AutoSize = True
        Me.PlayDMkr1FreqLabel.Location = New System.Drawing.Point(65, 27)
        Me.PlayDMkr1FreqLabel.Name = "PlayDMkr1FreqLabel"
        Me.PlayDMkr1FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayDMkr1FreqLabel.TabIndex = 10
        Me.PlayDMkr1FreqLabel.Text = "--"
        Me.PlayDMkr1FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label134.AutoSize = True
        Me.Label134.ForeColor = System.Drawing.Color.Blue
        Me.Label134.Location = New System.Drawing.Point(220, 6)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(31, 12)
        Me.Label134.TabIndex = 8
        Me.Label134.Text = "Amp."
        Me.Label135.AutoSize = True
        Me.Label135.ForeColor = System.Drawing.Color.Blue
        Me.Label135.Location = New System.Drawing.Point(65, 6)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(29, 12)
        Me.Label135.TabIndex = 7
        Me.Label135.Text = "Freq."
        Me.Label136.AutoSize = True
        Me.Label136.ForeColor = System.Drawing.Color.Blue
        Me.Label136.Location = New System.Drawing.Point(23, 90)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(14, 12)
        Me.Label136.TabIndex = 4
        Me.Label136.Text = "4."
        Me.Label137.AutoSize = True
        Me.Label137.ForeColor = System.Drawing.Color.Blue
        Me.Label137.Location = New System.Drawing.Point(23, 132)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(14, 12)
        Me.Label137.TabIndex = 6
        Me.Label137.Text = "6."
        Me.Label138.AutoSize = True
        Me.Label138.ForeColor = System.Drawing.Color.Blue
        Me.Label138.Location = New System.Drawing.Point(10, 6)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(40, 12)
        Me.Label138.TabIndex = 0
        Me.Label138.Text = "△Mkr."
        Me.Label139.AutoSize = True
        Me.Label139.ForeColor = System.Drawing.Color.Blue
        Me.Label139.Location = New System.Drawing.Point(23, 111)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(14, 12)
        Me.Label139.TabIndex = 5
        Me.Label139.Text = "5."
        Me.Label140.AutoSize = True
        Me.Label140.ForeColor = System.Drawing.Color.Blue
        Me.Label140.Location = New System.Drawing.Point(23, 27)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(14, 12)
        Me.Label140.TabIndex = 1
        Me.Label140.Text = "1."
        Me.Label141.AutoSize = True
        Me.Label141.ForeColor = System.Drawing.Color.Blue
        Me.Label141.Location = New System.Drawing.Point(23, 48)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(14, 12)
        Me.Label141.TabIndex = 2
        Me.Label141.Text = "2."
        Me.Label142.AutoSize = True
        Me.Label142.ForeColor = System.Drawing.Color.Blue
        Me.Label142.Location = New System.Drawing.Point(23, 69)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(14, 12)
        Me.Label142.TabIndex = 3
        Me.Label142.Text = "3."
        Me.GroupBox21.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox21.Controls.Add(Me.PlayMkr6AmpLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr5AmpLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr4AmpLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr3AmpLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr2AmpLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr1AmpLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr6FreqLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr5FreqLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr4FreqLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr3FreqLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr2FreqLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr1FreqLabel)
        Me.GroupBox21.Controls.Add(Me.Label155)
        Me.GroupBox21.Controls.Add(Me.Label156)
        Me.GroupBox21.Controls.Add(Me.Label157)
        Me.GroupBox21.Controls.Add(Me.Label158)
        Me.GroupBox21.Controls.Add(Me.Label159)
        Me.GroupBox21.Controls.Add(Me.Label160)
        Me.GroupBox21.Controls.Add(Me.Label161)
        Me.GroupBox21.Controls.Add(Me.Label162)
        Me.GroupBox21.Controls.Add(Me.Label163)
        Me.GroupBox21.Location = New System.Drawing.Point(7, 195)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(285, 151)
        Me.GroupBox21.TabIndex = 9
        Me.GroupBox21.TabStop = False
        Me.PlayMkr6AmpLabel.AutoSize = True
        Me.PlayMkr6AmpLabel.Location = New System.Drawing.Point(214, 132)
        Me.PlayMkr6AmpLabel.Name = "PlayMkr6AmpLabel"
        Me.PlayMkr6AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayMkr6AmpLabel.TabIndex = 20
        Me.PlayMkr6AmpLabel.Text = "--"
        Me.PlayMkr6AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayMkr5AmpLabel.AutoSize = True
        Me.PlayMkr5AmpLabel.Location = New System.Drawing.Point(214, 111)
        Me.PlayMkr5AmpLabel.Name = "PlayMkr5AmpLabel"
        Me.PlayMkr5AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayMkr5AmpLabel.TabIndex = 19
        Me.PlayMkr5AmpLabel.Text = "--"
        Me.PlayMkr5AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayMkr4AmpLabel.AutoSize = True
        Me.PlayMkr4AmpLabel.Location = New System.Drawing.Point(214, 90)
        Me.PlayMkr4AmpLabel.Name = "PlayMkr4AmpLabel"
        Me.PlayMkr4AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayMkr4AmpLabel.TabIndex = 18
        Me.PlayMkr4AmpLabel.Text = "--"
        Me.PlayMkr4AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayMkr3AmpLabel.AutoSize = True
        Me.PlayMkr3AmpLabel.Location = New System.Drawing.Point(214, 69)
        Me.PlayMkr3AmpLabel.Name = "PlayMkr3AmpLabel"
        Me.PlayMkr3AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayMkr3AmpLabel.TabIndex = 17
        Me.PlayMkr3AmpLabel.Text = "--"
        Me.PlayMkr3AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayMkr2AmpLabel.AutoSize = True
        Me.PlayMkr2AmpLabel.Location = New System.Drawing.Point(214, 48)
        Me.PlayMkr2AmpLabel.Name = "PlayMkr2AmpLabel"
        Me.PlayMkr2AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayMkr2AmpLabel.TabIndex = 16
        Me.PlayMkr2AmpLabel.Text = "--"
        Me.PlayMkr2AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayMkr1AmpLabel.AutoSize = True
        Me.PlayMkr1AmpLabel.Location = New System.Drawing.Point(214, 27)
        Me.PlayMkr1AmpLabel.Name = "PlayMkr1AmpLabel"
        Me.PlayMkr1AmpLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayMkr1AmpLabel.TabIndex = 15
        Me.PlayMkr1AmpLabel.Text = "--"
        Me.PlayMkr1AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayMkr6FreqLabel.AutoSize = True
        Me.PlayMkr6FreqLabel.Location = New System.Drawing.Point(65, 132)
        Me.PlayMkr6FreqLabel.Name = "PlayMkr6FreqLabel"
        Me.PlayMkr6FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayMkr6FreqLabel.TabIndex = 14
        Me.PlayMkr6FreqLabel.Text = "--"
        Me.PlayMkr6FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayMkr5FreqLabel.AutoSize = True
        Me.PlayMkr5FreqLabel.Location = New System.Drawing.Point(65, 111)
        Me.PlayMkr5FreqLabel.Name = "PlayMkr5FreqLabel"
        Me.PlayMkr5FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayMkr5FreqLabel.TabIndex = 13
        Me.PlayMkr5FreqLabel.Text = "--"
        Me.PlayMkr5FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayMkr4FreqLabel.AutoSize = True
        Me.PlayMkr4FreqLabel.Location = New System.Drawing.Point(65, 90)
        Me.PlayMkr4FreqLabel.Name = "PlayMkr4FreqLabel"
        Me.PlayMkr4FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayMkr4FreqLabel.TabIndex = 12
        Me.PlayMkr4FreqLabel.Text = "--"
        Me.PlayMkr4FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayMkr3FreqLabel.AutoSize = True
        Me.PlayMkr3FreqLabel.Location = New System.Drawing.Point(65, 69)
        Me.PlayMkr3FreqLabel.Name = "PlayMkr3FreqLabel"
        Me.PlayMkr3FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayMkr3FreqLabel.TabIndex = 11
        Me.PlayMkr3FreqLabel.Text = "--"
        Me.PlayMkr3FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayMkr2FreqLabel.AutoSize = True
        Me.PlayMkr2FreqLabel.Location = New System.Drawing.Point(65, 48)
        Me.PlayMkr2FreqLabel.Name = "PlayMkr2FreqLabel"
        Me.PlayMkr2FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayMkr2FreqLabel.TabIndex = 10
        Me.PlayMkr2FreqLabel.Text = "--"
        Me.PlayMkr2FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PlayMkr1FreqLabel.AutoSize = True
        Me.PlayMkr1FreqLabel.Location = New System.Drawing.Point(65, 27)
        Me.PlayMkr1FreqLabel.Name = "PlayMkr1FreqLabel"
        Me.PlayMkr1FreqLabel.Size = New System.Drawing.Size(13, 12)
        Me.PlayMkr1FreqLabel.TabIndex = 9
        Me.PlayMkr1FreqLabel.Text = "--"
        Me.PlayMkr1FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label155.AutoSize = True
        Me.Label155.ForeColor = System.Drawing.Color.Blue
        Me.Label155.Location = New System.Drawing.Point(220, 6)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(31, 12)
        Me.Label155.TabIndex = 8
        Me.Label155.Text = "Amp."
        Me.Label156.AutoSize = True
        Me.Label156.ForeColor = System.Drawing.Color.Blue
        Me.Label156.Location = New System.Drawing.Point(65, 6)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(29, 12)
        Me.Label156.TabIndex = 7
        Me.Label156.Text = "Freq."
        Me.Label157.AutoSize = True
        Me.Label157.ForeColor = System.Drawing.Color.Blue
        Me.Label157.Location = New System.Drawing.Point(23, 90)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(14, 12)
        Me.Label157.TabIndex = 4
        Me.Label157.Text = "4."
        Me.Label158.AutoSize = True
        Me.Label158.ForeColor = System.Drawing.Color.Blue
        Me.Label158.Location = New System.Drawing.Point(23, 132)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(14, 12)
        Me.Label158.TabIndex = 6
        Me.Label158.Text = "6."
        Me.Label159.AutoSize = True
        Me.Label159.ForeColor = System.Drawing.Color.Blue
        Me.Label159.Location = New System.Drawing.Point(17, 6)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(28, 12)
        Me.Label159.TabIndex = 0
        Me.Label159.Text = "Mkr."
        Me.Label160.AutoSize = True
        Me.Label160.ForeColor = System.Drawing.Color.Blue
        Me.Label160.Location = New System.Drawing.Point(23, 111)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(14, 12)
        Me.Label160.TabIndex = 5
        Me.Label160.Text = "5."
        Me.Label161.AutoSize = True
        Me.Label161.ForeColor = System.Drawing.Color.Blue
        Me.Label161.Location = New System.Drawing.Point(23, 27)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(14, 12)
        Me.Label161.TabIndex = 1
        Me.Label161.Text = "1."
        Me.Label162.AutoSize = True
        Me.Label162.ForeColor = System.Drawing.Color.Blue
        Me.Label162.Location = New System.Drawing.Point(23, 48)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(14, 12)
        Me.Label162.TabIndex = 2
        Me.Label162.Text = "2."
        Me.Label163.AutoSize = True
        Me.Label163.ForeColor = System.Drawing.Color.Blue
        Me.Label163.Location = New System.Drawing.Point(23, 69)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(14, 12)
        Me.Label163.TabIndex = 3
        Me.Label163.Text = "3."
        Me.Tra4StatPictureBox.Image = My.Resources.Resources.tr_BLANK
        Me.Tra4StatPictureBox.Location = New System.Drawing.Point(558, 6)
        Me.Tra4StatPictureBox.Name = "Tra4StatPictureBox"
        Me.Tra4StatPictureBox.Size = New System.Drawing.Size(34, 18)
        Me.Tra4StatPictureBox.TabIndex = 275
        Me.Tra4StatPictureBox.TabStop = False
        Me.Tra3StatPictureBox.Image = My.Resources.Resources.tr_BLANK
        Me.Tra3StatPictureBox.Location = New System.Drawing.Point(523, 6)
        Me.Tra3StatPictureBox.Name = "Tra3StatPictureBox"
        Me.Tra3StatPictureBox.Size = New System.Drawing.Size(34, 18)
        Me.Tra3StatPictureBox.TabIndex = 274
        Me.Tra3StatPictureBox.TabStop = False
        Me.Tra2StatPictureBox.Image = My.Resources.Resources.tr_BLANK
        Me.Tra2StatPictureBox.Location = New System.Drawing.Point(488, 6)
        Me.Tra2StatPictureBox.Name = "Tra2StatPictureBox"
        Me.Tra2StatPictureBox.Size = New System.Drawing.Size(34, 18)
        Me.Tra2StatPictureBox.TabIndex = 273
        Me.Tra2StatPictureBox.TabStop = False
        Me.Tra1StatPictureBox.Image = My.Resources.Resources.tr_BLANK
        Me.Tra1StatPictureBox.Location = New System.Drawing.Point(453, 6)
        Me.Tra1StatPictureBox.Name = "Tra1StatPictureBox"
        Me.Tra1StatPictureBox.Size = New System.Drawing.Size(34, 18)
        Me.Tra1StatPictureBox.TabIndex = 272
        Me.Tra1StatPictureBox.TabStop = False
        Me.Trace4PictureBox.Image = My.Resources.Resources.ICONBLANK
        Me.Trace4PictureBox.Location = New System.Drawing.Point(558, 24)
        Me.Trace4PictureBox.Name = "Trace4PictureBox"
        Me.Trace4PictureBox.Size = New System.Drawing.Size(34, 33)
        Me.Trace4PictureBox.TabIndex = 271
        Me.Trace4PictureBox.TabStop = False
        Me.Trace3PictureBox.Image = My.Resources.Resources.ICONBLANK
        Me.Trace3PictureBox.Location = New System.Drawing.Point(523, 24)
        Me.Trace3PictureBox.Name = "Trace3PictureBox"
        Me.Trace3PictureBox.Size = New System.Drawing.Size(34, 33)
        Me.Trace3PictureBox.TabIndex = 270
        Me.Trace3PictureBox.TabStop = False
        Me.Trace2PictureBox.Image = My.Resources.Resources.ICONBLANK
        Me.Trace2PictureBox.Location = New System.Drawing.Point(488, 24)
        Me.Trace2PictureBox.Name = "Trace2PictureBox"
        Me.Trace2PictureBox.Size = New System.Drawing.Size(34, 33)
        Me.Trace2PictureBox.TabIndex = 269
        Me.Trace2PictureBox.TabStop = False
        Me.Trace1PictureBox.Image = My.Resources.Resources.ICOND_AVG1
        Me.Trace1PictureBox.Location = New System.Drawing.Point(453, 24)
        Me.Trace1PictureBox.Name = "Trace1PictureBox"
        Me.Trace1PictureBox.Size = New System.Drawing.Size(34, 33)
        Me.Trace1PictureBox.TabIndex = 268
        Me.Trace1PictureBox.TabStop = False
        Me.PathGroupBox.BackColor = System.Drawing.Color.DarkGray
        Me.PathGroupBox.Controls.Add(Me.PathLabel)
        Me.PathGroupBox.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.PathGroupBox.Location = New System.Drawing.Point(3, 0)
        Me.PathGroupBox.Name = "PathGroupBox"
        Me.PathGroupBox.Size = New System.Drawing.Size(446, 59)
        Me.PathGroupBox.TabIndex = 11
        Me.PathGroupBox.TabStop = False
        Me.PathGroupBox.Visible = False
        Me.PathLabel.ForeColor = System.Drawing.Color.BlueViolet
        Me.PathLabel.Location = New System.Drawing.Point(10, 14)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(428, 28)
        Me.PathLabel.TabIndex = 0
        Me.PathLabel.Text = "Path:"
        Me.WirelessGroupBox.BackColor = System.Drawing.Color.DarkGray
        Me.WirelessGroupBox.Controls.Add(Me.WirelessRadioButton)
        Me.WirelessGroupBox.Controls.Add(Me.IPPoint3Label)
        Me.WirelessGroupBox.Controls.Add(Me.IP4TextBox)
    End Sub

End Class
