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
    ''' A ":pixel?" sample is two bytes, high byte first. Divided by TRACE_PIXEL_DIVISOR and less
    ''' TRACE_PIXEL_OFFSET it gives the row below the reference level, 45 rows per division.
    ''' </summary>
    Private Const TRACE_PIXEL_DIVISOR As Double = 100.0
    Private Const TRACE_PIXEL_OFFSET As Double = 58

    ''' <summary>
    ''' Number of bands read in the current pass, which is also the band Timer1 stores next.
    ''' ReadParameter resets it to 0.
    ''' </summary>
    Private TraReadCounter As Integer

    ''' <summary>Total sweep time in ms, summed by ReadParameter over the SetFreqValue waits.</summary>
    Private ShowSweepTime As Double

    ''' <summary>
    ''' Measure time in ms for one sweep at the RBW in use: 9 kHz 6364, 120 kHz 84853, others 141.
    ''' SetFreqValue uses it when the instrument does not report a sweep time.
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
    ''' transport. TCPIP ends commands with LF, the other transports with CR LF, as ReadParameter
    ''' does. Errors are thrown to the caller.
    ''' </summary>
    Private Function SweepSendCommand(ByVal commandstring As String, ByVal selectcase As Boolean) As String
        Dim strdata As String = ""
        Dim ending As String = ControlChars.CrLf
        If TCPIPRadioButton.Checked Then ending = ControlChars.Lf
        If ComPortRadioButton.Checked Then
            If selectcase Then
                strdata = spSession.Query(commandstring + ending)
            Else
                spSession.Write(commandstring + ending)
            End If
        ElseIf TCPIPRadioButton.Checked OrElse USBRadioButton.Checked OrElse GPIBRadioButton.Checked OrElse WirelessRadioButton.Checked Then
            If selectcase Then
                strdata = mbSession.Query(commandstring + ending)
            Else
                mbSession.Write(commandstring + ending)
            End If
        Else
            Throw New InvalidOperationException("No connection type is selected.")
        End If
        Return strdata
    End Function

    ''' <summary>
    ''' Sends a query and returns the raw reply bytes, terminator included.
    ''' </summary>
    Private Function SweepReadByteArray(ByVal commandstring As String) As Byte()
        Dim ending As String = ControlChars.CrLf
        If TCPIPRadioButton.Checked Then ending = ControlChars.Lf
        If ComPortRadioButton.Checked Then
            spSession.Write(commandstring + ending)
            Return spSession.ReadByteArray()
        ElseIf TCPIPRadioButton.Checked OrElse USBRadioButton.Checked OrElse GPIBRadioButton.Checked OrElse WirelessRadioButton.Checked Then
            mbSession.Write(commandstring + ending)
            Return mbSession.ReadByteArray()
        End If
        Throw New InvalidOperationException("No connection type is selected.")
    End Function

    ''' <summary>
    ''' Reads trace 1 with ":pixel? trac1" into level(0..600), in the reference-level unit (dBuV).
    ''' Each sample is (high * 256 + low) / 100 - 58 rows below RefLevel, ScaleValue dB per 45
    ''' rows, as GetTrace decodes it. A reply shorter than 601 samples throws.
    ''' </summary>
    Private Function ReadSweepTrace(ByVal level() As Double)
        Dim buffer() As Byte = SweepReadByteArray(":pixel? trac1")
        Dim j As Integer
        Dim pixel As Double
        If buffer Is Nothing OrElse buffer.Length < 1202 Then
            Throw New IOException("Trace read error: " & If(buffer Is Nothing, 0, buffer.Length) & " bytes received, 1202 expected.")
        End If
        For j = 0 To 600
            pixel = (CInt(buffer(j * 2)) * 256 + CInt(buffer(j * 2 + 1))) / TRACE_PIXEL_DIVISOR - TRACE_PIXEL_OFFSET
            level(j) = RefLevel - (pixel / 45) * ScaleValue
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' RBW text such as "9kHz", "120kHz", "1MHz" or "200Hz" in Hz; 0 when it cannot be read.
    ''' </summary>
    Private Function RBWTextToHz(ByVal rbwtext As String) As Double
        Dim s As String = LCase(Trim(rbwtext))
        Dim factor As Double = 1
        Dim value As Double
        If s.EndsWith("ghz") Then
            factor = 1000000000.0
            s = s.Substring(0, s.Length - 3)
        ElseIf s.EndsWith("mhz") Then
            factor = 1000000.0
            s = s.Substring(0, s.Length - 3)
        ElseIf s.EndsWith("khz") Then
            factor = 1000.0
            s = s.Substring(0, s.Length - 3)
        ElseIf s.EndsWith("hz") Then
            s = s.Substring(0, s.Length - 2)
        End If
        If Double.TryParse(Trim(s), NumberStyles.Float, CultureInfo.InvariantCulture, value) Then
            Return value * factor
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Sets the instrument to band counter of the limit line: start, stop and RBW, limited to
    ''' freqstart..freqstop (MHz) when those fall inside the band. counter is held to the bands
    ''' that exist. Returns the wait in ms before the band's trace can be read: the sweep time the
    ''' instrument reports (sweeptime_rbw if it reports none), plus READDELAYTIME, plus
    ''' MAXHOLDDELAYTIME in max hold. Errors are thrown to the caller.
    ''' </summary>
    Public Function SetFreqValue(ByVal freqstart As Double, ByVal freqstop As Double, ByVal counter As Integer) As Integer
        Dim bandcount As Integer = LimitLineCounter \ 2
        Dim bandstart As Double
        Dim bandstop As Double
        Dim rbwtext As String
        Dim rbwhz As Double
        Dim reply As String
        Dim sweepsecond As Double
        Dim sweepms As Double
        Dim waitms As Double

        If bandcount < 1 Then
            Throw New InvalidOperationException("The limit line has no band to sweep.")
        End If
        If counter < 0 Then counter = 0
        If counter > bandcount - 1 Then counter = bandcount - 1

        bandstart = LimitLineValue(counter * 2).freq
        bandstop = LimitLineValue(counter * 2 + 1).freq
        If freqstart > bandstart AndAlso freqstart < bandstop Then bandstart = freqstart
        If freqstop < bandstop AndAlso freqstop > bandstart Then bandstop = freqstop

        SweepSendCommand(":FREQ:STAR " + bandstart.ToString(CultureInfo.InvariantCulture) + "MHz", False)     'SET START FREQUENCY
        SweepSendCommand(":FREQ:STOP " + bandstop.ToString(CultureInfo.InvariantCulture) + "MHz", False)      'SET STOP FREQUENCY

        ' As in ReadParameter, only "1MHz" uses the plain bandwidth command; the other RBWs are EMI
        ' filters.
        rbwtext = Trim(CStr(LimitLineRBW(counter)))
        If rbwtext <> "" Then
            If rbwtext = "1MHz" Then
                SweepSendCommand(":BAND " + rbwtext, False)                                        'SET RBW
            Else
                SweepSendCommand(":EMIF:STAT ON", False)
                SweepSendCommand(":EMIF:BAND " + rbwtext, False)                                   'SET RBW
            End If
        End If

        ' The held trace belongs to the previous band, so the hold is restarted.
        If MaxHoldRadioButton.Checked Then
            SweepSendCommand(":DISP:TRAC1:MODE WRIT", False)
            SweepSendCommand(":DISP:TRAC1:MODE MAXH", False)
        End If

        rbwhz = RBWTextToHz(rbwtext)
        If rbwhz <= 0 Then rbwhz = RBWValue
        If rbwhz = 9000 Then                                                                'Measure time = 6364 ms
            sweeptime_rbw = 6364
        ElseIf rbwhz = 120000 Then                                                          'RBW =120KHZ(Measure time = 84853 ms)
            sweeptime_rbw = 84853
        Else                                                                                'RBW =1MHZ
            sweeptime_rbw = 141
        End If

        reply = SweepSendCommand(":SWEep:TIME?", True)                                     'QUERY Sweep time
        If Double.TryParse(Trim(reply), NumberStyles.Float, CultureInfo.InvariantCulture, sweepsecond) AndAlso sweepsecond > 0 Then
            sweepms = sweepsecond * 1000
        Else
            sweepms = sweeptime_rbw
        End If

        waitms = sweepms + READDELAYTIME
        If MaxHoldRadioButton.Checked Then
            waitms = waitms + MAXHOLDDELAYTIME
        End If
        If waitms < 1 Then waitms = 1
        If waitms > Integer.MaxValue Then waitms = Integer.MaxValue

        SweepBandIndex = counter
        SweepBandStart = bandstart
        SweepBandStop = bandstop
        If rbwhz > 0 Then RBWLabel.Text = FreqUnitChange(rbwhz)

        Return CInt(Math.Ceiling(waitms))
    End Function

