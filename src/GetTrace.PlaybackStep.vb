' Plays back a recorded spectrum-analyzer file one frame per RecordTimer tick, reading "Key:value"
' lines from RecordPlayFile until the "DMkr6" line that closes a frame. Header keys update the
' setting labels and shared fields such as RefLevel and ScaleValue, trace lines set the trace
' icons and TraStat and are followed by a line of 601 levels, and marker lines fill the marker
' flags and positions. The stored levels are then turned into pixel rows, drawn with the markers
' onto the mainpb bitmap, shown in TracePictureBox and passed to ChannelPowerCalValue. The timer
' is switched off while a frame is handled and switched back on afterwards, unless the progress
' bar is full, in which case the file is rewound and playback stops. Any exception closes the file
' and returns the form to its connection setup view.
Imports NationalInstruments.VisaNS
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Diagnostics.Debug


Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each tick consumes exactly one frame and leaves the file positioned just after that frame's
    ''' "DMkr6" line, so the next tick continues with the next frame. The local flag and value
    ''' arrays start empty on every tick, so a marker missing from a frame is treated as off.
    ''' </summary>
    Private Sub RecordTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecordTimer.Tick


        Dim lineread As String
        Dim filegraphix As System.Drawing.Graphics
        Dim markerShow As Integer
        Dim refSignal As Boolean = False
        Dim mkrEnableFlag As Boolean() = New Boolean(6) {}
        Dim DeltamkrEnableFlag As Boolean() = New Boolean(6) {}
        Dim TracePens As System.Drawing.Pen() = New Pen(4) {}
        Dim MemoRead As String(,) = New String(4, 600) {}
        Dim MkrRead As String() = New String(600) {}
        Dim TraDataRead As Double(,) = New Double(4, 600) {}
        Dim SubMkrSplitString As String()
        Dim SplitString As String()

        Try


            ' Marks the handler as busy; it is cleared again only at the end of the successful
            ' path.
            TimerRun = 1


            ' Stopping the timer first keeps a slow frame from being overlapped by further ticks;
            ' it is re-enabled near the end only when more frames remain.
            RecordTimer.Enabled = False

            Dim j As Integer
            Dim i As Integer

            ' 451 lies just outside the 0..450 range that drawn traces are clamped to, so a trace
            ' left blank in this frame keeps a row value no drawn trace can have.
            For i = 0 To 3

                For j = 0 To 600

                    TraPixelValue(i, j) = 451

                Next j

            Next i


            ' Peek returns -1 at end of file, so the loop stops either there or earlier at the
            ' "DMkr6" Exit Do.
            Do While RecordPlayFile.Peek() >= 0

                lineread = RecordPlayFile.ReadLine
                ' Element 0 is the key, for example "RBW" from "RBW:3000,...". Element 1 holds
                ' only the text up to the next colon, which is why the "Data" case splits the
                ' whole line again.
                SubMkrSplitString = Split(lineread, ":")


                Dim Teststring As String = SubMkrSplitString(0)


                Select Case Teststring

                    Case "Data"

                        ' Splitting on "Data:" keeps every colon after the key, so a value such as
                        ' "12:30:05" stays whole in element 1.
                        SplitString = Split(lineread, "Data:")
                        PlayDateLabel.Text = "Recording time:" + SplitString(1)

                    Case "Ref"


                        ' The first field is shown as label text and the second is parsed as the
                        ' number RefLevel, which later serves as the top row in the pixel formula.
                        SplitString = Split(SubMkrSplitString(1), ",")
                        RefValueLabel.Text = SplitString(0)

                        'Get Ref Value.

                        RefLevel = Double.Parse(SplitString(1), System.Globalization.NumberStyles.Float)
                        ShowRelBarValue(RefLevel)

                    Case "Att"

                        ' The delimiter includes the unit, so the label gets only the number that
                        ' comes before "dB,".
                        SplitString = Split(SubMkrSplitString(1), "dB,")
                        AttLabel.Text = SplitString(0)

                    ' The key is matched literally as "Sacle". Its value becomes ScaleValue, the
                    ' divisor in the pixel formula further down.
                    Case "Sacle"

                        SplitString = Split(SubMkrSplitString(1), "dB/,")
                        ScaleLabel.Text = SplitString(0)

                        ScaleValue = CInt(ScaleLabel.Text)

                    Case "Start Freq"

                        SplitString = Split(SubMkrSplitString(1), ",")
                        ' The label shows a unit-formatted text, while FreqStartValue keeps the
                        ' raw parsed number.
                        StartFreqLabel.Text = FreqUnitChange(SplitString(0))

                        'Get Start Freq.

                        FreqStartValue = Double.Parse(SplitString(0), System.Globalization.NumberStyles.Float)

                    Case "Center"

                        SplitString = Split(SubMkrSplitString(1), ",")
                        CenterFreqLabel.Text = SplitString(0)

                    Case "Stop Freq"

                        SplitString = Split(SubMkrSplitString(1), ",")
                        StopFreqLabel.Text = SplitString(0)

                    Case "RBW"

                        SplitString = Split(SubMkrSplitString(1), ",")
                        RBWLabel.Text = FreqUnitChange(SplitString(0))

                        'Get RBW Value.

                        RBWValue = Double.Parse(SplitString(0), System.Globalization.NumberStyles.Float)

                    Case "VBW"

                        SplitString = Split(SubMkrSplitString(1), ",")
                        VBWLabel.Text = SplitString(0)

                    Case "Span"

                        SplitString = Split(SubMkrSplitString(1), ",")
                        SpanFreqLabel.Text = FreqUnitChange(SplitString(0))

                        'Get Span Value.

                        FreqSpanValue = Double.Parse(SplitString(0), System.Globalization.NumberStyles.Float)

                    Case "Sweep"


                        SplitString = Split(SubMkrSplitString(1), ",")
                        SweepLabel.Text = SplitString(0)

                    ' UnitString is handed to ChannelPowerCalValue after drawing, together with
                    ' the trace levels.
                    Case "Unit"

                        SplitString = Split(SubMkrSplitString(1), ",")
                        UnitString = SplitString(0)

                    ' A trace line is either "Trace1:Blank," with no data line after it, or
                    ' "Trace1:state,detector,...", which is followed by one line of at least 601
                    ' comma-separated levels. Fewer fields raise an index error, which ends
                    ' playback through the Catch.
                    Case "Trace1"

                        If SubMkrSplitString(1) = "Blank," Then

                            Tra1StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_BLANK
                            Trace1PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONBLANK
                            TraStat(0, 0) = BLANK

                        Else

                            SplitString = Split(SubMkrSplitString(1), ",")
                            TraStat(0, 0) = CInt(SplitString(0))

                            ' The string is compared with integer cases through implicit
                            ' conversion. Values outside 0..3 leave the status image unchanged.
                            Select Case SplitString(0)

                                Case 0

                                    Tra1StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_AC_W

                                Case 1

                                    Tra1StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_AMAX

                                Case 2

                                    Tra1StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_AMIN

                                Case 3

                                    Tra1StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_AVIEW

                            End Select

                            ' The second field selects the detector icon. Values outside 0..6
                            ' leave the previous icon in place.
                            Select Case SplitString(1)

                                Case 0

                                    Trace1PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONA_NML

                                Case 1

                                    Trace1PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONA_PKP

                                Case 2

                                    Trace1PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONA_PKN

                                Case 3

                                    Trace1PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONA_SMP

                                Case 4

                                    Trace1PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONA_AVG

                                Case 5

                                    Trace1PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONA_QP

                                Case 6

                                    Trace1PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONA_AVG1

                            End Select

                            ' The data line is read here inside the Case, so the outer loop never
                            ' sees it as a key line.
                            SplitString = Split(RecordPlayFile.ReadLine, ",")
                            Dim k As Integer

                            For k = 0 To 600

                                MemoRead(0, k) = SplitString(k)

                            Next k

                        End If


                    ' Same layout as Trace1, writing row 1 of TraStat and MemoRead and using the B
                    ' icon set.
                    Case "Trace2"

                        If SubMkrSplitString(1) = "Blank," Then

                            Tra2StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_BLANK
                            Trace2PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONBLANK
                            TraStat(1, 0) = BLANK

                        Else
                            SplitString = Split(SubMkrSplitString(1), ",")
                            TraStat(1, 0) = CInt(SplitString(0))

                            Select Case SplitString(0)

                                Case 0

                                    Tra2StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_BC_W

                                Case 1

                                    Tra2StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_BMAX

                                Case 2

                                    Tra2StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_BMIN

                                Case 3

                                    Tra2StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_BVIEW

                            End Select

                            Select Case SplitString(1)

                                Case 0

                                    Trace2PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONB_NML

                                Case 1

                                    Trace2PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONB_PKP

                                Case 2

                                    Trace2PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONB_PKN

                                Case 3

                                    Trace2PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONB_SMP

                                Case 4

                                    Trace2PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONB_AVG

                                Case 5

                                    Trace2PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONB_QP

                                Case 6

                                    Trace2PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONB_AVG1

                            End Select

                            SplitString = Split(RecordPlayFile.ReadLine, ",")
                            Dim k As Integer

                            For k = 0 To 600

                                MemoRead(1, k) = SplitString(k)

                            Next k
                        End If

                    ' Same layout as Trace1, writing row 2 and using the C icon set.
                    Case "Trace3"

                        If SubMkrSplitString(1) = "Blank," Then

                            Tra3StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_BLANK
                            Trace3PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONBLANK
                            TraStat(2, 0) = BLANK

                        Else


                            SplitString = Split(SubMkrSplitString(1), ",")
                            TraStat(2, 0) = CInt(SplitString(0))

                            Select Case SplitString(0)

                                Case 0

                                    Tra3StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_CC_W

                                Case 1

                                    Tra3StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_CMAX

                                Case 2

                                    Tra3StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_CMIN

                                Case 3

                                    Tra3StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_CVIEW

                            End Select

                            Select Case SplitString(1)

                                Case 0

                                    Trace3PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONC_NML

                                Case 1

                                    Trace3PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONC_PKP

                                Case 2

                                    Trace3PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONC_PKN

                                Case 3

                                    Trace3PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONC_SMP

                                Case 4

                                    Trace3PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONC_AVG

                                Case 5

                                    Trace3PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONC_QP

                                Case 6

                                    Trace3PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONC_AVG1

                            End Select

                            SplitString = Split(RecordPlayFile.ReadLine, ",")

                            Dim k As Integer

                            For k = 0 To 600

                                MemoRead(2, k) = SplitString(k)

                            Next
                        End If

                    ' Same layout as Trace1, writing row 3 and using the D icon set.
                    Case "Trace4"

                        If SubMkrSplitString(1) = "Blank," Then

                            Tra4StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_BLANK
                            Trace4PictureBox.Image = Global.MineVia.My.Resources.Resources.ICONBLANK
                            TraStat(3, 0) = BLANK

                        Else

                            SplitString = Split(SubMkrSplitString(1), ",")
                            TraStat(3, 0) = CInt(SplitString(0))

                            Select Case SplitString(0)

                                Case 0

                                    Tra4StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_DC_W

                                Case 1

                                    Tra4StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_DMAX

                                Case 2

                                    Tra4StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_DMIN

                                Case 3

                                    Tra4StatPictureBox.Image = Global.MineVia.My.Resources.Resources.tr_DVIEW

                            End Select

                            Select Case SplitString(1)

                                Case 0

                                    Trace4PictureBox.Image = Global.MineVia.My.Resources.Resources.ICOND_NML

                                Case 1

                                    Trace4PictureBox.Image = Global.MineVia.My.Resources.Resources.ICOND_PKP

                                Case 2

                                    Trace4PictureBox.Image = Global.MineVia.My.Resources.Resources.ICOND_PKN

                                Case 3

                                    Trace4PictureBox.Image = Global.MineVia.My.Resources.Resources.ICOND_SMP

                                Case 4

                                    Trace4PictureBox.Image = Global.MineVia.My.Resources.Resources.ICOND_AVG

                                Case 5

                                    Trace4PictureBox.Image = Global.MineVia.My.Resources.Resources.ICOND_QP

                                Case 6

                                    Trace4PictureBox.Image = Global.MineVia.My.Resources.Resources.ICOND_AVG1

                            End Select

                            SplitString = Split(RecordPlayFile.ReadLine, ",")
                            Dim k As Integer

                            For k = 0 To 600

                                MemoRead(3, k) = SplitString(k)

                            Next
                        End If

                    ' Splitting "Mkr3" on "Mkr" gives "" and "3", and the implicit conversion
                    ' minus 1 gives index 2. The matched keys restrict the index to 0..5.
                    Case "Mkr1", "Mkr2", "Mkr3", "Mkr4", "Mkr5", "Mkr6"

                        SplitString = Split(SubMkrSplitString(0), "Mkr")
                        markerShow = SplitString(1) - 1

                        ' "OFF" clears the flag. Any other value must be "x,y" with both parts
                        ' parsable as doubles.
                        If SubMkrSplitString(1) = "OFF" Then

                            mkrEnableFlag(markerShow) = False

                        Else

                            mkrEnableFlag(markerShow) = True


                            SplitString = Split(SubMkrSplitString(1), ",")
                            MkrXValue(markerShow) = Double.Parse(SplitString(0), System.Globalization.NumberStyles.Float)
                            MkrYValue(markerShow) = Double.Parse(SplitString(1), System.Globalization.NumberStyles.Float)


                        End If

                    ' Same scheme as the normal markers, filling the delta flag array and
                    ' DeltaMkrXValue/DeltaMkrYValue.
                    Case "DMkr1", "DMkr2", "DMkr3", "DMkr4", "DMkr5", "DMkr6"

                        SplitString = Split(SubMkrSplitString(0), "DMkr")
                        markerShow = SplitString(1) - 1


                        If SubMkrSplitString(1) = "OFF" Then

                            DeltamkrEnableFlag(markerShow) = False


                        Else

                            DeltamkrEnableFlag(markerShow) = True

                            SplitString = Split(SubMkrSplitString(1), ",")
                            DeltaMkrXValue(markerShow) = Double.Parse(SplitString(0), System.Globalization.NumberStyles.Float)
                            DeltaMkrYValue(markerShow) = Double.Parse(SplitString(1), System.Globalization.NumberStyles.Float)

                        End If


                        ' "DMkr6" is the frame terminator. A frame missing it would run on into
                        ' the next frame's lines until end of file.
                        If SubMkrSplitString(0) = "DMkr6" Then


                            Exit Do


                        End If


                End Select

            Loop


            Dim tempbp As System.Drawing.Bitmap
            ' Pen index matches trace row: 0 yellow, 1 fuchsia, 2 cyan, 3 orange. All four are
            ' disposed after drawing.
            TracePens(0) = New System.Drawing.Pen(Color.Yellow, 1)
            TracePens(1) = New System.Drawing.Pen(Color.Fuchsia, 1)
            TracePens(2) = New System.Drawing.Pen(Color.Cyan, 1)
            TracePens(3) = New System.Drawing.Pen(Color.FromArgb(255, 128, 0), 1)
            ' The traces and markers are drawn onto this bitmap, which is then given to
            ' TracePictureBox.
            tempbp = My.Resources.mainpb

            filegraphix = Graphics.FromImage(tempbp)

            Dim m As Integer

            For m = 0 To 3

                ' Blank traces are skipped, so their MemoRead row is never parsed and their
                ' TraDataValue row keeps whatever it held before.
                If TraStat(m, 0) = BLANK Then

                    Continue For

                End If

                Dim p As Integer

                For p = 0 To 600

                    TraDataRead(m, p) = Double.Parse(MemoRead(m, p), System.Globalization.NumberStyles.Float)
                    ' Each scale step is 45 pixels below RefLevel. For example, with RefLevel -10,
                    ' a level of -55 and ScaleValue 10: (-10 - -55) * 45 / 10 = 202.5, which Int
                    ' truncates to row 202.
                    TraPixelValue(m, p) = Int((RefLevel - TraDataRead(m, p)) * 45 / ScaleValue)

                    ' Levels above the reference would give negative rows, so they are pinned to
                    ' the top edge at 0.
                    If TraPixelValue(m, p) < 0 Then

                        TraPixelValue(m, p) = 0
                    End If

                    ' 450 rows make up the plot height, so levels far below the reference are
                    ' pinned to the bottom edge.
                    If TraPixelValue(m, p) > 450 Then

                        TraPixelValue(m, p) = 450
                    End If

                    ' Each point from the second one onward is joined to the previous point, so
                    ' 601 points give 600 segments, offset by MAIN_SHIFT_X/MAIN_SHIFT_Y into the
                    ' plot area.
                    If p > 0 Then

                        filegraphix.DrawLine(TracePens(m), p - 1 + MAIN_SHIFT_X, TraPixelValue(m, p - 1) + MAIN_SHIFT_Y, _
                                                 p + MAIN_SHIFT_X, TraPixelValue(m, p) + MAIN_SHIFT_Y)

                    End If


                    ' The parsed level is kept in TraDataValue, which ChannelPowerCalValue reads
                    ' after the frame is drawn.
                    TraDataValue(m, p) = TraDataRead(m, p)

                Next

            Next

            TraReadCounter = 1

            ' Markers are drawn after all traces so they appear on top. The Graphics object is
            ' disposed only once both have finished drawing.
            RecordMarkerShow(mkrEnableFlag, DeltamkrEnableFlag, filegraphix)
            filegraphix.Dispose()

            For m = 0 To 3
                TracePens(m).Dispose()
            Next

            ' The new bitmap is assigned before the old image is disposed, so the picture box
            ' never holds a disposed image.
            Dim oldImage As Image = TracePictureBox.Image
            TracePictureBox.Image = tempbp
            If oldImage IsNot Nothing Then oldImage.Dispose()

            ' One step per frame, so reaching Maximum means the last frame has been shown.
            DateProgressBar.PerformStep()

            ChannelPowerCalValue(TraDataValue, UnitString)

            ' At the final frame, playback stops and the file is rewound for a later run.
            If DateProgressBar.Value = DateProgressBar.Maximum Then

                PauseFlag = False
                PauseButton.Image = Global.MineVia.My.Resources.Resources.Pause_icon
                RecordTimer.Enabled = False

                RecordPlayFile.BaseStream.Seek(0, SeekOrigin.Begin)
                ' StreamReader keeps its own buffer, so seeking only the base stream would leave
                ' stale text. Discarding the buffer makes the next ReadLine start from the
                ' beginning.
                RecordPlayFile.DiscardBufferedData()
                ' This read skips the first line of the file, so the next run starts at the line
                ' after it.
                lineread = RecordPlayFile.ReadLine

                ' Resetting the bar to 1 rather than 0 restarts the frame count for the next run.
                DateProgressBar.Value = 1
                PauseButton.Visible = False
                RunNowButton.Visible = True

            Else
                ' More frames remain, so the timer is re-armed to play the next frame on the
                ' following tick.
                RecordTimer.Enabled = True

            End If

            TimerRun = 0

        Catch ex As System.Exception

            ' Any parse, index or drawing failure ends playback: the file is closed, the connect
            ' and run buttons and the setup group boxes are restored, the play and path groups are
            ' hidden, and the message is shown.
            RecordPlayFile.Close()
            RunToolStripButton.Enabled = True
            ConnectToolStripButton.Enabled = True
            ConnectFlag = False
            StopToolStripButton.Enabled = False

            DevicenameGroupBox.Visible = True
            ConnectionPortGroupBox.Visible = True
            WirelessGroupBox.Visible = True
            SettingGroupBox.Visible = True
            PlayGroupBox.Visible = False
            PathGroupBox.Visible = False
            GetToolStrip.Refresh()

            MessageBox.Show(ex.Message, "Error13", MessageBoxButtons.OK, MessageBoxIcon.Stop)


        End Try


    End Sub
End Class
