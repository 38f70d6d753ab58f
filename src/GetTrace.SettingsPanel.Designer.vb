Partial Class GetTrace
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GetTrace))
        Label7.AutoSize = True
        Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Label7.Font = New System.Drawing.Font("Arial", 11.0!)
        Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Label7.Location = New System.Drawing.Point(23, 558)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(60, 17)
        Label7.TabIndex = 240
        Label7.Text = "RBW："
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Label6.Font = New System.Drawing.Font("Arial", 11.0!)
        Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Label6.Location = New System.Drawing.Point(444, 536)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(54, 17)
        Label6.TabIndex = 239
        Label6.Text = "Stop："
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Label5.Font = New System.Drawing.Font("Arial", 11.0!)
        Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Label5.Location = New System.Drawing.Point(223, 536)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(68, 17)
        Label5.TabIndex = 238
        Label5.Text = "Center："
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Label3.Font = New System.Drawing.Font("Arial", 11.0!)
        Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Label3.Location = New System.Drawing.Point(28, 536)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(55, 17)
        Label3.TabIndex = 237
        Label3.Text = "Start："
        '
        'DevicenameGroupBox
        '
        DevicenameGroupBox.BackColor = System.Drawing.Color.DarkGray
        DevicenameGroupBox.Controls.Add(DeviceNameLabel)
        DevicenameGroupBox.Location = New System.Drawing.Point(3, 11)
        DevicenameGroupBox.Name = "DevicenameGroupBox"
        DevicenameGroupBox.Size = New System.Drawing.Size(446, 45)
        DevicenameGroupBox.TabIndex = 262
        DevicenameGroupBox.TabStop = False
        DevicenameGroupBox.Text = "Connected Device Name"
        '
        'DeviceNameLabel
        '
        DeviceNameLabel.ForeColor = System.Drawing.Color.Firebrick
        DeviceNameLabel.Location = New System.Drawing.Point(13, 22)
        DeviceNameLabel.Name = "DeviceNameLabel"
        DeviceNameLabel.Size = New System.Drawing.Size(425, 12)
        DeviceNameLabel.TabIndex = 0
        DeviceNameLabel.Text = "--"
        '
        'ConnectionPortGroupBox
        '
        ConnectionPortGroupBox.BackColor = System.Drawing.Color.DarkGray
        ConnectionPortGroupBox.Controls.Add(BauRateComboBox)
        ConnectionPortGroupBox.Controls.Add(Label97)
        ConnectionPortGroupBox.Controls.Add(TCPIPComboBox)
        ConnectionPortGroupBox.Controls.Add(GPIBComboBox)
        ConnectionPortGroupBox.Controls.Add(USBComboBox)
        ConnectionPortGroupBox.Controls.Add(TCPIPRadioButton)
        ConnectionPortGroupBox.Controls.Add(GPIBRadioButton)
        ConnectionPortGroupBox.Controls.Add(USBRadioButton)
        ConnectionPortGroupBox.Controls.Add(ComPortRadioButton)
        ConnectionPortGroupBox.Controls.Add(COMComboBox)
        ConnectionPortGroupBox.Location = New System.Drawing.Point(3, 62)
        ConnectionPortGroupBox.Name = "ConnectionPortGroupBox"
        ConnectionPortGroupBox.Size = New System.Drawing.Size(332, 65)
        ConnectionPortGroupBox.TabIndex = 26
        ConnectionPortGroupBox.TabStop = False
        ConnectionPortGroupBox.Text = "Connection Port"
        '
        'BauRateComboBox
        '
        BauRateComboBox.FormattingEnabled = True
        BauRateComboBox.Items.AddRange(New Object() {"115200", "57600", "38400", "19200", "9600"})
        BauRateComboBox.Location = New System.Drawing.Point(66, 38)
        BauRateComboBox.Name = "BauRateComboBox"
        BauRateComboBox.Size = New System.Drawing.Size(66, 20)
        BauRateComboBox.TabIndex = 12
        BauRateComboBox.Text = "115200"
        '
        'Label97
        '
        Label97.AutoSize = True
        Label97.Location = New System.Drawing.Point(6, 43)
        Label97.Name = "Label97"
        Label97.Size = New System.Drawing.Size(54, 12)
        Label97.TabIndex = 11
        Label97.Text = "Baud Rate"
        '
        'TCPIPComboBox
        '
        TCPIPComboBox.Enabled = False
        TCPIPComboBox.FormattingEnabled = True
        TCPIPComboBox.Location = New System.Drawing.Point(165, 37)
        TCPIPComboBox.Name = "TCPIPComboBox"
        TCPIPComboBox.Size = New System.Drawing.Size(125, 20)
        TCPIPComboBox.TabIndex = 8
        '
        'GPIBComboBox
        '
        GPIBComboBox.Enabled = False
        GPIBComboBox.FormattingEnabled = True
        GPIBComboBox.Location = New System.Drawing.Point(165, 37)
        GPIBComboBox.Name = "GPIBComboBox"
        GPIBComboBox.Size = New System.Drawing.Size(125, 20)
        GPIBComboBox.TabIndex = 7
        '
        'USBComboBox
        '
        USBComboBox.Enabled = False
        USBComboBox.FormattingEnabled = True
        USBComboBox.Location = New System.Drawing.Point(165, 37)
        USBComboBox.Name = "USBComboBox"
        USBComboBox.Size = New System.Drawing.Size(125, 20)
        USBComboBox.TabIndex = 6
        '
        'TCPIPRadioButton
        '
        TCPIPRadioButton.AutoSize = True
        TCPIPRadioButton.Enabled = False
        TCPIPRadioButton.Location = New System.Drawing.Point(243, 17)
        TCPIPRadioButton.Name = "TCPIPRadioButton"
        TCPIPRadioButton.Size = New System.Drawing.Size(57, 16)
        TCPIPRadioButton.TabIndex = 5
        TCPIPRadioButton.Text = "TCP/IP"
        TCPIPRadioButton.UseVisualStyleBackColor = True
        '
        'GPIBRadioButton
        '
        GPIBRadioButton.AutoSize = True
        GPIBRadioButton.Enabled = False
        GPIBRadioButton.Location = New System.Drawing.Point(172, 17)
        GPIBRadioButton.Name = "GPIBRadioButton"
        GPIBRadioButton.Size = New System.Drawing.Size(49, 16)
        GPIBRadioButton.TabIndex = 4
        GPIBRadioButton.Text = "GPIB"
        GPIBRadioButton.UseVisualStyleBackColor = True
        '
        'USBRadioButton
        '
        USBRadioButton.AutoSize = True
        USBRadioButton.Enabled = False
        USBRadioButton.Location = New System.Drawing.Point(98, 17)
        USBRadioButton.Name = "USBRadioButton"
        USBRadioButton.Size = New System.Drawing.Size(45, 16)
        USBRadioButton.TabIndex = 3
        USBRadioButton.Text = "USB"
        USBRadioButton.UseVisualStyleBackColor = True
        '
        'ComPortRadioButton
        '
        ComPortRadioButton.AutoSize = True
        ComPortRadioButton.Enabled = False
        ComPortRadioButton.Location = New System.Drawing.Point(8, 17)
        ComPortRadioButton.Name = "ComPortRadioButton"
        ComPortRadioButton.Size = New System.Drawing.Size(71, 16)
        ComPortRadioButton.TabIndex = 2
        ComPortRadioButton.Text = "COM Port"
        ComPortRadioButton.UseVisualStyleBackColor = True
        '
        'COMComboBox
        '
        COMComboBox.Enabled = False
        COMComboBox.FormattingEnabled = True
        COMComboBox.Location = New System.Drawing.Point(165, 37)
        COMComboBox.Name = "COMComboBox"
        COMComboBox.Size = New System.Drawing.Size(125, 20)
        COMComboBox.TabIndex = 1
        '
        'SettingGroupBox
        '
        SettingGroupBox.BackColor = System.Drawing.Color.DarkGray
        SettingGroupBox.Controls.Add(GroupBox13)
        SettingGroupBox.Controls.Add(GroupBox12)
        SettingGroupBox.Controls.Add(GroupBox6)
        SettingGroupBox.Controls.Add(GroupBox5)
        SettingGroupBox.Controls.Add(GroupBox4)
        SettingGroupBox.Controls.Add(GroupBox3)
        SettingGroupBox.Controls.Add(GroupBox2)
        SettingGroupBox.Controls.Add(TabControl1)
        SettingGroupBox.Location = New System.Drawing.Point(0, 11)
        SettingGroupBox.Name = "SettingGroupBox"
        SettingGroupBox.Size = New System.Drawing.Size(590, 448)
        SettingGroupBox.TabIndex = 263
        SettingGroupBox.TabStop = False
        SettingGroupBox.Text = "Setting"
        '
        'GroupBox13
        '
        GroupBox13.BackColor = System.Drawing.Color.LightGray
        GroupBox13.Controls.Add(Label43)
        GroupBox13.Controls.Add(PeakExcursionTextBox)
        GroupBox13.Controls.Add(Label45)
        GroupBox13.Controls.Add(PeakThresholdUnitLabel)
        GroupBox13.Controls.Add(PeakThresholdTextBox)
        GroupBox13.Controls.Add(PeakThresholdCheckBox)
        GroupBox13.Controls.Add(PeakTrackCheckBox)
        GroupBox13.Location = New System.Drawing.Point(8, 143)
        GroupBox13.Name = "GroupBox13"
        GroupBox13.Size = New System.Drawing.Size(572, 38)
        GroupBox13.TabIndex = 58
        GroupBox13.TabStop = False
        GroupBox13.Text = "Peak Seach"
        '
        'Label43
        '
        Label43.AutoSize = True
        Label43.Location = New System.Drawing.Point(234, 14)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(89, 12)
        Label43.TabIndex = 10
        Label43.Text = "Peak Excursion："
        '
        'PeakExcursionTextBox
        '
        PeakExcursionTextBox.Location = New System.Drawing.Point(330, 11)
        PeakExcursionTextBox.MaxLength = 5
        PeakExcursionTextBox.Name = "PeakExcursionTextBox"
        PeakExcursionTextBox.Size = New System.Drawing.Size(41, 22)
        PeakExcursionTextBox.TabIndex = 9
        PeakExcursionTextBox.Text = "10"
        '
        'Label45
        '
        Label45.AutoSize = True
        Label45.Location = New System.Drawing.Point(382, 14)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(19, 12)
        Label45.TabIndex = 56
        Label45.Text = "dB"
        '
        'PeakThresholdUnitLabel
        '
        PeakThresholdUnitLabel.AutoSize = True
        PeakThresholdUnitLabel.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "gettraceunit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        PeakThresholdUnitLabel.Location = New System.Drawing.Point(179, 16)
        PeakThresholdUnitLabel.Name = "PeakThresholdUnitLabel"
        PeakThresholdUnitLabel.Size = New System.Drawing.Size(28, 12)
        PeakThresholdUnitLabel.TabIndex = 8
        PeakThresholdUnitLabel.Text = My.MySettings.Default.gettraceunit
        '
        'PeakThresholdTextBox
        '
        PeakThresholdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "gettracepeakthreshold", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        PeakThresholdTextBox.Enabled = My.MySettings.Default.gettracepeakthreshold
        PeakThresholdTextBox.Location = New System.Drawing.Point(124, 11)
        PeakThresholdTextBox.Name = "PeakThresholdTextBox"
        PeakThresholdTextBox.Size = New System.Drawing.Size(44, 22)
        PeakThresholdTextBox.TabIndex = 7
        PeakThresholdTextBox.Text = "-50"
        '
        'PeakThresholdCheckBox
        '
        PeakThresholdCheckBox.AutoSize = True
        PeakThresholdCheckBox.Checked = My.MySettings.Default.gettracepeakthreshold
        PeakThresholdCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "gettracepeakthreshold", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        PeakThresholdCheckBox.Location = New System.Drawing.Point(10, 13)
        PeakThresholdCheckBox.Name = "PeakThresholdCheckBox"
        PeakThresholdCheckBox.Size = New System.Drawing.Size(108, 16)
        PeakThresholdCheckBox.TabIndex = 6
        PeakThresholdCheckBox.Text = "Peak Threshold："
        PeakThresholdCheckBox.UseVisualStyleBackColor = True
        '
        'PeakTrackCheckBox
        '
        PeakTrackCheckBox.AutoSize = True
        PeakTrackCheckBox.Location = New System.Drawing.Point(460, 12)
        PeakTrackCheckBox.Name = "PeakTrackCheckBox"
        PeakTrackCheckBox.Size = New System.Drawing.Size(76, 16)
        PeakTrackCheckBox.TabIndex = 5
        PeakTrackCheckBox.Text = "Peak Track"
        PeakTrackCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        GroupBox12.BackColor = System.Drawing.Color.LightGray
        GroupBox12.Controls.Add(Label96)
        GroupBox12.Controls.Add(MkrToCenterButton)
        GroupBox12.Controls.Add(Label95)
        GroupBox12.Controls.Add(SelectMkrComboBox)
        GroupBox12.Controls.Add(MkrToAmpButton)
        GroupBox12.Controls.Add(MkrToStepButton)
        GroupBox12.Controls.Add(MkrToStopButton)
        GroupBox12.Controls.Add(MkrToStartButton)
        GroupBox12.Controls.Add(PeakSearchButton)
        GroupBox12.Controls.Add(NextPeakButton)
        GroupBox12.Controls.Add(NextPeakRightButton)
        GroupBox12.Controls.Add(MinSearchButton)
        GroupBox12.Controls.Add(NextPeakLeftButton)
        GroupBox12.Location = New System.Drawing.Point(8, 182)
        GroupBox12.Name = "GroupBox12"
        GroupBox12.Size = New System.Drawing.Size(573, 75)
        GroupBox12.TabIndex = 57
        GroupBox12.TabStop = False
        GroupBox12.Text = "Peak Seach/Marker->"
        '
        'Label96
        '
        Label96.AutoSize = True
        Label96.Location = New System.Drawing.Point(50, 27)
        Label96.Name = "Label96"
        Label96.Size = New System.Drawing.Size(17, 12)
        Label96.TabIndex = 57
        Label96.Text = "："
        '
        'MkrToCenterButton
        '
        MkrToCenterButton.BackgroundImage = CType(resources.GetObject("MkrToCenterButton.BackgroundImage"), System.Drawing.Image)
        MkrToCenterButton.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        MkrToCenterButton.ForeColor = System.Drawing.Color.White
        MkrToCenterButton.Location = New System.Drawing.Point(85, 41)
        MkrToCenterButton.Name = "MkrToCenterButton"
        MkrToCenterButton.Size = New System.Drawing.Size(95, 30)
        MkrToCenterButton.TabIndex = 0
        MkrToCenterButton.Text = "Mkr>Center"
        MkrToCenterButton.UseVisualStyleBackColor = True
        '
        'Label95
        '
        Label95.AutoSize = True
        Label95.Location = New System.Drawing.Point(5, 19)
        Label95.Name = "Label95"
        Label95.Size = New System.Drawing.Size(43, 24)
        Label95.TabIndex = 6
        Label95.Text = "Selected" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Marker"
        '
        'SelectMkrComboBox
        '
        SelectMkrComboBox.FormattingEnabled = True
        SelectMkrComboBox.Items.AddRange(New Object() {"Marker1", "Marker2", "Marker3", "Marker4", "Marker5", "Marker6"})
        SelectMkrComboBox.Location = New System.Drawing.Point(6, 48)
        SelectMkrComboBox.Name = "SelectMkrComboBox"
        SelectMkrComboBox.Size = New System.Drawing.Size(69, 20)
        SelectMkrComboBox.TabIndex = 5
        SelectMkrComboBox.Text = "Marker1"
        '
        'MkrToAmpButton
        '
        MkrToAmpButton.BackgroundImage = CType(resources.GetObject("MkrToAmpButton.BackgroundImage"), System.Drawing.Image)
        MkrToAmpButton.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        MkrToAmpButton.ForeColor = System.Drawing.Color.White
        MkrToAmpButton.Location = New System.Drawing.Point(466, 41)
        MkrToAmpButton.Name = "MkrToAmpButton"
        MkrToAmpButton.Size = New System.Drawing.Size(95, 30)
        MkrToAmpButton.TabIndex = 4
        MkrToAmpButton.Text = "Mkr>Ref Lvl"
        MkrToAmpButton.UseVisualStyleBackColor = True
        '
        'MkrToStepButton
        '
        MkrToStepButton.BackgroundImage = CType(resources.GetObject("MkrToStepButton.BackgroundImage"), System.Drawing.Image)
        MkrToStepButton.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        MkrToStepButton.ForeColor = System.Drawing.Color.White
        MkrToStepButton.Location = New System.Drawing.Point(371, 41)
        MkrToStepButton.Name = "MkrToStepButton"
        MkrToStepButton.Size = New System.Drawing.Size(95, 30)
        MkrToStepButton.TabIndex = 3
        MkrToStepButton.Text = "Mkr>CF Step"
        MkrToStepButton.UseVisualStyleBackColor = True
        '
        'MkrToStopButton
        '
        MkrToStopButton.BackgroundImage = CType(resources.GetObject("MkrToStopButton.BackgroundImage"), System.Drawing.Image)
        MkrToStopButton.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        MkrToStopButton.ForeColor = System.Drawing.Color.White
        MkrToStopButton.Location = New System.Drawing.Point(276, 41)
        MkrToStopButton.Name = "MkrToStopButton"
        MkrToStopButton.Size = New System.Drawing.Size(95, 30)
        MkrToStopButton.TabIndex = 2
        MkrToStopButton.Text = "Mkr>Stop"
        MkrToStopButton.UseVisualStyleBackColor = True
        '
        'MkrToStartButton
        '
        MkrToStartButton.BackgroundImage = CType(resources.GetObject("MkrToStartButton.BackgroundImage"), System.Drawing.Image)
        MkrToStartButton.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        MkrToStartButton.ForeColor = System.Drawing.Color.White
        MkrToStartButton.Location = New System.Drawing.Point(181, 41)
        MkrToStartButton.Name = "MkrToStartButton"
        MkrToStartButton.Size = New System.Drawing.Size(95, 30)
        MkrToStartButton.TabIndex = 1
        MkrToStartButton.Text = "Mkr>Start"
        MkrToStartButton.UseVisualStyleBackColor = True
        '
        'PeakSearchButton
        '
        PeakSearchButton.BackgroundImage = My.Resources.Resources.grayback
        PeakSearchButton.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PeakSearchButton.ForeColor = System.Drawing.Color.White
        PeakSearchButton.Location = New System.Drawing.Point(85, 11)
        PeakSearchButton.Name = "PeakSearchButton"
        PeakSearchButton.Size = New System.Drawing.Size(95, 30)
        PeakSearchButton.TabIndex = 0
        PeakSearchButton.Text = "Peak Search"
        PeakSearchButton.UseVisualStyleBackColor = True
        '
        'NextPeakButton
        '
        NextPeakButton.BackgroundImage = My.Resources.Resources.grayback
        NextPeakButton.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NextPeakButton.ForeColor = System.Drawing.Color.White
        NextPeakButton.Location = New System.Drawing.Point(181, 11)
        NextPeakButton.Name = "NextPeakButton"
        NextPeakButton.Size = New System.Drawing.Size(95, 30)
        NextPeakButton.TabIndex = 1
        NextPeakButton.Text = "Next Peak"
        NextPeakButton.UseVisualStyleBackColor = True
        '
        'NextPeakRightButton
        '
        NextPeakRightButton.BackgroundImage = My.Resources.Resources.grayback
        NextPeakRightButton.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NextPeakRightButton.ForeColor = System.Drawing.Color.White
        NextPeakRightButton.Location = New System.Drawing.Point(276, 11)
        NextPeakRightButton.Name = "NextPeakRightButton"
        NextPeakRightButton.Size = New System.Drawing.Size(95, 30)
        NextPeakRightButton.TabIndex = 2
        NextPeakRightButton.Text = "Next Peak Right"
        NextPeakRightButton.UseVisualStyleBackColor = True
        '
        'MinSearchButton
        '
        MinSearchButton.BackgroundImage = My.Resources.Resources.grayback
        MinSearchButton.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        MinSearchButton.ForeColor = System.Drawing.Color.White
        MinSearchButton.Location = New System.Drawing.Point(466, 11)
        MinSearchButton.Name = "MinSearchButton"
        MinSearchButton.Size = New System.Drawing.Size(95, 30)
        MinSearchButton.TabIndex = 4
        MinSearchButton.Text = "Min Search"
        MinSearchButton.UseVisualStyleBackColor = True
        '
        'NextPeakLeftButton
        '
        NextPeakLeftButton.BackgroundImage = My.Resources.Resources.grayback
        NextPeakLeftButton.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NextPeakLeftButton.ForeColor = System.Drawing.Color.White
        NextPeakLeftButton.Location = New System.Drawing.Point(371, 11)
        NextPeakLeftButton.Name = "NextPeakLeftButton"
        NextPeakLeftButton.Size = New System.Drawing.Size(95, 30)
        NextPeakLeftButton.TabIndex = 3
        NextPeakLeftButton.Text = "Next Peak Left"
        NextPeakLeftButton.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        GroupBox6.BackColor = System.Drawing.Color.LightGray
        GroupBox6.Controls.Add(AvgTypeComboBox)
        GroupBox6.Controls.Add(AvgOFFRadioButton)
        GroupBox6.Controls.Add(Label94)
        GroupBox6.Controls.Add(VBWComboBox)
        GroupBox6.Controls.Add(Label29)
        GroupBox6.Controls.Add(Label28)
        GroupBox6.Controls.Add(AvgONValueTextBox)
        GroupBox6.Controls.Add(AvgONRadioButton)
        GroupBox6.Controls.Add(RBWComboBox)
        GroupBox6.Controls.Add(Label20)
        GroupBox6.Controls.Add(Label71)
        GroupBox6.Location = New System.Drawing.Point(8, 96)
        GroupBox6.Name = "GroupBox6"
        GroupBox6.Size = New System.Drawing.Size(572, 46)
        GroupBox6.TabIndex = 54
        GroupBox6.TabStop = False
        GroupBox6.Text = "BW/Avg"
        '
        'AvgTypeComboBox
        '
        AvgTypeComboBox.FormattingEnabled = True
        AvgTypeComboBox.Items.AddRange(New Object() {"LOG Power", "Volt Average", "Power Average"})
        AvgTypeComboBox.Location = New System.Drawing.Point(460, 17)
        AvgTypeComboBox.Name = "AvgTypeComboBox"
        AvgTypeComboBox.Size = New System.Drawing.Size(102, 20)
        AvgTypeComboBox.TabIndex = 55
        AvgTypeComboBox.Text = "LOG Power"
        '
        'AvgOFFRadioButton
        '
        AvgOFFRadioButton.AutoSize = True
        AvgOFFRadioButton.Checked = True
        AvgOFFRadioButton.Location = New System.Drawing.Point(296, 16)
        AvgOFFRadioButton.Name = "AvgOFFRadioButton"
        AvgOFFRadioButton.Size = New System.Drawing.Size(43, 16)
        AvgOFFRadioButton.TabIndex = 50
        AvgOFFRadioButton.TabStop = True
        AvgOFFRadioButton.Text = "OFF"
        AvgOFFRadioButton.UseVisualStyleBackColor = True
        '
        'Label94
        '
        Label94.AutoSize = True
        Label94.Location = New System.Drawing.Point(444, 21)
        Label94.Name = "Label94"
        Label94.Size = New System.Drawing.Size(17, 12)
        Label94.TabIndex = 56
        Label94.Text = "："
        '
        'VBWComboBox
        '
        VBWComboBox.FormattingEnabled = True
        VBWComboBox.Items.AddRange(New Object() {"Auto", "1MHz", "300kHz", "100kHz", "30kHz", "10kHz", "3kHz", "1kHz", "300Hz", "100Hz", "30Hz", "10Hz"})
        VBWComboBox.Location = New System.Drawing.Point(176, 16)
        VBWComboBox.Name = "VBWComboBox"
        VBWComboBox.Size = New System.Drawing.Size(59, 20)
        VBWComboBox.TabIndex = 36
        VBWComboBox.Text = My.MySettings.Default.vbwselect
        '
        'Label29
        '
        Label29.AutoSize = True
        Label29.Location = New System.Drawing.Point(407, 11)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(44, 24)
        Label29.TabIndex = 54
        Label29.Text = "Average" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Type"
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Location = New System.Drawing.Point(239, 18)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(56, 12)
        Label28.TabIndex = 53
        Label28.Text = "Average："
        '
        'AvgONValueTextBox
        '
        AvgONValueTextBox.Location = New System.Drawing.Point(358, 15)
        AvgONValueTextBox.Name = "AvgONValueTextBox"
        AvgONValueTextBox.Size = New System.Drawing.Size(37, 22)
        AvgONValueTextBox.TabIndex = 52
        AvgONValueTextBox.Text = "20"
        '
        'AvgONRadioButton
        '
        AvgONRadioButton.AutoSize = True
        AvgONRadioButton.Location = New System.Drawing.Point(343, 18)
        AvgONRadioButton.Name = "AvgONRadioButton"
        AvgONRadioButton.Size = New System.Drawing.Size(14, 13)
        AvgONRadioButton.TabIndex = 51
        AvgONRadioButton.UseVisualStyleBackColor = True
        '
        'RBWComboBox
        '
        RBWComboBox.FormattingEnabled = True
        RBWComboBox.Items.AddRange(New Object() {"Auto", "1MHz", "910kHz", "830kHz", "750kHz", "680kHz", "620kHz", "570kHz", "510kHz", "470kHz", "420kHz", "390kHz", "350kHz", "320kHz", "300kHz", "260kHz", "240kHz", "220kHz", "200kHz", "180kHz", "160kHz", "150kHz", "140kHz", "120kHz", "110kHz", "100kHz", "91kHz", "120kHz*", "83kHz", "75kHz", "68kHz", "62kHz", "57kHz", "51kHz", "47kHz", "42kHz", "39kHz", "35kHz", "32kHz", "30kHz", "26kHz", "24kHz", "22kHz", "20kHz", "18kHz", "16kHz", "15kHz", "14kHz", "12kHz", "11kHz", "10kHz", "9kHz*", "3kHz", "1kHz", "300Hz", "200Hz*", "100Hz", "30Hz", "10Hz"})
        RBWComboBox.Location = New System.Drawing.Point(47, 16)
        RBWComboBox.Name = "RBWComboBox"
        RBWComboBox.Size = New System.Drawing.Size(71, 20)
        RBWComboBox.TabIndex = 2
        RBWComboBox.Text = "Auto"
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.Location = New System.Drawing.Point(3, 19)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(44, 12)
        Label20.TabIndex = 49
        Label20.Text = "RBW："
        '
        'Label71
        '
        Label71.AutoSize = True
        Label71.Location = New System.Drawing.Point(134, 20)
        Label71.Name = "Label71"
        Label71.Size = New System.Drawing.Size(44, 12)
        Label71.TabIndex = 37
        Label71.Text = "VBW："
        '
        'GroupBox5
        '
        GroupBox5.BackColor = System.Drawing.Color.LightGray
        GroupBox5.Controls.Add(SweepManRadioButton)
        GroupBox5.Controls.Add(SweepAutoRadioButton)
        GroupBox5.Controls.Add(Label27)
        GroupBox5.Controls.Add(SweepManTextBox)
        GroupBox5.Location = New System.Drawing.Point(501, 18)
        GroupBox5.Name = "GroupBox5"
        GroupBox5.Size = New System.Drawing.Size(79, 77)
        GroupBox5.TabIndex = 53
        GroupBox5.TabStop = False
        GroupBox5.Text = "Sweep Time"
        '
        'SweepManRadioButton
        '
        SweepManRadioButton.AutoSize = True
        SweepManRadioButton.Location = New System.Drawing.Point(4, 47)
        SweepManRadioButton.Name = "SweepManRadioButton"
        SweepManRadioButton.Size = New System.Drawing.Size(14, 13)
        SweepManRadioButton.TabIndex = 4
        SweepManRadioButton.UseVisualStyleBackColor = True
        '
        'SweepAutoRadioButton
        '
        SweepAutoRadioButton.AutoSize = True
        SweepAutoRadioButton.Checked = True
        SweepAutoRadioButton.Location = New System.Drawing.Point(4, 18)
        SweepAutoRadioButton.Name = "SweepAutoRadioButton"
        SweepAutoRadioButton.Size = New System.Drawing.Size(46, 16)
        SweepAutoRadioButton.TabIndex = 3
        SweepAutoRadioButton.TabStop = True
        SweepAutoRadioButton.Text = "Auto"
        SweepAutoRadioButton.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.Location = New System.Drawing.Point(58, 48)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(18, 12)
        Label27.TabIndex = 2
        Label27.Text = "ms"
        '
        'SweepManTextBox
        '
        SweepManTextBox.Location = New System.Drawing.Point(20, 45)
        SweepManTextBox.Name = "SweepManTextBox"
        SweepManTextBox.Size = New System.Drawing.Size(38, 22)
        SweepManTextBox.TabIndex = 1
        SweepManTextBox.Text = "202"
        '
        'GroupBox4
        '
        GroupBox4.BackColor = System.Drawing.Color.LightGray
        GroupBox4.Controls.Add(AmpTextBox)
        GroupBox4.Controls.Add(ScaleComboBox)
        GroupBox4.Controls.Add(UnitComboBox)
        GroupBox4.Controls.Add(Label18)
        GroupBox4.Controls.Add(Label16)
        GroupBox4.Location = New System.Drawing.Point(350, 18)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New System.Drawing.Size(150, 77)
        GroupBox4.TabIndex = 52
        GroupBox4.TabStop = False
        GroupBox4.Text = "Amplitude"
        '
        'AmpTextBox
        '
        AmpTextBox.Location = New System.Drawing.Point(5, 26)
        AmpTextBox.Name = "AmpTextBox"
        AmpTextBox.Size = New System.Drawing.Size(83, 22)
        AmpTextBox.TabIndex = 46
        AmpTextBox.Text = "0"
        '
        'ScaleComboBox
        '
        ScaleComboBox.AutoCompleteCustomSource.AddRange(New String() {"10", "5", "2", "1"})
        ScaleComboBox.FormattingEnabled = True
        ScaleComboBox.Items.AddRange(New Object() {"10", "5", "2", "1"})
        ScaleComboBox.Location = New System.Drawing.Point(43, 51)
        ScaleComboBox.Name = "ScaleComboBox"
        ScaleComboBox.Size = New System.Drawing.Size(53, 20)
        ScaleComboBox.TabIndex = 47
        ScaleComboBox.Text = "10"
        '
        'UnitComboBox
        '
        UnitComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "gettraceunit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        UnitComboBox.FormattingEnabled = True
        UnitComboBox.Items.AddRange(New Object() {"dBm", "dBmV", "dBuV", "Watts", "Volts"})
        UnitComboBox.Location = New System.Drawing.Point(92, 26)
        UnitComboBox.Name = "UnitComboBox"
        UnitComboBox.Size = New System.Drawing.Size(57, 20)
        UnitComboBox.TabIndex = 45
        UnitComboBox.Text = My.MySettings.Default.gettraceunit
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Location = New System.Drawing.Point(5, 55)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(41, 12)
        Label18.TabIndex = 40
        Label18.Text = "Scale："
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(2, 13)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(63, 12)
        Label16.TabIndex = 42
        Label16.Text = "Ref Level："
        '
        'GroupBox3
        '
        GroupBox3.BackColor = System.Drawing.Color.LightGray
        GroupBox3.Controls.Add(Label41)
        GroupBox3.Controls.Add(Label24)
        GroupBox3.Controls.Add(Label23)
        GroupBox3.Controls.Add(SpanTextBox)
        GroupBox3.Controls.Add(CenterFreqTextBox)
        GroupBox3.Controls.Add(Label21)
        GroupBox3.Controls.Add(Label22)
        GroupBox3.Location = New System.Drawing.Point(179, 18)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(170, 77)
        GroupBox3.TabIndex = 51
        GroupBox3.TabStop = False
        GroupBox3.Text = "Span"
        '
        'Label41
        '
        Label41.AutoSize = True
        Label41.Location = New System.Drawing.Point(47, 20)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(17, 12)
        Label41.TabIndex = 54
        Label41.Text = "："
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.Location = New System.Drawing.Point(136, 49)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(28, 12)
        Label24.TabIndex = 50
        Label24.Text = "MHz"
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Location = New System.Drawing.Point(136, 18)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(28, 12)
        Label23.TabIndex = 49
        Label23.Text = "MHz"
        '
        'SpanTextBox
        '
        SpanTextBox.Location = New System.Drawing.Point(64, 46)
        SpanTextBox.Name = "SpanTextBox"
        SpanTextBox.Size = New System.Drawing.Size(70, 22)
        SpanTextBox.TabIndex = 47
        SpanTextBox.Text = "3250"
        '
        'CenterFreqTextBox
        '
        CenterFreqTextBox.Location = New System.Drawing.Point(64, 15)
        CenterFreqTextBox.Name = "CenterFreqTextBox"
        CenterFreqTextBox.Size = New System.Drawing.Size(70, 22)
        CenterFreqTextBox.TabIndex = 45
        CenterFreqTextBox.Text = "1625"
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.Location = New System.Drawing.Point(3, 18)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(54, 24)
        Label21.TabIndex = 46
        Label21.Text = "Center" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Frequency"
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Location = New System.Drawing.Point(24, 51)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(40, 12)
        Label22.TabIndex = 48
        Label22.Text = "Span："
        '
        'GroupBox2
        '
        GroupBox2.BackColor = System.Drawing.Color.LightGray
        GroupBox2.Controls.Add(Label19)
        GroupBox2.Controls.Add(Label40)
        GroupBox2.Controls.Add(Label14)
        GroupBox2.Controls.Add(Label26)
        GroupBox2.Controls.Add(Label25)
        GroupBox2.Controls.Add(StopFreqTextBox)
        GroupBox2.Controls.Add(StartFreqTextBox)
        GroupBox2.Controls.Add(Label17)
        GroupBox2.Location = New System.Drawing.Point(8, 18)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(170, 77)
        GroupBox2.TabIndex = 50
        GroupBox2.TabStop = False
        GroupBox2.Text = "Frequecny"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Location = New System.Drawing.Point(4, 46)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(54, 24)
        Label19.TabIndex = 48
        Label19.Text = "Stop" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Frequency"
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.Location = New System.Drawing.Point(51, 51)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(17, 12)
        Label40.TabIndex = 54
        Label40.Text = "："
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Location = New System.Drawing.Point(51, 20)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(17, 12)
        Label14.TabIndex = 53
        Label14.Text = "："
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.Location = New System.Drawing.Point(139, 50)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(28, 12)
        Label26.TabIndex = 52
        Label26.Text = "MHz"
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Location = New System.Drawing.Point(140, 18)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(28, 12)
        Label25.TabIndex = 51
        Label25.Text = "MHz"
        '
        'StopFreqTextBox
        '
        StopFreqTextBox.Location = New System.Drawing.Point(68, 46)
        StopFreqTextBox.Name = "StopFreqTextBox"
        StopFreqTextBox.Size = New System.Drawing.Size(70, 22)
        StopFreqTextBox.TabIndex = 47
        StopFreqTextBox.Text = "3250"
        '
        'StartFreqTextBox
        '
        StartFreqTextBox.Location = New System.Drawing.Point(68, 15)
        StartFreqTextBox.Name = "StartFreqTextBox"
        StartFreqTextBox.Size = New System.Drawing.Size(70, 22)
        StartFreqTextBox.TabIndex = 45
        StartFreqTextBox.Text = "0"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(4, 15)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(54, 24)
        Label17.TabIndex = 46
        Label17.Text = "Start" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Frequency"
        '
        'TabControl1
        '
        TabControl1.Controls.Add(TabPage1)
        TabControl1.Controls.Add(TabPage2)
        TabControl1.Controls.Add(TabPage3)
        TabControl1.Controls.Add(TabPage4)
        TabControl1.Controls.Add(TabPage5)
        TabControl1.Location = New System.Drawing.Point(4, 260)
        TabControl1.Name = "TabControl1"
        TabControl1.SelectedIndex = 0
        TabControl1.Size = New System.Drawing.Size(583, 182)
        TabControl1.TabIndex = 56
        '
        'TabPage1
        '
        TabPage1.Controls.Add(GroupBox11)
        TabPage1.Controls.Add(GroupBox8)
        TabPage1.Controls.Add(GroupBox10)
        TabPage1.Controls.Add(GroupBox9)
        TabPage1.Location = New System.Drawing.Point(4, 21)
        TabPage1.Name = "TabPage1"
        TabPage1.Padding = New System.Windows.Forms.Padding(3)
        TabPage1.Size = New System.Drawing.Size(575, 157)
        TabPage1.TabIndex = 0
        TabPage1.Text = "Trace Setting"
        TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        GroupBox11.BackColor = System.Drawing.Color.LightGray
        GroupBox11.Controls.Add(Trace4DetComboBox)
        GroupBox11.Controls.Add(Tra4BlankRadioButton)
        GroupBox11.Controls.Add(Tra4ViewRadioButton)
        GroupBox11.Controls.Add(Tra4MinRadioButton)
        GroupBox11.Controls.Add(Label36)
        GroupBox11.Controls.Add(Tra4CWRadioButton)
        GroupBox11.Controls.Add(Tra4MaxRadioButton)
        GroupBox11.Location = New System.Drawing.Point(432, 4)
        GroupBox11.Name = "GroupBox11"
        GroupBox11.Size = New System.Drawing.Size(140, 150)
        GroupBox11.TabIndex = 63
        GroupBox11.TabStop = False
        GroupBox11.Text = "Trace4"
        '
        'Trace4DetComboBox
        '
        Trace4DetComboBox.FormattingEnabled = True
        Trace4DetComboBox.Items.AddRange(New Object() {"Auto", "Normal", "Positive", "Negative", "Sample", "RMS", "Quasi-Peak", "EAVG"})
        Trace4DetComboBox.Location = New System.Drawing.Point(63, 117)
        Trace4DetComboBox.Name = "Trace4DetComboBox"
        Trace4DetComboBox.Size = New System.Drawing.Size(74, 20)
        Trace4DetComboBox.TabIndex = 45
        Trace4DetComboBox.Text = "Auto"
        '
        'Tra4BlankRadioButton
        '
        Tra4BlankRadioButton.AutoSize = True
        Tra4BlankRadioButton.Checked = True
        Tra4BlankRadioButton.Location = New System.Drawing.Point(10, 99)
        Tra4BlankRadioButton.Name = "Tra4BlankRadioButton"
        Tra4BlankRadioButton.Size = New System.Drawing.Size(51, 16)
        Tra4BlankRadioButton.TabIndex = 60
        Tra4BlankRadioButton.TabStop = True
        Tra4BlankRadioButton.Text = "Blank"
        Tra4BlankRadioButton.UseVisualStyleBackColor = True
        '
        'Tra4ViewRadioButton
        '
        Tra4ViewRadioButton.AutoSize = True
        Tra4ViewRadioButton.Location = New System.Drawing.Point(10, 80)
        Tra4ViewRadioButton.Name = "Tra4ViewRadioButton"
        Tra4ViewRadioButton.Size = New System.Drawing.Size(47, 16)
        Tra4ViewRadioButton.TabIndex = 59
        Tra4ViewRadioButton.Text = "View"
        Tra4ViewRadioButton.UseVisualStyleBackColor = True
        '
        'Tra4MinRadioButton
        '
        Tra4MinRadioButton.AutoSize = True
        Tra4MinRadioButton.Location = New System.Drawing.Point(10, 60)
        Tra4MinRadioButton.Name = "Tra4MinRadioButton"
        Tra4MinRadioButton.Size = New System.Drawing.Size(68, 16)
        Tra4MinRadioButton.TabIndex = 58
        Tra4MinRadioButton.Text = "Min Hold"
        Tra4MinRadioButton.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Location = New System.Drawing.Point(4, 120)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(61, 12)
        Label36.TabIndex = 44
        Label36.Text = "Detection："
        '
        'Tra4CWRadioButton
        '
        Tra4CWRadioButton.AutoSize = True
        Tra4CWRadioButton.Location = New System.Drawing.Point(10, 20)
        Tra4CWRadioButton.Name = "Tra4CWRadioButton"
        Tra4CWRadioButton.Size = New System.Drawing.Size(74, 16)
        Tra4CWRadioButton.TabIndex = 50
        Tra4CWRadioButton.Text = "Clear&Write"
        Tra4CWRadioButton.UseVisualStyleBackColor = True
        '
        'Tra4MaxRadioButton
        '
        Tra4MaxRadioButton.AutoSize = True
        Tra4MaxRadioButton.Location = New System.Drawing.Point(10, 40)
        Tra4MaxRadioButton.Name = "Tra4MaxRadioButton"
        Tra4MaxRadioButton.Size = New System.Drawing.Size(70, 16)
        Tra4MaxRadioButton.TabIndex = 54
        Tra4MaxRadioButton.Text = "Max Hold"
        Tra4MaxRadioButton.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        GroupBox8.BackColor = System.Drawing.Color.LightGray
        GroupBox8.Controls.Add(Trace1DetComboBox)
        GroupBox8.Controls.Add(Tra1BlankRadioButton)
        GroupBox8.Controls.Add(Tra1ViewRadioButton)
        GroupBox8.Controls.Add(Tra1MinRadioButton)
        GroupBox8.Controls.Add(Label32)
        GroupBox8.Controls.Add(Tra1CWRadioButton)
        GroupBox8.Controls.Add(Tra1MaxRadioButton)
        GroupBox8.Location = New System.Drawing.Point(3, 4)
        GroupBox8.Name = "GroupBox8"
        GroupBox8.Size = New System.Drawing.Size(140, 150)
        GroupBox8.TabIndex = 62
        GroupBox8.TabStop = False
        GroupBox8.Text = "Trace1"
        '
        'Trace1DetComboBox
        '
        Trace1DetComboBox.FormattingEnabled = True
        Trace1DetComboBox.Items.AddRange(New Object() {"Auto", "Normal", "Positive", "Negative", "Sample", "RMS", "Quasi-Peak", "EAVG"})
        Trace1DetComboBox.Location = New System.Drawing.Point(63, 117)
        Trace1DetComboBox.Name = "Trace1DetComboBox"
        Trace1DetComboBox.Size = New System.Drawing.Size(74, 20)
        Trace1DetComboBox.TabIndex = 45
        Trace1DetComboBox.Text = "Auto"
        '
        'Tra1BlankRadioButton
        '
        Tra1BlankRadioButton.AutoSize = True
        Tra1BlankRadioButton.Location = New System.Drawing.Point(10, 99)
        Tra1BlankRadioButton.Name = "Tra1BlankRadioButton"
        Tra1BlankRadioButton.Size = New System.Drawing.Size(51, 16)
        Tra1BlankRadioButton.TabIndex = 60
        Tra1BlankRadioButton.Text = "Blank"
        Tra1BlankRadioButton.UseVisualStyleBackColor = True
        '
        'Tra1ViewRadioButton
        '
        Tra1ViewRadioButton.AutoSize = True
        Tra1ViewRadioButton.Location = New System.Drawing.Point(10, 80)
        Tra1ViewRadioButton.Name = "Tra1ViewRadioButton"
        Tra1ViewRadioButton.Size = New System.Drawing.Size(47, 16)
        Tra1ViewRadioButton.TabIndex = 59
        Tra1ViewRadioButton.Text = "View"
        Tra1ViewRadioButton.UseVisualStyleBackColor = True
        '
        'Tra1MinRadioButton
        '
        Tra1MinRadioButton.AutoSize = True
        Tra1MinRadioButton.Location = New System.Drawing.Point(10, 60)
        Tra1MinRadioButton.Name = "Tra1MinRadioButton"
    End Sub

End Class
