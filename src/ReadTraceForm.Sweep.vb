Imports System.IO
Imports System.Globalization
Imports NationalInstruments.VisaNS

''' <summary>
''' Sweep, peak tables, view traces and picture saving of the EMI pre-test window.
''' A sweep walks the bands of the limit line: LimitLineValue(2k) and LimitLineValue(2k + 1) bound
''' band k (MHz) and LimitLineRBW(k) is its RBW. SetFreqValue puts the instrument on one band and
''' Timer1 reads that band's trace once the returned wait is over.
''' </summary>
Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

#Region "Sweep state"

    ''' <summary>
    ''' dBuV level compared with the typed reference level and the limit maximum in ReadParameter:
    ''' below it the instrument's own preamp range is in use.
    ''' </summary>
    Private Const PREAMPVALUE_ONOFF As Double = 10

    ''' <summary>
    ''' Number of bands read in the current pass, which is also the band Timer1 stores next.
    ''' ReadParameter resets it to 0.
    ''' </summary>
    Private TraReadCounter As Integer

    ''' <summary>Total sweep time in ms, summed by ReadParameter over the SetFreqValue waits.</summary>
    Private ShowSweepTime As Double

    ''' <summary>
    ''' Measure time in ms for one sweep at the RBW ReadParameter read back: 9 kHz 6364, 120 kHz
    ''' 84853, others 141. SetFreqValue uses it when the instrument reports no sweep time.
    ''' </summary>
    Private sweeptime_rbw As Double

    ''' <summary>
    ''' Band the instrument was last set to by SetFreqValue, -1 when none, with the start and stop
    ''' (MHz) actually sent.
    ''' </summary>
    Private SweepBandIndex As Integer = -1
    Private SweepBandStart As Double
    Private SweepBandStop As Double

    ''' <summary>Names of the ten information items under each View Trace menu item.</summary>
    Private ReadOnly ViewTraceInfoName As String() = {"Data", "Ref", "Att", "Scale", "Start Freq", "Stop Freq", "RBW", "VBW", "Span", "Sweep"}

#End Region

