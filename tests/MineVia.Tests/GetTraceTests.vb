Imports MineVia.My

Public Class GetTraceTests

    Private Function Open() As GetTrace
        Bench.StartAnswering()
        Bench.StartInstrument()
        Dim main As MainForm = MyProject.Forms.MainForm
        main.Show()
        main.GetTraceToolStripMenuItem.PerformClick()
        Bench.Pump(100)
        Return MyProject.Forms.GetTrace
    End Function

    Private Function Ask(ByVal g As GetTrace, ByVal query As String) As String
        Return g.SendCommand(query, True).Trim()
    End Function

    Private Sub Done(ByVal g As GetTrace)
        ' Peak Threshold is a saved setting: the next window starts without it.
        g.PeakThresholdCheckBox.Checked = False
        If g.DisconnectToolStripButton.Enabled Then g.DisconnectToolStripButton.PerformClick()
        g.Close()
        ' GetTrace's parameter reads make ReadTraceForm's default instance, unseen: drop it.
        MyProject.Forms.ReadTraceForm = Nothing
        Bench.Shown.Clear()
    End Sub

    <Fact>
    Public Sub FindsInstrumentsAndConnectsThroughEachInterface()
        Dim g As GetTrace = Open()
        Try
            Dim listed = {g.COMComboBox, g.TCPIPComboBox, g.USBComboBox, g.GPIBComboBox}.SelectMany(Function(c) c.Items.Cast(Of String)())
            Assert.Equal({"ASRL1::INSTR", "TCPIP0::127.0.0.1::inst0::INSTR", "USB0::0x0B5B::0xFFF9::SN0001::INSTR", "GPIB0::18::INSTR"}, listed)
            Assert.True(g.ComPortRadioButton.Checked)
            Bench.StopInstrument()
            g.RefreshToolStripButton.PerformClick()
            Assert.Equal({"Communication source not found!!"}, Bench.Shown)
            Bench.Shown.Clear()
            Assert.Equal(0, g.COMComboBox.Items.Count + g.TCPIPComboBox.Items.Count + g.USBComboBox.Items.Count + g.GPIBComboBox.Items.Count)
            Assert.True(g.WirelessRadioButton.Checked)
            Bench.StartInstrument()
            g.RefreshToolStripButton.PerformClick()
            Assert.Equal("GPIB0::18::INSTR", g.GPIBComboBox.Text)

            g.StartFreqTextBox.Text = "100"
            g.StartFreqChange(g.StartFreqTextBox)
            Dim wireless As String = "TCPIP0::" & g.IP1TextBox.Text & "." & g.IP2TextBox.Text & "." & g.IP3TextBox.Text & "." & g.IP4TextBox.Text & "::9000::SOCKET"
            For Each pair In {Tuple.Create(g.ComPortRadioButton, g.COMComboBox.Text), Tuple.Create(g.TCPIPRadioButton, g.TCPIPComboBox.Text),
                              Tuple.Create(g.USBRadioButton, g.USBComboBox.Text), Tuple.Create(g.GPIBRadioButton, g.GPIBComboBox.Text),
                              Tuple.Create(g.WirelessRadioButton, wireless)}
                pair.Item1.Checked = True
                g.ConnectToolStripButton.PerformClick()
                Assert.Equal(pair.Item2, g.DeviceNameLabel.Text)
                Assert.Equal("1E+08", Ask(g, ":FREQ:STAR?"))
                Dim session As Object = GetType(GetTrace).GetField(If(pair.Item1 Is g.ComPortRadioButton, "spSession", "mbSession"), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(g)
                g.DisconnectToolStripButton.PerformClick()
                Assert.Equal("--", g.DeviceNameLabel.Text)
                Assert.True(g.ConnectToolStripButton.Enabled)
                ' The session is closed, not left open to the instrument.
                Assert.Throws(Of ObjectDisposedException)(Sub() CType(session, NationalInstruments.VisaNS.MessageBasedSession).Write("*CLS"))
            Next
            Assert.Empty(Bench.Shown)
        Finally
            Done(g)
        End Try
    End Sub

    Private Function Connected() As GetTrace
        Dim g As GetTrace = Open()
        g.ConnectToolStripButton.PerformClick()
        Return g
    End Function

    <Fact>
    Public Sub SettingsAreSentOnChangeAndReadBack()
        Dim g As GetTrace = Connected()
        Try
            g.StartFreqTextBox.Text = "50" : g.StartFreqChange(g.StartFreqTextBox)
            g.StopFreqTextBox.Text = "1050" : g.StopFreqChange(g.StopFreqTextBox)
            Assert.Equal({"5E+07", "1.05E+09", "550", "1000"}, {Ask(g, ":FREQ:STAR?"), Ask(g, ":FREQ:STOP?"), g.CenterFreqTextBox.Text, g.SpanTextBox.Text})
            g.CenterFreqTextBox.Text = "300" : g.CenterFreqChange(g.CenterFreqTextBox)
            Assert.Equal({"0", "600", "3E+08", "6E+08"}, {g.StartFreqTextBox.Text, g.StopFreqTextBox.Text, Ask(g, ":FREQ:CENT?"), Ask(g, ":FREQ:SPAN?")})
            g.SpanTextBox.Text = "200" : g.SpanFreqChange(g.SpanTextBox)
            Assert.Equal({"200", "400"}, {g.StartFreqTextBox.Text, g.StopFreqTextBox.Text})

            ' Enter (its key coming up) in the Ref Level box sends the reference level.
            g.AmpTextBox.Text = "-20" : Bench.Send(g.AmpTextBox, &H101, Keys.Enter, 0)
            Assert.Equal("-20", Ask(g, ":DISP:TRAC:Y:RLEV?"))
            g.UnitComboBox.SelectedIndex = 1
            Assert.Equal({"DBMV", "26.99", "dBmV", "dBmV"}, {Ask(g, ":UNIT:POW?"), g.AmpTextBox.Text, g.PeakThresholdUnitLabel.Text, g.LimitLabel.Text})
            g.UnitComboBox.SelectedIndex = 0
            Assert.Equal("-20", g.AmpTextBox.Text)
            g.ScaleComboBox.SelectedIndex = 1
            Assert.Equal("5", Ask(g, ":DISP:TRAC:Y:PDIV?"))

            g.RBWComboBox.Text = "100kHz"
            g.VBWComboBox.SelectedItem = "10kHz"
            Assert.Equal({"100000", "10000"}, {Ask(g, ":BAND?"), Ask(g, ":BAND:VID?")})
            g.RBWComboBox.SelectedItem = "9kHz*"
            Assert.Equal({"1", "9000"}, {Ask(g, ":EMIF:STAT?"), Ask(g, ":BAND?")})
            g.SweepManRadioButton.Checked = True
            g.SweepManTextBox.Text = "50" : g.ManSweepTimeSet()
            Assert.Equal("0.05", Ask(g, ":SWE:TIME?"))

            g.AvgONRadioButton.Checked = True
            g.AvgONValueTextBox.Text = "3" : g.AvgValueChange(g.AvgONValueTextBox)
            g.AvgTypeComboBox.SelectedItem = "Power Average"
            Assert.Equal({"1", "4", "POW"}, {Ask(g, ":AVER:STAT?"), Ask(g, ":AVER:COUN?"), Ask(g, ":AVER:TYPE?")})

            g.PeakThresholdCheckBox.Checked = True
            Assert.True(g.PeakThresholdTextBox.Enabled)
            g.PeakThresholdTextBox.Text = "-45" : g.PeakThresholdTextBoxSet(g.PeakThresholdTextBox)
            g.PeakExcursionTextBox.Text = "15" : g.PeakExcursionTextBoxSet(g.PeakExcursionTextBox)
            g.PeakTrackCheckBox.Checked = True
            Assert.Equal({"1", "-45", "15", "1"}, {Ask(g, ":CALC:MARK:PEAK:THR:STAT?"), Ask(g, ":CALC:MARK:PEAK:THR?"), Ask(g, ":CALC:MARK:PEAK:EXC?"), Ask(g, ":CALC:MARK:PEAK:CTR:STAT?")})
            ' Enter in the Peak Threshold and Limit boxes leaves the reference level alone.
            Bench.Send(g.PeakThresholdTextBox, &H101, Keys.Enter, 0)
            Bench.Send(g.LimitTextBox, &H101, Keys.Enter, 0)
            Assert.Equal("-20", Ask(g, ":DISP:TRAC:Y:RLEV?"))

            For Each t In {Tuple.Create(g.Tra1MinRadioButton, g.Trace1DetComboBox, "Positive", "MINH POSITIVE"), Tuple.Create(g.Tra2ViewRadioButton, g.Trace2DetComboBox, "Sample", "VIEW SAMPLE"),
                           Tuple.Create(g.Tra3CWRadioButton, g.Trace3DetComboBox, "RMS", "WRIT AVERAGE"), Tuple.Create(g.Tra4MaxRadioButton, g.Trace4DetComboBox, "Quasi-Peak", "MAXH QUASI")}
                t.Item1.Checked = True
                t.Item2.SelectedItem = t.Item3
                Assert.Equal(t.Item4, Ask(g, ":DISP:TRAC" & t.Item2.Name(5) & ":MODE?") & " " & Ask(g, ":DET?"))
            Next

            ' Setting All Parameter puts the form's settings back after the instrument was preset.
            g.SendCommand("*RST", False)
            g.SettingAllParameterToolStripButton.PerformClick()
            Assert.Equal({"2E+08", "4E+08", "-20", "5", "9000", "10000", "0.05", "4", "MINH", "VIEW", "WRIT", "MAXH", "QUASI"},
                         {":FREQ:STAR?", ":FREQ:STOP?", ":DISP:TRAC:Y:RLEV?", ":DISP:TRAC:Y:PDIV?", ":BAND?", ":BAND:VID?", ":SWE:TIME?", ":AVER:COUN?",
                          ":DISP:TRAC1:MODE?", ":DISP:TRAC2:MODE?", ":DISP:TRAC3:MODE?", ":DISP:TRAC4:MODE?", ":DET?"}.Select(Function(q) Ask(g, q)))
            Assert.Empty(Bench.Shown)
        Finally
            g.UnitComboBox.SelectedIndex = 0
            Done(g)
        End Try
    End Sub

    <Fact>
    Public Sub GetTraceReadsAndDrawsTheFourTraces()
        Dim g As GetTrace = Open()
        Try
            g.Tra2MaxRadioButton.Checked = True
            g.Tra3MinRadioButton.Checked = True
            g.Tra4ViewRadioButton.Checked = True
            g.ConnectToolStripButton.PerformClick()
            g.PictureToolStripButton.PerformClick()
            Assert.True(Bench.WaitUntil(Function() g.PictureToolStripButton.Enabled))
            ' Each trace has its own colour; the peaks of the stand-in's signals (level in dBm at
            ' the column of their frequency) are drawn 4.5 pixels per dB below the 0 dBm top line.
            Dim bm As Bitmap = CType(g.TracePictureBox.Image, Bitmap)
            Dim colours As Color() = {Color.Yellow, Color.Fuchsia, Color.Cyan, Color.FromArgb(255, 128, 0)}
            Dim isTrace = Function(x As Integer, y As Integer) colours.Any(Function(c) c.ToArgb() = bm.GetPixel(x, y).ToArgb())
            For Each c In colours
                Assert.Contains(Enumerable.Range(10, 601).SelectMany(Function(x) Enumerable.Range(32, 451).Select(Function(y) bm.GetPixel(x, y).ToArgb())), Function(p) p = c.ToArgb())
            Next
            For Each signal In {Tuple.Create(100000000.0, -20.0), Tuple.Create(250000000.0, -35.0), Tuple.Create(1000000000.0, -10.0)}
                Dim x0 As Integer = CInt(signal.Item1 / 3250000000.0 * 600) + 10
                Dim top As Integer = Enumerable.Range(0, 480).First(Function(y) Enumerable.Range(x0 - 2, 5).Any(Function(x) isTrace(x, y)))
                Assert.InRange(top, CInt(-signal.Item2 * 4.5) + 32 - 1, CInt(-signal.Item2 * 4.5) + 32 + 1)
            Next
            Assert.Empty(Bench.Shown)
        Finally
            Done(g)
        End Try
    End Sub

    Private Function Num(ByVal g As GetTrace, ByVal query As String) As Double
        Return Double.Parse(Ask(g, query), Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>The frequency of the stand-in's trace point nearest f over the full span (601 points).</summary>
    Private Function Bin(ByVal f As Double) As Double
        Return Math.Round(f / 3250000000.0 * 600) * 3250000000.0 / 600
    End Function

    <Fact>
    Public Sub MarkersAndMarkerFunctions()
        Dim g As GetTrace = Connected()
        Try
            g.PeakThresholdCheckBox.Checked = True
            g.Mkr1NorCheckBox.Checked = True
            g.Mkr1TacComboBox.SelectedItem = "Trace1"
            g.SelectMkrComboBox.SelectedItem = "Marker1"
            Assert.Equal({"1625", "1"}, {g.Mkr1NorTextBox.Text, Ask(g, ":CALC:MARK1:TRAC?")})
            For Each s In {Tuple.Create(g.PeakSearchButton, 1000000000.0), Tuple.Create(g.NextPeakButton, 100000000.0), Tuple.Create(g.NextPeakRightButton, 250000000.0),
                           Tuple.Create(g.NextPeakLeftButton, 100000000.0), Tuple.Create(g.PeakSearchButton, 1000000000.0)}
                s.Item1.PerformClick()
                Assert.Equal(Bin(s.Item2), Num(g, ":CALC:MARK1:X?"), 0)
            Next

            g.Mkr1DeltaCheckBox.Checked = True
            g.Mkr1DeltaTextBox.Text = "-900" : g.MkrDeltaTextBoxSetting(g.Mkr1DeltaTextBox)
            Assert.Equal({"-900", "-900"}, {g.Mkr1DeltaTextBox.Text, g.Mkr1SpanTextBox.Text})
            Assert.Equal(Bin(1000000000.0) / 1000000.0 - 450, CDbl(g.Mkr1CenterTextBox.Text), 6)
            g.PictureToolStripButton.PerformClick()
            Assert.True(Bench.WaitUntil(Function() g.PictureToolStripButton.Enabled))
            Assert.Equal({g.FreqUnitChange(Bin(1000000000.0)), "-10dBm", Ask(g, ":CALC:DELT1:Y?") & "dB"}, {g.Mkr1FreqLabel.Text, g.Mkr1AmpLabel.Text, g.DeltaMkr1AmpLabel.Text})
            g.Mkr1DeltaCheckBox.Checked = False

            g.MinSearchButton.PerformClick()
            Assert.InRange(Num(g, ":CALC:MARK1:Y?"), -200, -80)
            g.PeakSearchButton.PerformClick()
            g.MkrToCenterButton.PerformClick()
            Assert.Equal(Bin(1000000000.0), Num(g, ":FREQ:CENT?"), 0)
            g.MkrToStepButton.PerformClick()
            Assert.Equal(Bin(1000000000.0), Num(g, ":FREQ:CENT:STEP?"), 0)
            g.MkrToAmpButton.PerformClick()
            Assert.Equal(Ask(g, ":CALC:MARK1:Y?"), Ask(g, ":DISP:TRAC:Y:RLEV?"))
            g.NextPeakButton.PerformClick()
            g.MkrToStartButton.PerformClick()
            Assert.Equal(Num(g, ":CALC:MARK1:X?"), Num(g, ":FREQ:STAR?"), 0)
            g.PeakSearchButton.PerformClick()
            g.MkrToStopButton.PerformClick()
            Assert.Equal(Num(g, ":CALC:MARK1:X?"), Num(g, ":FREQ:STOP?"), 0)
            Assert.Empty(Bench.Shown)
        Finally
            Done(g)
        End Try
    End Sub

    <Fact>
    Public Sub SettingsSaveToAFileAndRestore()
        Dim file As String = Path.Combine(Bench.NewFolder(), "setup.sa9")
        Dim g As GetTrace = Connected()
        Try
            g.StartFreqTextBox.Text = "100" : g.StartFreqChange(g.StartFreqTextBox)
            g.StopFreqTextBox.Text = "600" : g.StopFreqChange(g.StopFreqTextBox)
            g.AmpTextBox.Text = "-30" : g.AmpChange(g.AmpTextBox)
            g.ScaleComboBox.SelectedItem = "5"
            g.RBWComboBox.SelectedItem = "30kHz"
            g.VBWComboBox.SelectedItem = "3kHz"
            g.AvgONRadioButton.Checked = True
            g.PeakTrackCheckBox.Checked = True
            g.Tra2MinRadioButton.Checked = True
            g.Trace2DetComboBox.SelectedItem = "Sample"
            g.Mkr2NorCheckBox.Checked = True
            g.LenSecondNumericUpDown.Value = 7
            g.PeakThresholdCheckBox.Checked = True
            ' Mono disables the owner while a dialog is open: the tick stays all the same.
            Bench.AnswerFile(file)
            g.SaveSettingToolStripButton.PerformClick()
            Assert.True(g.PeakThresholdCheckBox.Checked AndAlso g.PeakThresholdTextBox.Enabled)
            Assert.Equal("1", Ask(g, ":CALC:MARK:PEAK:THR:STAT?"))
            Assert.Contains("PeakThreshold:True", IO.File.ReadAllLines(file))
        Finally
            Done(g)
        End Try

        g = Connected()
        Try
            Bench.AnswerFile(file)
            g.RestoreSettingsToolStripButton.PerformClick()
            Assert.Equal({"100", "600", "-30", "5", "30kHz", "3kHz", "Sample", "7"}, {g.StartFreqTextBox.Text, g.StopFreqTextBox.Text, g.AmpTextBox.Text,
                         g.ScaleComboBox.Text, g.RBWComboBox.Text, g.VBWComboBox.Text, g.Trace2DetComboBox.Text, CStr(g.LenSecondNumericUpDown.Value)})
            Assert.True(g.AvgONRadioButton.Checked AndAlso g.PeakTrackCheckBox.Checked AndAlso g.Tra2MinRadioButton.Checked AndAlso g.Mkr2NorCheckBox.Checked AndAlso g.PeakThresholdCheckBox.Checked)
            Assert.Equal({"1E+08", "6E+08", "-30", "5", "30000", "3000", "1", "1", "MINH", "1"},
                         {":FREQ:STAR?", ":FREQ:STOP?", ":DISP:TRAC:Y:RLEV?", ":DISP:TRAC:Y:PDIV?", ":BAND?", ":BAND:VID?", ":AVER:STAT?",
                          ":CALC:MARK:PEAK:CTR:STAT?", ":DISP:TRAC2:MODE?", ":CALC:MARK2:STAT?"}.Select(Function(q) Ask(g, q)))
            Assert.Empty(Bench.Shown)
            ' A line that can't be read ends the restore there, and the window stays connected.
            IO.File.WriteAllText(file, "Start:200" & vbLf & "Unit:9" & vbLf)
            Bench.AnswerFile(file)
            g.RestoreSettingsToolStripButton.PerformClick()
            Assert.Equal(1, Bench.Shown.Count)
            g.StopFreqTextBox.Text = "700" : g.StopFreqChange(g.StopFreqTextBox)
            Assert.Equal("7E+08", Ask(g, ":FREQ:STOP?"))
        Finally
            Done(g)
        End Try
    End Sub

    <Fact>
    Public Sub RecordsTracesAndPlaysThemBack()
        Dim file As String = Path.Combine(Bench.NewFolder(), "run.Tr9")
        Dim g As GetTrace = Connected()
        Try
            g.Mkr1NorCheckBox.Checked = True
            g.Mkr1NorTextBox.Text = "1000" : g.MkrNorTextBoxSetting(g.Mkr1NorTextBox)
            g.IntervalSecondNumericUpDown.Value = 1
            g.LenSecondNumericUpDown.Value = 2
            Bench.AnswerFile(file)
            Dim started As Date = Date.Now
            g.RecordToolStripButton.PerformClick()
            Assert.True(Bench.WaitUntil(Function() g.RecordToolStripButton.Enabled))
            ' One record per interval over the length, plus the first: 2 s / 1 s + 1.
            Assert.InRange((Date.Now - started).TotalSeconds, 2, 5)
            Dim lines As String() = IO.File.ReadAllLines(file)
            Assert.Equal({"Recording interval:0:1", "Store the length of time:0:0:0:2"}, lines.Take(2))
            Assert.Equal(3, lines.Count(Function(l) l.StartsWith("Data:")))
            Assert.Equal(3, lines.Count(Function(l) l.StartsWith("Trace2:Blank,")))
            Dim data As Double() = lines(lines.ToList().IndexOf("Trace1:0,0,") + 1).TrimEnd(","c).Split(","c).Select(Function(v) CDbl(v)).ToArray()
            Assert.Equal(601, data.Length)
            Assert.Equal(-10.0, data.Max(), 1)
            Dim marker As String = lines.Last(Function(l) l.StartsWith("Mkr1:"))
            Assert.Equal("Mkr1:1000000000,-10,", marker)

            Bench.AnswerFile(file)
            g.RunToolStripButton.PerformClick()
            Assert.True(g.PlayGroupBox.Visible AndAlso Not g.SettingGroupBox.Visible)
            Assert.Equal("--", g.DeviceNameLabel.Text)
            g.RunNowButton.PerformClick()
            Assert.True(Bench.WaitUntil(Function() g.DateProgressBar.Value = 2, 3000))
            g.PauseButton.PerformClick()
            Bench.Pump(1500)
            Assert.Equal(2, g.DateProgressBar.Value)
            g.PauseButton.PerformClick()
            Assert.True(Bench.WaitUntil(Function() g.DateProgressBar.Value = 3, 3000))
            g.RefreshButton.PerformClick()
            Assert.True(g.DateProgressBar.Value = 1 AndAlso g.RunNowButton.Visible)
            g.RunNowButton.PerformClick()
            Assert.True(Bench.WaitUntil(Function() g.RunNowButton.Visible, 6000))
            Assert.Equal("Recording time:" & lines.Last(Function(l) l.StartsWith("Data:")).Substring(5), g.PlayDateLabel.Text)
            Assert.Equal({"1GHz", "-10dBm", "--"}, {g.PlayMkr1FreqLabel.Text, g.PlayMkr1AmpLabel.Text, g.PlayMkr2FreqLabel.Text})
            g.CloseButton.PerformClick()
            Assert.True(g.SettingGroupBox.Visible AndAlso Not g.PlayGroupBox.Visible)
            Assert.Empty(Bench.Shown)
        Finally
            Done(g)
        End Try
    End Sub

    <Fact>
    Public Sub SavesCsvAndPictures()
        Dim dir As String = Bench.NewFolder()
        Dim g As GetTrace = Connected()
        Try
            g.CSVToolStripButton.PerformClick()
            Assert.Equal({"No data!!"}, Bench.Shown)
            Bench.Shown.Clear()
            g.StartFreqTextBox.Text = "90" : g.StartFreqChange(g.StartFreqTextBox)
            g.StopFreqTextBox.Text = "110" : g.StopFreqChange(g.StopFreqTextBox)
            g.PictureToolStripButton.PerformClick()
            Assert.True(Bench.WaitUntil(Function() g.PictureToolStripButton.Enabled))
            Bench.AnswerFile(Path.Combine(dir, "traces.csv"))
            g.CSVToolStripButton.PerformClick()
            Dim lines As List(Of String) = File.ReadAllLines(Path.Combine(dir, "traces.csv")).ToList()
            Assert.Equal({"Start Freq:90MHz,", "Center:100MHz,", "Stop Freq:110MHz,"}, lines.Skip(4).Take(3))
            Dim first As Integer = lines.IndexOf("Trace1:,")
            Assert.Equal("Frequency(MHz),Amplitude(dBm),", lines(first + 1))
            Dim rows = lines.Skip(first + 2).Take(601).Select(Function(l) l.Split(","c)).ToArray()
            ' 601 points from start to stop; the 100 MHz, -20 dBm signal is the middle one.
            Assert.Equal({90.0, 90.033, 100.0, 110.0}, {0, 1, 300, 600}.Select(Function(i) Math.Round(CDbl(rows(i)(0)), 3)))
            Assert.Equal("-20", rows(300)(1))
            Assert.Equal(4, lines.Where(Function(l) l.StartsWith("Trace")).Count())

            Dim pictures As New List(Of String)
            For Each toner In {False, True}
                Bench.Answer(Function(f)
                                 If Not f.ContainsFocus Then Return False
                                 Dim t As SaveTypeForm = CType(f, SaveTypeForm)
                                 Bench.Click(If(toner, t.SaveTonerRadioButton, t.NormalRadioButton))
                                 t.SelectSaveOkButton.PerformClick()
                                 Return True
                             End Function)
                pictures.Add(Bench.SaveTo(g.ImageSaveFileDialog, toner & ".png"))
                g.SaveToolStripButton.PerformClick()
            Next
            Using normal As New Bitmap(pictures(0)), toned As New Bitmap(pictures(1))
                Assert.Equal(normal.Size, toned.Size)
                ' The picture holds trace 1 (yellow) with the -20 dBm peak at the middle of the span.
                Dim x0 As Integer = g.TracePictureBox.Left + 10 + 300
                Dim top As Integer = Enumerable.Range(0, normal.Height).First(Function(y) normal.GetPixel(x0, y).ToArgb() = Color.Yellow.ToArgb())
                Assert.InRange(top, g.TracePictureBox.Top + 32 + 90 - 1, g.TracePictureBox.Top + 32 + 90 + 1)
                For x As Integer = 10 To 610 Step 5
                    For y As Integer = 62 To 512 Step 5
                        Dim n As Color = normal.GetPixel(x, y)
                        Dim inverse As Color = Color.FromArgb(255 - n.R, 255 - n.G, 255 - n.B)
                        If inverse.R = 181 AndAlso inverse.G = 171 AndAlso inverse.B = 169 Then inverse = Color.White
                        Assert.Equal(inverse.ToArgb(), toned.GetPixel(x, y).ToArgb())
                    Next
                Next
            End Using
            Assert.Empty(Bench.Shown)
        Finally
            MyProject.Forms.SaveTypeForm.NormalRadioButton.Checked = True
            MyProject.Forms.SaveTypeForm.SaveTonerRadioButton.Checked = False
            Done(g)
        End Try
    End Sub

    ''' <summary>Sets the e-mail form through the trace window's button: sending on, in the given mode.</summary>
    Private Sub MailMode(ByVal g As GetTrace, ByVal repeat As Boolean)
        Bench.Answer(Function(f)
                         ' Once the dialog has its first focus, as a user's choice comes after it.
                         If Not f.ContainsFocus Then Return False
                         Dim m As SettingEmailForm = CType(f, SettingEmailForm)
                         Bench.Click(If(repeat, m.SendModeRepeatRadioButton, m.SendModeSingleRadioButton))
                         m.SendemailCheckBox.Checked = True
                         m.EmailSettingButton.PerformClick()
                         Return True
                     End Function)
        g.SettingEmailButton.PerformClick()
    End Sub

    Private Sub Record(ByVal g As GetTrace, ByVal file As String)
        Bench.AnswerFile(file)
        g.RecordToolStripButton.PerformClick()
        Assert.True(Bench.WaitUntil(Function() g.RecordToolStripButton.Enabled))
    End Sub

    <Fact>
    Public Sub LimitCheckWhileRecordingSendsMail()
        Dim box As String = Bench.StartMail()
        Dim dir As String = Bench.NewFolder()
        Dim cwd As String = Directory.GetCurrentDirectory()
        Directory.SetCurrentDirectory(dir)
        Dim g As GetTrace = Connected()
        Dim form As SettingEmailForm = MyProject.Forms.SettingEmailForm
        Try
            g.IntervalSecondNumericUpDown.Value = 1
            g.LenSecondNumericUpDown.Value = 1
            g.LimitTraceSelectComboBox.SelectedItem = "Trace1"
            ' The 1 GHz signal (-10 dBm) stays under a -5 dBm limit: no mail, and single mode stays on.
            MailMode(g, False)
            Assert.True(form.SendModeSingleRadioButton.Checked AndAlso Not form.SendModeRepeatRadioButton.Checked)
            g.LimitTextBox.Text = "-5"
            Record(g, Path.Combine(dir, "a.Tr9"))
            Bench.Pump(500)
            Assert.Empty(Bench.Mails(box))
            Assert.True(form.SendemailCheckBox.Checked)
            ' Over a -15 dBm limit single mode sends once for the two records, then switches off.
            g.LimitTextBox.Text = "-15"
            Record(g, Path.Combine(dir, "b.Tr9"))
            Assert.True(Bench.WaitUntil(Function() Bench.Mails(box).Length = 1, 5000))
            Assert.False(form.SendemailCheckBox.Checked)
            Dim mail As String = Bench.Mails(box)(0)
            Assert.Contains("To: " & form.RecipientTextBox.Text, mail)
            Assert.Contains("Subject: " & form.SubjectTextBox.Text, mail)
            Assert.Contains("Picture.png", mail)
            ' Repeat mode sends again once its interval is over: one mail per record here.
            MailMode(g, True)
            Assert.True(form.SendModeRepeatRadioButton.Checked AndAlso Not form.SendModeSingleRadioButton.Checked AndAlso form.IntervalNumericUpDown.Enabled)
            Assert.Equal(form.IntervalNumericUpDown.Value * 60000, g.SendEMailTimer.Interval)
            g.SendEMailTimer.Interval = 400
            Bench.Pump(500)
            Record(g, Path.Combine(dir, "c.Tr9"))
            Assert.True(Bench.WaitUntil(Function() Bench.Mails(box).Length = 3, 5000))
            Assert.True(form.SendemailCheckBox.Checked)
            Assert.Empty(Bench.Shown)
        Finally
            form.SendemailCheckBox.Checked = False
            g.LimitTextBox.Text = "-50"
            Done(g)
            Directory.SetCurrentDirectory(cwd)
        End Try
    End Sub

    <Fact>
    Public Sub EmailFormChecksItsFields()
        Bench.StartAnswering()
        Dim main As MainForm = MyProject.Forms.MainForm
        main.Show()
        Dim enabled As New List(Of Boolean)
        Dim kept As String() = Nothing
        Bench.Answer(Function(f)
                         If Not f.ContainsFocus Then Return False
                         Dim m As SettingEmailForm = CType(f, SettingEmailForm)
                         ' Run after this answer has returned, so that the message boxes it raises are closed and kept.
                         m.BeginInvoke(Sub()
                                           Dim boxes As TextBox() = {m.SenderTextBox, m.RecipientTextBox, m.CarbonCopiesTextBox, m.SMTPServerTextBox, m.PortTextBox}
                                           kept = boxes.Select(Function(t) t.Text).ToArray()
                                           Try
                                               enabled.Add(m.SendemailCheckBox.Enabled)
                                               For Each change In {Sub() m.SenderTextBox.Text = "", Sub() m.SenderTextBox.Text = kept(0), Sub() m.RecipientTextBox.Text = "",
                                                                   Sub() m.CarbonCopiesTextBox.Text = "cc@localhost.test", Sub() m.SMTPServerTextBox.Text = "", Sub() m.SMTPServerTextBox.Text = kept(3)}
                                                   change()
                                                   enabled.Add(m.SendemailCheckBox.Enabled)
                                               Next
                                               For Each entry In {Tuple.Create(m.RecipientTextBox, "operator@localhost.test;bad@"), Tuple.Create(m.RecipientTextBox, kept(1)), Tuple.Create(m.SenderTextBox, "a@localhost.test;b@localhost.test"),
                                                                  Tuple.Create(m.SenderTextBox, "a@localhost.test"), Tuple.Create(m.PortTextBox, "70000"), Tuple.Create(m.PortTextBox, ""), Tuple.Create(m.PortTextBox, "2525")}
                                                   entry.Item1.Focus()
                                                   entry.Item1.Text = entry.Item2
                                                   m.SubjectTextBox.Focus()
                                                   Bench.Pump(100)
                                               Next
                                               m.SendModeRepeatRadioButton.Focus()
                                               m.IntervalNumericUpDown.Value = 2
                                           Finally
                                               m.EmailSettingButton.PerformClick()
                                           End Try
                                       End Sub)
                         Return True
                     End Function)
        Dim form As SettingEmailForm = MyProject.Forms.SettingEmailForm
        Try
            main.SettingEMailToolStripMenuItem.PerformClick()
            Assert.Equal({True, False, True, False, True, False, True}, enabled)
            Assert.Equal({"Invalid e-mail format : bad@", "Invalid e-mail format : a@localhost.test;b@localhost.test", "Range 0 to 6553570000", "Range 0 to 65535"}, Bench.Shown)
            Assert.True(form.IntervalNumericUpDown.Enabled)
            Assert.Equal(120000, MyProject.Forms.GetTrace.SendEMailTimer.Interval)
        Finally
            Dim boxes As TextBox() = {form.SenderTextBox, form.RecipientTextBox, form.CarbonCopiesTextBox, form.SMTPServerTextBox, form.PortTextBox}
            For i As Integer = 0 To boxes.Length - 1
                boxes(i).Text = kept(i)
            Next
            form.SendModeRepeatRadioButton.Checked = False
            form.SendModeSingleRadioButton.Checked = True
            form.IntervalNumericUpDown.Value = 1
            Bench.Shown.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub ChannelPowerBetweenTheIntervalLines()
        ' A record of one step over 100..160 MHz (RBW 100 kHz): trace 1 at 0 dBm on point 0, -20
        ' dBm on points 100..200 and -60 dBm elsewhere, trace 3 at -40 dBm everywhere, traces 2
        ' and 4 blank.
        Dim file As String = Path.Combine(Bench.NewFolder(), "step.Tr9")
        Dim level = Function(v As Func(Of Integer, Integer)) String.Join("", Enumerable.Range(0, 601).Select(Function(i) v(i) & ","))
        IO.File.WriteAllLines(file, {"Recording interval:0:1", "Store the length of time:0:0:0:1", "Data: 2024-01-02     Time: 10 : 00 : 00",
            "Ref:0  dBm,0", "Att:10dB,", "Sacle:10dB/,", "Start Freq:100000000,", "Center:130MHz,", "Stop Freq:160MHz,", "RBW:100000,", "VBW:100kHz,",
            "Span:60000000,", "Sweep:10  ms,", "Unit:dBm,", "Trace1:0,0,", level(Function(i) If(i = 0, 0, If(i >= 100 AndAlso i <= 200, -20, -60))), "Trace2:Blank,",
            "Trace3:0,0,", level(Function(i) -40), "Trace4:Blank,"}.Concat(Enumerable.Range(1, 6).Select(Function(i) "Mkr" & i & ":OFF")).Concat(Enumerable.Range(1, 6).Select(Function(i) "DMkr" & i & ":OFF")))
        Dim g As GetTrace = Open()
        Try
            g.ChannelPowerCheckBox.Checked = True
            g.IntervalX1PictureBox.Location = New Point(210, 0)
            g.IntervalX2PictureBox.Location = New Point(110, 0)
            Bench.AnswerFile(file)
            g.RunToolStripButton.PerformClick()
            Assert.True(g.IntervalX1PictureBox.Visible AndAlso g.IntervalPinkPictureBox.Visible)
            g.RunNowButton.PerformClick()
            Assert.True(Bench.WaitUntil(Function() g.RunNowButton.Visible, 5000))
            ' Points 100..200: 101 of the 601 points of the 60 MHz span; mean power over 1.1 x RBW.
            Dim width As Double = 60000000.0 / 601 * 101
            Dim power = Function(mw As Double) (Fix(10 * Math.Log10(width * mw / 110000.0) * 1000000) / 1000000).ToString() & "dBm"
            Assert.Equal({g.FreqUnitChange(Fix(width)), power(0.01), "--", "--", power(0.0001), "--"},
                         {g.ChannelBWTr1Label.Text, g.ChPowerLabelTr1Label.Text, g.ChPowerLabelTr2Label.Text, g.ChannelBWTr2Label.Text, g.ChPowerLabelTr3Label.Text, g.ChPowerLabelTr4Label.Text})
            g.CloseButton.PerformClick()
            Assert.Empty(Bench.Shown)
        Finally
            Done(g)
        End Try
    End Sub

    <Fact>
    Public Sub ConnectionFailuresLeaveTheWindowDisconnected()
        Dim g As GetTrace = Open()
        Try
            g.WirelessRadioButton.Checked = True
            g.IP1TextBox.Text = "0"
            g.IP2TextBox.Text = "300"
            Assert.Equal({"223", "255"}, {g.IP1TextBox.Text, g.IP2TextBox.Text})
            g.IP1TextBox.Text = "127" : g.IP2TextBox.Text = "0" : g.IP4TextBox.Text = "2"
            ' Nothing answers on 127.0.0.2.
            g.ConnectToolStripButton.PerformClick()
            Assert.Equal("--", g.DeviceNameLabel.Text)
            Assert.True(g.ConnectToolStripButton.Enabled)
            Assert.Equal(3, Bench.Shown.Count)
            Assert.Contains("127.0.0.2", Bench.Shown(2))
            Bench.Shown.Clear()

            g.ComPortRadioButton.Checked = True
            g.ConnectToolStripButton.PerformClick()
            Assert.Equal("ASRL1::INSTR", g.DeviceNameLabel.Text)
            Bench.StopInstrument()
            g.PictureToolStripButton.PerformClick()
            Assert.True(Bench.WaitUntil(Function() Not g.Timer1.Enabled))
            Assert.StartsWith("VI_ERROR_CONN_LOST", Bench.Shown(0))
            Assert.Equal("--", g.DeviceNameLabel.Text)
            Assert.True(g.ConnectToolStripButton.Enabled AndAlso Not g.DisconnectToolStripButton.Enabled)
        Finally
            g.IP4TextBox.Text = "1"
            Done(g)
        End Try
    End Sub

    <Fact>
    Public Sub OfflineEditsKeepTheSettingsInRange()
        Dim g As GetTrace = Open()
        Try
            g.StopFreqTextBox.Text = "500" : g.StopFreqChange(g.StopFreqTextBox)
            g.StartFreqTextBox.Text = "600" : g.StartFreqChange(g.StartFreqTextBox)
            Assert.Equal({499.9999, 500, 0.0001, 499.99995}, {g.StartFreqTextBox, g.StopFreqTextBox, g.SpanTextBox, g.CenterFreqTextBox}.Select(Function(t) Math.Round(CDbl(t.Text), 6)))
            g.SpanTextBox.Text = "400" : g.SpanFreqChange(g.SpanTextBox)
            g.CenterFreqTextBox.Text = "100" : g.CenterFreqChange(g.CenterFreqTextBox)
            Assert.Equal({"0", "200", "200"}, {g.StartFreqTextBox.Text, g.StopFreqTextBox.Text, g.SpanTextBox.Text})
            g.SpanTextBox.Text = "1000" : g.SpanFreqChange(g.SpanTextBox)
            Assert.Equal({"500", "0", "1000"}, {g.CenterFreqTextBox.Text, g.StartFreqTextBox.Text, g.StopFreqTextBox.Text})
            g.StopFreqTextBox.Text = "4000"
            Assert.Equal("3250", g.StopFreqTextBox.Text)
            g.AmpTextBox.Text = "50" : g.CheckAmp(g.AmpTextBox)
            g.LimitTextBox.Text = "-200" : g.LimitValueSetting(g.LimitTextBox)
            ' A lone "-" left in the limit box gives way to the value it held.
            g.TabControl1.SelectedIndex = 4
            g.LimitTextBox.Focus()
            g.LimitTextBox.Text = "-"
            g.AmpTextBox.Focus()
            g.AvgONValueTextBox.Text = "500"
            g.PeakExcursionTextBox.Text = "120"
            Assert.Equal({"30", "-120", "200", "100"}, {g.AmpTextBox.Text, g.LimitTextBox.Text, g.AvgONValueTextBox.Text, g.PeakExcursionTextBox.Text})
            g.AvgONValueTextBox.Text = "2" : g.AvgValueChange(g.AvgONValueTextBox)
            Assert.Equal("4", g.AvgONValueTextBox.Text)
            ' A marker must lie within start..stop; delta and pair follow the marker offline.
            g.Mkr1NorCheckBox.Checked = True
            g.Mkr1DeltaCheckBox.Checked = True
            g.TabControl1.SelectedIndex = 1
            g.Mkr1NorTextBox.Focus()
            g.Mkr1NorTextBox.Text = "4000" : g.MkrNorTextBoxSetting(g.Mkr1NorTextBox)
            Assert.Equal("500", g.Mkr1NorTextBox.Text)
            g.Mkr1DeltaTextBox.Text = "100" : g.MkrDeltaTextBoxSetting(g.Mkr1DeltaTextBox)
            Assert.Equal({"100", "550"}, {g.Mkr1SpanTextBox.Text, g.Mkr1CenterTextBox.Text})
            ' A negative delta that would pass the start frequency ends there.
            g.Mkr1DeltaTextBox.Text = "-400" : g.MkrDeltaTextBoxSetting(g.Mkr1DeltaTextBox)
            g.Mkr1NorTextBox.Text = "300" : g.MkrNorTextBoxSetting(g.Mkr1NorTextBox)
            Assert.Equal({"-300", "-300", "150"}, {g.Mkr1DeltaTextBox.Text, g.Mkr1SpanTextBox.Text, g.Mkr1CenterTextBox.Text})
            ' Frequencies are compared as numbers: 1000 MHz lies above 200 MHz.
            g.StartFreqTextBox.Text = "200" : g.StartFreqChange(g.StartFreqTextBox)
            g.StopFreqTextBox.Text = "1000" : g.StopFreqChange(g.StopFreqTextBox)
            Assert.Equal({"1000", "800", "600"}, {g.StopFreqTextBox.Text, g.SpanTextBox.Text, g.CenterFreqTextBox.Text})
            Assert.Empty(Bench.Shown)
        Finally
            g.LimitTextBox.Text = "-50"
            Done(g)
        End Try
    End Sub

    <Fact>
    Public Sub RecordAndPlayRefuseBadInput()
        Dim file As String = Path.Combine(Bench.NewFolder(), "empty.Tr9")
        IO.File.WriteAllText(file, "Recording interval:0:1" & vbLf)
        Dim g As GetTrace = Connected()
        Try
            g.IntervalSecondNumericUpDown.Value = 0
            g.RecordToolStripButton.PerformClick()
            g.IntervalSecondNumericUpDown.Value = 1
            g.RecordToolStripButton.PerformClick()
            Assert.Equal({"Interval time setting error!", "The length of time the stored setting error!"}, Bench.Shown)
            Assert.True(g.RecordToolStripButton.Enabled)
            Bench.Shown.Clear()
            Bench.AnswerFile(file)
            g.RunToolStripButton.PerformClick()
            g.RunNowButton.PerformClick()
            Assert.Equal({"File format error!!"}, Bench.Shown)
            Assert.False(g.RecordTimer.Enabled)
            g.CloseButton.PerformClick()
        Finally
            Done(g)
        End Try
    End Sub

End Class
