Partial Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    'NOTE: 下列程序為 Windows Form 設計工具所需的標準程序。
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReadTraceForm))
        '
        'EN55015MenuItem
        '
        Me.EN55015MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RadiationMenuItem15, Me.ConductionMenuItem15})
        Me.EN55015MenuItem.Name = "EN55015MenuItem"
        Me.EN55015MenuItem.Size = New System.Drawing.Size(115, 22)
        Me.EN55015MenuItem.Text = "EN55015"
        '
        'RadiationMenuItem15
        '
        Me.RadiationMenuItem15.Name = "RadiationMenuItem15"
        Me.RadiationMenuItem15.Size = New System.Drawing.Size(125, 22)
        Me.RadiationMenuItem15.Text = "Radiation"
        '
        'ConductionMenuItem15
        '
        Me.ConductionMenuItem15.Name = "ConductionMenuItem15"
        Me.ConductionMenuItem15.Size = New System.Drawing.Size(125, 22)
        Me.ConductionMenuItem15.Text = "Conduction"
        '
        'EN55022MenuItem
        '
        Me.EN55022MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RadiationMenuItem22, Me.ConductionMenuItem22})
        Me.EN55022MenuItem.Name = "EN55022MenuItem"
        Me.EN55022MenuItem.Size = New System.Drawing.Size(115, 22)
        Me.EN55022MenuItem.Text = "EN55022"
        '
        'RadiationMenuItem22
        '
        Me.RadiationMenuItem22.Name = "RadiationMenuItem22"
        Me.RadiationMenuItem22.Size = New System.Drawing.Size(125, 22)
        Me.RadiationMenuItem22.Text = "Radiation"
        '
        'ConductionMenuItem22
        '
        Me.ConductionMenuItem22.Name = "ConductionMenuItem22"
        Me.ConductionMenuItem22.Size = New System.Drawing.Size(125, 22)
        Me.ConductionMenuItem22.Text = "Conduction"
        '
        'EN55025MenuItem
        '
        Me.EN55025MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RadiationMenuItem25, Me.ConductionMenuItem25})
        Me.EN55025MenuItem.Name = "EN55025MenuItem"
        Me.EN55025MenuItem.Size = New System.Drawing.Size(115, 22)
        Me.EN55025MenuItem.Text = "EN55025"
        '
        'RadiationMenuItem25
        '
        Me.RadiationMenuItem25.Name = "RadiationMenuItem25"
        Me.RadiationMenuItem25.Size = New System.Drawing.Size(125, 22)
        Me.RadiationMenuItem25.Text = "Radiation"
        '
        'ConductionMenuItem25
        '
        Me.ConductionMenuItem25.Name = "ConductionMenuItem25"
        Me.ConductionMenuItem25.Size = New System.Drawing.Size(125, 22)
        Me.ConductionMenuItem25.Text = "Conduction"
        '
        'EN55032MenuItem
        '
        Me.EN55032MenuItem.Name = "EN55032MenuItem"
        Me.EN55032MenuItem.Size = New System.Drawing.Size(115, 22)
        Me.EN55032MenuItem.Text = "EN55032"
        '
        'OtherMenuItem
        '
        Me.OtherMenuItem.Name = "OtherMenuItem"
        Me.OtherMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.OtherMenuItem.Text = "Other"
        '
        'ModeNameComboBox
        '
        Me.ModeNameComboBox.FormattingEnabled = True
        Me.ModeNameComboBox.Location = New System.Drawing.Point(76, 49)
        Me.ModeNameComboBox.Name = "ModeNameComboBox"
        Me.ModeNameComboBox.Size = New System.Drawing.Size(427, 20)
        Me.ModeNameComboBox.TabIndex = 4
        Me.ModeNameComboBox.Visible = False
        '
        'AddLimitButton
        '
        Me.AddLimitButton.Location = New System.Drawing.Point(504, 47)
        Me.AddLimitButton.Name = "AddLimitButton"
        Me.AddLimitButton.Size = New System.Drawing.Size(44, 23)
        Me.AddLimitButton.TabIndex = 17
        Me.AddLimitButton.Text = "Edit"
        Me.AddLimitButton.UseVisualStyleBackColor = True
        '
        'OpenFolderButton
        '
        Me.OpenFolderButton.Image = CType(resources.GetObject("OpenFolderButton.Image"), System.Drawing.Image)
        Me.OpenFolderButton.Location = New System.Drawing.Point(509, 13)
        Me.OpenFolderButton.Name = "OpenFolderButton"
        Me.OpenFolderButton.Size = New System.Drawing.Size(32, 32)
        Me.OpenFolderButton.TabIndex = 18
        Me.OpenFolderButton.UseVisualStyleBackColor = True
        '
        'EMIFolderTextBox
        '
        Me.EMIFolderTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "pathfolder", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EMIFolderTextBox.Location = New System.Drawing.Point(7, 20)
        Me.EMIFolderTextBox.Name = "EMIFolderTextBox"
        Me.EMIFolderTextBox.Size = New System.Drawing.Size(496, 22)
        Me.EMIFolderTextBox.TabIndex = 19
        Me.EMIFolderTextBox.Text = My.MySettings.Default.pathfolder
        '
        'ModeNameDescriptionLabel
        '
        Me.ModeNameDescriptionLabel.AutoSize = True
        Me.ModeNameDescriptionLabel.Location = New System.Drawing.Point(4, 77)
        Me.ModeNameDescriptionLabel.MaximumSize = New System.Drawing.Size(540, 0)
        Me.ModeNameDescriptionLabel.Name = "ModeNameDescriptionLabel"
        Me.ModeNameDescriptionLabel.Size = New System.Drawing.Size(70, 12)
        Me.ModeNameDescriptionLabel.TabIndex = 20
        Me.ModeNameDescriptionLabel.Text = "Description："
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox7.Controls.Add(Me.VBWComboBox)
        Me.GroupBox7.Controls.Add(Me.BandEComboBox)
        Me.GroupBox7.Controls.Add(Me.BandDComboBox)
        Me.GroupBox7.Controls.Add(Me.BandCComboBox)
        Me.GroupBox7.Controls.Add(Me.BandBComboBox)
        Me.GroupBox7.Controls.Add(Me.BandAComboBox)
        Me.GroupBox7.Controls.Add(Me.Label73)
        Me.GroupBox7.Controls.Add(Me.Label76)
        Me.GroupBox7.Controls.Add(Me.Label71)
        Me.GroupBox7.Controls.Add(Me.Label72)
        Me.GroupBox7.Controls.Add(Me.Label74)
        Me.GroupBox7.Controls.Add(Me.Label75)
        Me.GroupBox7.Location = New System.Drawing.Point(3, 180)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(566, 84)
        Me.GroupBox7.TabIndex = 51
        Me.GroupBox7.TabStop = False
        '
        'VBWComboBox
        '
        Me.VBWComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "vbwselect", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.VBWComboBox.FormattingEnabled = True
        Me.VBWComboBox.Items.AddRange(New Object() {"Auto", "1MHz", "300kHz", "100kHz", "30kHz", "10kHz", "3kHz", "1kHz", "300Hz", "100Hz", "30Hz", "10Hz"})
        Me.VBWComboBox.Location = New System.Drawing.Point(462, 61)
        Me.VBWComboBox.Name = "VBWComboBox"
        Me.VBWComboBox.Size = New System.Drawing.Size(75, 20)
        Me.VBWComboBox.TabIndex = 34
        Me.VBWComboBox.Text = My.MySettings.Default.vbwselect
        '
        'BandEComboBox
        '
        Me.BandEComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "BandE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BandEComboBox.FormattingEnabled = True
        Me.BandEComboBox.Items.AddRange(New Object() {"200Hz", "9kHz", "120kHz", "1MHz"})
        Me.BandEComboBox.Location = New System.Drawing.Point(462, 37)
        Me.BandEComboBox.Name = "BandEComboBox"
        Me.BandEComboBox.Size = New System.Drawing.Size(75, 20)
        Me.BandEComboBox.TabIndex = 47
        Me.BandEComboBox.Text = My.MySettings.Default.BandE
        '
        'BandDComboBox
        '
        Me.BandDComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "BandD", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BandDComboBox.FormattingEnabled = True
        Me.BandDComboBox.Items.AddRange(New Object() {"200Hz", "9kHz", "120kHz", "1MHz"})
        Me.BandDComboBox.Location = New System.Drawing.Point(462, 12)
        Me.BandDComboBox.Name = "BandDComboBox"
        Me.BandDComboBox.Size = New System.Drawing.Size(75, 20)
        Me.BandDComboBox.TabIndex = 45
        Me.BandDComboBox.Text = My.MySettings.Default.BandD
        '
        'BandCComboBox
        '
        Me.BandCComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "BandC", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BandCComboBox.FormattingEnabled = True
        Me.BandCComboBox.Items.AddRange(New Object() {"200Hz", "9kHz", "120kHz", "1MHz"})
        Me.BandCComboBox.Location = New System.Drawing.Point(194, 61)
        Me.BandCComboBox.Name = "BandCComboBox"
        Me.BandCComboBox.Size = New System.Drawing.Size(75, 20)
        Me.BandCComboBox.TabIndex = 43
        Me.BandCComboBox.Text = My.MySettings.Default.BandC
        '
        'BandBComboBox
        '
        Me.BandBComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "BandB", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BandBComboBox.FormattingEnabled = True
        Me.BandBComboBox.Items.AddRange(New Object() {"200Hz", "9kHz", "120kHz", "1MHz"})
        Me.BandBComboBox.Location = New System.Drawing.Point(194, 37)
        Me.BandBComboBox.Name = "BandBComboBox"
        Me.BandBComboBox.Size = New System.Drawing.Size(75, 20)
        Me.BandBComboBox.TabIndex = 44
        Me.BandBComboBox.Text = My.MySettings.Default.BandB
        '
        'BandAComboBox
        '
        Me.BandAComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "BandA", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BandAComboBox.FormattingEnabled = True
        Me.BandAComboBox.Items.AddRange(New Object() {"200Hz", "9kHz", "120kHz", "1MHz"})
        Me.BandAComboBox.Location = New System.Drawing.Point(194, 12)
        Me.BandAComboBox.Name = "BandAComboBox"
        Me.BandAComboBox.Size = New System.Drawing.Size(75, 20)
        Me.BandAComboBox.TabIndex = 42
        Me.BandAComboBox.Text = My.MySettings.Default.BandA
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(18, 40)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(174, 12)
        Me.Label73.TabIndex = 37
        Me.Label73.Text = "CISPR Band B(150kHz~30MHz)："
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(303, 40)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(155, 12)
        Me.Label76.TabIndex = 46
        Me.Label76.Text = "CISPR Band E(1GHz~3GHz)："
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(414, 64)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(44, 12)
        Me.Label71.TabIndex = 35
        Me.Label71.Text = "VBW："
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(28, 15)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(164, 12)
        Me.Label72.TabIndex = 36
        Me.Label72.Text = "CISPR Band A(9kHz~150kHz)："
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(14, 64)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(178, 12)
        Me.Label74.TabIndex = 38
        Me.Label74.Text = "CISPR Band C(30MHz~300MHz)："
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(288, 15)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(170, 12)
        Me.Label75.TabIndex = 39
        Me.Label75.Text = "CISPR Band D(300MHz~1GHz)："
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.DarkGray
        Me.TabPage2.Controls.Add(Me.TitleGroupBox)
        Me.TabPage2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(573, 355)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Title"
        '
        'TitleGroupBox
        '
        Me.TitleGroupBox.BackColor = System.Drawing.Color.Silver
        Me.TitleGroupBox.Controls.Add(Me.ButtonClean)
        Me.TitleGroupBox.Controls.Add(Me.Label70)
        Me.TitleGroupBox.Controls.Add(Me.PowerHzTextBox)
        Me.TitleGroupBox.Controls.Add(Me.Label69)
        Me.TitleGroupBox.Controls.Add(Me.Label68)
        Me.TitleGroupBox.Controls.Add(Me.PowerVTextBox)
        Me.TitleGroupBox.Controls.Add(Me.TemperatureUnitComboBox)
        Me.TitleGroupBox.Controls.Add(Me.MemoTextBox)
        Me.TitleGroupBox.Controls.Add(Me.TestSiteTextBox)
        Me.TitleGroupBox.Controls.Add(Me.ConditionTextBox)
        Me.TitleGroupBox.Controls.Add(Me.OperatorTextBox)
        Me.TitleGroupBox.Controls.Add(Me.SerialNoTextBox)
        Me.TitleGroupBox.Controls.Add(Me.DistanceTextBox)
        Me.TitleGroupBox.Controls.Add(Me.HumidityTextBox)
        Me.TitleGroupBox.Controls.Add(Me.TemperatureTextBox)
        Me.TitleGroupBox.Controls.Add(Me.ModelTextBox)
        Me.TitleGroupBox.Controls.Add(Me.ClientTextBox)
        Me.TitleGroupBox.Controls.Add(Me.EUTTextBox)
        Me.TitleGroupBox.Controls.Add(Me.Label67)
        Me.TitleGroupBox.Controls.Add(Me.Label66)
        Me.TitleGroupBox.Controls.Add(Me.Label65)
        Me.TitleGroupBox.Controls.Add(Me.Label64)
        Me.TitleGroupBox.Controls.Add(Me.Label63)
        Me.TitleGroupBox.Controls.Add(Me.Label62)
        Me.TitleGroupBox.Controls.Add(Me.Label61)
        Me.TitleGroupBox.Controls.Add(Me.Label60)
        Me.TitleGroupBox.Controls.Add(Me.Label59)
        Me.TitleGroupBox.Controls.Add(Me.Label58)
        Me.TitleGroupBox.Controls.Add(Me.Label20)
        Me.TitleGroupBox.Controls.Add(Me.Label19)
        Me.TitleGroupBox.Location = New System.Drawing.Point(3, 7)
        Me.TitleGroupBox.Name = "TitleGroupBox"
        Me.TitleGroupBox.Size = New System.Drawing.Size(566, 341)
        Me.TitleGroupBox.TabIndex = 0
        Me.TitleGroupBox.TabStop = False
        Me.TitleGroupBox.Text = "Title"
        '
        'ButtonClean
        '
        Me.ButtonClean.Location = New System.Drawing.Point(496, 312)
        Me.ButtonClean.Name = "ButtonClean"
        Me.ButtonClean.Size = New System.Drawing.Size(58, 23)
        Me.ButtonClean.TabIndex = 30
        Me.ButtonClean.Text = "Clean All"
        Me.ButtonClean.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(311, 160)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(14, 12)
        Me.Label70.TabIndex = 29
        Me.Label70.Text = "%"
        '
        'PowerHzTextBox
        '
        Me.PowerHzTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "powerhz", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PowerHzTextBox.Location = New System.Drawing.Point(473, 155)
        Me.PowerHzTextBox.MaxLength = 2
        Me.PowerHzTextBox.Name = "PowerHzTextBox"
        Me.PowerHzTextBox.Size = New System.Drawing.Size(48, 22)
        Me.PowerHzTextBox.TabIndex = 12
        Me.PowerHzTextBox.Text = My.MySettings.Default.powerhz
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(521, 159)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(18, 12)
        Me.Label69.TabIndex = 27
        Me.Label69.Text = "Hz"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(454, 160)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(13, 12)
        Me.Label68.TabIndex = 26
        Me.Label68.Text = "V"
        '
        'PowerVTextBox
        '
        Me.PowerVTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "powerv", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PowerVTextBox.Location = New System.Drawing.Point(393, 155)
        Me.PowerVTextBox.MaxLength = 5
        Me.PowerVTextBox.Name = "PowerVTextBox"
        Me.PowerVTextBox.Size = New System.Drawing.Size(59, 22)
        Me.PowerVTextBox.TabIndex = 11
        Me.PowerVTextBox.Text = My.MySettings.Default.powerv
        '
        'TemperatureUnitComboBox
        '
        Me.TemperatureUnitComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "temperatureunit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TemperatureUnitComboBox.FormattingEnabled = True
        Me.TemperatureUnitComboBox.Items.AddRange(New Object() {"℃", "℉"})
        Me.TemperatureUnitComboBox.Location = New System.Drawing.Point(131, 157)
        Me.TemperatureUnitComboBox.Name = "TemperatureUnitComboBox"
        Me.TemperatureUnitComboBox.Size = New System.Drawing.Size(35, 20)
        Me.TemperatureUnitComboBox.TabIndex = 9
        Me.TemperatureUnitComboBox.Text = My.MySettings.Default.temperatureunit
        '
        'MemoTextBox
        '
        Me.MemoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "memo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MemoTextBox.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.MemoTextBox.Location = New System.Drawing.Point(45, 225)
        Me.MemoTextBox.MaxLength = 1000
        Me.MemoTextBox.Multiline = True
        Me.MemoTextBox.Name = "MemoTextBox"
        Me.MemoTextBox.Size = New System.Drawing.Size(515, 81)
        Me.MemoTextBox.TabIndex = 14
        Me.MemoTextBox.Text = My.MySettings.Default.memo
        '
        'TestSiteTextBox
        '
        Me.TestSiteTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "testsite", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TestSiteTextBox.Location = New System.Drawing.Point(349, 88)
        Me.TestSiteTextBox.MaxLength = 300
        Me.TestSiteTextBox.Name = "TestSiteTextBox"
        Me.TestSiteTextBox.Size = New System.Drawing.Size(207, 22)
        Me.TestSiteTextBox.TabIndex = 6
        Me.TestSiteTextBox.Text = My.MySettings.Default.testsite
        '
        'ConditionTextBox
        '
        Me.ConditionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "condition", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ConditionTextBox.Location = New System.Drawing.Point(66, 123)
        Me.ConditionTextBox.MaxLength = 1000
        Me.ConditionTextBox.Name = "ConditionTextBox"
        Me.ConditionTextBox.Size = New System.Drawing.Size(490, 22)
        Me.ConditionTextBox.TabIndex = 7
        Me.ConditionTextBox.Text = My.MySettings.Default.condition
        '
        'OperatorTextBox
        '
        Me.OperatorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "operatorn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.OperatorTextBox.Location = New System.Drawing.Point(339, 58)
        Me.OperatorTextBox.MaxLength = 300
        Me.OperatorTextBox.Name = "OperatorTextBox"
        Me.OperatorTextBox.Size = New System.Drawing.Size(217, 22)
        Me.OperatorTextBox.TabIndex = 4
        Me.OperatorTextBox.Text = My.MySettings.Default.operatorn
        '
        'SerialNoTextBox
        '
        Me.SerialNoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "serialno", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SerialNoTextBox.Location = New System.Drawing.Point(62, 88)
        Me.SerialNoTextBox.MaxLength = 300
        Me.SerialNoTextBox.Name = "SerialNoTextBox"
        Me.SerialNoTextBox.Size = New System.Drawing.Size(223, 22)
        Me.SerialNoTextBox.TabIndex = 5
        Me.SerialNoTextBox.Text = My.MySettings.Default.serialno
        '
        'DistanceTextBox
        '
        Me.DistanceTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "distance", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DistanceTextBox.Location = New System.Drawing.Point(339, 19)
        Me.DistanceTextBox.MaxLength = 300
        Me.DistanceTextBox.Name = "DistanceTextBox"
        Me.DistanceTextBox.Size = New System.Drawing.Size(217, 22)
        Me.DistanceTextBox.TabIndex = 2
        Me.DistanceTextBox.Text = My.MySettings.Default.distance
        '
        'HumidityTextBox
        '
        Me.HumidityTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "humidity", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HumidityTextBox.Location = New System.Drawing.Point(253, 157)
        Me.HumidityTextBox.Name = "HumidityTextBox"
        Me.HumidityTextBox.Size = New System.Drawing.Size(52, 22)
        Me.HumidityTextBox.TabIndex = 10
        Me.HumidityTextBox.Text = My.MySettings.Default.humidity
        '
        'TemperatureTextBox
        '
        Me.TemperatureTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "temperature", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TemperatureTextBox.Location = New System.Drawing.Point(76, 157)
        Me.TemperatureTextBox.Name = "TemperatureTextBox"
        Me.TemperatureTextBox.Size = New System.Drawing.Size(51, 22)
        Me.TemperatureTextBox.TabIndex = 8
        Me.TemperatureTextBox.Text = My.MySettings.Default.temperature
        '
        'ModelTextBox
        '
        Me.ModelTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "model", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ModelTextBox.Location = New System.Drawing.Point(51, 57)
        Me.ModelTextBox.MaxLength = 300
        Me.ModelTextBox.Name = "ModelTextBox"
        Me.ModelTextBox.Size = New System.Drawing.Size(218, 22)
        Me.ModelTextBox.TabIndex = 3
        Me.ModelTextBox.Text = My.MySettings.Default.model
        '
        'ClientTextBox
        '
        Me.ClientTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "client", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ClientTextBox.Location = New System.Drawing.Point(50, 19)
        Me.ClientTextBox.MaxLength = 300
        Me.ClientTextBox.Name = "ClientTextBox"
        Me.ClientTextBox.Size = New System.Drawing.Size(218, 22)
        Me.ClientTextBox.TabIndex = 1
        Me.ClientTextBox.Text = My.MySettings.Default.client
        '
        'EUTTextBox
        '
        Me.EUTTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "eut", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EUTTextBox.Location = New System.Drawing.Point(42, 188)
        Me.EUTTextBox.MaxLength = 1000
        Me.EUTTextBox.Name = "EUTTextBox"
        Me.EUTTextBox.Size = New System.Drawing.Size(518, 22)
        Me.EUTTextBox.TabIndex = 13
        Me.EUTTextBox.Text = My.MySettings.Default.eut
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(287, 93)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(56, 12)
        Me.Label67.TabIndex = 11
        Me.Label67.Text = "Test Site："
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(2, 226)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(47, 12)
        Me.Label66.TabIndex = 10
        Me.Label66.Text = "Memo："
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(2, 129)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(64, 12)
        Me.Label65.TabIndex = 9
        Me.Label65.Text = "Condition："
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(283, 62)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(58, 12)
        Me.Label64.TabIndex = 8
        Me.Label64.Text = "Operator："
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(2, 93)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(60, 12)
        Me.Label63.TabIndex = 7
        Me.Label63.Text = "Serial No："
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(283, 25)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(56, 12)
        Me.Label62.TabIndex = 6
        Me.Label62.Text = "Distance："
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(192, 162)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(61, 12)
        Me.Label61.TabIndex = 5
        Me.Label61.Text = "Humidity："
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(1, 161)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(76, 12)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "Temperature："
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(346, 160)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(46, 12)
        Me.Label59.TabIndex = 3
        Me.Label59.Text = "Power："
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(2, 61)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(47, 12)
        Me.Label58.TabIndex = 2
        Me.Label58.Text = "Model："
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(2, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 12)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Client："
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(5, 193)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 12)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "EUT："
        '
        'SeteingOKButton
        '
        Me.SeteingOKButton.Location = New System.Drawing.Point(500, 485)
        Me.SeteingOKButton.Name = "SeteingOKButton"
        Me.SeteingOKButton.Size = New System.Drawing.Size(75, 23)
        Me.SeteingOKButton.TabIndex = 26
        Me.SeteingOKButton.Text = "OK"
        Me.SeteingOKButton.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox3.Controls.Add(Me.Label82)
        Me.GroupBox3.Controls.Add(Me.MaxHoldRadioButton)
        Me.GroupBox3.Controls.Add(Me.CWRadioButton)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 483)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(257, 30)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(5, 13)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(73, 12)
        Me.Label82.TabIndex = 30
        Me.Label82.Text = "Trace Mode："
        '
        'MaxHoldRadioButton
        '
        Me.MaxHoldRadioButton.AutoSize = True
        Me.MaxHoldRadioButton.Location = New System.Drawing.Point(185, 11)
        Me.MaxHoldRadioButton.Name = "MaxHoldRadioButton"
        Me.MaxHoldRadioButton.Size = New System.Drawing.Size(67, 16)
        Me.MaxHoldRadioButton.TabIndex = 31
        Me.MaxHoldRadioButton.Text = "MaxHold"
        Me.MaxHoldRadioButton.UseVisualStyleBackColor = True
        '
        'CWRadioButton
        '
        Me.CWRadioButton.AutoSize = True
        Me.CWRadioButton.Checked = True
        Me.CWRadioButton.Location = New System.Drawing.Point(90, 11)
        Me.CWRadioButton.Name = "CWRadioButton"
        Me.CWRadioButton.Size = New System.Drawing.Size(89, 16)
        Me.CWRadioButton.TabIndex = 29
        Me.CWRadioButton.TabStop = True
        Me.CWRadioButton.Text = "Clear && Write"
        Me.CWRadioButton.UseVisualStyleBackColor = True
        '
        'SettingTabControl
        '
        Me.SettingTabControl.Controls.Add(Me.SettingTabPage1)
        Me.SettingTabControl.Location = New System.Drawing.Point(936, 9)
        Me.SettingTabControl.Name = "SettingTabControl"
        Me.SettingTabControl.SelectedIndex = 0
        Me.SettingTabControl.Size = New System.Drawing.Size(330, 307)
        Me.SettingTabControl.TabIndex = 241
        Me.SettingTabControl.Visible = False
        '
        'SettingTabPage1
        '
        Me.SettingTabPage1.Controls.Add(Me.SettingOkButton)
        Me.SettingTabPage1.Controls.Add(Me.GroupBox4)
        Me.SettingTabPage1.Location = New System.Drawing.Point(4, 21)
        Me.SettingTabPage1.Name = "SettingTabPage1"
        Me.SettingTabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.SettingTabPage1.Size = New System.Drawing.Size(322, 282)
        Me.SettingTabPage1.TabIndex = 0
        Me.SettingTabPage1.Text = "Save/Print"
        Me.SettingTabPage1.UseVisualStyleBackColor = True
        '
        'SettingOkButton
        '
        Me.SettingOkButton.Location = New System.Drawing.Point(227, 244)
        Me.SettingOkButton.Name = "SettingOkButton"
        Me.SettingOkButton.Size = New System.Drawing.Size(75, 23)
        Me.SettingOkButton.TabIndex = 2
        Me.SettingOkButton.Text = "OK"
        Me.SettingOkButton.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.SettingLogoCustomOpenBtn)
        Me.GroupBox4.Controls.Add(Me.Label83)
        Me.GroupBox4.Controls.Add(Me.SettingDefaultLabel)
        Me.GroupBox4.Controls.Add(Me.SettingCustomTextBox)
        Me.GroupBox4.Controls.Add(Me.SettingRBtnCustom)
        Me.GroupBox4.Controls.Add(Me.SettingRBtnDefault)
        Me.GroupBox4.Location = New System.Drawing.Point(17, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(285, 156)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'SettingLogoCustomOpenBtn
        '
        Me.SettingLogoCustomOpenBtn.Location = New System.Drawing.Point(189, 84)
        Me.SettingLogoCustomOpenBtn.Name = "SettingLogoCustomOpenBtn"
        Me.SettingLogoCustomOpenBtn.Size = New System.Drawing.Size(75, 23)
        Me.SettingLogoCustomOpenBtn.TabIndex = 5
        Me.SettingLogoCustomOpenBtn.Text = "Open"
        Me.SettingLogoCustomOpenBtn.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(12, 101)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(144, 12)
        Me.Label83.TabIndex = 4
        Me.Label83.Text = "Suggest Resolution :  165X50"
        '
        'SettingDefaultLabel
        '
        Me.SettingDefaultLabel.AutoSize = True
        Me.SettingDefaultLabel.Location = New System.Drawing.Point(12, 53)
        Me.SettingDefaultLabel.Name = "SettingDefaultLabel"
        Me.SettingDefaultLabel.Size = New System.Drawing.Size(141, 12)
        Me.SettingDefaultLabel.TabIndex = 3
        Me.SettingDefaultLabel.Text = "Show Default PelneTra logo"
        '
        'SettingCustomTextBox
        '
        Me.SettingCustomTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "RtfLogoCustomPath", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SettingCustomTextBox.Enabled = False
        Me.SettingCustomTextBox.Location = New System.Drawing.Point(12, 120)
        Me.SettingCustomTextBox.Name = "SettingCustomTextBox"
        Me.SettingCustomTextBox.ReadOnly = True
        Me.SettingCustomTextBox.Size = New System.Drawing.Size(251, 22)
        Me.SettingCustomTextBox.TabIndex = 2
        Me.SettingCustomTextBox.Text = My.MySettings.Default.RtfLogoCustomPath
        '
        'SettingRBtnCustom
        '
        Me.SettingRBtnCustom.AutoSize = True
        Me.SettingRBtnCustom.Checked = My.MySettings.Default.RtfLogoCustom
        Me.SettingRBtnCustom.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RtfLogoCustom", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SettingRBtnCustom.Location = New System.Drawing.Point(14, 77)
        Me.SettingRBtnCustom.Name = "SettingRBtnCustom"
        Me.SettingRBtnCustom.Size = New System.Drawing.Size(59, 16)
        Me.SettingRBtnCustom.TabIndex = 1
        Me.SettingRBtnCustom.Text = "Custom"
        Me.SettingRBtnCustom.UseVisualStyleBackColor = True
        '
        'SettingRBtnDefault
        '
        Me.SettingRBtnDefault.AutoSize = True
        Me.SettingRBtnDefault.Checked = My.MySettings.Default.RtfLogoDefault
        Me.SettingRBtnDefault.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RtfLogoDefault", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SettingRBtnDefault.Location = New System.Drawing.Point(14, 22)
        Me.SettingRBtnDefault.Name = "SettingRBtnDefault"
        Me.SettingRBtnDefault.Size = New System.Drawing.Size(57, 16)
        Me.SettingRBtnDefault.TabIndex = 0
        Me.SettingRBtnDefault.TabStop = True
        Me.SettingRBtnDefault.Text = "Default"
        Me.SettingRBtnDefault.UseVisualStyleBackColor = True
        '
        'ReadTraceToolStrip
        '
        Me.ReadTraceToolStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ReadTraceToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ReadTraceToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripButton, Me.WebToolStripButton, Me.printerpreviewToolStripButton, Me.PrintToolStripButton, Me.ToolStripSeparator4, Me.SettingToolStripButton, Me.RefreshToolStripButton, Me.ToolStripSeparator5, Me.PictureToolStripButton, Me.StartToolStripButton, Me.StopToolStripButton, Me.ToolStripSeparator6, Me.PeakTableToolStripButton, Me.EditPeakTableToolStripButton, Me.ToolStripSeparator1, Me.ProbeFactorToolStripButton, Me.CableLossToolStripButton, Me.PreampFactorToolStripButton, Me.ToolStripSeparator2, Me.ViewTraceSaveToolStripButton, Me.ToolStripDropDownButton2, Me.ToolStripDropDownButton1, Me.ToolStripSeparator3})
        Me.ReadTraceToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ReadTraceToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ReadTraceToolStrip.Name = "ReadTraceToolStrip"
        Me.ReadTraceToolStrip.Size = New System.Drawing.Size(1270, 39)
        Me.ReadTraceToolStrip.TabIndex = 28
        Me.ReadTraceToolStrip.Text = "ToolStrip1"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SaveToolStripButton.Text = "Save As ..."
        Me.SaveToolStripButton.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'WebToolStripButton
        '
        Me.WebToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WebToolStripButton.Image = My.Resources.Resources.save_rtf
        Me.WebToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.WebToolStripButton.Name = "WebToolStripButton"
        Me.WebToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.WebToolStripButton.Text = "Save to rtf"
        '
        'printerpreviewToolStripButton
        '
        Me.printerpreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.printerpreviewToolStripButton.Image = CType(resources.GetObject("printerpreviewToolStripButton.Image"), System.Drawing.Image)
        Me.printerpreviewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.printerpreviewToolStripButton.Name = "printerpreviewToolStripButton"
        Me.printerpreviewToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.printerpreviewToolStripButton.Text = "Print Preview"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = My.Resources.Resources.print
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.PrintToolStripButton.Text = "Print"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'SettingToolStripButton
        '
        Me.SettingToolStripButton.Checked = True
        Me.SettingToolStripButton.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SettingToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SettingToolStripButton.Image = My.Resources.Resources.advanced_icon
        Me.SettingToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SettingToolStripButton.Name = "SettingToolStripButton"
        Me.SettingToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SettingToolStripButton.Text = "Setting"
        '
        'RefreshToolStripButton
        '
        Me.RefreshToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RefreshToolStripButton.Image = My.Resources.Resources.refresh
        Me.RefreshToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RefreshToolStripButton.Name = "RefreshToolStripButton"
        Me.RefreshToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.RefreshToolStripButton.Text = "Refresh the connection device"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
        '
        'PictureToolStripButton
        '
        Me.PictureToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PictureToolStripButton.Enabled = False
        Me.PictureToolStripButton.Image = My.Resources.Resources.pictures
        Me.PictureToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PictureToolStripButton.Name = "PictureToolStripButton"
        Me.PictureToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.PictureToolStripButton.Text = "Single Sweep"
        '
        'StartToolStripButton
        '
        Me.StartToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StartToolStripButton.Enabled = False
        Me.StartToolStripButton.Image = My.Resources.Resources.button_play
        Me.StartToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StartToolStripButton.Name = "StartToolStripButton"
        Me.StartToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.StartToolStripButton.Text = "Start"
        '
        'StopToolStripButton
        '
        Me.StopToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StopToolStripButton.Enabled = False
        Me.StopToolStripButton.Image = My.Resources.Resources.button_stop
        Me.StopToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StopToolStripButton.Name = "StopToolStripButton"
        Me.StopToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.StopToolStripButton.Text = "Stop"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 39)
        '
        'PeakTableToolStripButton
        '
        Me.PeakTableToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PeakTableToolStripButton.Image = CType(resources.GetObject("PeakTableToolStripButton.Image"), System.Drawing.Image)
        Me.PeakTableToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PeakTableToolStripButton.Name = "PeakTableToolStripButton"
        Me.PeakTableToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.PeakTableToolStripButton.Text = "Peak Table"
        '
        'EditPeakTableToolStripButton
        '
        Me.EditPeakTableToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EditPeakTableToolStripButton.Image = CType(resources.GetObject("EditPeakTableToolStripButton.Image"), System.Drawing.Image)
        Me.EditPeakTableToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditPeakTableToolStripButton.Name = "EditPeakTableToolStripButton"
        Me.EditPeakTableToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.EditPeakTableToolStripButton.Text = "Edit Peak Table"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'ProbeFactorToolStripButton
        '
        Me.ProbeFactorToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ProbeFactorToolStripButton.Image = CType(resources.GetObject("ProbeFactorToolStripButton.Image"), System.Drawing.Image)
        Me.ProbeFactorToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ProbeFactorToolStripButton.Name = "ProbeFactorToolStripButton"
        Me.ProbeFactorToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ProbeFactorToolStripButton.Text = "Probe Factor Table"
        '
        'CableLossToolStripButton
        '
        Me.CableLossToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CableLossToolStripButton.Image = CType(resources.GetObject("CableLossToolStripButton.Image"), System.Drawing.Image)
        Me.CableLossToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CableLossToolStripButton.Name = "CableLossToolStripButton"
        Me.CableLossToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.CableLossToolStripButton.Text = "Cable Loss Table"
        '
        'PreampFactorToolStripButton
        '
        Me.PreampFactorToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PreampFactorToolStripButton.Image = CType(resources.GetObject("PreampFactorToolStripButton.Image"), System.Drawing.Image)
        Me.PreampFactorToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PreampFactorToolStripButton.Name = "PreampFactorToolStripButton"
        Me.PreampFactorToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.PreampFactorToolStripButton.Text = "Preamp Factor Table"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'ViewTraceSaveToolStripButton
        '
        Me.ViewTraceSaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ViewTraceSaveToolStripButton.Image = My.Resources.Resources.TraceViewsave
        Me.ViewTraceSaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ViewTraceSaveToolStripButton.Name = "ViewTraceSaveToolStripButton"
        Me.ViewTraceSaveToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ViewTraceSaveToolStripButton.Text = "View Trace Save As ..."
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Trace1ToolStripMenuItem, Me.Trace2ToolStripMenuItem, Me.Trace3ToolStripMenuItem, Me.Trace4ToolStripMenuItem, Me.Trace5ToolStripMenuItem, Me.Trace6ToolStripMenuItem, Me.Trace7ToolStripMenuItem, Me.Trace8ToolStripMenuItem, Me.Trace9ToolStripMenuItem, Me.Trace10ToolStripMenuItem})
        Me.ToolStripDropDownButton2.Image = My.Resources.Resources.OpenTraceView
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(45, 36)
        Me.ToolStripDropDownButton2.Text = "Open file to View Trace"
        '
        'Trace1ToolStripMenuItem
        '
        Me.Trace1ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Trace1ToolStripMenuItem.Name = "Trace1ToolStripMenuItem"
        Me.Trace1ToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.Trace1ToolStripMenuItem.Text = "Trace 1"
        '
        'Trace2ToolStripMenuItem
        '
        Me.Trace2ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Trace2ToolStripMenuItem.Name = "Trace2ToolStripMenuItem"
        Me.Trace2ToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.Trace2ToolStripMenuItem.Text = "Trace 2"
        '
        'Trace3ToolStripMenuItem
        '
        Me.Trace3ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Trace3ToolStripMenuItem.Name = "Trace3ToolStripMenuItem"
        Me.Trace3ToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.Trace3ToolStripMenuItem.Text = "Trace 3"
        '
        'Trace4ToolStripMenuItem
        '
        Me.Trace4ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Trace4ToolStripMenuItem.Name = "Trace4ToolStripMenuItem"
        Me.Trace4ToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.Trace4ToolStripMenuItem.Text = "Trace 4"
        '
        'Trace5ToolStripMenuItem
        '
        Me.Trace5ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Trace5ToolStripMenuItem.Name = "Trace5ToolStripMenuItem"
        Me.Trace5ToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.Trace5ToolStripMenuItem.Text = "Trace 5"
        '
        'Trace6ToolStripMenuItem
        '
        Me.Trace6ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(2, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Trace6ToolStripMenuItem.Name = "Trace6ToolStripMenuItem"
        Me.Trace6ToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
    End Sub

End Class
