' Reads up to six normal and six delta markers from the connected analyzer, writes their readings
' to the form's labels, and draws each marker's icon onto the trace graphics passed in. Normal
' markers are handled before delta markers because a delta's amplitude and position are built from
' the normal marker with the same index, through the shared MkrXValue and MkrYValue arrays. Helper
' functions format amplitudes in the unit chosen in UnitComboBox. The rest of the code sets up the
' form on load and switches it into playback of a recorded file. It also lets the user drag two
' bar images and a translucent band across the trace to pick a channel-power range, recomputing
' ChannelPowerCalValue as they move.
Imports NationalInstruments
Imports NationalInstruments.VisaNS
Imports System.Text
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Drawing.Bitmap
Imports System.Math
Imports System.Drawing.Drawing2D

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws into gbmp, which must already hold the trace image, and composites each marker icon on
    ''' top at a pixel position derived from the instrument's readings. Controls are looked up by
    ''' name, so each index 1 to 6 needs its checkbox, picture box and labels named to the shown
    ''' pattern, or Find(...)(0) throws. The function sets no return value.
    ''' </summary>
    Public Function MarkerShow(ByVal gbmp As Graphics)
        Dim tmppic As Bitmap
        Dim Mkrx, Mkry As Integer
        Dim QueryFlag As Boolean

        For Marker_i As Integer = 1 To 6
            Dim Mkr_NoCheck As CheckBox = CType(Me.Controls.Find("Mkr" & CStr(Marker_i) & "NorCheckBox", True)(0), CheckBox)
            If Mkr_NoCheck.Checked = True Then
                ' Each query goes to the instrument through SendCommand and the reply is parsed as
                ' a float, so a reply that is not numeric throws here and ends the whole pass.
                MkrXValue(Marker_i - 1) = Double.Parse(SendCommand(":CALC:MARK" & CStr(Marker_i) & ":X?", True, QueryFlag), System.Globalization.NumberStyles.Float)
                MkrYValue(Marker_i - 1) = Double.Parse(SendCommand(":CALC:MARK" & CStr(Marker_i) & ":Y?", True, QueryFlag), System.Globalization.NumberStyles.Float)
                Dim Mkr_pic As Object = Me.Controls.Find("Mkr" & CStr(Marker_i) & "PictureBox", True)(0)
                Me.Controls.Find("Mkr" & CStr(Marker_i) & "AmpLabel", True)(0).Text = AmpUnitChang(MkrYValue(Marker_i - 1), UnitComboBox.Text)
                ' Pixel Y is the dB distance below the reference level times 45 pixels per
                ' division, divided by ScaleValue. For example, RefLevel 0, ScaleValue 10 and a
                ' marker at -30 give (0 - (-30)) × 45 / 10 = 135 pixels down. Watts and Volts
                ' readings are first converted to dBm so the same scale applies.
                Select Case UnitComboBox.Text
                    Case "Watts"
                        Mkry = CInt(Int((Changunit_WattstodBm(RefLevel) - Changunit_WattstodBm(MkrYValue(Marker_i - 1))) * 45.0 / ScaleValue)) ' 45 is the PreDefine Grid Length
                    Case "Volts"
                        Mkry = CInt(Int((Changunit_VoltstodBm(RefLevel) - Changunit_VoltstodBm(MkrYValue(Marker_i - 1))) * 45.0 / ScaleValue)) ' 45 is the PreDefine Grid Length
                    Case Else
                        Mkry = CInt(Int((RefLevel - MkrYValue(Marker_i - 1)) * 45.0 / ScaleValue)) ' 45 is the PreDefine Grid Length
                End Select
                ' Levels above the reference would give a negative offset, so they are pinned to
                ' the top edge instead of being dropped. Markers far below the reference still
                ' fail the 601 test and are not drawn.
                If Mkry < 0 Then
                    Mkry = 0
                End If

                ' Zero span means a time sweep: the marker X is read as seconds, shown in ms, and
                ' placed in proportion to SweepTimeValue across 601 pixels. For example, X = 0.005
                ' with a sweep time of 10 gives 5 / 10 × 601 = 300.5, floored to 300. The span
                ' text is compared as a number, so it must hold numeric text.
                If SpanTextBox.Text = 0 Then
                    Me.Controls.Find("Mkr" & CStr(Marker_i) & "FreqLabel", True)(0).Text = CStr(MkrXValue(Marker_i - 1) * 1000) & "ms"
                    Mkrx = CInt(Int(MkrXValue(Marker_i - 1) * 1000 / SweepTimeValue * 601))
                Else
                    Me.Controls.Find("Mkr" & CStr(Marker_i) & "FreqLabel", True)(0).Text = FreqUnitChange(MkrXValue(Marker_i - 1))
                    ' In frequency mode each pixel covers a 600th of the span. With start 1000,
                    ' span 600 and a marker at 1300, x = 300 / 1 = 300.
                    Mkrx = CInt(Int((MkrXValue(Marker_i - 1) - FreqStartValue) / (FreqSpanValue / 600)))
                End If

                ' Only markers inside 0 to 601 on both axes are drawn. The icon is scaled to its
                ' picture box size and offset by 1 and 8 pixels, and the scaled copy is disposed
                ' right after drawing.
                If Mkrx >= 0 And Mkrx <= 601 And Mkry >= 0 And Mkry <= 601 Then
                    tmppic = New Bitmap(Mkr_pic.image, Me.Controls.Find("Mkr" & CStr(Marker_i) & "PictureBox", True)(0).Size.Width, Me.Controls.Find("Mkr" & CStr(Marker_i) & "PictureBox", True)(0).Size.Height)
                    gbmp.DrawImage(tmppic, New Point(Mkrx + 1, Mkry + 8))
                    tmppic.Dispose()
                End If
            Else
                ' A disabled marker is reset to X 0 and Y -180, so the delta loop below, which
                ' reads these arrays, always sees a fixed value for it.
                MkrXValue(Marker_i - 1) = 0
                MkrYValue(Marker_i - 1) = -180
                Me.Controls.Find("Mkr" & CStr(Marker_i) & "FreqLabel", True)(0).Text = "--"
                Me.Controls.Find("Mkr" & CStr(Marker_i) & "AmpLabel", True)(0).Text = "--"
            End If
        Next

        ' Delta markers follow the same scheme as the normal loop, but their readings are offsets
        ' from the normal marker with the same index.
        For DeltaMarker_i As Integer = 1 To 6
            Dim DMkr_NoCheck As CheckBox = CType(Me.Controls.Find("Mkr" & CStr(DeltaMarker_i) & "DeltaCheckBox", True)(0), CheckBox)
            If DMkr_NoCheck.Checked = True Then
                DeltaMkrXValue(DeltaMarker_i - 1) = Double.Parse(SendCommand(":CALC:DELT" & CStr(DeltaMarker_i) & ":X?", True, QueryFlag), Globalization.NumberStyles.Float)
                DeltaMkrYValue(DeltaMarker_i - 1) = Double.Parse(SendCommand(":CALC:DELT" & CStr(DeltaMarker_i) & ":Y?", True, QueryFlag), Globalization.NumberStyles.Float)
                Dim DMkr_pic As Object = Me.Controls.Find("DMkr" & CStr(DeltaMarker_i) & "PictureBox", True)(0)
                Me.Controls.Find("DeltaMkr" & CStr(DeltaMarker_i) & "AmpLabel", True)(0).Text = DeltaAmpUnitChang(DeltaMkrYValue(DeltaMarker_i - 1), UnitComboBox.Text)
                Select Case UnitComboBox.Text
                    Case "Watts"
                        ' In Watts and Volts the delta reading is a percentage of the normal
                        ' marker with the same index, so the absolute level is reference × delta /
                        ' 100. For example, 1 mW at 50 gives 0.5 mW. The normal loop must run
                        ' first, because it fills MkrXValue and MkrYValue; an unchecked normal
                        ' marker leaves 0 and -180 here.
                        If MkrYValue(DeltaMarker_i - 1) * DeltaMkrYValue(DeltaMarker_i - 1) > 0 Then
                            Mkry = CInt(Int((Changunit_WattstodBm(RefLevel) - Changunit_WattstodBm(MkrYValue(DeltaMarker_i - 1) * DeltaMkrYValue(DeltaMarker_i - 1) / 100)) * 45.0 / ScaleValue)) ' 45 is the PreDefine Grid Length
                        Else
                            ' Integer.MaxValue makes the drawing test below fail, so a
                            ' non-positive product hides the delta icon instead of passing a
                            ' non-positive power to the dBm conversion.
                            Mkry = Integer.MaxValue
                        End If
                    Case "Volts"
                        Mkry = CInt(Int((Changunit_VoltstodBm(RefLevel) - Changunit_VoltstodBm(MkrYValue(DeltaMarker_i - 1) * DeltaMkrYValue(DeltaMarker_i - 1) / 100)) * 45.0 / ScaleValue)) ' 45 is the PreDefine Grid Length
                    Case Else
                        ' In log units the delta is added in dB. A normal marker at -30 with a
                        ' delta of -10 places the icon at -40, which with RefLevel 0 and
                        ' ScaleValue 10 is 180 pixels down.
                        Mkry = CInt(Int((RefLevel - (MkrYValue(DeltaMarker_i - 1) + DeltaMkrYValue(DeltaMarker_i - 1))) * 45.0 / ScaleValue)) ' 45 is the PreDefine Grid Length
                End Select
                If Mkry < 0 Then
                    Mkry = 0
                End If

                If SpanTextBox.Text = 0 Then
                    Me.Controls.Find("DeltaMkr" & CStr(DeltaMarker_i) & "FreqLabel", True)(0).Text = CStr(DeltaMkrXValue(DeltaMarker_i - 1) * 1000) & "ms"
                    ' The label shows only the delta offset, but the icon is placed at normal X
                    ' plus delta X, using the same time or frequency mapping as the normal loop.
                    Mkrx = CInt(Int((MkrXValue(DeltaMarker_i - 1) + DeltaMkrXValue(DeltaMarker_i - 1)) * 1000 / SweepTimeValue * 601))
                Else
                    Me.Controls.Find("DeltaMkr" & CStr(DeltaMarker_i) & "FreqLabel", True)(0).Text = FreqUnitChange(DeltaMkrXValue(DeltaMarker_i - 1))
                    Mkrx = CInt(Int((MkrXValue(DeltaMarker_i - 1) + DeltaMkrXValue(DeltaMarker_i - 1) - FreqStartValue) / (FreqSpanValue / 600)))
                End If

                If Mkrx >= 0 And Mkrx <= 601 And Mkry >= 0 And Mkry <= 601 Then
                    tmppic = New Bitmap(DMkr_pic.image, Me.Controls.Find("DMkr" & CStr(DeltaMarker_i) & "PictureBox", True)(0).Size.Width, Me.Controls.Find("DMkr" & CStr(DeltaMarker_i) & "PictureBox", True)(0).Size.Height)
                    gbmp.DrawImage(tmppic, New Point(Mkrx + 1, Mkry + 8))
                    tmppic.Dispose()
                End If
            Else
                ' Same reset as for normal markers, with "--" in both delta labels.
                DeltaMkrXValue(DeltaMarker_i - 1) = 0
                DeltaMkrYValue(DeltaMarker_i - 1) = -180
                Me.Controls.Find("DeltaMkr" & CStr(DeltaMarker_i) & "FreqLabel", True)(0).Text = "--"
                Me.Controls.Find("DeltaMkr" & CStr(DeltaMarker_i) & "AmpLabel", True)(0).Text = "--"
            End If
        Next
    End Function

    ''' <summary>
    ''' Formats an absolute marker reading for its label. Log units keep the number and add the unit
    ''' name. Watts and Volts pick a prefix from the thresholds, so 5e-4 W shows as 0.5mW and 2.5e-7
    ''' W as 0.25uW. Because the tests use &lt;=, exactly 1e-3 W shows as 1mW. Unit names outside
    ''' the shown cases reach the empty Case Else and leave the result as Nothing.
    ''' </summary>
    Public Function AmpUnitChang(ByVal AmpValue As Double, ByVal ss As String) As String
        If SpanTextBox.Text = 0 Then ' -----for 0span-----
        Else

        End If
        Select Case ss

            Case Is = "dBm"
                Return AmpValue.ToString & "dBm"
            Case Is = "dBmV"
                Return AmpValue.ToString & "dBmV"
            Case Is = "dBuV"
                Return AmpValue.ToString & "dBuV"
            Case Is = "Watts"
                If AmpValue <= 0.000000000001 Then
                    AmpValue = AmpValue * 1000000000000.0
                    Return AmpValue.ToString & "pW"
                ElseIf AmpValue <= 0.000000001 Then
                    AmpValue = AmpValue * 1000000000.0
                    Return AmpValue.ToString & "nW"
                ElseIf AmpValue <= 0.000001 Then
                    AmpValue = AmpValue * 1000000.0
                    Return AmpValue.ToString & "uW"
                ElseIf AmpValue <= 0.001 Then
                    AmpValue = AmpValue * 1000.0
                    Return AmpValue.ToString & "mW"
                Else
                    Return AmpValue.ToString & "W"
                End If

            Case Is = "Volts"
                If AmpValue <= 0.000001 Then
                    AmpValue = AmpValue * 1000000.0
                    Return AmpValue.ToString & "uV"
                ElseIf AmpValue <= 0.001 Then
                    AmpValue = AmpValue * 1000.0
                    Return AmpValue.ToString & "mV"
                Else
                    Return AmpValue.ToString & "V"
                End If
            Case Else

        End Select
    End Function

    ''' <summary>
    ''' Formats a delta reading. A difference of log values is a plain dB ratio, while in Watts and
    ''' Volts the delta is a percentage, matching how MarkerShow scales it. Other unit names yield
    ''' Nothing.
    ''' </summary>
    Public Function DeltaAmpUnitChang(ByVal AmpValue As Double, ByVal ss As String) As String

        Select Case ss
            Case "dBm", "dBmV", "dBuV"
                Return AmpValue.ToString & "dB"
            Case "Watts", "Volts"
                Return AmpValue.ToString & "%"
            Case Else

        End Select
    End Function

    ''' <summary>
    ''' Switches the form from live capture to playback of a recorded trace file chosen by the user.
    ''' A cancelled dialog or an empty file name leaves everything as it was.
    ''' </summary>
    Private Sub RunToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunToolStripButton.Click

        MainForm.MenuStrip1.Focus()

        Try
            If RecordOpenFileDialog.ShowDialog() = DialogResult.OK Then
                If Not RecordOpenFileDialog.FileName = "" Then
                    ' Stops the live connection first, then disables the capture, record and
                    ' connection buttons and sets ConnectFlag before the playback controls are
                    ' shown.
                    StopConnect()

                    PictureToolStripButton.Enabled = False
                    SettingAllParameterToolStripButton.Enabled = False
                    RunToolStripButton.Enabled = False
                    RecordToolStripButton.Enabled = False
                    PictureToolStripButton.Enabled = False
                    ConnectToolStripButton.Enabled = False

                    ConnectFlag = True

                    StopToolStripButton.Enabled = False

                    DevicenameGroupBox.Visible = False
                    ConnectionPortGroupBox.Visible = False
                    WirelessGroupBox.Visible = False
                    SettingGroupBox.Visible = False
                    PlayGroupBox.Visible = True
                    PathGroupBox.Visible = True
                    RefreshButton.Enabled = False

                    ' Playback starts paused: only the run button is visible, and the play
                    ' interval stays editable.
                    PauseButton.Visible = False
                    RunNowButton.Visible = True
                    PlayIntervalNumericUpDown.Enabled = True


                    ' The channel-power bars and band are shown only when channel power is
                    ' switched on.
                    If ChannelPowerCheckBox.Checked Then
                        IntervalX1PictureBox.Visible = True
                        IntervalX2PictureBox.Visible = True
                        IntervalPinkPictureBox.Visible = True
                    Else
                        IntervalX1PictureBox.Visible = False
                        IntervalX2PictureBox.Visible = False
                        IntervalPinkPictureBox.Visible = False
                    End If
                    GetToolStrip.Refresh()

                    PathLabel.Text = RecordOpenFileDialog.FileName
                    ' RecordPlayFile is opened as ASCII text and left open for the playback code
                    ' to read; this method does not close it.
                    RecordPlayFile = My.Computer.FileSystem.OpenTextFileReader(RecordOpenFileDialog.FileName, Encoding.ASCII)
                End If
            End If
        Catch ex As Exception
            ' Any exception, including one from opening the file, is shown in a message box, and
            ' the setup steps after it are skipped.
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error00", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try

    End Sub

    ''' <summary>
    ''' Arranges the form once at load. The trace image moves into the upper split panel, and the
    ''' channel-power overlays become its children so their coordinates are relative to the trace
    ''' image. Then the device search runs, and toolbar buttons that need a connection start
    ''' disabled.
    ''' </summary>
    Private Sub GetTrace_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TracePictureBox.Parent = SplitContainer1.Panel1 ' Set the Picture "Parent" be the SplitPanel 1
        TracePictureBox.Location = New Point(0, 30)
        For i As Integer = 1 To 2
            ' Both bars are found by name and share Interval_MouseDown and Interval_MouseMove.
            ' They start hidden until channel power is used.
            Controls.Find("IntervalX" & CStr(i) & "PictureBox", True)(0).Parent = TracePictureBox
            Controls.Find("IntervalX" & CStr(i) & "PictureBox", True)(0).Visible = False
            AddHandler Controls.Find("IntervalX" & CStr(i) & "PictureBox", True)(0).MouseMove, AddressOf Interval_MouseMove
            AddHandler Controls.Find("IntervalX" & CStr(i) & "PictureBox", True)(0).MouseDown, AddressOf Interval_MouseDown
        Next
        ' The bars start at MAIN_SHIFT_X and 610, the same left and right limits the drag handlers
        ' clamp to.
        IntervalX1PictureBox.Parent = TracePictureBox
        IntervalX2PictureBox.Parent = TracePictureBox
        IntervalX1PictureBox.Location = New Point(MAIN_SHIFT_X, 0)
        IntervalX2PictureBox.Location = New Point(610, 0)
        '--------------------------------- IntervalPink -----------------------------------------
        Dim Interval_bmp As New Bitmap(IntervalPinkPictureBox.Image)
        ' The band is made translucent by copying its image, clearing the original to transparent,
        ' and drawing the copy back through a color matrix. Matrix33 scales the alpha channel, so
        ' 0.3 gives 30 percent opacity while the color diagonal keeps red, green and blue
        ' unchanged.
        Dim Interval_g As Graphics = Graphics.FromImage(IntervalPinkPictureBox.Image)
        Interval_g.Clear(Color.Transparent)
        Dim Interval_cm As New System.Drawing.Imaging.ColorMatrix()
        Interval_cm.Matrix00 = 1
        Interval_cm.Matrix11 = 1
        Interval_cm.Matrix22 = 1
        Interval_cm.Matrix44 = 1
        'this is the trick, change here!
        Interval_cm.Matrix33 = 0.3F
        Dim Interval_imgAtt As New System.Drawing.Imaging.ImageAttributes()
        Interval_imgAtt.SetColorMatrix(Interval_cm)
        Interval_g.DrawImage(Interval_bmp, New Rectangle(0, 0, Interval_bmp.Width, Interval_bmp.Height), 0, 0, Interval_bmp.Width, Interval_bmp.Height, GraphicsUnit.Pixel, Interval_imgAtt)
        IntervalPinkPictureBox.Location = New Point(MAIN_SHIFT_X, MAIN_SHIFT_Y)
        IntervalPinkPictureBox.Parent = TracePictureBox
        AddHandler IntervalPinkPictureBox.MouseMove, AddressOf IntervalPink_MouseMove
        AddHandler IntervalPinkPictureBox.MouseDown, AddressOf IntervalPink_MouseDown
        AddHandler IntervalPinkPictureBox.MouseUp, AddressOf IntervalPink_MouseUp
        '-------------------------------------------------------------------------------------------------------------
        SettingGroupBox.Parent = SplitContainer1.Panel2
        SettingGroupBox.Location = New Point(3, SettingGroupLocation_Y)
        PlayGroupBox.Parent = SplitContainer1.Panel2
        PlayGroupBox.Location = New Point(ConnectionPortGroupBox.Location.X, ConnectionPortGroupBox.Location.Y)

        SeachDevice()

        SettingGroupBox.Visible = True
        StopToolStripButton.Enabled = False
        RecordToolStripButton.Enabled = False
        PictureToolStripButton.Enabled = False
        SettingAllParameterToolStripButton.Enabled = False
        Timer2.Enabled = True

        Call ChcekLimitTrace()
        ' The e-mail interval is set in minutes and converted to milliseconds, so 5 minutes gives
        ' 5 × 1000 × 60 = 300000.
        SendEMailTimer.Interval = (Val(SettingEmailForm.IntervalNumericUpDown.Value) * 1000 * 60)

        For i = 0 To 4 ' Set Tarce to Left Tab
            TabControl1.SelectedIndex = i
        Next
        TabControl1.SelectedIndex = 0

        ' The marker unit follows the span at load time: zero span reads markers in ms, any other
        ' span in MHz.
        If SpanTextBox.Text = 0 Then
            MarkerUnitLabel.Text = "ms"
        Else
            MarkerUnitLabel.Text = "MHz"
        End If

    End Sub

    ''' <summary>
    ''' Records where the band was grabbed, in the band's own coordinates, and hides the bars during
    ''' the drag. MouseUp moves the bars back to the band's edges and shows them.
    ''' </summary>
    Private Sub IntervalPink_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        IntervalPink_pos = e
        IntervalX1PictureBox.Visible = False
        IntervalX2PictureBox.Visible = False
    End Sub

    Private Sub IntervalPink_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' After a band drag the bars snap to its edges, keeping which bar was on the left. If X1
        ' is on the right it takes the right edge. Otherwise X1 takes the left edge, never less
        ' than MAIN_SHIFT_X, and X2 takes the right edge. If both bars share one X, neither moves.
        If IntervalX1PictureBox.Location.X > IntervalX2PictureBox.Location.X Then
            IntervalX1PictureBox.Location = New Drawing.Point((IntervalPinkPictureBox.Location.X + IntervalPinkPictureBox.Size.Width), 0)
            IntervalX2PictureBox.Location = New Drawing.Point(IntervalPinkPictureBox.Location.X, 0)
        ElseIf IntervalX2PictureBox.Location.X > IntervalX1PictureBox.Location.X Then
            If IntervalPinkPictureBox.Location.X < MAIN_SHIFT_X Then
                IntervalX1PictureBox.Location = New Drawing.Point(MAIN_SHIFT_X, 0)
            Else
                IntervalX1PictureBox.Location = New Drawing.Point(IntervalPinkPictureBox.Location.X, 0)
            End If
            IntervalX2PictureBox.Location = New Drawing.Point((IntervalPinkPictureBox.Location.X + IntervalPinkPictureBox.Size.Width), 0)
        Else

        End If
        IntervalX1PictureBox.Visible = True
        IntervalX2PictureBox.Visible = True
        ' Channel power is recomputed for the final range.
        ChannelPowerCalValue(TraDataValue, UnitString)

    End Sub

    ''' <summary>
    ''' Drags the band while the mouse button holds capture. The new left edge is the cursor's
    ''' position in the parent minus the grab offset, so the grabbed point stays under the cursor.
    ''' That edge is then clamped to keep the whole band between MAIN_SHIFT_X and 610. For example,
    ''' with width 100, a wanted left edge of 550 would end at 650, so the left edge becomes 510.
    ''' </summary>
    Private Sub IntervalPink_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim CurrentLocation As Integer
        Dim MoveObject As Control = CType(sender, Control)

        If MoveObject.Capture = True Then
            If (e.X + MoveObject.Location.X - IntervalPink_pos.X) >= MAIN_SHIFT_X And (e.X + MoveObject.Location.X - IntervalPink_pos.X + IntervalPinkPictureBox.Size.Width) <= 610 Then
                CurrentLocation = e.X + MoveObject.Location.X - IntervalPink_pos.X
            ElseIf e.X + MoveObject.Location.X - IntervalPink_pos.X < MAIN_SHIFT_X Then
                CurrentLocation = MAIN_SHIFT_X
            ElseIf e.X + MoveObject.Location.X - IntervalPink_pos.X + IntervalPinkPictureBox.Size.Width > 610 Then
                CurrentLocation = 610 - IntervalPinkPictureBox.Size.Width
            End If
            MoveObject.Location = New Drawing.Point(CurrentLocation, MAIN_SHIFT_Y)
            ' Channel power is recomputed on every move, so the reading follows the band as it
            ' slides.
            ChannelPowerCalValue(TraDataValue, UnitString)
        End If
    End Sub

    ''' <summary>
    ''' Stores the grab point for whichever bar was pressed; both bars share this one field.
    ''' </summary>
    Private Sub Interval_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Interval_pos = e
    End Sub

    ''' <summary>
    ''' Drags one bar within MAIN_SHIFT_X to 610, then rebuilds the band between the two bars. The
    ''' band starts at the smaller X and its width is their distance, so bars at 200 and 350 give a
    ''' band at 200 that is 150 wide. When both bars share an X, the distance stays 0 and the band
    ''' keeps its old position with zero width.
    ''' </summary>
    Private Sub Interval_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim CurrentLocation As Integer
        Dim MoveObject As Control = CType(sender, Control)

        If MoveObject.Capture = True Then
            If e.X + MoveObject.Location.X - Interval_pos.X >= MAIN_SHIFT_X And e.X + MoveObject.Location.X - Interval_pos.X <= 610 Then
                CurrentLocation = e.X + MoveObject.Location.X - Interval_pos.X
            ElseIf e.X + MoveObject.Location.X - Interval_pos.X < MAIN_SHIFT_X Then
                CurrentLocation = MAIN_SHIFT_X
            ElseIf e.X + MoveObject.Location.X - Interval_pos.X > 610 Then
                CurrentLocation = 610
            End If

            MoveObject.Location = New Drawing.Point(CurrentLocation, 0)
            Dim total_distance As Integer
            If IntervalX1PictureBox.Location.X > IntervalX2PictureBox.Location.X Then
                total_distance = IntervalX1PictureBox.Location.X - IntervalX2PictureBox.Location.X
                IntervalPinkPictureBox.Location = New Drawing.Point(IntervalX2PictureBox.Location.X, MAIN_SHIFT_Y)
            ElseIf IntervalX2PictureBox.Location.X > IntervalX1PictureBox.Location.X Then
                total_distance = IntervalX2PictureBox.Location.X - IntervalX1PictureBox.Location.X
                IntervalPinkPictureBox.Location = New Drawing.Point(IntervalX1PictureBox.Location.X, MAIN_SHIFT_Y)
            Else

            End If
            ' 451 is for PictureBox Height
            IntervalPinkPictureBox.Size = New System.Drawing.Size(total_distance, 451)
            ChannelPowerCalValue(TraDataValue, UnitString)
        End If
    End Sub

End Class
