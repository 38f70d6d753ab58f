Partial Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        CType(Me.PreampFactorDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CableLossGroupBox.SuspendLayout()
        Me.CableLossTableGroupBox.SuspendLayout()
        CType(Me.CableLossDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PeakTableSortGroupBox.SuspendLayout()
        Me.EditPeakSearchGroupBox.SuspendLayout()
        Me.EditPeakTableGroupBox.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.CapturingGroupBox.SuspendLayout()
        CType(Me.IntervalPinkPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainScalePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TracePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntervalX2PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntervalX1PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak1PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak20PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak19PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak17PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak18PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak16PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak15PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak14PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak13PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak12PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak11PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak10PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak9PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak8PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak7PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak6PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak5PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak4PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak3PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peak2PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'COMComboBox
        '
        Me.COMComboBox.Enabled = False
        Me.COMComboBox.FormattingEnabled = True
        Me.COMComboBox.Location = New System.Drawing.Point(145, 49)
        Me.COMComboBox.Name = "COMComboBox"
        Me.COMComboBox.Size = New System.Drawing.Size(125, 20)
        Me.COMComboBox.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(15, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Ref："
        '
        'RefValueLabel
        '
        Me.RefValueLabel.AutoSize = True
        Me.RefValueLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.RefValueLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.RefValueLabel.ForeColor = System.Drawing.Color.White
        Me.RefValueLabel.Location = New System.Drawing.Point(57, 10)
        Me.RefValueLabel.Name = "RefValueLabel"
        Me.RefValueLabel.Size = New System.Drawing.Size(18, 17)
        Me.RefValueLabel.TabIndex = 5
        Me.RefValueLabel.Text = "--"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(170, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Scale："
        '
        'ScaleLabel
        '
        Me.ScaleLabel.AutoSize = True
        Me.ScaleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.ScaleLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.ScaleLabel.ForeColor = System.Drawing.Color.White
        Me.ScaleLabel.Location = New System.Drawing.Point(231, 10)
        Me.ScaleLabel.Name = "ScaleLabel"
        Me.ScaleLabel.Size = New System.Drawing.Size(18, 17)
        Me.ScaleLabel.TabIndex = 7
        Me.ScaleLabel.Text = "--"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(256, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 17)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "dB/"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "png"
        Me.SaveFileDialog1.Filter = "PNG(*.png)|*.png"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(9, 546)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 17)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Start："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(205, 546)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 17)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Center："
        Me.Label5.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(431, 546)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 17)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Stop："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(10, 568)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 17)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "RBW："
        Me.Label7.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(159, 568)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 17)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "VBW："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(463, 568)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 17)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Sweep："
        '
        'StartFreqLabel
        '
        Me.StartFreqLabel.AutoSize = True
        Me.StartFreqLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.StartFreqLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.StartFreqLabel.ForeColor = System.Drawing.Color.White
        Me.StartFreqLabel.Location = New System.Drawing.Point(66, 546)
        Me.StartFreqLabel.Name = "StartFreqLabel"
        Me.StartFreqLabel.Size = New System.Drawing.Size(18, 17)
        Me.StartFreqLabel.TabIndex = 17
        Me.StartFreqLabel.Text = "--"
        '
        'CenterFreqLabel
        '
        Me.CenterFreqLabel.AutoSize = True
        Me.CenterFreqLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.CenterFreqLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.CenterFreqLabel.ForeColor = System.Drawing.Color.White
        Me.CenterFreqLabel.Location = New System.Drawing.Point(272, 546)
        Me.CenterFreqLabel.Name = "CenterFreqLabel"
        Me.CenterFreqLabel.Size = New System.Drawing.Size(18, 17)
        Me.CenterFreqLabel.TabIndex = 18
        Me.CenterFreqLabel.Text = "--"
        Me.CenterFreqLabel.Visible = False
        '
        'StopFreqLabel
        '
        Me.StopFreqLabel.AutoSize = True
        Me.StopFreqLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.StopFreqLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.StopFreqLabel.ForeColor = System.Drawing.Color.White
        Me.StopFreqLabel.Location = New System.Drawing.Point(485, 546)
        Me.StopFreqLabel.Name = "StopFreqLabel"
        Me.StopFreqLabel.Size = New System.Drawing.Size(18, 17)
        Me.StopFreqLabel.TabIndex = 19
        Me.StopFreqLabel.Text = "--"
        '
        'RBWLabel
        '
        Me.RBWLabel.AutoSize = True
        Me.RBWLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.RBWLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.RBWLabel.ForeColor = System.Drawing.Color.White
        Me.RBWLabel.Location = New System.Drawing.Point(70, 568)
        Me.RBWLabel.Name = "RBWLabel"
        Me.RBWLabel.Size = New System.Drawing.Size(18, 17)
        Me.RBWLabel.TabIndex = 20
        Me.RBWLabel.Text = "--"
        Me.RBWLabel.Visible = False
        '
        'VBWLabel
        '
        Me.VBWLabel.AutoSize = True
        Me.VBWLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.VBWLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.VBWLabel.ForeColor = System.Drawing.Color.White
        Me.VBWLabel.Location = New System.Drawing.Point(217, 568)
        Me.VBWLabel.Name = "VBWLabel"
        Me.VBWLabel.Size = New System.Drawing.Size(18, 17)
        Me.VBWLabel.TabIndex = 21
        Me.VBWLabel.Text = "--"
        '
        'SweepLabel
        '
        Me.SweepLabel.AutoSize = True
        Me.SweepLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.SweepLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.SweepLabel.ForeColor = System.Drawing.Color.White
        Me.SweepLabel.Location = New System.Drawing.Point(532, 568)
        Me.SweepLabel.Name = "SweepLabel"
        Me.SweepLabel.Size = New System.Drawing.Size(18, 17)
        Me.SweepLabel.TabIndex = 22
        Me.SweepLabel.Text = "--"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(298, 568)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 17)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Span："
        '
        'SpanFreqLabel
        '
        Me.SpanFreqLabel.AutoSize = True
        Me.SpanFreqLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.SpanFreqLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.SpanFreqLabel.ForeColor = System.Drawing.Color.White
        Me.SpanFreqLabel.Location = New System.Drawing.Point(355, 568)
        Me.SpanFreqLabel.Name = "SpanFreqLabel"
        Me.SpanFreqLabel.Size = New System.Drawing.Size(18, 17)
        Me.SpanFreqLabel.TabIndex = 24
        Me.SpanFreqLabel.Text = "--"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BauRateComboBox)
        Me.GroupBox1.Controls.Add(Me.Label81)
        Me.GroupBox1.Controls.Add(Me.TCPIPComboBox)
        Me.GroupBox1.Controls.Add(Me.GPIBComboBox)
        Me.GroupBox1.Controls.Add(Me.TCPIPRadioButton)
        Me.GroupBox1.Controls.Add(Me.GPIBRadioButton)
        Me.GroupBox1.Controls.Add(Me.USBComboBox)
        Me.GroupBox1.Controls.Add(Me.USBRadioButton)
        Me.GroupBox1.Controls.Add(Me.ComPortRadioButton)
        Me.GroupBox1.Controls.Add(Me.COMComboBox)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(288, 82)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Connection Port"
        '
        'BauRateComboBox
        '
        Me.BauRateComboBox.FormattingEnabled = True
        Me.BauRateComboBox.Items.AddRange(New Object() {"115200", "57600", "38400", "19200", "9600"})
        Me.BauRateComboBox.Location = New System.Drawing.Point(67, 49)
        Me.BauRateComboBox.Name = "BauRateComboBox"
        Me.BauRateComboBox.Size = New System.Drawing.Size(66, 20)
        Me.BauRateComboBox.TabIndex = 10
        Me.BauRateComboBox.Text = "115200"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(7, 52)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(54, 12)
        Me.Label81.TabIndex = 9
        Me.Label81.Text = "Baud Rate"
        '
        'TCPIPComboBox
        '
        Me.TCPIPComboBox.Enabled = False
        Me.TCPIPComboBox.FormattingEnabled = True
        Me.TCPIPComboBox.Location = New System.Drawing.Point(145, 49)
        Me.TCPIPComboBox.Name = "TCPIPComboBox"
        Me.TCPIPComboBox.Size = New System.Drawing.Size(125, 20)
        Me.TCPIPComboBox.TabIndex = 8
        '
        'GPIBComboBox
        '
        Me.GPIBComboBox.Enabled = False
        Me.GPIBComboBox.FormattingEnabled = True
        Me.GPIBComboBox.Location = New System.Drawing.Point(145, 49)
        Me.GPIBComboBox.Name = "GPIBComboBox"
        Me.GPIBComboBox.Size = New System.Drawing.Size(125, 20)
        Me.GPIBComboBox.TabIndex = 7
        '
        'TCPIPRadioButton
        '
        Me.TCPIPRadioButton.AutoSize = True
        Me.TCPIPRadioButton.Enabled = False
        Me.TCPIPRadioButton.Location = New System.Drawing.Point(210, 21)
        Me.TCPIPRadioButton.Name = "TCPIPRadioButton"
        Me.TCPIPRadioButton.Size = New System.Drawing.Size(57, 16)
        Me.TCPIPRadioButton.TabIndex = 5
        Me.TCPIPRadioButton.Text = "TCP/IP"
        Me.TCPIPRadioButton.UseVisualStyleBackColor = True
        '
        'GPIBRadioButton
        '
        Me.GPIBRadioButton.AutoSize = True
        Me.GPIBRadioButton.Enabled = False
        Me.GPIBRadioButton.Location = New System.Drawing.Point(147, 22)
        Me.GPIBRadioButton.Name = "GPIBRadioButton"
        Me.GPIBRadioButton.Size = New System.Drawing.Size(49, 16)
        Me.GPIBRadioButton.TabIndex = 4
        Me.GPIBRadioButton.Text = "GPIB"
        Me.GPIBRadioButton.UseVisualStyleBackColor = True
        '
        'USBComboBox
        '
        Me.USBComboBox.Enabled = False
        Me.USBComboBox.FormattingEnabled = True
        Me.USBComboBox.Location = New System.Drawing.Point(145, 49)
        Me.USBComboBox.Name = "USBComboBox"
        Me.USBComboBox.Size = New System.Drawing.Size(125, 20)
        Me.USBComboBox.TabIndex = 6
        '
        'USBRadioButton
        '
        Me.USBRadioButton.AutoSize = True
        Me.USBRadioButton.Enabled = False
        Me.USBRadioButton.Location = New System.Drawing.Point(86, 22)
        Me.USBRadioButton.Name = "USBRadioButton"
        Me.USBRadioButton.Size = New System.Drawing.Size(45, 16)
        Me.USBRadioButton.TabIndex = 3
        Me.USBRadioButton.Text = "USB"
        Me.USBRadioButton.UseVisualStyleBackColor = True
        '
        'ComPortRadioButton
        '
        Me.ComPortRadioButton.AutoSize = True
        Me.ComPortRadioButton.Enabled = False
        Me.ComPortRadioButton.Location = New System.Drawing.Point(4, 22)
        Me.ComPortRadioButton.Name = "ComPortRadioButton"
        Me.ComPortRadioButton.Size = New System.Drawing.Size(71, 16)
        Me.ComPortRadioButton.TabIndex = 2
        Me.ComPortRadioButton.Text = "COM Port"
        Me.ComPortRadioButton.UseVisualStyleBackColor = True
        '
        'SettingGroupBox
        '
        Me.SettingGroupBox.BackColor = System.Drawing.Color.DarkGray
        Me.SettingGroupBox.Controls.Add(Me.WirelessGroupBox)
        Me.SettingGroupBox.Controls.Add(Me.SetTabControl)
        Me.SettingGroupBox.Controls.Add(Me.SeteingOKButton)
        Me.SettingGroupBox.Controls.Add(Me.GroupBox1)
        Me.SettingGroupBox.Controls.Add(Me.GroupBox3)
        Me.SettingGroupBox.Location = New System.Drawing.Point(4, 55)
        Me.SettingGroupBox.Name = "SettingGroupBox"
        Me.SettingGroupBox.Size = New System.Drawing.Size(590, 518)
        Me.SettingGroupBox.TabIndex = 27
        Me.SettingGroupBox.TabStop = False
        Me.SettingGroupBox.Text = "Setting"
        '
        'WirelessGroupBox
        '
        Me.WirelessGroupBox.BackColor = System.Drawing.Color.DarkGray
        Me.WirelessGroupBox.Controls.Add(Me.WirelessRadioButton)
        Me.WirelessGroupBox.Controls.Add(Me.IPPoint3Label)
        Me.WirelessGroupBox.Controls.Add(Me.IP4TextBox)
        Me.WirelessGroupBox.Controls.Add(Me.IPPoint1Label)
        Me.WirelessGroupBox.Controls.Add(Me.IPPoint2Label)
        Me.WirelessGroupBox.Controls.Add(Me.IP1TextBox)
        Me.WirelessGroupBox.Controls.Add(Me.IP2TextBox)
        Me.WirelessGroupBox.Controls.Add(Me.IP3TextBox)
        Me.WirelessGroupBox.Location = New System.Drawing.Point(297, 14)
        Me.WirelessGroupBox.Name = "WirelessGroupBox"
        Me.WirelessGroupBox.Size = New System.Drawing.Size(288, 82)
        Me.WirelessGroupBox.TabIndex = 33
        Me.WirelessGroupBox.TabStop = False
        '
        'WirelessRadioButton
        '
        Me.WirelessRadioButton.AutoSize = True
        Me.WirelessRadioButton.Location = New System.Drawing.Point(25, 21)
        Me.WirelessRadioButton.Name = "WirelessRadioButton"
        Me.WirelessRadioButton.Size = New System.Drawing.Size(62, 16)
        Me.WirelessRadioButton.TabIndex = 13
        Me.WirelessRadioButton.Text = "Wireless"
        Me.WirelessRadioButton.UseVisualStyleBackColor = True
        '
        'IPPoint3Label
        '
        Me.IPPoint3Label.AutoSize = True
        Me.IPPoint3Label.BackColor = System.Drawing.SystemColors.Window
        Me.IPPoint3Label.Font = New System.Drawing.Font("新細明體", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.IPPoint3Label.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.IPPoint3Label.Location = New System.Drawing.Point(182, 50)
        Me.IPPoint3Label.Name = "IPPoint3Label"
        Me.IPPoint3Label.Size = New System.Drawing.Size(14, 20)
        Me.IPPoint3Label.TabIndex = 30
        Me.IPPoint3Label.Text = "."
        '
        'IP4TextBox
        '
        Me.IP4TextBox.AcceptsTab = True
        Me.IP4TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Ipaddr4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IP4TextBox.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.IP4TextBox.Location = New System.Drawing.Point(186, 49)
        Me.IP4TextBox.MaxLength = 3
        Me.IP4TextBox.Name = "IP4TextBox"
        Me.IP4TextBox.Size = New System.Drawing.Size(56, 22)
        Me.IP4TextBox.TabIndex = 27
        Me.IP4TextBox.Text = My.MySettings.Default.Ipaddr4
        Me.IP4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IPPoint1Label
        '
        Me.IPPoint1Label.AutoSize = True
        Me.IPPoint1Label.BackColor = System.Drawing.SystemColors.Window
        Me.IPPoint1Label.Font = New System.Drawing.Font("新細明體", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.IPPoint1Label.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.IPPoint1Label.Location = New System.Drawing.Point(76, 50)
        Me.IPPoint1Label.Name = "IPPoint1Label"
        Me.IPPoint1Label.Size = New System.Drawing.Size(14, 20)
        Me.IPPoint1Label.TabIndex = 28
        Me.IPPoint1Label.Text = "."
        '
        'IPPoint2Label
        '
        Me.IPPoint2Label.AutoSize = True
        Me.IPPoint2Label.BackColor = System.Drawing.SystemColors.Window
        Me.IPPoint2Label.Font = New System.Drawing.Font("新細明體", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.IPPoint2Label.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.IPPoint2Label.Location = New System.Drawing.Point(129, 50)
        Me.IPPoint2Label.Name = "IPPoint2Label"
        Me.IPPoint2Label.Size = New System.Drawing.Size(14, 20)
        Me.IPPoint2Label.TabIndex = 29
        Me.IPPoint2Label.Text = "."
        '
        'IP1TextBox
        '
        Me.IP1TextBox.AcceptsTab = True
        Me.IP1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Ipaddr1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IP1TextBox.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.IP1TextBox.Location = New System.Drawing.Point(27, 49)
        Me.IP1TextBox.MaxLength = 3
        Me.IP1TextBox.Name = "IP1TextBox"
        Me.IP1TextBox.Size = New System.Drawing.Size(56, 22)
        Me.IP1TextBox.TabIndex = 24
        Me.IP1TextBox.Text = My.MySettings.Default.Ipaddr1
        Me.IP1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IP2TextBox
        '
        Me.IP2TextBox.AcceptsTab = True
        Me.IP2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Ipaddr2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IP2TextBox.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.IP2TextBox.Location = New System.Drawing.Point(80, 49)
        Me.IP2TextBox.MaxLength = 3
        Me.IP2TextBox.Name = "IP2TextBox"
        Me.IP2TextBox.Size = New System.Drawing.Size(56, 22)
        Me.IP2TextBox.TabIndex = 25
        Me.IP2TextBox.Text = My.MySettings.Default.Ipaddr2
        Me.IP2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IP3TextBox
        '
        Me.IP3TextBox.AcceptsTab = True
        Me.IP3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Ipaddr3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IP3TextBox.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.IP3TextBox.Location = New System.Drawing.Point(133, 49)
        Me.IP3TextBox.MaxLength = 3
        Me.IP3TextBox.Name = "IP3TextBox"
        Me.IP3TextBox.Size = New System.Drawing.Size(56, 22)
        Me.IP3TextBox.TabIndex = 26
        Me.IP3TextBox.Text = My.MySettings.Default.Ipaddr3
        Me.IP3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SetTabControl
        '
        Me.SetTabControl.Controls.Add(Me.TabPage1)
        Me.SetTabControl.Controls.Add(Me.TabPage2)
        Me.SetTabControl.Location = New System.Drawing.Point(5, 100)
        Me.SetTabControl.Name = "SetTabControl"
        Me.SetTabControl.SelectedIndex = 0
        Me.SetTabControl.Size = New System.Drawing.Size(581, 380)
        Me.SetTabControl.TabIndex = 28
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.DarkGray
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(573, 355)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "EMI"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox6.Controls.Add(Me.FailMaskComboBox)
        Me.GroupBox6.Controls.Add(Me.WaringMaskComboBox)
        Me.GroupBox6.Controls.Add(Me.PreampAutoCheckBox)
        Me.GroupBox6.Controls.Add(Me.Label78)
        Me.GroupBox6.Controls.Add(Me.Label77)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.ReflevelTextBox)
        Me.GroupBox6.Controls.Add(Me.DetectionComboBox)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.ThresholdNumericUpDown)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.ScaleComboBox)
        Me.GroupBox6.Controls.Add(Me.MarginAddNumericUpDown)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.FailMaskLabel)
        Me.GroupBox6.Controls.Add(Me.WaringMaskLabel)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.CheckBoxMarginAdd)
        Me.GroupBox6.Controls.Add(Me.ThresholdCheckBox)
        Me.GroupBox6.Controls.Add(Me.Label79)
        Me.GroupBox6.Controls.Add(Me.Label80)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 266)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(566, 86)
        Me.GroupBox6.TabIndex = 50
        Me.GroupBox6.TabStop = False
        '
        'FailMaskComboBox
        '
        Me.FailMaskComboBox.Enabled = False
        Me.FailMaskComboBox.FormattingEnabled = True
        Me.FailMaskComboBox.Items.AddRange(New Object() {"Main", "Additional", "Main AND Additional", "Main OR Additional"})
        Me.FailMaskComboBox.Location = New System.Drawing.Point(247, 19)
        Me.FailMaskComboBox.Name = "FailMaskComboBox"
        Me.FailMaskComboBox.Size = New System.Drawing.Size(125, 20)
        Me.FailMaskComboBox.TabIndex = 29
        Me.FailMaskComboBox.Text = "Main"
        '
        'WaringMaskComboBox
        '
        Me.WaringMaskComboBox.Enabled = False
        Me.WaringMaskComboBox.FormattingEnabled = True
        Me.WaringMaskComboBox.Items.AddRange(New Object() {"Main", "Additional", "Main AND Additional", "Main OR Additional"})
        Me.WaringMaskComboBox.Location = New System.Drawing.Point(436, 19)
        Me.WaringMaskComboBox.Name = "WaringMaskComboBox"
        Me.WaringMaskComboBox.Size = New System.Drawing.Size(125, 20)
        Me.WaringMaskComboBox.TabIndex = 33
        Me.WaringMaskComboBox.Text = "Main"
        '
        'PreampAutoCheckBox
        '
        Me.PreampAutoCheckBox.AutoSize = True
        Me.PreampAutoCheckBox.Checked = My.MySettings.Default.PreampAuto
        Me.PreampAutoCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "PreampAuto", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreampAutoCheckBox.Location = New System.Drawing.Point(133, 15)
        Me.PreampAutoCheckBox.Name = "PreampAutoCheckBox"
        Me.PreampAutoCheckBox.Size = New System.Drawing.Size(59, 28)
        Me.PreampAutoCheckBox.TabIndex = 39
        Me.PreampAutoCheckBox.Text = "Preamp" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Auto"
        Me.PreampAutoCheckBox.UseVisualStyleBackColor = True
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(420, 22)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(17, 12)
        Me.Label78.TabIndex = 36
        Me.Label78.Text = "："
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(231, 22)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(17, 12)
        Me.Label77.TabIndex = 35
        Me.Label77.Text = "："
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(297, 58)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 12)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "dB"
        '
        'ReflevelTextBox
        '
        Me.ReflevelTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "reflevelvalue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ReflevelTextBox.Location = New System.Drawing.Point(61, 19)
        Me.ReflevelTextBox.MaxLength = 5
        Me.ReflevelTextBox.Name = "ReflevelTextBox"
        Me.ReflevelTextBox.Size = New System.Drawing.Size(35, 22)
        Me.ReflevelTextBox.TabIndex = 22
        Me.ReflevelTextBox.Text = My.MySettings.Default.reflevelvalue
        '
        'DetectionComboBox
        '
        Me.DetectionComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "detection", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DetectionComboBox.FormattingEnabled = True
        Me.DetectionComboBox.Items.AddRange(New Object() {"Normal", "Positive ", "RMS", "QPeak"})
        Me.DetectionComboBox.Location = New System.Drawing.Point(386, 55)
        Me.DetectionComboBox.Name = "DetectionComboBox"
        Me.DetectionComboBox.Size = New System.Drawing.Size(63, 20)
        Me.DetectionComboBox.TabIndex = 7
        Me.DetectionComboBox.Text = My.MySettings.Default.detection
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(1, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 12)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Ref Level："
        '
        'ThresholdNumericUpDown
        '
        Me.ThresholdNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "thresholdvalue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ThresholdNumericUpDown.Location = New System.Drawing.Point(76, 54)
        Me.ThresholdNumericUpDown.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ThresholdNumericUpDown.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.ThresholdNumericUpDown.Name = "ThresholdNumericUpDown"
        Me.ThresholdNumericUpDown.Size = New System.Drawing.Size(50, 22)
        Me.ThresholdNumericUpDown.TabIndex = 13
        Me.ThresholdNumericUpDown.Value = My.MySettings.Default.thresholdvalue
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(96, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 12)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "dBuV"
        '
        'ScaleComboBox
        '
        Me.ScaleComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "scalevalue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ScaleComboBox.FormattingEnabled = True
        Me.ScaleComboBox.Items.AddRange(New Object() {"10", "5", "2", "1"})
        Me.ScaleComboBox.Location = New System.Drawing.Point(494, 55)
        Me.ScaleComboBox.Name = "ScaleComboBox"
        Me.ScaleComboBox.Size = New System.Drawing.Size(48, 20)
        Me.ScaleComboBox.TabIndex = 24
        Me.ScaleComboBox.Text = My.MySettings.Default.scalevalue
        '
        'MarginAddNumericUpDown
        '
        Me.MarginAddNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "MarginAddValue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MarginAddNumericUpDown.Enabled = False
        Me.MarginAddNumericUpDown.Location = New System.Drawing.Point(247, 54)
        Me.MarginAddNumericUpDown.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.MarginAddNumericUpDown.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.MarginAddNumericUpDown.Name = "MarginAddNumericUpDown"
        Me.MarginAddNumericUpDown.Size = New System.Drawing.Size(50, 22)
        Me.MarginAddNumericUpDown.TabIndex = 31
        Me.MarginAddNumericUpDown.Value = My.MySettings.Default.MarginAddValue
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(126, 58)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 12)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "dB"
        '
        'FailMaskLabel
        '
        Me.FailMaskLabel.AutoSize = True
        Me.FailMaskLabel.Location = New System.Drawing.Point(207, 17)
        Me.FailMaskLabel.Name = "FailMaskLabel"
        Me.FailMaskLabel.Size = New System.Drawing.Size(30, 24)
        Me.FailMaskLabel.TabIndex = 28
        Me.FailMaskLabel.Text = "Fail" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mask"
        '
        'WaringMaskLabel
        '
        Me.WaringMaskLabel.AutoSize = True
        Me.WaringMaskLabel.Location = New System.Drawing.Point(381, 17)
        Me.WaringMaskLabel.Name = "WaringMaskLabel"
        Me.WaringMaskLabel.Size = New System.Drawing.Size(40, 24)
        Me.WaringMaskLabel.TabIndex = 32
        Me.WaringMaskLabel.Text = "Waring" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mask"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(329, 58)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 12)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Detection："
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(458, 60)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "Scale："
        '
        'CheckBoxMarginAdd
        '
        Me.CheckBoxMarginAdd.AutoSize = True
        Me.CheckBoxMarginAdd.Checked = My.MySettings.Default.MarginAdd
        Me.CheckBoxMarginAdd.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "MarginAdd", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxMarginAdd.Enabled = False
        Me.CheckBoxMarginAdd.Location = New System.Drawing.Point(159, 52)
        Me.CheckBoxMarginAdd.Name = "CheckBoxMarginAdd"
        Me.CheckBoxMarginAdd.Size = New System.Drawing.Size(73, 28)
        Me.CheckBoxMarginAdd.TabIndex = 30
        Me.CheckBoxMarginAdd.Text = "Additional" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Margin"
        Me.CheckBoxMarginAdd.UseVisualStyleBackColor = True
        '
        'ThresholdCheckBox
        '
        Me.ThresholdCheckBox.AutoSize = True
        Me.ThresholdCheckBox.Checked = My.MySettings.Default.threshold
        Me.ThresholdCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "threshold", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ThresholdCheckBox.Location = New System.Drawing.Point(7, 51)
        Me.ThresholdCheckBox.Name = "ThresholdCheckBox"
        Me.ThresholdCheckBox.Size = New System.Drawing.Size(58, 28)
        Me.ThresholdCheckBox.TabIndex = 10
        Me.ThresholdCheckBox.Text = "Main" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Margin"
        Me.ThresholdCheckBox.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(60, 60)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(17, 12)
        Me.Label79.TabIndex = 37
        Me.Label79.Text = "："
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(233, 59)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(17, 12)
        Me.Label80.TabIndex = 38
        Me.Label80.Text = "："
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Silver
        Me.GroupBox5.Controls.Add(Me.FileListMenuStrip2)
        Me.GroupBox5.Controls.Add(Me.AdditionalLabel)
        Me.GroupBox5.Controls.Add(Me.AdditionalComboBox)
        Me.GroupBox5.Controls.Add(Me.AdditionalCheckBox)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 108)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(566, 69)
        Me.GroupBox5.TabIndex = 49
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Slave："
        '
        'FileListMenuStrip2
        '
        Me.FileListMenuStrip2.AllowMerge = False
        Me.FileListMenuStrip2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.FileListMenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.FileListMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddStandardMenuItem})
        Me.FileListMenuStrip2.Location = New System.Drawing.Point(80, 14)
        Me.FileListMenuStrip2.Name = "FileListMenuStrip2"
        Me.FileListMenuStrip2.Size = New System.Drawing.Size(66, 24)
        Me.FileListMenuStrip2.Stretch = False
        Me.FileListMenuStrip2.TabIndex = 28
        Me.FileListMenuStrip2.Text = "MenuStrip1"
        '
        'AddStandardMenuItem
        '
        Me.AddStandardMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddEN55011MenuItem, Me.AddEN55012MenuItem, Me.AddEN55014MenuItem, Me.AddEN55015MenuItem, Me.AddEN55022MenuItem, Me.AddEN55025MenuItem, Me.AddEN55032MenuItem, Me.AddOtherMenuItem})
        Me.AddStandardMenuItem.Name = "AddStandardMenuItem"
        Me.AddStandardMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.AddStandardMenuItem.Text = "Standard"
        '
        'AddEN55011MenuItem
        '
        Me.AddEN55011MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRadiationMenuItem11, Me.AddConductionMenuItem11})
        Me.AddEN55011MenuItem.Name = "AddEN55011MenuItem"
        Me.AddEN55011MenuItem.Size = New System.Drawing.Size(115, 22)
        Me.AddEN55011MenuItem.Text = "EN55011"
        '
        'AddRadiationMenuItem11
        '
        Me.AddRadiationMenuItem11.Name = "AddRadiationMenuItem11"
        Me.AddRadiationMenuItem11.Size = New System.Drawing.Size(125, 22)
        Me.AddRadiationMenuItem11.Text = "Radiation"
        '
        'AddConductionMenuItem11
        '
        Me.AddConductionMenuItem11.Name = "AddConductionMenuItem11"
        Me.AddConductionMenuItem11.Size = New System.Drawing.Size(125, 22)
        Me.AddConductionMenuItem11.Text = "Conduction"
        '
        'AddEN55012MenuItem
        '
        Me.AddEN55012MenuItem.Name = "AddEN55012MenuItem"
        Me.AddEN55012MenuItem.Size = New System.Drawing.Size(115, 22)
        Me.AddEN55012MenuItem.Text = "EN55012"
        '
        'AddEN55014MenuItem
        '
        Me.AddEN55014MenuItem.Name = "AddEN55014MenuItem"
        Me.AddEN55014MenuItem.Size = New System.Drawing.Size(115, 22)
        Me.AddEN55014MenuItem.Text = "EN55014"
        '
        'AddEN55015MenuItem
        '
        Me.AddEN55015MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRadiationMenuItem15, Me.AddConductionMenuItem15})
        Me.AddEN55015MenuItem.Name = "AddEN55015MenuItem"
        Me.AddEN55015MenuItem.Size = New System.Drawing.Size(115, 22)
        Me.AddEN55015MenuItem.Text = "EN55015"
        '
        'AddRadiationMenuItem15
        '
        Me.AddRadiationMenuItem15.Name = "AddRadiationMenuItem15"
        Me.AddRadiationMenuItem15.Size = New System.Drawing.Size(125, 22)
        Me.AddRadiationMenuItem15.Text = "Radiation"
        '
        'AddConductionMenuItem15
        '
        Me.AddConductionMenuItem15.Name = "AddConductionMenuItem15"
        Me.AddConductionMenuItem15.Size = New System.Drawing.Size(125, 22)
        Me.AddConductionMenuItem15.Text = "Conduction"
        '
        'AddEN55022MenuItem
        '
        Me.AddEN55022MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRadiationMenuItem22, Me.AddConductionMenuItem22})
        Me.AddEN55022MenuItem.Name = "AddEN55022MenuItem"
        Me.AddEN55022MenuItem.Size = New System.Drawing.Size(115, 22)
        Me.AddEN55022MenuItem.Text = "EN55022"
        '
        'AddRadiationMenuItem22
        '
        Me.AddRadiationMenuItem22.Name = "AddRadiationMenuItem22"
        Me.AddRadiationMenuItem22.Size = New System.Drawing.Size(125, 22)
        Me.AddRadiationMenuItem22.Text = "Radiation"
        '
        'AddConductionMenuItem22
        '
        Me.AddConductionMenuItem22.Name = "AddConductionMenuItem22"
        Me.AddConductionMenuItem22.Size = New System.Drawing.Size(125, 22)
        Me.AddConductionMenuItem22.Text = "Conduction"
        '
        'AddEN55025MenuItem
        '
        Me.AddEN55025MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRadiationMenuItem25, Me.AddConductionMenuItem25})
        Me.AddEN55025MenuItem.Name = "AddEN55025MenuItem"
        Me.AddEN55025MenuItem.Size = New System.Drawing.Size(115, 22)
        Me.AddEN55025MenuItem.Text = "EN55025"
        '
        'AddRadiationMenuItem25
        '
        Me.AddRadiationMenuItem25.Name = "AddRadiationMenuItem25"
        Me.AddRadiationMenuItem25.Size = New System.Drawing.Size(125, 22)
        Me.AddRadiationMenuItem25.Text = "Radiation"
        '
        'AddConductionMenuItem25
        '
        Me.AddConductionMenuItem25.Name = "AddConductionMenuItem25"
        Me.AddConductionMenuItem25.Size = New System.Drawing.Size(125, 22)
        Me.AddConductionMenuItem25.Text = "Conduction"
        '
        'AddEN55032MenuItem
        '
        Me.AddEN55032MenuItem.Name = "AddEN55032MenuItem"
        Me.AddEN55032MenuItem.Size = New System.Drawing.Size(115, 22)
        Me.AddEN55032MenuItem.Text = "EN55032"
        '
        'AddOtherMenuItem
        '
        Me.AddOtherMenuItem.Name = "AddOtherMenuItem"
        Me.AddOtherMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.AddOtherMenuItem.Text = "Other"
        '
        'AdditionalLabel
        '
        Me.AdditionalLabel.AutoSize = True
        Me.AdditionalLabel.Location = New System.Drawing.Point(3, 43)
        Me.AdditionalLabel.MaximumSize = New System.Drawing.Size(540, 0)
        Me.AdditionalLabel.Name = "AdditionalLabel"
        Me.AdditionalLabel.Size = New System.Drawing.Size(61, 12)
        Me.AdditionalLabel.TabIndex = 25
        Me.AdditionalLabel.Text = "Description:"
        '
        'AdditionalComboBox
        '
        Me.AdditionalComboBox.FormattingEnabled = True
        Me.AdditionalComboBox.Location = New System.Drawing.Point(81, 18)
        Me.AdditionalComboBox.Name = "AdditionalComboBox"
        Me.AdditionalComboBox.Size = New System.Drawing.Size(463, 20)
        Me.AdditionalComboBox.TabIndex = 27
        Me.AdditionalComboBox.Visible = False
        '
        'AdditionalCheckBox
        '
        Me.AdditionalCheckBox.AutoSize = True
        Me.AdditionalCheckBox.Location = New System.Drawing.Point(4, 22)
        Me.AdditionalCheckBox.Name = "AdditionalCheckBox"
        Me.AdditionalCheckBox.Size = New System.Drawing.Size(85, 16)
        Me.AdditionalCheckBox.TabIndex = 26
        Me.AdditionalCheckBox.Text = "Additional："
        Me.AdditionalCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Silver
        Me.GroupBox2.Controls.Add(Me.FileListMenuStrip1)
        Me.GroupBox2.Controls.Add(Me.ModeNameComboBox)
        Me.GroupBox2.Controls.Add(Me.AddLimitButton)
        Me.GroupBox2.Controls.Add(Me.OpenFolderButton)
        Me.GroupBox2.Controls.Add(Me.EMIFolderTextBox)
        Me.GroupBox2.Controls.Add(Me.ModeNameDescriptionLabel)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(566, 103)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Master："
        '
        'FileListMenuStrip1
        '
        Me.FileListMenuStrip1.AllowMerge = False
        Me.FileListMenuStrip1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.FileListMenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.FileListMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StandardMenuItem})
        Me.FileListMenuStrip1.Location = New System.Drawing.Point(7, 45)
        Me.FileListMenuStrip1.Name = "FileListMenuStrip1"
        Me.FileListMenuStrip1.Size = New System.Drawing.Size(66, 24)
        Me.FileListMenuStrip1.Stretch = False
        Me.FileListMenuStrip1.TabIndex = 21
        Me.FileListMenuStrip1.Text = "MenuStrip1"
        '
        'StandardMenuItem
        '
        Me.StandardMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EN55011MenuItem, Me.EN55012MenuItem, Me.EN55014MenuItem, Me.EN55015MenuItem, Me.EN55022MenuItem, Me.EN55025MenuItem, Me.EN55032MenuItem, Me.OtherMenuItem})
        Me.StandardMenuItem.Name = "StandardMenuItem"
        Me.StandardMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.StandardMenuItem.Text = "Standard"
        '
        'EN55011MenuItem
        '
        Me.EN55011MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RadiationMenuItem11, Me.ConductionMenuItem11})
        Me.EN55011MenuItem.Name = "EN55011MenuItem"
        Me.EN55011MenuItem.Size = New System.Drawing.Size(115, 22)
        Me.EN55011MenuItem.Text = "EN55011"
        '
        'RadiationMenuItem11
        '
        Me.RadiationMenuItem11.Name = "RadiationMenuItem11"
        Me.RadiationMenuItem11.Size = New System.Drawing.Size(125, 22)
        Me.RadiationMenuItem11.Text = "Radiation"
        '
        'ConductionMenuItem11
        '
        Me.ConductionMenuItem11.Name = "ConductionMenuItem11"
        Me.ConductionMenuItem11.Size = New System.Drawing.Size(125, 22)
        Me.ConductionMenuItem11.Text = "Conduction"
        '
        'EN55012MenuItem
        '
        Me.EN55012MenuItem.Name = "EN55012MenuItem"
        Me.EN55012MenuItem.Size = New System.Drawing.Size(115, 22)
        Me.EN55012MenuItem.Text = "EN55012"
        '
        'EN55014MenuItem
        '
        Me.EN55014MenuItem.Name = "EN55014MenuItem"
        Me.EN55014MenuItem.Size = New System.Drawing.Size(115, 22)
        Me.EN55014MenuItem.Text = "EN55014"
    End Sub

End Class
