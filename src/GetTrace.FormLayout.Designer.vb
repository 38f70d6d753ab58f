Partial Class GetTrace
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        Me.WirelessGroupBox.Controls.Add(Me.IPPoint1Label)
        Me.WirelessGroupBox.Controls.Add(Me.IPPoint2Label)
        Me.WirelessGroupBox.Controls.Add(Me.IP1TextBox)
        Me.WirelessGroupBox.Controls.Add(Me.IP2TextBox)
        Me.WirelessGroupBox.Controls.Add(Me.IP3TextBox)
        Me.WirelessGroupBox.Location = New System.Drawing.Point(340, 62)
        Me.WirelessGroupBox.Name = "WirelessGroupBox"
        Me.WirelessGroupBox.Size = New System.Drawing.Size(254, 65)
        Me.WirelessGroupBox.TabIndex = 31
        Me.WirelessGroupBox.TabStop = False
        '
        'WirelessRadioButton
        '
        Me.WirelessRadioButton.AutoSize = True
        Me.WirelessRadioButton.Location = New System.Drawing.Point(19, 17)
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
        Me.IPPoint3Label.Location = New System.Drawing.Point(177, 37)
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
        Me.IP4TextBox.Location = New System.Drawing.Point(181, 36)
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
        Me.IPPoint1Label.Location = New System.Drawing.Point(71, 37)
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
        Me.IPPoint2Label.Location = New System.Drawing.Point(124, 37)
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
        Me.IP1TextBox.Location = New System.Drawing.Point(22, 36)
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
        Me.IP2TextBox.Location = New System.Drawing.Point(75, 36)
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
        Me.IP3TextBox.Location = New System.Drawing.Point(128, 36)
        Me.IP3TextBox.MaxLength = 3
        Me.IP3TextBox.Name = "IP3TextBox"
        Me.IP3TextBox.Size = New System.Drawing.Size(56, 22)
        Me.IP3TextBox.TabIndex = 26
        Me.IP3TextBox.Text = My.MySettings.Default.Ipaddr3
        Me.IP3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'ImageSaveFileDialog
        '
        Me.ImageSaveFileDialog.DefaultExt = "png"
        Me.ImageSaveFileDialog.Filter = "PNG(*.png)|*.png"
        '
        'SettingOpenFileDialog
        '
        Me.SettingOpenFileDialog.DefaultExt = "sa9"
        Me.SettingOpenFileDialog.Filter = "SA9(*.sa9)|*.sa9"
        '
        'SettingSaveFileDialog
        '
        Me.SettingSaveFileDialog.DefaultExt = "sa9"
        Me.SettingSaveFileDialog.Filter = "SA9(*.sa9)|*.sa9"
        '
        'RecordOpenFileDialog
        '
        Me.RecordOpenFileDialog.DefaultExt = "Tr9"
        Me.RecordOpenFileDialog.Filter = "Tr9(*.Tr9)|*.Tr9"
        '
        'CSVSaveFileDialog
        '
        Me.CSVSaveFileDialog.DefaultExt = "csv"
        Me.CSVSaveFileDialog.Filter = "CSV(*.csv)|*.csv"
        '
        'RecordSaveFileDialog
        '
        Me.RecordSaveFileDialog.DefaultExt = "Tr9"
        Me.RecordSaveFileDialog.Filter = "Tr9(*.Tr9)|*.Tr9"
        '
        'SendEMailTimer
        '
        Me.SendEMailTimer.Interval = 1000
        '
        'TracePictureBox
        '
        Me.TracePictureBox.Image = My.Resources.Resources.mainpb
        Me.TracePictureBox.Location = New System.Drawing.Point(2, 71)
        Me.TracePictureBox.Name = "TracePictureBox"
        Me.TracePictureBox.Size = New System.Drawing.Size(621, 483)
        Me.TracePictureBox.TabIndex = 0
        Me.TracePictureBox.TabStop = False
        '
        'GetTrace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1270, 640)
        Me.ControlBox = False
        Me.Controls.Add(Me.GetToolStrip)
        Me.Controls.Add(Me.TracePictureBox)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "GetTrace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GetTrace"
        Me.GetToolStrip.ResumeLayout(False)
        Me.GetToolStrip.PerformLayout()
        Me.DevicenameGroupBox.ResumeLayout(False)
        Me.ConnectionPortGroupBox.ResumeLayout(False)
        Me.ConnectionPortGroupBox.PerformLayout()
        Me.SettingGroupBox.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.LimitLineGroupBox.ResumeLayout(False)
        Me.LimitLineGroupBox.PerformLayout()
        Me.RecordingIntervalGroupBox.ResumeLayout(False)
        Me.RecordingIntervalGroupBox.PerformLayout()
        CType(Me.IntervalSecondNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntervalMinuteNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RecordingGroupBox.ResumeLayout(False)
        Me.RecordingGroupBox.PerformLayout()
        CType(Me.LenSecondNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LenDayNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LenHourNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LenMinuteNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.IntervalX1PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntervalX2PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntervalPinkPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DMkr6PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mkr6PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DMkr5PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mkr5PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DMkr4PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mkr4PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DMkr3PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mkr3PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DMkr2PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mkr2PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DMkr1PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mkr1PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CapturingGroupBox.ResumeLayout(False)
        CType(Me.MainScalePicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PlayGroupBox.ResumeLayout(False)
        Me.PlayGroupBox.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        CType(Me.PlayIntervalNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.Tra4StatPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tra3StatPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tra2StatPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tra1StatPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Trace4PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Trace3PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Trace2PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Trace1PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PathGroupBox.ResumeLayout(False)
        Me.WirelessGroupBox.ResumeLayout(False)
        Me.WirelessGroupBox.PerformLayout()
        CType(Me.TracePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
