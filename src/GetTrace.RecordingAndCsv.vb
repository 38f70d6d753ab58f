' Writes spectrum trace data to text files in two ways: a timed recording and a one-off CSV
' export. The record button checks the interval and duration, opens the shared RecordFile writer,
' writes a header, sets RecordFlag and enables the timers. RecordSaveFile then appends one
' snapshot per call to that open writer. SaveCSVFile writes four traces of 601 points each. The
' key handlers stop typed input on the numeric boxes, and CloseButton_Click stops RecordTimer,
' restores the connection panels and closes RecordPlayFile.
Option Explicit On
Imports System
Imports System.Windows.Forms
Imports System.Math
Imports System.Drawing
Imports System.IO

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

#Region "Record Parameter"
    ''' <summary>
    ''' Both durations are built in seconds from the numeric boxes. For example, a 1 min 30 s
    ''' interval gives 90, and 1 day plus 2 hours gives 86400 + 7200 = 93600.
    ''' </summary>
    Private Sub RecordToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecordToolStripButton.Click
        Dim RecordInterval As Double ' (sec) 
        Dim LengthOfRecordTime As Double ' (sec) 

        'Recording interval
        RecordInterval = IntervalMinuteNumericUpDown.Value * 60 + IntervalSecondNumericUpDown.Value
        'Store the length of time setting
        LengthOfRecordTime = LenSecondNumericUpDown.Value + LenMinuteNumericUpDown.Value * 60 + _
                             LenHourNumericUpDown.Value * 60 * 60 + LenDayNumericUpDown.Value * 60 * 60 * 24
        MainForm.MenuStrip1.Focus() 'MenuStrip1 get focus for let keypress work

        Try
            ' A zero interval is rejected before anything else because the snapshot count below
            ' divides by RecordInterval. A zero length is also rejected, before the save dialog
            ' opens.
            If RecordInterval = 0 Then
                MessageBox.Show("Interval time setting error!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf LengthOfRecordTime = 0 Then
                MessageBox.Show("The length of time the stored setting error!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf RecordSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Not RecordSaveFileDialog.FileName = "" Then

                    ' This is the number of snapshots, with the +1 covering both the start and the
                    ' end. For example, a 60 s length at a 10 s interval gives 60 / 10 + 1 = 7.
                    LengthOfTime = (LengthOfRecordTime / RecordInterval) + 1

                    SweepProgressBar.Minimum = 1
                    SweepProgressBar.Value = 1
                    SweepProgressBar.Step = 1

                    ' While recording, the capture panel is shown and the setting, run and record
                    ' controls are disabled. Stop is the only listed button left enabled.
                    CapturingGroupBox.Visible = True
                    CapturingGroupBox.BringToFront()
                    RecordingGroupBox.Enabled = False
                    LimitLineGroupBox.Enabled = False
                    RecordingIntervalGroupBox.Enabled = False
                    PictureToolStripButton.Enabled = False
                    SettingAllParameterToolStripButton.Enabled = False
                    RunToolStripButton.Enabled = False
                    RecordToolStripButton.Enabled = False
                    PictureToolStripButton.Enabled = False
                    StopToolStripButton.Enabled = True

                    ' The form repaints first, so the disabled state is visible before the
                    ' parameter calls run.
                    Me.Refresh()

                    ' The parameters are sent and read back before the file is opened. If either
                    ' call throws, no file is created and RecordFlag stays unset.
                    SettingAllParameter()
                    ReadParameter()

                    ' The False argument overwrites any existing file, and the text is written as
                    ' ASCII. The writer is left open after this method returns so that
                    ' RecordSaveFile can append to it.
                    RecordFile = My.Computer.FileSystem.OpenTextFileWriter(RecordSaveFileDialog.FileName, False, System.Text.Encoding.ASCII)
                    RecordFlag = True

                    ' The header keeps the raw box values: the interval as minute:second and the
                    ' length as day:hour:minute:second.
                    RecordFile.WriteLine("Recording interval:" + CStr(IntervalMinuteNumericUpDown.Value) + ":" + CStr(IntervalSecondNumericUpDown.Value))
                    RecordFile.WriteLine("Store the length of time:" + CStr(LenDayNumericUpDown.Value) + ":" + CStr(LenHourNumericUpDown.Value) + _
                                         ":" + CStr(LenMinuteNumericUpDown.Value) + ":" + CStr(LenSecondNumericUpDown.Value))

                    LengthOfTimeCount = 0

                    DateProgressBar.Value = 1
                    PlayDateLabel.Text = "Recording time:"

                    PauseButton.Visible = False
                    RunNowButton.Visible = True

                    ' The timers are enabled last, only once the file, header and counters are
                    ' ready.
                    Timer1.Enabled = True
                    Timer4.Enabled = True

                End If
            End If

            ' This flag is cleared whether validation failed, the dialog was cancelled or
            ' recording started. It is skipped only if an exception is thrown first.
            RecordRunChangeFlag = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error10", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "Save CSV File"
    Private Sub CSVToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSVToolStripButton.Click
        MainForm.MenuStrip1.Focus() 'MenuStrip1 get focus for let keypress work
        SaveCSVFile()
    End Sub

    ''' <summary>
    ''' Always returns Nothing. The header lines copy the settings as text from the form labels, not
    ''' from the stored numeric values.
    ''' </summary>
    Function SaveCSVFile()
        'Export CSV format file
        Dim CSVFile As System.IO.StreamWriter
        Dim i, j As Integer
        Dim strTemp As Double
        Dim TempStep As Double
        Dim TempFreqValue As Double
        Dim SaveX() As Char

        Try
            ' A zero TraReadCounter means no trace has been read, so the function leaves before
            ' any dialog or file is opened.
            If TraReadCounter = 0 Then
                MessageBox.Show("No data!!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If

            If CSVSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Not CSVSaveFileDialog.FileName = "" Then
                    CSVFile = My.Computer.FileSystem.OpenTextFileWriter(CSVSaveFileDialog.FileName, False, System.Text.Encoding.ASCII)

                    CSVFile.WriteLine(DateLabel.Text)
                    CSVFile.WriteLine("Ref:" + RefValueLabel.Text + ",")
                    CSVFile.WriteLine("Att:" + AttLabel.Text + "dB,")
                    CSVFile.WriteLine("Sacle:" + ScaleLabel.Text + "dB/,")
                    CSVFile.WriteLine("Start Freq:" + StartFreqLabel.Text + ",")
                    CSVFile.WriteLine("Center:" + CenterFreqLabel.Text + ",")
                    CSVFile.WriteLine("Stop Freq:" + StopFreqLabel.Text + ",")
                    CSVFile.WriteLine("RBW:" + RBWLabel.Text + ",")
                    CSVFile.WriteLine("VBW:" + VBWLabel.Text + ",")
                    CSVFile.WriteLine("Span:" + SpanFreqLabel.Text + ",")
                    CSVFile.WriteLine("Sweep:" + SweepLabel.Text + ",")

                    ' All four traces are exported, whatever their state. RecordSaveFile, by
                    ' contrast, skips blank traces.
                    For j = 0 To (4 - 1) Step 1
                        CSVFile.WriteLine("Trace" + CStr(j + 1) + ":,")
                        ' The unit strings end with a line feed. If RefValueUnitString matches
                        ' none of the cases, no column heading row is written for that trace.
                        Select Case RefValueUnitString
                            Case "DBM" & vbLf
                                CSVFile.WriteLine("Frequency(MHz),Amplitude(dBm),")
                            Case "DBMV" & vbLf
                                CSVFile.WriteLine("Frequency(MHz),Amplitude(dBmV),")
                            Case "DBUV" & vbLf
                                CSVFile.WriteLine("Frequency(MHz),Amplitude(dBuV),")
                            Case "WATTS" & vbLf
                                CSVFile.WriteLine("Frequency(MHz),Amplitude(Watts),")
                            Case "VOLTS" & vbLf
                                CSVFile.WriteLine("Frequency(MHz),Amplitude(Volts),")
                        End Select

                        ' The 601 points cover 600 equal steps of the span. For example, a
                        ' 100000000 start with a 10000000 span gives a step of about 16666.67, and
                        ' point 600 lands at (10000000 + 100000000) / 1000000 = 110 MHz.
                        TempStep = FreqSpanValue / 600

                        For i = 0 To 600 Step 1
                            TempFreqValue = ((TempStep * (i)) + FreqStartValue) / 1000000
                            strTemp = TraDataValue(j, i)

                            ' Each row is "frequency,amplitude," and the amplitude comes straight
                            ' from TraDataValue(j, i).
                            SaveX = (TempFreqValue.ToString + "," + strTemp.ToString + ",").ToCharArray()
                            CSVFile.WriteLine(SaveX)

                        Next

                    Next

                    CSVFile.Close()

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error11", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return Nothing
    End Function
#End Region

    ''' <summary>
    ''' Marking every KeyPress as handled throws away typed characters on all seven numeric boxes.
    ''' </summary>
    Private Sub NumericUpDown_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LenSecondNumericUpDown.KeyPress, LenHourNumericUpDown.KeyPress, LenMinuteNumericUpDown.KeyPress, LenDayNumericUpDown.KeyPress, IntervalSecondNumericUpDown.KeyPress, IntervalMinuteNumericUpDown.KeyPress, PlayIntervalNumericUpDown.KeyPress
        e.Handled = True
    End Sub

    Private Sub NumericUpDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LenSecondNumericUpDown.KeyDown, LenHourNumericUpDown.KeyDown, LenMinuteNumericUpDown.KeyDown, LenDayNumericUpDown.KeyDown, IntervalSecondNumericUpDown.KeyDown, IntervalMinuteNumericUpDown.KeyDown, PlayIntervalNumericUpDown.KeyDown
        ' Together with the KeyPress handler, this means the boxes change only through the arrow
        ' keys or the spin buttons.
        If ((e.KeyValue <> Keys.Down) And (e.KeyValue <> Keys.Up)) Then
            'Only allow up/down arrow keys for text change on NumericUpDown control
            e.Handled = True
        End If
    End Sub

#Region "Record mode to run"
    ''' <summary>
    ''' Appends one timestamped snapshot to RecordFile, so it needs the writer opened by the record
    ''' button. Unlike the CSV export, the start frequency, span, RBW and reference level are
    ''' written from their stored values.
    ''' </summary>
    Function RecordSaveFile()

        Dim DataString As String
        Dim i, j As Integer
        Dim cb As CheckBox

        Try
            RecordFile.WriteLine("Data: " + Now.ToString("yyyy-MM-dd") + "     Time: " + Now.ToString("HH : mm : ss"))
            RecordFile.WriteLine("Ref:" + RefValueLabel.Text + "," + RefLevel.ToString)
            RecordFile.WriteLine("Att:" + AttLabel.Text + "dB,")
            RecordFile.WriteLine("Sacle:" + ScaleLabel.Text + "dB/,")
            RecordFile.WriteLine("Start Freq:" + FreqStartValue.ToString + ",")
            RecordFile.WriteLine("Center:" + CenterFreqLabel.Text + ",")
            RecordFile.WriteLine("Stop Freq:" + StopFreqLabel.Text + ",")
            RecordFile.WriteLine("RBW:" + CStr(RBWValue) + ",")
            RecordFile.WriteLine("VBW:" + VBWLabel.Text + ",")
            RecordFile.WriteLine("Span:" + FreqSpanValue.ToString + ",")
            RecordFile.WriteLine("Sweep:" + SweepLabel.Text + ",")

            ' If the unit string matches no case, the snapshot has no Unit line.
            Select Case RefValueUnitString
                Case "DBM" & vbLf
                    RecordFile.WriteLine("Unit:dBm,")
                Case "DBMV" & vbLf
                    RecordFile.WriteLine("Unit:dBmV,")
                Case "DBUV" & vbLf
                    RecordFile.WriteLine("Unit:dBuV,")
                Case "WATTS" & vbLf
                    RecordFile.WriteLine("Unit:Watts,")
                Case "VOLTS" & vbLf
                    RecordFile.WriteLine("Unit:Volts,")
            End Select

            For j = 0 To (4 - 1) Step 1
                ' A blank trace is written as a single line with no data. Any other trace gets a
                ' header line with its two TraStat values, then its 601 values on one line, each
                ' followed by a comma, ended by a bare line feed.
                If TraStat(j, 0) = BLANK Then
                    RecordFile.WriteLine("Trace" + CStr(j + 1) + ":Blank,")
                Else
                    RecordFile.WriteLine("Trace" + CStr(j + 1) + ":" + TraStat(j, 0).ToString + "," + TraStat(j, 1).ToString + ",")
                    For i = 0 To 600 Step 1
                        DataString = TraDataValue(j, i).ToString + ","
                        RecordFile.Write(DataString)
                    Next
                    'Break Line
                    RecordFile.Write(ControlChars.Lf)
                End If
            Next

            'Mkr X,Y value record(Normal)
            For j = 1 To 6 Step 1
                ' Controls.Find with True searches nested containers by name. Index (0) throws if
                ' no matching checkbox exists, and the Catch below handles that. Marker j reads
                ' its values from slot j - 1.
                cb = CType(Me.Controls.Find("Mkr" + j.ToString + "NorCheckBox", True)(0), CheckBox)
                If (cb.Checked = True) Then
                    RecordFile.WriteLine("Mkr" + CStr(j) + ":" + CStr(MkrXValue(j - 1)) + "," + CStr(MkrYValue(j - 1)) + ",")
                Else
                    RecordFile.WriteLine("Mkr" + CStr(j) + ":OFF")
                End If
            Next

            'Mkr X,Y value record(Delta)
            For j = 1 To 6 Step 1
                ' Delta markers use the same layout but with the DMkr prefix and the delta value
                ' arrays.
                cb = CType(Me.Controls.Find("Mkr" + j.ToString + "DeltaCheckBox", True)(0), CheckBox)
                If (cb.Checked = True) Then
                    RecordFile.WriteLine("DMkr" + CStr(j) + ":" + CStr(DeltaMkrXValue(j - 1)) + "," + CStr(DeltaMkrYValue(j - 1)) + ",")
                Else
                    RecordFile.WriteLine("DMkr" + CStr(j) + ":OFF")
                End If
            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error12", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return Nothing
    End Function
#End Region

    ''' <summary>
    ''' The progress bar is reset, RecordTimer is stopped and ConnectFlag is cleared. Run and
    ''' Connect are enabled again, so a new connection is needed after closing.
    ''' </summary>
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        DateProgressBar.Value = DateProgressBar.Minimum

        RecordTimer.Enabled = False
        RunToolStripButton.Enabled = True
        ConnectToolStripButton.Enabled = True
        ConnectFlag = False
        StopToolStripButton.Enabled = False

        ' The device, port, wireless and setting panels are shown again, and the playback panels
        ' and interval pictures are hidden.
        DevicenameGroupBox.Visible = True
        ConnectionPortGroupBox.Visible = True
        WirelessGroupBox.Visible = True
        SettingGroupBox.Visible = True
        PlayGroupBox.Visible = False
        PathGroupBox.Visible = False
        PathGroupBox.Visible = False
        IntervalX1PictureBox.Visible = False
        IntervalX2PictureBox.Visible = False
        IntervalPinkPictureBox.Visible = False

        GetToolStrip.Refresh()

        ' RecordPlayFile is closed only after the interface has been restored.
        RecordPlayFile.Close()

    End Sub
End Class
