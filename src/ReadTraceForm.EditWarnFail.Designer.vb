Partial Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()

        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit8Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit7Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit6Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit5Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit4Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit3Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit2Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit1Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver20Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver19Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver18Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver17Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver16Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver15Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver14Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver13Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver12Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver11Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver10Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver9Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver8Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver7Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver6Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver5Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver4Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver3Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver2Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver1Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel20Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel19Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel18Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel17Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel16Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel15Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel14Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel13Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel12Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel11Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel10Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel9Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel8Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel7Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel6Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel5Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel4Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel3Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel2Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel1Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label357)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label358)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label359)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label360)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label361)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label362)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label363)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label364)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label365)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label366)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label367)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label368)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label369)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label370)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label371)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label372)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label373)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label374)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label375)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label376)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label377)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label378)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label379)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label380)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label381)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label382)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label383)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label384)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label385)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label386)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label387)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label388)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label389)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label390)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label391)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label392)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label393)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning1Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail1Label)
        Me.EditPeakTableGroupBox.Location = New System.Drawing.Point(391, 52)
        Me.EditPeakTableGroupBox.Name = "EditPeakTableGroupBox"
        Me.EditPeakTableGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.EditPeakTableGroupBox.Size = New System.Drawing.Size(590, 508)
        Me.EditPeakTableGroupBox.TabIndex = 34
        Me.EditPeakTableGroupBox.TabStop = False
        Me.EditPeakTableGroupBox.Visible = False
        '
        'EditWarning20Label
        '
        Me.EditWarning20Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning20Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning20Label.Location = New System.Drawing.Point(536, 462)
        Me.EditWarning20Label.Name = "EditWarning20Label"
        Me.EditWarning20Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning20Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning20Label.TabIndex = 256
        Me.EditWarning20Label.Text = "Warning"
        Me.EditWarning20Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning19Label
        '
        Me.EditWarning19Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning19Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning19Label.Location = New System.Drawing.Point(536, 442)
        Me.EditWarning19Label.Name = "EditWarning19Label"
        Me.EditWarning19Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning19Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning19Label.TabIndex = 255
        Me.EditWarning19Label.Text = "Warning"
        Me.EditWarning19Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning18Label
        '
        Me.EditWarning18Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning18Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning18Label.Location = New System.Drawing.Point(536, 422)
        Me.EditWarning18Label.Name = "EditWarning18Label"
        Me.EditWarning18Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning18Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning18Label.TabIndex = 254
        Me.EditWarning18Label.Text = "Warning"
        Me.EditWarning18Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning17Label
        '
        Me.EditWarning17Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning17Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning17Label.Location = New System.Drawing.Point(536, 402)
        Me.EditWarning17Label.Name = "EditWarning17Label"
        Me.EditWarning17Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning17Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning17Label.TabIndex = 253
        Me.EditWarning17Label.Text = "Warning"
        Me.EditWarning17Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning16Label
        '
        Me.EditWarning16Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning16Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning16Label.Location = New System.Drawing.Point(536, 382)
        Me.EditWarning16Label.Name = "EditWarning16Label"
        Me.EditWarning16Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning16Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning16Label.TabIndex = 252
        Me.EditWarning16Label.Text = "Warning"
        Me.EditWarning16Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning15Label
        '
        Me.EditWarning15Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning15Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning15Label.Location = New System.Drawing.Point(536, 362)
        Me.EditWarning15Label.Name = "EditWarning15Label"
        Me.EditWarning15Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning15Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning15Label.TabIndex = 251
        Me.EditWarning15Label.Text = "Warning"
        Me.EditWarning15Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning14Label
        '
        Me.EditWarning14Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning14Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning14Label.Location = New System.Drawing.Point(536, 342)
        Me.EditWarning14Label.Name = "EditWarning14Label"
        Me.EditWarning14Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning14Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning14Label.TabIndex = 250
        Me.EditWarning14Label.Text = "Warning"
        Me.EditWarning14Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning13Label
        '
        Me.EditWarning13Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning13Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning13Label.Location = New System.Drawing.Point(536, 322)
        Me.EditWarning13Label.Name = "EditWarning13Label"
        Me.EditWarning13Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning13Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning13Label.TabIndex = 249
        Me.EditWarning13Label.Text = "Warning"
        Me.EditWarning13Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning12Label
        '
        Me.EditWarning12Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning12Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning12Label.Location = New System.Drawing.Point(536, 302)
        Me.EditWarning12Label.Name = "EditWarning12Label"
        Me.EditWarning12Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning12Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning12Label.TabIndex = 248
        Me.EditWarning12Label.Text = "Warning"
        Me.EditWarning12Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning11Label
        '
        Me.EditWarning11Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning11Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning11Label.Location = New System.Drawing.Point(536, 282)
        Me.EditWarning11Label.Name = "EditWarning11Label"
        Me.EditWarning11Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning11Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning11Label.TabIndex = 247
        Me.EditWarning11Label.Text = "Warning"
        Me.EditWarning11Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning10Label
        '
        Me.EditWarning10Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning10Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning10Label.Location = New System.Drawing.Point(536, 262)
        Me.EditWarning10Label.Name = "EditWarning10Label"
        Me.EditWarning10Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning10Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning10Label.TabIndex = 246
        Me.EditWarning10Label.Text = "Warning"
        Me.EditWarning10Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning9Label
        '
        Me.EditWarning9Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning9Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning9Label.Location = New System.Drawing.Point(536, 241)
        Me.EditWarning9Label.Name = "EditWarning9Label"
        Me.EditWarning9Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning9Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning9Label.TabIndex = 245
        Me.EditWarning9Label.Text = "Warning"
        Me.EditWarning9Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning8Label
        '
        Me.EditWarning8Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning8Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning8Label.Location = New System.Drawing.Point(536, 222)
        Me.EditWarning8Label.Name = "EditWarning8Label"
        Me.EditWarning8Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning8Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning8Label.TabIndex = 244
        Me.EditWarning8Label.Text = "Warning"
        Me.EditWarning8Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning7Label
        '
        Me.EditWarning7Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning7Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning7Label.Location = New System.Drawing.Point(536, 202)
        Me.EditWarning7Label.Name = "EditWarning7Label"
        Me.EditWarning7Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning7Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning7Label.TabIndex = 243
        Me.EditWarning7Label.Text = "Warning"
        Me.EditWarning7Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning6Label
        '
        Me.EditWarning6Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning6Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning6Label.Location = New System.Drawing.Point(536, 182)
        Me.EditWarning6Label.Name = "EditWarning6Label"
        Me.EditWarning6Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning6Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning6Label.TabIndex = 242
        Me.EditWarning6Label.Text = "Warning"
        Me.EditWarning6Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning5Label
        '
        Me.EditWarning5Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning5Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning5Label.Location = New System.Drawing.Point(536, 163)
        Me.EditWarning5Label.Name = "EditWarning5Label"
        Me.EditWarning5Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning5Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning5Label.TabIndex = 241
        Me.EditWarning5Label.Text = "Warning"
        Me.EditWarning5Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning4Label
        '
        Me.EditWarning4Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning4Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning4Label.Location = New System.Drawing.Point(536, 142)
        Me.EditWarning4Label.Name = "EditWarning4Label"
        Me.EditWarning4Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning4Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning4Label.TabIndex = 240
        Me.EditWarning4Label.Text = "Warning"
        Me.EditWarning4Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning3Label
        '
        Me.EditWarning3Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning3Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning3Label.Location = New System.Drawing.Point(536, 122)
        Me.EditWarning3Label.Name = "EditWarning3Label"
        Me.EditWarning3Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning3Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning3Label.TabIndex = 239
        Me.EditWarning3Label.Text = "Warning"
        Me.EditWarning3Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditWarning2Label
        '
        Me.EditWarning2Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning2Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning2Label.Location = New System.Drawing.Point(536, 102)
        Me.EditWarning2Label.Name = "EditWarning2Label"
        Me.EditWarning2Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning2Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning2Label.TabIndex = 238
        Me.EditWarning2Label.Text = "Warning"
        Me.EditWarning2Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail20Label
        '
        Me.EditFail20Label.BackColor = System.Drawing.Color.Red
        Me.EditFail20Label.ForeColor = System.Drawing.Color.White
        Me.EditFail20Label.Location = New System.Drawing.Point(546, 462)
        Me.EditFail20Label.Name = "EditFail20Label"
        Me.EditFail20Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail20Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail20Label.TabIndex = 236
        Me.EditFail20Label.Text = "FAIL"
        Me.EditFail20Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail19Label
        '
        Me.EditFail19Label.BackColor = System.Drawing.Color.Red
        Me.EditFail19Label.ForeColor = System.Drawing.Color.White
        Me.EditFail19Label.Location = New System.Drawing.Point(546, 442)
        Me.EditFail19Label.Name = "EditFail19Label"
        Me.EditFail19Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail19Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail19Label.TabIndex = 235
        Me.EditFail19Label.Text = "FAIL"
        Me.EditFail19Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail18Label
        '
        Me.EditFail18Label.BackColor = System.Drawing.Color.Red
        Me.EditFail18Label.ForeColor = System.Drawing.Color.White
        Me.EditFail18Label.Location = New System.Drawing.Point(546, 422)
        Me.EditFail18Label.Name = "EditFail18Label"
        Me.EditFail18Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail18Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail18Label.TabIndex = 234
        Me.EditFail18Label.Text = "FAIL"
        Me.EditFail18Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail17Label
        '
        Me.EditFail17Label.BackColor = System.Drawing.Color.Red
        Me.EditFail17Label.ForeColor = System.Drawing.Color.White
        Me.EditFail17Label.Location = New System.Drawing.Point(546, 402)
        Me.EditFail17Label.Name = "EditFail17Label"
        Me.EditFail17Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail17Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail17Label.TabIndex = 233
        Me.EditFail17Label.Text = "FAIL"
        Me.EditFail17Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail16Label
        '
        Me.EditFail16Label.BackColor = System.Drawing.Color.Red
        Me.EditFail16Label.ForeColor = System.Drawing.Color.White
        Me.EditFail16Label.Location = New System.Drawing.Point(546, 382)
        Me.EditFail16Label.Name = "EditFail16Label"
        Me.EditFail16Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail16Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail16Label.TabIndex = 232
        Me.EditFail16Label.Text = "FAIL"
        Me.EditFail16Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail15Label
        '
        Me.EditFail15Label.BackColor = System.Drawing.Color.Red
        Me.EditFail15Label.ForeColor = System.Drawing.Color.White
        Me.EditFail15Label.Location = New System.Drawing.Point(546, 362)
        Me.EditFail15Label.Name = "EditFail15Label"
        Me.EditFail15Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail15Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail15Label.TabIndex = 231
        Me.EditFail15Label.Text = "FAIL"
        Me.EditFail15Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail14Label
        '
        Me.EditFail14Label.BackColor = System.Drawing.Color.Red
        Me.EditFail14Label.ForeColor = System.Drawing.Color.White
        Me.EditFail14Label.Location = New System.Drawing.Point(546, 342)
        Me.EditFail14Label.Name = "EditFail14Label"
        Me.EditFail14Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail14Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail14Label.TabIndex = 230
        Me.EditFail14Label.Text = "FAIL"
        Me.EditFail14Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail13Label
        '
        Me.EditFail13Label.BackColor = System.Drawing.Color.Red
        Me.EditFail13Label.ForeColor = System.Drawing.Color.White
        Me.EditFail13Label.Location = New System.Drawing.Point(546, 322)
        Me.EditFail13Label.Name = "EditFail13Label"
        Me.EditFail13Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail13Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail13Label.TabIndex = 229
        Me.EditFail13Label.Text = "FAIL"
        Me.EditFail13Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail12Label
        '
        Me.EditFail12Label.BackColor = System.Drawing.Color.Red
        Me.EditFail12Label.ForeColor = System.Drawing.Color.White
        Me.EditFail12Label.Location = New System.Drawing.Point(546, 302)
        Me.EditFail12Label.Name = "EditFail12Label"
        Me.EditFail12Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail12Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail12Label.TabIndex = 228
        Me.EditFail12Label.Text = "FAIL"
        Me.EditFail12Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail11Label
        '
        Me.EditFail11Label.BackColor = System.Drawing.Color.Red
        Me.EditFail11Label.ForeColor = System.Drawing.Color.White
        Me.EditFail11Label.Location = New System.Drawing.Point(546, 282)
        Me.EditFail11Label.Name = "EditFail11Label"
        Me.EditFail11Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail11Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail11Label.TabIndex = 227
        Me.EditFail11Label.Text = "FAIL"
        Me.EditFail11Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail10Label
        '
        Me.EditFail10Label.BackColor = System.Drawing.Color.Red
        Me.EditFail10Label.ForeColor = System.Drawing.Color.White
        Me.EditFail10Label.Location = New System.Drawing.Point(546, 262)
        Me.EditFail10Label.Name = "EditFail10Label"
        Me.EditFail10Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail10Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail10Label.TabIndex = 226
        Me.EditFail10Label.Text = "FAIL"
        Me.EditFail10Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail9Label
        '
        Me.EditFail9Label.BackColor = System.Drawing.Color.Red
        Me.EditFail9Label.ForeColor = System.Drawing.Color.White
        Me.EditFail9Label.Location = New System.Drawing.Point(546, 241)
        Me.EditFail9Label.Name = "EditFail9Label"
        Me.EditFail9Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail9Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail9Label.TabIndex = 225
        Me.EditFail9Label.Text = "FAIL"
        Me.EditFail9Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail8Label
        '
        Me.EditFail8Label.BackColor = System.Drawing.Color.Red
        Me.EditFail8Label.ForeColor = System.Drawing.Color.White
        Me.EditFail8Label.Location = New System.Drawing.Point(546, 222)
        Me.EditFail8Label.Name = "EditFail8Label"
        Me.EditFail8Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail8Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail8Label.TabIndex = 224
        Me.EditFail8Label.Text = "FAIL"
        Me.EditFail8Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail7Label
        '
        Me.EditFail7Label.BackColor = System.Drawing.Color.Red
        Me.EditFail7Label.ForeColor = System.Drawing.Color.White
        Me.EditFail7Label.Location = New System.Drawing.Point(546, 202)
        Me.EditFail7Label.Name = "EditFail7Label"
        Me.EditFail7Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail7Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail7Label.TabIndex = 223
        Me.EditFail7Label.Text = "FAIL"
        Me.EditFail7Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail6Label
        '
        Me.EditFail6Label.BackColor = System.Drawing.Color.Red
        Me.EditFail6Label.ForeColor = System.Drawing.Color.White
        Me.EditFail6Label.Location = New System.Drawing.Point(546, 182)
        Me.EditFail6Label.Name = "EditFail6Label"
        Me.EditFail6Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail6Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail6Label.TabIndex = 222
        Me.EditFail6Label.Text = "FAIL"
        Me.EditFail6Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail5Label
        '
        Me.EditFail5Label.BackColor = System.Drawing.Color.Red
        Me.EditFail5Label.ForeColor = System.Drawing.Color.White
        Me.EditFail5Label.Location = New System.Drawing.Point(546, 163)
        Me.EditFail5Label.Name = "EditFail5Label"
        Me.EditFail5Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail5Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail5Label.TabIndex = 221
        Me.EditFail5Label.Text = "FAIL"
        Me.EditFail5Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail4Label
        '
        Me.EditFail4Label.BackColor = System.Drawing.Color.Red
        Me.EditFail4Label.ForeColor = System.Drawing.Color.White
        Me.EditFail4Label.Location = New System.Drawing.Point(546, 142)
        Me.EditFail4Label.Name = "EditFail4Label"
        Me.EditFail4Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail4Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail4Label.TabIndex = 220
        Me.EditFail4Label.Text = "FAIL"
        Me.EditFail4Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail3Label
        '
        Me.EditFail3Label.BackColor = System.Drawing.Color.Red
        Me.EditFail3Label.ForeColor = System.Drawing.Color.White
        Me.EditFail3Label.Location = New System.Drawing.Point(546, 122)
        Me.EditFail3Label.Name = "EditFail3Label"
        Me.EditFail3Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail3Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail3Label.TabIndex = 219
        Me.EditFail3Label.Text = "FAIL"
        Me.EditFail3Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail2Label
        '
        Me.EditFail2Label.BackColor = System.Drawing.Color.Red
        Me.EditFail2Label.ForeColor = System.Drawing.Color.White
        Me.EditFail2Label.Location = New System.Drawing.Point(546, 102)
        Me.EditFail2Label.Name = "EditFail2Label"
        Me.EditFail2Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail2Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail2Label.TabIndex = 218
        Me.EditFail2Label.Text = "FAIL"
        Me.EditFail2Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFreq20TextBox
        '
        Me.EditFreq20TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq20", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq20TextBox.Location = New System.Drawing.Point(29, 459)
        Me.EditFreq20TextBox.MaxLength = 11
        Me.EditFreq20TextBox.Name = "EditFreq20TextBox"
        Me.EditFreq20TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq20TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq20TextBox.TabIndex = 216
        Me.EditFreq20TextBox.Text = My.MySettings.Default.editfreq20
        '
        'EditFreq19TextBox
        '
        Me.EditFreq19TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq19", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq19TextBox.Location = New System.Drawing.Point(29, 439)
        Me.EditFreq19TextBox.MaxLength = 11
        Me.EditFreq19TextBox.Name = "EditFreq19TextBox"
        Me.EditFreq19TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq19TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq19TextBox.TabIndex = 215
        Me.EditFreq19TextBox.Text = My.MySettings.Default.editfreq19
        '
        'EditFreq18TextBox
        '
        Me.EditFreq18TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq18", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq18TextBox.Location = New System.Drawing.Point(29, 419)
        Me.EditFreq18TextBox.MaxLength = 11
        Me.EditFreq18TextBox.Name = "EditFreq18TextBox"
        Me.EditFreq18TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq18TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq18TextBox.TabIndex = 214
        Me.EditFreq18TextBox.Text = My.MySettings.Default.editfreq18
        '
        'EditFreq17TextBox
        '
        Me.EditFreq17TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq17", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq17TextBox.Location = New System.Drawing.Point(29, 399)
        Me.EditFreq17TextBox.MaxLength = 11
        Me.EditFreq17TextBox.Name = "EditFreq17TextBox"
        Me.EditFreq17TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq17TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq17TextBox.TabIndex = 213
        Me.EditFreq17TextBox.Text = My.MySettings.Default.editfreq17
        '
        'EditFreq16TextBox
        '
        Me.EditFreq16TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq16", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq16TextBox.Location = New System.Drawing.Point(29, 379)
        Me.EditFreq16TextBox.MaxLength = 11
        Me.EditFreq16TextBox.Name = "EditFreq16TextBox"
        Me.EditFreq16TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq16TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq16TextBox.TabIndex = 212
        Me.EditFreq16TextBox.Text = My.MySettings.Default.editfreq16
        '
        'EditFreq15TextBox
        '
        Me.EditFreq15TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq15", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq15TextBox.Location = New System.Drawing.Point(29, 359)
        Me.EditFreq15TextBox.MaxLength = 11
        Me.EditFreq15TextBox.Name = "EditFreq15TextBox"
        Me.EditFreq15TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq15TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq15TextBox.TabIndex = 211
        Me.EditFreq15TextBox.Text = My.MySettings.Default.editfreq15
        '
        'EditFreq14TextBox
        '
        Me.EditFreq14TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq14", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq14TextBox.Location = New System.Drawing.Point(29, 339)
        Me.EditFreq14TextBox.MaxLength = 11
        Me.EditFreq14TextBox.Name = "EditFreq14TextBox"
        Me.EditFreq14TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq14TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq14TextBox.TabIndex = 210
        Me.EditFreq14TextBox.Text = My.MySettings.Default.editfreq14
        '
        'EditFreq13TextBox
        '
        Me.EditFreq13TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq13", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq13TextBox.Location = New System.Drawing.Point(29, 319)
        Me.EditFreq13TextBox.MaxLength = 11
        Me.EditFreq13TextBox.Name = "EditFreq13TextBox"
        Me.EditFreq13TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq13TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq13TextBox.TabIndex = 209
        Me.EditFreq13TextBox.Text = My.MySettings.Default.editfreq13
        '
        'EditFreq12TextBox
        '
        Me.EditFreq12TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq12", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq12TextBox.Location = New System.Drawing.Point(29, 299)
        Me.EditFreq12TextBox.MaxLength = 11
        Me.EditFreq12TextBox.Name = "EditFreq12TextBox"
        Me.EditFreq12TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq12TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq12TextBox.TabIndex = 208
        Me.EditFreq12TextBox.Text = My.MySettings.Default.editfreq12
        '
        'EditFreq11TextBox
        '
        Me.EditFreq11TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq11", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq11TextBox.Location = New System.Drawing.Point(29, 279)
        Me.EditFreq11TextBox.MaxLength = 11
        Me.EditFreq11TextBox.Name = "EditFreq11TextBox"
        Me.EditFreq11TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq11TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq11TextBox.TabIndex = 207
        Me.EditFreq11TextBox.Text = My.MySettings.Default.editfreq11
        '
        'EditFreq10TextBox
        '
        Me.EditFreq10TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq10", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq10TextBox.Location = New System.Drawing.Point(29, 259)
        Me.EditFreq10TextBox.MaxLength = 11
        Me.EditFreq10TextBox.Name = "EditFreq10TextBox"
        Me.EditFreq10TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq10TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq10TextBox.TabIndex = 206
        Me.EditFreq10TextBox.Text = My.MySettings.Default.editfreq10
        '
        'EditFreq9TextBox
        '
        Me.EditFreq9TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq9", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq9TextBox.Location = New System.Drawing.Point(29, 239)
        Me.EditFreq9TextBox.MaxLength = 11
        Me.EditFreq9TextBox.Name = "EditFreq9TextBox"
        Me.EditFreq9TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq9TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq9TextBox.TabIndex = 205
        Me.EditFreq9TextBox.Text = My.MySettings.Default.editfreq9
        '
        'EditFreq8TextBox
        '
        Me.EditFreq8TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq8", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq8TextBox.Location = New System.Drawing.Point(29, 219)
        Me.EditFreq8TextBox.MaxLength = 11
        Me.EditFreq8TextBox.Name = "EditFreq8TextBox"
        Me.EditFreq8TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq8TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq8TextBox.TabIndex = 204
        Me.EditFreq8TextBox.Text = My.MySettings.Default.editfreq8
        '
        'EditFreq7TextBox
        '
        Me.EditFreq7TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq7", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq7TextBox.Location = New System.Drawing.Point(29, 199)
        Me.EditFreq7TextBox.MaxLength = 11
        Me.EditFreq7TextBox.Name = "EditFreq7TextBox"
        Me.EditFreq7TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq7TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq7TextBox.TabIndex = 203
        Me.EditFreq7TextBox.Text = My.MySettings.Default.editfreq7
        '
        'EditFreq6TextBox
        '
        Me.EditFreq6TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq6", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq6TextBox.Location = New System.Drawing.Point(29, 179)
        Me.EditFreq6TextBox.MaxLength = 11
        Me.EditFreq6TextBox.Name = "EditFreq6TextBox"
        Me.EditFreq6TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq6TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq6TextBox.TabIndex = 202
        Me.EditFreq6TextBox.Text = My.MySettings.Default.editfreq6
        '
        'EditFreq5TextBox
        '
        Me.EditFreq5TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq5", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq5TextBox.Location = New System.Drawing.Point(29, 159)
        Me.EditFreq5TextBox.MaxLength = 11
        Me.EditFreq5TextBox.Name = "EditFreq5TextBox"
        Me.EditFreq5TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq5TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq5TextBox.TabIndex = 201
        Me.EditFreq5TextBox.Text = My.MySettings.Default.editfreq5
        '
        'EditFreq4TextBox
        '
        Me.EditFreq4TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq4TextBox.Location = New System.Drawing.Point(29, 139)
        Me.EditFreq4TextBox.MaxLength = 11
        Me.EditFreq4TextBox.Name = "EditFreq4TextBox"
        Me.EditFreq4TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq4TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq4TextBox.TabIndex = 200
        Me.EditFreq4TextBox.Text = My.MySettings.Default.editfreq4
        '
        'EditFreq3TextBox
        '
        Me.EditFreq3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq3TextBox.Location = New System.Drawing.Point(29, 119)
        Me.EditFreq3TextBox.MaxLength = 11
        Me.EditFreq3TextBox.Name = "EditFreq3TextBox"
        Me.EditFreq3TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq3TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq3TextBox.TabIndex = 199
        Me.EditFreq3TextBox.Text = My.MySettings.Default.editfreq3
        '
        'EditFreq2TextBox
        '
        Me.EditFreq2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq2TextBox.Location = New System.Drawing.Point(29, 99)
        Me.EditFreq2TextBox.MaxLength = 11
        Me.EditFreq2TextBox.Name = "EditFreq2TextBox"
        Me.EditFreq2TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq2TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq2TextBox.TabIndex = 198
        Me.EditFreq2TextBox.Text = My.MySettings.Default.editfreq2
        '
        'EditFreq1TextBox
        '
        Me.EditFreq1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq1TextBox.Location = New System.Drawing.Point(29, 79)
        Me.EditFreq1TextBox.MaxLength = 11
        Me.EditFreq1TextBox.Name = "EditFreq1TextBox"
        Me.EditFreq1TextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFreq1TextBox.Size = New System.Drawing.Size(72, 22)
        Me.EditFreq1TextBox.TabIndex = 197
        Me.EditFreq1TextBox.Text = My.MySettings.Default.editfreq1
        '
        'EditReadPeak20PreampLabel
        '
        Me.EditReadPeak20PreampLabel.Location = New System.Drawing.Point(492, 462)
        Me.EditReadPeak20PreampLabel.Name = "EditReadPeak20PreampLabel"
        Me.EditReadPeak20PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak20PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak20PreampLabel.TabIndex = 196
        Me.EditReadPeak20PreampLabel.Text = "--"
        Me.EditReadPeak20PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak19PreampLabel
        '
        Me.EditReadPeak19PreampLabel.Location = New System.Drawing.Point(492, 442)
        Me.EditReadPeak19PreampLabel.Name = "EditReadPeak19PreampLabel"
        Me.EditReadPeak19PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak19PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak19PreampLabel.TabIndex = 195
        Me.EditReadPeak19PreampLabel.Text = "--"
        Me.EditReadPeak19PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak18PreampLabel
        '
        Me.EditReadPeak18PreampLabel.Location = New System.Drawing.Point(492, 422)
        Me.EditReadPeak18PreampLabel.Name = "EditReadPeak18PreampLabel"
        Me.EditReadPeak18PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak18PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak18PreampLabel.TabIndex = 194
        Me.EditReadPeak18PreampLabel.Text = "--"
        Me.EditReadPeak18PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak17PreampLabel
        '
        Me.EditReadPeak17PreampLabel.Location = New System.Drawing.Point(492, 402)
        Me.EditReadPeak17PreampLabel.Name = "EditReadPeak17PreampLabel"
        Me.EditReadPeak17PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak17PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak17PreampLabel.TabIndex = 193
        Me.EditReadPeak17PreampLabel.Text = "--"
        Me.EditReadPeak17PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak16PreampLabel
        '
        Me.EditReadPeak16PreampLabel.Location = New System.Drawing.Point(492, 382)
        Me.EditReadPeak16PreampLabel.Name = "EditReadPeak16PreampLabel"
        Me.EditReadPeak16PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak16PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak16PreampLabel.TabIndex = 192
        Me.EditReadPeak16PreampLabel.Text = "--"
        Me.EditReadPeak16PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak15PreampLabel
        '
        Me.EditReadPeak15PreampLabel.Location = New System.Drawing.Point(492, 362)
        Me.EditReadPeak15PreampLabel.Name = "EditReadPeak15PreampLabel"
        Me.EditReadPeak15PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak15PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak15PreampLabel.TabIndex = 191
        Me.EditReadPeak15PreampLabel.Text = "--"
        Me.EditReadPeak15PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak14PreampLabel
        '
        Me.EditReadPeak14PreampLabel.Location = New System.Drawing.Point(492, 342)
        Me.EditReadPeak14PreampLabel.Name = "EditReadPeak14PreampLabel"
        Me.EditReadPeak14PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak14PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak14PreampLabel.TabIndex = 190
        Me.EditReadPeak14PreampLabel.Text = "--"
        Me.EditReadPeak14PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak13PreampLabel
        '
        Me.EditReadPeak13PreampLabel.Location = New System.Drawing.Point(492, 322)
        Me.EditReadPeak13PreampLabel.Name = "EditReadPeak13PreampLabel"
        Me.EditReadPeak13PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak13PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak13PreampLabel.TabIndex = 189
        Me.EditReadPeak13PreampLabel.Text = "--"
        Me.EditReadPeak13PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak12PreampLabel
        '
        Me.EditReadPeak12PreampLabel.Location = New System.Drawing.Point(492, 302)
        Me.EditReadPeak12PreampLabel.Name = "EditReadPeak12PreampLabel"
        Me.EditReadPeak12PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak12PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak12PreampLabel.TabIndex = 188
        Me.EditReadPeak12PreampLabel.Text = "--"
        Me.EditReadPeak12PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak11PreampLabel
        '
        Me.EditReadPeak11PreampLabel.Location = New System.Drawing.Point(492, 282)
        Me.EditReadPeak11PreampLabel.Name = "EditReadPeak11PreampLabel"
        Me.EditReadPeak11PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak11PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak11PreampLabel.TabIndex = 187
        Me.EditReadPeak11PreampLabel.Text = "--"
        Me.EditReadPeak11PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak10PreampLabel
        '
        Me.EditReadPeak10PreampLabel.Location = New System.Drawing.Point(492, 262)
        Me.EditReadPeak10PreampLabel.Name = "EditReadPeak10PreampLabel"
        Me.EditReadPeak10PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak10PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak10PreampLabel.TabIndex = 186
        Me.EditReadPeak10PreampLabel.Text = "--"
        Me.EditReadPeak10PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak9PreampLabel
        '
        Me.EditReadPeak9PreampLabel.Location = New System.Drawing.Point(492, 241)
        Me.EditReadPeak9PreampLabel.Name = "EditReadPeak9PreampLabel"
        Me.EditReadPeak9PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak9PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak9PreampLabel.TabIndex = 185
        Me.EditReadPeak9PreampLabel.Text = "--"
        Me.EditReadPeak9PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak8PreampLabel
        '
        Me.EditReadPeak8PreampLabel.Location = New System.Drawing.Point(492, 222)
        Me.EditReadPeak8PreampLabel.Name = "EditReadPeak8PreampLabel"
        Me.EditReadPeak8PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak8PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak8PreampLabel.TabIndex = 184
        Me.EditReadPeak8PreampLabel.Text = "--"
        Me.EditReadPeak8PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak7PreampLabel
        '
        Me.EditReadPeak7PreampLabel.Location = New System.Drawing.Point(492, 202)
        Me.EditReadPeak7PreampLabel.Name = "EditReadPeak7PreampLabel"
        Me.EditReadPeak7PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak7PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak7PreampLabel.TabIndex = 183
        Me.EditReadPeak7PreampLabel.Text = "--"
        Me.EditReadPeak7PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak6PreampLabel
        '
        Me.EditReadPeak6PreampLabel.Location = New System.Drawing.Point(492, 182)
        Me.EditReadPeak6PreampLabel.Name = "EditReadPeak6PreampLabel"
        Me.EditReadPeak6PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak6PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak6PreampLabel.TabIndex = 182
        Me.EditReadPeak6PreampLabel.Text = "--"
        Me.EditReadPeak6PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
    End Sub

End Class