#Region "Instrument I/O"

    ''' <summary>
    ''' Writes a command (selectcase False) or queries it (True) on the session of the selected
    ''' transport, ended with LF for TCPIP and CR LF otherwise, as ReadParameter does. Errors are
    ''' thrown to the caller.
    ''' </summary>
    Private Function SweepSendCommand(ByVal commandstring As String, ByVal selectcase As Boolean) As String
        Dim session As MessageBasedSession = mbSession
        If ComPortRadioButton.Checked Then session = spSession
        If TCPIPRadioButton.Checked Then commandstring = commandstring + ControlChars.Lf Else commandstring = commandstring + ControlChars.CrLf
        If selectcase Then Return session.Query(commandstring)
        session.Write(commandstring)
        Return ""
    End Function

    ''' <summary>
    ''' Reads trace 1 with ":pixel? trac1" into level(0..600) as GetTrace decodes it: each sample,
    ''' two bytes high first, / 100 - 58 is the row below RefLevel, ScaleValue dB per 45 rows.
    ''' </summary>
    Private Function ReadSweepTrace(ByVal level() As Double)
        Dim buffer() As Byte
        SweepSendCommand(":pixel? trac1", False)
        If ComPortRadioButton.Checked Then buffer = spSession.ReadByteArray() Else buffer = mbSession.ReadByteArray()
        For j As Integer = 0 To 600
            level(j) = RefLevel - ((buffer(j * 2) * 256 + buffer(j * 2 + 1)) / 100 - 58) / 45 * ScaleValue
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets the instrument to band counter of the limit line (held to the last band): start and
    ''' stop within freqstart..freqstop (MHz), and RBW as ReadParameter sends it. Returns the wait
    ''' in ms before the band's trace can be read: the sweep time the instrument reports
    ''' (sweeptime_rbw if none) plus READDELAYTIME, plus MAXHOLDDELAYTIME in max hold.
    ''' </summary>
    Public Function SetFreqValue(ByVal freqstart As Double, ByVal freqstop As Double, ByVal counter As Integer) As Integer
        Dim sweepms As Double
        If counter > LimitLineCounter \ 2 - 1 Then counter = LimitLineCounter \ 2 - 1
        SweepBandStart = Math.Max(freqstart, LimitLineValue(counter * 2).freq)
        SweepBandStop = Math.Min(freqstop, LimitLineValue(counter * 2 + 1).freq)

        SweepSendCommand(":FREQ:STAR " + SweepBandStart.ToString(CultureInfo.InvariantCulture) + "MHz", False)     'SET START FREQUENCY
        SweepSendCommand(":FREQ:STOP " + SweepBandStop.ToString(CultureInfo.InvariantCulture) + "MHz", False)      'SET STOP FREQUENCY
        If LimitLineRBW(counter) = "1MHz" Then
            SweepSendCommand(":BAND " + LimitLineRBW(counter), False)                                    'SET RBW
        Else
            SweepSendCommand(":EMIF:STAT ON", False)
            SweepSendCommand(":EMIF:BAND " + LimitLineRBW(counter), False)                               'SET RBW
        End If
        RBWLabel.Text = LimitLineRBW(counter)
        SweepBandIndex = counter

        sweepms = Val(SweepSendCommand(":SWEep:TIME?", True)) * 1000                                    'QUERY Sweep time
        If sweepms <= 0 Then sweepms = sweeptime_rbw
        If MaxHoldRadioButton.Checked Then
            ' The held trace belongs to the previous band, so the hold is restarted.
            SweepSendCommand(":DISP:TRAC1:MODE WRIT", False)
            SweepSendCommand(":DISP:TRAC1:MODE MAXH", False)
            Return CInt(sweepms) + READDELAYTIME + MAXHOLDDELAYTIME
        End If
        Return CInt(sweepms) + READDELAYTIME
    End Function

#End Region

#Region "Sweep"

    ''' <summary>
    ''' Reads the band the instrument was set to, corrects it with the probe factor, cable loss and
    ''' preamp factor tables, keeps the max hold, redraws, then sets the next band. After the last
    ''' band a single sweep stops, a continuous one starts the next pass.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim band As Integer = TraReadCounter
        Dim value As Double
        Dim level(600) As Double

        ' The timer stays off while the instrument is read, so ticks never overlap.
        Timer1.Enabled = False
        Try
            ' ReadParameter's last SetFreqValue call sets another band than the one due, so the due
            ' band is set first and read on the next tick.
            If SweepBandIndex = band Then
                ReadSweepTrace(level)
                ProbeFactorDataGridTraceData(SweepBandStart, SweepBandStop, band)
                CableLossDataGridViewTraceData(SweepBandStart, SweepBandStop, band)
                PreampFactorDataGridViewTraceData(SweepBandStart, SweepBandStop, band)
                For j As Integer = 0 To 600
                    ' Level (dBuV/m) = read level + probe factor + cable loss - preamp gain.
                    value = level(j) + ProbeFactorTraValue(band, j) + CableLossTraValue(band, j) - PreampFactorTraValue(band, j)
                    ' TraMaxDataValue starts at -110 when a sweep is started.
                    If MaxHoldRadioButton.Checked Then value = Math.Max(value, TraMaxDataValue(band, j))
                    TraMaxDataValue(band, j) = value
                    TraDataValue(band, j) = value
                    LastTraDataValue(band, j) = value
                    preTraDataValue(band, j) = value
                Next
                LastTraDataFreqValue(band * 2) = SweepBandStart
                LastTraDataFreqValue(band * 2 + 1) = SweepBandStop
                TraReadCounter = TraReadCounter + 1
                If TraReadCounter > LastTraReadCounter Then LastTraReadCounter = TraReadCounter
                DrawSweepTrace()

                If TraReadCounter >= LimitLineCounter \ 2 Then
                    ' One pass over every band is complete.
                    TraReadCounter = 0
                    If SingleSweep = True Then
                        SingleSweep = False
                        StopSweep()
                        Exit Sub
                    End If
                End If
            End If
            Timer1.Interval = SetFreqValue(FreqStartSetValue, FreqStopSetValue, TraReadCounter)
            Timer1.Enabled = True
        Catch ex As Exception
            SingleSweep = False
            StopSweep()
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Single Sweep: starts like Start, then stops after one pass over the bands. Timer1 cannot
    ''' tick before this handler returns, so the flag is set in time.
    ''' </summary>
    Private Sub PictureToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureToolStripButton.Click
        StartToolStripButton_Click(sender, e)
        SingleSweep = Timer1.Enabled
    End Sub

    ''' <summary>
    ''' Column (0..600 inside the grid) of a frequency in MHz on the log grid of
    ''' FreqStartSetValue..FreqStopSetValue; may fall outside the grid.
    ''' </summary>
    Private Function SweepFreqColumn(ByVal freqMHz As Double) As Double
        Return Math.Log10(freqMHz / FreqStartSetValue) / (Math.Log10(FreqStopSetValue / FreqStartSetValue) / 600)
    End Function

    ''' <summary>
    ''' Row (0..450) of a level: 45 rows per ScaleValue dB below RefLevel. Before any sweep the
    ''' reference level and scale boxes are used.
    ''' </summary>
    Private Function SweepLevelRow(ByVal level As Double) As Integer
        Dim row As Double
        If ScaleValue > 0 Then
            row = (RefLevel - level) * 45 / ScaleValue
        Else
            row = (Val(ReflevelTextBox.Text) - level) * 45 / Val(ScaleComboBox.Text)
        End If
        Return CInt(Int(Math.Min(450, Math.Max(0, row))))
    End Function

    ''' <summary>
    ''' Redraws the trace picture from the data in hand, without reloading the limit file: grid,
    ''' swept trace, view traces, limit lines, then the peak table that is open. rawBmp gets the
    ''' same layers over the plain grid for the report.
    ''' </summary>
    Public Function DrawSweepTrace()
        Dim tempBmp As Bitmap
        Dim gbmp As Graphics

        tempBmp = ShowLogGrid(My.Resources.Resources.mainpb_log, FreqStartSetValue, FreqStopSetValue)
        rawBmp = ShowLogGrid(My.Resources.Resources.mainpb_log_nobg, FreqStartSetValue, FreqStopSetValue)
        gbmp = Graphics.FromImage(tempBmp)
        rawGbmp = Graphics.FromImage(rawBmp)

        DrawLastTraceDataView(gbmp)
        DrawLastTraceDataView(rawGbmp)
        DrawTraceView(gbmp)
        DrawTraceView(rawGbmp)

        DrawLimitLine(gbmp)
        DrawLimitLine(rawGbmp)
        If AdditionalCheckBox.Checked Then
            DrawAdditionalLimitLine(gbmp)
            DrawAdditionalLimitLine(rawGbmp)
        End If

        If PeakTableToolStripButton.Checked Then
            LogPeakSearch(TraDataValue, LastTraReadCounter - 1, RBWValue, gbmp)
        ElseIf EditPeakTableToolStripButton.Checked Then
            EditPeakSearch(TraDataValue, RBWValue, FreqStartValue, FreqSpanValue, gbmp, LastTraReadCounter)
        End If

        gbmp.Dispose()
        TracePictureBox.Image = tempBmp
        TracePictureBox.Refresh()
        Return Nothing
    End Function

