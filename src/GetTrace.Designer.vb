Partial Class GetTrace
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GetTrace))
        Me.GetToolStrip = New System.Windows.Forms.ToolStrip()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CSVToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.RestoreSettingsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveSettingToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SettingEmailButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConnectToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.RefreshToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DisconnectToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RunToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StopToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.RecordToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.PictureToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SettingAllParameterToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.AttLabel = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ScaleLabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RefValueLabel = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Rel10Label = New System.Windows.Forms.Label()
        Me.Rel9Label = New System.Windows.Forms.Label()
        Me.Rel8Label = New System.Windows.Forms.Label()
        Me.Rel7Label = New System.Windows.Forms.Label()
        Me.Rel1Label = New System.Windows.Forms.Label()
        Me.Rel6Label = New System.Windows.Forms.Label()
        Me.Rel5Label = New System.Windows.Forms.Label()
        Me.Rel4Label = New System.Windows.Forms.Label()
        Me.Rel3Label = New System.Windows.Forms.Label()
        Me.Rel2Label = New System.Windows.Forms.Label()
        Me.SpanFreqLabel = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SweepLabel = New System.Windows.Forms.Label()
        Me.VBWLabel = New System.Windows.Forms.Label()
        Me.RBWLabel = New System.Windows.Forms.Label()
        Me.StopFreqLabel = New System.Windows.Forms.Label()
        Me.CenterFreqLabel = New System.Windows.Forms.Label()
        Me.StartFreqLabel = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DevicenameGroupBox = New System.Windows.Forms.GroupBox()
        Me.DeviceNameLabel = New System.Windows.Forms.Label()
        Me.ConnectionPortGroupBox = New System.Windows.Forms.GroupBox()
        Me.BauRateComboBox = New System.Windows.Forms.ComboBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.TCPIPComboBox = New System.Windows.Forms.ComboBox()
        Me.GPIBComboBox = New System.Windows.Forms.ComboBox()
        Me.USBComboBox = New System.Windows.Forms.ComboBox()
        Me.TCPIPRadioButton = New System.Windows.Forms.RadioButton()
        Me.GPIBRadioButton = New System.Windows.Forms.RadioButton()
        Me.USBRadioButton = New System.Windows.Forms.RadioButton()
        Me.ComPortRadioButton = New System.Windows.Forms.RadioButton()
        Me.COMComboBox = New System.Windows.Forms.ComboBox()
        Me.SettingGroupBox = New System.Windows.Forms.GroupBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.PeakExcursionTextBox = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.PeakThresholdUnitLabel = New System.Windows.Forms.Label()
        Me.PeakThresholdTextBox = New System.Windows.Forms.TextBox()
        Me.PeakThresholdCheckBox = New System.Windows.Forms.CheckBox()
        Me.PeakTrackCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.MkrToCenterButton = New System.Windows.Forms.Button()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.SelectMkrComboBox = New System.Windows.Forms.ComboBox()
        Me.MkrToAmpButton = New System.Windows.Forms.Button()
        Me.MkrToStepButton = New System.Windows.Forms.Button()
        Me.MkrToStopButton = New System.Windows.Forms.Button()
        Me.MkrToStartButton = New System.Windows.Forms.Button()
        Me.PeakSearchButton = New System.Windows.Forms.Button()
        Me.NextPeakButton = New System.Windows.Forms.Button()
        Me.NextPeakRightButton = New System.Windows.Forms.Button()
        Me.MinSearchButton = New System.Windows.Forms.Button()
        Me.NextPeakLeftButton = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.AvgTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.AvgOFFRadioButton = New System.Windows.Forms.RadioButton()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.VBWComboBox = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.AvgONValueTextBox = New System.Windows.Forms.TextBox()
        Me.AvgONRadioButton = New System.Windows.Forms.RadioButton()
        Me.RBWComboBox = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.SweepManRadioButton = New System.Windows.Forms.RadioButton()
        Me.SweepAutoRadioButton = New System.Windows.Forms.RadioButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.SweepManTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.AmpTextBox = New System.Windows.Forms.TextBox()
        Me.ScaleComboBox = New System.Windows.Forms.ComboBox()
        Me.UnitComboBox = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.SpanTextBox = New System.Windows.Forms.TextBox()
        Me.CenterFreqTextBox = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.StopFreqTextBox = New System.Windows.Forms.TextBox()
        Me.StartFreqTextBox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Trace4DetComboBox = New System.Windows.Forms.ComboBox()
        Me.Tra4BlankRadioButton = New System.Windows.Forms.RadioButton()
        Me.Tra4ViewRadioButton = New System.Windows.Forms.RadioButton()
        Me.Tra4MinRadioButton = New System.Windows.Forms.RadioButton()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Tra4CWRadioButton = New System.Windows.Forms.RadioButton()
        Me.Tra4MaxRadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Trace1DetComboBox = New System.Windows.Forms.ComboBox()
        Me.Tra1BlankRadioButton = New System.Windows.Forms.RadioButton()
        Me.Tra1ViewRadioButton = New System.Windows.Forms.RadioButton()
        Me.Tra1MinRadioButton = New System.Windows.Forms.RadioButton()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Tra1CWRadioButton = New System.Windows.Forms.RadioButton()
        Me.Tra1MaxRadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Trace3DetComboBox = New System.Windows.Forms.ComboBox()
        Me.Tra3BlankRadioButton = New System.Windows.Forms.RadioButton()
        Me.Tra3ViewRadioButton = New System.Windows.Forms.RadioButton()
        Me.Tra3MinRadioButton = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Tra3CWRadioButton = New System.Windows.Forms.RadioButton()
        Me.Tra3MaxRadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Trace2DetComboBox = New System.Windows.Forms.ComboBox()
        Me.Tra2BlankRadioButton = New System.Windows.Forms.RadioButton()
        Me.Tra2ViewRadioButton = New System.Windows.Forms.RadioButton()
        Me.Tra2MinRadioButton = New System.Windows.Forms.RadioButton()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Tra2CWRadioButton = New System.Windows.Forms.RadioButton()
        Me.Tra2MaxRadioButton = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Mkr3CenterTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr3SpanTextBox = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Mkr3DeltaTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr3NorTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr3DeltaCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Mkr3TacComboBox = New System.Windows.Forms.ComboBox()
        Me.Mkr3NorCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Mkr2CenterTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr2SpanTextBox = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Mkr2DeltaTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr2NorTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr2DeltaCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Mkr2TacComboBox = New System.Windows.Forms.ComboBox()
        Me.Mkr2NorCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Mkr1CenterTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr1SpanTextBox = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.MarkerUnitLabel = New System.Windows.Forms.Label()
        Me.Mkr1DeltaTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr1NorTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr1DeltaCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Mkr1TacComboBox = New System.Windows.Forms.ComboBox()
        Me.Mkr1NorCheckBox = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Mkr6CenterTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr6SpanTextBox = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Mkr6DeltaTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr6NorTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr6DeltaCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Mkr6TacComboBox = New System.Windows.Forms.ComboBox()
        Me.Mkr6NorCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Mkr5CenterTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr5SpanTextBox = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Mkr5DeltaTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr5NorTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr5DeltaCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Mkr5TacComboBox = New System.Windows.Forms.ComboBox()
        Me.Mkr5NorCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Mkr4CenterTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr4SpanTextBox = New System.Windows.Forms.TextBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Mkr4DeltaTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr4NorTextBox = New System.Windows.Forms.TextBox()
        Me.Mkr4DeltaCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Mkr4TacComboBox = New System.Windows.Forms.ComboBox()
        Me.Mkr4NorCheckBox = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.DeltaMkr6AmpLabel = New System.Windows.Forms.Label()
        Me.DeltaMkr5AmpLabel = New System.Windows.Forms.Label()
        Me.DeltaMkr4AmpLabel = New System.Windows.Forms.Label()
        Me.DeltaMkr3AmpLabel = New System.Windows.Forms.Label()
        Me.DeltaMkr2AmpLabel = New System.Windows.Forms.Label()
        Me.DeltaMkr1AmpLabel = New System.Windows.Forms.Label()
        Me.DeltaMkr6FreqLabel = New System.Windows.Forms.Label()
        Me.DeltaMkr5FreqLabel = New System.Windows.Forms.Label()
        Me.DeltaMkr4FreqLabel = New System.Windows.Forms.Label()
        Me.DeltaMkr3FreqLabel = New System.Windows.Forms.Label()
        Me.DeltaMkr2FreqLabel = New System.Windows.Forms.Label()
        Me.DeltaMkr1FreqLabel = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Mkr6AmpLabel = New System.Windows.Forms.Label()
        Me.Mkr5AmpLabel = New System.Windows.Forms.Label()
        Me.Mkr4AmpLabel = New System.Windows.Forms.Label()
        Me.Mkr3AmpLabel = New System.Windows.Forms.Label()
        Me.Mkr2AmpLabel = New System.Windows.Forms.Label()
        Me.Mkr1AmpLabel = New System.Windows.Forms.Label()
        Me.Mkr6FreqLabel = New System.Windows.Forms.Label()
        Me.Mkr5FreqLabel = New System.Windows.Forms.Label()
        Me.Mkr4FreqLabel = New System.Windows.Forms.Label()
        Me.Mkr3FreqLabel = New System.Windows.Forms.Label()
        Me.Mkr2FreqLabel = New System.Windows.Forms.Label()
        Me.Mkr1FreqLabel = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.LimitLineGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LimitTraceSelectComboBox = New System.Windows.Forms.ComboBox()
        Me.LimitLabel = New System.Windows.Forms.Label()
        Me.LimitTextBox = New System.Windows.Forms.TextBox()
        Me.RecordingIntervalGroupBox = New System.Windows.Forms.GroupBox()
        Me.IntervalSecondNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.IntervalMinuteNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.RecordingGroupBox = New System.Windows.Forms.GroupBox()
        Me.LenSecondNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.LenDayNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.LenHourNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.LenMinuteNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.IntervalX1PictureBox = New System.Windows.Forms.PictureBox()
        Me.IntervalX2PictureBox = New System.Windows.Forms.PictureBox()
        Me.IntervalPinkPictureBox = New System.Windows.Forms.PictureBox()
        Me.DMkr6PictureBox = New System.Windows.Forms.PictureBox()
        Me.Mkr6PictureBox = New System.Windows.Forms.PictureBox()
        Me.DMkr5PictureBox = New System.Windows.Forms.PictureBox()
        Me.Mkr5PictureBox = New System.Windows.Forms.PictureBox()
        Me.DMkr4PictureBox = New System.Windows.Forms.PictureBox()
        Me.Mkr4PictureBox = New System.Windows.Forms.PictureBox()
        Me.DMkr3PictureBox = New System.Windows.Forms.PictureBox()
        Me.Mkr3PictureBox = New System.Windows.Forms.PictureBox()
        Me.DMkr2PictureBox = New System.Windows.Forms.PictureBox()
        Me.Mkr2PictureBox = New System.Windows.Forms.PictureBox()
        Me.DMkr1PictureBox = New System.Windows.Forms.PictureBox()
        Me.Mkr1PictureBox = New System.Windows.Forms.PictureBox()
        Me.CapturingGroupBox = New System.Windows.Forms.GroupBox()
        Me.SweepProgressBar = New System.Windows.Forms.ProgressBar()
        Me.Rel11Label = New System.Windows.Forms.Label()
        Me.MainScalePicture = New System.Windows.Forms.PictureBox()
        Me.PlayGroupBox = New System.Windows.Forms.GroupBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.ChPowerLabelTr4Label = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.ChannelBWTr4Label = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.ChPowerLabelTr3Label = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.ChannelBWTr3Label = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.ChPowerLabelTr2Label = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.ChannelBWTr2Label = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.ChPowerLabelTr1Label = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.ChannelBWTr1Label = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.ChannelPowerCheckBox = New System.Windows.Forms.CheckBox()
        Me.DateProgressBar = New System.Windows.Forms.ProgressBar()
        Me.PlayDateLabel = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.PlayIntervalNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.PauseButton = New System.Windows.Forms.Button()
        Me.RunNowButton = New System.Windows.Forms.Button()
        Me.RefreshButton = New System.Windows.Forms.Button()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.PlayDMkr6AmpLabel = New System.Windows.Forms.Label()
        Me.PlayDMkr5AmpLabel = New System.Windows.Forms.Label()
        Me.PlayDMkr4AmpLabel = New System.Windows.Forms.Label()
        Me.PlayDMkr3AmpLabel = New System.Windows.Forms.Label()
        Me.PlayDMkr2AmpLabel = New System.Windows.Forms.Label()
        Me.PlayDMkr1AmpLabel = New System.Windows.Forms.Label()
        Me.PlayDMkr6FreqLabel = New System.Windows.Forms.Label()
        Me.PlayDMkr5FreqLabel = New System.Windows.Forms.Label()
        Me.PlayDMkr4FreqLabel = New System.Windows.Forms.Label()
        Me.PlayDMkr3FreqLabel = New System.Windows.Forms.Label()
        Me.PlayDMkr2FreqLabel = New System.Windows.Forms.Label()
        Me.PlayDMkr1FreqLabel = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.PlayMkr6AmpLabel = New System.Windows.Forms.Label()
        Me.PlayMkr5AmpLabel = New System.Windows.Forms.Label()
        Me.PlayMkr4AmpLabel = New System.Windows.Forms.Label()
        Me.PlayMkr3AmpLabel = New System.Windows.Forms.Label()
        Me.PlayMkr2AmpLabel = New System.Windows.Forms.Label()
        Me.PlayMkr1AmpLabel = New System.Windows.Forms.Label()
        Me.PlayMkr6FreqLabel = New System.Windows.Forms.Label()
        Me.PlayMkr5FreqLabel = New System.Windows.Forms.Label()
        Me.PlayMkr4FreqLabel = New System.Windows.Forms.Label()
        Me.PlayMkr3FreqLabel = New System.Windows.Forms.Label()
        Me.PlayMkr2FreqLabel = New System.Windows.Forms.Label()
        Me.PlayMkr1FreqLabel = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Tra4StatPictureBox = New System.Windows.Forms.PictureBox()
        Me.Tra3StatPictureBox = New System.Windows.Forms.PictureBox()
        Me.Tra2StatPictureBox = New System.Windows.Forms.PictureBox()
        Me.Tra1StatPictureBox = New System.Windows.Forms.PictureBox()
        Me.Trace4PictureBox = New System.Windows.Forms.PictureBox()
        Me.Trace3PictureBox = New System.Windows.Forms.PictureBox()
        Me.Trace2PictureBox = New System.Windows.Forms.PictureBox()
        Me.Trace1PictureBox = New System.Windows.Forms.PictureBox()
        Me.PathGroupBox = New System.Windows.Forms.GroupBox()
        Me.PathLabel = New System.Windows.Forms.Label()
        Me.WirelessGroupBox = New System.Windows.Forms.GroupBox()
        Me.WirelessRadioButton = New System.Windows.Forms.RadioButton()
        Me.IPPoint3Label = New System.Windows.Forms.Label()
        Me.IP4TextBox = New System.Windows.Forms.TextBox()
        Me.IPPoint1Label = New System.Windows.Forms.Label()
        Me.IPPoint2Label = New System.Windows.Forms.Label()
        Me.IP1TextBox = New System.Windows.Forms.TextBox()
        Me.IP2TextBox = New System.Windows.Forms.TextBox()
        Me.IP3TextBox = New System.Windows.Forms.TextBox()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ImageSaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.SettingOpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SettingSaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.RecordOpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.CSVSaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.RecordTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RecordSaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.SendEMailTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TracePictureBox = New System.Windows.Forms.PictureBox()
        Me.GetToolStrip.SuspendLayout()
        Me.DevicenameGroupBox.SuspendLayout()
        Me.ConnectionPortGroupBox.SuspendLayout()
        Me.SettingGroupBox.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.LimitLineGroupBox.SuspendLayout()
        Me.RecordingIntervalGroupBox.SuspendLayout()
        CType(Me.IntervalSecondNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntervalMinuteNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RecordingGroupBox.SuspendLayout()
        CType(Me.LenSecondNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LenDayNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LenHourNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LenMinuteNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.IntervalX1PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntervalX2PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntervalPinkPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DMkr6PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mkr6PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DMkr5PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mkr5PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DMkr4PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mkr4PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DMkr3PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mkr3PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DMkr2PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mkr2PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DMkr1PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mkr1PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CapturingGroupBox.SuspendLayout()
        CType(Me.MainScalePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PlayGroupBox.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        CType(Me.PlayIntervalNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        CType(Me.Tra4StatPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tra3StatPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tra2StatPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tra1StatPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Trace4PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Trace3PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Trace2PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Trace1PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PathGroupBox.SuspendLayout()
        Me.WirelessGroupBox.SuspendLayout()
        CType(Me.TracePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GetToolStrip
        '
        Me.GetToolStrip.GripMargin = New System.Windows.Forms.Padding(0, 2, 2, 2)
        Me.GetToolStrip.ImageScalingSize = New System.Drawing.Size(36, 36)
        Me.GetToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripButton, Me.CSVToolStripButton, Me.RestoreSettingsToolStripButton, Me.SaveSettingToolStripButton, Me.ToolStripSeparator2, Me.SettingEmailButton, Me.ToolStripSeparator5, Me.ConnectToolStripButton, Me.RefreshToolStripButton, Me.DisconnectToolStripButton, Me.ToolStripSeparator1, Me.RunToolStripButton, Me.StopToolStripButton, Me.RecordToolStripButton, Me.ToolStripSeparator3, Me.PictureToolStripButton, Me.ToolStripSeparator4, Me.SettingAllParameterToolStripButton})
        Me.GetToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.GetToolStrip.Name = "GetToolStrip"
        Me.GetToolStrip.Size = New System.Drawing.Size(1270, 39)
        Me.GetToolStrip.TabIndex = 1
        Me.GetToolStrip.Text = "ToolStrip1"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = My.Resources.Resources.save_icon
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SaveToolStripButton.Text = "Save Image"
        '
        'CSVToolStripButton
        '
        Me.CSVToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CSVToolStripButton.Image = My.Resources.Resources.csv
        Me.CSVToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CSVToolStripButton.Name = "CSVToolStripButton"
        Me.CSVToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.CSVToolStripButton.Text = "Save CSV"
        '
        'RestoreSettingsToolStripButton
        '
        Me.RestoreSettingsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RestoreSettingsToolStripButton.Image = My.Resources.Resources.Open_Setting
        Me.RestoreSettingsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RestoreSettingsToolStripButton.Name = "RestoreSettingsToolStripButton"
        Me.RestoreSettingsToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.RestoreSettingsToolStripButton.Text = "Restore Settings"
        '
        'SaveSettingToolStripButton
        '
        Me.SaveSettingToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveSettingToolStripButton.Image = My.Resources.Resources.savesetting_icon
        Me.SaveSettingToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveSettingToolStripButton.Name = "SaveSettingToolStripButton"
        Me.SaveSettingToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SaveSettingToolStripButton.Text = "Save the settings"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'SettingEmailButton
        '
        Me.SettingEmailButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SettingEmailButton.Image = My.Resources.Resources.email_icon
        Me.SettingEmailButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SettingEmailButton.Name = "SettingEmailButton"
        Me.SettingEmailButton.Size = New System.Drawing.Size(36, 36)
        Me.SettingEmailButton.Text = "Setting Email"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
        '
        'ConnectToolStripButton
        '
        Me.ConnectToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ConnectToolStripButton.Image = My.Resources.Resources.Connect
        Me.ConnectToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ConnectToolStripButton.Name = "ConnectToolStripButton"
        Me.ConnectToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ConnectToolStripButton.Text = "Connect"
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
        'DisconnectToolStripButton
        '
        Me.DisconnectToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DisconnectToolStripButton.Enabled = False
        Me.DisconnectToolStripButton.Image = My.Resources.Resources.Disconnect
        Me.DisconnectToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DisconnectToolStripButton.Name = "DisconnectToolStripButton"
        Me.DisconnectToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.DisconnectToolStripButton.Text = "Disconnect"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'RunToolStripButton
        '
        Me.RunToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RunToolStripButton.Image = My.Resources.Resources.button_play
        Me.RunToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RunToolStripButton.Name = "RunToolStripButton"
        Me.RunToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.RunToolStripButton.Text = "Play"
        '
        'StopToolStripButton
        '
        Me.StopToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StopToolStripButton.Image = My.Resources.Resources.button_stop
        Me.StopToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StopToolStripButton.Name = "StopToolStripButton"
        Me.StopToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.StopToolStripButton.Text = "Stop"
        '
        'RecordToolStripButton
        '
        Me.RecordToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RecordToolStripButton.Image = CType(resources.GetObject("RecordToolStripButton.Image"), System.Drawing.Image)
        Me.RecordToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RecordToolStripButton.Name = "RecordToolStripButton"
        Me.RecordToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.RecordToolStripButton.Text = "Recording"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'PictureToolStripButton
        '
        Me.PictureToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PictureToolStripButton.Image = CType(resources.GetObject("PictureToolStripButton.Image"), System.Drawing.Image)
        Me.PictureToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PictureToolStripButton.Name = "PictureToolStripButton"
        Me.PictureToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.PictureToolStripButton.Text = "Get Trace"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'SettingAllParameterToolStripButton
        '
        Me.SettingAllParameterToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SettingAllParameterToolStripButton.Image = My.Resources.Resources.advanced_icon
        Me.SettingAllParameterToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SettingAllParameterToolStripButton.Name = "SettingAllParameterToolStripButton"
        Me.SettingAllParameterToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SettingAllParameterToolStripButton.Text = "Setting All Parameter"
        '
        'DateLabel
        '
        Me.DateLabel.AutoSize = True
        Me.DateLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.DateLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.DateLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.DateLabel.Location = New System.Drawing.Point(405, 12)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(39, 17)
        Me.DateLabel.TabIndex = 229
        Me.DateLabel.Text = "Date"
        Me.DateLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(365, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 17)
        Me.Label12.TabIndex = 228
        Me.Label12.Text = "dB"
        '
        'AttLabel
        '
        Me.AttLabel.AutoSize = True
        Me.AttLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.AttLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.AttLabel.ForeColor = System.Drawing.Color.White
        Me.AttLabel.Location = New System.Drawing.Point(332, 12)
        Me.AttLabel.Name = "AttLabel"
        Me.AttLabel.Size = New System.Drawing.Size(18, 17)
        Me.AttLabel.TabIndex = 227
        Me.AttLabel.Text = "--"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(297, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 17)
        Me.Label11.TabIndex = 226
        Me.Label11.Text = "Att："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(261, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 17)
        Me.Label4.TabIndex = 225
        Me.Label4.Text = "dB/"
        '
        'ScaleLabel
        '
        Me.ScaleLabel.AutoSize = True
        Me.ScaleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.ScaleLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.ScaleLabel.ForeColor = System.Drawing.Color.White
        Me.ScaleLabel.Location = New System.Drawing.Point(237, 11)
        Me.ScaleLabel.Name = "ScaleLabel"
        Me.ScaleLabel.Size = New System.Drawing.Size(18, 17)
        Me.ScaleLabel.TabIndex = 224
        Me.ScaleLabel.Text = "--"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(177, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 17)
        Me.Label2.TabIndex = 223
        Me.Label2.Text = "Scale："
        '
        'RefValueLabel
        '
        Me.RefValueLabel.AutoSize = True
        Me.RefValueLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.RefValueLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.RefValueLabel.ForeColor = System.Drawing.Color.White
        Me.RefValueLabel.Location = New System.Drawing.Point(55, 12)
        Me.RefValueLabel.Name = "RefValueLabel"
        Me.RefValueLabel.Size = New System.Drawing.Size(18, 17)
        Me.RefValueLabel.TabIndex = 222
        Me.RefValueLabel.Text = "--"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 17)
        Me.Label1.TabIndex = 221
        Me.Label1.Text = "Ref："
        '
        'Rel10Label
        '
        Me.Rel10Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel10Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel10Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel10Label.Location = New System.Drawing.Point(619, 459)
        Me.Rel10Label.Name = "Rel10Label"
        Me.Rel10Label.Size = New System.Drawing.Size(47, 15)
        Me.Rel10Label.TabIndex = 261
        Me.Rel10Label.Text = "--"
        Me.Rel10Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel9Label
        '
        Me.Rel9Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel9Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel9Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel9Label.Location = New System.Drawing.Point(619, 414)
        Me.Rel9Label.Name = "Rel9Label"
        Me.Rel9Label.Size = New System.Drawing.Size(47, 15)
        Me.Rel9Label.TabIndex = 260
        Me.Rel9Label.Text = "--"
        Me.Rel9Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel8Label
        '
        Me.Rel8Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel8Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel8Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel8Label.Location = New System.Drawing.Point(619, 371)
        Me.Rel8Label.Name = "Rel8Label"
        Me.Rel8Label.Size = New System.Drawing.Size(47, 15)
        Me.Rel8Label.TabIndex = 259
        Me.Rel8Label.Text = "--"
        Me.Rel8Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel7Label
        '
        Me.Rel7Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel7Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel7Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel7Label.Location = New System.Drawing.Point(619, 326)
        Me.Rel7Label.Name = "Rel7Label"
        Me.Rel7Label.Size = New System.Drawing.Size(47, 15)
        Me.Rel7Label.TabIndex = 258
        Me.Rel7Label.Text = "--"
        Me.Rel7Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel1Label
        '
        Me.Rel1Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel1Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel1Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel1Label.Location = New System.Drawing.Point(619, 54)
        Me.Rel1Label.Name = "Rel1Label"
        Me.Rel1Label.Size = New System.Drawing.Size(47, 15)
        Me.Rel1Label.TabIndex = 257
        Me.Rel1Label.Text = "--"
        Me.Rel1Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel6Label
        '
        Me.Rel6Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel6Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel6Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel6Label.Location = New System.Drawing.Point(619, 279)
        Me.Rel6Label.Name = "Rel6Label"
        Me.Rel6Label.Size = New System.Drawing.Size(47, 15)
        Me.Rel6Label.TabIndex = 256
        Me.Rel6Label.Text = "--"
        Me.Rel6Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel5Label
        '
        Me.Rel5Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel5Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel5Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel5Label.Location = New System.Drawing.Point(619, 237)
        Me.Rel5Label.Name = "Rel5Label"
        Me.Rel5Label.Size = New System.Drawing.Size(47, 15)
        Me.Rel5Label.TabIndex = 255
        Me.Rel5Label.Text = "--"
        Me.Rel5Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel4Label
        '
        Me.Rel4Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel4Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel4Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel4Label.Location = New System.Drawing.Point(619, 191)
        Me.Rel4Label.Name = "Rel4Label"
        Me.Rel4Label.Size = New System.Drawing.Size(47, 15)
        Me.Rel4Label.TabIndex = 254
        Me.Rel4Label.Text = "--"
        Me.Rel4Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel3Label
        '
        Me.Rel3Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel3Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel3Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel3Label.Location = New System.Drawing.Point(619, 146)
        Me.Rel3Label.Name = "Rel3Label"
        Me.Rel3Label.Size = New System.Drawing.Size(47, 15)
        Me.Rel3Label.TabIndex = 253
        Me.Rel3Label.Text = "--"
        Me.Rel3Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel2Label
        '
        Me.Rel2Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel2Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel2Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel2Label.Location = New System.Drawing.Point(619, 100)
        Me.Rel2Label.Name = "Rel2Label"
        Me.Rel2Label.Size = New System.Drawing.Size(47, 15)
        Me.Rel2Label.TabIndex = 252
        Me.Rel2Label.Text = "--"
        Me.Rel2Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SpanFreqLabel
        '
        Me.SpanFreqLabel.AutoSize = True
        Me.SpanFreqLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.SpanFreqLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.SpanFreqLabel.ForeColor = System.Drawing.Color.White
        Me.SpanFreqLabel.Location = New System.Drawing.Point(373, 558)
        Me.SpanFreqLabel.Name = "SpanFreqLabel"
        Me.SpanFreqLabel.Size = New System.Drawing.Size(18, 17)
        Me.SpanFreqLabel.TabIndex = 250
        Me.SpanFreqLabel.Text = "--"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(313, 558)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 17)
        Me.Label10.TabIndex = 249
        Me.Label10.Text = "Span："
        '
        'SweepLabel
        '
        Me.SweepLabel.AutoSize = True
        Me.SweepLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.SweepLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.SweepLabel.ForeColor = System.Drawing.Color.White
        Me.SweepLabel.Location = New System.Drawing.Point(531, 558)
        Me.SweepLabel.Name = "SweepLabel"
        Me.SweepLabel.Size = New System.Drawing.Size(18, 17)
        Me.SweepLabel.TabIndex = 248
        Me.SweepLabel.Text = "--"
        '
        'VBWLabel
        '
        Me.VBWLabel.AutoSize = True
        Me.VBWLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.VBWLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.VBWLabel.ForeColor = System.Drawing.Color.White
        Me.VBWLabel.Location = New System.Drawing.Point(237, 558)
        Me.VBWLabel.Name = "VBWLabel"
        Me.VBWLabel.Size = New System.Drawing.Size(18, 17)
        Me.VBWLabel.TabIndex = 247
        Me.VBWLabel.Text = "--"
        '
        'RBWLabel
        '
        Me.RBWLabel.AutoSize = True
        Me.RBWLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.RBWLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.RBWLabel.ForeColor = System.Drawing.Color.White
        Me.RBWLabel.Location = New System.Drawing.Point(80, 558)
        Me.RBWLabel.Name = "RBWLabel"
        Me.RBWLabel.Size = New System.Drawing.Size(18, 17)
        Me.RBWLabel.TabIndex = 246
        Me.RBWLabel.Text = "--"
        '
        'StopFreqLabel
        '
        Me.StopFreqLabel.AutoSize = True
        Me.StopFreqLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.StopFreqLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.StopFreqLabel.ForeColor = System.Drawing.Color.White
        Me.StopFreqLabel.Location = New System.Drawing.Point(494, 536)
        Me.StopFreqLabel.Name = "StopFreqLabel"
        Me.StopFreqLabel.Size = New System.Drawing.Size(18, 17)
        Me.StopFreqLabel.TabIndex = 245
        Me.StopFreqLabel.Text = "--"
        '
        'CenterFreqLabel
        '
        Me.CenterFreqLabel.AutoSize = True
        Me.CenterFreqLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.CenterFreqLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.CenterFreqLabel.ForeColor = System.Drawing.Color.White
        Me.CenterFreqLabel.Location = New System.Drawing.Point(284, 536)
        Me.CenterFreqLabel.Name = "CenterFreqLabel"
        Me.CenterFreqLabel.Size = New System.Drawing.Size(18, 17)
        Me.CenterFreqLabel.TabIndex = 244
        Me.CenterFreqLabel.Text = "--"
        '
        'StartFreqLabel
        '
        Me.StartFreqLabel.AutoSize = True
        Me.StartFreqLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.StartFreqLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.StartFreqLabel.ForeColor = System.Drawing.Color.White
        Me.StartFreqLabel.Location = New System.Drawing.Point(80, 536)
        Me.StartFreqLabel.Name = "StartFreqLabel"
        Me.StartFreqLabel.Size = New System.Drawing.Size(18, 17)
        Me.StartFreqLabel.TabIndex = 243
        Me.StartFreqLabel.Text = "--"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(465, 558)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 17)
        Me.Label9.TabIndex = 242
        Me.Label9.Text = "Sweep："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(177, 558)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 17)
        Me.Label8.TabIndex = 241
        Me.Label8.Text = "VBW："
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
