Partial Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReadTraceForm))
        '
        'PeakGroupBox
        '
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak16ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak15ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak14ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak13ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak12ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak11ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak10ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak9ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak8ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak7ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak6ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak5ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak4ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak3ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak2ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak1ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak20AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak19AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak18AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak17AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak16AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak15AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak14AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak13AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak12AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak11AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak10AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak9AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak8AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak7AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak6AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak5AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak4AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak3AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak2AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak1AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit20Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit19Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit18Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit17Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit16Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit15Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit14Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit13Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit12Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit11Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit10Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit9Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit8Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit7Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit6Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit5Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit4Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit3Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit2Label)
        Me.PeakGroupBox.Controls.Add(Me.Limit1Label)
        Me.PeakGroupBox.Controls.Add(Me.Over20Label)
        Me.PeakGroupBox.Controls.Add(Me.Over19Label)
        Me.PeakGroupBox.Controls.Add(Me.Over18Label)
        Me.PeakGroupBox.Controls.Add(Me.Over17Label)
        Me.PeakGroupBox.Controls.Add(Me.Over16Label)
        Me.PeakGroupBox.Controls.Add(Me.Over15Label)
        Me.PeakGroupBox.Controls.Add(Me.Over14Label)
        Me.PeakGroupBox.Controls.Add(Me.Over13Label)
        Me.PeakGroupBox.Controls.Add(Me.Over12Label)
        Me.PeakGroupBox.Controls.Add(Me.Over11Label)
        Me.PeakGroupBox.Controls.Add(Me.Over10Label)
        Me.PeakGroupBox.Controls.Add(Me.Over9Label)
        Me.PeakGroupBox.Controls.Add(Me.Over8Label)
        Me.PeakGroupBox.Controls.Add(Me.Over7Label)
        Me.PeakGroupBox.Controls.Add(Me.Over6Label)
        Me.PeakGroupBox.Controls.Add(Me.Over5Label)
        Me.PeakGroupBox.Controls.Add(Me.Over4Label)
        Me.PeakGroupBox.Controls.Add(Me.Over3Label)
        Me.PeakGroupBox.Controls.Add(Me.Over2Label)
        Me.PeakGroupBox.Controls.Add(Me.Peak20AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak19AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak18AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak17AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak16AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak15AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak14AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak13AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak12AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak11AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak10AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak9AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak8AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak7AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak6AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak5AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak4AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak3AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak2AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak1AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak20FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak19FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak18FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak17FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak16FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak15FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak14FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak13FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak12FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak11FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak10FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak9FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak8FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak7FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak6FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak5FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak4FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak3FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak2FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak1FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.Label57)
        Me.PeakGroupBox.Controls.Add(Me.Label56)
        Me.PeakGroupBox.Controls.Add(Me.Label55)
        Me.PeakGroupBox.Controls.Add(Me.Label54)
        Me.PeakGroupBox.Controls.Add(Me.Label53)
        Me.PeakGroupBox.Controls.Add(Me.Label52)
        Me.PeakGroupBox.Controls.Add(Me.Label51)
        Me.PeakGroupBox.Controls.Add(Me.Label50)
        Me.PeakGroupBox.Controls.Add(Me.Label49)
        Me.PeakGroupBox.Controls.Add(Me.Label48)
        Me.PeakGroupBox.Controls.Add(Me.Label47)
        Me.PeakGroupBox.Controls.Add(Me.Label46)
        Me.PeakGroupBox.Controls.Add(Me.Label45)
        Me.PeakGroupBox.Controls.Add(Me.Label44)
        Me.PeakGroupBox.Controls.Add(Me.Label43)
        Me.PeakGroupBox.Controls.Add(Me.Label42)
        Me.PeakGroupBox.Controls.Add(Me.Label41)
        Me.PeakGroupBox.Controls.Add(Me.Label40)
        Me.PeakGroupBox.Controls.Add(Me.Label39)
        Me.PeakGroupBox.Controls.Add(Me.Label38)
        Me.PeakGroupBox.Controls.Add(Me.Label37)
        Me.PeakGroupBox.Controls.Add(Me.Label36)
        Me.PeakGroupBox.Controls.Add(Me.Label35)
        Me.PeakGroupBox.Controls.Add(Me.Label34)
        Me.PeakGroupBox.Controls.Add(Me.Label33)
        Me.PeakGroupBox.Controls.Add(Me.Label32)
        Me.PeakGroupBox.Controls.Add(Me.Label31)
        Me.PeakGroupBox.Controls.Add(Me.Label30)
        Me.PeakGroupBox.Controls.Add(Me.Label29)
        Me.PeakGroupBox.Controls.Add(Me.Label28)
        Me.PeakGroupBox.Controls.Add(Me.Label27)
        Me.PeakGroupBox.Controls.Add(Me.Label26)
        Me.PeakGroupBox.Controls.Add(Me.Label25)
        Me.PeakGroupBox.Controls.Add(Me.Label24)
        Me.PeakGroupBox.Controls.Add(Me.Label23)
        Me.PeakGroupBox.Controls.Add(Me.Label22)
        Me.PeakGroupBox.Controls.Add(Me.Label21)
        Me.PeakGroupBox.Controls.Add(Me.Warning1Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail1Label)
        Me.PeakGroupBox.Location = New System.Drawing.Point(46, 54)
        Me.PeakGroupBox.Name = "PeakGroupBox"
        Me.PeakGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PeakGroupBox.Size = New System.Drawing.Size(590, 508)
        Me.PeakGroupBox.TabIndex = 28
        Me.PeakGroupBox.TabStop = False
        Me.PeakGroupBox.Visible = False
        '
        'ProbeFactorGroupBox
        '
        Me.ProbeFactorGroupBox.BackColor = System.Drawing.Color.DarkGray
        Me.ProbeFactorGroupBox.Controls.Add(Me.SaveProbeFactorButton)
        Me.ProbeFactorGroupBox.Controls.Add(Me.OpenProbeFactorButton)
        Me.ProbeFactorGroupBox.Controls.Add(Me.ProbeFactorTableGroupBox)
        Me.ProbeFactorGroupBox.Location = New System.Drawing.Point(174, 165)
        Me.ProbeFactorGroupBox.Name = "ProbeFactorGroupBox"
        Me.ProbeFactorGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProbeFactorGroupBox.Size = New System.Drawing.Size(382, 508)
        Me.ProbeFactorGroupBox.TabIndex = 217
        Me.ProbeFactorGroupBox.TabStop = False
        Me.ProbeFactorGroupBox.Text = "Probe Factor Setting"
        Me.ProbeFactorGroupBox.Visible = False
        '
        'SaveProbeFactorButton
        '
        Me.SaveProbeFactorButton.Image = CType(resources.GetObject("SaveProbeFactorButton.Image"), System.Drawing.Image)
        Me.SaveProbeFactorButton.Location = New System.Drawing.Point(325, 15)
        Me.SaveProbeFactorButton.Name = "SaveProbeFactorButton"
        Me.SaveProbeFactorButton.Size = New System.Drawing.Size(32, 32)
        Me.SaveProbeFactorButton.TabIndex = 3
        Me.SaveProbeFactorButton.UseVisualStyleBackColor = True
        '
        'OpenProbeFactorButton
        '
        Me.OpenProbeFactorButton.Image = CType(resources.GetObject("OpenProbeFactorButton.Image"), System.Drawing.Image)
        Me.OpenProbeFactorButton.Location = New System.Drawing.Point(280, 15)
        Me.OpenProbeFactorButton.Name = "OpenProbeFactorButton"
        Me.OpenProbeFactorButton.Size = New System.Drawing.Size(32, 32)
        Me.OpenProbeFactorButton.TabIndex = 2
        Me.OpenProbeFactorButton.UseVisualStyleBackColor = True
        '
        'ProbeFactorTableGroupBox
        '
        Me.ProbeFactorTableGroupBox.Controls.Add(Me.ProbeFactorDataGridView)
        Me.ProbeFactorTableGroupBox.Location = New System.Drawing.Point(15, 52)
        Me.ProbeFactorTableGroupBox.Name = "ProbeFactorTableGroupBox"
        Me.ProbeFactorTableGroupBox.Size = New System.Drawing.Size(350, 443)
        Me.ProbeFactorTableGroupBox.TabIndex = 1
        Me.ProbeFactorTableGroupBox.TabStop = False
        Me.ProbeFactorTableGroupBox.Text = "Probe Factor Table"
        '
        'ProbeFactorDataGridView
        '
        Me.ProbeFactorDataGridView.AllowUserToResizeColumns = False
        Me.ProbeFactorDataGridView.AllowUserToResizeRows = False
        Me.ProbeFactorDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.ProbeFactorDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.ProbeFactorDataGridView.BackgroundColor = System.Drawing.Color.DimGray
        Me.ProbeFactorDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ProbeFactorDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        Me.ProbeFactorDataGridView.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.ProbeFactorDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ProbeFactorDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FrequencyColumn, Me.AmplitudeColumn})
        Me.ProbeFactorDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProbeFactorDataGridView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.ProbeFactorDataGridView.GridColor = System.Drawing.SystemColors.Control
        Me.ProbeFactorDataGridView.Location = New System.Drawing.Point(3, 18)
        Me.ProbeFactorDataGridView.MultiSelect = False
        Me.ProbeFactorDataGridView.Name = "ProbeFactorDataGridView"
        Me.ProbeFactorDataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProbeFactorDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.ProbeFactorDataGridView.RowTemplate.Height = 24
        Me.ProbeFactorDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.ProbeFactorDataGridView.Size = New System.Drawing.Size(344, 422)
        Me.ProbeFactorDataGridView.TabIndex = 0
        '
        'FrequencyColumn
        '
        Me.FrequencyColumn.HeaderText = "Frequency(MHz)"
        Me.FrequencyColumn.MaxInputLength = 11
        Me.FrequencyColumn.Name = "FrequencyColumn"
        Me.FrequencyColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FrequencyColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AmplitudeColumn
        '
        Me.AmplitudeColumn.HeaderText = "Amplitude(dB/m)"
        Me.AmplitudeColumn.MaxInputLength = 6
        Me.AmplitudeColumn.Name = "AmplitudeColumn"
        Me.AmplitudeColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AmplitudeColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Over1Label
        '
        Me.Over1Label.Location = New System.Drawing.Point(177, 82)
        Me.Over1Label.Name = "Over1Label"
        Me.Over1Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over1Label.Size = New System.Drawing.Size(42, 12)
        Me.Over1Label.TabIndex = 277
        Me.Over1Label.Text = "--"
        Me.Over1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning20Label
        '
        Me.Warning20Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning20Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning20Label.Location = New System.Drawing.Point(535, 462)
        Me.Warning20Label.Name = "Warning20Label"
        Me.Warning20Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning20Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning20Label.TabIndex = 276
        Me.Warning20Label.Text = "Warning"
        Me.Warning20Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning19Label
        '
        Me.Warning19Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning19Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning19Label.Location = New System.Drawing.Point(535, 442)
        Me.Warning19Label.Name = "Warning19Label"
        Me.Warning19Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning19Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning19Label.TabIndex = 275
        Me.Warning19Label.Text = "Warning"
        Me.Warning19Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning18Label
        '
        Me.Warning18Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning18Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning18Label.Location = New System.Drawing.Point(535, 422)
        Me.Warning18Label.Name = "Warning18Label"
        Me.Warning18Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning18Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning18Label.TabIndex = 274
        Me.Warning18Label.Text = "Warning"
        Me.Warning18Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning17Label
        '
        Me.Warning17Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning17Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning17Label.Location = New System.Drawing.Point(535, 402)
        Me.Warning17Label.Name = "Warning17Label"
        Me.Warning17Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning17Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning17Label.TabIndex = 273
        Me.Warning17Label.Text = "Warning"
        Me.Warning17Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning16Label
        '
        Me.Warning16Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning16Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning16Label.Location = New System.Drawing.Point(535, 382)
        Me.Warning16Label.Name = "Warning16Label"
        Me.Warning16Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning16Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning16Label.TabIndex = 272
        Me.Warning16Label.Text = "Warning"
        Me.Warning16Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning15Label
        '
        Me.Warning15Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning15Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning15Label.Location = New System.Drawing.Point(535, 362)
        Me.Warning15Label.Name = "Warning15Label"
        Me.Warning15Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning15Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning15Label.TabIndex = 271
        Me.Warning15Label.Text = "Warning"
        Me.Warning15Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning14Label
        '
        Me.Warning14Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning14Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning14Label.Location = New System.Drawing.Point(535, 342)
        Me.Warning14Label.Name = "Warning14Label"
        Me.Warning14Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning14Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning14Label.TabIndex = 270
        Me.Warning14Label.Text = "Warning"
        Me.Warning14Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning13Label
        '
        Me.Warning13Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning13Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning13Label.Location = New System.Drawing.Point(535, 322)
        Me.Warning13Label.Name = "Warning13Label"
        Me.Warning13Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning13Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning13Label.TabIndex = 269
        Me.Warning13Label.Text = "Warning"
        Me.Warning13Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning12Label
        '
        Me.Warning12Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning12Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning12Label.Location = New System.Drawing.Point(535, 302)
        Me.Warning12Label.Name = "Warning12Label"
        Me.Warning12Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning12Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning12Label.TabIndex = 268
        Me.Warning12Label.Text = "Warning"
        Me.Warning12Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning11Label
        '
        Me.Warning11Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning11Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning11Label.Location = New System.Drawing.Point(535, 282)
        Me.Warning11Label.Name = "Warning11Label"
        Me.Warning11Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning11Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning11Label.TabIndex = 267
        Me.Warning11Label.Text = "Warning"
        Me.Warning11Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning10Label
        '
        Me.Warning10Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning10Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning10Label.Location = New System.Drawing.Point(535, 262)
        Me.Warning10Label.Name = "Warning10Label"
        Me.Warning10Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning10Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning10Label.TabIndex = 266
        Me.Warning10Label.Text = "Warning"
        Me.Warning10Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning9Label
        '
        Me.Warning9Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning9Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning9Label.Location = New System.Drawing.Point(535, 241)
        Me.Warning9Label.Name = "Warning9Label"
        Me.Warning9Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning9Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning9Label.TabIndex = 265
        Me.Warning9Label.Text = "Warning"
        Me.Warning9Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning8Label
        '
        Me.Warning8Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning8Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning8Label.Location = New System.Drawing.Point(535, 222)
        Me.Warning8Label.Name = "Warning8Label"
        Me.Warning8Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning8Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning8Label.TabIndex = 264
        Me.Warning8Label.Text = "Warning"
        Me.Warning8Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning7Label
        '
        Me.Warning7Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning7Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning7Label.Location = New System.Drawing.Point(535, 202)
        Me.Warning7Label.Name = "Warning7Label"
        Me.Warning7Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning7Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning7Label.TabIndex = 263
        Me.Warning7Label.Text = "Warning"
        Me.Warning7Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning6Label
        '
        Me.Warning6Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning6Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning6Label.Location = New System.Drawing.Point(535, 182)
        Me.Warning6Label.Name = "Warning6Label"
        Me.Warning6Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning6Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning6Label.TabIndex = 262
        Me.Warning6Label.Text = "Warning"
        Me.Warning6Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning5Label
        '
        Me.Warning5Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning5Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning5Label.Location = New System.Drawing.Point(535, 163)
        Me.Warning5Label.Name = "Warning5Label"
        Me.Warning5Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning5Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning5Label.TabIndex = 261
        Me.Warning5Label.Text = "Warning"
        Me.Warning5Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning4Label
        '
        Me.Warning4Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning4Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning4Label.Location = New System.Drawing.Point(535, 142)
        Me.Warning4Label.Name = "Warning4Label"
        Me.Warning4Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning4Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning4Label.TabIndex = 260
        Me.Warning4Label.Text = "Warning"
        Me.Warning4Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning3Label
        '
        Me.Warning3Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning3Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning3Label.Location = New System.Drawing.Point(535, 122)
        Me.Warning3Label.Name = "Warning3Label"
        Me.Warning3Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning3Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning3Label.TabIndex = 259
        Me.Warning3Label.Text = "Warning"
        Me.Warning3Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Warning2Label
        '
        Me.Warning2Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning2Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning2Label.Location = New System.Drawing.Point(535, 102)
        Me.Warning2Label.Name = "Warning2Label"
        Me.Warning2Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning2Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning2Label.TabIndex = 258
        Me.Warning2Label.Text = "Warning"
        Me.Warning2Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail20Label
        '
        Me.Fail20Label.BackColor = System.Drawing.Color.Red
        Me.Fail20Label.ForeColor = System.Drawing.Color.White
        Me.Fail20Label.Location = New System.Drawing.Point(545, 462)
        Me.Fail20Label.Name = "Fail20Label"
        Me.Fail20Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail20Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail20Label.TabIndex = 216
        Me.Fail20Label.Text = "FAIL"
        Me.Fail20Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail19Label
        '
        Me.Fail19Label.BackColor = System.Drawing.Color.Red
        Me.Fail19Label.ForeColor = System.Drawing.Color.White
        Me.Fail19Label.Location = New System.Drawing.Point(545, 442)
        Me.Fail19Label.Name = "Fail19Label"
        Me.Fail19Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail19Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail19Label.TabIndex = 215
        Me.Fail19Label.Text = "FAIL"
        Me.Fail19Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail18Label
        '
        Me.Fail18Label.BackColor = System.Drawing.Color.Red
        Me.Fail18Label.ForeColor = System.Drawing.Color.White
        Me.Fail18Label.Location = New System.Drawing.Point(545, 422)
        Me.Fail18Label.Name = "Fail18Label"
        Me.Fail18Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail18Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail18Label.TabIndex = 214
        Me.Fail18Label.Text = "FAIL"
        Me.Fail18Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail17Label
        '
        Me.Fail17Label.BackColor = System.Drawing.Color.Red
        Me.Fail17Label.ForeColor = System.Drawing.Color.White
        Me.Fail17Label.Location = New System.Drawing.Point(545, 402)
        Me.Fail17Label.Name = "Fail17Label"
        Me.Fail17Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail17Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail17Label.TabIndex = 213
        Me.Fail17Label.Text = "FAIL"
        Me.Fail17Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail16Label
        '
        Me.Fail16Label.BackColor = System.Drawing.Color.Red
        Me.Fail16Label.ForeColor = System.Drawing.Color.White
        Me.Fail16Label.Location = New System.Drawing.Point(545, 382)
        Me.Fail16Label.Name = "Fail16Label"
        Me.Fail16Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail16Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail16Label.TabIndex = 212
        Me.Fail16Label.Text = "FAIL"
        Me.Fail16Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail15Label
        '
        Me.Fail15Label.BackColor = System.Drawing.Color.Red
        Me.Fail15Label.ForeColor = System.Drawing.Color.White
        Me.Fail15Label.Location = New System.Drawing.Point(545, 362)
        Me.Fail15Label.Name = "Fail15Label"
        Me.Fail15Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail15Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail15Label.TabIndex = 211
        Me.Fail15Label.Text = "FAIL"
        Me.Fail15Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail14Label
        '
        Me.Fail14Label.BackColor = System.Drawing.Color.Red
        Me.Fail14Label.ForeColor = System.Drawing.Color.White
        Me.Fail14Label.Location = New System.Drawing.Point(545, 342)
        Me.Fail14Label.Name = "Fail14Label"
        Me.Fail14Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail14Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail14Label.TabIndex = 210
        Me.Fail14Label.Text = "FAIL"
        Me.Fail14Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail13Label
        '
        Me.Fail13Label.BackColor = System.Drawing.Color.Red
        Me.Fail13Label.ForeColor = System.Drawing.Color.White
        Me.Fail13Label.Location = New System.Drawing.Point(545, 322)
        Me.Fail13Label.Name = "Fail13Label"
        Me.Fail13Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail13Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail13Label.TabIndex = 209
        Me.Fail13Label.Text = "FAIL"
        Me.Fail13Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail12Label
        '
        Me.Fail12Label.BackColor = System.Drawing.Color.Red
        Me.Fail12Label.ForeColor = System.Drawing.Color.White
        Me.Fail12Label.Location = New System.Drawing.Point(545, 302)
        Me.Fail12Label.Name = "Fail12Label"
        Me.Fail12Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail12Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail12Label.TabIndex = 208
        Me.Fail12Label.Text = "FAIL"
        Me.Fail12Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail11Label
        '
        Me.Fail11Label.BackColor = System.Drawing.Color.Red
        Me.Fail11Label.ForeColor = System.Drawing.Color.White
        Me.Fail11Label.Location = New System.Drawing.Point(545, 282)
        Me.Fail11Label.Name = "Fail11Label"
        Me.Fail11Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail11Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail11Label.TabIndex = 207
        Me.Fail11Label.Text = "FAIL"
        Me.Fail11Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail10Label
        '
        Me.Fail10Label.BackColor = System.Drawing.Color.Red
        Me.Fail10Label.ForeColor = System.Drawing.Color.White
        Me.Fail10Label.Location = New System.Drawing.Point(545, 262)
        Me.Fail10Label.Name = "Fail10Label"
        Me.Fail10Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail10Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail10Label.TabIndex = 206
        Me.Fail10Label.Text = "FAIL"
        Me.Fail10Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail9Label
        '
        Me.Fail9Label.BackColor = System.Drawing.Color.Red
        Me.Fail9Label.ForeColor = System.Drawing.Color.White
        Me.Fail9Label.Location = New System.Drawing.Point(545, 241)
        Me.Fail9Label.Name = "Fail9Label"
        Me.Fail9Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail9Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail9Label.TabIndex = 205
        Me.Fail9Label.Text = "FAIL"
        Me.Fail9Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail8Label
        '
        Me.Fail8Label.BackColor = System.Drawing.Color.Red
        Me.Fail8Label.ForeColor = System.Drawing.Color.White
        Me.Fail8Label.Location = New System.Drawing.Point(545, 222)
        Me.Fail8Label.Name = "Fail8Label"
        Me.Fail8Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail8Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail8Label.TabIndex = 204
        Me.Fail8Label.Text = "FAIL"
        Me.Fail8Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail7Label
        '
        Me.Fail7Label.BackColor = System.Drawing.Color.Red
        Me.Fail7Label.ForeColor = System.Drawing.Color.White
        Me.Fail7Label.Location = New System.Drawing.Point(545, 202)
        Me.Fail7Label.Name = "Fail7Label"
        Me.Fail7Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail7Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail7Label.TabIndex = 203
        Me.Fail7Label.Text = "FAIL"
        Me.Fail7Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail6Label
        '
        Me.Fail6Label.BackColor = System.Drawing.Color.Red
        Me.Fail6Label.ForeColor = System.Drawing.Color.White
        Me.Fail6Label.Location = New System.Drawing.Point(545, 182)
        Me.Fail6Label.Name = "Fail6Label"
        Me.Fail6Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail6Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail6Label.TabIndex = 202
        Me.Fail6Label.Text = "FAIL"
        Me.Fail6Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail5Label
        '
        Me.Fail5Label.BackColor = System.Drawing.Color.Red
        Me.Fail5Label.ForeColor = System.Drawing.Color.White
        Me.Fail5Label.Location = New System.Drawing.Point(545, 163)
        Me.Fail5Label.Name = "Fail5Label"
        Me.Fail5Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail5Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail5Label.TabIndex = 201
        Me.Fail5Label.Text = "FAIL"
        Me.Fail5Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail4Label
        '
        Me.Fail4Label.BackColor = System.Drawing.Color.Red
        Me.Fail4Label.ForeColor = System.Drawing.Color.White
        Me.Fail4Label.Location = New System.Drawing.Point(545, 142)
        Me.Fail4Label.Name = "Fail4Label"
        Me.Fail4Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail4Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail4Label.TabIndex = 200
        Me.Fail4Label.Text = "FAIL"
        Me.Fail4Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail3Label
        '
        Me.Fail3Label.BackColor = System.Drawing.Color.Red
        Me.Fail3Label.ForeColor = System.Drawing.Color.White
        Me.Fail3Label.Location = New System.Drawing.Point(545, 122)
        Me.Fail3Label.Name = "Fail3Label"
        Me.Fail3Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail3Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail3Label.TabIndex = 199
        Me.Fail3Label.Text = "FAIL"
        Me.Fail3Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail2Label
        '
        Me.Fail2Label.BackColor = System.Drawing.Color.Red
        Me.Fail2Label.ForeColor = System.Drawing.Color.White
        Me.Fail2Label.Location = New System.Drawing.Point(545, 102)
        Me.Fail2Label.Name = "Fail2Label"
        Me.Fail2Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail2Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail2Label.TabIndex = 198
        Me.Fail2Label.Text = "FAIL"
        Me.Fail2Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak20PreampLabel
        '
        Me.ReadPeak20PreampLabel.Location = New System.Drawing.Point(487, 462)
        Me.ReadPeak20PreampLabel.Name = "ReadPeak20PreampLabel"
        Me.ReadPeak20PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak20PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak20PreampLabel.TabIndex = 196
        Me.ReadPeak20PreampLabel.Text = "--"
        Me.ReadPeak20PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak19PreampLabel
        '
        Me.ReadPeak19PreampLabel.Location = New System.Drawing.Point(487, 442)
        Me.ReadPeak19PreampLabel.Name = "ReadPeak19PreampLabel"
        Me.ReadPeak19PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak19PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak19PreampLabel.TabIndex = 195
        Me.ReadPeak19PreampLabel.Text = "--"
        Me.ReadPeak19PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak18PreampLabel
        '
        Me.ReadPeak18PreampLabel.Location = New System.Drawing.Point(487, 422)
        Me.ReadPeak18PreampLabel.Name = "ReadPeak18PreampLabel"
        Me.ReadPeak18PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak18PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak18PreampLabel.TabIndex = 194
        Me.ReadPeak18PreampLabel.Text = "--"
        Me.ReadPeak18PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak17PreampLabel
        '
        Me.ReadPeak17PreampLabel.Location = New System.Drawing.Point(487, 402)
        Me.ReadPeak17PreampLabel.Name = "ReadPeak17PreampLabel"
        Me.ReadPeak17PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak17PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak17PreampLabel.TabIndex = 193
        Me.ReadPeak17PreampLabel.Text = "--"
        Me.ReadPeak17PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak16PreampLabel
        '
        Me.ReadPeak16PreampLabel.Location = New System.Drawing.Point(487, 382)
        Me.ReadPeak16PreampLabel.Name = "ReadPeak16PreampLabel"
        Me.ReadPeak16PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak16PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak16PreampLabel.TabIndex = 192
        Me.ReadPeak16PreampLabel.Text = "--"
        Me.ReadPeak16PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak15PreampLabel
        '
        Me.ReadPeak15PreampLabel.Location = New System.Drawing.Point(487, 362)
        Me.ReadPeak15PreampLabel.Name = "ReadPeak15PreampLabel"
        Me.ReadPeak15PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak15PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak15PreampLabel.TabIndex = 191
        Me.ReadPeak15PreampLabel.Text = "--"
        Me.ReadPeak15PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak14PreampLabel
        '
        Me.ReadPeak14PreampLabel.Location = New System.Drawing.Point(487, 342)
        Me.ReadPeak14PreampLabel.Name = "ReadPeak14PreampLabel"
        Me.ReadPeak14PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak14PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak14PreampLabel.TabIndex = 190
        Me.ReadPeak14PreampLabel.Text = "--"
        Me.ReadPeak14PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak13PreampLabel
        '
        Me.ReadPeak13PreampLabel.Location = New System.Drawing.Point(487, 322)
        Me.ReadPeak13PreampLabel.Name = "ReadPeak13PreampLabel"
        Me.ReadPeak13PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak13PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak13PreampLabel.TabIndex = 189
        Me.ReadPeak13PreampLabel.Text = "--"
        Me.ReadPeak13PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak12PreampLabel
        '
        Me.ReadPeak12PreampLabel.Location = New System.Drawing.Point(487, 302)
        Me.ReadPeak12PreampLabel.Name = "ReadPeak12PreampLabel"
        Me.ReadPeak12PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak12PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak12PreampLabel.TabIndex = 188
        Me.ReadPeak12PreampLabel.Text = "--"
        Me.ReadPeak12PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak11PreampLabel
        '
        Me.ReadPeak11PreampLabel.Location = New System.Drawing.Point(487, 282)
        Me.ReadPeak11PreampLabel.Name = "ReadPeak11PreampLabel"
        Me.ReadPeak11PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak11PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak11PreampLabel.TabIndex = 187
        Me.ReadPeak11PreampLabel.Text = "--"
        Me.ReadPeak11PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak10PreampLabel
        '
        Me.ReadPeak10PreampLabel.Location = New System.Drawing.Point(487, 262)
        Me.ReadPeak10PreampLabel.Name = "ReadPeak10PreampLabel"
        Me.ReadPeak10PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak10PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak10PreampLabel.TabIndex = 186
        Me.ReadPeak10PreampLabel.Text = "--"
        Me.ReadPeak10PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak9PreampLabel
        '
        Me.ReadPeak9PreampLabel.Location = New System.Drawing.Point(487, 241)
        Me.ReadPeak9PreampLabel.Name = "ReadPeak9PreampLabel"
        Me.ReadPeak9PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak9PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak9PreampLabel.TabIndex = 185
        Me.ReadPeak9PreampLabel.Text = "--"
        Me.ReadPeak9PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak8PreampLabel
        '
        Me.ReadPeak8PreampLabel.Location = New System.Drawing.Point(487, 222)
        Me.ReadPeak8PreampLabel.Name = "ReadPeak8PreampLabel"
        Me.ReadPeak8PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak8PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak8PreampLabel.TabIndex = 184
        Me.ReadPeak8PreampLabel.Text = "--"
        Me.ReadPeak8PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak7PreampLabel
        '
        Me.ReadPeak7PreampLabel.Location = New System.Drawing.Point(487, 202)
        Me.ReadPeak7PreampLabel.Name = "ReadPeak7PreampLabel"
        Me.ReadPeak7PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak7PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak7PreampLabel.TabIndex = 183
        Me.ReadPeak7PreampLabel.Text = "--"
        Me.ReadPeak7PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak6PreampLabel
        '
        Me.ReadPeak6PreampLabel.Location = New System.Drawing.Point(487, 182)
        Me.ReadPeak6PreampLabel.Name = "ReadPeak6PreampLabel"
        Me.ReadPeak6PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak6PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak6PreampLabel.TabIndex = 182
        Me.ReadPeak6PreampLabel.Text = "--"
        Me.ReadPeak6PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak5PreampLabel
        '
        Me.ReadPeak5PreampLabel.Location = New System.Drawing.Point(487, 163)
        Me.ReadPeak5PreampLabel.Name = "ReadPeak5PreampLabel"
        Me.ReadPeak5PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak5PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak5PreampLabel.TabIndex = 181
        Me.ReadPeak5PreampLabel.Text = "--"
        Me.ReadPeak5PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak4PreampLabel
        '
        Me.ReadPeak4PreampLabel.Location = New System.Drawing.Point(487, 142)
        Me.ReadPeak4PreampLabel.Name = "ReadPeak4PreampLabel"
        Me.ReadPeak4PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak4PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak4PreampLabel.TabIndex = 180
        Me.ReadPeak4PreampLabel.Text = "--"
        Me.ReadPeak4PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak3PreampLabel
        '
        Me.ReadPeak3PreampLabel.Location = New System.Drawing.Point(487, 122)
        Me.ReadPeak3PreampLabel.Name = "ReadPeak3PreampLabel"
        Me.ReadPeak3PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak3PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak3PreampLabel.TabIndex = 179
        Me.ReadPeak3PreampLabel.Text = "--"
        Me.ReadPeak3PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak2PreampLabel
        '
        Me.ReadPeak2PreampLabel.Location = New System.Drawing.Point(487, 102)
        Me.ReadPeak2PreampLabel.Name = "ReadPeak2PreampLabel"
        Me.ReadPeak2PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak2PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak2PreampLabel.TabIndex = 178
        Me.ReadPeak2PreampLabel.Text = "--"
        Me.ReadPeak2PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak1PreampLabel
        '
        Me.ReadPeak1PreampLabel.Location = New System.Drawing.Point(487, 82)
        Me.ReadPeak1PreampLabel.Name = "ReadPeak1PreampLabel"
        Me.ReadPeak1PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak1PreampLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak1PreampLabel.TabIndex = 177
        Me.ReadPeak1PreampLabel.Text = "--"
        Me.ReadPeak1PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak20CableLabel
        '
        Me.ReadPeak20CableLabel.Location = New System.Drawing.Point(430, 462)
        Me.ReadPeak20CableLabel.Name = "ReadPeak20CableLabel"
        Me.ReadPeak20CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak20CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak20CableLabel.TabIndex = 176
        Me.ReadPeak20CableLabel.Text = "--"
        Me.ReadPeak20CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak19CableLabel
        '
        Me.ReadPeak19CableLabel.Location = New System.Drawing.Point(430, 442)
        Me.ReadPeak19CableLabel.Name = "ReadPeak19CableLabel"
        Me.ReadPeak19CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak19CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak19CableLabel.TabIndex = 175
        Me.ReadPeak19CableLabel.Text = "--"
        Me.ReadPeak19CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak18CableLabel
        '
        Me.ReadPeak18CableLabel.Location = New System.Drawing.Point(430, 422)
        Me.ReadPeak18CableLabel.Name = "ReadPeak18CableLabel"
        Me.ReadPeak18CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak18CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak18CableLabel.TabIndex = 174
        Me.ReadPeak18CableLabel.Text = "--"
        Me.ReadPeak18CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak17CableLabel
        '
        Me.ReadPeak17CableLabel.Location = New System.Drawing.Point(430, 402)
        Me.ReadPeak17CableLabel.Name = "ReadPeak17CableLabel"
        Me.ReadPeak17CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak17CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak17CableLabel.TabIndex = 173
        Me.ReadPeak17CableLabel.Text = "--"
        Me.ReadPeak17CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak16CableLabel
        '
        Me.ReadPeak16CableLabel.Location = New System.Drawing.Point(430, 382)
        Me.ReadPeak16CableLabel.Name = "ReadPeak16CableLabel"
        Me.ReadPeak16CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak16CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak16CableLabel.TabIndex = 172
        Me.ReadPeak16CableLabel.Text = "--"
        Me.ReadPeak16CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak15CableLabel
        '
        Me.ReadPeak15CableLabel.Location = New System.Drawing.Point(430, 362)
        Me.ReadPeak15CableLabel.Name = "ReadPeak15CableLabel"
        Me.ReadPeak15CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak15CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak15CableLabel.TabIndex = 171
        Me.ReadPeak15CableLabel.Text = "--"
        Me.ReadPeak15CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak14CableLabel
        '
        Me.ReadPeak14CableLabel.Location = New System.Drawing.Point(430, 342)
        Me.ReadPeak14CableLabel.Name = "ReadPeak14CableLabel"
        Me.ReadPeak14CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak14CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak14CableLabel.TabIndex = 170
        Me.ReadPeak14CableLabel.Text = "--"
        Me.ReadPeak14CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak13CableLabel
        '
        Me.ReadPeak13CableLabel.Location = New System.Drawing.Point(430, 322)
        Me.ReadPeak13CableLabel.Name = "ReadPeak13CableLabel"
    End Sub
End Class
