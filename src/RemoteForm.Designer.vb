<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RemoteForm
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RemoteForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.IP4TextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.IP3TextBox = New System.Windows.Forms.TextBox()
        Me.IP2TextBox = New System.Windows.Forms.TextBox()
        Me.IP1TextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ButtonQuickSave = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ButtonEnter = New System.Windows.Forms.Button()
        Me.ButtonAddSub = New System.Windows.Forms.Button()
        Me.ButtonBKSP = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.ButtonDot = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button0 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ClientStopButton = New System.Windows.Forms.Button()
        Me.ClientButton = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonSavejpeg = New System.Windows.Forms.ToolStripButton()
        Me.SettingEmailButton = New System.Windows.Forms.ToolStripButton()
        Me.JPGPictureBox9330 = New System.Windows.Forms.PictureBox()
        Me.ButtonF1 = New System.Windows.Forms.Button()
        Me.ButtonPreset = New System.Windows.Forms.Button()
        Me.ButtonRecall = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonFile = New System.Windows.Forms.Button()
        Me.ButtonSweepMode = New System.Windows.Forms.Button()
        Me.ButtonEMC = New System.Windows.Forms.Button()
        Me.ButtonTrigger = New System.Windows.Forms.Button()
        Me.ButtonLimitLine = New System.Windows.Forms.Button()
        Me.ButtonMeas = New System.Windows.Forms.Button()
        Me.ButtonDisplay = New System.Windows.Forms.Button()
        Me.ButtonTrace = New System.Windows.Forms.Button()
        Me.ButtonSweep = New System.Windows.Forms.Button()
        Me.ButtonBwAvg = New System.Windows.Forms.Button()
        Me.ButtonAutoset = New System.Windows.Forms.Button()
        Me.ButtonRight = New System.Windows.Forms.Button()
        Me.ButtonDown = New System.Windows.Forms.Button()
        Me.ButtonLeft = New System.Windows.Forms.Button()
        Me.ButtonUp = New System.Windows.Forms.Button()
        Me.ButtonPeakSearch = New System.Windows.Forms.Button()
        Me.ButtonMarkerTo = New System.Windows.Forms.Button()
        Me.ButtonMarker = New System.Windows.Forms.Button()
        Me.ButtonAmplitude = New System.Windows.Forms.Button()
        Me.ButtonFrequency = New System.Windows.Forms.Button()
        Me.ButtonSpan = New System.Windows.Forms.Button()
        Me.ButtonSystem = New System.Windows.Forms.Button()
        Me.ButtonSequence = New System.Windows.Forms.Button()
        Me.ButtonMode = New System.Windows.Forms.Button()
        Me.ButtonF7 = New System.Windows.Forms.Button()
        Me.ButtonF6 = New System.Windows.Forms.Button()
        Me.ButtonF5 = New System.Windows.Forms.Button()
        Me.ButtonF4 = New System.Windows.Forms.Button()
        Me.ButtonF3 = New System.Windows.Forms.Button()
        Me.ButtonF2 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.JPGPictureBox9330, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.DarkGray
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.IP4TextBox)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.IP3TextBox)
        Me.GroupBox1.Controls.Add(Me.IP2TextBox)
        Me.GroupBox1.Controls.Add(Me.IP1TextBox)
        Me.GroupBox1.Location = New System.Drawing.Point(84, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(244, 54)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "IP Address"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.Font = New System.Drawing.Font("新細明體", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(171, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 20)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "."
        '
        'IP4TextBox
        '
        Me.IP4TextBox.AcceptsTab = True
        Me.IP4TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Ipaddr4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IP4TextBox.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.IP4TextBox.Location = New System.Drawing.Point(175, 21)
        Me.IP4TextBox.MaxLength = 3
        Me.IP4TextBox.Name = "IP4TextBox"
        Me.IP4TextBox.Size = New System.Drawing.Size(56, 22)
        Me.IP4TextBox.TabIndex = 4
        Me.IP4TextBox.Text = My.MySettings.Default.Ipaddr4
        Me.IP4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.Font = New System.Drawing.Font("新細明體", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(65, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 20)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.Font = New System.Drawing.Font("新細明體", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(118, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 20)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "."
        '
        'IP3TextBox
        '
        Me.IP3TextBox.AcceptsTab = True
        Me.IP3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Ipaddr3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IP3TextBox.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.IP3TextBox.Location = New System.Drawing.Point(122, 21)
        Me.IP3TextBox.MaxLength = 3
        Me.IP3TextBox.Name = "IP3TextBox"
        Me.IP3TextBox.Size = New System.Drawing.Size(56, 22)
        Me.IP3TextBox.TabIndex = 3
        Me.IP3TextBox.Text = My.MySettings.Default.Ipaddr3
        Me.IP3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IP2TextBox
        '
        Me.IP2TextBox.AcceptsTab = True
        Me.IP2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Ipaddr2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IP2TextBox.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.IP2TextBox.Location = New System.Drawing.Point(69, 21)
        Me.IP2TextBox.MaxLength = 3
        Me.IP2TextBox.Name = "IP2TextBox"
        Me.IP2TextBox.Size = New System.Drawing.Size(56, 22)
        Me.IP2TextBox.TabIndex = 2
        Me.IP2TextBox.Text = My.MySettings.Default.Ipaddr2
        Me.IP2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IP1TextBox
        '
        Me.IP1TextBox.AcceptsTab = True
        Me.IP1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Ipaddr1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IP1TextBox.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.IP1TextBox.Location = New System.Drawing.Point(16, 21)
        Me.IP1TextBox.MaxLength = 3
        Me.IP1TextBox.Name = "IP1TextBox"
        Me.IP1TextBox.Size = New System.Drawing.Size(56, 22)
        Me.IP1TextBox.TabIndex = 1
        Me.IP1TextBox.Text = My.MySettings.Default.Ipaddr1
        Me.IP1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox3.Controls.Add(Me.ButtonSweepMode)
        Me.GroupBox3.Controls.Add(Me.ButtonEMC)
        Me.GroupBox3.Controls.Add(Me.ButtonTrigger)
        Me.GroupBox3.Controls.Add(Me.ButtonLimitLine)
        Me.GroupBox3.Controls.Add(Me.ButtonMeas)
        Me.GroupBox3.Controls.Add(Me.ButtonDisplay)
        Me.GroupBox3.Controls.Add(Me.ButtonTrace)
        Me.GroupBox3.Controls.Add(Me.ButtonSweep)
        Me.GroupBox3.Controls.Add(Me.ButtonBwAvg)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 167)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(404, 197)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Control"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox4.Controls.Add(Me.ButtonPreset)
        Me.GroupBox4.Controls.Add(Me.ButtonRecall)
        Me.GroupBox4.Controls.Add(Me.ButtonSave)
        Me.GroupBox4.Controls.Add(Me.ButtonQuickSave)
        Me.GroupBox4.Controls.Add(Me.ButtonFile)
        Me.GroupBox4.Location = New System.Drawing.Point(281, 226)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(126, 246)
        Me.GroupBox4.TabIndex = 31
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "File"
        '
        'ButtonQuickSave
        '
        Me.ButtonQuickSave.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtonQuickSave.Enabled = False
        Me.ButtonQuickSave.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonQuickSave.Location = New System.Drawing.Point(10, 197)
        Me.ButtonQuickSave.Name = "ButtonQuickSave"
        Me.ButtonQuickSave.Size = New System.Drawing.Size(106, 40)
        Me.ButtonQuickSave.TabIndex = 20
        Me.ButtonQuickSave.Text = "Quick Save"
        Me.ButtonQuickSave.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox5.Controls.Add(Me.ButtonPeakSearch)
        Me.GroupBox5.Controls.Add(Me.ButtonMarkerTo)
        Me.GroupBox5.Controls.Add(Me.ButtonMarker)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 43)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(404, 60)
        Me.GroupBox5.TabIndex = 32
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Marker"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox6.Controls.Add(Me.ButtonSystem)
        Me.GroupBox6.Controls.Add(Me.ButtonSequence)
        Me.GroupBox6.Controls.Add(Me.ButtonMode)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 105)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(404, 60)
        Me.GroupBox6.TabIndex = 33
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Auxiliary"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox7.Controls.Add(Me.ButtonEnter)
        Me.GroupBox7.Controls.Add(Me.ButtonRight)
        Me.GroupBox7.Controls.Add(Me.ButtonAddSub)
        Me.GroupBox7.Controls.Add(Me.ButtonDown)
        Me.GroupBox7.Controls.Add(Me.ButtonBKSP)
        Me.GroupBox7.Controls.Add(Me.Button3)
        Me.GroupBox7.Controls.Add(Me.ButtonLeft)
        Me.GroupBox7.Controls.Add(Me.Button6)
        Me.GroupBox7.Controls.Add(Me.ButtonUp)
        Me.GroupBox7.Controls.Add(Me.Button9)
        Me.GroupBox7.Controls.Add(Me.ButtonDot)
        Me.GroupBox7.Controls.Add(Me.Button2)
        Me.GroupBox7.Controls.Add(Me.Button5)
        Me.GroupBox7.Controls.Add(Me.Button8)
        Me.GroupBox7.Controls.Add(Me.Button0)
        Me.GroupBox7.Controls.Add(Me.Button1)
        Me.GroupBox7.Controls.Add(Me.Button4)
        Me.GroupBox7.Controls.Add(Me.Button7)
        Me.GroupBox7.Location = New System.Drawing.Point(3, 359)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(404, 180)
        Me.GroupBox7.TabIndex = 34
        Me.GroupBox7.TabStop = False
        '
        'ButtonEnter
        '
        Me.ButtonEnter.Enabled = False
        Me.ButtonEnter.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEnter.Location = New System.Drawing.Point(325, 126)
        Me.ButtonEnter.Name = "ButtonEnter"
        Me.ButtonEnter.Size = New System.Drawing.Size(70, 40)
        Me.ButtonEnter.TabIndex = 49
        Me.ButtonEnter.Text = "Enter"
        Me.ButtonEnter.UseVisualStyleBackColor = True
        '
        'ButtonAddSub
        '
        Me.ButtonAddSub.BackColor = System.Drawing.Color.White
        Me.ButtonAddSub.Enabled = False
        Me.ButtonAddSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddSub.Location = New System.Drawing.Point(116, 131)
        Me.ButtonAddSub.Name = "ButtonAddSub"
        Me.ButtonAddSub.Size = New System.Drawing.Size(52, 40)
        Me.ButtonAddSub.TabIndex = 47
        Me.ButtonAddSub.Text = "+/-"
        Me.ButtonAddSub.UseVisualStyleBackColor = False
        '
        'ButtonBKSP
        '
        Me.ButtonBKSP.Enabled = False
        Me.ButtonBKSP.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBKSP.Location = New System.Drawing.Point(249, 126)
        Me.ButtonBKSP.Name = "ButtonBKSP"
        Me.ButtonBKSP.Size = New System.Drawing.Size(70, 40)
        Me.ButtonBKSP.TabIndex = 48
        Me.ButtonBKSP.Text = "BK SP"
        Me.ButtonBKSP.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.Enabled = False
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(116, 91)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(52, 40)
        Me.Button3.TabIndex = 39
        Me.Button3.Text = "3"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.Enabled = False
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(116, 51)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(52, 40)
        Me.Button6.TabIndex = 42
        Me.Button6.Text = "6"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.White
        Me.Button9.Enabled = False
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(116, 11)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(52, 40)
        Me.Button9.TabIndex = 45
        Me.Button9.Text = "9"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'ButtonDot
        '
        Me.ButtonDot.BackColor = System.Drawing.Color.White
        Me.ButtonDot.Enabled = False
        Me.ButtonDot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDot.Location = New System.Drawing.Point(64, 131)
        Me.ButtonDot.Name = "ButtonDot"
        Me.ButtonDot.Size = New System.Drawing.Size(52, 40)
        Me.ButtonDot.TabIndex = 46
        Me.ButtonDot.Text = "."
        Me.ButtonDot.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Enabled = False
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(64, 91)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(52, 40)
        Me.Button2.TabIndex = 38
        Me.Button2.Text = "2"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.Enabled = False
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(64, 51)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(52, 40)
        Me.Button5.TabIndex = 41
        Me.Button5.Text = "5"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.White
        Me.Button8.Enabled = False
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(64, 11)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(52, 40)
        Me.Button8.TabIndex = 44
        Me.Button8.Text = "8"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button0
        '
        Me.Button0.BackColor = System.Drawing.Color.White
        Me.Button0.Enabled = False
        Me.Button0.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button0.Location = New System.Drawing.Point(12, 131)
        Me.Button0.Name = "Button0"
        Me.Button0.Size = New System.Drawing.Size(52, 40)
        Me.Button0.TabIndex = 36
        Me.Button0.Text = "0"
        Me.Button0.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Enabled = False
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(12, 91)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 40)
        Me.Button1.TabIndex = 37
        Me.Button1.Text = "1"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.Enabled = False
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(12, 51)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(52, 40)
        Me.Button4.TabIndex = 40
        Me.Button4.Text = "4"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.Enabled = False
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(11, 11)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(52, 40)
        Me.Button7.TabIndex = 43
        Me.Button7.Text = "7"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox11.Controls.Add(Me.GroupBox4)
        Me.GroupBox11.Controls.Add(Me.GroupBox3)
        Me.GroupBox11.Controls.Add(Me.ButtonAutoset)
        Me.GroupBox11.Controls.Add(Me.GroupBox7)
        Me.GroupBox11.Controls.Add(Me.GroupBox5)
        Me.GroupBox11.Controls.Add(Me.ButtonAmplitude)
        Me.GroupBox11.Controls.Add(Me.ButtonFrequency)
        Me.GroupBox11.Controls.Add(Me.ButtonSpan)
        Me.GroupBox11.Controls.Add(Me.GroupBox6)
        Me.GroupBox11.Location = New System.Drawing.Point(47, 63)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(411, 614)
        Me.GroupBox11.TabIndex = 39
        Me.GroupBox11.TabStop = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "png"
        Me.SaveFileDialog1.Filter = "png|*.png"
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.JPGPictureBox9330)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.Silver
        Me.SplitContainer1.Panel2.Controls.Add(Me.ButtonF1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ClientStopButton)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ClientButton)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ButtonF7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ButtonF6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ButtonF5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ButtonF4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ButtonF3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ButtonF2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1265, 600)
        Me.SplitContainer1.SplitterDistance = 799
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 265
        '
        'ClientStopButton
        '
        Me.ClientStopButton.Enabled = False
        Me.ClientStopButton.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientStopButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ClientStopButton.Location = New System.Drawing.Point(357, 32)
        Me.ClientStopButton.Name = "ClientStopButton"
        Me.ClientStopButton.Size = New System.Drawing.Size(90, 30)
        Me.ClientStopButton.TabIndex = 6
        Me.ClientStopButton.Text = "Disconnection"
        Me.ClientStopButton.UseVisualStyleBackColor = True
        '
        'ClientButton
        '
        Me.ClientButton.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ClientButton.Location = New System.Drawing.Point(357, 1)
        Me.ClientButton.Name = "ClientButton"
        Me.ClientButton.Size = New System.Drawing.Size(90, 30)
        Me.ClientButton.TabIndex = 5
        Me.ClientButton.Text = "Connect"
        Me.ClientButton.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonSavejpeg, Me.SettingEmailButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1270, 39)
        Me.ToolStrip1.TabIndex = 266
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Timer1
        '
        '
        'ButtonSavejpeg
        '
        Me.ButtonSavejpeg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonSavejpeg.Image = My.Resources.Resources.save
        Me.ButtonSavejpeg.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonSavejpeg.Name = "ButtonSavejpeg"
        Me.ButtonSavejpeg.Size = New System.Drawing.Size(36, 36)
        Me.ButtonSavejpeg.Text = "Save Image"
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
        'JPGPictureBox9330
        '
        Me.JPGPictureBox9330.BackColor = System.Drawing.Color.Black
        Me.JPGPictureBox9330.Image = My.Resources.Resources.Def_main_LPT
        Me.JPGPictureBox9330.Location = New System.Drawing.Point(0, 0)
        Me.JPGPictureBox9330.Name = "JPGPictureBox9330"
        Me.JPGPictureBox9330.Size = New System.Drawing.Size(800, 600)
        Me.JPGPictureBox9330.TabIndex = 12
        Me.JPGPictureBox9330.TabStop = False
        Me.JPGPictureBox9330.WaitOnLoad = True
        '
        'ButtonF1
        '
        Me.ButtonF1.BackgroundImage = My.Resources.Resources.arrowiconback
        Me.ButtonF1.Enabled = False
        Me.ButtonF1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF1.ForeColor = System.Drawing.Color.White
        Me.ButtonF1.Image = My.Resources.Resources.arrowicon
        Me.ButtonF1.Location = New System.Drawing.Point(1, 46)
        Me.ButtonF1.Name = "ButtonF1"
        Me.ButtonF1.Size = New System.Drawing.Size(45, 40)
        Me.ButtonF1.TabIndex = 0
        Me.ButtonF1.Text = "F1"
        Me.ButtonF1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonF1.UseVisualStyleBackColor = True
        '
        'ButtonPreset
        '
        Me.ButtonPreset.BackColor = System.Drawing.Color.LimeGreen
        Me.ButtonPreset.BackgroundImage = My.Resources.Resources.greenback
        Me.ButtonPreset.Enabled = False
        Me.ButtonPreset.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonPreset.ForeColor = System.Drawing.Color.White
        Me.ButtonPreset.Location = New System.Drawing.Point(10, 151)
        Me.ButtonPreset.Name = "ButtonPreset"
        Me.ButtonPreset.Size = New System.Drawing.Size(106, 40)
        Me.ButtonPreset.TabIndex = 26
        Me.ButtonPreset.Text = "Preset"
        Me.ButtonPreset.UseVisualStyleBackColor = False
        '
        'ButtonRecall
        '
        Me.ButtonRecall.BackColor = System.Drawing.Color.DimGray
        Me.ButtonRecall.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonRecall.Enabled = False
        Me.ButtonRecall.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonRecall.ForeColor = System.Drawing.Color.White
        Me.ButtonRecall.Location = New System.Drawing.Point(10, 105)
        Me.ButtonRecall.Name = "ButtonRecall"
        Me.ButtonRecall.Size = New System.Drawing.Size(106, 40)
        Me.ButtonRecall.TabIndex = 22
        Me.ButtonRecall.Text = "Recall"
        Me.ButtonRecall.UseVisualStyleBackColor = False
        '
        'ButtonSave
        '
        Me.ButtonSave.BackColor = System.Drawing.Color.DimGray
        Me.ButtonSave.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonSave.Enabled = False
        Me.ButtonSave.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonSave.ForeColor = System.Drawing.Color.White
        Me.ButtonSave.Location = New System.Drawing.Point(10, 59)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(106, 40)
        Me.ButtonSave.TabIndex = 21
        Me.ButtonSave.Text = "Save"
        Me.ButtonSave.UseVisualStyleBackColor = False
        '
        'ButtonFile
        '
        Me.ButtonFile.BackColor = System.Drawing.Color.DimGray
        Me.ButtonFile.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonFile.Enabled = False
        Me.ButtonFile.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonFile.ForeColor = System.Drawing.Color.White
        Me.ButtonFile.Location = New System.Drawing.Point(10, 13)
        Me.ButtonFile.Name = "ButtonFile"
        Me.ButtonFile.Size = New System.Drawing.Size(106, 40)
        Me.ButtonFile.TabIndex = 19
        Me.ButtonFile.Text = "File"
        Me.ButtonFile.UseVisualStyleBackColor = False
        '
        'ButtonSweepMode
        '
        Me.ButtonSweepMode.BackColor = System.Drawing.Color.DimGray
        Me.ButtonSweepMode.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonSweepMode.Enabled = False
        Me.ButtonSweepMode.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonSweepMode.ForeColor = System.Drawing.Color.White
        Me.ButtonSweepMode.Location = New System.Drawing.Point(287, 15)
        Me.ButtonSweepMode.Name = "ButtonSweepMode"
        Me.ButtonSweepMode.Size = New System.Drawing.Size(106, 40)
        Me.ButtonSweepMode.TabIndex = 20
        Me.ButtonSweepMode.Text = "Sweep Mode"
        Me.ButtonSweepMode.UseVisualStyleBackColor = False
        '
        'ButtonEMC
        '
        Me.ButtonEMC.BackColor = System.Drawing.Color.DimGray
        Me.ButtonEMC.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonEMC.Enabled = False
        Me.ButtonEMC.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonEMC.ForeColor = System.Drawing.Color.White
        Me.ButtonEMC.Location = New System.Drawing.Point(148, 59)
        Me.ButtonEMC.Name = "ButtonEMC"
        Me.ButtonEMC.Size = New System.Drawing.Size(106, 40)
        Me.ButtonEMC.TabIndex = 19
        Me.ButtonEMC.Text = "EMC Pretest"
        Me.ButtonEMC.UseVisualStyleBackColor = False
        '
        'ButtonTrigger
        '
        Me.ButtonTrigger.BackColor = System.Drawing.Color.DimGray
        Me.ButtonTrigger.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonTrigger.Enabled = False
        Me.ButtonTrigger.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonTrigger.ForeColor = System.Drawing.Color.White
        Me.ButtonTrigger.Location = New System.Drawing.Point(148, 146)
        Me.ButtonTrigger.Name = "ButtonTrigger"
        Me.ButtonTrigger.Size = New System.Drawing.Size(106, 40)
        Me.ButtonTrigger.TabIndex = 18
        Me.ButtonTrigger.Text = "Trigger"
        Me.ButtonTrigger.UseVisualStyleBackColor = False
        '
        'ButtonLimitLine
        '
        Me.ButtonLimitLine.BackColor = System.Drawing.Color.DimGray
        Me.ButtonLimitLine.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonLimitLine.Enabled = False
        Me.ButtonLimitLine.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonLimitLine.ForeColor = System.Drawing.Color.White
        Me.ButtonLimitLine.Location = New System.Drawing.Point(148, 102)
        Me.ButtonLimitLine.Name = "ButtonLimitLine"
        Me.ButtonLimitLine.Size = New System.Drawing.Size(106, 40)
        Me.ButtonLimitLine.TabIndex = 16
        Me.ButtonLimitLine.Text = "Limit Line"
        Me.ButtonLimitLine.UseVisualStyleBackColor = False
        '
        'ButtonMeas
        '
        Me.ButtonMeas.BackColor = System.Drawing.Color.DimGray
        Me.ButtonMeas.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonMeas.Enabled = False
        Me.ButtonMeas.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonMeas.ForeColor = System.Drawing.Color.White
        Me.ButtonMeas.Location = New System.Drawing.Point(14, 59)
        Me.ButtonMeas.Name = "ButtonMeas"
        Me.ButtonMeas.Size = New System.Drawing.Size(106, 40)
        Me.ButtonMeas.TabIndex = 15
        Me.ButtonMeas.Text = "Meas"
        Me.ButtonMeas.UseVisualStyleBackColor = False
        '
        'ButtonDisplay
        '
        Me.ButtonDisplay.BackColor = System.Drawing.Color.DimGray
        Me.ButtonDisplay.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonDisplay.Enabled = False
        Me.ButtonDisplay.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonDisplay.ForeColor = System.Drawing.Color.White
        Me.ButtonDisplay.Location = New System.Drawing.Point(14, 146)
        Me.ButtonDisplay.Name = "ButtonDisplay"
        Me.ButtonDisplay.Size = New System.Drawing.Size(106, 40)
        Me.ButtonDisplay.TabIndex = 14
        Me.ButtonDisplay.Text = "Display"
        Me.ButtonDisplay.UseVisualStyleBackColor = False
        '
        'ButtonTrace
        '
        Me.ButtonTrace.BackColor = System.Drawing.Color.DimGray
        Me.ButtonTrace.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonTrace.Enabled = False
        Me.ButtonTrace.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonTrace.ForeColor = System.Drawing.Color.White
        Me.ButtonTrace.Location = New System.Drawing.Point(14, 102)
        Me.ButtonTrace.Name = "ButtonTrace"
        Me.ButtonTrace.Size = New System.Drawing.Size(106, 40)
        Me.ButtonTrace.TabIndex = 13
        Me.ButtonTrace.Text = "Trace"
        Me.ButtonTrace.UseVisualStyleBackColor = False
        '
        'ButtonSweep
        '
        Me.ButtonSweep.BackColor = System.Drawing.Color.DimGray
        Me.ButtonSweep.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonSweep.Enabled = False
        Me.ButtonSweep.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonSweep.ForeColor = System.Drawing.Color.White
        Me.ButtonSweep.Location = New System.Drawing.Point(148, 15)
        Me.ButtonSweep.Name = "ButtonSweep"
        Me.ButtonSweep.Size = New System.Drawing.Size(106, 40)
        Me.ButtonSweep.TabIndex = 12
        Me.ButtonSweep.Text = "Sweep"
        Me.ButtonSweep.UseVisualStyleBackColor = False
        '
        'ButtonBwAvg
        '
        Me.ButtonBwAvg.BackColor = System.Drawing.Color.DimGray
        Me.ButtonBwAvg.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonBwAvg.Enabled = False
        Me.ButtonBwAvg.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonBwAvg.ForeColor = System.Drawing.Color.White
        Me.ButtonBwAvg.Location = New System.Drawing.Point(14, 15)
        Me.ButtonBwAvg.Name = "ButtonBwAvg"
        Me.ButtonBwAvg.Size = New System.Drawing.Size(106, 40)
        Me.ButtonBwAvg.TabIndex = 11
        Me.ButtonBwAvg.Text = "BW/Avg"
        Me.ButtonBwAvg.UseVisualStyleBackColor = False
        '
        'ButtonAutoset
        '
        Me.ButtonAutoset.BackColor = System.Drawing.Color.SaddleBrown
        Me.ButtonAutoset.BackgroundImage = My.Resources.Resources.brownback
        Me.ButtonAutoset.Enabled = False
        Me.ButtonAutoset.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAutoset.ForeColor = System.Drawing.Color.White
        Me.ButtonAutoset.Location = New System.Drawing.Point(306, 1)
        Me.ButtonAutoset.Name = "ButtonAutoset"
        Me.ButtonAutoset.Size = New System.Drawing.Size(103, 40)
        Me.ButtonAutoset.TabIndex = 10
        Me.ButtonAutoset.Text = "Autoset"
        Me.ButtonAutoset.UseVisualStyleBackColor = False
        '
        'ButtonRight
        '
        Me.ButtonRight.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRight.BackgroundImage = My.Resources.Resources.arrowiconback
        Me.ButtonRight.Enabled = False
        Me.ButtonRight.Image = CType(resources.GetObject("ButtonRight.Image"), System.Drawing.Image)
        Me.ButtonRight.Location = New System.Drawing.Point(235, 65)
        Me.ButtonRight.Name = "ButtonRight"
        Me.ButtonRight.Size = New System.Drawing.Size(37, 42)
        Me.ButtonRight.TabIndex = 53
        Me.ButtonRight.UseVisualStyleBackColor = False
        '
        'ButtonDown
        '
        Me.ButtonDown.BackColor = System.Drawing.Color.Transparent
        Me.ButtonDown.BackgroundImage = My.Resources.Resources.arrowiconback
        Me.ButtonDown.Enabled = False
        Me.ButtonDown.Image = My.Resources.Resources.down_icon
        Me.ButtonDown.Location = New System.Drawing.Point(201, 113)
        Me.ButtonDown.Name = "ButtonDown"
        Me.ButtonDown.Size = New System.Drawing.Size(42, 37)
        Me.ButtonDown.TabIndex = 51
        Me.ButtonDown.UseVisualStyleBackColor = False
        '
        'ButtonLeft
        '
        Me.ButtonLeft.BackColor = System.Drawing.Color.Transparent
        Me.ButtonLeft.BackgroundImage = My.Resources.Resources.arrowiconback
        Me.ButtonLeft.Enabled = False
        Me.ButtonLeft.Image = My.Resources.Resources.left_icon
        Me.ButtonLeft.Location = New System.Drawing.Point(174, 65)
        Me.ButtonLeft.Name = "ButtonLeft"
        Me.ButtonLeft.Size = New System.Drawing.Size(37, 42)
        Me.ButtonLeft.TabIndex = 52
        Me.ButtonLeft.UseVisualStyleBackColor = False
        '
        'ButtonUp
        '
        Me.ButtonUp.BackColor = System.Drawing.Color.Transparent
        Me.ButtonUp.BackgroundImage = My.Resources.Resources.arrowiconback
        Me.ButtonUp.Enabled = False
        Me.ButtonUp.Image = My.Resources.Resources.up_icon
        Me.ButtonUp.Location = New System.Drawing.Point(201, 22)
        Me.ButtonUp.Name = "ButtonUp"
        Me.ButtonUp.Size = New System.Drawing.Size(42, 37)
        Me.ButtonUp.TabIndex = 50
        Me.ButtonUp.UseVisualStyleBackColor = False
        '
        'ButtonPeakSearch
        '
        Me.ButtonPeakSearch.BackColor = System.Drawing.Color.DimGray
        Me.ButtonPeakSearch.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonPeakSearch.Enabled = False
        Me.ButtonPeakSearch.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPeakSearch.ForeColor = System.Drawing.Color.White
        Me.ButtonPeakSearch.Location = New System.Drawing.Point(287, 15)
        Me.ButtonPeakSearch.Name = "ButtonPeakSearch"
        Me.ButtonPeakSearch.Size = New System.Drawing.Size(106, 40)
        Me.ButtonPeakSearch.TabIndex = 25
        Me.ButtonPeakSearch.Text = "Peak Search"
        Me.ButtonPeakSearch.UseVisualStyleBackColor = False
        '
        'ButtonMarkerTo
        '
        Me.ButtonMarkerTo.BackColor = System.Drawing.Color.DimGray
        Me.ButtonMarkerTo.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonMarkerTo.Enabled = False
        Me.ButtonMarkerTo.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonMarkerTo.ForeColor = System.Drawing.Color.White
        Me.ButtonMarkerTo.Location = New System.Drawing.Point(148, 15)
        Me.ButtonMarkerTo.Name = "ButtonMarkerTo"
        Me.ButtonMarkerTo.Size = New System.Drawing.Size(106, 40)
        Me.ButtonMarkerTo.TabIndex = 24
        Me.ButtonMarkerTo.Text = "Marker>"
        Me.ButtonMarkerTo.UseVisualStyleBackColor = False
        '
        'ButtonMarker
        '
        Me.ButtonMarker.BackColor = System.Drawing.Color.DimGray
        Me.ButtonMarker.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonMarker.Enabled = False
        Me.ButtonMarker.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonMarker.ForeColor = System.Drawing.Color.White
        Me.ButtonMarker.Location = New System.Drawing.Point(14, 15)
        Me.ButtonMarker.Name = "ButtonMarker"
        Me.ButtonMarker.Size = New System.Drawing.Size(106, 40)
        Me.ButtonMarker.TabIndex = 23
        Me.ButtonMarker.Text = "Marker"
        Me.ButtonMarker.UseVisualStyleBackColor = False
        '
        'ButtonAmplitude
        '
        Me.ButtonAmplitude.BackColor = System.Drawing.Color.Blue
        Me.ButtonAmplitude.BackgroundImage = My.Resources.Resources.blueback
        Me.ButtonAmplitude.Enabled = False
        Me.ButtonAmplitude.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAmplitude.ForeColor = System.Drawing.Color.White
        Me.ButtonAmplitude.Location = New System.Drawing.Point(204, 1)
        Me.ButtonAmplitude.Name = "ButtonAmplitude"
        Me.ButtonAmplitude.Size = New System.Drawing.Size(103, 40)
        Me.ButtonAmplitude.TabIndex = 9
        Me.ButtonAmplitude.Text = "Amplitude"
        Me.ButtonAmplitude.UseVisualStyleBackColor = False
        '
        'ButtonFrequency
        '
        Me.ButtonFrequency.BackColor = System.Drawing.Color.Blue
        Me.ButtonFrequency.BackgroundImage = My.Resources.Resources.blueback
        Me.ButtonFrequency.Enabled = False
        Me.ButtonFrequency.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.ButtonFrequency.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ButtonFrequency.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFrequency.ForeColor = System.Drawing.Color.White
        Me.ButtonFrequency.Location = New System.Drawing.Point(0, 1)
        Me.ButtonFrequency.Name = "ButtonFrequency"
        Me.ButtonFrequency.Size = New System.Drawing.Size(103, 40)
        Me.ButtonFrequency.TabIndex = 7
        Me.ButtonFrequency.Text = "Frequency"
        Me.ButtonFrequency.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.ButtonFrequency.UseVisualStyleBackColor = False
        '
        'ButtonSpan
        '
        Me.ButtonSpan.BackColor = System.Drawing.Color.Blue
        Me.ButtonSpan.BackgroundImage = My.Resources.Resources.blueback
        Me.ButtonSpan.Enabled = False
        Me.ButtonSpan.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSpan.ForeColor = System.Drawing.Color.White
        Me.ButtonSpan.Location = New System.Drawing.Point(102, 1)
        Me.ButtonSpan.Name = "ButtonSpan"
        Me.ButtonSpan.Size = New System.Drawing.Size(103, 40)
        Me.ButtonSpan.TabIndex = 8
        Me.ButtonSpan.Text = "Span"
        Me.ButtonSpan.UseVisualStyleBackColor = False
        '
        'ButtonSystem
        '
        Me.ButtonSystem.BackColor = System.Drawing.Color.DimGray
        Me.ButtonSystem.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonSystem.Enabled = False
        Me.ButtonSystem.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonSystem.ForeColor = System.Drawing.Color.White
        Me.ButtonSystem.Location = New System.Drawing.Point(287, 16)
        Me.ButtonSystem.Name = "ButtonSystem"
        Me.ButtonSystem.Size = New System.Drawing.Size(106, 40)
        Me.ButtonSystem.TabIndex = 28
        Me.ButtonSystem.Text = "System"
        Me.ButtonSystem.UseVisualStyleBackColor = False
        '
        'ButtonSequence
        '
        Me.ButtonSequence.BackColor = System.Drawing.Color.DimGray
        Me.ButtonSequence.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonSequence.Enabled = False
        Me.ButtonSequence.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonSequence.ForeColor = System.Drawing.Color.White
        Me.ButtonSequence.Location = New System.Drawing.Point(14, 16)
        Me.ButtonSequence.Name = "ButtonSequence"
        Me.ButtonSequence.Size = New System.Drawing.Size(106, 40)
        Me.ButtonSequence.TabIndex = 17
        Me.ButtonSequence.Text = "Sequence"
        Me.ButtonSequence.UseVisualStyleBackColor = False
        '
        'ButtonMode
        '
        Me.ButtonMode.BackColor = System.Drawing.Color.DimGray
        Me.ButtonMode.BackgroundImage = My.Resources.Resources.grayback
        Me.ButtonMode.Enabled = False
        Me.ButtonMode.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonMode.ForeColor = System.Drawing.Color.White
        Me.ButtonMode.Location = New System.Drawing.Point(148, 16)
        Me.ButtonMode.Name = "ButtonMode"
        Me.ButtonMode.Size = New System.Drawing.Size(106, 40)
        Me.ButtonMode.TabIndex = 27
        Me.ButtonMode.Text = "Mode"
        Me.ButtonMode.UseVisualStyleBackColor = False
        '
        'ButtonF7
        '
        Me.ButtonF7.BackgroundImage = My.Resources.Resources.arrowiconback
        Me.ButtonF7.Enabled = False
        Me.ButtonF7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF7.ForeColor = System.Drawing.Color.White
        Me.ButtonF7.Image = My.Resources.Resources.arrowicon
        Me.ButtonF7.Location = New System.Drawing.Point(1, 512)
        Me.ButtonF7.Name = "ButtonF7"
        Me.ButtonF7.Size = New System.Drawing.Size(45, 40)
        Me.ButtonF7.TabIndex = 6
        Me.ButtonF7.Text = "F7"
        Me.ButtonF7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonF7.UseVisualStyleBackColor = True
        '
        'ButtonF6
        '
        Me.ButtonF6.BackgroundImage = My.Resources.Resources.arrowiconback
        Me.ButtonF6.Enabled = False
        Me.ButtonF6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF6.ForeColor = System.Drawing.Color.White
        Me.ButtonF6.Image = My.Resources.Resources.arrowicon
        Me.ButtonF6.Location = New System.Drawing.Point(1, 433)
        Me.ButtonF6.Name = "ButtonF6"
        Me.ButtonF6.Size = New System.Drawing.Size(45, 40)
        Me.ButtonF6.TabIndex = 5
        Me.ButtonF6.Text = "F6"
        Me.ButtonF6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonF6.UseVisualStyleBackColor = True
        '
        'ButtonF5
        '
        Me.ButtonF5.BackgroundImage = My.Resources.Resources.arrowiconback
        Me.ButtonF5.Enabled = False
        Me.ButtonF5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF5.ForeColor = System.Drawing.Color.White
        Me.ButtonF5.Image = My.Resources.Resources.arrowicon
        Me.ButtonF5.Location = New System.Drawing.Point(1, 355)
        Me.ButtonF5.Name = "ButtonF5"
        Me.ButtonF5.Size = New System.Drawing.Size(45, 40)
        Me.ButtonF5.TabIndex = 4
        Me.ButtonF5.Text = "F5"
        Me.ButtonF5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonF5.UseVisualStyleBackColor = True
        '
        'ButtonF4
        '
        Me.ButtonF4.BackgroundImage = My.Resources.Resources.arrowiconback
        Me.ButtonF4.Enabled = False
        Me.ButtonF4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF4.ForeColor = System.Drawing.Color.White
        Me.ButtonF4.Image = My.Resources.Resources.arrowicon
        Me.ButtonF4.Location = New System.Drawing.Point(1, 283)
        Me.ButtonF4.Name = "ButtonF4"
        Me.ButtonF4.Size = New System.Drawing.Size(45, 40)
        Me.ButtonF4.TabIndex = 3
        Me.ButtonF4.Text = "F4"
        Me.ButtonF4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonF4.UseVisualStyleBackColor = True
        '
        'ButtonF3
        '
        Me.ButtonF3.BackgroundImage = My.Resources.Resources.arrowiconback
        Me.ButtonF3.Enabled = False
        Me.ButtonF3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF3.ForeColor = System.Drawing.Color.White
        Me.ButtonF3.Image = My.Resources.Resources.arrowicon
        Me.ButtonF3.Location = New System.Drawing.Point(1, 205)
        Me.ButtonF3.Name = "ButtonF3"
        Me.ButtonF3.Size = New System.Drawing.Size(45, 40)
        Me.ButtonF3.TabIndex = 2
        Me.ButtonF3.Text = "F3"
        Me.ButtonF3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonF3.UseVisualStyleBackColor = True
        '
        'ButtonF2
        '
        Me.ButtonF2.BackgroundImage = My.Resources.Resources.arrowiconback
        Me.ButtonF2.Enabled = False
        Me.ButtonF2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF2.ForeColor = System.Drawing.Color.White
        Me.ButtonF2.Image = My.Resources.Resources.arrowicon
        Me.ButtonF2.Location = New System.Drawing.Point(1, 127)
        Me.ButtonF2.Name = "ButtonF2"
        Me.ButtonF2.Size = New System.Drawing.Size(45, 40)
        Me.ButtonF2.TabIndex = 1
        Me.ButtonF2.Text = "F2"
        Me.ButtonF2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonF2.UseVisualStyleBackColor = True
        '
        'RemoteForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1270, 640)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "RemoteForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Remote Control"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.JPGPictureBox9330, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents JPGPictureBox9330 As System.Windows.Forms.PictureBox
    Friend WithEvents ClientStopButton As System.Windows.Forms.Button
    Friend WithEvents ClientButton As System.Windows.Forms.Button
    Friend WithEvents IP1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents IP3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IP2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IP4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ButtonFrequency As System.Windows.Forms.Button
    Friend WithEvents ButtonSpan As System.Windows.Forms.Button
    Friend WithEvents ButtonAutoset As System.Windows.Forms.Button
    Friend WithEvents ButtonAmplitude As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonTrigger As System.Windows.Forms.Button
    Friend WithEvents ButtonSequence As System.Windows.Forms.Button
    Friend WithEvents ButtonLimitLine As System.Windows.Forms.Button
    Friend WithEvents ButtonMeas As System.Windows.Forms.Button
    Friend WithEvents ButtonDisplay As System.Windows.Forms.Button
    Friend WithEvents ButtonTrace As System.Windows.Forms.Button
    Friend WithEvents ButtonSweep As System.Windows.Forms.Button
    Friend WithEvents ButtonBwAvg As System.Windows.Forms.Button
    Friend WithEvents ButtonRecall As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonQuickSave As System.Windows.Forms.Button
    Friend WithEvents ButtonFile As System.Windows.Forms.Button
    Friend WithEvents ButtonPeakSearch As System.Windows.Forms.Button
    Friend WithEvents ButtonMarkerTo As System.Windows.Forms.Button
    Friend WithEvents ButtonMarker As System.Windows.Forms.Button
    Friend WithEvents ButtonSystem As System.Windows.Forms.Button
    Friend WithEvents ButtonMode As System.Windows.Forms.Button
    Friend WithEvents ButtonPreset As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonAddSub As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents ButtonDot As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button0 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ButtonRight As System.Windows.Forms.Button
    Friend WithEvents ButtonDown As System.Windows.Forms.Button
    Friend WithEvents ButtonLeft As System.Windows.Forms.Button
    Friend WithEvents ButtonUp As System.Windows.Forms.Button
    Friend WithEvents ButtonEnter As System.Windows.Forms.Button
    Friend WithEvents ButtonBKSP As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ButtonF7 As System.Windows.Forms.Button
    Friend WithEvents ButtonF6 As System.Windows.Forms.Button
    Friend WithEvents ButtonF5 As System.Windows.Forms.Button
    Friend WithEvents ButtonF4 As System.Windows.Forms.Button
    Friend WithEvents ButtonF3 As System.Windows.Forms.Button
    Friend WithEvents ButtonF2 As System.Windows.Forms.Button
    Friend WithEvents ButtonF1 As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ButtonSavejpeg As System.Windows.Forms.ToolStripButton
    Friend WithEvents SettingEmailButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ButtonEMC As System.Windows.Forms.Button
    Friend WithEvents ButtonSweepMode As System.Windows.Forms.Button
End Class