#End Region

#Region "Peak tables"

    ''' <summary>
    ''' True when, walking from index start in direction stepdir, band k falls 3 dB below v before
    ''' any point above v. Reaching the end of the band counts as a fall, as in WidePeakSearch.
    ''' </summary>
    Private Function PeakSideFalls(ByVal TraceValue(,) As Double, ByVal k As Integer, ByVal start As Integer, ByVal stepdir As Integer, ByVal v As Double) As Boolean
        Dim jj As Integer = start + stepdir
        Do While jj >= 0 AndAlso jj <= 600
            If TraceValue(k, jj) > v Then Return False
            If v - TraceValue(k, jj) >= 3 Then Return True
            jj = jj + stepdir
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Finds the qualified peaks of bands 0..counter (601 points each) into LogPeak_Table_Freq (MHz)
    ''' and LogPeak_Table_Amp. As in WidePeakSearch a peak is a point or plateau higher than both
    ''' neighbours that falls 3 dB on each side, above half the RBW (Hz); it must also be above the
    ''' bottom of the screen. Returns the count.
    ''' </summary>
    Private Function FindTracePeaks(ByVal TraceValue(,) As Double, ByVal counter As Integer, ByVal rbwval As Double) As Integer
        Dim n As Integer = 0
        Dim a, b As Integer
        Dim v, f As Double

        For k As Integer = 0 To counter
            a = 0
            Do While a <= 600
                ' a..b is a run of equal points.
                b = a
                Do While b < 600 AndAlso TraceValue(k, b + 1) = TraceValue(k, a)
                    b = b + 1
                Loop
                v = TraceValue(k, a)
                If (a = 0 OrElse TraceValue(k, a - 1) < v) AndAlso (b = 600 OrElse TraceValue(k, b + 1) < v) AndAlso v > RefLevel - 10 * ScaleValue _
                   AndAlso PeakSideFalls(TraceValue, k, a, -1, v) AndAlso PeakSideFalls(TraceValue, k, b, 1, v) Then
                    f = LimitLineValue(k * 2).freq + (LimitLineValue(k * 2 + 1).freq - LimitLineValue(k * 2).freq) / 600 * ((a + b) \ 2)
                    If f * 1000000.0 > rbwval / 2 Then
                        LogPeak_Table_Freq(n) = f
                        LogPeak_Table_Amp(n) = v
                        n = n + 1
                    End If
                End If
                a = b + 1
            Loop
        Next
        Return n
    End Function

    ''' <summary>
    ''' A factor text from the *Approximation functions as a number, 0 for "--".
    ''' </summary>
    Private Function FactorValue(ByVal factortext As String) As Double
        If IsNumeric(factortext) Then Return CDbl(factortext)
        Return 0
    End Function

    Private Function FactorText(ByVal factorvalue As String) As String
        If IsNumeric(factorvalue) Then Return CDbl(factorvalue).ToString("0.00")
        Return "--"
    End Function

    ''' <summary>
    ''' Fills one peak table row, freqMHz Nothing for a row without data. names holds the controls
    ''' of the row in this order: level, limit, over limit, read level, probe, cable, preamp, fail,
    ''' warning. Level is the corrected level; the read level is the level less probe factor and
    ''' cable loss, plus preamp gain. Fail shows over the limit, Warning over the warning level that
    ''' LimitlineApproximation gives. PeakNPictureBox marks the level, in the trace picture's
    ''' coordinates as the manual marker code places it.
    ''' </summary>
    Private Function FillPeakRow(ByVal index As Integer, ByVal names() As String, ByVal freqMHz As Object, ByVal level As Double)
        Dim row() As Control = names.Select(Function(n) Me.Controls.Find(n, True)(0)).ToArray()
        Dim marker As Control = Me.Controls.Find("Peak" & index & "PictureBox", True)(0)
        Dim limittext, probe, cable, preamp As String
        Dim warnvalue, col As Double
        Dim fail As Boolean

        If freqMHz Is Nothing Then
            For n As Integer = 0 To 6
                row(n).Text = "--"
            Next
            row(7).Visible = False
            row(8).Visible = False
            marker.Visible = False
            Return Nothing
        End If

        probe = ProbeFactorDataGridViewApproximation(freqMHz)
        cable = CableLossDataGridViewApproximation(freqMHz)
        preamp = PreampFactorDataGridViewApproximation(freqMHz)
        limittext = LimitlineApproximation(freqMHz, ThresholdNumericUpDown.Value, MarginAddNumericUpDown.Value, warnvalue)
        row(0).Text = level.ToString("0.00")
        row(1).Text = FactorText(limittext)
        row(2).Text = "--"
        If IsNumeric(limittext) Then
            row(2).Text = (level - CDbl(limittext)).ToString("0.00")
            fail = level > CDbl(limittext)
        End If
        row(3).Text = (level - FactorValue(probe) - FactorValue(cable) + FactorValue(preamp)).ToString("0.00")
        row(4).Text = FactorText(probe)
        row(5).Text = FactorText(cable)
        row(6).Text = FactorText(preamp)
        row(7).Visible = fail
        row(8).Visible = IsNumeric(limittext) AndAlso Not fail AndAlso level > warnvalue
        col = SweepFreqColumn(freqMHz)
        marker.Location = New Point(CInt(col), SweepLevelRow(level))
        marker.Visible = col >= 0 AndAlso col <= 600
        Return Nothing
    End Function

    ''' <summary>
    ''' Automatic peak table. Finds the peaks of bands 0..counter of TraceValue, keeps the
    ''' PEAK_COUNTER highest, orders them by falling amplitude or, with SortFreqRadioButton, by
    ''' rising frequency, and fills the rows. Unused rows show "--".
    ''' </summary>
    Public Function LogPeakSearch(ByVal TraceValue(,) As Double, ByVal counter As Integer, ByVal rbwval As Double, ByRef gbmp As Graphics)
        Dim order() As Integer = Enumerable.Range(0, FindTracePeaks(TraceValue, counter, rbwval)).OrderByDescending(Function(k) LogPeak_Table_Amp(k)).Take(PEAK_COUNTER).ToArray()
        If SortFreqRadioButton.Checked Then order = order.OrderBy(Function(k) LogPeak_Table_Freq(k)).ToArray()

        For i As Integer = 1 To PEAK_COUNTER
            Dim names() As String = {"Peak" & i & "AmpLabel", "Limit" & i & "Label", "Over" & i & "Label", "ReadPeak" & i & "AmpLabel", _
                                     "ReadPeak" & i & "ProbeLabel", "ReadPeak" & i & "CableLabel", "ReadPeak" & i & "PreampLabel", _
                                     "Fail" & i & "Label", "Warning" & i & "Label"}
            If i <= order.Length Then
                Me.Controls.Find("Peak" & i & "FreqLabel", True)(0).Text = LogPeak_Table_Freq(order(i - 1)).ToString("0.000")
                FillPeakRow(i, names, LogPeak_Table_Freq(order(i - 1)), LogPeak_Table_Amp(order(i - 1)))
            Else
                Me.Controls.Find("Peak" & i & "FreqLabel", True)(0).Text = "--"
                FillPeakRow(i, names, Nothing, 0)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Manual peak table. For every EditFreqN box holding a frequency (MHz) inside one of the
    ''' first counter bands, the row gets the level of the nearest of the band's 601 points. Rows
    ''' without a frequency or trace show "--".
    ''' </summary>
    Public Function EditPeakSearch(ByVal TraceValue(,) As Double, ByVal rbwval As Double, ByVal FreqStart As Double, ByVal FreqSpan As Double, ByRef gbmp As Graphics, ByVal counter As Integer)
        Dim freq As String
        Dim fstart, fstop As Double

        For i As Integer = 1 To PEAK_COUNTER
            Dim names() As String = {"EditReadLevel" & i & "Label", "EditLimit" & i & "Label", "EditOver" & i & "Label", "EditReadAmp" & i & "Label", _
                                     "EditReadPeak" & i & "ProbeLabel", "EditReadPeak" & i & "CableLabel", "EditReadPeak" & i & "PreampLabel", _
                                     "EditFail" & i & "Label", "EditWarning" & i & "Label"}
            freq = Me.Controls.Find("EditFreq" & i & "TextBox", True)(0).Text
            FillPeakRow(i, names, Nothing, 0)
            For k As Integer = 0 To counter - 1
                fstart = LimitLineValue(k * 2).freq
                fstop = LimitLineValue(k * 2 + 1).freq
                If IsNumeric(freq) AndAlso fstart <= Val(freq) AndAlso Val(freq) <= fstop Then
                    FillPeakRow(i, names, Val(freq), TraceValue(k, CInt((Val(freq) - fstart) / (fstop - fstart) * 600)))
                    Exit For
                End If
            Next
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' A new sort order re-sorts a stopped automatic table at once; a running sweep re-sorts on
    ''' its next read.
    ''' </summary>
    Private Sub SortPeakTableRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortAmpRadioButton.CheckedChanged, SortFreqRadioButton.CheckedChanged
        If sender.Checked = True AndAlso PeakTableToolStripButton.Checked AndAlso LastTraReadCounter > 0 AndAlso Timer1.Enabled = False Then
            DrawSweepTrace()
        End If
    End Sub

#End Region

#Region "View traces"

    ''' <summary>
    ''' Draws every loaded and checked view trace in the colour of its View Trace menu item, each
    ''' band's points joined on the log grid of FreqStartSetValue..FreqStopSetValue. Points out of
    ''' the grid are left out.
    ''' </summary>
    Public Function DrawTraceView(ByRef gbmp As Graphics)
        Dim x, prex As Double
        Dim y, prey As Integer

        For slot As Integer = 0 To 9
            If ViewTraceToolStripMenuItemFlag(slot) AndAlso ViewTraceToolStripMenuItemCheckedFlag(slot) Then
                Using tracepen As New Pen(ToolStripDropDownButton1.DropDownItems(slot).ForeColor, 1)
                    prex = -1
                    For b As Integer = 0 To ViewTraCount(slot) - 1
                        For j As Integer = 0 To 600
                            x = SweepFreqColumn(ViewTraFreqValue(slot, b, j))
                            y = SweepLevelRow(ViewTraAmpValue(slot, b, j))
                            If x < 0 OrElse x > 600 Then
                                x = -1
                            ElseIf prex >= 0 Then
                                gbmp.DrawLine(tracepen, CInt(prex) + MAIN_SHIFT_X, prey + MAIN_SHIFT_Y, CInt(x) + MAIN_SHIFT_X, y + MAIN_SHIFT_Y)
                            End If
                            prex = x
                            prey = y
                        Next
                    Next
                End Using
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Saves the last sweep as a view trace CSV: "Name,value" lines for the ten View Trace
    ''' information items, then per band a "Band,index,start,stop" line and 601 "frequency,level"
    ''' lines (MHz, dBuV/m), numbers in invariant format.
    ''' </summary>
    Private Sub ViewTraceSaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewTraceSaveToolStripButton.Click
        Dim writer As StreamWriter
        Dim freq As Double

        Try
            If SaveViewTraceFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso SaveViewTraceFileDialog.FileName <> "" Then
                writer = My.Computer.FileSystem.OpenTextFileWriter(SaveViewTraceFileDialog.FileName, False, System.Text.Encoding.ASCII)
                writer.WriteLine("Data," & Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture))
                writer.WriteLine("Ref," & RefValueLabel.Text)
                writer.WriteLine("Att," & AttLabel.Text & " dB")
                writer.WriteLine("Scale," & ScaleLabel.Text & " dB/")
                writer.WriteLine("Start Freq," & FreqStartSetValue.ToString(CultureInfo.InvariantCulture) & " MHz")
                writer.WriteLine("Stop Freq," & FreqStopSetValue.ToString(CultureInfo.InvariantCulture) & " MHz")
                writer.WriteLine("RBW," & String.Join(" / ", LimitLineRBW, 0, LastTraReadCounter))
                writer.WriteLine("VBW," & VBWLabel.Text)
                writer.WriteLine("Span," & SpanFreqLabel.Text)
                writer.WriteLine("Sweep," & SweepLabel.Text)
                writer.WriteLine("Frequency(MHz),Amplitude(dBuV/m)")
                For i As Integer = 0 To LastTraReadCounter - 1
                    writer.WriteLine("Band," & i & "," & LastTraDataFreqValue(i * 2).ToString(CultureInfo.InvariantCulture) & "," & LastTraDataFreqValue(i * 2 + 1).ToString(CultureInfo.InvariantCulture))
                    For j As Integer = 0 To 600
                        freq = (LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * j + LastTraDataFreqValue(i * 2)
                        writer.WriteLine(freq.ToString("0.######", CultureInfo.InvariantCulture) & "," & LastTraDataValue(i, j).ToString("0.00", CultureInfo.InvariantCulture))
                    Next
                Next
                writer.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Trace N (Open file to View Trace): loads a view trace CSV written by
    ''' ViewTraceSaveToolStripButton into slot N, each "Band" line starting a band of up to 601
    ''' points, shows and checks View Trace N with the file's information, and redraws.
    ''' </summary>
    Private Sub TraceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trace1ToolStripMenuItem.Click, Trace2ToolStripMenuItem.Click, Trace3ToolStripMenuItem.Click, Trace4ToolStripMenuItem.Click, Trace5ToolStripMenuItem.Click, Trace6ToolStripMenuItem.Click, Trace7ToolStripMenuItem.Click, Trace8ToolStripMenuItem.Click, Trace9ToolStripMenuItem.Click, Trace10ToolStripMenuItem.Click
        Dim slot As Integer = ToolStripDropDownButton2.DropDownItems.IndexOf(sender)
        Dim viewitem As ToolStripMenuItem = ToolStripDropDownButton1.DropDownItems(slot)
        Dim parts() As String
        Dim band As Integer = -1
        Dim point As Integer

        Try
            If OpenViewTraceFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso OpenViewTraceFileDialog.FileName <> "" Then
                For Each line As String In File.ReadAllLines(OpenViewTraceFileDialog.FileName)
                    parts = Split(line, ",")
                    If parts(0) = "Band" Then
                        band = band + 1
                        point = 0
                    ElseIf band >= 0 AndAlso point <= 600 AndAlso IsNumeric(parts(0)) Then
                        ViewTraFreqValue(slot, band, point) = Val(parts(0))
                        ViewTraAmpValue(slot, band, point) = Val(parts(1))
                        point = point + 1
                    ElseIf Array.IndexOf(ViewTraceInfoName, parts(0)) >= 0 Then
                        viewitem.DropDownItems(Array.IndexOf(ViewTraceInfoName, parts(0))).Text = parts(0) & ": " & Mid(line, Len(parts(0)) + 2)
                    End If
                Next
                ViewTraCount(slot) = band + 1
                ViewTraceToolStripMenuItemFlag(slot) = band >= 0
                ViewTraceToolStripMenuItemCheckedFlag(slot) = band >= 0
                If band < 0 Then
                    MessageBox.Show("File format error!!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    viewitem.Visible = True
                    viewitem.Enabled = True
                    viewitem.Checked = True
                    viewitem.ToolTipText = OpenViewTraceFileDialog.FileName
                End If
                DrawSweepTrace()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' View Trace N shows or hides view trace N. The items check on click, but Mono does not do it
    ''' for an item with a drop-down, so an item still showing the state before the click is
    ''' toggled here.
    ''' </summary>
    Private Sub ViewTraceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewTrace1ToolStripMenuItem.Click, ViewTrace2ToolStripMenuItem.Click, ViewTrace3ToolStripMenuItem.Click, ViewTrace4ToolStripMenuItem.Click, ViewTrace5ToolStripMenuItem.Click, ViewTrace6ToolStripMenuItem.Click, ViewTrace7ToolStripMenuItem.Click, ViewTrace8ToolStripMenuItem.Click, ViewTrace9ToolStripMenuItem.Click, ViewTrace10ToolStripMenuItem.Click
        Dim slot As Integer = ToolStripDropDownButton1.DropDownItems.IndexOf(sender)
        If sender.Checked = ViewTraceToolStripMenuItemCheckedFlag(slot) Then sender.Checked = Not sender.Checked
        ViewTraceToolStripMenuItemCheckedFlag(slot) = sender.Checked
        DrawSweepTrace()
    End Sub

#End Region

#Region "Picture"

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        SaveBitMap()
    End Sub

    ''' <summary>
    ''' Saves the trace panel as PNG, as GetTrace does: taken before the dialogs open, with
    ''' SaveTypeForm's "save toner" choice the colours inverted and the inverted panel colour
    ''' (74,84,86) turned white. Mono's DrawToBitmap paints a control without its children, so
    ''' under Mono the panel is copied from the screen.
    ''' </summary>
    Public Function SaveBitMap()
        Dim bm As New Bitmap(SplitContainer1.SplitterDistance - 1, SplitContainer1.Panel1.Height)
        Dim newcolor As Color

        Me.Refresh()
        If Type.GetType("Mono.Runtime") Is Nothing Then
            SplitContainer1.Panel1.DrawToBitmap(bm, New Rectangle(0, 0, bm.Width, bm.Height))
        Else
            ' Lets every child finish painting before the screen is read.
            Application.DoEvents()
            Graphics.FromImage(bm).CopyFromScreen(SplitContainer1.Panel1.PointToScreen(Point.Empty), Point.Empty, bm.Size)
        End If
        SaveTypeForm.ShowDialog()
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso SaveFileDialog1.FileName <> "" Then
            If SaveTypeForm.SaveTonerRadioButton.Checked = True Then
                For x As Integer = 0 To bm.Width - 1
                    For y As Integer = 0 To bm.Height - 1
                        newcolor = Color.FromArgb(255 - bm.GetPixel(x, y).R, 255 - bm.GetPixel(x, y).G, 255 - bm.GetPixel(x, y).B)
                        If newcolor.R = 181 AndAlso newcolor.G = 171 AndAlso newcolor.B = 169 Then newcolor = Color.White
                        bm.SetPixel(x, y, newcolor)
                    Next
                Next
            End If
            bm.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Png)
        End If
        Return Nothing
    End Function

#End Region

End Class