#End Region

#Region "Sweep"

    ''' <summary>
    ''' Starts the progress bar again for a wait of waitms.
    ''' </summary>
    Private Function RestartSweepProgress(ByVal waitms As Integer)
        Dim steps As Integer = waitms \ Math.Max(1, Timer4.Interval)
        If steps < SweepProgressBar.Minimum Then steps = SweepProgressBar.Minimum
        SweepProgressBar.Maximum = steps
        SweepProgressBar.Value = SweepProgressBar.Minimum
        Return Nothing
    End Function

    ''' <summary>
    ''' Reads the band the instrument was set to, corrects it with the probe factor, cable loss and
    ''' preamp factor tables, keeps the max hold, redraws, then sets the next band. After the last
    ''' band a single sweep stops, a continuous one starts the next pass.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim bandcount As Integer = LimitLineCounter \ 2
        Dim band As Integer
        Dim j As Integer
        Dim value As Double
        Dim level(600) As Double

        ' The timer stays off while the instrument is read, so ticks never overlap.
        Timer1.Enabled = False
        Try
            If bandcount < 1 Then
                StopSweep()
                Exit Sub
            End If
            If TraReadCounter < 0 OrElse TraReadCounter >= bandcount Then
                TraReadCounter = 0
            End If

            ' ReadParameter's last SetFreqValue call may have set another band than the one due,
            ' so the due band is set first and read on the next tick.
            If SweepBandIndex <> TraReadCounter Then
                Timer1.Interval = SetFreqValue(FreqStartSetValue, FreqStopSetValue, TraReadCounter)
                RestartSweepProgress(Timer1.Interval)
                Timer1.Enabled = True
                Exit Sub
            End If

            band = TraReadCounter
            ReadSweepTrace(level)

            ' Factor tables over this band's 601 points.
            ProbeFactorDataGridTraceData(SweepBandStart, SweepBandStop, band)
            CableLossDataGridViewTraceData(SweepBandStart, SweepBandStop, band)
            PreampFactorDataGridViewTraceData(SweepBandStart, SweepBandStop, band)

            For j = 0 To 600
                ' Level (dBuV/m) = read level + probe factor + cable loss - preamp gain.
                value = level(j) + ProbeFactorTraValue(band, j) + CableLossTraValue(band, j) - PreampFactorTraValue(band, j)
                If MaxHoldRadioButton.Checked Then
                    ' TraMaxDataValue starts at -110 when a sweep is started.
                    If value > TraMaxDataValue(band, j) Then
                        TraMaxDataValue(band, j) = value
                    End If
                    value = TraMaxDataValue(band, j)
                Else
                    TraMaxDataValue(band, j) = value
                End If
                TraDataValue(band, j) = value
                LastTraDataValue(band, j) = value
                preTraDataValue(band, j) = value
            Next
            LastTraDataFreqValue(band * 2) = SweepBandStart
            LastTraDataFreqValue(band * 2 + 1) = SweepBandStop

            TraReadCounter = TraReadCounter + 1
            If TraReadCounter > LastTraReadCounter Then
                LastTraReadCounter = TraReadCounter
            End If

            DrawSweepTrace()

            If TraReadCounter >= bandcount Then
                ' One pass over every band is complete.
                TraReadCounter = 0
                If SingleSweep = True Then
                    SingleSweep = False
                    StopSweep()
                    Exit Sub
                End If
            End If

            ' With a single band the instrument keeps its settings and its hold; the interval
            ' stays as it was.
            If SweepBandIndex <> TraReadCounter Then
                Timer1.Interval = SetFreqValue(FreqStartSetValue, FreqStopSetValue, TraReadCounter)
            End If
            RestartSweepProgress(Timer1.Interval)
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
        SingleSweep = False
        StartToolStripButton_Click(sender, e)
        If Timer1.Enabled = True Then
            SingleSweep = True
        End If
    End Sub

    ''' <summary>
    ''' Column (0..600 inside the grid) of a frequency in MHz on the log grid of
    ''' FreqStartSetValue..FreqStopSetValue; may fall outside the grid.
    ''' </summary>
    Private Function SweepFreqColumn(ByVal freqMHz As Double) As Double
        If freqMHz <= 0 OrElse FreqStartSetValue <= 0 OrElse FreqStopSetValue <= FreqStartSetValue Then
            Return -1
        End If
        Return Math.Log10(freqMHz / FreqStartSetValue) / (Math.Log10(FreqStopSetValue / FreqStartSetValue) / 600)
    End Function

    ''' <summary>
    ''' Row (0..450) of a level: 45 rows per ScaleValue dB below RefLevel. Before any sweep the
    ''' reference level and scale boxes are used.
    ''' </summary>
    Private Function SweepLevelRow(ByVal level As Double) As Integer
        Dim reflevelvalue As Double = RefLevel
        Dim scalevalue2 As Double = ScaleValue
        Dim row As Double
        If scalevalue2 <= 0 Then
            reflevelvalue = Val(ReflevelTextBox.Text)
            scalevalue2 = Val(ScaleComboBox.Text)
        End If
        If scalevalue2 <= 0 Then scalevalue2 = 10
        row = (reflevelvalue - level) * 45 / scalevalue2
        If Double.IsNaN(row) OrElse row < 0 Then row = 0
        If row > 450 Then row = 450
        Return CInt(Int(row))
    End Function

    ''' <summary>
    ''' TraPixelValue(column) gets the highest trace point (smallest row) drawn in each grid column,
    ''' 450 where no trace passes; the manual peak markers are placed on it.
    ''' </summary>
    Private Function FillTracePixelValue()
        Dim i, j, c As Integer
        Dim x1, x2 As Double
        Dim y1, y2 As Integer
        Dim c1, c2 As Integer
        Dim y As Integer
        For c = 0 To 600
            TraPixelValue(c) = 450
        Next
        For i = 0 To LastTraReadCounter - 1
            For j = 1 To 600
                x1 = SweepFreqColumn((LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * (j - 1) + LastTraDataFreqValue(i * 2))
                x2 = SweepFreqColumn((LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * j + LastTraDataFreqValue(i * 2))
                y1 = SweepLevelRow(LastTraDataValue(i, j - 1))
                y2 = SweepLevelRow(LastTraDataValue(i, j))
                If x2 < 0 OrElse x1 > 600 Then Continue For
                c1 = CInt(Math.Max(0, Math.Round(x1)))
                c2 = CInt(Math.Min(600, Math.Round(x2)))
                For c = c1 To c2
                    If x2 - x1 > 0 Then
                        y = CInt(y1 + (y2 - y1) * (Math.Min(Math.Max(c, x1), x2) - x1) / (x2 - x1))
                    Else
                        y = Math.Min(y1, y2)
                    End If
                    If y < TraPixelValue(c) Then TraPixelValue(c) = y
                Next
            Next
        Next
        Return Nothing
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

        FillTracePixelValue()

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
            LogPeakSearch(TraDataValue, LastTraReadCounter - 1, RBWValue, rawGbmp)
        ElseIf EditPeakTableToolStripButton.Checked Then
            EditPeakSearch(TraDataValue, RBWValue, FreqStartValue, FreqSpanValue, gbmp, LastTraReadCounter)
            EditPeakSearch(TraDataValue, RBWValue, FreqStartValue, FreqSpanValue, rawGbmp, LastTraReadCounter)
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
    ''' Finds the qualified peaks of bands 0..counter (601 points each, band k spanning
    ''' LimitLineValue(2k)..LimitLineValue(2k + 1) MHz) into freqs (MHz) and amps. A peak is a
    ''' point or plateau higher than both neighbours that falls 3 dB on each side, above the bottom
    ''' of the screen and above half the RBW (Hz). Returns the count.
    ''' </summary>
    Private Function FindTracePeaks(ByVal TraceValue(,) As Double, ByVal counter As Integer, ByVal rbwval As Double, ByVal freqs() As Double, ByVal amps() As Double) As Integer
        Dim n As Integer = 0
        Dim k, a, b, idx As Integer
        Dim v, f, fstart, fstop As Double
        Dim floor As Double = Double.MinValue

        If ScaleValue > 0 Then floor = RefLevel - 10 * ScaleValue
        If counter > LimitLineCounter \ 2 - 1 Then counter = LimitLineCounter \ 2 - 1
        If counter > UBound(TraceValue, 1) Then counter = UBound(TraceValue, 1)

        For k = 0 To counter
            fstart = LimitLineValue(k * 2).freq
            fstop = LimitLineValue(k * 2 + 1).freq
            a = 0
            Do While a <= 600
                ' a..b is a run of equal points.
                b = a
                Do While b < 600 AndAlso TraceValue(k, b + 1) = TraceValue(k, a)
                    b = b + 1
                Loop
                v = TraceValue(k, a)
                If (a = 0 OrElse TraceValue(k, a - 1) < v) AndAlso (b = 600 OrElse TraceValue(k, b + 1) < v) AndAlso v > floor Then
                    If PeakSideFalls(TraceValue, k, a, -1, v) AndAlso PeakSideFalls(TraceValue, k, b, 1, v) Then
                        idx = (a + b) \ 2
                        f = fstart + (fstop - fstart) / 600 * idx
                        ' A band edge shared with the previous band is kept once, with the higher
                        ' level.
                        If n > 0 AndAlso Math.Abs(freqs(n - 1) - f) < 0.0000001 Then
                            If v > amps(n - 1) Then amps(n - 1) = v
                        ElseIf f * 1000000.0 > rbwval / 2 AndAlso n <= UBound(freqs) Then
                            freqs(n) = f
                            amps(n) = v
                            n = n + 1
                        End If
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
        Dim value As Double
        If factortext <> "--" AndAlso Double.TryParse(factortext, value) Then
            Return value
        End If
        Return 0
    End Function

    Private Function FactorText(ByVal factorvalue As String) As String
        If factorvalue = "--" OrElse Not IsNumeric(factorvalue) Then
            Return "--"
        End If
        Return CDbl(factorvalue).ToString("0.00")
    End Function

    Private Function SetControlText(ByVal name As String, ByVal text As String)
        Dim found() As Control = Me.Controls.Find(name, True)
        If found.Length > 0 Then found(0).Text = text
        Return Nothing
    End Function

    Private Function SetControlVisible(ByVal name As String, ByVal visible As Boolean)
        Dim found() As Control = Me.Controls.Find(name, True)
        If found.Length > 0 Then found(0).Visible = visible
        Return Nothing
    End Function

    ''' <summary>
    ''' Fills one peak table row. names holds the controls of the row in this order: level, limit,
    ''' over limit, read level, probe, cable, preamp, fail, warning. Level is the corrected level;
    ''' the read level is the level less probe factor and cable loss, plus preamp gain. Fail shows
    ''' when the level is over the limit, Warning when it is over the margin line only. Returns
    ''' 0 pass, 1 warning, 2 fail, -1 no data.
    ''' </summary>
    Private Function FillPeakRow(ByVal names() As String, ByVal hasdata As Boolean, ByVal freqMHz As Double, ByVal level As Double) As Integer
        Dim probe, cable, preamp, limittext As String
        Dim warnvalue As Double
        Dim limitvalue As Double
        Dim readlevel As Double
        Dim fail As Boolean = False
        Dim warning As Boolean = False

        If Not hasdata Then
            For n As Integer = 0 To 6
                SetControlText(names(n), "--")
            Next
            SetControlVisible(names(7), False)
            SetControlVisible(names(8), False)
            Return -1
        End If

        probe = ProbeFactorDataGridViewApproximation(freqMHz)
        cable = CableLossDataGridViewApproximation(freqMHz)
        preamp = PreampFactorDataGridViewApproximation(freqMHz)
        readlevel = level - FactorValue(probe) - FactorValue(cable) + FactorValue(preamp)
        limittext = LimitlineApproximation(freqMHz, ThresholdNumericUpDown.Value, MarginAddNumericUpDown.Value, warnvalue)

        SetControlText(names(0), level.ToString("0.00"))
        SetControlText(names(3), readlevel.ToString("0.00"))
        SetControlText(names(4), FactorText(probe))
        SetControlText(names(5), FactorText(cable))
        SetControlText(names(6), FactorText(preamp))
        If limittext Is Nothing OrElse limittext = "--" OrElse Not IsNumeric(limittext) Then
            SetControlText(names(1), "--")
            SetControlText(names(2), "--")
        Else
            limitvalue = CDbl(limittext)
            SetControlText(names(1), limitvalue.ToString("0.00"))
            SetControlText(names(2), (level - limitvalue).ToString("0.00"))
            fail = level > limitvalue
            ' Without a margin in use there is no warning line.
            If Not fail AndAlso (ThresholdCheckBox.Checked OrElse (AdditionalCheckBox.Checked AndAlso CheckBoxMarginAdd.Checked)) Then
                warning = level > warnvalue
            End If
        End If
        SetControlVisible(names(7), fail)
        SetControlVisible(names(8), warning)
        If fail Then Return 2
        If warning Then Return 1
        Return 0
    End Function

    ''' <summary>
    ''' Puts the PeakNPictureBox marker with its tip on grid column col and row row. Like the
    ''' manual marker code, the location is in the trace picture's coordinates; a marker left on
    ''' the form is shifted by the picture's position.
    ''' </summary>
    Private Function PlacePeakMarker(ByVal index As Integer, ByVal col As Integer, ByVal row As Integer)
        Dim found() As Control = Me.Controls.Find("Peak" & index & "PictureBox", True)
        Dim x As Integer = col
        Dim y As Integer = row
        If found.Length = 0 Then Return Nothing
        If found(0).Parent IsNot TracePictureBox AndAlso found(0).Parent Is TracePictureBox.Parent Then
            x = x + TracePictureBox.Left
            y = y + TracePictureBox.Top
        End If
        found(0).Location = New Point(x, y)
        found(0).Visible = True
        found(0).BringToFront()
        Return Nothing
    End Function

    ''' <summary>
    ''' Draws the row number of a peak above its point on gbmp, red for fail, orange for warning.
    ''' </summary>
    Private Function DrawPeakNumber(ByRef gbmp As Graphics, ByVal index As Integer, ByVal col As Integer, ByVal row As Integer, ByVal state As Integer)
        Dim peakcolor As Color = Color.Cyan
        If state = 2 Then
            peakcolor = Color.Red
        ElseIf state = 1 Then
            peakcolor = Color.Orange
        End If
        Using peakbrush As New SolidBrush(peakcolor), peakfont As New Font("Arial", 7, FontStyle.Bold)
            Dim tip As New Point(col + MAIN_SHIFT_X, row + MAIN_SHIFT_Y)
            gbmp.FillPolygon(peakbrush, New Point() {tip, New Point(tip.X - 3, tip.Y - 5), New Point(tip.X + 3, tip.Y - 5)})
            gbmp.DrawString(index.ToString, peakfont, peakbrush, tip.X - 4, tip.Y - 17)
        End Using
        Return Nothing
    End Function

    ''' <summary>
    ''' Automatic peak table. Finds the peaks of bands 0..counter of TraceValue, keeps the
    ''' PEAK_COUNTER highest, orders them by falling amplitude or, with SortFreqRadioButton, by
    ''' rising frequency, fills the rows and places the peak markers. Unused rows show "--".
    ''' </summary>
    Public Function LogPeakSearch(ByVal TraceValue(,) As Double, ByVal counter As Integer, ByVal rbwval As Double, ByRef gbmp As Graphics)
        Dim found As Integer = 0
        Dim shown As Integer
        Dim i, j, best As Integer
        Dim swapvalue As Double
        Dim state As Integer
        Dim col As Double

        If counter >= 0 Then
            found = FindTracePeaks(TraceValue, counter, rbwval, LogPeak_Table_Freq, LogPeak_Table_Amp)
        End If

        ' The highest peaks first: selection sort of the first PEAK_COUNTER places.
        shown = Math.Min(found, PEAK_COUNTER)
        For i = 0 To shown - 1
            best = i
            For j = i + 1 To found - 1
                If LogPeak_Table_Amp(j) > LogPeak_Table_Amp(best) Then best = j
            Next
            Peak_Table_Freq(i) = LogPeak_Table_Freq(best)
            Peak_Table_Amp(i) = LogPeak_Table_Amp(best)
            If best <> i Then
                swapvalue = LogPeak_Table_Freq(i)
                LogPeak_Table_Freq(i) = LogPeak_Table_Freq(best)
                LogPeak_Table_Freq(best) = swapvalue
                swapvalue = LogPeak_Table_Amp(i)
                LogPeak_Table_Amp(i) = LogPeak_Table_Amp(best)
                LogPeak_Table_Amp(best) = swapvalue
            End If
        Next

        If SortFreqRadioButton.Checked Then
            For i = 0 To shown - 2
                best = i
                For j = i + 1 To shown - 1
                    If Peak_Table_Freq(j) < Peak_Table_Freq(best) Then best = j
                Next
                If best <> i Then
                    swapvalue = Peak_Table_Freq(i)
                    Peak_Table_Freq(i) = Peak_Table_Freq(best)
                    Peak_Table_Freq(best) = swapvalue
                    swapvalue = Peak_Table_Amp(i)
                    Peak_Table_Amp(i) = Peak_Table_Amp(best)
                    Peak_Table_Amp(best) = swapvalue
                End If
            Next
        End If

        For i = 1 To PEAK_COUNTER
            Dim names() As String = {"Peak" & i & "AmpLabel", "Limit" & i & "Label", "Over" & i & "Label", "ReadPeak" & i & "AmpLabel", _
                                     "ReadPeak" & i & "ProbeLabel", "ReadPeak" & i & "CableLabel", "ReadPeak" & i & "PreampLabel", _
                                     "Fail" & i & "Label", "Warning" & i & "Label"}
            If i <= shown Then
                SetControlText("Peak" & i & "FreqLabel", Peak_Table_Freq(i - 1).ToString("0.000"))
                state = FillPeakRow(names, True, Peak_Table_Freq(i - 1), Peak_Table_Amp(i - 1))
                col = SweepFreqColumn(Peak_Table_Freq(i - 1))
                If col >= 0 AndAlso col <= 600 Then
                    PlacePeakMarker(i, CInt(col), SweepLevelRow(Peak_Table_Amp(i - 1)))
                    If gbmp IsNot Nothing Then DrawPeakNumber(gbmp, i, CInt(col), SweepLevelRow(Peak_Table_Amp(i - 1)), state)
                Else
                    SetControlVisible("Peak" & i & "PictureBox", False)
                End If
            Else
                SetControlText("Peak" & i & "FreqLabel", "--")
                FillPeakRow(names, False, 0, 0)
                SetControlVisible("Peak" & i & "PictureBox", False)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Manual peak table. For every EditFreqN box holding a frequency (MHz) inside one of the
    ''' first counter bands, the row gets the level of the nearest of the band's 601 points and the
    ''' marker is placed on it. FreqStart and FreqSpan (Hz) give the log grid of the markers, as in
    ''' TracePictureBox_MouseClick. Rows without a frequency or trace show "--".
    ''' </summary>
    Public Function EditPeakSearch(ByVal TraceValue(,) As Double, ByVal rbwval As Double, ByVal FreqStart As Double, ByVal FreqSpan As Double, ByRef gbmp As Graphics, ByVal counter As Integer)
        Dim i, k, idx As Integer
        Dim freqtext As String
        Dim freq As Double
        Dim fstart, fstop As Double
        Dim band As Integer
        Dim level As Double
        Dim state As Integer
        Dim col As Double
        Dim row As Integer
        Dim decades As Double

        If counter > LimitLineCounter \ 2 Then counter = LimitLineCounter \ 2
        If counter > UBound(TraceValue, 1) + 1 Then counter = UBound(TraceValue, 1) + 1

        For i = 1 To PEAK_COUNTER
            Dim names() As String = {"EditReadLevel" & i & "Label", "EditLimit" & i & "Label", "EditOver" & i & "Label", "EditReadAmp" & i & "Label", _
                                     "EditReadPeak" & i & "ProbeLabel", "EditReadPeak" & i & "CableLabel", "EditReadPeak" & i & "PreampLabel", _
                                     "EditFail" & i & "Label", "EditWarning" & i & "Label"}
            Dim boxes() As Control = Me.Controls.Find("EditFreq" & i & "TextBox", True)
            freqtext = ""
            If boxes.Length > 0 Then freqtext = Trim(boxes(0).Text)
            band = -1
            If freqtext <> "" AndAlso Double.TryParse(freqtext, freq) Then
                For k = 0 To counter - 1
                    fstart = LimitLineValue(k * 2).freq
                    fstop = LimitLineValue(k * 2 + 1).freq
                    If fstart <= freq AndAlso freq <= fstop Then
                        band = k
                        Exit For
                    End If
                Next
            End If

            If band >= 0 Then
                If fstop > fstart Then
                    idx = CInt(Math.Round((freq - fstart) / (fstop - fstart) * 600))
                Else
                    idx = 0
                End If
                If idx < 0 Then idx = 0
                If idx > 600 Then idx = 600
                level = TraceValue(band, idx)
                state = FillPeakRow(names, True, freq, level)

                ' Log column on the FreqStart..FreqStart + FreqSpan grid.
                If FreqStart > 0 AndAlso FreqSpan > 0 Then
                    decades = Math.Log10((FreqStart + FreqSpan) / FreqStart) / 600
                    col = Math.Log10(freq * 1000000.0 / FreqStart) / decades
                Else
                    col = SweepFreqColumn(freq)
                End If
                row = SweepLevelRow(level)
                If col >= 0 AndAlso col <= 600 Then
                    PlacePeakMarker(i, CInt(col), row)
                    If gbmp IsNot Nothing Then DrawPeakNumber(gbmp, i, CInt(col), row, state)
                Else
                    SetControlVisible("Peak" & i & "PictureBox", False)
                End If
            Else
                FillPeakRow(names, False, 0, 0)
                If freqtext = "" Then
                    SetControlVisible("Peak" & i & "PictureBox", False)
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' A new sort order re-sorts the automatic table at once when a trace is in hand.
    ''' </summary>
    Private Sub SortPeakTableRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortAmpRadioButton.CheckedChanged, SortFreqRadioButton.CheckedChanged
        If sender.Checked = True AndAlso PeakTableToolStripButton.Checked AndAlso LastTraReadCounter > 0 AndAlso Timer1.Enabled = False Then
            Try
                DrawSweepTrace()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

#End Region

#Region "View traces"

    Private Function ViewTraceMenuItems() As ToolStripMenuItem()
        Return New ToolStripMenuItem() {ViewTrace1ToolStripMenuItem, ViewTrace2ToolStripMenuItem, ViewTrace3ToolStripMenuItem, ViewTrace4ToolStripMenuItem, ViewTrace5ToolStripMenuItem, _
                                        ViewTrace6ToolStripMenuItem, ViewTrace7ToolStripMenuItem, ViewTrace8ToolStripMenuItem, ViewTrace9ToolStripMenuItem, ViewTrace10ToolStripMenuItem}
    End Function

    ''' <summary>
    ''' The N of a menu item named "<prefix>N<suffix>", 0 when there is none.
    ''' </summary>
    Private Function MenuItemNumber(ByVal itemname As String, ByVal prefix As String, ByVal suffix As String) As Integer
        Dim s As String = itemname
        If s.StartsWith(prefix) Then s = s.Substring(prefix.Length)
        If s.EndsWith(suffix) Then s = s.Substring(0, s.Length - suffix.Length)
        If IsNumeric(s) Then Return CInt(s)
        Return 0
    End Function

    ''' <summary>
    ''' Draws every loaded and checked view trace in the colour of its menu item, each band's
    ''' points joined on the log grid of FreqStartSetValue..FreqStopSetValue. Segments reaching out
    ''' of the grid are left out.
    ''' </summary>
    Public Function DrawTraceView(ByRef gbmp As Graphics)
        Dim items() As ToolStripMenuItem = ViewTraceMenuItems()
        Dim slot, b, j As Integer
        Dim x, prex As Double
        Dim y, prey As Integer
        Dim haveprev As Boolean

        If gbmp Is Nothing Then Return Nothing
        For slot = 0 To 9
            If ViewTraceToolStripMenuItemFlag(slot) AndAlso ViewTraceToolStripMenuItemCheckedFlag(slot) AndAlso ViewTraCount(slot) > 0 Then
                Using tracepen As New Pen(items(slot).ForeColor, 1)
                    haveprev = False
                    For b = 0 To Math.Min(ViewTraCount(slot), 101) - 1
                        For j = 0 To 600
                            x = SweepFreqColumn(ViewTraFreqValue(slot, b, j))
                            y = SweepLevelRow(ViewTraAmpValue(slot, b, j))
                            If x < 0 OrElse x > 600 Then
                                haveprev = False
                                Continue For
                            End If
                            If haveprev Then
                                gbmp.DrawLine(tracepen, CInt(prex) + MAIN_SHIFT_X, prey + MAIN_SHIFT_Y, CInt(x) + MAIN_SHIFT_X, y + MAIN_SHIFT_Y)
                            End If
                            prex = x
                            prey = y
                            haveprev = True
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
        Dim writer As StreamWriter = Nothing
        Dim i, j As Integer
        Dim rbwtext As String = ""
        Dim freq As Double

        If LastTraReadCounter < 1 Then
            MessageBox.Show("No trace has been read yet.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            If SaveViewTraceFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso SaveViewTraceFileDialog.FileName <> "" Then
                For i = 0 To LastTraReadCounter - 1
                    If i > 0 Then rbwtext = rbwtext & " / "
                    rbwtext = rbwtext & CStr(LimitLineRBW(i))
                Next
                writer = My.Computer.FileSystem.OpenTextFileWriter(SaveViewTraceFileDialog.FileName, False, System.Text.Encoding.ASCII)
                writer.WriteLine("Data," & Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture))
                writer.WriteLine("Ref," & RefValueLabel.Text)
                writer.WriteLine("Att," & AttLabel.Text & " dB")
                writer.WriteLine("Scale," & ScaleLabel.Text & " dB/")
                writer.WriteLine("Start Freq," & FreqStartSetValue.ToString(CultureInfo.InvariantCulture) & " MHz")
                writer.WriteLine("Stop Freq," & FreqStopSetValue.ToString(CultureInfo.InvariantCulture) & " MHz")
                writer.WriteLine("RBW," & rbwtext)
                writer.WriteLine("VBW," & VBWLabel.Text)
                writer.WriteLine("Span," & SpanFreqLabel.Text)
                writer.WriteLine("Sweep," & SweepLabel.Text)
                writer.WriteLine("Frequency(MHz),Amplitude(dBuV/m)")
                For i = 0 To LastTraReadCounter - 1
                    writer.WriteLine("Band," & i & "," & LastTraDataFreqValue(i * 2).ToString(CultureInfo.InvariantCulture) & "," & LastTraDataFreqValue(i * 2 + 1).ToString(CultureInfo.InvariantCulture))
                    For j = 0 To 600
                        freq = (LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * j + LastTraDataFreqValue(i * 2)
                        writer.WriteLine(freq.ToString("0.######", CultureInfo.InvariantCulture) & "," & LastTraDataValue(i, j).ToString("0.00", CultureInfo.InvariantCulture))
                    Next
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If writer IsNot Nothing Then writer.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads a view trace CSV into slot (0..9). Numeric "frequency,level" lines fill bands of 601
    ''' points; a "Band" line, or a full band, starts the next one. A short band is padded with its
    ''' last point. The information lines go into info. Returns False when the file has no points.
    ''' </summary>
    Private Function ReadViewTraceFile(ByVal filename As String, ByVal slot As Integer, ByVal info() As String) As Boolean
        Dim reader As StreamReader = Nothing
        Dim line As String
        Dim parts() As String
        Dim band As Integer = -1
        Dim point As Integer = 601
        Dim freq, amp As Double
        Dim n As Integer

        For n = 0 To 9
            info(n) = ""
        Next
        Try
            reader = My.Computer.FileSystem.OpenTextFileReader(filename, System.Text.Encoding.ASCII)
            While reader.Peek() >= 0
                line = reader.ReadLine()
                parts = Split(line, ",")
                If parts.Length < 2 Then Continue While
                If Trim(parts(0)) = "Band" Then
                    If band >= 0 Then PadViewTraceBand(slot, band, point)
                    If band >= 100 Then Exit While
                    band = band + 1
                    point = 0
                ElseIf Double.TryParse(Trim(parts(0)), NumberStyles.Float, CultureInfo.InvariantCulture, freq) AndAlso _
                       Double.TryParse(Trim(parts(1)), NumberStyles.Float, CultureInfo.InvariantCulture, amp) Then
                    If point > 600 Then
                        If band >= 0 Then PadViewTraceBand(slot, band, point)
                        If band >= 100 Then Exit While
                        band = band + 1
                        point = 0
                    End If
                    ViewTraFreqValue(slot, band, point) = freq
                    ViewTraAmpValue(slot, band, point) = amp
                    point = point + 1
                Else
                    n = Array.IndexOf(ViewTraceInfoName, Trim(parts(0)))
                    If n >= 0 Then info(n) = Trim(Mid(line, InStr(line, ",") + 1))
                End If
            End While
        Finally
            If reader IsNot Nothing Then reader.Close()
        End Try
        If band >= 0 Then PadViewTraceBand(slot, band, point)
        ' A trailing "Band" line without points does not count.
        If band >= 0 AndAlso point = 0 Then band = band - 1
        ViewTraCount(slot) = band + 1
        Return band >= 0
    End Function

    Private Function PadViewTraceBand(ByVal slot As Integer, ByVal band As Integer, ByVal points As Integer)
        Dim j As Integer
        If points < 1 OrElse points > 600 Then Return Nothing
        For j = points To 600
            ViewTraFreqValue(slot, band, j) = ViewTraFreqValue(slot, band, points - 1)
            ViewTraAmpValue(slot, band, j) = ViewTraAmpValue(slot, band, points - 1)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Trace N (Open file to View Trace): loads a view trace CSV into slot N, shows and checks View
    ''' Trace N with the file's information, and redraws.
    ''' </summary>
    Private Sub TraceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trace1ToolStripMenuItem.Click, Trace2ToolStripMenuItem.Click, Trace3ToolStripMenuItem.Click, Trace4ToolStripMenuItem.Click, Trace5ToolStripMenuItem.Click, Trace6ToolStripMenuItem.Click, Trace7ToolStripMenuItem.Click, Trace8ToolStripMenuItem.Click, Trace9ToolStripMenuItem.Click, Trace10ToolStripMenuItem.Click
        Dim slot As Integer = MenuItemNumber(CType(sender, ToolStripItem).Name, "Trace", "ToolStripMenuItem") - 1
        Dim info(9) As String
        Dim viewitem As ToolStripMenuItem
        Dim n As Integer

        If slot < 0 OrElse slot > 9 Then Exit Sub
        Try
            If OpenViewTraceFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso OpenViewTraceFileDialog.FileName <> "" Then
                If Not ReadViewTraceFile(OpenViewTraceFileDialog.FileName, slot, info) Then
                    ViewTraceToolStripMenuItemFlag(slot) = False
                    MessageBox.Show("File format error!!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    viewitem = ViewTraceMenuItems()(slot)
                    ViewTraceToolStripMenuItemFlag(slot) = True
                    ViewTraceToolStripMenuItemCheckedFlag(slot) = True
                    viewitem.Visible = True
                    viewitem.Enabled = True
                    viewitem.Checked = True
                    viewitem.ToolTipText = OpenViewTraceFileDialog.FileName
                    For n = 0 To Math.Min(9, viewitem.DropDownItems.Count - 1)
                        viewitem.DropDownItems(n).Text = ViewTraceInfoName(n) & ": " & info(n)
                    Next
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
        Dim item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim slot As Integer = MenuItemNumber(item.Name, "ViewTrace", "ToolStripMenuItem") - 1
        If slot < 0 OrElse slot > 9 Then Exit Sub
        If item.Checked = ViewTraceToolStripMenuItemCheckedFlag(slot) Then
            item.Checked = Not item.Checked
        End If
        ViewTraceToolStripMenuItemCheckedFlag(slot) = item.Checked
        Try
            DrawSweepTrace()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Picture"

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        SaveBitMap()
    End Sub

    ''' <summary>
    ''' Takes a picture of the trace panel as it is shown. Mono's DrawToBitmap paints a control
    ''' without its children, so under Mono the panel is copied from the screen. Otherwise
    ''' DrawToBitmap is used, and picture boxes lying on the form over the panel (not inside it)
    ''' are drawn in at their place.
    ''' </summary>
    Private Function CaptureTracePanel() As Bitmap
        Dim panel As Control = SplitContainer1.Panel1
        Dim w As Integer = Math.Max(1, SplitContainer1.SplitterDistance - 1)
        Dim h As Integer = Math.Max(1, panel.Height)
        Dim bm As New Bitmap(w, h)
        Dim gp As Graphics
        Dim origin As Point
        Dim p As Point
        Dim overlays As New List(Of Control)
        Dim i As Integer

        Me.Refresh()
        origin = panel.PointToScreen(Point.Empty)
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Try
                ' Lets every child finish painting before the screen is read.
                Application.DoEvents()
                gp = Graphics.FromImage(bm)
                gp.CopyFromScreen(origin, Point.Empty, New Size(w, h))
                gp.Dispose()
                Return bm
            Catch ex As Exception
                ' Falls back to DrawToBitmap below.
            End Try
        End If

        panel.DrawToBitmap(bm, New Rectangle(0, 0, w, h))
        gp = Graphics.FromImage(bm)
        overlays.Add(TracePictureBox)
        For i = 1 To PEAK_COUNTER
            overlays.AddRange(Me.Controls.Find("Peak" & i & "PictureBox", True))
        Next
        overlays.Add(IntervalPinkPictureBox)
        overlays.Add(IntervalX1PictureBox)
        overlays.Add(IntervalX2PictureBox)
        For Each overlay As Control In overlays
            Dim pb As PictureBox = TryCast(overlay, PictureBox)
            If pb IsNot Nothing AndAlso pb.Visible AndAlso pb.Image IsNot Nothing AndAlso Not panel.Contains(pb) Then
                p = pb.PointToScreen(Point.Empty)
                gp.DrawImage(pb.Image, p.X - origin.X, p.Y - origin.Y, pb.Image.Width, pb.Image.Height)
            End If
        Next
        gp.Dispose()
        Return bm
    End Function

    ''' <summary>
    ''' Saves the picture of the trace panel as PNG. With SaveTypeForm's "save toner" choice the
    ''' colours are inverted and the inverted panel colour turns white, as GetTrace does.
    ''' </summary>
    Public Function SaveBitMap()
        Dim bm As Bitmap = Nothing

        Try
            ' The panel is taken before the dialogs open, so they are not in the picture.
            bm = CaptureTracePanel()

            SaveTypeForm.ShowDialog()
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If SaveFileDialog1.FileName <> "" Then
                    If SaveTypeForm.SaveTonerRadioButton.Checked = True Then
                        For x As Integer = 0 To bm.Width - 1
                            For y As Integer = 0 To bm.Height - 1
                                Dim tempcolor As Color = bm.GetPixel(x, y)
                                Dim newcolor As Color = Color.FromArgb(255 - tempcolor.R, 255 - tempcolor.G, 255 - tempcolor.B)
                                ' (181,171,169) is the inverted panel background (74,84,86).
                                If newcolor.R = 181 AndAlso newcolor.G = 171 AndAlso newcolor.B = 169 Then
                                    newcolor = Color.FromArgb(255, 255, 255)
                                End If
                                bm.SetPixel(x, y, newcolor)
                            Next
                        Next
                    End If
                    bm.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Png)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If bm IsNot Nothing Then bm.Dispose()
        End Try
        Return Nothing
    End Function

#End Region

End Class
