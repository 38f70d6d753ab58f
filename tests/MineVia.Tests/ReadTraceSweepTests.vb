Imports MineVia.My

''' <summary>
''' EMI pre-test sweeps against the instrument stand-in: 100 MHz at -20 dBm, 250 MHz at -35 dBm and
''' 1 GHz at -10 dBm, i.e. 86.99, 71.99 and 96.99 dBuV as read at 107 dBuV reference. The limit is 40
''' dBuV over 30-230 MHz and 70 dBuV over 230-1000 MHz, swept as bands 30-230, 230-300 and
''' 300-1000 MHz; the probe factor rises from 10 dB at 30 MHz to 30 dB at 1030 MHz (0.02 dB/MHz),
''' the cable loss is 2 dB and the preamp gain 20 dB, so level = read + probe + 2 - 20.
''' </summary>
Public Class ReadTraceSweepTests

    Private Shared ReadOnly Limit As String() = {"Description: sweep test", "30,40", "230,40", "230,70", "1000,70"}

    Private Shared Function Open(Optional ByVal limitLines As String() = Nothing) As ReadTraceForm
        Bench.StartInstrument()
        Bench.StartAnswering()
        Dim dir As String = Bench.NewFolder()
        File.WriteAllLines(Path.Combine(dir, "Sweep.csv"), If(limitLines, Limit))
        Dim main As MainForm = MyProject.Forms.MainForm : main.Show()
        For Each old As Form In main.MdiChildren.OfType(Of ReadTraceForm)().ToArray()
            old.Close()
        Next
        MySettings.Default.pathfolder = dir
        main.EMIPreTestToolStripMenuItem.PerformClick()
        Dim form As ReadTraceForm = MyProject.Forms.ReadTraceForm
        form.CWRadioButton.Checked = True
        form.BandCComboBox.Text = "120kHz" : form.BandDComboBox.Text = "120kHz"
        form.ThresholdNumericUpDown.Value = -6 : form.ThresholdCheckBox.Checked = True
        For Each table In {New With {.Grid = form.ProbeFactorDataGridView, .Low = "10", .High = "30"},
                           New With {.Grid = form.CableLossDataGridView, .Low = "2", .High = "2"},
                           New With {.Grid = form.PreampFactorDataGridView, .Low = "20", .High = "20"}}
            table.Grid.Rows.Add("30", table.Low)
            table.Grid.Rows.Add("1030", table.High)
        Next
        For i As Integer = 1 To 20
            Text(form, "EditFreq" & i & "TextBox") = ""
        Next
        form.SeteingOKButton.PerformClick()
        Return form
    End Function

    Private Shared Sub Close(ByVal form As ReadTraceForm)
        form.StopToolStripButton.PerformClick()
        form.Close()
        MySettings.Default.Reload()
    End Sub

    Private Shared Property Text(ByVal form As ReadTraceForm, ByVal name As String) As String
        Get
            Return form.Controls.Find(name, True)(0).Text
        End Get
        Set(ByVal value As String)
            form.Controls.Find(name, True)(0).Text = value
        End Set
    End Property

    ''' <summary>Row i of the automatic (prefix "") or manual ("Edit") peak table as shown.</summary>
    Private Shared Function Row(ByVal form As ReadTraceForm, ByVal i As Integer, Optional ByVal prefix As String = "") As String
        Dim names As String() = If(prefix = "", {"Peak{0}FreqLabel", "Peak{0}AmpLabel", "Limit{0}Label", "Over{0}Label", "ReadPeak{0}AmpLabel"},
                                               {"EditReadLevel{0}Label", "EditLimit{0}Label", "EditOver{0}Label", "EditReadAmp{0}Label"})
        Dim cells As List(Of String) = names.Concat({prefix & "ReadPeak{0}ProbeLabel", prefix & "ReadPeak{0}CableLabel", prefix & "ReadPeak{0}PreampLabel"}) _
                                            .Select(Function(n) Text(form, String.Format(n, i))).ToList()
        If form.Controls.Find(prefix & "Fail" & i & "Label", True)(0).Visible Then cells.Add("FAIL")
        If form.Controls.Find(prefix & "Warning" & i & "Label", True)(0).Visible Then cells.Add("Warning")
        Return String.Join(" ", cells)
    End Function

    Private Shared Function Rows(ByVal form As ReadTraceForm, Optional ByVal prefix As String = "") As String()
        Return Enumerable.Range(1, 20).Select(Function(i) Row(form, i, prefix)).ToArray()
    End Function

    Private Shared Sub SingleSweep(ByVal form As ReadTraceForm)
        form.PictureToolStripButton.PerformClick()
        Assert.False(form.StartToolStripButton.Enabled)
        Assert.True(Bench.WaitUntil(Function() form.StartToolStripButton.Enabled, 20000))
    End Sub

    Private Shared Function CountPixels(ByVal image As Image, ByVal colour As Color) As Integer
        Dim bm As New Bitmap(image)
        Dim n As Integer = 0
        For x As Integer = 0 To bm.Width - 1
            For y As Integer = 0 To bm.Height - 1
                If bm.GetPixel(x, y).ToArgb() = colour.ToArgb() Then n += 1
            Next
        Next
        Return n
    End Function

