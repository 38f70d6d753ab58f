Imports System
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.Font
Imports Microsoft.VisualBasic
Imports System.IO.Ports
Imports System.IO
Imports System.Math
Imports System.Windows.Forms
Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReadTraceForm))
        '
        'EditOver3Label
        '
        Me.EditOver3Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver3Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver3Label.TabIndex = 79
        Me.EditOver3Label.Text = "--"
        Me.EditOver3Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver2Label
        '
        Me.EditOver2Label.Location = New System.Drawing.Point(177, 102)
        Me.EditOver2Label.Name = "EditOver2Label"
        Me.EditOver2Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver2Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver2Label.TabIndex = 78
        Me.EditOver2Label.Text = "--"
        Me.EditOver2Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver1Label
        '
        Me.EditOver1Label.Location = New System.Drawing.Point(177, 82)
        Me.EditOver1Label.Name = "EditOver1Label"
        Me.EditOver1Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver1Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver1Label.TabIndex = 77
        Me.EditOver1Label.Text = "--"
        Me.EditOver1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel20Label
        '
        Me.EditReadLevel20Label.Location = New System.Drawing.Point(112, 462)
        Me.EditReadLevel20Label.Name = "EditReadLevel20Label"
        Me.EditReadLevel20Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel20Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel20Label.TabIndex = 76
        Me.EditReadLevel20Label.Text = "--"
        Me.EditReadLevel20Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel19Label
        '
        Me.EditReadLevel19Label.Location = New System.Drawing.Point(112, 442)
        Me.EditReadLevel19Label.Name = "EditReadLevel19Label"
        Me.EditReadLevel19Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel19Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel19Label.TabIndex = 75
        Me.EditReadLevel19Label.Text = "--"
        Me.EditReadLevel19Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel18Label
        '
        Me.EditReadLevel18Label.Location = New System.Drawing.Point(112, 422)
        Me.EditReadLevel18Label.Name = "EditReadLevel18Label"
        Me.EditReadLevel18Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel18Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel18Label.TabIndex = 74
        Me.EditReadLevel18Label.Text = "--"
        Me.EditReadLevel18Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel17Label
        '
        Me.EditReadLevel17Label.Location = New System.Drawing.Point(112, 402)
        Me.EditReadLevel17Label.Name = "EditReadLevel17Label"
        Me.EditReadLevel17Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel17Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel17Label.TabIndex = 73
        Me.EditReadLevel17Label.Text = "--"
        Me.EditReadLevel17Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel16Label
        '
        Me.EditReadLevel16Label.Location = New System.Drawing.Point(112, 382)
        Me.EditReadLevel16Label.Name = "EditReadLevel16Label"
        Me.EditReadLevel16Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel16Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel16Label.TabIndex = 72
        Me.EditReadLevel16Label.Text = "--"
        Me.EditReadLevel16Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel15Label
        '
        Me.EditReadLevel15Label.Location = New System.Drawing.Point(112, 362)
        Me.EditReadLevel15Label.Name = "EditReadLevel15Label"
        Me.EditReadLevel15Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel15Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel15Label.TabIndex = 71
        Me.EditReadLevel15Label.Text = "--"
        Me.EditReadLevel15Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel14Label
        '
        Me.EditReadLevel14Label.Location = New System.Drawing.Point(112, 342)
        Me.EditReadLevel14Label.Name = "EditReadLevel14Label"
        Me.EditReadLevel14Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel14Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel14Label.TabIndex = 70
        Me.EditReadLevel14Label.Text = "--"
        Me.EditReadLevel14Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel13Label
        '
        Me.EditReadLevel13Label.Location = New System.Drawing.Point(112, 322)
        Me.EditReadLevel13Label.Name = "EditReadLevel13Label"
        Me.EditReadLevel13Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel13Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel13Label.TabIndex = 69
        Me.EditReadLevel13Label.Text = "--"
        Me.EditReadLevel13Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel12Label
        '
        Me.EditReadLevel12Label.Location = New System.Drawing.Point(112, 302)
        Me.EditReadLevel12Label.Name = "EditReadLevel12Label"
        Me.EditReadLevel12Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel12Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel12Label.TabIndex = 68
        Me.EditReadLevel12Label.Text = "--"
        Me.EditReadLevel12Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel11Label
        '
        Me.EditReadLevel11Label.Location = New System.Drawing.Point(112, 282)
        Me.EditReadLevel11Label.Name = "EditReadLevel11Label"
        Me.EditReadLevel11Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel11Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel11Label.TabIndex = 67
        Me.EditReadLevel11Label.Text = "--"
        Me.EditReadLevel11Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel10Label
        '
        Me.EditReadLevel10Label.Location = New System.Drawing.Point(112, 262)
        Me.EditReadLevel10Label.Name = "EditReadLevel10Label"
        Me.EditReadLevel10Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel10Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel10Label.TabIndex = 66
        Me.EditReadLevel10Label.Text = "--"
        Me.EditReadLevel10Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel9Label
        '
        Me.EditReadLevel9Label.Location = New System.Drawing.Point(112, 241)
        Me.EditReadLevel9Label.Name = "EditReadLevel9Label"
        Me.EditReadLevel9Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel9Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel9Label.TabIndex = 65
        Me.EditReadLevel9Label.Text = "--"
        Me.EditReadLevel9Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel8Label
        '
        Me.EditReadLevel8Label.Location = New System.Drawing.Point(112, 222)
        Me.EditReadLevel8Label.Name = "EditReadLevel8Label"
        Me.EditReadLevel8Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel8Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel8Label.TabIndex = 64
        Me.EditReadLevel8Label.Text = "--"
        Me.EditReadLevel8Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel7Label
        '
        Me.EditReadLevel7Label.Location = New System.Drawing.Point(112, 202)
        Me.EditReadLevel7Label.Name = "EditReadLevel7Label"
        Me.EditReadLevel7Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel7Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel7Label.TabIndex = 63
        Me.EditReadLevel7Label.Text = "--"
        Me.EditReadLevel7Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel6Label
        '
        Me.EditReadLevel6Label.Location = New System.Drawing.Point(112, 182)
        Me.EditReadLevel6Label.Name = "EditReadLevel6Label"
        Me.EditReadLevel6Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel6Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel6Label.TabIndex = 62
        Me.EditReadLevel6Label.Text = "--"
        Me.EditReadLevel6Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel5Label
        '
        Me.EditReadLevel5Label.Location = New System.Drawing.Point(112, 163)
        Me.EditReadLevel5Label.Name = "EditReadLevel5Label"
        Me.EditReadLevel5Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel5Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel5Label.TabIndex = 61
        Me.EditReadLevel5Label.Text = "--"
        Me.EditReadLevel5Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel4Label
        '
        Me.EditReadLevel4Label.Location = New System.Drawing.Point(112, 142)
        Me.EditReadLevel4Label.Name = "EditReadLevel4Label"
        Me.EditReadLevel4Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel4Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel4Label.TabIndex = 60
        Me.EditReadLevel4Label.Text = "--"
        Me.EditReadLevel4Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel3Label
        '
        Me.EditReadLevel3Label.Location = New System.Drawing.Point(112, 122)
        Me.EditReadLevel3Label.Name = "EditReadLevel3Label"
        Me.EditReadLevel3Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel3Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel3Label.TabIndex = 59
        Me.EditReadLevel3Label.Text = "--"
        Me.EditReadLevel3Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel2Label
        '
        Me.EditReadLevel2Label.Location = New System.Drawing.Point(112, 102)
        Me.EditReadLevel2Label.Name = "EditReadLevel2Label"
        Me.EditReadLevel2Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel2Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel2Label.TabIndex = 58
        Me.EditReadLevel2Label.Text = "--"
        Me.EditReadLevel2Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadLevel1Label
        '
        Me.EditReadLevel1Label.Location = New System.Drawing.Point(112, 82)
        Me.EditReadLevel1Label.Name = "EditReadLevel1Label"
        Me.EditReadLevel1Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadLevel1Label.Size = New System.Drawing.Size(47, 12)
        Me.EditReadLevel1Label.TabIndex = 57
        Me.EditReadLevel1Label.Text = "--"
        Me.EditReadLevel1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label357.Location = New System.Drawing.Point(300, 39)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(53, 24)
        Me.Label357.TabIndex = 36
        Me.Label357.Text = "------------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   dBuV"
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label358.Location = New System.Drawing.Point(489, 39)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(45, 24)
        Me.Label358.TabIndex = 35
        Me.Label358.Text = "----------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     dB"
        '
        'Label359
        '
        Me.Label359.AutoSize = True
        Me.Label359.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label359.Location = New System.Drawing.Point(428, 39)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(45, 24)
        Me.Label359.TabIndex = 34
        Me.Label359.Text = "----------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     dB"
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label360.Location = New System.Drawing.Point(372, 39)
        Me.Label360.Name = "Label360"
        Me.Label360.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label360.Size = New System.Drawing.Size(45, 24)
        Me.Label360.TabIndex = 33
        Me.Label360.Text = "----------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   dB/m"
        '
        'Label361
        '
        Me.Label361.AutoSize = True
        Me.Label361.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label361.Location = New System.Drawing.Point(226, 39)
        Me.Label361.Name = "Label361"
        Me.Label361.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label361.Size = New System.Drawing.Size(57, 24)
        Me.Label361.TabIndex = 32
        Me.Label361.Text = "-------------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   dBuV/m"
        '
        'Label362
        '
        Me.Label362.AutoSize = True
        Me.Label362.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label362.Location = New System.Drawing.Point(174, 39)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(41, 24)
        Me.Label362.TabIndex = 31
        Me.Label362.Text = "---------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   dB"
        '
        'Label363
        '
        Me.Label363.AutoSize = True
        Me.Label363.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label363.Location = New System.Drawing.Point(105, 39)
        Me.Label363.Name = "Label363"
        Me.Label363.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label363.Size = New System.Drawing.Size(57, 24)
        Me.Label363.TabIndex = 30
        Me.Label363.Text = "-------------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   dBuV/m"
        '
        'Label364
        '
        Me.Label364.AutoSize = True
        Me.Label364.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label364.Location = New System.Drawing.Point(41, 39)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(37, 24)
        Me.Label364.TabIndex = 29
        Me.Label364.Text = "--------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  MHz"
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label365.Location = New System.Drawing.Point(528, 15)
        Me.Label365.Name = "Label365"
        Me.Label365.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label365.Size = New System.Drawing.Size(61, 36)
        Me.Label365.TabIndex = 28
        Me.Label365.Text = "  Warning   " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fail   " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "------------"
        Me.Label365.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label366.Location = New System.Drawing.Point(489, 15)
        Me.Label366.Name = "Label366"
        Me.Label366.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label366.Size = New System.Drawing.Size(40, 24)
        Me.Label366.TabIndex = 27
        Me.Label366.Text = "Preamp" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Factor"
        Me.Label366.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label367.Location = New System.Drawing.Point(429, 15)
        Me.Label367.Name = "Label367"
        Me.Label367.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label367.Size = New System.Drawing.Size(32, 24)
        Me.Label367.TabIndex = 26
        Me.Label367.Text = "Cable" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Loss"
        Me.Label367.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label368
        '
        Me.Label368.AutoSize = True
        Me.Label368.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label368.Location = New System.Drawing.Point(371, 15)
        Me.Label368.Name = "Label368"
        Me.Label368.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label368.Size = New System.Drawing.Size(34, 24)
        Me.Label368.TabIndex = 25
        Me.Label368.Text = "Probe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Factor"
        Me.Label368.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label369
        '
        Me.Label369.AutoSize = True
        Me.Label369.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label369.Location = New System.Drawing.Point(307, 15)
        Me.Label369.Name = "Label369"
        Me.Label369.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label369.Size = New System.Drawing.Size(31, 24)
        Me.Label369.TabIndex = 24
        Me.Label369.Text = "Read" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Level"
        Me.Label369.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label370
        '
        Me.Label370.AutoSize = True
        Me.Label370.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label370.Location = New System.Drawing.Point(240, 15)
        Me.Label370.Name = "Label370"
        Me.Label370.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label370.Size = New System.Drawing.Size(30, 24)
        Me.Label370.TabIndex = 23
        Me.Label370.Text = "Limit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Line"
        Me.Label370.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label371
        '
        Me.Label371.AutoSize = True
        Me.Label371.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label371.Location = New System.Drawing.Point(177, 15)
        Me.Label371.Name = "Label371"
        Me.Label371.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label371.Size = New System.Drawing.Size(30, 24)
        Me.Label371.TabIndex = 22
        Me.Label371.Text = "Over" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Limit"
        Me.Label371.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label372.Location = New System.Drawing.Point(112, 21)
        Me.Label372.Name = "Label372"
        Me.Label372.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label372.Size = New System.Drawing.Size(31, 12)
        Me.Label372.TabIndex = 21
        Me.Label372.Text = "Level"
        Me.Label372.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label373
        '
        Me.Label373.AutoSize = True
        Me.Label373.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label373.Location = New System.Drawing.Point(41, 21)
        Me.Label373.Name = "Label373"
        Me.Label373.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label373.Size = New System.Drawing.Size(26, 12)
        Me.Label373.TabIndex = 20
        Me.Label373.Text = "Freq"
        Me.Label373.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label374
        '
        Me.Label374.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label374.Location = New System.Drawing.Point(6, 422)
        Me.Label374.Name = "Label374"
        Me.Label374.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label374.Size = New System.Drawing.Size(17, 12)
        Me.Label374.TabIndex = 19
        Me.Label374.Text = "18"
        '
        'Label375
        '
        Me.Label375.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label375.Location = New System.Drawing.Point(6, 382)
        Me.Label375.Name = "Label375"
        Me.Label375.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label375.Size = New System.Drawing.Size(17, 12)
        Me.Label375.TabIndex = 18
        Me.Label375.Text = "16"
        '
        'Label376
        '
        Me.Label376.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label376.Location = New System.Drawing.Point(6, 462)
        Me.Label376.Name = "Label376"
        Me.Label376.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label376.Size = New System.Drawing.Size(17, 12)
        Me.Label376.TabIndex = 17
        Me.Label376.Text = "20"
        '
        'Label377
        '
        Me.Label377.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label377.Location = New System.Drawing.Point(6, 442)
        Me.Label377.Name = "Label377"
        Me.Label377.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label377.Size = New System.Drawing.Size(17, 12)
        Me.Label377.TabIndex = 16
        Me.Label377.Text = "19"
        '
        'Label378
        '
        Me.Label378.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label378.Location = New System.Drawing.Point(6, 402)
        Me.Label378.Name = "Label378"
        Me.Label378.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label378.Size = New System.Drawing.Size(17, 12)
        Me.Label378.TabIndex = 15
        Me.Label378.Text = "17"
        '
        'Label379
        '
        Me.Label379.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label379.Location = New System.Drawing.Point(6, 362)
        Me.Label379.Name = "Label379"
        Me.Label379.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label379.Size = New System.Drawing.Size(17, 12)
        Me.Label379.TabIndex = 14
        Me.Label379.Text = "15"
        '
        'Label380
        '
        Me.Label380.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label380.Location = New System.Drawing.Point(6, 182)
        Me.Label380.Name = "Label380"
        Me.Label380.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label380.Size = New System.Drawing.Size(17, 12)
        Me.Label380.TabIndex = 13
        Me.Label380.Text = "6"
        '
        'Label381
        '
        Me.Label381.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label381.Location = New System.Drawing.Point(6, 202)
        Me.Label381.Name = "Label381"
        Me.Label381.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label381.Size = New System.Drawing.Size(17, 12)
        Me.Label381.TabIndex = 12
        Me.Label381.Text = "7"
        '
        'Label382
        '
        Me.Label382.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label382.Location = New System.Drawing.Point(6, 222)
        Me.Label382.Name = "Label382"
        Me.Label382.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label382.Size = New System.Drawing.Size(17, 12)
        Me.Label382.TabIndex = 11
        Me.Label382.Text = "8"
        '
        'Label383
        '
        Me.Label383.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label383.Location = New System.Drawing.Point(6, 242)
        Me.Label383.Name = "Label383"
        Me.Label383.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label383.Size = New System.Drawing.Size(17, 12)
        Me.Label383.TabIndex = 10
        Me.Label383.Text = "9"
        '
        'Label384
        '
        Me.Label384.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label384.Location = New System.Drawing.Point(6, 262)
        Me.Label384.Name = "Label384"
        Me.Label384.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label384.Size = New System.Drawing.Size(17, 12)
        Me.Label384.TabIndex = 9
        Me.Label384.Text = "10"
        '
        'Label385
        '
        Me.Label385.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label385.Location = New System.Drawing.Point(6, 282)
        Me.Label385.Name = "Label385"
        Me.Label385.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label385.Size = New System.Drawing.Size(17, 12)
        Me.Label385.TabIndex = 8
        Me.Label385.Text = "11"
        '
        'Label386
        '
        Me.Label386.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label386.Location = New System.Drawing.Point(6, 302)
        Me.Label386.Name = "Label386"
        Me.Label386.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label386.Size = New System.Drawing.Size(17, 12)
        Me.Label386.TabIndex = 7
        Me.Label386.Text = "12"
        '
        'Label387
        '
        Me.Label387.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label387.Location = New System.Drawing.Point(6, 322)
        Me.Label387.Name = "Label387"
        Me.Label387.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label387.Size = New System.Drawing.Size(17, 12)
        Me.Label387.TabIndex = 6
        Me.Label387.Text = "13"
        '
        'Label388
        '
        Me.Label388.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label388.Location = New System.Drawing.Point(6, 342)
        Me.Label388.Name = "Label388"
        Me.Label388.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label388.Size = New System.Drawing.Size(17, 12)
        Me.Label388.TabIndex = 5
        Me.Label388.Text = "14"
        '
        'Label389
        '
        Me.Label389.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label389.Location = New System.Drawing.Point(6, 142)
        Me.Label389.Name = "Label389"
        Me.Label389.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label389.Size = New System.Drawing.Size(17, 12)
        Me.Label389.TabIndex = 4
        Me.Label389.Text = "4"
        '
        'Label390
        '
        Me.Label390.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label390.Location = New System.Drawing.Point(6, 162)
        Me.Label390.Name = "Label390"
        Me.Label390.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label390.Size = New System.Drawing.Size(17, 12)
        Me.Label390.TabIndex = 3
        Me.Label390.Text = "5"
        '
        'Label391
        '
        Me.Label391.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label391.Location = New System.Drawing.Point(6, 122)
        Me.Label391.Name = "Label391"
        Me.Label391.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label391.Size = New System.Drawing.Size(17, 12)
        Me.Label391.TabIndex = 2
        Me.Label391.Text = "3"
        '
        'Label392
        '
        Me.Label392.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label392.Location = New System.Drawing.Point(6, 102)
        Me.Label392.Name = "Label392"
        Me.Label392.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label392.Size = New System.Drawing.Size(17, 12)
        Me.Label392.TabIndex = 1
        Me.Label392.Text = "2"
        '
        'Label393
        '
        Me.Label393.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label393.Location = New System.Drawing.Point(6, 82)
        Me.Label393.Name = "Label393"
        Me.Label393.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label393.Size = New System.Drawing.Size(17, 12)
        Me.Label393.TabIndex = 0
        Me.Label393.Text = "1"
        '
        'EditWarning1Label
        '
        Me.EditWarning1Label.BackColor = System.Drawing.Color.Yellow
        Me.EditWarning1Label.ForeColor = System.Drawing.Color.DeepPink
        Me.EditWarning1Label.Location = New System.Drawing.Point(536, 82)
        Me.EditWarning1Label.Name = "EditWarning1Label"
        Me.EditWarning1Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditWarning1Label.Size = New System.Drawing.Size(48, 12)
        Me.EditWarning1Label.TabIndex = 237
        Me.EditWarning1Label.Text = "Warning"
        Me.EditWarning1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditFail1Label
        '
        Me.EditFail1Label.BackColor = System.Drawing.Color.Red
        Me.EditFail1Label.ForeColor = System.Drawing.Color.White
        Me.EditFail1Label.Location = New System.Drawing.Point(546, 82)
        Me.EditFail1Label.Name = "EditFail1Label"
        Me.EditFail1Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditFail1Label.Size = New System.Drawing.Size(31, 12)
        Me.EditFail1Label.TabIndex = 217
        Me.EditFail1Label.Text = "FAIL"
        Me.EditFail1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'OpenProbeFactorFileDialog
        '
        Me.OpenProbeFactorFileDialog.DefaultExt = "csv"
        Me.OpenProbeFactorFileDialog.Filter = "CSV(*.csv)|*.csv"
        '
        'SaveFileDialogProbeFactor
        '
        Me.SaveFileDialogProbeFactor.DefaultExt = "csv"
        Me.SaveFileDialogProbeFactor.Filter = "CSV(*.csv)|*.csv"
        '
        'OpenPreampFactorFileDialog
        '
        Me.OpenPreampFactorFileDialog.DefaultExt = "csv"
        Me.OpenPreampFactorFileDialog.Filter = "CSV(*.csv)|*.csv"
        '
        'SaveCableLossFileDialog
        '
        Me.SaveCableLossFileDialog.DefaultExt = "csv"
        Me.SaveCableLossFileDialog.Filter = "CSV(*.csv)|*.csv"
        '
        'OpenCableLossFileDialog
        '
        Me.OpenCableLossFileDialog.DefaultExt = "csv"
        Me.OpenCableLossFileDialog.Filter = "CSV(*.csv)|*.csv"
        '
        'SavePreampFactorFileDialog
        '
        Me.SavePreampFactorFileDialog.DefaultExt = "csv"
        Me.SavePreampFactorFileDialog.Filter = "CSV(*.csv)|*.csv"
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'DataLabel
        '
        Me.DataLabel.AutoSize = True
        Me.DataLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.DataLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.DataLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.DataLabel.Location = New System.Drawing.Point(394, 11)
        Me.DataLabel.Name = "DataLabel"
        Me.DataLabel.Size = New System.Drawing.Size(39, 17)
        Me.DataLabel.TabIndex = 220
        Me.DataLabel.Text = "Data"
        Me.DataLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Select the directory that you want to use As the default."
        Me.FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.UseAntiAlias = True
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ModeNameLabel
        '
        Me.ModeNameLabel.AutoSize = True
        Me.ModeNameLabel.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ModeNameLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ModeNameLabel.Location = New System.Drawing.Point(675, 9)
        Me.ModeNameLabel.Name = "ModeNameLabel"
        Me.ModeNameLabel.Size = New System.Drawing.Size(13, 12)
        Me.ModeNameLabel.TabIndex = 221
        Me.ModeNameLabel.Text = "--"
        '
        'MainLabelLine
        '
        Me.MainLabelLine.AutoSize = True
        Me.MainLabelLine.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.MainLabelLine.ForeColor = System.Drawing.Color.Lime
        Me.MainLabelLine.Location = New System.Drawing.Point(6, 577)
        Me.MainLabelLine.Name = "MainLabelLine"
        Me.MainLabelLine.Size = New System.Drawing.Size(56, 15)
        Me.MainLabelLine.TabIndex = 223
        Me.MainLabelLine.Text = "----- Main"
        '
        'MainMarLabelLine
        '
        Me.MainMarLabelLine.AutoSize = True
        Me.MainMarLabelLine.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.MainMarLabelLine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MainMarLabelLine.Location = New System.Drawing.Point(189, 580)
        Me.MainMarLabelLine.Name = "MainMarLabelLine"
        Me.MainMarLabelLine.Size = New System.Drawing.Size(89, 12)
        Me.MainMarLabelLine.TabIndex = 224
        Me.MainMarLabelLine.Text = "----- Main Margin"
        '
        'AdditionalLabelLine
        '
        Me.AdditionalLabelLine.AutoSize = True
        Me.AdditionalLabelLine.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.AdditionalLabelLine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AdditionalLabelLine.Location = New System.Drawing.Point(85, 579)
        Me.AdditionalLabelLine.Name = "AdditionalLabelLine"
        Me.AdditionalLabelLine.Size = New System.Drawing.Size(77, 12)
        Me.AdditionalLabelLine.TabIndex = 225
        Me.AdditionalLabelLine.Text = "----- Additional"
        '
        'AdditionalMarLabelLine
        '
        Me.AdditionalMarLabelLine.AutoSize = True
        Me.AdditionalMarLabelLine.BackColor = System.Drawing.Color.Silver
        Me.AdditionalMarLabelLine.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.AdditionalMarLabelLine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AdditionalMarLabelLine.Location = New System.Drawing.Point(297, 580)
        Me.AdditionalMarLabelLine.Name = "AdditionalMarLabelLine"
        Me.AdditionalMarLabelLine.Size = New System.Drawing.Size(114, 12)
        Me.AdditionalMarLabelLine.TabIndex = 226
        Me.AdditionalMarLabelLine.Text = "----- Additional Margin"
        '
        'Rel2Label
        '
        Me.Rel2Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel2Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel2Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel2Label.Location = New System.Drawing.Point(618, 98)
        Me.Rel2Label.Name = "Rel2Label"
        Me.Rel2Label.Size = New System.Drawing.Size(42, 12)
        Me.Rel2Label.TabIndex = 227
        Me.Rel2Label.Text = "--"
        Me.Rel2Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel3Label
        '
        Me.Rel3Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel3Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel3Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel3Label.Location = New System.Drawing.Point(618, 141)
        Me.Rel3Label.Name = "Rel3Label"
        Me.Rel3Label.Size = New System.Drawing.Size(42, 12)
        Me.Rel3Label.TabIndex = 228
        Me.Rel3Label.Text = "--"
        Me.Rel3Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel4Label
        '
        Me.Rel4Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel4Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel4Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel4Label.Location = New System.Drawing.Point(618, 189)
        Me.Rel4Label.Name = "Rel4Label"
        Me.Rel4Label.Size = New System.Drawing.Size(42, 12)
        Me.Rel4Label.TabIndex = 229
        Me.Rel4Label.Text = "--"
        Me.Rel4Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel5Label
        '
        Me.Rel5Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel5Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel5Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel5Label.Location = New System.Drawing.Point(618, 237)
        Me.Rel5Label.Name = "Rel5Label"
        Me.Rel5Label.Size = New System.Drawing.Size(42, 12)
        Me.Rel5Label.TabIndex = 230
        Me.Rel5Label.Text = "--"
        Me.Rel5Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel6Label
        '
        Me.Rel6Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel6Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel6Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel6Label.Location = New System.Drawing.Point(618, 282)
        Me.Rel6Label.Name = "Rel6Label"
        Me.Rel6Label.Size = New System.Drawing.Size(42, 12)
        Me.Rel6Label.TabIndex = 231
        Me.Rel6Label.Text = "--"
        Me.Rel6Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel1Label
        '
        Me.Rel1Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel1Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel1Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel1Label.Location = New System.Drawing.Point(618, 55)
        Me.Rel1Label.Name = "Rel1Label"
        Me.Rel1Label.Size = New System.Drawing.Size(42, 12)
        Me.Rel1Label.TabIndex = 232
        Me.Rel1Label.Text = "--"
        Me.Rel1Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel7Label
        '
        Me.Rel7Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel7Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel7Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel7Label.Location = New System.Drawing.Point(618, 330)
        Me.Rel7Label.Name = "Rel7Label"
        Me.Rel7Label.Size = New System.Drawing.Size(42, 12)
        Me.Rel7Label.TabIndex = 233
        Me.Rel7Label.Text = "--"
        Me.Rel7Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel8Label
        '
        Me.Rel8Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel8Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel8Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel8Label.Location = New System.Drawing.Point(618, 371)
        Me.Rel8Label.Name = "Rel8Label"
        Me.Rel8Label.Size = New System.Drawing.Size(42, 12)
        Me.Rel8Label.TabIndex = 234
        Me.Rel8Label.Text = "--"
        Me.Rel8Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel9Label
        '
        Me.Rel9Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel9Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel9Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel9Label.Location = New System.Drawing.Point(618, 415)
        Me.Rel9Label.Name = "Rel9Label"
        Me.Rel9Label.Size = New System.Drawing.Size(42, 12)
        Me.Rel9Label.TabIndex = 235
        Me.Rel9Label.Text = "--"
        Me.Rel9Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel10Label
        '
        Me.Rel10Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel10Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel10Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel10Label.Location = New System.Drawing.Point(618, 459)
        Me.Rel10Label.Name = "Rel10Label"
        Me.Rel10Label.Size = New System.Drawing.Size(42, 12)
        Me.Rel10Label.TabIndex = 236
        Me.Rel10Label.Text = "--"
        Me.Rel10Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rel11Label
        '
        Me.Rel11Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Rel11Label.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rel11Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Rel11Label.Location = New System.Drawing.Point(618, 499)
        Me.Rel11Label.Name = "Rel11Label"
        Me.Rel11Label.Size = New System.Drawing.Size(42, 12)
        Me.Rel11Label.TabIndex = 237
        Me.Rel11Label.Text = "--"
        Me.Rel11Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RTFFileRichTextBox
        '
        Me.RTFFileRichTextBox.AcceptsTab = True
        Me.RTFFileRichTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.RTFFileRichTextBox.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RTFFileRichTextBox.Location = New System.Drawing.Point(392, 577)
        Me.RTFFileRichTextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.RTFFileRichTextBox.Name = "RTFFileRichTextBox"
        Me.RTFFileRichTextBox.Size = New System.Drawing.Size(55, 39)
        Me.RTFFileRichTextBox.TabIndex = 239
        Me.RTFFileRichTextBox.TabStop = False
        Me.RTFFileRichTextBox.Text = ""
        Me.RTFFileRichTextBox.Visible = False
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.DefaultExt = "rtf"
        Me.SaveFileDialog2.Filter = "RTF(*.rtf)|*.rtf"
        '
        'OpenViewTraceFileDialog
        '
        Me.OpenViewTraceFileDialog.DefaultExt = "csv"
        Me.OpenViewTraceFileDialog.Filter = "CSV(*.csv)|*.csv"
        '
        'SaveViewTraceFileDialog
        '
        Me.SaveViewTraceFileDialog.DefaultExt = "csv"
        Me.SaveViewTraceFileDialog.Filter = "CSV(*.csv)|*.csv"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 40)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.RefValueLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ScaleLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CapturingGroupBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel1Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel11Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel2Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel10Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel3Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel9Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel4Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel8Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel5Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel7Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel6Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.IntervalPinkPictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MainScalePicture)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.StartFreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CenterFreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.StopFreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RBWLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.VBWLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SweepLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SpanFreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label12)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.AttLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SettingGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.AdditionalMarLabelLine)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MainMarLabelLine)
        Me.SplitContainer1.Panel2.Controls.Add(Me.AdditionalLabelLine)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MainLabelLine)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DevicenameGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CableLossGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PreampFactorGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.EditPeakSearchGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PeakTableSortGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PeakGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.EditPeakTableGroupBox)
        Me.SplitContainer1.Size = New System.Drawing.Size(1265, 600)
        Me.SplitContainer1.SplitterDistance = 667
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 240
        Me.SplitContainer1.TabStop = False
        '
        'CapturingGroupBox
        '
        Me.CapturingGroupBox.BackColor = System.Drawing.Color.Transparent
        Me.CapturingGroupBox.Controls.Add(Me.SweepProgressBar)
        Me.CapturingGroupBox.ForeColor = System.Drawing.Color.Cyan
        Me.CapturingGroupBox.Location = New System.Drawing.Point(208, 219)
        Me.CapturingGroupBox.Name = "CapturingGroupBox"
        Me.CapturingGroupBox.Size = New System.Drawing.Size(200, 34)
        Me.CapturingGroupBox.TabIndex = 240
        Me.CapturingGroupBox.TabStop = False
        Me.CapturingGroupBox.Text = "Capturing..."
        Me.CapturingGroupBox.Visible = False
        '
        'SweepProgressBar
        '
        Me.SweepProgressBar.Location = New System.Drawing.Point(6, 18)
        Me.SweepProgressBar.Name = "SweepProgressBar"
        Me.SweepProgressBar.Size = New System.Drawing.Size(189, 10)
        Me.SweepProgressBar.TabIndex = 239
        '
        'IntervalPinkPictureBox
        '
        Me.IntervalPinkPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.IntervalPinkPictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.IntervalPinkPictureBox.Image = CType(resources.GetObject("IntervalPinkPictureBox.Image"), System.Drawing.Image)
        Me.IntervalPinkPictureBox.Location = New System.Drawing.Point(12, 63)
        Me.IntervalPinkPictureBox.Name = "IntervalPinkPictureBox"
        Me.IntervalPinkPictureBox.Size = New System.Drawing.Size(601, 451)
        Me.IntervalPinkPictureBox.TabIndex = 58
        Me.IntervalPinkPictureBox.TabStop = False
        Me.IntervalPinkPictureBox.Visible = False
        '
        'MainScalePicture
        '
        Me.MainScalePicture.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.MainScalePicture.Image = My.Resources.Resources.mainstring
        Me.MainScalePicture.Location = New System.Drawing.Point(0, 516)
        Me.MainScalePicture.Name = "MainScalePicture"
        Me.MainScalePicture.Size = New System.Drawing.Size(650, 18)
        Me.MainScalePicture.TabIndex = 222
        Me.MainScalePicture.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SettingOpenFileDialog
        '
        Me.SettingOpenFileDialog.Filter = "Image(*.png)|*.png|Image(*.jpg)|*.jpg"
        '
        'TracePictureBox
        '
        Me.TracePictureBox.BackColor = System.Drawing.Color.Silver
        Me.TracePictureBox.Image = My.Resources.Resources.mainpb
        Me.TracePictureBox.Location = New System.Drawing.Point(2, 71)
        Me.TracePictureBox.Name = "TracePictureBox"
        Me.TracePictureBox.Size = New System.Drawing.Size(621, 483)
        Me.TracePictureBox.TabIndex = 0
        Me.TracePictureBox.TabStop = False
        '
        'IntervalX2PictureBox
        '
        Me.IntervalX2PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.IntervalX2PictureBox.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.IntervalX2PictureBox.Image = CType(resources.GetObject("IntervalX2PictureBox.Image"), System.Drawing.Image)
        Me.IntervalX2PictureBox.Location = New System.Drawing.Point(553, 70)
        Me.IntervalX2PictureBox.Name = "IntervalX2PictureBox"
        Me.IntervalX2PictureBox.Size = New System.Drawing.Size(1, 483)
        Me.IntervalX2PictureBox.TabIndex = 57
        Me.IntervalX2PictureBox.TabStop = False
        Me.IntervalX2PictureBox.Visible = False
        '
        'IntervalX1PictureBox
        '
        Me.IntervalX1PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.IntervalX1PictureBox.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.IntervalX1PictureBox.Image = CType(resources.GetObject("IntervalX1PictureBox.Image"), System.Drawing.Image)
        Me.IntervalX1PictureBox.Location = New System.Drawing.Point(535, 70)
        Me.IntervalX1PictureBox.Name = "IntervalX1PictureBox"
        Me.IntervalX1PictureBox.Size = New System.Drawing.Size(1, 483)
        Me.IntervalX1PictureBox.TabIndex = 56
        Me.IntervalX1PictureBox.TabStop = False
        Me.IntervalX1PictureBox.Visible = False
        '
        'Peak1PictureBox
        '
        Me.Peak1PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak1PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak1PictureBox.Image = CType(resources.GetObject("Peak1PictureBox.Image"), System.Drawing.Image)
        Me.Peak1PictureBox.Location = New System.Drawing.Point(46, 70)
        Me.Peak1PictureBox.Name = "Peak1PictureBox"
        Me.Peak1PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak1PictureBox.TabIndex = 55
        Me.Peak1PictureBox.TabStop = False
        Me.Peak1PictureBox.Visible = False
        '
        'Peak20PictureBox
        '
        Me.Peak20PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak20PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak20PictureBox.Image = CType(resources.GetObject("Peak20PictureBox.Image"), System.Drawing.Image)
        Me.Peak20PictureBox.Location = New System.Drawing.Point(528, 70)
        Me.Peak20PictureBox.Name = "Peak20PictureBox"
        Me.Peak20PictureBox.Size = New System.Drawing.Size(19, 32)
        Me.Peak20PictureBox.TabIndex = 54
        Me.Peak20PictureBox.TabStop = False
        Me.Peak20PictureBox.Visible = False
        '
        'Peak19PictureBox
        '
        Me.Peak19PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Peak19PictureBox.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Peak19PictureBox.Image = CType(resources.GetObject("Peak19PictureBox.Image"), System.Drawing.Image)
    End Sub

End Class
