' Each Timer1 tick reads up to four 601-point traces from the instrument, or reuses an earlier
' CLEAN trace with the same setting, and turns every point into a pixel offset from RefLevel and
' ScaleValue. It then draws the traces onto the My.Resources.mainpb bitmap and shows that bitmap
' in TracePictureBox. Timer1 and Timer4 are stopped at the start of the tick and restarted only
' when a recording continues. With RecordFlag set, each tick saves a record, may send an e-mail
' image, and ends the recording once LengthOfTimeCount reaches LengthOfTime. Without RecordFlag
' the tick is a single capture that restores the idle toolbar. Any exception closes an open record
' file, restores the controls and shows the message.
Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    'Record

    'TrShow and unit condition

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim g As Graphics
        Dim i As Integer
        Dim j As Integer
        Dim TrData(,) As String
        Dim temp(600) As String
        Dim dBmValue2(,) As Double
        Dim LineReadCounter(,) As Integer
        Dim TraPen() As Pen
        Dim SameConditionFlag As Boolean
        Dim SameConditionTr As Integer
        Dim TraReadEnabled() As Boolean
        Dim RecordTime As Double
        Dim ReadFlag As Boolean

        ' Rows run 0 to 4 but only 0 to 3 are used, and each row holds 601 points, index 0 to 600.
        ReDim TrData(4, 600)
        ReDim dBmValue2(4, 600)
        ReDim LineReadCounter(4, 600)
        ReDim TraPen(4)

        SameConditionFlag = False
        Dim temp1, temp2, temp3 As Integer

        ' Marks the traces already handled as CLEAN during this tick, so that later CLEAN traces
        ' can match them.
        ReDim TraReadEnabled(3)
        TraReadEnabled(0) = False
        TraReadEnabled(1) = False
        TraReadEnabled(2) = False
        TraReadEnabled(3) = False

        ' Seconds between records, for example 2 minutes and 30 seconds gives 150, which later
        ' becomes a Timer1.Interval of 150000 ms.
        RecordTime = (IntervalMinuteNumericUpDown.Value * 60) + IntervalSecondNumericUpDown.Value

        Try
            ' 451 is one past the 0 to 450 range that drawn points are clamped to, so a BLANK
            ' trace keeps an out-of-range value.
            For i = 0 To 3
                For j = 0 To 600
                    Me.TraPixelValue(i, j) = 451
                Next
            Next

                ' Stopping both timers first keeps a slow instrument read from letting another
                ' tick start before this one finishes.
                Timer1.Enabled = False
                Timer4.Enabled = False
                Me.CapturingGroupBox.Visible = False

                For i = 0 To 3      'get data from 4 traces
                    ' A trace in state BLANK is neither read nor drawn, and its TrData row is left
                    ' empty.
                    If (TraStat(i, 0) = BLANK) Then
                        'nothing
                    Else
                        ' A CLEAN trace reuses the data of an earlier CLEAN trace with the
                        ' same TraStat(i, 1) setting instead of querying the instrument again.
                        ' Only lower indices are checked, and the last match wins.
                        If TraStat(i, 0) = CLEAN Then
                            TraReadEnabled(i) = True
                            SameConditionFlag = False

                            ' The loop runs up to i, but the inner check skips i itself, so only
                            ' lower-numbered CLEAN traces can match.
                            For temp1 = 0 To i
                                If (temp1 <> i) Then    'except equal self
                                    If (TraReadEnabled(temp1)) Then
                                        If (TraStat(i, 1) = TraStat(temp1, 1)) Then
                                            SameConditionTr = temp1
                                            SameConditionFlag = True
                                        End If
                                    End If
                                End If
                            Next

                            If Not (SameConditionFlag) Then
                                If IDNSelect = False Then
                                    ' The reply must split into at least 601 comma-separated
                                    ' fields, or the copy loop below throws and the Catch block
                                    ' ends the capture.
                                    temp = Split(SendCommand(":trac? trac" & i + 1, True, ReadFlag), ",")
                                Else
                                    temp = Split(SendCommand_TraceReadByte(":pixel? trac" & i + 1, True, ReadFlag), ",")
                                End If
                            Else
                                ' Copies the row already stored for the matching trace, so no
                                ' query is sent to the instrument.
                                For temp2 = 0 To 600
                                    temp(temp2) = TrData(SameConditionTr, temp2)
                                Next
                            End If
                        Else
                            If IDNSelect = False Then
                                temp = Split(SendCommand(":trac? trac" & i + 1, True, ReadFlag), ",")
                            Else
                                temp = Split(SendCommand_TraceReadByte(":pixel? trac" & i + 1, True, ReadFlag), ",")
                            End If
                        End If
                        For temp3 = 0 To 600
                            TrData(i, temp3) = temp(temp3)
                        Next
                    End If
                Next

            Dim bm As Bitmap
            ' Pen colour is fixed by trace index: 1 yellow, 2 fuchsia, 3 cyan, 4 orange.
            TraPen(0) = New Pen(Color.Yellow, 1)
            TraPen(1) = New Pen(Color.Fuchsia, 1)
            TraPen(2) = New Pen(Color.Cyan, 1)
            TraPen(3) = New Pen(Color.FromArgb(255, 128, 0), 1)
            ' The trace lines are drawn onto the grid picture from resources.
            bm = My.Resources.mainpb
            g = Graphics.FromImage(bm)

            For i = 0 To 3
                If (TraStat(i, 0) = BLANK) Then
                    'nothing
                Else
                    For j = 0 To 600
                        ' The parsed reading is in the unit the instrument returned, so the Watts
                        ' and Volts cases convert it to dBm before scaling.
                        dBmValue2(i, j) = Double.Parse(TrData(i, j), Globalization.NumberStyles.Float)
                        Select Case UnitComboBox.Text
                            Case "Watts"
                                ' Scaling is 45 pixels per ScaleValue step below the reference.
                                ' For example, in dBm with RefLevel 0, a reading of -20 and
                                ' ScaleValue 10 gives (0 + 20) * 45 / 10 = 90.
                                TraPixelValue(i, j) = Int(((Changunit_WattstodBm(RefLevel) - Changunit_WattstodBm(dBmValue2(i, j))) * 45 / ScaleValue))
                            Case "Volts"
                                TraPixelValue(i, j) = Int(((Changunit_VoltstodBm(RefLevel) - Changunit_VoltstodBm(dBmValue2(i, j))) * 45 / ScaleValue))
                            Case Else   'dBm
                                TraPixelValue(i, j) = Int(((RefLevel - dBmValue2(i, j)) * 45 / ScaleValue))
                        End Select
                        ' Int rounds toward negative infinity, so a point above the reference,
                        ' such as -4.5, becomes -5 and is clamped to 0 here.
                        If (TraPixelValue(i, j) < 0) Then
                            TraPixelValue(i, j) = 0
                        End If
                        If (TraPixelValue(i, j) > 450) Then
                            TraPixelValue(i, j) = 450
                        End If
                        If j > 0 Then
                            ' Each point is joined to the one before it, so point 0 only serves as
                            ' the start of the first segment.
                            g.DrawLine(TraPen(i), (j - 1) + MAIN_SHIFT_X, TraPixelValue(i, j - 1) + MAIN_SHIFT_Y, (j + MAIN_SHIFT_X), TraPixelValue(i, j) + MAIN_SHIFT_Y)
                        End If
                        ' Stores the unrounded reading, not the pixel value, in TraDataValue.
                        TraDataValue(i, j) = dBmValue2(i, j)
                    Next
                End If
            Next

            TraReadCounter = 1
            If (RecordRunChangeFlag = True) Then
                ReadParameter()
                RecordRunChangeFlag = False
                Me.Refresh()
            End If

            ' Markers go onto the same Graphics, so they must be drawn before it is disposed.
            MarkerShow(g)
            g.Dispose()
            For i = 0 To 3
                TraPen(i).Dispose()
            Next
            ' The previous image is disposed only after the new bitmap is assigned, so the picture
            ' box never refers to a disposed image.
            Dim oldImage As Image = TracePictureBox.Image
            TracePictureBox.Image = bm
            If oldImage IsNot Nothing Then oldImage.Dispose()
            If (RecordFlag = True) Then
                SweepProgressBar.Value = 1
                CapturingGroupBox.Visible = True
                RecordSaveFile()
                ' RecordFlag is tested again after RecordSaveFile, and the interval falls back to
                ' SweepTimeValue if the flag is no longer set.
                If (RecordFlag = True) Then
                    Timer1.Interval = RecordTime * 1000
                Else
                    Timer1.Interval = SweepTimeValue
                End If
                If (RecordFlag = True) Then
                    ' The maximum counts 100 ms steps, for example 150 s gives 150000 / 100 =
                    ' 1500.
                    SweepProgressBar.Maximum = Int(RecordTime * 1000) / 100
                Else
                    ' A sweep time under 100 ms, such as 50, would give 0.5, so the maximum is
                    ' held at 1.
                    If ((Int(SweepTimeValue) / 100) < 1) Then
                        SweepProgressBar.Maximum = 1
                    Else
                        SweepProgressBar.Maximum = Int(SweepTimeValue) / 100
                    End If
                End If

                LengthOfTimeCount = LengthOfTimeCount + 1

                If (SettingEmailForm.SendemailCheckBox.Checked = True) Then
                    ' AndAlso calls SendEmailTempBitmap here only in single mode, and a True
                    ' result clears the checkbox so no further mail is sent. In single mode a
                    ' False result falls through to the Else branch, which calls it again when
                    ' SendEMailTimer is idle.
                    If (SettingEmailForm.SendModeSingleRadioButton.Checked = True) AndAlso (SendEmailTempBitmap(dBmValue2)) Then
                        SettingEmailForm.SendemailCheckBox.Checked = False
                    Else
                        If (SendEMailTimer.Enabled = False) Then
                            SendEmailTempBitmap(dBmValue2)
                            SendEMailTimer.Enabled = True
                        End If
                    End If
                End If

                ' The recording stops on the tick that brings the count up to LengthOfTime, for
                ' example the tenth recorded tick when LengthOfTime is 10.
                If (LengthOfTime <= LengthOfTimeCount) Then
                    RecordFile.Close()
                    Timer1.Enabled = False

                    RunToolStripButton.Enabled = True
                    StopToolStripButton.Enabled = False
                    RecordingGroupBox.Enabled = True
                    LimitLineGroupBox.Enabled = True
                    RecordingIntervalGroupBox.Enabled = True
                    RecordFlag = False
                    RecordTimer.Enabled = False
                    Timer4.Enabled = False
                    Me.CapturingGroupBox.Visible = False
                    Me.CapturingGroupBox.Refresh()
                    ' Recording, picture and settings buttons come back only while ConnectFlag is
                    ' set.
                    If (ConnectFlag = True) Then
                        RecordToolStripButton.Enabled = True
                        PictureToolStripButton.Enabled = True
                        SettingAllParameterToolStripButton.Enabled = True
                    End If
                Else
                    ' Re-enabling the timers here is the only path that continues a recording.
                    Timer1.Enabled = True
                    Timer4.Enabled = True
                End If
            Else
                ' A capture without recording runs for one tick and then returns every control to
                ' its idle state.
                RunToolStripButton.Enabled = True
                PictureToolStripButton.Enabled = True
                SettingAllParameterToolStripButton.Enabled = True
                RecordToolStripButton.Enabled = True
                StopToolStripButton.Enabled = False
                RecordingGroupBox.Enabled = True
                LimitLineGroupBox.Enabled = True
                RecordingIntervalGroupBox.Enabled = True
                RecordFlag = False
                Timer1.Enabled = False
                Timer4.Enabled = False
            End If
        Catch ex As Exception
            ' RecordFile is closed only when a recording was in progress.
            If (RecordFlag = True) Then
                RecordFile.Close()
            End If
            Timer1.Enabled = False
            RecordTimer.Enabled = False
            RunToolStripButton.Enabled = True
            PictureToolStripButton.Enabled = True
            SettingAllParameterToolStripButton.Enabled = True
            RecordToolStripButton.Enabled = True
            StopToolStripButton.Enabled = False
            RecordingGroupBox.Enabled = True
            LimitLineGroupBox.Enabled = True
            RecordingIntervalGroupBox.Enabled = True
            Me.CapturingGroupBox.Visible = False
            RecordFlag = False
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Divides by 0.001 to turn watts into milliwatts and takes 10·log10, so 0.001 W gives 0 dBm.
    ''' Zero gives negative infinity and a negative input gives NaN.
    ''' </summary>
    Public Function Changunit_WattstodBm(ByVal changunitvar As Double) As Double
        Dim unitdbm1 As Double
        Dim unitdbm2 As Double
        unitdbm1 = changunitvar / ((10) ^ (-3))
        unitdbm2 = 10 * Math.Log10(unitdbm1)
        Changunit_WattstodBm = unitdbm2
    End Function

    ''' <summary>
    ''' V² / 0.05 equals V² / 50 in watts expressed in milliwatts, so 1 V gives 20 mW, which is
    ''' about 13.01 dBm.
    ''' </summary>
    Public Function Changunit_VoltstodBm(ByVal changunitvar As Double) As Double
        Dim unitdbm1 As Double
        Dim unitdbm2 As Double
        unitdbm1 = changunitvar * changunitvar / 0.05
        unitdbm2 = 10 * Math.Log10(unitdbm1)
        Changunit_VoltstodBm = unitdbm2
    End Function

End Class