#Region "Jobs"

    <Fact>
    Public Sub ContinuousSweepRunsUntilStop()
        Dim form As ReadTraceForm = Open()
        Try
            form.PeakTableToolStripButton.PerformClick()
            form.StartToolStripButton.PerformClick()
            Assert.True(Bench.WaitUntil(Function() Text(form, "Peak1FreqLabel") = "1000.000"))
            Dim firstPass As String() = Rows(form)
            ' The noise peaks of the next pass differ, while the sweep keeps running.
            Assert.True(Bench.WaitUntil(Function() Not Rows(form).Skip(3).SequenceEqual(firstPass.Skip(3))))
            Assert.True(form.StopToolStripButton.Enabled)
            form.StopToolStripButton.PerformClick()
            Assert.True(form.StartToolStripButton.Enabled)
            Assert.False(form.StopToolStripButton.Enabled)
            Dim stopped As String() = Rows(form)
            Bench.Pump(1500)
            Assert.Equal(stopped, Rows(form))
        Finally
            Close(form)
        End Try
        Assert.Empty(Bench.Shown)
    End Sub

    <Fact>
    Public Sub SingleSweepStopsAfterOnePass()
        Dim form As ReadTraceForm = Open()
        Try
            form.PeakTableToolStripButton.PerformClick()
            SingleSweep(form)
            Assert.False(form.StopToolStripButton.Enabled)
            Assert.Equal({"1000.000", "100.000", "249.950"}, Enumerable.Range(1, 3).Select(Function(i) Text(form, "Peak" & i & "FreqLabel")))
            Dim stopped As String() = Rows(form)
            Bench.Pump(1500)
            Assert.Equal(stopped, Rows(form))
        Finally
            Close(form)
        End Try
        Assert.Empty(Bench.Shown)
    End Sub

    <Fact>
    Public Sub AutomaticPeakTableFillsRows()
        Dim form As ReadTraceForm = Open()
        Try
            form.PeakTableToolStripButton.PerformClick()
            SingleSweep(form)
            ' frequency, level, limit, over, read level, probe, cable, preamp, fail or warning
            Assert.Equal("1000.000 108.39 70.00 38.39 96.99 29.40 2.00 20.00 FAIL", Row(form, 1))
            Assert.Equal("100.000 80.39 40.00 40.39 86.99 11.40 2.00 20.00 FAIL", Row(form, 2))
            Assert.Equal("249.950 68.39 70.00 -1.61 71.99 14.40 2.00 20.00 Warning", Row(form, 3))
            ' The numbers are drawn too: under Mono a label lower than a line of its text shows none.
            Dim label As Label = form.Peak1FreqLabel
            Using shown As New Bitmap(label.Width, label.Height)
                label.DrawToBitmap(shown, New Rectangle(Point.Empty, label.Size))
                Assert.True(CountPixels(shown, label.BackColor) < label.Width * label.Height)
            End Using
        Finally
            Close(form)
        End Try
        Assert.Empty(Bench.Shown)
    End Sub

    <Fact>
    Public Sub ManualPeakTableFillsRows()
        Dim form As ReadTraceForm = Open()
        Try
            form.EditPeakTableToolStripButton.PerformClick()
            form.EditFreq1TextBox.Text = "100"
            form.EditFreq2TextBox.Text = "250"
            SingleSweep(form)
            ' level, limit, over, read level, probe, cable, preamp, fail or warning; 250 MHz is
            ' moved to the band's nearest point, 249.95 MHz.
            Assert.Equal("80.39 40.00 40.39 86.99 11.40 2.00 20.00 FAIL", Row(form, 1, "Edit"))
            Assert.Equal("249.95", form.EditFreq2TextBox.Text)
            Assert.Equal("68.39 70.00 -1.61 71.99 14.40 2.00 20.00 Warning", Row(form, 2, "Edit"))
            Assert.Equal("-- -- -- -- -- -- --", Row(form, 3, "Edit"))
            ' Editing a frequency redraws the trace, each band over its own span: the 100 MHz signal
            ' (80.39 dBuV, 120 rows under the top) stays at its column of the 30 MHz to 1 GHz log grid.
            form.EditFreq3TextBox.Focus()
            form.EditFreq3TextBox.Text = "500"
            form.EditFreq4TextBox.Focus()
            Dim trace As New Bitmap(form.TracePictureBox.Image)
            Dim column As Integer = CInt(Math.Log10(100 / 30) / (Math.Log10(1000 / 30) / 600)) + 10
            Assert.Contains(Enumerable.Range(32, 150), Function(y) trace.GetPixel(column, y).ToArgb() = Color.Yellow.ToArgb())
        Finally
            Close(form)
        End Try
        Assert.Empty(Bench.Shown)
    End Sub

    <Fact>
    Public Sub AddPeakTakesTheHighestPeakBetweenTheMarkers()
        ' One band, 30 to 300 MHz, on a log grid: a marker at x stands for 30 * 10^((x - 10) / 600) MHz.
        Dim form As ReadTraceForm = Open({"Description: add peak", "30,40", "300,40"})
        Try
            ' With RMS detection and a narrow VBW the noise is smooth: the signals near 100 and 250
            ' MHz are the only peaks.
            form.DetectionComboBox.Text = "RMS"
            form.VBWComboBox.SelectedItem = "30kHz"
            form.EditPeakTableToolStripButton.PerformClick()
            SingleSweep(form)
            form.OpenIntervalCheckBox.Checked = True
            ' No peak between 150 and 240 MHz, nor between 40 and 90, nor between 270 and 290, so
            ' these add nothing; 80 to 150 MHz takes the one near 100.
            For Each x In {({429, 551}), ({84, 296}), ({582, 601}), ({265, 429})}
                form.IntervalX1PictureBox.Location = New Point(x(1), 0)
                form.IntervalX2PictureBox.Location = New Point(x(0), 0)
                form.AddPeakButton.PerformClick()
            Next
            Assert.Equal({"100.2", "", ""}, {form.EditFreq1TextBox.Text, form.EditFreq2TextBox.Text, form.EditFreq3TextBox.Text})
        Finally
            Close(form)
        End Try
        Assert.Empty(Bench.Shown)
    End Sub

    <Fact>
    Public Sub ViewTraceSavesReopensAndShows()
        Dim form As ReadTraceForm = Open()
        Dim csv As String = Path.Combine(Bench.NewFolder(), "view.csv")
        Dim pink As Color = form.ViewTrace1ToolStripMenuItem.ForeColor
        Try
            SingleSweep(form)
            Bench.AnswerFile(csv)
            form.ViewTraceSaveToolStripButton.PerformClick()
            Dim lines As String() = File.ReadAllLines(csv)
            Assert.Equal(3, lines.Count(Function(l) l.StartsWith("Band,")))
            Assert.Contains("100,80.39", lines)
            Assert.Equal(0, CountPixels(form.TracePictureBox.Image, pink))

            Bench.AnswerFile(csv)
            form.Trace1ToolStripMenuItem.PerformClick()
            Assert.True(form.ViewTrace1ToolStripMenuItem.Available AndAlso form.ViewTrace1ToolStripMenuItem.Checked)
            Assert.Equal("Start Freq: 30 MHz", form.ViewTrace1ToolStripMenuItem.DropDownItems(4).Text)
            Assert.True(CountPixels(form.TracePictureBox.Image, pink) > 300)
            form.ViewTrace1ToolStripMenuItem.PerformClick()
            Assert.False(form.ViewTrace1ToolStripMenuItem.Checked)
            Assert.Equal(0, CountPixels(form.TracePictureBox.Image, pink))
            form.ViewTrace1ToolStripMenuItem.PerformClick()
            Assert.True(CountPixels(form.TracePictureBox.Image, pink) > 300)
        Finally
            Close(form)
        End Try
        Assert.Empty(Bench.Shown)
    End Sub

    <Fact>
    Public Sub PictureSavesNormalAndToner()
        Dim form As ReadTraceForm = Open()
        Dim pictures As New List(Of Bitmap)
        Try
            SingleSweep(form)
            For Each toner As Boolean In {False, True}
                Bench.Answer(Function(f)
                                 If TypeOf f IsNot SaveTypeForm Then Return False
                                 CType(f, SaveTypeForm).SaveTonerRadioButton.Checked = toner
                                 CType(f, SaveTypeForm).NormalRadioButton.Checked = Not toner
                                 CType(f, SaveTypeForm).SelectSaveOkButton.PerformClick()
                                 Return True
                             End Function)
                Dim file As String = Bench.SaveTo(form.SaveFileDialog1, toner & ".png")
                form.SaveToolStripButton.PerformClick()
                pictures.Add(New Bitmap(file))
            Next
            ' The dialog of the next start opens on the saved choice, and OK keeps it.
            MyProject.Forms.SaveTypeForm = Nothing
            Bench.Answer(Function(f)
                             If TypeOf f IsNot SaveTypeForm Then Return False
                             CType(f, SaveTypeForm).SelectSaveOkButton.PerformClick()
                             Return True
                         End Function)
            Dim saved As String = Bench.SaveTo(form.SaveFileDialog1, "saved.png")
            form.SaveToolStripButton.PerformClick()
            pictures.Add(New Bitmap(saved))
        Finally
            Close(form)
        End Try
        Dim normal As Bitmap = pictures(0), tonerbm As Bitmap = pictures(1)
        Assert.Equal(normal.Size, tonerbm.Size)
        ' The trace (yellow) on the panel background; in toner the trace is inverted (blue) and the
        ' background white.
        Assert.True(CountPixels(normal, Color.FromArgb(255, 255, 0)) > 300)
        Assert.True(CountPixels(normal, Color.FromArgb(74, 84, 86)) > 10000)
        Assert.True(CountPixels(tonerbm, Color.FromArgb(0, 0, 255)) > 300)
        Assert.Equal(0, CountPixels(tonerbm, Color.FromArgb(74, 84, 86)))
        Assert.Equal(0, CountPixels(tonerbm, Color.FromArgb(181, 171, 169)))
        Assert.Equal(0, CountPixels(pictures(2), Color.FromArgb(74, 84, 86)))
        Assert.Empty(Bench.Shown)
    End Sub

