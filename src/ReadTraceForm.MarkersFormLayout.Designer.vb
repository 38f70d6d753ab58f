Partial Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReadTraceForm))
        '
        'Peak19PictureBox
        '
        Me.Peak19PictureBox.Location = New System.Drawing.Point(500, 70)
        Me.Peak19PictureBox.Name = "Peak19PictureBox"
        Me.Peak19PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak19PictureBox.TabIndex = 53
        Me.Peak19PictureBox.TabStop = False
        Me.Peak19PictureBox.Visible = False
        '
        'Peak17PictureBox
        '
        Me.Peak17PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak17PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak17PictureBox.Image = CType(resources.GetObject("Peak17PictureBox.Image"), System.Drawing.Image)
        Me.Peak17PictureBox.Location = New System.Drawing.Point(447, 70)
        Me.Peak17PictureBox.Name = "Peak17PictureBox"
        Me.Peak17PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak17PictureBox.TabIndex = 51
        Me.Peak17PictureBox.TabStop = False
        Me.Peak17PictureBox.Visible = False
        '
        'Peak18PictureBox
        '
        Me.Peak18PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak18PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak18PictureBox.Image = CType(resources.GetObject("Peak18PictureBox.Image"), System.Drawing.Image)
        Me.Peak18PictureBox.Location = New System.Drawing.Point(472, 70)
        Me.Peak18PictureBox.Name = "Peak18PictureBox"
        Me.Peak18PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak18PictureBox.TabIndex = 52
        Me.Peak18PictureBox.TabStop = False
        Me.Peak18PictureBox.Visible = False
        '
        'Peak16PictureBox
        '
        Me.Peak16PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak16PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak16PictureBox.Image = CType(resources.GetObject("Peak16PictureBox.Image"), System.Drawing.Image)
        Me.Peak16PictureBox.Location = New System.Drawing.Point(422, 70)
        Me.Peak16PictureBox.Name = "Peak16PictureBox"
        Me.Peak16PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak16PictureBox.TabIndex = 50
        Me.Peak16PictureBox.TabStop = False
        Me.Peak16PictureBox.Visible = False
        '
        'Peak15PictureBox
        '
        Me.Peak15PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak15PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak15PictureBox.Image = CType(resources.GetObject("Peak15PictureBox.Image"), System.Drawing.Image)
        Me.Peak15PictureBox.Location = New System.Drawing.Point(397, 70)
        Me.Peak15PictureBox.Name = "Peak15PictureBox"
        Me.Peak15PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak15PictureBox.TabIndex = 49
        Me.Peak15PictureBox.TabStop = False
        Me.Peak15PictureBox.Visible = False
        '
        'Peak14PictureBox
        '
        Me.Peak14PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak14PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak14PictureBox.Image = CType(resources.GetObject("Peak14PictureBox.Image"), System.Drawing.Image)
        Me.Peak14PictureBox.Location = New System.Drawing.Point(372, 70)
        Me.Peak14PictureBox.Name = "Peak14PictureBox"
        Me.Peak14PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak14PictureBox.TabIndex = 48
        Me.Peak14PictureBox.TabStop = False
        Me.Peak14PictureBox.Visible = False
        '
        'Peak13PictureBox
        '
        Me.Peak13PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak13PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak13PictureBox.Image = CType(resources.GetObject("Peak13PictureBox.Image"), System.Drawing.Image)
        Me.Peak13PictureBox.Location = New System.Drawing.Point(347, 70)
        Me.Peak13PictureBox.Name = "Peak13PictureBox"
        Me.Peak13PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak13PictureBox.TabIndex = 47
        Me.Peak13PictureBox.TabStop = False
        Me.Peak13PictureBox.Visible = False
        '
        'Peak12PictureBox
        '
        Me.Peak12PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak12PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak12PictureBox.Image = CType(resources.GetObject("Peak12PictureBox.Image"), System.Drawing.Image)
        Me.Peak12PictureBox.Location = New System.Drawing.Point(321, 70)
        Me.Peak12PictureBox.Name = "Peak12PictureBox"
        Me.Peak12PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak12PictureBox.TabIndex = 46
        Me.Peak12PictureBox.TabStop = False
        Me.Peak12PictureBox.Visible = False
        '
        'Peak11PictureBox
        '
        Me.Peak11PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak11PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak11PictureBox.Image = CType(resources.GetObject("Peak11PictureBox.Image"), System.Drawing.Image)
        Me.Peak11PictureBox.Location = New System.Drawing.Point(296, 70)
        Me.Peak11PictureBox.Name = "Peak11PictureBox"
        Me.Peak11PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak11PictureBox.TabIndex = 45
        Me.Peak11PictureBox.TabStop = False
        Me.Peak11PictureBox.Visible = False
        '
        'Peak10PictureBox
        '
        Me.Peak10PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak10PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak10PictureBox.Image = CType(resources.GetObject("Peak10PictureBox.Image"), System.Drawing.Image)
        Me.Peak10PictureBox.Location = New System.Drawing.Point(271, 70)
        Me.Peak10PictureBox.Name = "Peak10PictureBox"
        Me.Peak10PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak10PictureBox.TabIndex = 44
        Me.Peak10PictureBox.TabStop = False
        Me.Peak10PictureBox.Visible = False
        '
        'Peak9PictureBox
        '
        Me.Peak9PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak9PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak9PictureBox.Image = CType(resources.GetObject("Peak9PictureBox.Image"), System.Drawing.Image)
        Me.Peak9PictureBox.Location = New System.Drawing.Point(246, 70)
        Me.Peak9PictureBox.Name = "Peak9PictureBox"
        Me.Peak9PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak9PictureBox.TabIndex = 43
        Me.Peak9PictureBox.TabStop = False
        Me.Peak9PictureBox.Visible = False
        '
        'Peak8PictureBox
        '
        Me.Peak8PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak8PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak8PictureBox.Image = CType(resources.GetObject("Peak8PictureBox.Image"), System.Drawing.Image)
        Me.Peak8PictureBox.Location = New System.Drawing.Point(221, 70)
        Me.Peak8PictureBox.Name = "Peak8PictureBox"
        Me.Peak8PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak8PictureBox.TabIndex = 42
        Me.Peak8PictureBox.TabStop = False
        Me.Peak8PictureBox.Visible = False
        '
        'Peak7PictureBox
        '
        Me.Peak7PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak7PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak7PictureBox.Image = CType(resources.GetObject("Peak7PictureBox.Image"), System.Drawing.Image)
        Me.Peak7PictureBox.Location = New System.Drawing.Point(196, 70)
        Me.Peak7PictureBox.Name = "Peak7PictureBox"
        Me.Peak7PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak7PictureBox.TabIndex = 41
        Me.Peak7PictureBox.TabStop = False
        Me.Peak7PictureBox.Visible = False
        '
        'Peak6PictureBox
        '
        Me.Peak6PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak6PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak6PictureBox.Image = CType(resources.GetObject("Peak6PictureBox.Image"), System.Drawing.Image)
        Me.Peak6PictureBox.Location = New System.Drawing.Point(171, 70)
        Me.Peak6PictureBox.Name = "Peak6PictureBox"
        Me.Peak6PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak6PictureBox.TabIndex = 40
        Me.Peak6PictureBox.TabStop = False
        Me.Peak6PictureBox.Visible = False
        '
        'Peak5PictureBox
        '
        Me.Peak5PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak5PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak5PictureBox.Image = CType(resources.GetObject("Peak5PictureBox.Image"), System.Drawing.Image)
        Me.Peak5PictureBox.Location = New System.Drawing.Point(146, 70)
        Me.Peak5PictureBox.Name = "Peak5PictureBox"
        Me.Peak5PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak5PictureBox.TabIndex = 39
        Me.Peak5PictureBox.TabStop = False
        Me.Peak5PictureBox.Visible = False
        '
        'Peak4PictureBox
        '
        Me.Peak4PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak4PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak4PictureBox.Image = CType(resources.GetObject("Peak4PictureBox.Image"), System.Drawing.Image)
        Me.Peak4PictureBox.Location = New System.Drawing.Point(121, 70)
        Me.Peak4PictureBox.Name = "Peak4PictureBox"
        Me.Peak4PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak4PictureBox.TabIndex = 38
        Me.Peak4PictureBox.TabStop = False
        Me.Peak4PictureBox.Visible = False
        '
        'Peak3PictureBox
        '
        Me.Peak3PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak3PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak3PictureBox.Image = CType(resources.GetObject("Peak3PictureBox.Image"), System.Drawing.Image)
        Me.Peak3PictureBox.Location = New System.Drawing.Point(96, 72)
        Me.Peak3PictureBox.Name = "Peak3PictureBox"
        Me.Peak3PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak3PictureBox.TabIndex = 37
        Me.Peak3PictureBox.TabStop = False
        Me.Peak3PictureBox.Visible = False
        '
        'Peak2PictureBox
        '
        Me.Peak2PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak2PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak2PictureBox.Image = CType(resources.GetObject("Peak2PictureBox.Image"), System.Drawing.Image)
        Me.Peak2PictureBox.Location = New System.Drawing.Point(71, 70)
        Me.Peak2PictureBox.Name = "Peak2PictureBox"
        Me.Peak2PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak2PictureBox.TabIndex = 36
        Me.Peak2PictureBox.TabStop = False
        Me.Peak2PictureBox.Visible = False
        '
        'ReadTraceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1270, 640)
        Me.Controls.Add(Me.TracePictureBox)
        Me.Controls.Add(Me.RTFFileRichTextBox)
        Me.Controls.Add(Me.ModeNameLabel)
        Me.Controls.Add(Me.IntervalX2PictureBox)
        Me.Controls.Add(Me.IntervalX1PictureBox)
        Me.Controls.Add(Me.Peak1PictureBox)
        Me.Controls.Add(Me.Peak20PictureBox)
        Me.Controls.Add(Me.Peak19PictureBox)
        Me.Controls.Add(Me.Peak17PictureBox)
        Me.Controls.Add(Me.Peak18PictureBox)
        Me.Controls.Add(Me.Peak16PictureBox)
        Me.Controls.Add(Me.Peak15PictureBox)
        Me.Controls.Add(Me.Peak14PictureBox)
        Me.Controls.Add(Me.Peak13PictureBox)
        Me.Controls.Add(Me.Peak12PictureBox)
        Me.Controls.Add(Me.Peak11PictureBox)
        Me.Controls.Add(Me.Peak10PictureBox)
        Me.Controls.Add(Me.Peak9PictureBox)
        Me.Controls.Add(Me.Peak8PictureBox)
        Me.Controls.Add(Me.Peak7PictureBox)
        Me.Controls.Add(Me.Peak6PictureBox)
        Me.Controls.Add(Me.Peak5PictureBox)
        Me.Controls.Add(Me.Peak4PictureBox)
        Me.Controls.Add(Me.Peak3PictureBox)
        Me.Controls.Add(Me.Peak2PictureBox)
        Me.Controls.Add(Me.ReadTraceToolStrip)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.SettingTabControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ReadTraceForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ELREREL Series"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SettingGroupBox.ResumeLayout(False)
        Me.WirelessGroupBox.ResumeLayout(False)
        Me.WirelessGroupBox.PerformLayout()
        Me.SetTabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.ThresholdNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarginAddNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.FileListMenuStrip2.ResumeLayout(False)
        Me.FileListMenuStrip2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.FileListMenuStrip1.ResumeLayout(False)
        Me.FileListMenuStrip1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TitleGroupBox.ResumeLayout(False)
        Me.TitleGroupBox.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.SettingTabControl.ResumeLayout(False)
        Me.SettingTabPage1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ReadTraceToolStrip.ResumeLayout(False)
        Me.ReadTraceToolStrip.PerformLayout()
        Me.DevicenameGroupBox.ResumeLayout(False)
        Me.DevicenameGroupBox.PerformLayout()
        Me.PeakGroupBox.ResumeLayout(False)
        Me.ProbeFactorGroupBox.ResumeLayout(False)
        Me.ProbeFactorTableGroupBox.ResumeLayout(False)
        CType(Me.ProbeFactorDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PreampFactorGroupBox.ResumeLayout(False)
        Me.PreampFactorTableGroupBox.ResumeLayout(False)
        CType(Me.PreampFactorDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CableLossGroupBox.ResumeLayout(False)
        Me.CableLossTableGroupBox.ResumeLayout(False)
        CType(Me.CableLossDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PeakTableSortGroupBox.ResumeLayout(False)
        Me.PeakTableSortGroupBox.PerformLayout()
        Me.EditPeakSearchGroupBox.ResumeLayout(False)
        Me.EditPeakSearchGroupBox.PerformLayout()
        Me.EditPeakTableGroupBox.ResumeLayout(False)
        Me.EditPeakTableGroupBox.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.CapturingGroupBox.ResumeLayout(False)
        CType(Me.IntervalPinkPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainScalePicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TracePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntervalX2PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntervalX1PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak1PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak20PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak19PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak17PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak18PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak16PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak15PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak14PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak13PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak12PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak11PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak10PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak9PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak8PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak7PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak6PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak5PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak4PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak3PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peak2PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
