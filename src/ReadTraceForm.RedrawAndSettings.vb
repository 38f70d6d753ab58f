' Renders spectrum traces onto a logarithmic frequency grid, and handles the form's
' connection-type and report-logo settings. ReDrawMarker and ReDrawImage each build two fresh grid
' bitmaps, one with a background and one without. They plot a trace band by band onto both, add
' limit lines and peak marks, then swap the background bitmap into TracePictureBox.
' DrawLastTraceDataView plots the previous trace onto a Graphics the caller supplies, clipping
' segments at the grid edges. All three use one mapping: the column is log10(f /
' FreqStartSetValue) scaled so the start and stop frequencies land on columns 0 and 600, and the
' row is (RefLevel - amplitude) * 45 / ScaleValue, with band i's frequency limits at indices i*2
' and i*2+1 and 601 points per band.
Imports System.IO
Imports NationalInstruments.VisaNS
Imports System.Runtime.InteropServices

Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents SweepProgressBar As System.Windows.Forms.ProgressBar

    ''' <summary>
    ''' Amplitude that maps to row 0 (before MAIN_SHIFT_Y) in every trace plot; lower amplitudes
    ''' move down the grid.
    ''' </summary>
    Dim RefLevel As Double              'Reference level
    ''' <summary>
    ''' Each ScaleValue dB below RefLevel moves a point 45 pixels down, so with RefLevel 0 and
    ''' ScaleValue 10 a reading of -20 lands on row 90. A value of 0 makes the row infinite, and its
    ''' conversion to Integer then fails.
    ''' </summary>
    Dim ScaleValue As Integer           'ScaleValue dB from trace up to trace down
    ''' <summary>
    ''' The redraw methods read freq from LimitLineValue in pairs per band: index i*2 is band i's
    ''' start and i*2+1 its stop.
    ''' </summary>
    Private Structure LIMITVALUE     ' Use for save all Limit line vertex
        Dim freq As Double  'freq is start freq or stop freq
        Dim amp As Double  'amp in Y coordinate of TracePictureBox 
    End Structure
    ''' <summary>
    ''' Kept open after a redraw so that later drawing can still reach rawBmp; each redraw disposes
    ''' the previous one before creating its replacement.
    ''' </summary>
    Dim rawGbmp As Graphics

    ''' <summary>
    ''' Plots the stored previous trace (LastTraDataValue) as yellow segments between neighbouring
    ''' points, clipping against the FreqStartSetValue to FreqStopSetValue window and joining each
    ''' band's last point to the next band's first.
    ''' </summary>
    Public Function DrawLastTraceDataView(ByRef gbmp As Graphics)
        Dim TraceDataPixelValue(600) As Integer  'In Last read amplitude data change to pixel value
        Dim tempX As Integer
        Dim tempY As Integer
        Dim TraPoint1Value As Double
        Dim TraPoint2Value As Double
        Dim ScaleFreqInLogGrid As Double
        Dim PreXvalue As Integer  ' Mybe has Dot point , if Y are not continued
        Dim PreYvalue As Integer ' Use for draw Line.
        Dim DrawLinePen As New Pen(Color.Yellow, 1)

        ' Log10 of the frequency ratio covered by one column; for a 1 MHz to 1 GHz grid it is 3 /
        ' 600 = 0.005, so 10 MHz falls on column 200.
        ScaleFreqInLogGrid = Math.Log10(FreqStopSetValue / FreqStartSetValue) / 600

        ' -1 means no band has ended yet, which suppresses the join line while band 0 is drawn.
        PreYvalue = -1

        For i = 0 To LastTraReadCounter - 1 Step 1
            For j = 0 To 600
                ' Unlike the redraw methods, the row is not clamped to 0–450 here, so amplitudes
                ' above RefLevel give negative rows.
                TraceDataPixelValue(j) = Int((RefLevel - LastTraDataValue(i, j)) * 45 / ScaleValue)
                If j > 0 Then ' Must have tow point frequency can connect to line
                    '====================================
                    tempX = Math.Log10(((LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * (j - 1) + LastTraDataFreqValue(i * 2)) / FreqStartSetValue) / ScaleFreqInLogGrid
                    ' tempX and tempY hold the grid columns of points j-1 and j. Point k of band i
                    ' sits at start + (stop - start) / 600 * k, and assigning the Double to an
                    ' Integer rounds the column.
                    tempY = Math.Log10(((LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * j + LastTraDataFreqValue(i * 2)) / FreqStartSetValue) / ScaleFreqInLogGrid
                    '----------------------------
                    ' Out of range case
                    If tempY < 0 OrElse tempX > 600 Then
                        ' Both ends lie left of column 0 or both lie right of column 600, so there
                        ' is nothing to draw.
                        Continue For
                    End If
                    ' The segment crosses the grid's left edge. The amplitude at FreqStartSetValue
                    ' is linearly interpolated between points j-1 and j, stored in point j-1's slot,
                    ' and the segment starts at column 0.
                    If tempX < 0 AndAlso tempY < 600 Then
                        ' Worked example: points at 0.9 MHz (-40 dB) and 1.1 MHz (-50 dB) with a 1
                        ' MHz start give -10 * (1 - 1.1) / 0.2 - 50 = -45 dB at column 0.
                        TraPoint1Value = ((LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * (j - 1) + LastTraDataFreqValue(i * 2))
                        TraPoint2Value = ((LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * j + LastTraDataFreqValue(i * 2))
                        TraceDataPixelValue(j - 1) = Int((RefLevel - ((LastTraDataValue(i, j) - LastTraDataValue(i, j - 1)) * (FreqStartSetValue - TraPoint2Value) / (TraPoint2Value - TraPoint1Value) + LastTraDataValue(i, j))) * 45 / ScaleValue)
                        tempX = 0
                    ElseIf tempX >= 0 AndAlso tempX < 600 AndAlso tempY > 600 Then
                        ' Mirror of the left-edge case: the amplitude at FreqStopSetValue replaces
                        ' point j's row and the segment ends at column 600. At j+1 the segment
                        ' starts beyond 600 and is skipped, so the overwritten slot is only reused
                        ' as the band's last point.
                        TraPoint1Value = ((LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * (j - 1) + LastTraDataFreqValue(i * 2))
                        TraPoint2Value = ((LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * j + LastTraDataFreqValue(i * 2))
                        TraceDataPixelValue(j) = Int((RefLevel - ((LastTraDataValue(i, j) - LastTraDataValue(i, j - 1)) * (FreqStopSetValue - TraPoint2Value) / (TraPoint2Value - TraPoint1Value) + LastTraDataValue(i, j))) * 45 / ScaleValue)
                        tempY = 600
                    ElseIf tempX < 0 AndAlso tempY > 600 Then
                        ' A single segment spans the whole grid, so both ends are interpolated:
                        ' the start-edge value goes into slot j-1 and the stop-edge value into
                        ' slot j.
                        TraPoint1Value = ((LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * (j - 1) + LastTraDataFreqValue(i * 2))
                        TraPoint2Value = ((LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * j + LastTraDataFreqValue(i * 2))
                        TraceDataPixelValue(j - 1) = Int((RefLevel - ((LastTraDataValue(i, j) - LastTraDataValue(i, j - 1)) * (FreqStartSetValue - TraPoint2Value) / (TraPoint2Value - TraPoint1Value) + LastTraDataValue(i, j))) * 45 / ScaleValue)
                        TraceDataPixelValue(j) = Int((RefLevel - ((LastTraDataValue(i, j) - LastTraDataValue(i, j - 1)) * (FreqStopSetValue - TraPoint2Value) / (TraPoint2Value - TraPoint1Value) + LastTraDataValue(i, j))) * 45 / ScaleValue)
                        tempX = 0
                        tempY = 600
                    End If
                    ' Columns and rows are grid coordinates; MAIN_SHIFT_X and MAIN_SHIFT_Y place
                    ' the grid inside the bitmap.
                    gbmp.DrawLine(DrawLinePen, tempX + MAIN_SHIFT_X, TraceDataPixelValue(j - 1) + MAIN_SHIFT_Y, tempY + MAIN_SHIFT_X, TraceDataPixelValue(j) + MAIN_SHIFT_Y)

                Else ' If j = 0 that can get last dot point of a previous sub frequency band

                    If i <> 0 Then ' If more 2 sub band
                        tempY = Math.Log10(((LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * j + LastTraDataFreqValue(i * 2)) / FreqStartSetValue) / ScaleFreqInLogGrid
                        ' The join is drawn only when the new band's first point is on the grid
                        ' and an earlier band has recorded its end.
                        If tempY >= 0 AndAlso tempY <= 600 AndAlso PreYvalue <> -1 Then
                            gbmp.DrawLine(DrawLinePen, PreXvalue + MAIN_SHIFT_X, PreYvalue + MAIN_SHIFT_Y, tempY + MAIN_SHIFT_X, TraceDataPixelValue(j) + MAIN_SHIFT_Y)
                        End If
                    End If
                End If ' if j>=1
            Next ' j , 0-600
            ' Saves the column and row of the band's final point for the join at the next band's j
            ' = 0. If the stop edge was clipped, these are the clipped values.
            PreXvalue = tempY ' last dot point of current sub trace
            PreYvalue = TraceDataPixelValue(600) ' last dot point of current sub trace
        Next 'i

        DrawLinePen.Dispose()
        ' The function has no declared return type and always yields Nothing.
        Return Nothing
    End Function


    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' Advances the sweep progress bar by its configured step on each timer tick.
        SweepProgressBar.PerformStep()
    End Sub

    Private Sub RefreshToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripButton.Click
        SeachDevice()
    End Sub

    ''' <summary>
    ''' Redraws the whole view from preTraDataValue on new grid bitmaps. It places each band using
    ''' LastTraDataFreqValue, draws on both the background and raw bitmaps, adds limit lines and
    ''' peak marks, and then shows the result.
    ''' </summary>
    Public Function ReDrawMarker()
        Dim gbmp As Graphics
        Dim MakerPixelValue(600) As Integer
        Dim DrawLinePen As Pen
        Dim ScaleFreqInLogGrid As Double
        Dim PreTraAmpValue(600) As Double
        Dim PreXvalue As Integer
        Dim PreYvalue As Integer ' Use for draw Line.
        Dim tempX As Integer
        Dim tempY As Integer

        Dim PreFlag As Boolean
        PreFlag = False

        Dim tempBmp As Bitmap

        DrawLinePen = New Pen(Color.Yellow, 1)

        ' Both bitmaps are rebuilt from resources for the current start and stop, so traces from
        ' earlier redraws do not carry over.
        tempBmp = ShowLogGrid(My.Resources.Resources.mainpb_log, FreqStartSetValue, FreqStopSetValue)
        rawBmp = ShowLogGrid(My.Resources.Resources.mainpb_log_nobg, FreqStartSetValue, FreqStopSetValue)

        gbmp = Graphics.FromImage(tempBmp)
        ' The old Graphics still points at the previous rawBmp, so it is disposed before the new
        ' one takes its place.
        If rawGbmp IsNot Nothing Then
            rawGbmp.Dispose()
        End If
        rawGbmp = Graphics.FromImage(rawBmp)
        ScaleFreqInLogGrid = Math.Log10(FreqStopSetValue / FreqStartSetValue) / 600

        For i = 0 To LastTraReadCounter - 1 Step 1
            For j = 0 To 600
                ' Rows are clamped to 0–450, which is ten ScaleValue steps; with RefLevel 0 and
                ' ScaleValue 10, -120 dB clamps to 450 and +5 dB clamps to 0.
                If RefLevel > preTraDataValue(i, j) Then
                    MakerPixelValue(j) = Int((RefLevel - preTraDataValue(i, j)) * 45 / ScaleValue)
                Else
                    MakerPixelValue(j) = 0
                End If
                If MakerPixelValue(j) < 0 Then
                    MakerPixelValue(j) = 0
                End If
                If MakerPixelValue(j) > 450 Then
                    MakerPixelValue(j) = 450
                End If

                If j > 0 Then
                    ' Each band is laid across its own start and stop, as in DrawLastTraceDataView.
                    tempX = Math.Log10(((LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * (j - 1) + LastTraDataFreqValue(i * 2)) / FreqStartSetValue) / ScaleFreqInLogGrid
                    tempY = Math.Log10(((LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * j + LastTraDataFreqValue(i * 2)) / FreqStartSetValue) / ScaleFreqInLogGrid
                    gbmp.DrawLine(DrawLinePen, tempX + MAIN_SHIFT_X, MakerPixelValue(j - 1) + MAIN_SHIFT_Y, tempY + MAIN_SHIFT_X, MakerPixelValue(j) + MAIN_SHIFT_Y)
                    rawGbmp.DrawLine(DrawLinePen, tempX + MAIN_SHIFT_X, MakerPixelValue(j - 1) + MAIN_SHIFT_Y, tempY + MAIN_SHIFT_X, MakerPixelValue(j) + MAIN_SHIFT_Y)
                Else
                    If i <> 0 Then ' If more 2 sub band
                        tempY = Math.Log10(((LastTraDataFreqValue(i * 2 + 1) - LastTraDataFreqValue(i * 2)) / 600 * j + LastTraDataFreqValue(i * 2)) / FreqStartSetValue) / ScaleFreqInLogGrid
                        ' if j = 0, We may draw line from privous band last dot to current band first dot

                        '==== handle with the situation that  FreqClimber <> 0 ===
                        If LimitLineValue(i * 2).freq <> LimitLineValue(i * 2 - 1).freq Then
                            ' When band i's start vertex differs from band i-1's stop vertex, the
                            ' join becomes a vertical line at the new band's first column instead
                            ' of a slope from the previous band's end.
                            PreXvalue = tempY
                        End If

                        gbmp.DrawLine(DrawLinePen, PreXvalue + MAIN_SHIFT_X, PreYvalue + MAIN_SHIFT_Y, tempY + MAIN_SHIFT_X, MakerPixelValue(j) + MAIN_SHIFT_Y)
                        rawGbmp.DrawLine(DrawLinePen, PreXvalue + MAIN_SHIFT_X, PreYvalue + MAIN_SHIFT_Y, tempY + MAIN_SHIFT_X, MakerPixelValue(j) + MAIN_SHIFT_Y)
                    End If
                End If
            Next
            ' No sentinel is used here, so the join for band 1 always draws from band 0's end.
            PreXvalue = tempY
            PreYvalue = MakerPixelValue(600)
        Next

        ' Every overlay is drawn twice so that the raw bitmap matches the displayed one apart from
        ' the background.
        DrawLimitLine(gbmp)
        DrawLimitLine(rawGbmp)

        If AdditionalCheckBox.Checked Then   'If Additional claicked , draw limit line
            DrawAdditionalLimitLine(gbmp)
            DrawAdditionalLimitLine(rawGbmp)
        End If

        If PeakTableToolStripButton.Checked Then
            ' The peak table is searched in TraDataValue, while the edit-peak path uses
            ' preTraDataValue like the plotted trace.
            LogPeakSearch(TraDataValue, LastTraReadCounter - 1, RBWValue, gbmp)
            LogPeakSearch(TraDataValue, LastTraReadCounter - 1, RBWValue, rawGbmp)
        ElseIf EditPeakTableToolStripButton.Checked Then
            EditPeakSearch(preTraDataValue, RBWValue, FreqStartValue, FreqSpanValue, gbmp, LastTraReadCounter)
            EditPeakSearch(preTraDataValue, RBWValue, FreqStartValue, FreqSpanValue, rawGbmp, LastTraReadCounter)
        End If
        gbmp.Dispose()
        DrawLinePen.Dispose()
        ' The new bitmap is assigned before the old image is disposed, so the PictureBox never
        ' holds a disposed image.
        Dim oldImage As Image = TracePictureBox.Image
        TracePictureBox.Image = tempBmp
        If oldImage IsNot Nothing Then
            oldImage.Dispose()
        End If
        TracePictureBox.Refresh()
        Return Nothing
    End Function

    ''' <summary>
    ''' Same pipeline as ReDrawMarker, but it plots the current trace (TraDataValue) and places each
    ''' band between its LimitLineValue start and stop vertices. It also records the highest point
    ''' per column in TraPixelValue.
    ''' </summary>
    Public Function ReDrawImage()


        Dim gbmp As Graphics
        Dim MakerPixelValue(600) As Integer
        Dim DrawLinePen As Pen
        Dim ScaleFreqInLogGrid As Double
        Dim PreTraAmpValue(600) As Double
        Dim PreXvalue As Integer
        Dim PreYvalue As Integer ' Use for draw Line.
        Dim tempX As Integer
        Dim tempY As Integer

        Dim PreFlag As Boolean
        PreFlag = False

        Dim tempBmp As Bitmap

        DrawLinePen = New Pen(Color.Yellow, 1)

        tempBmp = ShowLogGrid(My.Resources.Resources.mainpb_log, FreqStartSetValue, FreqStopSetValue)
        rawBmp = ShowLogGrid(My.Resources.Resources.mainpb_log_nobg, FreqStartSetValue, FreqStopSetValue)

        gbmp = Graphics.FromImage(tempBmp)
        If rawGbmp IsNot Nothing Then
            rawGbmp.Dispose()
        End If
        rawGbmp = Graphics.FromImage(rawBmp)
        ScaleFreqInLogGrid = Math.Log10(FreqStopSetValue / FreqStartSetValue) / 600

        For i = 0 To LastTraReadCounter - 1 Step 1
            For j = 0 To 600
                MakerPixelValue(j) = 0 + MAIN_SHIFT_X
                If RefLevel > TraDataValue(i, j) Then
                    MakerPixelValue(j) = Int((RefLevel - TraDataValue(i, j)) * 45 / ScaleValue)
                Else
                    MakerPixelValue(j) = 0
                End If
                If MakerPixelValue(j) < 0 Then
                    MakerPixelValue(j) = 0
                End If
                If MakerPixelValue(j) > 450 Then
                    MakerPixelValue(j) = 450
                End If

                If j > 0 Then
                    ' Band edges come from the vertex pairs i*2 and i*2+1 rather than from
                    ' LastTraDataFreqValue.
                    tempX = Math.Log10(((LimitLineValue(i * 2 + 1).freq - LimitLineValue(i * 2).freq) / 600 * (j - 1) + LimitLineValue(i * 2).freq) / FreqStartSetValue) / ScaleFreqInLogGrid
                    tempY = Math.Log10(((LimitLineValue(i * 2 + 1).freq - LimitLineValue(i * 2).freq) / 600 * j + LimitLineValue(i * 2).freq) / FreqStartSetValue) / ScaleFreqInLogGrid
                    gbmp.DrawLine(DrawLinePen, tempX + MAIN_SHIFT_X, MakerPixelValue(j - 1) + MAIN_SHIFT_Y, tempY + MAIN_SHIFT_X, MakerPixelValue(j) + MAIN_SHIFT_Y)
                    rawGbmp.DrawLine(DrawLinePen, tempX + MAIN_SHIFT_X, MakerPixelValue(j - 1) + MAIN_SHIFT_Y, tempY + MAIN_SHIFT_X, MakerPixelValue(j) + MAIN_SHIFT_Y)

                    ' A smaller row is a higher amplitude, so TraPixelValue only ever lowers
                    ' toward the topmost point seen at each column. It is indexed by unshifted
                    ' column, so the columns must stay within its bounds.
                    If TraPixelValue(tempX) > MakerPixelValue(j - 1) Then
                        TraPixelValue(tempX) = MakerPixelValue(j - 1)
                    End If
                    If TraPixelValue(tempY) > MakerPixelValue(j) Then
                        TraPixelValue(tempY) = MakerPixelValue(j)
                    End If

                Else
                    If i <> 0 Then ' If more 2 sub band
                        tempY = Math.Log10(((LimitLineValue(i * 2 + 1).freq - LimitLineValue(i * 2).freq) / 600 * j + LimitLineValue(i * 2).freq) / FreqStartSetValue) / ScaleFreqInLogGrid
                        ' Joins the previous band's end to this band's first point. There is no
                        ' gap check here, unlike ReDrawMarker.
                        gbmp.DrawLine(DrawLinePen, PreXvalue + MAIN_SHIFT_X, PreYvalue + MAIN_SHIFT_Y, tempY + MAIN_SHIFT_X, MakerPixelValue(j) + MAIN_SHIFT_Y)
                        rawGbmp.DrawLine(DrawLinePen, PreXvalue + MAIN_SHIFT_X, PreYvalue + MAIN_SHIFT_Y, tempY + MAIN_SHIFT_X, MakerPixelValue(j) + MAIN_SHIFT_Y)
                    End If
                End If
            Next
            PreXvalue = tempY
            PreYvalue = MakerPixelValue(600)
        Next
        DrawLimitLine(gbmp)

        DrawLimitLine(rawGbmp)
        If AdditionalCheckBox.Checked Then   'If Additional claicked , draw limit line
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
        DrawLinePen.Dispose()
        Dim oldImage As Image = TracePictureBox.Image
        TracePictureBox.Image = tempBmp
        If oldImage IsNot Nothing Then
            oldImage.Dispose()
        End If
        TracePictureBox.Refresh()
        Return Nothing
    End Function

    ''' <summary>
    ''' One handler serves all five connection buttons and dispatches on the sender's name, so
    ''' renaming a button breaks its case.
    ''' </summary>
    Private Sub ConnectTypeRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComPortRadioButton.CheckedChanged, USBRadioButton.CheckedChanged, GPIBRadioButton.CheckedChanged, TCPIPRadioButton.CheckedChanged, WirelessRadioButton.CheckedChanged
        Select Case sender.name
            Case "ComPortRadioButton"
                ' Each wired case acts only when its button becomes checked; without this guard,
                ' the unchecked events raised by the wireless case would reset the form again.
                If ComPortRadioButton.Checked = True Then
                    WirelessRadioButton.Checked = False
                    IP1TextBox.Enabled = False
                    IP2TextBox.Enabled = False
                    IP3TextBox.Enabled = False
                    IP4TextBox.Enabled = False
                    IPPoint1Label.Enabled = False
                    IPPoint2Label.Enabled = False
                    IPPoint3Label.Enabled = False
                    COMComboBox.Visible = True
                    ' Each wired case re-enables its own combo box because the wireless case
                    ' disables all of them without hiding them.
                    COMComboBox.Enabled = True
                    BauRateComboBox.Enabled = True
                    USBComboBox.Visible = False
                    GPIBComboBox.Visible = False
                    TCPIPComboBox.Visible = False
                End If
            Case "USBRadioButton"
                If USBRadioButton.Checked = True Then
                    WirelessRadioButton.Checked = False
                    IP1TextBox.Enabled = False
                    IP2TextBox.Enabled = False
                    IP3TextBox.Enabled = False
                    IP4TextBox.Enabled = False
                    IPPoint1Label.Enabled = False
                    IPPoint2Label.Enabled = False
                    IPPoint3Label.Enabled = False
                    COMComboBox.Visible = False
                    BauRateComboBox.Enabled = False
                    USBComboBox.Visible = True
                    USBComboBox.Enabled = True
                    GPIBComboBox.Visible = False
                    TCPIPComboBox.Visible = False
                End If

            Case "GPIBRadioButton"
                If GPIBRadioButton.Checked = True Then
                    WirelessRadioButton.Checked = False
                    IP1TextBox.Enabled = False
                    IP2TextBox.Enabled = False
                    IP3TextBox.Enabled = False
                    IP4TextBox.Enabled = False
                    IPPoint1Label.Enabled = False
                    IPPoint2Label.Enabled = False
                    IPPoint3Label.Enabled = False
                    COMComboBox.Visible = False
                    BauRateComboBox.Enabled = False
                    USBComboBox.Visible = False
                    GPIBComboBox.Visible = True
                    GPIBComboBox.Enabled = True
                    TCPIPComboBox.Visible = False
                End If

            Case "TCPIPRadioButton"
                If TCPIPRadioButton.Checked = True Then
                    WirelessRadioButton.Checked = False
                    IP1TextBox.Enabled = False
                    IP2TextBox.Enabled = False
                    IP3TextBox.Enabled = False
                    IP4TextBox.Enabled = False
                    IPPoint1Label.Enabled = False
                    IPPoint2Label.Enabled = False
                    IPPoint3Label.Enabled = False
                    COMComboBox.Visible = False
                    BauRateComboBox.Enabled = False
                    USBComboBox.Visible = False
                    GPIBComboBox.Visible = False
                    TCPIPComboBox.Visible = True
                    TCPIPComboBox.Enabled = True


                End If
            Case "WirelessRadioButton"
                If WirelessRadioButton.Checked = True Then
                    IP1TextBox.Enabled = True
                    IP2TextBox.Enabled = True
                    IP3TextBox.Enabled = True
                    IP4TextBox.Enabled = True
                    IPPoint1Label.Enabled = True
                    IPPoint2Label.Enabled = True
                    IPPoint3Label.Enabled = True

                    ' Clears the wired choices so that only one connection type stays selected;
                    ' their CheckedChanged events pass through the guards above unchanged.
                    ComPortRadioButton.Checked = False
                    USBRadioButton.Checked = False
                    GPIBRadioButton.Checked = False
                    TCPIPRadioButton.Checked = False

                    COMComboBox.Enabled = False
                    BauRateComboBox.Enabled = False
                    USBComboBox.Enabled = False
                    GPIBComboBox.Enabled = False
                    TCPIPComboBox.Enabled = False
                End If

        End Select


    End Sub

    ''' <summary>
    ''' Centres the settings panel in the form and raises it. For a form 1000 wide and a panel 400
    ''' wide, Left becomes 500 - 200 = 300, with the Double result rounded on assignment.
    ''' </summary>
    Public Function SaveSettingSet()
        SettingTabControl.Left = (Me.Width / 2) - (SettingTabControl.Width / 2)
        SettingTabControl.Top = (Me.Height / 2) - (SettingTabControl.Height / 2)
        SettingTabControl.Show()
        ' The designer adds it behind the split container that fills the form.
        SettingTabControl.BringToFront()
        Return Nothing
    End Function

    ''' <summary>
    ''' The Title tab holds the report fields; choosing it also shows the report's Save/Print
    ''' settings (the logo), which their OK button hides.
    ''' </summary>
    Private Sub SetTabControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetTabControl.SelectedIndexChanged
        If SetTabControl.SelectedTab Is TabPage2 Then SaveSettingSet()
    End Sub

    ''' <summary>
    ''' Commits the logo choice and closes the panel.
    ''' </summary>
    Private Sub SettingOkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingOkButton.Click
        If SettingRBtnDefault.Checked = True Then
            ' Choosing the default logo also forgets any custom path, so later opening the panel
            ' starts with an empty custom field.
            settingLogoDefaultFlag = True
            settingLogoPath = ""
            SettingCustomTextBox.Text = ""
        Else ' Custom
            ' Keeps whatever settingLogoPath the open button last stored, which may be empty.
            settingLogoDefaultFlag = False
        End If
        SettingTabControl.Hide()
    End Sub

    ''' <summary>
    ''' Lets the user pick a custom logo file. Cancelling with no path stored falls back to the
    ''' default option, which also disables the custom controls through
    ''' SettingRBtnCustom_CheckedChanged.
    ''' </summary>
    Private Sub SettingLogoCustomOpenBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingLogoCustomOpenBtn.Click
        Try
            If (SettingOpenFileDialog.ShowDialog() = DialogResult.OK) Then
                If Not SettingOpenFileDialog.FileName = "" Then
                    settingLogoPath = SettingOpenFileDialog.FileName
                    SettingCustomTextBox.Text = settingLogoPath
                End If
            Else
                If settingLogoPath = "" Then
                    SettingRBtnDefault.Checked = True
                End If
            End If
        Catch ex As Exception
            ' Any failure while showing the dialog is reported instead of propagating out of the
            ' click handler.
            MessageBox.Show(ex.Message, "Open Image Failed", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
        ' Keeps the text box in step with the custom option, because the cancel branch may have
        ' just switched to the default.
        SettingCustomTextBox.Enabled = SettingRBtnCustom.Checked
    End Sub

    ''' <summary>
    ''' The browse button and path box are usable only while the custom logo option is selected.
    ''' </summary>
    Private Sub SettingRBtnCustom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingRBtnCustom.CheckedChanged
        If SettingRBtnCustom.Checked = True Then
            SettingLogoCustomOpenBtn.Enabled = True
            SettingCustomTextBox.Enabled = True
        Else
            SettingLogoCustomOpenBtn.Enabled = False
            SettingCustomTextBox.Enabled = False
        End If
    End Sub

End Class
