' Pushes the user's measurement settings to a connected spectrum analyzer, reads the settings
' back, shows them on the form and starts the timed trace reading. ReadParameter locks the UI and
' writes the same SCPI sequence over whichever transport radio button is checked. It uses
' spSession for the COM port and mbSession for TCP/IP, USB, GPIB and wireless. It then parses the
' queried strings into shared fields such as RefLevel, FreqStartValue, FreqSpanValue, RBWValue and
' ScaleValue, derives the wait time, and enables Timer1 and Timer4. StopSweep undoes this: it
' unlocks the UI, stops both timers and disposes the session that belongs to the selected
' transport, and ReadParameter calls it on any failure.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports NationalInstruments.VisaNS
Imports System.IO.Ports

Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in two phases. The first phase is the transport branch, which talks to the instrument
    ''' and sets IsSucess only if every write and query in it completed. The second phase parses the
    ''' replies and starts the timers. A failure in either phase calls StopSweep and shows the
    ''' exception message. If no transport radio button is checked, no I/O happens and the failure
    ''' branch at the end restores the buttons.
    ''' </summary>
    Function ReadParameter()
        ' The reply strings start empty. They are read only after IsSucess is True, and by then
        ' the chosen branch has overwritten each one with an instrument reply.
        Dim strFreqCent As String, strSweepTime As String, strAttenuation As String, ImpedanceValue As String, IsSucess As Boolean
        Dim strRefLevel As String, AmpUnit As String, strFreqStart As String, strFreqStop As String
        Dim strScaleValue As String, strFreqSpan As String, strRBWValue As String, strVBWValue As String
        Dim sweeptimeValue As Double, i As Integer, SweepTimeWaitValue As Double, sweeptime As Double, ErrorMessage As Exception
        strSweepTime = ""
        IsSucess = False
        strRefLevel = ""
        AmpUnit = ""
        strScaleValue = ""
        strFreqStart = ""
        strFreqStop = ""
        strFreqCent = ""
        strFreqSpan = ""
        strRBWValue = ""
        strVBWValue = ""
        strAttenuation = ""

        ' Resets the bar to its lowest value before the run. Its Maximum is set later from the
        ' computed wait time, once the sweep timing is known.
        SweepProgressBar.Minimum = 1
        SweepProgressBar.Value = 1
        SweepProgressBar.Step = 1

        ' Refresh forces an immediate repaint. The instrument I/O that follows runs on the UI
        ' thread, so without it the capturing box would not show until setup finished.
        CapturingGroupBox.Visible = (True)
        CapturingGroupBox.BringToFront()
        CapturingGroupBox.Refresh()

        ' Locks Start, Picture and Settings so a second run or a settings change cannot start
        ' during setup. They are re-enabled by StopSweep, or by the failure branch at the end of
        ' this method.
        StartToolStripButton.Enabled = (False)
        PictureToolStripButton.Enabled = (False)
        SettingToolStripButton.Enabled = (False)
        StopToolStripButton.Enabled = (True)

        ReadTraceToolStrip.Refresh()

        ' Both trace read counters start from zero for the new run; the Timer1 reads presumably
        ' advance them.
        TraReadCounter = 0
        LastTraReadCounter = 0

        ' Each correction table is locked for the run and sorted only when it has more than two
        ' rows. StopSweep is the place that enables the grids again.
        ProbeFactorDataGridView.Enabled = False
        If ProbeFactorDataGridView.RowCount > 2 Then
            ProbeFactorDataSort()
        End If
        CableLossDataGridView.Enabled = False
        If CableLossDataGridView.RowCount > 2 Then
            CableLossDataSort()
        End If
        PreampFactorDataGridView.Enabled = False
        If PreampFactorDataGridView.RowCount > 2 Then
            PreampFactorDataSort()
        End If

        ' When peak table editing is on, each peak index from 1 to PEAK_COUNTER is passed to
        ' EditPeakFreqFix. The loop does nothing if PEAK_COUNTER is below 1.
        If EditPeakTableToolStripButton.Checked = True Then
            Dim j As Integer
            For j = 1 To PEAK_COUNTER
                EditPeakFreqFix(j)
            Next
        End If

        ' Only the first checked transport is used. Every branch sends the same command sequence,
        ' but the COM and TCP/IP branches differ from the others. TCP/IP ends each command with a
        ' bare line feed while the others use CR+LF, and only the COM branch sends the *OPC?
        ' query.
        If ComPortRadioButton.Checked = True Then
            Try

                ' Turns all markers off, sets continuous sweep with an immediate trigger, and
                ' returns RBW and VBW to auto. Explicit bandwidth values written later in this
                ' branch then override the auto settings.
                spSession.Write(":CALC:MARK:AOFF" + ControlChars.CrLf)

                spSession.Write(":INIT:CONT ON" + ControlChars.CrLf)                'Idel Sweep
                spSession.Write(":TRIG:SOUR IMM" + ControlChars.CrLf)
                spSession.Write(":BAND:AUTO ON" + ControlChars.CrLf)
                spSession.Write(":BAND:VID:AUTO ON" + ControlChars.CrLf)
                spSession.Write(":CALCulate:JITTer:STATe ON" + ControlChars.CrLf)
                spSession.Write(":CALCulate:JITTer:STATe OFF" + ControlChars.CrLf)
                ' *OPC? is the IEEE 488.2 operation-complete query. The reply arrives only once
                ' the instrument has finished the commands sent before it, which makes the serial
                ' link wait here. The reply itself is discarded.
                spSession.Query("*OPC?" + ControlChars.CrLf)

                ' Sets dBuV before the reference level is written. The level is sent with a "dbuv"
                ' suffix, and the later queries are read in this unit.
                spSession.Write(":UNIT:POWer DBUV" + ControlChars.CrLf)             'UNIT POWER
                ' Maps the combo text to a detector command. "RMS" is sent as the Average detector
                ' and "Auto" switches detector auto on. Any other text is passed verbatim, so
                ' "Peak" becomes ":DET Peak".
                If DetectionComboBox.Text = "RMS" Then
                    spSession.Write(":DET Average" + ControlChars.CrLf)             'SET DETECTION FUNCTION
                ElseIf DetectionComboBox.Text = "Auto" Then
                    spSession.Write(":DET:Auto ON" + ControlChars.CrLf)             'SET DETECTION FUNCTION
                Else
                    spSession.Write(":DET " + DetectionComboBox.Text + ControlChars.CrLf)
                End If

                ' The checkbox chooses between automatic preamplifier gain and bypassing the
                ' preamplifier.
                If PreampAutoCheckBox.Checked Then
                    spSession.Write(":POW:GAIN AUTO" + ControlChars.CrLf)
                Else
                    spSession.Write(":POW:GAIN BYPASS" + ControlChars.CrLf)
                End If

                ' The text box contents are sent without checks. The same text is parsed with CDbl
                ' after the Try, and a non-numeric entry throws there and stops the sweep.
                spSession.Write(":disp:trac:y:rlev " + ReflevelTextBox.Text + "dbuv" + ControlChars.CrLf)        'SET REFERENCE LEVEL
                ' The start and stop values are sent in MHz, so a FreqStartSetValue of 30 sends
                ' ":FREQ:STAR 30MHz".
                spSession.Write(":FREQ:STAR " + FreqStartSetValue.ToString + "MHz" + ControlChars.CrLf)        'SET START FREQUENCY
                spSession.Write(":FREQ:STOP " + FreqStopSetValue.ToString + "MHz" + ControlChars.CrLf)         'SET STOP FREQUENCY
                spSession.Write(":EMIF:STAT ON" + ControlChars.CrLf)                      'SET MEAUSRE MODE

                ' Only the exact text "1MHz" goes to the general resolution bandwidth command.
                ' Every other first limit line RBW, such as "9kHz", goes to the EMI bandwidth
                ' command, which depends on the EMI mode enabled just above. The comparison is
                ' case sensitive.
                If LimitLineRBW(0) = "1MHz" Then
                    spSession.Write(":BAND " + LimitLineRBW(0) + ControlChars.CrLf)      'SET RBW
                Else
                    spSession.Write(":EMIF:BAND " + LimitLineRBW(0) + ControlChars.CrLf)      'SET RBW
                End If

                ' Index 0 of the VBW list sends nothing, so the instrument keeps the auto VBW set
                ' at the start of this branch.
                If Not VBWComboBox.SelectedIndex = 0 Then
                    spSession.Write(":BAND:VID " + VBWComboBox.Text + ControlChars.CrLf)            'SET VBW
                End If

                spSession.Write(":disp:trac:y:pdiv " + ScaleComboBox.Text + ControlChars.CrLf)        'SET SCALE

                ' Reads back what the instrument actually applied, since it may round or coerce
                ' the values written above. The replies are kept as raw strings and converted only
                ' after the transport Try block has succeeded.
                AmpUnit = spSession.Query(":UNIT:POWer?" + ControlChars.CrLf)         'Query Yaxis unit
                strSweepTime = spSession.Query(":SWEep:TIME?" + ControlChars.CrLf)                             'QUERY Sweep time
                strRefLevel = spSession.Query(":disp:trac:y:rlev?" + ControlChars.CrLf)         'Query REF Level unit

                strScaleValue = spSession.Query(":DISP:trac:y:pdiv?" + ControlChars.CrLf)          'Query SCALE Value
                strFreqCent = spSession.Query(":freq:cent?" + ControlChars.CrLf)         'Query Center Frequency Value
                strFreqSpan = spSession.Query(":freq:span?" + ControlChars.CrLf)         'Query Span Frequency Value
                strFreqStart = spSession.Query(":freq:star?" + ControlChars.CrLf)       'QUERY START FREQ
                strFreqStop = spSession.Query(":freq:stop?" + ControlChars.CrLf)         'QUERY STOP FREQ
                strVBWValue = spSession.Query(":band:vid?" + ControlChars.CrLf)             'QUERY VBW
                strRBWValue = spSession.Query(":band?" + ControlChars.CrLf)                 'QUERY RBW

                strAttenuation = spSession.Query(":INPut:ATTenuation?" + ControlChars.CrLf)
                ImpedanceValue = spSession.Query(":INPut:IMPedance?" + ControlChars.CrLf)
                ' Clear/write mode for CW; every other mode sets max hold on trace 1.
                If CWRadioButton.Checked Then
                    spSession.Write(":DISP:TRAC1:MODE WRIT" + ControlChars.CrLf)
                Else
                    spSession.Write(":DISP:TRAC1:MODE MAXH" + ControlChars.CrLf)            'SET MAX HOLD
                End If

                ' This point is reached only if every write and query above completed without an
                ' exception. This flag is what lets the parsing phase below run.
                IsSucess = True

                ' Shows the selected COM port name as the device name.
                DeviceNameLabel.Text = COMComboBox.Text

            Catch ErrorMessage
                StopSweep()
                MessageBox.Show(ErrorMessage.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        ElseIf TCPIPRadioButton.Checked Then
            Try
                mbSession.Write(":CALC:MARK:AOFF" + ControlChars.Lf)
                mbSession.Write(":INIT:CONT ON" + ControlChars.Lf)                           'Idel Sweep
                mbSession.Write(":TRIG:SOUR IMM" + ControlChars.Lf)
                mbSession.Write(":BAND:AUTO ON" + ControlChars.Lf)
                mbSession.Write(":BAND:VID:AUTO ON" + ControlChars.Lf)
                mbSession.Write(":CALCulate:JITTer:STATe ON" + ControlChars.Lf)
                mbSession.Write(":CALCulate:JITTer:STATe OFF" + ControlChars.Lf)
                mbSession.Write(":UNIT:POWer DBUV" + ControlChars.Lf)                         'UNIT POWER
                If DetectionComboBox.Text = "RMS" Then
                    mbSession.Write(":DET Average" + ControlChars.Lf)                          'SET DETECTION FUNCTION
                ElseIf DetectionComboBox.Text = "Auto" Then
                    mbSession.Write(":DET:Auto ON" + ControlChars.Lf)
                Else
                    mbSession.Write(":DET " + DetectionComboBox.Text + ControlChars.Lf)
                End If

                If PreampAutoCheckBox.Checked Then
                    mbSession.Write(":POW:GAIN AUTO" + ControlChars.Lf)
                Else
                    mbSession.Write(":POW:GAIN BYPASS" + ControlChars.Lf)
                End If

                mbSession.Write(":disp:trac:y:rlev " + ReflevelTextBox.Text + "dbuv" + ControlChars.Lf)          'SET REFERENCE LEVEL
                mbSession.Write(":FREQ:STAR " + FreqStartSetValue.ToString + "MHz" + ControlChars.Lf)        'SET START FREQUENCY
                mbSession.Write(":FREQ:STOP " + FreqStopSetValue.ToString + "MHz" + ControlChars.Lf)         'SET STOP FREQUENCY

                mbSession.Write(":EMIF:STAT ON" + ControlChars.Lf)                          'SET MEAUSRE MODE
                If LimitLineRBW(0) = "1MHz" Then
                    mbSession.Write(":BAND " & LimitLineRBW(0) + ControlChars.Lf)      'SET RBW
                Else
                    mbSession.Write(":EMIF:BAND " & LimitLineRBW(0) + ControlChars.Lf)      'SET RBW
                End If

                If Not VBWComboBox.SelectedIndex = 0 Then
                    mbSession.Write(":BAND:VID " + VBWComboBox.Text + ControlChars.Lf)            'SET VBW
                End If

                mbSession.Write(":disp:trac:y:pdiv " + ScaleComboBox.Text + ControlChars.Lf)         'SET SCALE

                AmpUnit = mbSession.Query(":UNIT:POWer?" + ControlChars.Lf)
                strSweepTime = mbSession.Query(":SWEep:TIME?" + ControlChars.Lf)                               'QUERY Sweep time
                strRefLevel = mbSession.Query(":disp:trac:y:rlev?" + ControlChars.Lf)

                strScaleValue = mbSession.Query(":DISP:trac:y:pdiv?" + ControlChars.Lf)            'Query SCALE Value
                strFreqCent = mbSession.Query(":freq:cent?" + ControlChars.Lf)           'Query Center Frequency Value
                strFreqSpan = mbSession.Query(":freq:span?" + ControlChars.Lf)           'Query Span Frequency Value
                strFreqStart = mbSession.Query(":freq:star?" + ControlChars.Lf)         'QUERY START FREQ
                strFreqStop = mbSession.Query(":freq:stop?" + ControlChars.Lf)           'QUERY STOP FREQ
                strVBWValue = mbSession.Query(":band:vid?" + ControlChars.Lf)               'QUERY VBW
                strRBWValue = mbSession.Query(":band?" + ControlChars.Lf)               'QUERY RBW

                strAttenuation = mbSession.Query(":INPut:ATTenuation?" + ControlChars.Lf)
                ImpedanceValue = mbSession.Query(":INPut:IMPedance?" + ControlChars.Lf)

                If CWRadioButton.Checked Then
                    mbSession.Write(":DISP:TRAC1:MODE WRIT" + ControlChars.Lf)
                Else
                    mbSession.Write(":DISP:TRAC1:MODE MAXH" + ControlChars.Lf)            'SET MAX HOLD
                End If

                IsSucess = True

                ' Shows the selected TCP/IP resource name as the device name.
                DeviceNameLabel.Text = TCPIPComboBox.Text

            Catch ErrorMessage
                StopSweep()
                MessageBox.Show(ErrorMessage.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        ElseIf USBRadioButton.Checked Then
            ' The same sequence through mbSession with CR+LF terminators.
            Try
                mbSession.Write(":CALC:MARK:AOFF" + ControlChars.CrLf)
                mbSession.Write(":INIT:CONT ON" + ControlChars.CrLf)                'Idel Sweep
                mbSession.Write(":TRIG:SOUR IMM" + ControlChars.CrLf)
                mbSession.Write(":BAND:AUTO ON" + ControlChars.CrLf)
                mbSession.Write(":BAND:VID:AUTO ON" + ControlChars.CrLf)
                mbSession.Write(":CALCulate:JITTer:STATe ON" + ControlChars.CrLf)
                mbSession.Write(":CALCulate:JITTer:STATe OFF" + ControlChars.CrLf)
                mbSession.Write(":UNIT:POWer DBUV" + ControlChars.CrLf)             'UNIT POWER
                If DetectionComboBox.Text = "RMS" Then
                    mbSession.Write(":DET Average" + ControlChars.CrLf)             'SET DETECTION FUNCTION
                ElseIf DetectionComboBox.Text = "Auto" Then
                    mbSession.Write(":DET:Auto ON" + ControlChars.CrLf)
                Else
                    mbSession.Write(":DET " + DetectionComboBox.Text + ControlChars.CrLf)
                End If

                If PreampAutoCheckBox.Checked Then
                    mbSession.Write(":POW:GAIN AUTO" + ControlChars.CrLf)
                Else
                    mbSession.Write(":POW:GAIN BYPASS" + ControlChars.CrLf)
                End If

                mbSession.Write(":disp:trac:y:rlev " + ReflevelTextBox.Text + "dbuv" + ControlChars.CrLf)
                mbSession.Write(":FREQ:STAR " + FreqStartSetValue.ToString + "MHz" + ControlChars.CrLf)        'SET START FREQUENCY
                mbSession.Write(":FREQ:STOP " + FreqStopSetValue.ToString + "MHz" + ControlChars.CrLf)         'SET STOP FREQUENCY

                mbSession.Write(":EMIF:STAT ON" + ControlChars.CrLf)                'SET MEAUSRE MODE
                If LimitLineRBW(0) = "1MHz" Then
                    mbSession.Write(":BAND " & LimitLineRBW(0) + ControlChars.CrLf)      'SET RBW
                Else
                    mbSession.Write(":EMIF:BAND " & LimitLineRBW(0) + ControlChars.CrLf)      'SET RBW
                End If

                If Not VBWComboBox.SelectedIndex = 0 Then
                    mbSession.Write(":BAND:VID " + VBWComboBox.Text + ControlChars.CrLf)            'SET VBW
                End If

                mbSession.Write(":disp:trac:y:pdiv " + ScaleComboBox.Text + ControlChars.CrLf)

                AmpUnit = mbSession.Query(":UNIT:POWer?" + ControlChars.CrLf)              'Query Yaxis unit
                strSweepTime = mbSession.Query(":SWEep:TIME?" + ControlChars.CrLf)         'QUERY Sweep time
                strRefLevel = mbSession.Query(":disp:trac:y:rlev?" + ControlChars.CrLf)           'Query REF Level unit
                strScaleValue = mbSession.Query(":DISP:trac:y:pdiv?" + ControlChars.CrLf)             'Query SCALE Value
                strFreqCent = mbSession.Query(":freq:cent?" + ControlChars.CrLf)           'Query Center Frequency Value
                strFreqSpan = mbSession.Query(":freq:span?" + ControlChars.CrLf)           'Query Span Frequency Value
                strFreqStart = mbSession.Query(":freq:star?" + ControlChars.CrLf)        'QUERY START FREQ
                strFreqStop = mbSession.Query(":freq:stop?" + ControlChars.CrLf)          'QUERY STOP FREQ
                strVBWValue = mbSession.Query(":band:vid?" + ControlChars.CrLf)           'QUERY VBW
                strRBWValue = mbSession.Query(":band?" + ControlChars.CrLf)           'QUERY RBW

                strAttenuation = mbSession.Query(":INPut:ATTenuation?" + ControlChars.CrLf)
                ImpedanceValue = mbSession.Query(":INPut:IMPedance?" + ControlChars.CrLf)

                If CWRadioButton.Checked Then
                    mbSession.Write(":DISP:TRAC1:MODE WRIT" + ControlChars.CrLf)
                Else
                    mbSession.Write(":DISP:TRAC1:MODE MAXH" + ControlChars.CrLf)            'SET MAX HOLD
                End If

                IsSucess = True

                ' Carriage returns are stripped from the USB resource name before it is displayed.
                DeviceNameLabel.Text = USBComboBox.Text.Replace(vbCr, "")

            Catch ErrorMessage
                StopSweep()
                MessageBox.Show(ErrorMessage.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        ElseIf GPIBRadioButton.Checked Then
            ' The same sequence through mbSession with CR+LF terminators.
            Try
                mbSession.Write(":CALC:MARK:AOFF" + ControlChars.CrLf)
                mbSession.Write(":INIT:CONT ON" + ControlChars.CrLf)                'Idel Sweep
                mbSession.Write(":TRIG:SOUR IMM" + ControlChars.CrLf)
                mbSession.Write(":BAND:AUTO ON" + ControlChars.CrLf)
                mbSession.Write(":BAND:VID:AUTO ON" + ControlChars.CrLf)
                mbSession.Write(":CALCulate:JITTer:STATe ON" + ControlChars.CrLf)
                mbSession.Write(":CALCulate:JITTer:STATe OFF" + ControlChars.CrLf)
                mbSession.Write(":UNIT:POWer DBUV" + ControlChars.CrLf)           'UNIT POWER
                If DetectionComboBox.Text = "RMS" Then
                    mbSession.Write(":DET Average" + ControlChars.CrLf)                 'SET DETECTION FUNCTION
                ElseIf DetectionComboBox.Text = "Auto" Then
                    mbSession.Write(":DET:Auto ON" + ControlChars.CrLf)
                Else
                    mbSession.Write(":DET " + DetectionComboBox.Text + ControlChars.CrLf)
                End If

                If PreampAutoCheckBox.Checked Then
                    mbSession.Write(":POW:GAIN AUTO" + ControlChars.CrLf)
                Else
                    mbSession.Write(":POW:GAIN BYPASS" + ControlChars.CrLf)
                End If

                mbSession.Write(":disp:trac:y:rlev " + ReflevelTextBox.Text + "dbuv" + ControlChars.CrLf)          'SET REFERENCE LEVEL
                mbSession.Write(":FREQ:STAR " + FreqStartSetValue.ToString + "MHz" + ControlChars.CrLf)        'SET START FREQUENCY
                mbSession.Write(":FREQ:STOP " + FreqStopSetValue.ToString + "MHz" + ControlChars.CrLf)         'SET STOP FREQUENCY

                mbSession.Write(":EMIF:STAT ON" + ControlChars.CrLf)                'SET MEAUSRE MODE
                If LimitLineRBW(0) = "1MHz" Then
                    mbSession.Write(":BAND " & LimitLineRBW(0) + ControlChars.CrLf)      'SET RBW
                Else
                    mbSession.Write(":EMIF:BAND " & LimitLineRBW(0) + ControlChars.CrLf)      'SET RBW
                End If

                If Not VBWComboBox.SelectedIndex = 0 Then
                    mbSession.Write(":BAND:VID " + VBWComboBox.Text + ControlChars.CrLf)            'SET VBW
                End If

                mbSession.Write(":disp:trac:y:pdiv " + ScaleComboBox.Text + ControlChars.CrLf)

                AmpUnit = mbSession.Query(":UNIT:POWer?" + ControlChars.CrLf)              'Query Yaxis unit
                strSweepTime = mbSession.Query(":SWEep:TIME?" + ControlChars.CrLf)         'QUERY Sweep time
                strRefLevel = mbSession.Query(":disp:trac:y:rlev?" + ControlChars.CrLf)           'Query REF Level unit
                strScaleValue = mbSession.Query(":DISP:trac:y:pdiv?" + ControlChars.CrLf)             'Query SCALE Value
                strFreqCent = mbSession.Query(":freq:cent?" + ControlChars.CrLf)           'Query Center Frequency Value
                strFreqSpan = mbSession.Query(":freq:span?" + ControlChars.CrLf)           'Query Span Frequency Value
                strFreqStart = mbSession.Query(":freq:star?" + ControlChars.CrLf)        'QUERY START FREQ
                strFreqStop = mbSession.Query(":freq:stop?" + ControlChars.CrLf)          'QUERY STOP FREQ
                strVBWValue = mbSession.Query(":band:vid?" + ControlChars.CrLf)           'QUERY VBW
                strRBWValue = mbSession.Query(":band?" + ControlChars.CrLf)           'QUERY RBW

                strAttenuation = mbSession.Query(":INPut:ATTenuation?" + ControlChars.CrLf)
                ImpedanceValue = mbSession.Query(":INPut:IMPedance?" + ControlChars.CrLf)

                If CWRadioButton.Checked Then
                    mbSession.Write(":DISP:TRAC1:MODE WRIT" + ControlChars.CrLf)
                Else
                    mbSession.Write(":DISP:TRAC1:MODE MAXH" + ControlChars.CrLf)            'SET MAX HOLD
                End If

                IsSucess = True

                DeviceNameLabel.Text = GPIBComboBox.Text

            Catch ErrorMessage
                StopSweep()
                MessageBox.Show(ErrorMessage.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        ElseIf WirelessRadioButton.Checked Then
            ' The same sequence through mbSession with CR+LF terminators.
            Try

                mbSession.Write(":CALC:MARK:AOFF" + ControlChars.CrLf)
                mbSession.Write(":INIT:CONT ON" + ControlChars.CrLf)            'Idel Sweep
                mbSession.Write(":TRIG:SOUR IMM" + ControlChars.CrLf)
                mbSession.Write(":BAND:AUTO ON" + ControlChars.CrLf)
                mbSession.Write(":BAND:VID:AUTO ON" + ControlChars.CrLf)
                mbSession.Write(":CALCulate:JITTer:STATe ON" + ControlChars.CrLf)
                mbSession.Write(":CALCulate:JITTer:STATe OFF" + ControlChars.CrLf)
                mbSession.Write(":UNIT:POWer DBUV" + ControlChars.CrLf)         'UNIT POWER
                If DetectionComboBox.Text = "RMS" Then
                    mbSession.Write(":DET Average" + ControlChars.CrLf)                  'SET DETECTION FUNCTION
                ElseIf DetectionComboBox.Text = "Auto" Then
                    mbSession.Write(":DET:Auto ON" + ControlChars.CrLf)
                Else
                    mbSession.Write(":DET " + DetectionComboBox.Text + ControlChars.CrLf)
                End If

                If PreampAutoCheckBox.Checked Then
                    mbSession.Write(":POW:GAIN AUTO" + ControlChars.CrLf)
                Else
                    mbSession.Write(":POW:GAIN BYPASS" + ControlChars.CrLf)
                End If

                mbSession.Write(":disp:trac:y:rlev " + ReflevelTextBox.Text + "dbuv" + ControlChars.CrLf)
                mbSession.Write(":FREQ:STAR " + FreqStartSetValue.ToString + "MHz" + ControlChars.CrLf)        'SET START FREQUENCY
                mbSession.Write(":FREQ:STOP " + FreqStopSetValue.ToString + "MHz" + ControlChars.CrLf)         'SET STOP FREQUENCY

                mbSession.Write(":EMIF:STAT ON" + ControlChars.CrLf)           'SET MEAUSRE MODE
                If LimitLineRBW(0) = "1MHz" Then
                    mbSession.Write(":BAND " & LimitLineRBW(0) + ControlChars.CrLf)      'SET RBW
                Else
                    mbSession.Write(":EMIF:BAND " & LimitLineRBW(0) + ControlChars.CrLf)      'SET RBW
                End If

                If Not VBWComboBox.SelectedIndex = 0 Then
                    mbSession.Write(":BAND:VID " + VBWComboBox.Text + ControlChars.CrLf)            'SET VBW
                End If

                mbSession.Write(":disp:trac:y:pdiv " + ScaleComboBox.Text + ControlChars.CrLf)             'SET SCALE

                AmpUnit = mbSession.Query(":UNIT:POWer?" + ControlChars.CrLf)              'Query Yaxis unit
                strSweepTime = mbSession.Query(":SWEep:TIME?" + ControlChars.CrLf)         'QUERY Sweep time
                strRefLevel = mbSession.Query(":disp:trac:y:rlev?" + ControlChars.CrLf)           'Query REF Level unit
                strScaleValue = mbSession.Query(":DISP:trac:y:pdiv?" + ControlChars.CrLf)             'Query SCALE Value
                strFreqCent = mbSession.Query(":freq:cent?" + ControlChars.CrLf)           'Query Center Frequency Value
                strFreqSpan = mbSession.Query(":freq:span?" + ControlChars.CrLf)           'Query Span Frequency Value
                strFreqStart = mbSession.Query(":freq:star?" + ControlChars.CrLf)        'QUERY START FREQ
                strFreqStop = mbSession.Query(":freq:stop?" + ControlChars.CrLf)          'QUERY STOP FREQ
                strVBWValue = mbSession.Query(":band:vid?" + ControlChars.CrLf)           'QUERY VBW
                strRBWValue = mbSession.Query(":band?" + ControlChars.CrLf)           'QUERY RBW

                strAttenuation = mbSession.Query(":INPut:ATTenuation?" + ControlChars.CrLf)
                ImpedanceValue = mbSession.Query(":INPut:IMPedance?" + ControlChars.CrLf)

                If CWRadioButton.Checked Then
                    mbSession.Write(":DISP:TRAC1:MODE WRIT" + ControlChars.CrLf)            'CW mode
                Else
                    mbSession.Write(":DISP:TRAC1:MODE MAXH" + ControlChars.CrLf)            'SET MAX HOLD
                End If

                IsSucess = True
                DeviceNameLabel.Text = "TCPIP0::" + IP1TextBox.Text + "." + IP2TextBox.Text + "." + IP3TextBox.Text + "." + IP4TextBox.Text + "::9000::SOCKET"

            Catch ErrorMessage
                StopSweep()
                MessageBox.Show(ErrorMessage.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        ' Parses the queried strings into the shared fields, then starts the read timers. Any
        ' conversion failure lands in the catch below.
        If IsSucess = True Then
            Try
                ' Chooses where the reference level comes from. The typed value is used only when
                ' it is above PREAMPVALUE_ONOFF and LimitMaxValue is below that threshold;
                ' otherwise the level the instrument reported is used. For example, with a typed
                ' 20 above the threshold and LimitMaxValue below it, RefLevel becomes 20 from the
                ' text box.
                If CDbl(ReflevelTextBox.Text) > PREAMPVALUE_ONOFF AndAlso LimitMaxValue < PREAMPVALUE_ONOFF Then       'if limit UpLimit < 10dbuv and AP setvalue >10dbuv
                    RefLevel = Double.Parse(ReflevelTextBox.Text, Globalization.NumberStyles.Float)              'disable "limit.UPlimitValue"
                Else
                    RefLevel = Double.Parse(strRefLevel, Globalization.NumberStyles.Float)
                End If

                ' AmpUnitChang receives the unit reply exactly as the instrument returned it.
                RefValueLabel.Text = AmpUnitChang(RefLevel, AmpUnit.ToString)
                ShowRelBarValue(RefLevel)
                ' Val reads only the leading number and ignores trailing text such as a line
                ' terminator. The CInt on ScaleLabel.Text below relies on this, because it parses
                ' the cleaned label rather than the raw reply.
                ScaleLabel.Text = Val(strScaleValue)                                 'SHOW VALUE TO Status BAR SCALE
                ' CDbl on a raw reply throws if the reply is not numeric, which stops the sweep
                ' through the catch.
                FreqStartValue = CDbl(strFreqStart)
                FreqSpanValue = CDbl(strFreqSpan)
                RBWValue = CDbl(strRBWValue)
                VBWLabel.Text = FreqUnitChange(CDbl(strVBWValue))                               'SHOW VBW VALUE TO Status BAR VBW
                SpanFreqLabel.Text = FreqUnitChange(CDbl(strFreqSpan))
                AttLabel.Text = Val(strAttenuation)
                ScaleValue = CInt(ScaleLabel.Text)
                sweeptimeValue = Double.Parse(strSweepTime, Globalization.NumberStyles.Float) * 1000

                ' Picks sweeptime_rbw from the queried RBW in Hz using exact equality. Only 9000
                ' and 120000 have their own values; any other reply, for example 100000, falls to
                ' 141.
                If RBWValue = 9000 Then                                                         'Measure time = 6364 ms
                    sweeptime_rbw = 6364
                ElseIf RBWValue = 120000 Then                                                   'RBW =120KHZ(Measure time = 84853 ms)
                    sweeptime_rbw = 84853
                Else                                                                            'RBW =1MHZ
                    sweeptime_rbw = 141
                End If

                ShowSweepTime = 0            'BUG of Sweeptime's (READDELAYTIME is correct value)
                SweepTimeWaitValue = 0
                'Call limitline frequent for UI table
                For i = 0 To 0
                    ' Loads the probe, cable and preamp correction data for the set frequency
                    ' range.
                    ProbeFactorDataGridTraceData(FreqStartSetValue, FreqStopSetValue, i)
                    CableLossDataGridViewTraceData(FreqStartSetValue, FreqStopSetValue, i)
                    PreampFactorDataGridViewTraceData(FreqStartSetValue, FreqStopSetValue, i)
                    ' The segment time comes from SetFreqValue minus READDELAYTIME. It adds to the
                    ' total wait used for the progress bar, and, less MAXHOLDDELAYTIME, to the
                    ' displayed sweep time.
                    sweeptime = SetFreqValue(FreqStartSetValue, FreqStopSetValue, i) - READDELAYTIME
                    SweepTimeWaitValue = SweepTimeWaitValue + sweeptime
                    ShowSweepTime = ShowSweepTime + sweeptime - MAXHOLDDELAYTIME
                Next i

                SweepLabel.Text = TimeUnitChange(ShowSweepTime / 1000)
                SweepLabel.Text = "--"                                                          'fix display --- sweeptime is just close value.
                ' Scales the bar so each step covers 100 ms of the wait. For example, a wait of
                ' 6000 gives a Maximum of 60.
                SweepProgressBar.Maximum = Int(SweepTimeWaitValue) / 100                          'SETING PROGRESSBAR SCALE

                ' SetFreqValue is called with i = 1, left over from the loop. Timer.Interval
                ' rejects values below 1, and such a value throws into the catch below.
                Timer1.Interval = SetFreqValue(FreqStartSetValue, FreqStopSetValue, i)          'SET READ TRACE DELAY TIME
                ShowSweepTime = ShowSweepTime + Timer1.Interval - READDELAYTIME
                ' Timer1 drives the trace reads at the interval set above. Timer4 runs alongside
                ' it, and StopSweep turns both off.
                Timer1.Enabled = True
                Timer4.Enabled = True
                StartToolStripButton.Enabled = (False)
                PictureToolStripButton.Enabled = (False)
                SettingToolStripButton.Enabled = (False)
                StopToolStripButton.Enabled = (True)
            Catch ErrorMessage
                StopSweep()
                MessageBox.Show(ErrorMessage.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        ElseIf IsSucess = False Then
            If LimitLineCounter >= 2 Then
                StartToolStripButton.Enabled = (True)
                PictureToolStripButton.Enabled = (True)
            End If
            SettingToolStripButton.Enabled = (True)
            StopToolStripButton.Enabled = (False)
            CapturingGroupBox.Visible = False
            Timer4.Enabled = (False)
        End If
        ' Always returns Nothing, so callers cannot learn from the return value whether setup
        ' succeeded.
        Return Nothing
    End Function

    ''' <summary>
    ''' The Stop button ends the run through the same routine used on errors.
    ''' </summary>
    Private Sub StopToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StopToolStripButton.Click
        StopSweep()
    End Sub

    ''' <summary>
    ''' Ends a run from any state. It unlocks the correction grids and toolbar, stops Timer1 and
    ''' Timer4, hides the capturing box and frees the session. The session fields are not set to
    ''' Nothing, so a new run needs a new session object assigned to spSession or mbSession.
    ''' </summary>
    Function StopSweep()
        Try
            ProbeFactorDataGridView.Enabled = True
            CableLossDataGridView.Enabled = True
            PreampFactorDataGridView.Enabled = True
            SettingToolStripButton.Enabled = (True)
            StartToolStripButton.Enabled = (True)
            PictureToolStripButton.Enabled = (True)
            StopToolStripButton.Enabled = (False)
            Timer1.Enabled = (False)                        'Timer1 stop
            CapturingGroupBox.Visible = (False)
            Timer4.Enabled = (False)
            ' The COM port and baud rate selectors are enabled whichever transport is in use.
            COMComboBox.Enabled = (True)
            BauRateComboBox.Enabled = (True)
            ' The session to dispose is chosen by the radio button checked now, not the one used
            ' when the run started. If the selection changed since the run started, the wrong
            ' session field is disposed.
            If ComPortRadioButton.Checked Then
                If spSession IsNot Nothing Then spSession.Dispose()
            ElseIf TCPIPRadioButton.Checked Then
                If mbSession IsNot Nothing Then mbSession.Dispose()
            ElseIf USBRadioButton.Checked Then
                If mbSession IsNot Nothing Then mbSession.Dispose()
            ElseIf GPIBRadioButton.Checked Then
                If mbSession IsNot Nothing Then mbSession.Dispose()
            ElseIf WirelessRadioButton.Checked Then
                If mbSession IsNot Nothing Then mbSession.Dispose()
            End If
        Catch ErrorMessage As Exception
            ' On an error, only the grids are re-enabled. The buttons and timers stay in whatever
            ' state had been reached before the exception.
            ProbeFactorDataGridView.Enabled = True
            CableLossDataGridView.Enabled = True
            PreampFactorDataGridView.Enabled = True
            MessageBox.Show(ErrorMessage.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Always returns Nothing.
        Return Nothing
    End Function

End Class