#End Region

#Region "Rules and error paths"

    <Fact>
    Public Sub SortChoiceReordersStoppedTable()
        Dim form As ReadTraceForm = Open()
        Try
            form.PeakTableToolStripButton.PerformClick()
            SingleSweep(form)
            Dim byAmplitude As String() = Rows(form)
            form.SortFreqRadioButton.Checked = True
            Dim freqs As Double() = Rows(form).Select(Function(r) CDbl(r.Split(" "c)(0))).ToArray()
            Assert.Equal(freqs.OrderBy(Function(f) f), freqs)
            Assert.Equal(byAmplitude.OrderBy(Function(r) r), Rows(form).OrderBy(Function(r) r))
            form.SortAmpRadioButton.Checked = True
            Assert.Equal(byAmplitude, Rows(form))
        Finally
            Close(form)
        End Try
        Assert.Empty(Bench.Shown)
    End Sub

    <Fact>
    Public Sub NoWarningWithoutMargin()
        Dim form As ReadTraceForm = Open()
        Try
            form.ThresholdCheckBox.Checked = False
            form.PeakTableToolStripButton.PerformClick()
            SingleSweep(form)
            ' Without a margin the warning level is the reference level, 107 dBuV.
            Assert.EndsWith("FAIL", Row(form, 1))
            Assert.Equal("249.950 68.39 70.00 -1.61 71.99 14.40 2.00 20.00", Row(form, 3))
        Finally
            Close(form)
        End Try
        Assert.Empty(Bench.Shown)
        ' With the fail mask on the additional limit alone, the main limit's margin still sets the
        ' warning level: 70 - 6 dBuV at 500 MHz, above the noise there.
        form = Open()
        Try
            form.AddOtherMenuItem.DropDownItems(0).PerformClick()
            form.AdditionalCheckBox.Checked = True
            form.FailMaskComboBox.SelectedIndex = 1
            form.EditPeakTableToolStripButton.PerformClick()
            form.EditFreq1TextBox.Text = "500"
            SingleSweep(form)
            Assert.DoesNotContain("Warning", Row(form, 1, "Edit"))
        Finally
            Close(form)
        End Try
        Assert.Empty(Bench.Shown)
    End Sub

    <Fact>
    Public Sub MaxHoldKeepsTheHighestOverPasses()
        Dim form As ReadTraceForm = Open({"30,40", "230,40", "230,70", "300,70"})
        Try
            form.MaxHoldRadioButton.Checked = True
            form.EditPeakTableToolStripButton.PerformClick()
            ' Rows 1-19 on the noise of band 30-230 MHz, row 20 in band 230-300 MHz.
            Dim noise As Integer() = {35, 40, 50, 60, 70, 80, 90, 110, 120, 130, 140, 150, 160, 170, 180, 190, 200, 210, 220}
            For i As Integer = 1 To 19
                Text(form, "EditFreq" & i & "TextBox") = CStr(noise(i - 1))
            Next
            form.EditFreq20TextBox.Text = "260"
            form.StartToolStripButton.PerformClick()
            Assert.True(Bench.WaitUntil(Function() form.EditReadLevel20Label.Text <> "--", 20000))
            Dim firstPass As Double() = Rows(form, "Edit").Take(19).Select(Function(r) CDbl(r.Split(" "c)(0))).ToArray()
            Assert.True(Bench.WaitUntil(Function() Not Rows(form, "Edit").Take(19).Select(Function(r) CDbl(r.Split(" "c)(0))).SequenceEqual(firstPass), 20000))
            Dim secondPass As Double() = Rows(form, "Edit").Take(19).Select(Function(r) CDbl(r.Split(" "c)(0))).ToArray()
            Assert.All(Enumerable.Range(0, 19), Sub(i) Assert.True(secondPass(i) >= firstPass(i)))
        Finally
            Close(form)
        End Try
        Assert.Empty(Bench.Shown)
    End Sub

    <Fact>
    Public Sub LostInstrumentStopsTheSweep()
        Dim form As ReadTraceForm = Open()
        Try
            form.PeakTableToolStripButton.PerformClick()
            form.StartToolStripButton.PerformClick()
            Assert.True(Bench.WaitUntil(Function() Text(form, "Peak1FreqLabel") <> "--"))
            Bench.StopInstrument()
            Assert.True(Bench.WaitUntil(Function() form.StartToolStripButton.Enabled, 20000))
            Assert.False(form.StopToolStripButton.Enabled)
            Assert.Equal(1, Bench.Shown.Count)
            Assert.Contains("VI_ERROR_CONN_LOST", Bench.Shown(0))
        Finally
            Bench.Shown.Clear()
            Close(form)
        End Try
        ' Without the instrument the sweep doesn't start, and the window is ready for another try.
        form = Open()
        Try
            Bench.StopInstrument()
            form.StartToolStripButton.PerformClick()
            Assert.True(form.StartToolStripButton.Enabled AndAlso form.ProbeFactorDataGridView.Enabled)
            Assert.Equal(1, Bench.Shown.Count)
            Assert.StartsWith("VI_ERROR_RSRC_NFOUND", Bench.Shown(0))
        Finally
            Bench.Shown.Clear()
            Close(form)
        End Try
    End Sub

#End Region

End Class
