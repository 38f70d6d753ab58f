Partial Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    'NOTE: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

            'Trace6ToolStripMenuItem
            '
            Me.Trace6ToolStripMenuItem.Text = "Trace 6"
            '
            'Trace7ToolStripMenuItem
            '
            Me.Trace7ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(102, Byte), Integer))
            Me.Trace7ToolStripMenuItem.Name = "Trace7ToolStripMenuItem"
            Me.Trace7ToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
            Me.Trace7ToolStripMenuItem.Text = "Trace 7"
            '
            'Trace8ToolStripMenuItem
            '
            Me.Trace8ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(177, Byte), Integer))
            Me.Trace8ToolStripMenuItem.Name = "Trace8ToolStripMenuItem"
            Me.Trace8ToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
            Me.Trace8ToolStripMenuItem.Text = "Trace 8"
            '
            'Trace9ToolStripMenuItem
            '
            Me.Trace9ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.Trace9ToolStripMenuItem.Name = "Trace9ToolStripMenuItem"
            Me.Trace9ToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
            Me.Trace9ToolStripMenuItem.Text = "Trace 9"
            '
            'Trace10ToolStripMenuItem
            '
            Me.Trace10ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.Trace10ToolStripMenuItem.Name = "Trace10ToolStripMenuItem"
            Me.Trace10ToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
            Me.Trace10ToolStripMenuItem.Text = "Trace 10"
            '
            'ToolStripDropDownButton1
            '
            Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewTrace1ToolStripMenuItem, Me.ViewTrace2ToolStripMenuItem, Me.ViewTrace3ToolStripMenuItem, Me.ViewTrace4ToolStripMenuItem, Me.ViewTrace5ToolStripMenuItem, Me.ViewTrace6ToolStripMenuItem, Me.ViewTrace7ToolStripMenuItem, Me.ViewTrace8ToolStripMenuItem, Me.ViewTrace9ToolStripMenuItem, Me.ViewTrace10ToolStripMenuItem})
            Me.ToolStripDropDownButton1.Image = My.Resources.Resources.TraceView
            Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
            Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(45, 36)
            Me.ToolStripDropDownButton1.Text = "Select View Trace"
            '
            'ViewTrace1ToolStripMenuItem
            '
            Me.ViewTrace1ToolStripMenuItem.CheckOnClick = True
            Me.ViewTrace1ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewTrace1ToolStripMenuItem0, Me.ViewTrace1ToolStripMenuItem1, Me.ViewTrace1ToolStripMenuItem2, Me.ViewTrace1ToolStripMenuItem3, Me.ViewTrace1ToolStripMenuItem4, Me.ViewTrace1ToolStripMenuItem5, Me.ViewTrace1ToolStripMenuItem6, Me.ViewTrace1ToolStripMenuItem7, Me.ViewTrace1ToolStripMenuItem8, Me.ViewTrace1ToolStripMenuItem9})
            Me.ViewTrace1ToolStripMenuItem.Enabled = False
            Me.ViewTrace1ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.ViewTrace1ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
            Me.ViewTrace1ToolStripMenuItem.Name = "ViewTrace1ToolStripMenuItem"
            Me.ViewTrace1ToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
            Me.ViewTrace1ToolStripMenuItem.Text = "View Trace 1"
            Me.ViewTrace1ToolStripMenuItem.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
            Me.ViewTrace1ToolStripMenuItem.Visible = False
            '
            'ViewTrace1ToolStripMenuItem0
            '
            Me.ViewTrace1ToolStripMenuItem0.Enabled = False
            Me.ViewTrace1ToolStripMenuItem0.Name = "ViewTrace1ToolStripMenuItem0"
            Me.ViewTrace1ToolStripMenuItem0.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace1ToolStripMenuItem0.Text = "Data"
            '
            'ViewTrace1ToolStripMenuItem1
            '
            Me.ViewTrace1ToolStripMenuItem1.Enabled = False
            Me.ViewTrace1ToolStripMenuItem1.Name = "ViewTrace1ToolStripMenuItem1"
            Me.ViewTrace1ToolStripMenuItem1.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace1ToolStripMenuItem1.Text = "Ref"
            '
            'ViewTrace1ToolStripMenuItem2
            '
            Me.ViewTrace1ToolStripMenuItem2.Enabled = False
            Me.ViewTrace1ToolStripMenuItem2.Name = "ViewTrace1ToolStripMenuItem2"
            Me.ViewTrace1ToolStripMenuItem2.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace1ToolStripMenuItem2.Text = "Att"
            '
            'ViewTrace1ToolStripMenuItem3
            '
            Me.ViewTrace1ToolStripMenuItem3.Enabled = False
            Me.ViewTrace1ToolStripMenuItem3.Name = "ViewTrace1ToolStripMenuItem3"
            Me.ViewTrace1ToolStripMenuItem3.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace1ToolStripMenuItem3.Text = "Sacle"
            '
            'ViewTrace1ToolStripMenuItem4
            '
            Me.ViewTrace1ToolStripMenuItem4.Enabled = False
            Me.ViewTrace1ToolStripMenuItem4.Name = "ViewTrace1ToolStripMenuItem4"
            Me.ViewTrace1ToolStripMenuItem4.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace1ToolStripMenuItem4.Text = "Start Freq"
            '
            'ViewTrace1ToolStripMenuItem5
            '
            Me.ViewTrace1ToolStripMenuItem5.Enabled = False
            Me.ViewTrace1ToolStripMenuItem5.Name = "ViewTrace1ToolStripMenuItem5"
            Me.ViewTrace1ToolStripMenuItem5.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace1ToolStripMenuItem5.Text = "Stop Freq"
            '
            'ViewTrace1ToolStripMenuItem6
            '
            Me.ViewTrace1ToolStripMenuItem6.Enabled = False
            Me.ViewTrace1ToolStripMenuItem6.Name = "ViewTrace1ToolStripMenuItem6"
            Me.ViewTrace1ToolStripMenuItem6.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace1ToolStripMenuItem6.Text = "RBW"
            '
            'ViewTrace1ToolStripMenuItem7
            '
            Me.ViewTrace1ToolStripMenuItem7.Enabled = False
            Me.ViewTrace1ToolStripMenuItem7.Name = "ViewTrace1ToolStripMenuItem7"
            Me.ViewTrace1ToolStripMenuItem7.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace1ToolStripMenuItem7.Text = "VBW"
            '
            'ViewTrace1ToolStripMenuItem8
            '
            Me.ViewTrace1ToolStripMenuItem8.Enabled = False
            Me.ViewTrace1ToolStripMenuItem8.Name = "ViewTrace1ToolStripMenuItem8"
            Me.ViewTrace1ToolStripMenuItem8.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace1ToolStripMenuItem8.Text = "Span"
            '
            'ViewTrace1ToolStripMenuItem9
            '
            Me.ViewTrace1ToolStripMenuItem9.Enabled = False
            Me.ViewTrace1ToolStripMenuItem9.Name = "ViewTrace1ToolStripMenuItem9"
            Me.ViewTrace1ToolStripMenuItem9.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace1ToolStripMenuItem9.Text = "Sweep"
            '
            'ViewTrace2ToolStripMenuItem
            '
            Me.ViewTrace2ToolStripMenuItem.CheckOnClick = True
            Me.ViewTrace2ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewTrace2ToolStripMenuItem0, Me.ViewTrace2ToolStripMenuItem1, Me.ViewTrace2ToolStripMenuItem2, Me.ViewTrace2ToolStripMenuItem3, Me.ViewTrace2ToolStripMenuItem4, Me.ViewTrace2ToolStripMenuItem5, Me.ViewTrace2ToolStripMenuItem6, Me.ViewTrace2ToolStripMenuItem7, Me.ViewTrace2ToolStripMenuItem8, Me.ViewTrace2ToolStripMenuItem9})
            Me.ViewTrace2ToolStripMenuItem.Enabled = False
            Me.ViewTrace2ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(191, Byte), Integer))
            Me.ViewTrace2ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
            Me.ViewTrace2ToolStripMenuItem.Name = "ViewTrace2ToolStripMenuItem"
            Me.ViewTrace2ToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
            Me.ViewTrace2ToolStripMenuItem.Text = "View Trace 2"
            Me.ViewTrace2ToolStripMenuItem.Visible = False
            '
            'ViewTrace2ToolStripMenuItem0
            '
            Me.ViewTrace2ToolStripMenuItem0.Enabled = False
            Me.ViewTrace2ToolStripMenuItem0.Name = "ViewTrace2ToolStripMenuItem0"
            Me.ViewTrace2ToolStripMenuItem0.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace2ToolStripMenuItem0.Text = "Data"
            '
            'ViewTrace2ToolStripMenuItem1
            '
            Me.ViewTrace2ToolStripMenuItem1.Enabled = False
            Me.ViewTrace2ToolStripMenuItem1.Name = "ViewTrace2ToolStripMenuItem1"
            Me.ViewTrace2ToolStripMenuItem1.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace2ToolStripMenuItem1.Text = "Ref"
            '
            'ViewTrace2ToolStripMenuItem2
            '
            Me.ViewTrace2ToolStripMenuItem2.Enabled = False
            Me.ViewTrace2ToolStripMenuItem2.Name = "ViewTrace2ToolStripMenuItem2"
            Me.ViewTrace2ToolStripMenuItem2.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace2ToolStripMenuItem2.Text = "Att"
            '
            'ViewTrace2ToolStripMenuItem3
            '
            Me.ViewTrace2ToolStripMenuItem3.Enabled = False
            Me.ViewTrace2ToolStripMenuItem3.Name = "ViewTrace2ToolStripMenuItem3"
            Me.ViewTrace2ToolStripMenuItem3.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace2ToolStripMenuItem3.Text = "Sacle"
            '
            'ViewTrace2ToolStripMenuItem4
            '
            Me.ViewTrace2ToolStripMenuItem4.Enabled = False
            Me.ViewTrace2ToolStripMenuItem4.Name = "ViewTrace2ToolStripMenuItem4"
            Me.ViewTrace2ToolStripMenuItem4.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace2ToolStripMenuItem4.Text = "Start Freq"
            '
            'ViewTrace2ToolStripMenuItem5
            '
            Me.ViewTrace2ToolStripMenuItem5.Enabled = False
            Me.ViewTrace2ToolStripMenuItem5.Name = "ViewTrace2ToolStripMenuItem5"
            Me.ViewTrace2ToolStripMenuItem5.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace2ToolStripMenuItem5.Text = "Stop Freq"
            '
            'ViewTrace2ToolStripMenuItem6
            '
            Me.ViewTrace2ToolStripMenuItem6.Enabled = False
            Me.ViewTrace2ToolStripMenuItem6.Name = "ViewTrace2ToolStripMenuItem6"
            Me.ViewTrace2ToolStripMenuItem6.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace2ToolStripMenuItem6.Text = "RBW"
            '
            'ViewTrace2ToolStripMenuItem7
            '
            Me.ViewTrace2ToolStripMenuItem7.Enabled = False
            Me.ViewTrace2ToolStripMenuItem7.Name = "ViewTrace2ToolStripMenuItem7"
            Me.ViewTrace2ToolStripMenuItem7.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace2ToolStripMenuItem7.Text = "VBW"
            '
            'ViewTrace2ToolStripMenuItem8
            '
            Me.ViewTrace2ToolStripMenuItem8.Enabled = False
            Me.ViewTrace2ToolStripMenuItem8.Name = "ViewTrace2ToolStripMenuItem8"
            Me.ViewTrace2ToolStripMenuItem8.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace2ToolStripMenuItem8.Text = "Span"
            '
            'ViewTrace2ToolStripMenuItem9
            '
            Me.ViewTrace2ToolStripMenuItem9.Enabled = False
            Me.ViewTrace2ToolStripMenuItem9.Name = "ViewTrace2ToolStripMenuItem9"
            Me.ViewTrace2ToolStripMenuItem9.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace2ToolStripMenuItem9.Text = "Sweep"
            '
            'ViewTrace3ToolStripMenuItem
            '
            Me.ViewTrace3ToolStripMenuItem.CheckOnClick = True
            Me.ViewTrace3ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewTrace3ToolStripMenuItem0, Me.ViewTrace3ToolStripMenuItem1, Me.ViewTrace3ToolStripMenuItem2, Me.ViewTrace3ToolStripMenuItem3, Me.ViewTrace3ToolStripMenuItem4, Me.ViewTrace3ToolStripMenuItem5, Me.ViewTrace3ToolStripMenuItem6, Me.ViewTrace3ToolStripMenuItem7, Me.ViewTrace3ToolStripMenuItem8, Me.ViewTrace3ToolStripMenuItem9})
            Me.ViewTrace3ToolStripMenuItem.Enabled = False
            Me.ViewTrace3ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.ViewTrace3ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
            Me.ViewTrace3ToolStripMenuItem.Name = "ViewTrace3ToolStripMenuItem"
            Me.ViewTrace3ToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
            Me.ViewTrace3ToolStripMenuItem.Text = "View Trace 3"
            Me.ViewTrace3ToolStripMenuItem.Visible = False
            '
            'ViewTrace3ToolStripMenuItem0
            '
            Me.ViewTrace3ToolStripMenuItem0.Enabled = False
            Me.ViewTrace3ToolStripMenuItem0.Name = "ViewTrace3ToolStripMenuItem0"
            Me.ViewTrace3ToolStripMenuItem0.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace3ToolStripMenuItem0.Text = "Data"
            '
            'ViewTrace3ToolStripMenuItem1
            '
            Me.ViewTrace3ToolStripMenuItem1.Enabled = False
            Me.ViewTrace3ToolStripMenuItem1.Name = "ViewTrace3ToolStripMenuItem1"
            Me.ViewTrace3ToolStripMenuItem1.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace3ToolStripMenuItem1.Text = "Ref"
            '
            'ViewTrace3ToolStripMenuItem2
            '
            Me.ViewTrace3ToolStripMenuItem2.Enabled = False
            Me.ViewTrace3ToolStripMenuItem2.Name = "ViewTrace3ToolStripMenuItem2"
            Me.ViewTrace3ToolStripMenuItem2.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace3ToolStripMenuItem2.Text = "Att"
            '
            'ViewTrace3ToolStripMenuItem3
            '
            Me.ViewTrace3ToolStripMenuItem3.Enabled = False
            Me.ViewTrace3ToolStripMenuItem3.Name = "ViewTrace3ToolStripMenuItem3"
            Me.ViewTrace3ToolStripMenuItem3.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace3ToolStripMenuItem3.Text = "Sacle"
            '
            'ViewTrace3ToolStripMenuItem4
            '
            Me.ViewTrace3ToolStripMenuItem4.Enabled = False
            Me.ViewTrace3ToolStripMenuItem4.Name = "ViewTrace3ToolStripMenuItem4"
            Me.ViewTrace3ToolStripMenuItem4.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace3ToolStripMenuItem4.Text = "Start Freq"
            '
            'ViewTrace3ToolStripMenuItem5
            '
            Me.ViewTrace3ToolStripMenuItem5.Enabled = False
            Me.ViewTrace3ToolStripMenuItem5.Name = "ViewTrace3ToolStripMenuItem5"
            Me.ViewTrace3ToolStripMenuItem5.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace3ToolStripMenuItem5.Text = "Stop Freq"
            '
            'ViewTrace3ToolStripMenuItem6
            '
            Me.ViewTrace3ToolStripMenuItem6.Enabled = False
            Me.ViewTrace3ToolStripMenuItem6.Name = "ViewTrace3ToolStripMenuItem6"
            Me.ViewTrace3ToolStripMenuItem6.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace3ToolStripMenuItem6.Text = "RBW"
            '
            'ViewTrace3ToolStripMenuItem7
            '
            Me.ViewTrace3ToolStripMenuItem7.Enabled = False
            Me.ViewTrace3ToolStripMenuItem7.Name = "ViewTrace3ToolStripMenuItem7"
            Me.ViewTrace3ToolStripMenuItem7.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace3ToolStripMenuItem7.Text = "VBW"
            '
            'ViewTrace3ToolStripMenuItem8
            '
            Me.ViewTrace3ToolStripMenuItem8.Enabled = False
            Me.ViewTrace3ToolStripMenuItem8.Name = "ViewTrace3ToolStripMenuItem8"
            Me.ViewTrace3ToolStripMenuItem8.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace3ToolStripMenuItem8.Text = "Span"
            '
            'ViewTrace3ToolStripMenuItem9
            '
            Me.ViewTrace3ToolStripMenuItem9.Enabled = False
            Me.ViewTrace3ToolStripMenuItem9.Name = "ViewTrace3ToolStripMenuItem9"
            Me.ViewTrace3ToolStripMenuItem9.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace3ToolStripMenuItem9.Text = "Sweep"
            '
            'ViewTrace4ToolStripMenuItem
            '
            Me.ViewTrace4ToolStripMenuItem.CheckOnClick = True
            Me.ViewTrace4ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewTrace4ToolStripMenuItem0, Me.ViewTrace4ToolStripMenuItem1, Me.ViewTrace4ToolStripMenuItem2, Me.ViewTrace4ToolStripMenuItem3, Me.ViewTrace4ToolStripMenuItem4, Me.ViewTrace4ToolStripMenuItem5, Me.ViewTrace4ToolStripMenuItem6, Me.ViewTrace4ToolStripMenuItem7, Me.ViewTrace4ToolStripMenuItem8, Me.ViewTrace4ToolStripMenuItem9})
            Me.ViewTrace4ToolStripMenuItem.Enabled = False
            Me.ViewTrace4ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.ViewTrace4ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
            Me.ViewTrace4ToolStripMenuItem.Name = "ViewTrace4ToolStripMenuItem"
            Me.ViewTrace4ToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
            Me.ViewTrace4ToolStripMenuItem.Text = "View Trace 4"
            Me.ViewTrace4ToolStripMenuItem.Visible = False
            '
            'ViewTrace4ToolStripMenuItem0
            '
            Me.ViewTrace4ToolStripMenuItem0.Enabled = False
            Me.ViewTrace4ToolStripMenuItem0.Name = "ViewTrace4ToolStripMenuItem0"
            Me.ViewTrace4ToolStripMenuItem0.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace4ToolStripMenuItem0.Text = "Data"
            '
            'ViewTrace4ToolStripMenuItem1
            '
            Me.ViewTrace4ToolStripMenuItem1.Enabled = False
            Me.ViewTrace4ToolStripMenuItem1.Name = "ViewTrace4ToolStripMenuItem1"
            Me.ViewTrace4ToolStripMenuItem1.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace4ToolStripMenuItem1.Text = "Ref"
            '
            'ViewTrace4ToolStripMenuItem2
            '
            Me.ViewTrace4ToolStripMenuItem2.Enabled = False
            Me.ViewTrace4ToolStripMenuItem2.Name = "ViewTrace4ToolStripMenuItem2"
            Me.ViewTrace4ToolStripMenuItem2.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace4ToolStripMenuItem2.Text = "Att"
            '
            'ViewTrace4ToolStripMenuItem3
            '
            Me.ViewTrace4ToolStripMenuItem3.Enabled = False
            Me.ViewTrace4ToolStripMenuItem3.Name = "ViewTrace4ToolStripMenuItem3"
            Me.ViewTrace4ToolStripMenuItem3.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace4ToolStripMenuItem3.Text = "Sacle"
            '
            'ViewTrace4ToolStripMenuItem4
            '
            Me.ViewTrace4ToolStripMenuItem4.Enabled = False
            Me.ViewTrace4ToolStripMenuItem4.Name = "ViewTrace4ToolStripMenuItem4"
            Me.ViewTrace4ToolStripMenuItem4.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace4ToolStripMenuItem4.Text = "Start Freq"
            '
            'ViewTrace4ToolStripMenuItem5
            '
            Me.ViewTrace4ToolStripMenuItem5.Enabled = False
            Me.ViewTrace4ToolStripMenuItem5.Name = "ViewTrace4ToolStripMenuItem5"
            Me.ViewTrace4ToolStripMenuItem5.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace4ToolStripMenuItem5.Text = "Stop Freq"
            '
            'ViewTrace4ToolStripMenuItem6
            '
            Me.ViewTrace4ToolStripMenuItem6.Enabled = False
            Me.ViewTrace4ToolStripMenuItem6.Name = "ViewTrace4ToolStripMenuItem6"
            Me.ViewTrace4ToolStripMenuItem6.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace4ToolStripMenuItem6.Text = "RBW"
            '
            'ViewTrace4ToolStripMenuItem7
            '
            Me.ViewTrace4ToolStripMenuItem7.Enabled = False
            Me.ViewTrace4ToolStripMenuItem7.Name = "ViewTrace4ToolStripMenuItem7"
            Me.ViewTrace4ToolStripMenuItem7.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace4ToolStripMenuItem7.Text = "VBW"
            '
            'ViewTrace4ToolStripMenuItem8
            '
            Me.ViewTrace4ToolStripMenuItem8.Enabled = False
            Me.ViewTrace4ToolStripMenuItem8.Name = "ViewTrace4ToolStripMenuItem8"
            Me.ViewTrace4ToolStripMenuItem8.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace4ToolStripMenuItem8.Text = "Span"
            '
            'ViewTrace4ToolStripMenuItem9
            '
            Me.ViewTrace4ToolStripMenuItem9.Enabled = False
            Me.ViewTrace4ToolStripMenuItem9.Name = "ViewTrace4ToolStripMenuItem9"
            Me.ViewTrace4ToolStripMenuItem9.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace4ToolStripMenuItem9.Text = "Sweep"
            '
            'ViewTrace5ToolStripMenuItem
            '
            Me.ViewTrace5ToolStripMenuItem.CheckOnClick = True
            Me.ViewTrace5ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewTrace5ToolStripMenuItem0, Me.ViewTrace5ToolStripMenuItem1, Me.ViewTrace5ToolStripMenuItem2, Me.ViewTrace5ToolStripMenuItem3, Me.ViewTrace5ToolStripMenuItem4, Me.ViewTrace5ToolStripMenuItem5, Me.ViewTrace5ToolStripMenuItem6, Me.ViewTrace5ToolStripMenuItem7, Me.ViewTrace5ToolStripMenuItem8, Me.ViewTrace5ToolStripMenuItem9})
            Me.ViewTrace5ToolStripMenuItem.Enabled = False
            Me.ViewTrace5ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(169, Byte), Integer))
            Me.ViewTrace5ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
            Me.ViewTrace5ToolStripMenuItem.Name = "ViewTrace5ToolStripMenuItem"
            Me.ViewTrace5ToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
            Me.ViewTrace5ToolStripMenuItem.Text = "View Trace 5"
            Me.ViewTrace5ToolStripMenuItem.Visible = False
            '
            'ViewTrace5ToolStripMenuItem0
            '
            Me.ViewTrace5ToolStripMenuItem0.Enabled = False
            Me.ViewTrace5ToolStripMenuItem0.Name = "ViewTrace5ToolStripMenuItem0"
            Me.ViewTrace5ToolStripMenuItem0.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace5ToolStripMenuItem0.Text = "Data"
            '
            'ViewTrace5ToolStripMenuItem1
            '
            Me.ViewTrace5ToolStripMenuItem1.Enabled = False
            Me.ViewTrace5ToolStripMenuItem1.Name = "ViewTrace5ToolStripMenuItem1"
            Me.ViewTrace5ToolStripMenuItem1.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace5ToolStripMenuItem1.Text = "Ref"
            '
            'ViewTrace5ToolStripMenuItem2
            '
            Me.ViewTrace5ToolStripMenuItem2.Enabled = False
            Me.ViewTrace5ToolStripMenuItem2.Name = "ViewTrace5ToolStripMenuItem2"
            Me.ViewTrace5ToolStripMenuItem2.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace5ToolStripMenuItem2.Text = "Att"
            '
            'ViewTrace5ToolStripMenuItem3
            '
            Me.ViewTrace5ToolStripMenuItem3.Enabled = False
            Me.ViewTrace5ToolStripMenuItem3.Name = "ViewTrace5ToolStripMenuItem3"
            Me.ViewTrace5ToolStripMenuItem3.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace5ToolStripMenuItem3.Text = "Sacle"
            '
            'ViewTrace5ToolStripMenuItem4
            '
            Me.ViewTrace5ToolStripMenuItem4.Enabled = False
            Me.ViewTrace5ToolStripMenuItem4.Name = "ViewTrace5ToolStripMenuItem4"
            Me.ViewTrace5ToolStripMenuItem4.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace5ToolStripMenuItem4.Text = "Start Freq"
            '
            'ViewTrace5ToolStripMenuItem5
            '
            Me.ViewTrace5ToolStripMenuItem5.Enabled = False
            Me.ViewTrace5ToolStripMenuItem5.Name = "ViewTrace5ToolStripMenuItem5"
            Me.ViewTrace5ToolStripMenuItem5.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace5ToolStripMenuItem5.Text = "Stop Freq"
            '
            'ViewTrace5ToolStripMenuItem6
            '
            Me.ViewTrace5ToolStripMenuItem6.Enabled = False
            Me.ViewTrace5ToolStripMenuItem6.Name = "ViewTrace5ToolStripMenuItem6"
            Me.ViewTrace5ToolStripMenuItem6.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace5ToolStripMenuItem6.Text = "RBW"
            '
            'ViewTrace5ToolStripMenuItem7
            '
            Me.ViewTrace5ToolStripMenuItem7.Enabled = False
            Me.ViewTrace5ToolStripMenuItem7.Name = "ViewTrace5ToolStripMenuItem7"
            Me.ViewTrace5ToolStripMenuItem7.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace5ToolStripMenuItem7.Text = "VBW"
            '
            'ViewTrace5ToolStripMenuItem8
            '
            Me.ViewTrace5ToolStripMenuItem8.Enabled = False
            Me.ViewTrace5ToolStripMenuItem8.Name = "ViewTrace5ToolStripMenuItem8"
            Me.ViewTrace5ToolStripMenuItem8.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace5ToolStripMenuItem8.Text = "Span"
            '
            'ViewTrace5ToolStripMenuItem9
            '
            Me.ViewTrace5ToolStripMenuItem9.Enabled = False
            Me.ViewTrace5ToolStripMenuItem9.Name = "ViewTrace5ToolStripMenuItem9"
            Me.ViewTrace5ToolStripMenuItem9.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace5ToolStripMenuItem9.Text = "Sweep"
            '
            'ViewTrace6ToolStripMenuItem
            '
            Me.ViewTrace6ToolStripMenuItem.CheckOnClick = True
            Me.ViewTrace6ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewTrace6ToolStripMenuItem0, Me.ViewTrace6ToolStripMenuItem1, Me.ViewTrace6ToolStripMenuItem2, Me.ViewTrace6ToolStripMenuItem3, Me.ViewTrace6ToolStripMenuItem4, Me.ViewTrace6ToolStripMenuItem5, Me.ViewTrace6ToolStripMenuItem6, Me.ViewTrace6ToolStripMenuItem7, Me.ViewTrace6ToolStripMenuItem8, Me.ViewTrace6ToolStripMenuItem9})
            Me.ViewTrace6ToolStripMenuItem.Enabled = False
            Me.ViewTrace6ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(2, Byte), Integer), CType(CType(100, Byte), Integer))
            Me.ViewTrace6ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
            Me.ViewTrace6ToolStripMenuItem.Name = "ViewTrace6ToolStripMenuItem"
            Me.ViewTrace6ToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
            Me.ViewTrace6ToolStripMenuItem.Text = "View Trace 6"
            Me.ViewTrace6ToolStripMenuItem.Visible = False
            '
            'ViewTrace6ToolStripMenuItem0
            '
            Me.ViewTrace6ToolStripMenuItem0.Enabled = False
            Me.ViewTrace6ToolStripMenuItem0.Name = "ViewTrace6ToolStripMenuItem0"
            Me.ViewTrace6ToolStripMenuItem0.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace6ToolStripMenuItem0.Text = "Data"
            '
            'ViewTrace6ToolStripMenuItem1
            '
            Me.ViewTrace6ToolStripMenuItem1.Enabled = False
            Me.ViewTrace6ToolStripMenuItem1.Name = "ViewTrace6ToolStripMenuItem1"
            Me.ViewTrace6ToolStripMenuItem1.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace6ToolStripMenuItem1.Text = "Ref"
            '
            'ViewTrace6ToolStripMenuItem2
            '
            Me.ViewTrace6ToolStripMenuItem2.Enabled = False
            Me.ViewTrace6ToolStripMenuItem2.Name = "ViewTrace6ToolStripMenuItem2"
            Me.ViewTrace6ToolStripMenuItem2.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace6ToolStripMenuItem2.Text = "Att"
            '
            'ViewTrace6ToolStripMenuItem3
            '
            Me.ViewTrace6ToolStripMenuItem3.Enabled = False
            Me.ViewTrace6ToolStripMenuItem3.Name = "ViewTrace6ToolStripMenuItem3"
            Me.ViewTrace6ToolStripMenuItem3.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace6ToolStripMenuItem3.Text = "Sacle"
            '
            'ViewTrace6ToolStripMenuItem4
            '
            Me.ViewTrace6ToolStripMenuItem4.Enabled = False
            Me.ViewTrace6ToolStripMenuItem4.Name = "ViewTrace6ToolStripMenuItem4"
            Me.ViewTrace6ToolStripMenuItem4.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace6ToolStripMenuItem4.Text = "Start Freq"
            '
            'ViewTrace6ToolStripMenuItem5
            '
            Me.ViewTrace6ToolStripMenuItem5.Enabled = False
            Me.ViewTrace6ToolStripMenuItem5.Name = "ViewTrace6ToolStripMenuItem5"
            Me.ViewTrace6ToolStripMenuItem5.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace6ToolStripMenuItem5.Text = "Stop Freq"
            '
            'ViewTrace6ToolStripMenuItem6
            '
            Me.ViewTrace6ToolStripMenuItem6.Enabled = False
            Me.ViewTrace6ToolStripMenuItem6.Name = "ViewTrace6ToolStripMenuItem6"
            Me.ViewTrace6ToolStripMenuItem6.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace6ToolStripMenuItem6.Text = "RBW"
            '
            'ViewTrace6ToolStripMenuItem7
            '
            Me.ViewTrace6ToolStripMenuItem7.Enabled = False
            Me.ViewTrace6ToolStripMenuItem7.Name = "ViewTrace6ToolStripMenuItem7"
            Me.ViewTrace6ToolStripMenuItem7.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace6ToolStripMenuItem7.Text = "VBW"
            '
            'ViewTrace6ToolStripMenuItem8
            '
            Me.ViewTrace6ToolStripMenuItem8.Enabled = False
            Me.ViewTrace6ToolStripMenuItem8.Name = "ViewTrace6ToolStripMenuItem8"
            Me.ViewTrace6ToolStripMenuItem8.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace6ToolStripMenuItem8.Text = "Span"
            '
            'ViewTrace6ToolStripMenuItem9
            '
            Me.ViewTrace6ToolStripMenuItem9.Enabled = False
            Me.ViewTrace6ToolStripMenuItem9.Name = "ViewTrace6ToolStripMenuItem9"
            Me.ViewTrace6ToolStripMenuItem9.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace6ToolStripMenuItem9.Text = "Sweep"
            '
            'ViewTrace7ToolStripMenuItem
            '
            Me.ViewTrace7ToolStripMenuItem.CheckOnClick = True
            Me.ViewTrace7ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewTrace7ToolStripMenuItem0, Me.ViewTrace7ToolStripMenuItem1, Me.ViewTrace7ToolStripMenuItem2, Me.ViewTrace7ToolStripMenuItem3, Me.ViewTrace7ToolStripMenuItem4, Me.ViewTrace7ToolStripMenuItem5, Me.ViewTrace7ToolStripMenuItem6, Me.ViewTrace7ToolStripMenuItem7, Me.ViewTrace7ToolStripMenuItem8, Me.ViewTrace7ToolStripMenuItem9})
            Me.ViewTrace7ToolStripMenuItem.Enabled = False
            Me.ViewTrace7ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(102, Byte), Integer))
            Me.ViewTrace7ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
            Me.ViewTrace7ToolStripMenuItem.Name = "ViewTrace7ToolStripMenuItem"
            Me.ViewTrace7ToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
            Me.ViewTrace7ToolStripMenuItem.Text = "View Trace 7"
            Me.ViewTrace7ToolStripMenuItem.Visible = False
            '
            'ViewTrace7ToolStripMenuItem0
            '
            Me.ViewTrace7ToolStripMenuItem0.Enabled = False
            Me.ViewTrace7ToolStripMenuItem0.Name = "ViewTrace7ToolStripMenuItem0"
            Me.ViewTrace7ToolStripMenuItem0.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace7ToolStripMenuItem0.Text = "Data"
            '
            'ViewTrace7ToolStripMenuItem1
            '
            Me.ViewTrace7ToolStripMenuItem1.Enabled = False
            Me.ViewTrace7ToolStripMenuItem1.Name = "ViewTrace7ToolStripMenuItem1"
            Me.ViewTrace7ToolStripMenuItem1.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace7ToolStripMenuItem1.Text = "Ref"
            '
            'ViewTrace7ToolStripMenuItem2
            '
            Me.ViewTrace7ToolStripMenuItem2.Enabled = False
            Me.ViewTrace7ToolStripMenuItem2.Name = "ViewTrace7ToolStripMenuItem2"
            Me.ViewTrace7ToolStripMenuItem2.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace7ToolStripMenuItem2.Text = "Att"
            '
            'ViewTrace7ToolStripMenuItem3
            '
            Me.ViewTrace7ToolStripMenuItem3.Enabled = False
            Me.ViewTrace7ToolStripMenuItem3.Name = "ViewTrace7ToolStripMenuItem3"
            Me.ViewTrace7ToolStripMenuItem3.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace7ToolStripMenuItem3.Text = "Sacle"
            '
            'ViewTrace7ToolStripMenuItem4
            '
            Me.ViewTrace7ToolStripMenuItem4.Enabled = False
            Me.ViewTrace7ToolStripMenuItem4.Name = "ViewTrace7ToolStripMenuItem4"
            Me.ViewTrace7ToolStripMenuItem4.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace7ToolStripMenuItem4.Text = "Start Freq"
            '
            'ViewTrace7ToolStripMenuItem5
            '
            Me.ViewTrace7ToolStripMenuItem5.Enabled = False
            Me.ViewTrace7ToolStripMenuItem5.Name = "ViewTrace7ToolStripMenuItem5"
            Me.ViewTrace7ToolStripMenuItem5.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace7ToolStripMenuItem5.Text = "Stop Freq"
            '
            'ViewTrace7ToolStripMenuItem6
            '
            Me.ViewTrace7ToolStripMenuItem6.Enabled = False
            Me.ViewTrace7ToolStripMenuItem6.Name = "ViewTrace7ToolStripMenuItem6"
            Me.ViewTrace7ToolStripMenuItem6.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace7ToolStripMenuItem6.Text = "RBW"
            '
            'ViewTrace7ToolStripMenuItem7
            '
            Me.ViewTrace7ToolStripMenuItem7.Enabled = False
            Me.ViewTrace7ToolStripMenuItem7.Name = "ViewTrace7ToolStripMenuItem7"
            Me.ViewTrace7ToolStripMenuItem7.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace7ToolStripMenuItem7.Text = "VBW"
            '
            'ViewTrace7ToolStripMenuItem8
            '
            Me.ViewTrace7ToolStripMenuItem8.Enabled = False
            Me.ViewTrace7ToolStripMenuItem8.Name = "ViewTrace7ToolStripMenuItem8"
            Me.ViewTrace7ToolStripMenuItem8.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace7ToolStripMenuItem8.Text = "Span"
            '
            'ViewTrace7ToolStripMenuItem9
            '
            Me.ViewTrace7ToolStripMenuItem9.Enabled = False
            Me.ViewTrace7ToolStripMenuItem9.Name = "ViewTrace7ToolStripMenuItem9"
            Me.ViewTrace7ToolStripMenuItem9.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace7ToolStripMenuItem9.Text = "Sweep"
            '
            'ViewTrace8ToolStripMenuItem
            '
            Me.ViewTrace8ToolStripMenuItem.CheckOnClick = True
            Me.ViewTrace8ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewTrace8ToolStripMenuItem0, Me.ViewTrace8ToolStripMenuItem1, Me.ViewTrace8ToolStripMenuItem2, Me.ViewTrace8ToolStripMenuItem3, Me.ViewTrace8ToolStripMenuItem4, Me.ViewTrace8ToolStripMenuItem5, Me.ViewTrace8ToolStripMenuItem6, Me.ViewTrace8ToolStripMenuItem7, Me.ViewTrace8ToolStripMenuItem8, Me.ViewTrace8ToolStripMenuItem9})
            Me.ViewTrace8ToolStripMenuItem.Enabled = False
            Me.ViewTrace8ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(177, Byte), Integer))
            Me.ViewTrace8ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
            Me.ViewTrace8ToolStripMenuItem.Name = "ViewTrace8ToolStripMenuItem"
            Me.ViewTrace8ToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
            Me.ViewTrace8ToolStripMenuItem.Text = "View Trace 8"
            Me.ViewTrace8ToolStripMenuItem.Visible = False
            '
            'ViewTrace8ToolStripMenuItem0
            '
            Me.ViewTrace8ToolStripMenuItem0.Enabled = False
            Me.ViewTrace8ToolStripMenuItem0.Name = "ViewTrace8ToolStripMenuItem0"
            Me.ViewTrace8ToolStripMenuItem0.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace8ToolStripMenuItem0.Text = "Data"
            '
            'ViewTrace8ToolStripMenuItem1
            '
            Me.ViewTrace8ToolStripMenuItem1.Enabled = False
            Me.ViewTrace8ToolStripMenuItem1.Name = "ViewTrace8ToolStripMenuItem1"
            Me.ViewTrace8ToolStripMenuItem1.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace8ToolStripMenuItem1.Text = "Ref"
            '
            'ViewTrace8ToolStripMenuItem2
            '
            Me.ViewTrace8ToolStripMenuItem2.Enabled = False
            Me.ViewTrace8ToolStripMenuItem2.Name = "ViewTrace8ToolStripMenuItem2"
            Me.ViewTrace8ToolStripMenuItem2.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace8ToolStripMenuItem2.Text = "Att"
            '
            'ViewTrace8ToolStripMenuItem3
            '
            Me.ViewTrace8ToolStripMenuItem3.Enabled = False
            Me.ViewTrace8ToolStripMenuItem3.Name = "ViewTrace8ToolStripMenuItem3"
            Me.ViewTrace8ToolStripMenuItem3.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace8ToolStripMenuItem3.Text = "Sacle"
            '
            'ViewTrace8ToolStripMenuItem4
            '
            Me.ViewTrace8ToolStripMenuItem4.Enabled = False
            Me.ViewTrace8ToolStripMenuItem4.Name = "ViewTrace8ToolStripMenuItem4"
            Me.ViewTrace8ToolStripMenuItem4.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace8ToolStripMenuItem4.Text = "Start Freq"
            '
            'ViewTrace8ToolStripMenuItem5
            '
            Me.ViewTrace8ToolStripMenuItem5.Enabled = False
            Me.ViewTrace8ToolStripMenuItem5.Name = "ViewTrace8ToolStripMenuItem5"
            Me.ViewTrace8ToolStripMenuItem5.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace8ToolStripMenuItem5.Text = "Stop Freq"
            '
            'ViewTrace8ToolStripMenuItem6
            '
            Me.ViewTrace8ToolStripMenuItem6.Enabled = False
            Me.ViewTrace8ToolStripMenuItem6.Name = "ViewTrace8ToolStripMenuItem6"
            Me.ViewTrace8ToolStripMenuItem6.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace8ToolStripMenuItem6.Text = "RBW"
            '
            'ViewTrace8ToolStripMenuItem7
            '
            Me.ViewTrace8ToolStripMenuItem7.Enabled = False
            Me.ViewTrace8ToolStripMenuItem7.Name = "ViewTrace8ToolStripMenuItem7"
            Me.ViewTrace8ToolStripMenuItem7.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace8ToolStripMenuItem7.Text = "VBW"
            '
            'ViewTrace8ToolStripMenuItem8
            '
            Me.ViewTrace8ToolStripMenuItem8.Enabled = False
            Me.ViewTrace8ToolStripMenuItem8.Name = "ViewTrace8ToolStripMenuItem8"
            Me.ViewTrace8ToolStripMenuItem8.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace8ToolStripMenuItem8.Text = "Span"
            '
            'ViewTrace8ToolStripMenuItem9
            '
            Me.ViewTrace8ToolStripMenuItem9.Enabled = False
            Me.ViewTrace8ToolStripMenuItem9.Name = "ViewTrace8ToolStripMenuItem9"
            Me.ViewTrace8ToolStripMenuItem9.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace8ToolStripMenuItem9.Text = "Sweep"
            '
            'ViewTrace9ToolStripMenuItem
            '
            Me.ViewTrace9ToolStripMenuItem.CheckOnClick = True
            Me.ViewTrace9ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewTrace9ToolStripMenuItem0, Me.ViewTrace9ToolStripMenuItem1, Me.ViewTrace9ToolStripMenuItem2, Me.ViewTrace9ToolStripMenuItem3, Me.ViewTrace9ToolStripMenuItem4, Me.ViewTrace9ToolStripMenuItem5, Me.ViewTrace9ToolStripMenuItem6, Me.ViewTrace9ToolStripMenuItem7, Me.ViewTrace9ToolStripMenuItem8, Me.ViewTrace9ToolStripMenuItem9})
            Me.ViewTrace9ToolStripMenuItem.Enabled = False
            Me.ViewTrace9ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.ViewTrace9ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
            Me.ViewTrace9ToolStripMenuItem.Name = "ViewTrace9ToolStripMenuItem"
            Me.ViewTrace9ToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
            Me.ViewTrace9ToolStripMenuItem.Text = "View Trace 9"
            Me.ViewTrace9ToolStripMenuItem.Visible = False
            '
            'ViewTrace9ToolStripMenuItem0
            '
            Me.ViewTrace9ToolStripMenuItem0.Enabled = False
            Me.ViewTrace9ToolStripMenuItem0.Name = "ViewTrace9ToolStripMenuItem0"
            Me.ViewTrace9ToolStripMenuItem0.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace9ToolStripMenuItem0.Text = "Data"
            '
            'ViewTrace9ToolStripMenuItem1
            '
            Me.ViewTrace9ToolStripMenuItem1.Enabled = False
            Me.ViewTrace9ToolStripMenuItem1.Name = "ViewTrace9ToolStripMenuItem1"
            Me.ViewTrace9ToolStripMenuItem1.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace9ToolStripMenuItem1.Text = "Ref"
            '
            'ViewTrace9ToolStripMenuItem2
            '
            Me.ViewTrace9ToolStripMenuItem2.Enabled = False
            Me.ViewTrace9ToolStripMenuItem2.Name = "ViewTrace9ToolStripMenuItem2"
            Me.ViewTrace9ToolStripMenuItem2.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace9ToolStripMenuItem2.Text = "Att"
            '
            'ViewTrace9ToolStripMenuItem3
            '
            Me.ViewTrace9ToolStripMenuItem3.Enabled = False
            Me.ViewTrace9ToolStripMenuItem3.Name = "ViewTrace9ToolStripMenuItem3"
            Me.ViewTrace9ToolStripMenuItem3.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace9ToolStripMenuItem3.Text = "Sacle"
            '
            'ViewTrace9ToolStripMenuItem4
            '
            Me.ViewTrace9ToolStripMenuItem4.Enabled = False
            Me.ViewTrace9ToolStripMenuItem4.Name = "ViewTrace9ToolStripMenuItem4"
            Me.ViewTrace9ToolStripMenuItem4.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace9ToolStripMenuItem4.Text = "Start Freq"
            '
            'ViewTrace9ToolStripMenuItem5
            '
            Me.ViewTrace9ToolStripMenuItem5.Enabled = False
            Me.ViewTrace9ToolStripMenuItem5.Name = "ViewTrace9ToolStripMenuItem5"
            Me.ViewTrace9ToolStripMenuItem5.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace9ToolStripMenuItem5.Text = "Stop Freq"
            '
            'ViewTrace9ToolStripMenuItem6
            '
            Me.ViewTrace9ToolStripMenuItem6.Enabled = False
            Me.ViewTrace9ToolStripMenuItem6.Name = "ViewTrace9ToolStripMenuItem6"
            Me.ViewTrace9ToolStripMenuItem6.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace9ToolStripMenuItem6.Text = "RBW"
            '
            'ViewTrace9ToolStripMenuItem7
            '
            Me.ViewTrace9ToolStripMenuItem7.Enabled = False
            Me.ViewTrace9ToolStripMenuItem7.Name = "ViewTrace9ToolStripMenuItem7"
            Me.ViewTrace9ToolStripMenuItem7.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace9ToolStripMenuItem7.Text = "VBW"
            '
            'ViewTrace9ToolStripMenuItem8
            '
            Me.ViewTrace9ToolStripMenuItem8.Enabled = False
            Me.ViewTrace9ToolStripMenuItem8.Name = "ViewTrace9ToolStripMenuItem8"
            Me.ViewTrace9ToolStripMenuItem8.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace9ToolStripMenuItem8.Text = "Span"
            '
            'ViewTrace9ToolStripMenuItem9
            '
            Me.ViewTrace9ToolStripMenuItem9.Enabled = False
            Me.ViewTrace9ToolStripMenuItem9.Name = "ViewTrace9ToolStripMenuItem9"
            Me.ViewTrace9ToolStripMenuItem9.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace9ToolStripMenuItem9.Text = "Sweep"
            '
            'ViewTrace10ToolStripMenuItem
            '
            Me.ViewTrace10ToolStripMenuItem.CheckOnClick = True
            Me.ViewTrace10ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewTrace10ToolStripMenuItem0, Me.ViewTrace10ToolStripMenuItem1, Me.ViewTrace10ToolStripMenuItem2, Me.ViewTrace10ToolStripMenuItem3, Me.ViewTrace10ToolStripMenuItem4, Me.ViewTrace10ToolStripMenuItem5, Me.ViewTrace10ToolStripMenuItem6, Me.ViewTrace10ToolStripMenuItem7, Me.ViewTrace10ToolStripMenuItem8, Me.ViewTrace10ToolStripMenuItem9})
            Me.ViewTrace10ToolStripMenuItem.Enabled = False
            Me.ViewTrace10ToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.ViewTrace10ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
            Me.ViewTrace10ToolStripMenuItem.Name = "ViewTrace10ToolStripMenuItem"
            Me.ViewTrace10ToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
            Me.ViewTrace10ToolStripMenuItem.Text = "View Trace 10"
            Me.ViewTrace10ToolStripMenuItem.Visible = False
            '
            'ViewTrace10ToolStripMenuItem0
            '
            Me.ViewTrace10ToolStripMenuItem0.Enabled = False
            Me.ViewTrace10ToolStripMenuItem0.Name = "ViewTrace10ToolStripMenuItem0"
            Me.ViewTrace10ToolStripMenuItem0.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace10ToolStripMenuItem0.Text = "Data"
            '
            'ViewTrace10ToolStripMenuItem1
            '
            Me.ViewTrace10ToolStripMenuItem1.Enabled = False
            Me.ViewTrace10ToolStripMenuItem1.Name = "ViewTrace10ToolStripMenuItem1"
            Me.ViewTrace10ToolStripMenuItem1.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace10ToolStripMenuItem1.Text = "Ref"
            '
            'ViewTrace10ToolStripMenuItem2
            '
            Me.ViewTrace10ToolStripMenuItem2.Enabled = False
            Me.ViewTrace10ToolStripMenuItem2.Name = "ViewTrace10ToolStripMenuItem2"
            Me.ViewTrace10ToolStripMenuItem2.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace10ToolStripMenuItem2.Text = "Att"
            '
            'ViewTrace10ToolStripMenuItem3
            '
            Me.ViewTrace10ToolStripMenuItem3.Enabled = False
            Me.ViewTrace10ToolStripMenuItem3.Name = "ViewTrace10ToolStripMenuItem3"
            Me.ViewTrace10ToolStripMenuItem3.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace10ToolStripMenuItem3.Text = "Sacle"
            '
            'ViewTrace10ToolStripMenuItem4
            '
            Me.ViewTrace10ToolStripMenuItem4.Enabled = False
            Me.ViewTrace10ToolStripMenuItem4.Name = "ViewTrace10ToolStripMenuItem4"
            Me.ViewTrace10ToolStripMenuItem4.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace10ToolStripMenuItem4.Text = "Start Freq"
            '
            'ViewTrace10ToolStripMenuItem5
            '
            Me.ViewTrace10ToolStripMenuItem5.Enabled = False
            Me.ViewTrace10ToolStripMenuItem5.Name = "ViewTrace10ToolStripMenuItem5"
            Me.ViewTrace10ToolStripMenuItem5.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace10ToolStripMenuItem5.Text = "Stop Freq"
            '
            'ViewTrace10ToolStripMenuItem6
            '
            Me.ViewTrace10ToolStripMenuItem6.Enabled = False
            Me.ViewTrace10ToolStripMenuItem6.Name = "ViewTrace10ToolStripMenuItem6"
            Me.ViewTrace10ToolStripMenuItem6.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace10ToolStripMenuItem6.Text = "RBW"
            '
            'ViewTrace10ToolStripMenuItem7
            '
            Me.ViewTrace10ToolStripMenuItem7.Enabled = False
            Me.ViewTrace10ToolStripMenuItem7.Name = "ViewTrace10ToolStripMenuItem7"
            Me.ViewTrace10ToolStripMenuItem7.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace10ToolStripMenuItem7.Text = "VBW"
            '
            'ViewTrace10ToolStripMenuItem8
            '
            Me.ViewTrace10ToolStripMenuItem8.Enabled = False
            Me.ViewTrace10ToolStripMenuItem8.Name = "ViewTrace10ToolStripMenuItem8"
            Me.ViewTrace10ToolStripMenuItem8.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace10ToolStripMenuItem8.Text = "Span"
            '
            'ViewTrace10ToolStripMenuItem9
            '
            Me.ViewTrace10ToolStripMenuItem9.Enabled = False
            Me.ViewTrace10ToolStripMenuItem9.Name = "ViewTrace10ToolStripMenuItem9"
            Me.ViewTrace10ToolStripMenuItem9.Size = New System.Drawing.Size(115, 22)
            Me.ViewTrace10ToolStripMenuItem9.Text = "Sweep"
            '
            'ToolStripSeparator3
            '
            Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
            Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
            '
            'Label11
            '
            Me.Label11.AutoSize = True
            Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
            Me.Label11.Font = New System.Drawing.Font("Arial", 11.0!)
            Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
            Me.Label11.Location = New System.Drawing.Point(294, 11)
            Me.Label11.Name = "Label11"
            Me.Label11.Size = New System.Drawing.Size(41, 17)
            Me.Label11.TabIndex = 29
            Me.Label11.Text = "Att："
            '
            'AttLabel
            '
            Me.AttLabel.AutoSize = True
            Me.AttLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
            Me.AttLabel.Font = New System.Drawing.Font("Arial", 11.0!)
            Me.AttLabel.ForeColor = System.Drawing.Color.White
            Me.AttLabel.Location = New System.Drawing.Point(332, 11)
            Me.AttLabel.Name = "AttLabel"
            Me.AttLabel.Size = New System.Drawing.Size(18, 17)
            Me.AttLabel.TabIndex = 30
            Me.AttLabel.Text = "--"
            '
            'Label12
            '
            Me.Label12.AutoSize = True
            Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(86, Byte), Integer))
            Me.Label12.Font = New System.Drawing.Font("Arial", 11.0!)
            Me.Label12.ForeColor = System.Drawing.Color.White
            Me.Label12.Location = New System.Drawing.Point(354, 11)
            Me.Label12.Name = "Label12"
            Me.Label12.Size = New System.Drawing.Size(26, 17)
            Me.Label12.TabIndex = 31
            Me.Label12.Text = "dB"
            '
            'DevicenameGroupBox
            '
            Me.DevicenameGroupBox.BackColor = System.Drawing.Color.DarkGray
            Me.DevicenameGroupBox.Controls.Add(Me.DeviceNameLabel)
            Me.DevicenameGroupBox.Location = New System.Drawing.Point(4, 7)
            Me.DevicenameGroupBox.Name = "DevicenameGroupBox"
            Me.DevicenameGroupBox.Size = New System.Drawing.Size(382, 45)
            Me.DevicenameGroupBox.TabIndex = 49
            Me.DevicenameGroupBox.TabStop = False
            Me.DevicenameGroupBox.Text = "Connected Device Name"
            '
            'DeviceNameLabel
            '
            Me.DeviceNameLabel.AutoSize = True
            Me.DeviceNameLabel.ForeColor = System.Drawing.Color.Firebrick
            Me.DeviceNameLabel.Location = New System.Drawing.Point(13, 22)
            Me.DeviceNameLabel.Name = "DeviceNameLabel"
            Me.DeviceNameLabel.Size = New System.Drawing.Size(13, 12)
            Me.DeviceNameLabel.TabIndex = 0
            Me.DeviceNameLabel.Text = "--"
            '
            'PeakGroupBox
            '
            Me.PeakGroupBox.BackColor = System.Drawing.Color.DarkGray
            Me.PeakGroupBox.Controls.Add(Me.ProbeFactorGroupBox)
            Me.PeakGroupBox.Controls.Add(Me.Over1Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning20Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning19Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning18Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning17Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning16Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning15Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning14Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning13Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning12Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning11Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning10Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning9Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning8Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning7Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning6Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning5Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning4Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning3Label)
            Me.PeakGroupBox.Controls.Add(Me.Warning2Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail20Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail19Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail18Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail17Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail16Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail15Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail14Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail13Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail12Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail11Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail10Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail9Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail8Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail7Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail6Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail5Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail4Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail3Label)
            Me.PeakGroupBox.Controls.Add(Me.Fail2Label)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak20PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak19PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak18PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak17PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak16PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak15PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak14PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak13PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak12PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak11PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak10PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak9PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak8PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak7PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak6PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak5PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak4PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak3PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak2PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak1PreampLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak20CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak19CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak18CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak17CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak16CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak15CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak14CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak13CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak12CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak11CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak10CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak9CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak8CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak7CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak6CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak5CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak4CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak3CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak2CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak1CableLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak20ProbeLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak19ProbeLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak18ProbeLabel)
            Me.PeakGroupBox.Controls.Add(Me.ReadPeak17ProbeLabel)
        End Sub
End Class
