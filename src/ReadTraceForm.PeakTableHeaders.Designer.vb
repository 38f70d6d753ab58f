Partial Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReadTraceForm))
        '
        'Peak4AmpLabel
        '
        Me.Peak4AmpLabel.TabIndex = 60
        Me.Peak4AmpLabel.Text = "--"
        Me.Peak4AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak3AmpLabel
        '
        Me.Peak3AmpLabel.Location = New System.Drawing.Point(112, 122)
        Me.Peak3AmpLabel.Name = "Peak3AmpLabel"
        Me.Peak3AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak3AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak3AmpLabel.TabIndex = 59
        Me.Peak3AmpLabel.Text = "--"
        Me.Peak3AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak2AmpLabel
        '
        Me.Peak2AmpLabel.Location = New System.Drawing.Point(112, 102)
        Me.Peak2AmpLabel.Name = "Peak2AmpLabel"
        Me.Peak2AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak2AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak2AmpLabel.TabIndex = 58
        Me.Peak2AmpLabel.Text = "--"
        Me.Peak2AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak1AmpLabel
        '
        Me.Peak1AmpLabel.Location = New System.Drawing.Point(112, 82)
        Me.Peak1AmpLabel.Name = "Peak1AmpLabel"
        Me.Peak1AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak1AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak1AmpLabel.TabIndex = 57
        Me.Peak1AmpLabel.Text = "--"
        Me.Peak1AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak20FreqLabel
        '
        Me.Peak20FreqLabel.Location = New System.Drawing.Point(39, 462)
        Me.Peak20FreqLabel.Name = "Peak20FreqLabel"
        Me.Peak20FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak20FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak20FreqLabel.TabIndex = 56
        Me.Peak20FreqLabel.Text = "--"
        Me.Peak20FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak19FreqLabel
        '
        Me.Peak19FreqLabel.Location = New System.Drawing.Point(39, 442)
        Me.Peak19FreqLabel.Name = "Peak19FreqLabel"
        Me.Peak19FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak19FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak19FreqLabel.TabIndex = 55
        Me.Peak19FreqLabel.Text = "--"
        Me.Peak19FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak18FreqLabel
        '
        Me.Peak18FreqLabel.Location = New System.Drawing.Point(39, 422)
        Me.Peak18FreqLabel.Name = "Peak18FreqLabel"
        Me.Peak18FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak18FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak18FreqLabel.TabIndex = 54
        Me.Peak18FreqLabel.Text = "--"
        Me.Peak18FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak17FreqLabel
        '
        Me.Peak17FreqLabel.Location = New System.Drawing.Point(39, 402)
        Me.Peak17FreqLabel.Name = "Peak17FreqLabel"
        Me.Peak17FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak17FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak17FreqLabel.TabIndex = 53
        Me.Peak17FreqLabel.Text = "--"
        Me.Peak17FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak16FreqLabel
        '
        Me.Peak16FreqLabel.Location = New System.Drawing.Point(39, 382)
        Me.Peak16FreqLabel.Name = "Peak16FreqLabel"
        Me.Peak16FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak16FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak16FreqLabel.TabIndex = 52
        Me.Peak16FreqLabel.Text = "--"
        Me.Peak16FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak15FreqLabel
        '
        Me.Peak15FreqLabel.Location = New System.Drawing.Point(39, 362)
        Me.Peak15FreqLabel.Name = "Peak15FreqLabel"
        Me.Peak15FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak15FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak15FreqLabel.TabIndex = 51
        Me.Peak15FreqLabel.Text = "--"
        Me.Peak15FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak14FreqLabel
        '
        Me.Peak14FreqLabel.Location = New System.Drawing.Point(39, 342)
        Me.Peak14FreqLabel.Name = "Peak14FreqLabel"
        Me.Peak14FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak14FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak14FreqLabel.TabIndex = 50
        Me.Peak14FreqLabel.Text = "--"
        Me.Peak14FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak13FreqLabel
        '
        Me.Peak13FreqLabel.Location = New System.Drawing.Point(39, 322)
        Me.Peak13FreqLabel.Name = "Peak13FreqLabel"
        Me.Peak13FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak13FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak13FreqLabel.TabIndex = 49
        Me.Peak13FreqLabel.Text = "--"
        Me.Peak13FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak12FreqLabel
        '
        Me.Peak12FreqLabel.Location = New System.Drawing.Point(39, 302)
        Me.Peak12FreqLabel.Name = "Peak12FreqLabel"
        Me.Peak12FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak12FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak12FreqLabel.TabIndex = 48
        Me.Peak12FreqLabel.Text = "--"
        Me.Peak12FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak11FreqLabel
        '
        Me.Peak11FreqLabel.Location = New System.Drawing.Point(39, 282)
        Me.Peak11FreqLabel.Name = "Peak11FreqLabel"
        Me.Peak11FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak11FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak11FreqLabel.TabIndex = 47
        Me.Peak11FreqLabel.Text = "--"
        Me.Peak11FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak10FreqLabel
        '
        Me.Peak10FreqLabel.Location = New System.Drawing.Point(39, 262)
        Me.Peak10FreqLabel.Name = "Peak10FreqLabel"
        Me.Peak10FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak10FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak10FreqLabel.TabIndex = 46
        Me.Peak10FreqLabel.Text = "--"
        Me.Peak10FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak9FreqLabel
        '
        Me.Peak9FreqLabel.Location = New System.Drawing.Point(39, 241)
        Me.Peak9FreqLabel.Name = "Peak9FreqLabel"
        Me.Peak9FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak9FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak9FreqLabel.TabIndex = 45
        Me.Peak9FreqLabel.Text = "--"
        Me.Peak9FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak8FreqLabel
        '
        Me.Peak8FreqLabel.Location = New System.Drawing.Point(39, 222)
        Me.Peak8FreqLabel.Name = "Peak8FreqLabel"
        Me.Peak8FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak8FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak8FreqLabel.TabIndex = 44
        Me.Peak8FreqLabel.Text = "--"
        Me.Peak8FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak7FreqLabel
        '
        Me.Peak7FreqLabel.Location = New System.Drawing.Point(39, 202)
        Me.Peak7FreqLabel.Name = "Peak7FreqLabel"
        Me.Peak7FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak7FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak7FreqLabel.TabIndex = 43
        Me.Peak7FreqLabel.Text = "--"
        Me.Peak7FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak6FreqLabel
        '
        Me.Peak6FreqLabel.Location = New System.Drawing.Point(39, 182)
        Me.Peak6FreqLabel.Name = "Peak6FreqLabel"
        Me.Peak6FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak6FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak6FreqLabel.TabIndex = 42
        Me.Peak6FreqLabel.Text = "--"
        Me.Peak6FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak5FreqLabel
        '
        Me.Peak5FreqLabel.Location = New System.Drawing.Point(39, 163)
        Me.Peak5FreqLabel.Name = "Peak5FreqLabel"
        Me.Peak5FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak5FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak5FreqLabel.TabIndex = 41
        Me.Peak5FreqLabel.Text = "--"
        Me.Peak5FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak4FreqLabel
        '
        Me.Peak4FreqLabel.Location = New System.Drawing.Point(39, 142)
        Me.Peak4FreqLabel.Name = "Peak4FreqLabel"
        Me.Peak4FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak4FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak4FreqLabel.TabIndex = 40
        Me.Peak4FreqLabel.Text = "--"
        Me.Peak4FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak3FreqLabel
        '
        Me.Peak3FreqLabel.Location = New System.Drawing.Point(39, 122)
        Me.Peak3FreqLabel.Name = "Peak3FreqLabel"
        Me.Peak3FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak3FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak3FreqLabel.TabIndex = 39
        Me.Peak3FreqLabel.Text = "--"
        Me.Peak3FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak2FreqLabel
        '
        Me.Peak2FreqLabel.Location = New System.Drawing.Point(39, 102)
        Me.Peak2FreqLabel.Name = "Peak2FreqLabel"
        Me.Peak2FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak2FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak2FreqLabel.TabIndex = 38
        Me.Peak2FreqLabel.Text = "--"
        Me.Peak2FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak1FreqLabel
        '
        Me.Peak1FreqLabel.Location = New System.Drawing.Point(39, 82)
        Me.Peak1FreqLabel.Name = "Peak1FreqLabel"
        Me.Peak1FreqLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak1FreqLabel.Size = New System.Drawing.Size(57, 12)
        Me.Peak1FreqLabel.TabIndex = 37
        Me.Peak1FreqLabel.Text = "--"
        Me.Peak1FreqLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label57
        '
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(290, 40)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(60, 40)
        Me.Label57.TabIndex = 36
        Me.Label57.Text = "------------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dBuV"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label56
        '
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(475, 40)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(60, 40)
        Me.Label56.TabIndex = 35
        Me.Label56.Text = "----------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dB"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label55
        '
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(415, 40)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(60, 40)
        Me.Label55.TabIndex = 34
        Me.Label55.Text = "----------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dB"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label54
        '
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(355, 40)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(60, 40)
        Me.Label54.TabIndex = 33
        Me.Label54.Text = "---------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dB/m"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label53
        '
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(226, 40)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(60, 40)
        Me.Label53.TabIndex = 32
        Me.Label53.Text = "-------------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dBuV/m"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label52
        '
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(155, 40)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(60, 40)
        Me.Label52.TabIndex = 31
        Me.Label52.Text = "---------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dB"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label51
        '
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(100, 40)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(60, 40)
        Me.Label51.TabIndex = 30
        Me.Label51.Text = "-------------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dBuV/m"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label50
        '
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(30, 40)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(60, 40)
        Me.Label50.TabIndex = 29
        Me.Label50.Text = "----------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MHz"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label49
        '
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(540, 15)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(60, 30)
        Me.Label49.TabIndex = 28
        Me.Label49.Text = "Warning" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fail"
        '
        'Label48
        '
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(490, 15)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(60, 30)
        Me.Label48.TabIndex = 27
        Me.Label48.Text = "Preamp" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Factor"
        '
        'Label47
        '
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(435, 15)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(60, 30)
        Me.Label47.TabIndex = 26
        Me.Label47.Text = "Cable" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Loss"
        '
        'Label46
        '
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(375, 15)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(60, 30)
        Me.Label46.TabIndex = 25
        Me.Label46.Text = "Probe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Factor"
        '
        'Label45
        '
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(315, 15)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(60, 30)
        Me.Label45.TabIndex = 24
        Me.Label45.Text = "Read" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Level"
        '
        'Label44
        '
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(245, 15)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(60, 30)
        Me.Label44.TabIndex = 23
        Me.Label44.Text = "Limit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Line"
        '
        'Label43
        '
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(180, 15)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(60, 30)
        Me.Label43.TabIndex = 22
        Me.Label43.Text = "Over" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Limit"
        '
        'Label42
        '
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(115, 15)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(60, 30)
        Me.Label42.TabIndex = 21
        Me.Label42.Text = "Level"
        '
        'Label41
        '
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(55, 15)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(60, 30)
        Me.Label41.TabIndex = 20
        Me.Label41.Text = "Freq"
        '
        'Label40
        '
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(6, 422)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(26, 12)
        Me.Label40.TabIndex = 19
        Me.Label40.Text = "18"
        '
        'Label39
        '
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(6, 382)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(26, 12)
        Me.Label39.TabIndex = 18
        Me.Label39.Text = "16"
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(6, 462)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(26, 12)
        Me.Label38.TabIndex = 17
        Me.Label38.Text = "20"
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(6, 442)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(26, 12)
        Me.Label37.TabIndex = 16
        Me.Label37.Text = "19"
        '
        'Label36
        '
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(6, 402)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(26, 12)
        Me.Label36.TabIndex = 15
        Me.Label36.Text = "17"
        '
        'Label35
        '
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(6, 362)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 12)
        Me.Label35.TabIndex = 14
        Me.Label35.Text = "15"
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(6, 182)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(26, 12)
        Me.Label34.TabIndex = 13
        Me.Label34.Text = "6"
        '
        'Label33
        '
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(6, 202)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(26, 12)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "7"
        '
        'Label32
        '
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(6, 222)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(26, 12)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "8"
        '
        'Label31
        '
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(6, 242)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(26, 12)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "9"
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(6, 262)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(26, 12)
        Me.Label30.TabIndex = 9
        Me.Label30.Text = "10"
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(6, 282)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(26, 12)
        Me.Label29.TabIndex = 8
        Me.Label29.Text = "11"
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(6, 302)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(26, 12)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "12"
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(6, 322)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(26, 12)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "13"
        '
        'Label26
        '
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(6, 342)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(26, 12)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "14"
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(6, 142)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(26, 12)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "4"
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(6, 162)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(26, 12)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "5"
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(6, 122)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(26, 12)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "3"
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(6, 102)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(26, 12)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "2"
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(6, 82)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(26, 12)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "1"
        '
        'Warning1Label
        '
        Me.Warning1Label.BackColor = System.Drawing.Color.Yellow
        Me.Warning1Label.ForeColor = System.Drawing.Color.DeepPink
        Me.Warning1Label.Location = New System.Drawing.Point(535, 82)
        Me.Warning1Label.Name = "Warning1Label"
        Me.Warning1Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Warning1Label.Size = New System.Drawing.Size(48, 12)
        Me.Warning1Label.TabIndex = 257
        Me.Warning1Label.Text = "Warning"
        Me.Warning1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Fail1Label
        '
        Me.Fail1Label.BackColor = System.Drawing.Color.Red
        Me.Fail1Label.ForeColor = System.Drawing.Color.White
        Me.Fail1Label.Location = New System.Drawing.Point(545, 82)
        Me.Fail1Label.Name = "Fail1Label"
        Me.Fail1Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fail1Label.Size = New System.Drawing.Size(31, 12)
        Me.Fail1Label.TabIndex = 197
        Me.Fail1Label.Text = "FAIL"
        Me.Fail1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PreampFactorGroupBox
        '
        Me.PreampFactorGroupBox.BackColor = System.Drawing.Color.DarkGray
        Me.PreampFactorGroupBox.Controls.Add(Me.SavePreampFactorButton)
        Me.PreampFactorGroupBox.Controls.Add(Me.OpenPreampFactorButton)
        Me.PreampFactorGroupBox.Controls.Add(Me.PreampFactorTableGroupBox)
        Me.PreampFactorGroupBox.Location = New System.Drawing.Point(376, 84)
        Me.PreampFactorGroupBox.Name = "PreampFactorGroupBox"
        Me.PreampFactorGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreampFactorGroupBox.Size = New System.Drawing.Size(382, 508)
        Me.PreampFactorGroupBox.TabIndex = 218
        Me.PreampFactorGroupBox.TabStop = False
        Me.PreampFactorGroupBox.Text = "Preamp Factor Setting"
        Me.PreampFactorGroupBox.Visible = False
        '
        'SavePreampFactorButton
        '
        Me.SavePreampFactorButton.Image = CType(resources.GetObject("SavePreampFactorButton.Image"), System.Drawing.Image)
        Me.SavePreampFactorButton.Location = New System.Drawing.Point(325, 15)
        Me.SavePreampFactorButton.Name = "SavePreampFactorButton"
        Me.SavePreampFactorButton.Size = New System.Drawing.Size(32, 32)
        Me.SavePreampFactorButton.TabIndex = 3
        Me.SavePreampFactorButton.UseVisualStyleBackColor = True
        '
        'OpenPreampFactorButton
        '
        Me.OpenPreampFactorButton.Image = CType(resources.GetObject("OpenPreampFactorButton.Image"), System.Drawing.Image)
        Me.OpenPreampFactorButton.Location = New System.Drawing.Point(280, 15)
        Me.OpenPreampFactorButton.Name = "OpenPreampFactorButton"
        Me.OpenPreampFactorButton.Size = New System.Drawing.Size(32, 32)
        Me.OpenPreampFactorButton.TabIndex = 2
        Me.OpenPreampFactorButton.UseVisualStyleBackColor = True
        '
        'PreampFactorTableGroupBox
        '
        Me.PreampFactorTableGroupBox.Controls.Add(Me.PreampFactorDataGridView)
        Me.PreampFactorTableGroupBox.Location = New System.Drawing.Point(15, 52)
        Me.PreampFactorTableGroupBox.Name = "PreampFactorTableGroupBox"
        Me.PreampFactorTableGroupBox.Size = New System.Drawing.Size(350, 443)
        Me.PreampFactorTableGroupBox.TabIndex = 1
        Me.PreampFactorTableGroupBox.TabStop = False
        Me.PreampFactorTableGroupBox.Text = "Preamp Factor Table"
        '
        'PreampFactorDataGridView
        '
        Me.PreampFactorDataGridView.AllowUserToResizeColumns = False
        Me.PreampFactorDataGridView.AllowUserToResizeRows = False
        Me.PreampFactorDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.PreampFactorDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.PreampFactorDataGridView.BackgroundColor = System.Drawing.Color.DimGray
        Me.PreampFactorDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PreampFactorDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        Me.PreampFactorDataGridView.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.PreampFactorDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PreampFactorDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.PreampFactorDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreampFactorDataGridView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.PreampFactorDataGridView.GridColor = System.Drawing.SystemColors.Control
        Me.PreampFactorDataGridView.Location = New System.Drawing.Point(3, 18)
        Me.PreampFactorDataGridView.MultiSelect = False
        Me.PreampFactorDataGridView.Name = "PreampFactorDataGridView"
        Me.PreampFactorDataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreampFactorDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.PreampFactorDataGridView.RowTemplate.Height = 24
        Me.PreampFactorDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.PreampFactorDataGridView.Size = New System.Drawing.Size(344, 422)
        Me.PreampFactorDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Frequency(MHz)"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 11
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Amplitude(dB)"
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CableLossGroupBox
        '
        Me.CableLossGroupBox.BackColor = System.Drawing.Color.DarkGray
        Me.CableLossGroupBox.Controls.Add(Me.SaveCableLossButton)
        Me.CableLossGroupBox.Controls.Add(Me.OpenCableLossButton)
        Me.CableLossGroupBox.Controls.Add(Me.CableLossTableGroupBox)
        Me.CableLossGroupBox.Location = New System.Drawing.Point(498, 97)
        Me.CableLossGroupBox.Name = "CableLossGroupBox"
        Me.CableLossGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CableLossGroupBox.Size = New System.Drawing.Size(382, 508)
        Me.CableLossGroupBox.TabIndex = 218
        Me.CableLossGroupBox.TabStop = False
        Me.CableLossGroupBox.Text = "Cable Loss Setting"
        Me.CableLossGroupBox.Visible = False
        '
        'SaveCableLossButton
        '
        Me.SaveCableLossButton.Image = CType(resources.GetObject("SaveCableLossButton.Image"), System.Drawing.Image)
        Me.SaveCableLossButton.Location = New System.Drawing.Point(325, 15)
        Me.SaveCableLossButton.Name = "SaveCableLossButton"
        Me.SaveCableLossButton.Size = New System.Drawing.Size(32, 32)
        Me.SaveCableLossButton.TabIndex = 3
        Me.SaveCableLossButton.UseVisualStyleBackColor = True
        '
        'OpenCableLossButton
        '
        Me.OpenCableLossButton.Image = CType(resources.GetObject("OpenCableLossButton.Image"), System.Drawing.Image)
        Me.OpenCableLossButton.Location = New System.Drawing.Point(280, 15)
        Me.OpenCableLossButton.Name = "OpenCableLossButton"
        Me.OpenCableLossButton.Size = New System.Drawing.Size(32, 32)
        Me.OpenCableLossButton.TabIndex = 2
        Me.OpenCableLossButton.UseVisualStyleBackColor = True
        '
        'CableLossTableGroupBox
        '
        Me.CableLossTableGroupBox.Controls.Add(Me.CableLossDataGridView)
        Me.CableLossTableGroupBox.Location = New System.Drawing.Point(15, 52)
        Me.CableLossTableGroupBox.Name = "CableLossTableGroupBox"
        Me.CableLossTableGroupBox.Size = New System.Drawing.Size(350, 443)
        Me.CableLossTableGroupBox.TabIndex = 1
        Me.CableLossTableGroupBox.TabStop = False
        Me.CableLossTableGroupBox.Text = "Cable Loss Table"
        '
        'CableLossDataGridView
        '
        Me.CableLossDataGridView.AllowUserToResizeColumns = False
        Me.CableLossDataGridView.AllowUserToResizeRows = False
        Me.CableLossDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.CableLossDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.CableLossDataGridView.BackgroundColor = System.Drawing.Color.DimGray
        Me.CableLossDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CableLossDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        Me.CableLossDataGridView.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.CableLossDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CableLossDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.CableLossDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CableLossDataGridView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.CableLossDataGridView.GridColor = System.Drawing.SystemColors.Control
        Me.CableLossDataGridView.Location = New System.Drawing.Point(3, 18)
        Me.CableLossDataGridView.MultiSelect = False
        Me.CableLossDataGridView.Name = "CableLossDataGridView"
        Me.CableLossDataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CableLossDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.CableLossDataGridView.RowTemplate.Height = 24
        Me.CableLossDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.CableLossDataGridView.Size = New System.Drawing.Size(344, 422)
        Me.CableLossDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Frequency(MHz)"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 11
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Amplitude(dB)"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PeakTableSortGroupBox
        '
        Me.PeakTableSortGroupBox.Controls.Add(Me.SortAmpRadioButton)
        Me.PeakTableSortGroupBox.Controls.Add(Me.SortFreqRadioButton)
        Me.PeakTableSortGroupBox.Location = New System.Drawing.Point(395, 4)
        Me.PeakTableSortGroupBox.Name = "PeakTableSortGroupBox"
        Me.PeakTableSortGroupBox.Size = New System.Drawing.Size(150, 45)
        Me.PeakTableSortGroupBox.TabIndex = 33
        Me.PeakTableSortGroupBox.TabStop = False
        Me.PeakTableSortGroupBox.Text = "Sort"
        Me.PeakTableSortGroupBox.Visible = False
        '
        'SortAmpRadioButton
        '
        Me.SortAmpRadioButton.AutoSize = True
        Me.SortAmpRadioButton.Checked = True
        Me.SortAmpRadioButton.Location = New System.Drawing.Point(115, 18)
        Me.SortAmpRadioButton.Name = "SortAmpRadioButton"
        Me.SortAmpRadioButton.Size = New System.Drawing.Size(72, 16)
        Me.SortAmpRadioButton.TabIndex = 1
        Me.SortAmpRadioButton.TabStop = True
        Me.SortAmpRadioButton.Text = "Amplitude"
        Me.SortAmpRadioButton.UseVisualStyleBackColor = True
        '
        'SortFreqRadioButton
        '
        Me.SortFreqRadioButton.AutoSize = True
        Me.SortFreqRadioButton.Location = New System.Drawing.Point(13, 18)
        Me.SortFreqRadioButton.Name = "SortFreqRadioButton"
        Me.SortFreqRadioButton.Size = New System.Drawing.Size(72, 16)
        Me.SortFreqRadioButton.TabIndex = 0
        Me.SortFreqRadioButton.Text = "Frequency"
        Me.SortFreqRadioButton.UseVisualStyleBackColor = True
        '
        'EditPeakSearchGroupBox
        '
        Me.EditPeakSearchGroupBox.Controls.Add(Me.OpenIntervalCheckBox)
        Me.EditPeakSearchGroupBox.Controls.Add(Me.AddPeakButton)
        Me.EditPeakSearchGroupBox.Location = New System.Drawing.Point(395, 3)
        Me.EditPeakSearchGroupBox.Name = "EditPeakSearchGroupBox"
        Me.EditPeakSearchGroupBox.Size = New System.Drawing.Size(150, 45)
        Me.EditPeakSearchGroupBox.TabIndex = 219
        Me.EditPeakSearchGroupBox.TabStop = False
        Me.EditPeakSearchGroupBox.Text = "Peak Search"
        Me.EditPeakSearchGroupBox.Visible = False
        '
        'OpenIntervalCheckBox
        '
        Me.OpenIntervalCheckBox.AutoSize = True
        Me.OpenIntervalCheckBox.Location = New System.Drawing.Point(11, 18)
        Me.OpenIntervalCheckBox.Name = "OpenIntervalCheckBox"
        Me.OpenIntervalCheckBox.Size = New System.Drawing.Size(88, 16)
        Me.OpenIntervalCheckBox.TabIndex = 1
        Me.OpenIntervalCheckBox.Text = "Open Interval"
        Me.OpenIntervalCheckBox.UseVisualStyleBackColor = True
        '
        'AddPeakButton
        '
        Me.AddPeakButton.Location = New System.Drawing.Point(113, 15)
        Me.AddPeakButton.Name = "AddPeakButton"
        Me.AddPeakButton.Size = New System.Drawing.Size(75, 23)
        Me.AddPeakButton.TabIndex = 0
        Me.AddPeakButton.Text = "Add Peak"
        Me.AddPeakButton.UseVisualStyleBackColor = True
        '
        'EditPeakTableGroupBox
        '
        Me.EditPeakTableGroupBox.BackColor = System.Drawing.Color.DarkGray
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning20Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning19Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning18Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning17Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning16Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning15Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning14Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning13Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning12Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning11Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning10Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning9Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning8Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning7Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning6Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning5Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning4Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning3Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning2Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail20Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail19Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail18Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail17Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail16Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail15Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail14Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail13Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail12Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail11Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail10Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail9Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail8Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail7Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail6Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail5Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail4Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail3Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail2Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq20TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq19TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq18TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq17TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq16TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq15TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq14TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq13TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq12TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq11TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq10TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq9TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq8TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq7TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq6TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq5TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq4TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq3TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq2TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq1TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak20PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak19PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak18PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak17PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak16PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak15PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak14PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak13PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak12PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak11PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak10PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak9PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak8PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak7PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak6PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak5PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak4PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak3PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak2PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak1PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak20CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak19CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak18CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak17CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak16CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak15CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak14CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak13CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak12CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak11CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak10CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak9CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak8CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak7CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak6CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak5CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak4CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak3CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak2CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak1CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak20ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak19ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak18ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak17ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak16ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak15ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak14ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak13ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak12ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak11ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak10ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak9ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak8ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak7ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak6ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak5ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak4ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak3ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak2ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak1ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp20Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp19Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp18Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp17Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp16Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp15Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp14Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp13Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp12Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp11Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp10Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp9Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp8Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp7Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp6Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp5Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp4Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp3Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp2Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp1Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit20Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit19Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit18Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit17Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit16Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit15Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit14Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit13Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit12Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit11Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit10Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit9Label)

    End Sub
End Class
