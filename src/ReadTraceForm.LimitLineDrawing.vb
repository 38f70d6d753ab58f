' Draws limit lines onto the trace picture and maps limit, margin and probe-factor tables onto a
' 600-column grid. Both drawing methods turn each limit point into a screen column on a
' log-frequency axis and a row below the reference level. They also store the row of each covered
' column in LimDataValue or LimAdditionalDataValue. ReDrawLimit rebuilds the displayed and
' background-free bitmaps, and the control handlers call it after any setting change.
' LimitlineApproximation reads the same limit tables to return the limit value, and a warning
' level, at one frequency.
Imports System.Runtime.InteropServices
Imports System.Math
Imports System.IO
Imports System.IO.Ports
Imports System.Drawing.Drawing2D
Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the main limit from DrawLimitLineValue, plus the margin line when ThresholdCheckBox is
    ''' checked, and fills LimDataValue with the row for each column the segments cover. It reads
    ''' FreqStartSetValue, FreqStopSetValue, ReflevelTextBox and ScaleComboBox, so those must be set
    ''' before it is called.
    ''' </summary>
    Public Function DrawLimitLine(ByRef gbmp As Graphics)

        Dim linecolor1 = Color.FromArgb(0, 255, 0)
        Dim linecolor2 = Color.FromArgb(0, 128, 255)
        Dim linepen1 As New Pen(linecolor1, 1.0)
        Dim linepen2 As New Pen(linecolor2, 1.0)

        ' Decades per column across 600 columns; for example start 30 and stop 1000 give
        ' log10(33.33)/600 ≈ 0.002538.
        Dim fl As Double = Math.Log10(FreqStopSetValue / FreqStartSetValue) / 600

        Dim PointIndex As Integer

        Dim StartColumn As Integer
        Dim StopColumn As Integer

        Dim Column As Integer
        Dim StartRow As Integer
        Dim StopRow As Integer

        Dim MarginStartRow As Integer
        Dim MarginStopRow As Integer

        ' Equal start and stop would make fl zero and every column a division by zero, so an error
        ' is shown and nothing is drawn.
        If (FreqStopSetValue = FreqStartSetValue) Then

            MessageBox.Show("File format error!!", "Error", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else


            ' Each pass handles the segment from point PointIndex-1 to PointIndex, so fewer than
            ' two points draws nothing.
            For PointIndex = 1 To DrawLimitLineCounter - 1

                ' Limit points come in pairs. The segment joining the end of one pair to the start
                ' of the next (even PointIndex) is skipped unless both have the same frequency, so
                ' only vertical steps between pairs are drawn. DrawLimitLineValue is checked, as
                ' band edges added to LimitLineValue shift its indices.
                If PointIndex Mod 2 = 0 AndAlso DrawLimitLineValue(PointIndex - 1).freq <> DrawLimitLineValue(PointIndex).freq Then

                Else

                    ' Column is log10(freq/start)/fl rounded to an Integer on assignment; with the
                    ' numbers above, 300 gives 1/0.002538 ≈ 394. No clipping to 0..600 is done
                    ' here.
                    StartColumn = Log10(DrawLimitLineValue(PointIndex - 1).freq / FreqStartSetValue) / fl
                    StopColumn = Log10(DrawLimitLineValue(PointIndex).freq / FreqStartSetValue) / fl

                    ' Row is 45 pixels per scale step below the reference; reference 80, amp 40
                    ' and scale 10 give (80-40)*45/10 = 180. A level at or above the reference is
                    ' pinned to row 0.
                    If DrawLimitLineValue(PointIndex - 1).amp < Val(ReflevelTextBox.Text) Then

                        StartRow = Abs(Int((CDbl(ReflevelTextBox.Text) - DrawLimitLineValue(PointIndex - 1).amp) * 45 / ScaleComboBox.Text))

                    Else
                        StartRow = 0
                    End If

                    If DrawLimitLineValue(PointIndex).amp < Val(ReflevelTextBox.Text) Then

                        StopRow = Abs(Int((CDbl(ReflevelTextBox.Text) - DrawLimitLineValue(PointIndex).amp) * 45 / ScaleComboBox.Text))

                    Else

                        StopRow = 0

                    End If

                    ' The margin line uses the same mapping with the threshold added to each
                    ' amplitude, so a negative threshold draws it lower on screen.
                    If DrawLimitLineValue(PointIndex - 1).amp + ThresholdNumericUpDown.Value < Val(ReflevelTextBox.Text) Then

                        MarginStartRow = Abs(Int((CDbl(ReflevelTextBox.Text) - (DrawLimitLineValue(PointIndex - 1).amp + ThresholdNumericUpDown.Value)) * 45 / ScaleComboBox.Text))

                    Else

                        MarginStartRow = 0

                    End If

                    If DrawLimitLineValue(PointIndex).amp + ThresholdNumericUpDown.Value < Val(ReflevelTextBox.Text) Then

                        MarginStopRow = Abs(Int((CDbl(ReflevelTextBox.Text) - (DrawLimitLineValue(PointIndex).amp + ThresholdNumericUpDown.Value)) * 45 / ScaleComboBox.Text))

                    Else

                        MarginStopRow = 0

                    End If


                    ' A vertical step falls in a single column; the larger of the two rows is
                    ' stored there, which is the one further below the reference.
                    If StartColumn = StopColumn Then

                        '當start 與 Stop相同時 取amp最高值
                        If (StartRow > StopRow) Then

                            LimDataValue(StartColumn) = StartRow

                        Else

                            LimDataValue(StartColumn) = StopRow

                        End If


                    Else

                        ' Linear interpolation of rows across the columns; start 100 at row 180
                        ' and stop 200 at row 90 give column 150 = (-90/100)*50 + 180 = 135.
                        For Column = StartColumn To StopColumn

                            LimDataValue(Column) = ((StopRow - StartRow) / (StopColumn - StartColumn)) * (Column - StartColumn) + StartRow

                        Next

                    End If

                    ' MAIN_SHIFT_X and MAIN_SHIFT_Y move grid coordinates into picture
                    ' coordinates; the stored LimDataValue rows are not shifted.
                    gbmp.DrawLine(linepen1, StartColumn + MAIN_SHIFT_X, StartRow + MAIN_SHIFT_Y, StopColumn + MAIN_SHIFT_X, StopRow + MAIN_SHIFT_Y)

                    If ThresholdCheckBox.Checked = True Then

                        gbmp.DrawLine(linepen2, StartColumn + MAIN_SHIFT_X, MarginStartRow + MAIN_SHIFT_Y, StopColumn + MAIN_SHIFT_X, MarginStopRow + MAIN_SHIFT_Y)

                    End If

                End If

            Next

        End If

        ' Pens are created on every call, so they are released here on both the error path and the
        ' normal path.
        linepen1.Dispose()
        linepen2.Dispose()

        DrawLimitLine = Nothing

    End Function
    ''' <summary>
    ''' Same mapping as DrawLimitLine for LimitLineAdditionalValue with MarginAddNumericUpDown as
    ''' the margin, but every consecutive pair of points is joined, and columns are clipped to
    ''' 0..600 before LimAdditionalDataValue is written.
    ''' </summary>
    Public Function DrawAdditionalLimitLine(ByRef gbmp As Graphics)

        Dim linecolor1 = Color.FromArgb(0, 220, 255)
        Dim linecolor2 = Color.FromArgb(255, 128, 0)
        Dim linepen1 As New Pen(linecolor1, 1.0)
        Dim linepen2 As New Pen(linecolor2, 1.0)

        Dim fl As Double = Math.Log10(FreqStopSetValue / FreqStartSetValue) / 600

        Dim PointIndex As Integer

        Dim StartColumn As Integer
        Dim StopColumn As Integer

        Dim Column As Integer
        Dim StartRow As Integer
        Dim StopRow As Integer

        Dim MarginStartRow As Integer
        Dim MarginStopRow As Integer

        If (FreqStopSetValue = FreqStartSetValue) Then

            MessageBox.Show("File format error!!", "Error", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else

            ' Unlike the main limit there is no pair test, so the segment between two pairs is
            ' drawn as well.
            For PointIndex = 1 To LimitLineAdditionalCounter - 1

                StartColumn = Log10(LimitLineAdditionalValue(PointIndex - 1).freq / FreqStartSetValue) / fl
                StopColumn = Log10(LimitLineAdditionalValue(PointIndex).freq / FreqStartSetValue) / fl

                If LimitLineAdditionalValue(PointIndex - 1).amp < Val(ReflevelTextBox.Text) Then

                    StartRow = Abs(Int((CDbl(ReflevelTextBox.Text) - LimitLineAdditionalValue(PointIndex - 1).amp) * 45 / ScaleComboBox.Text))

                Else
                    StartRow = 0
                End If

                If LimitLineAdditionalValue(PointIndex).amp < Val(ReflevelTextBox.Text) Then

                    StopRow = Abs(Int((CDbl(ReflevelTextBox.Text) - LimitLineAdditionalValue(PointIndex).amp) * 45 / ScaleComboBox.Text))

                Else

                    StopRow = 0

                End If

                If LimitLineAdditionalValue(PointIndex - 1).amp + MarginAddNumericUpDown.Value < Val(ReflevelTextBox.Text) Then

                    MarginStartRow = Abs(Int((CDbl(ReflevelTextBox.Text) - (LimitLineAdditionalValue(PointIndex - 1).amp + MarginAddNumericUpDown.Value)) * 45 / ScaleComboBox.Text))

                Else

                    MarginStartRow = 0

                End If

                If LimitLineAdditionalValue(PointIndex).amp + MarginAddNumericUpDown.Value < Val(ReflevelTextBox.Text) Then

                    MarginStopRow = Abs(Int((CDbl(ReflevelTextBox.Text) - (LimitLineAdditionalValue(PointIndex).amp + MarginAddNumericUpDown.Value)) * 45 / ScaleComboBox.Text))

                Else

                    MarginStopRow = 0

                End If


                If StartColumn = StopColumn Then

                    ' A vertical step outside the 0..600 grid is neither stored nor drawn.
                    If StartColumn >= 0 And StartColumn <= 600 Then
                        '當start 與 Stop相同時 取amp最高值
                        If (StartRow > StopRow) Then

                            LimAdditionalDataValue(StartColumn) = StartRow

                        Else

                            LimAdditionalDataValue(StartColumn) = StopRow

                        End If

                        gbmp.DrawLine(linepen1, StartColumn + MAIN_SHIFT_X, StartRow + MAIN_SHIFT_Y, StopColumn + MAIN_SHIFT_X, StopRow + MAIN_SHIFT_Y)

                        If CheckBoxMarginAdd.Checked = True Then

                            gbmp.DrawLine(linepen2, StartColumn + MAIN_SHIFT_X, MarginStartRow + MAIN_SHIFT_Y, StopColumn + MAIN_SHIFT_X, MarginStopRow + MAIN_SHIFT_Y)

                        End If

                    End If

                Else

                    ' A segment entirely left or right of the grid is skipped.
                    If StartColumn > 600 Or StopColumn < 0 Then

                    ElseIf StartColumn < 0 Or StopColumn > 600 Then

                        ' Segment crosses the left edge: columns 0 to StopColumn are filled and
                        ' the main line is drawn from x = 0.
                        If StartColumn < 0 Then

                            ' Only on-grid columns are filled, but the slope still uses the
                            ' unclipped StartColumn, so stored values stay on the true line.
                            For Column = 0 To StopColumn

                                LimAdditionalDataValue(Column) = ((StopRow - StartRow) / (StopColumn - StartColumn)) * (Column - StartColumn) + StartRow

                            Next

                            gbmp.DrawLine(linepen1, 0 + MAIN_SHIFT_X, StartRow + MAIN_SHIFT_Y, StopColumn + MAIN_SHIFT_X, StopRow + MAIN_SHIFT_Y)

                            If CheckBoxMarginAdd.Checked = True Then

                                gbmp.DrawLine(linepen2, StartColumn + MAIN_SHIFT_X, MarginStartRow + MAIN_SHIFT_Y, StopColumn + MAIN_SHIFT_X, MarginStopRow + MAIN_SHIFT_Y)

                            End If

                        Else

                            ' Segment crosses the right edge: columns StartColumn to 600 are
                            ' filled and the main line ends at a fixed x of 610 instead of at
                            ' StopColumn.
                            For Column = StartColumn To 600

                                LimAdditionalDataValue(Column) = ((StopRow - StartRow) / (StopColumn - StartColumn)) * (Column - StartColumn) + StartRow

                            Next

                            gbmp.DrawLine(linepen1, StartColumn + MAIN_SHIFT_X, StartRow + MAIN_SHIFT_Y, 610, StopRow + MAIN_SHIFT_Y)

                            If CheckBoxMarginAdd.Checked = True Then

                                gbmp.DrawLine(linepen2, StartColumn + MAIN_SHIFT_X, MarginStartRow + MAIN_SHIFT_Y, StopColumn + MAIN_SHIFT_X, MarginStopRow + MAIN_SHIFT_Y)

                            End If

                        End If

                    Else

                        ' Segment fully on the grid, handled as in DrawLimitLine.
                        For Column = StartColumn To StopColumn

                            LimAdditionalDataValue(Column) = ((StopRow - StartRow) / (StopColumn - StartColumn)) * (Column - StartColumn) + StartRow

                        Next

                        gbmp.DrawLine(linepen1, StartColumn + MAIN_SHIFT_X, StartRow + MAIN_SHIFT_Y, StopColumn + MAIN_SHIFT_X, StopRow + MAIN_SHIFT_Y)

                        If CheckBoxMarginAdd.Checked = True Then

                            gbmp.DrawLine(linepen2, StartColumn + MAIN_SHIFT_X, MarginStartRow + MAIN_SHIFT_Y, StopColumn + MAIN_SHIFT_X, MarginStopRow + MAIN_SHIFT_Y)

                        End If

                    End If


                End If

            Next

        End If

        linepen1.Dispose()
        linepen2.Dispose()

        DrawAdditionalLimitLine = Nothing

    End Function
    ''' <summary>
    ''' Rebuilds both trace images from scratch: gbmp, with background, goes to TracePictureBox, and
    ''' rawBmp, without background, is kept in rawBmp and rawGbmp. The same layers are drawn onto
    ''' each, so the two stay matched.
    ''' </summary>
    Public Function ReDrawLimit()

        Dim gbmp As Bitmap
        ' The bitmap made here is disposed and replaced a few lines later when a mode is shown;
        ' otherwise it stays as rawBmp.
        rawBmp = New Bitmap(TracePictureBox.Width, TracePictureBox.Height) ' 建立新的Bitmap取得Form內圖片

        Dim resultgbmp As Graphics


        ' Nothing is redrawn until a mode name is shown.
        If ModeNameDescriptionLabel.Text <> "" Then
            ShowModeNameLabel()

            ' Limit data is reloaded from the folder text joined with the selected standard's menu
            ' text before any drawing, so the lines use the current file.
            ReadDataDrawLimitLine(EMIFolderTextBox.Text + "\" + StandardMenuItem.Text)

            gbmp = ShowLogGrid(My.Resources.mainpb_log, FreqStartSetValue, FreqStopSetValue)
            rawBmp.Dispose()
            rawBmp = ShowLogGrid(My.Resources.mainpb_log_nobg, FreqStartSetValue, FreqStopSetValue)

            ' rawGbmp is disposed before being replaced because it is a field kept between calls;
            ' resultgbmp is local and disposed after drawing.
            resultgbmp = Graphics.FromImage(gbmp)
            If rawGbmp IsNot Nothing Then rawGbmp.Dispose()
            rawGbmp = Graphics.FromImage(rawBmp)

            ' Layer order sets overlap: the last trace first, then the current trace, then the
            ' limit lines on top.
            DrawLastTraceDataView(resultgbmp)
            DrawLastTraceDataView(rawGbmp)
            DrawTraceView(resultgbmp)
            DrawTraceView(rawGbmp)

            DrawLimitLine(resultgbmp) 'Draw limit line
            DrawLimitLine(rawGbmp)

            ' The additional limit is drawn only when AdditionalCheckBox is checked, on both
            ' images.
            If AdditionalCheckBox.Checked = True Then

                DrawAdditionalLimitLine(resultgbmp) 'Draw limit line
                DrawAdditionalLimitLine(rawGbmp)

            End If

            resultgbmp.Dispose()
            ' The new image is assigned before the old one is disposed, so the PictureBox never
            ' shows a disposed image.
            Dim oldImage As Image = TracePictureBox.Image
            TracePictureBox.Image = gbmp
            If oldImage IsNot Nothing Then oldImage.Dispose()


            ' The set frequencies are multiplied by 1,000,000 to give FreqStartValue and
            ' FreqSpanValue.
            FreqStartValue = (FreqStartSetValue * 1000000)

            FreqSpanValue = (FreqStopSetValue * 1000000) - (FreqStartSetValue * 1000000)

        End If

        ReDrawLimit = Nothing

    End Function

    ''' <summary>
    ''' Applies a new reference level when focus leaves the box, then redraws.
    ''' </summary>
    Private Sub ReflevelTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReflevelTextBox.Leave


        ' While RefValueLabel shows "--" the level is not stored, but the redraw below still runs
        ' with the box text.
        If RefValueLabel.Text = "--" Then

        Else

            ' Double.Parse throws a FormatException on text that is not a number, so nothing after
            ' it runs in that case.
            RefLevel = Double.Parse(ReflevelTextBox.Text, System.Globalization.NumberStyles.Float)
            RefValueLabel.Text = RefLevel & " dBuV/m"
            ShowRelBarValue(RefLevel)

        End If

        ReDrawLimit()

    End Sub

    ''' <summary>
    ''' Sets the flag that lets the next SelectedIndexChanged redraw.
    ''' </summary>
    Private Sub ScaleComboBox_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScaleComboBox.SelectionChangeCommitted

        ScaleChangeFlag = True


    End Sub

    Private Sub ScaleComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScaleComboBox.SelectedIndexChanged

        ' Acts only when the flag is set, so index changes not committed through the list are
        ' ignored; the flag is cleared after the redraw.
        If ScaleChangeFlag = True Then

            If RefValueLabel.Text = "--" Then

            Else

                ScaleValue = ScaleComboBox.Text
                ScaleLabel.Text = ScaleValue

            End If

            ReDrawLimit()

            ScaleChangeFlag = False

        End If

    End Sub

    ''' <summary>
    ''' Shared by both margin spin boxes; StartFormFlag keeps value changes that happen while it is
    ''' False from drawing.
    ''' </summary>
    Private Sub ThresholdNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThresholdNumericUpDown.ValueChanged, MarginAddNumericUpDown.ValueChanged

        If StartFormFlag = True Then

            ShowModeNameLabel()

            ReDrawLimit()

        End If

    End Sub

    ''' <summary>
    ''' Shared by both margin check boxes; CheckMarginAdd runs first so the warning mask is settled
    ''' before the label and the redraw.
    ''' </summary>
    Private Sub ThresholdCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThresholdCheckBox.CheckedChanged, CheckBoxMarginAdd.CheckedChanged

        If StartFormFlag = True Then

            CheckMarginAdd()

            ShowModeNameLabel()

            ReDrawLimit()

        End If

    End Sub

    ''' <summary>
    ''' Keeps WaringMaskComboBox consistent with the margin boxes; its index is read by
    ''' LimitlineApproximation as 0 main, 1 additional, 2 higher, 3 lower.
    ''' </summary>
    Public Function CheckMarginAdd()

        ' With one margin on and the additional limit shown, the mask is forced to that margin and
        ' locked; with both on the user picks; otherwise it is locked at 0.
        If (ThresholdCheckBox.Checked = True Or CheckBoxMarginAdd.Checked = True) And AdditionalCheckBox.Checked = True Then

            If ThresholdCheckBox.Checked = True And CheckBoxMarginAdd.Checked = False Then

                WaringMaskComboBox.SelectedIndex = 0

                WaringMaskComboBox.Enabled = False

            ElseIf ThresholdCheckBox.Checked = False And CheckBoxMarginAdd.Checked = True Then

                WaringMaskComboBox.SelectedIndex = 1

                WaringMaskComboBox.Enabled = False

            Else

                WaringMaskComboBox.Enabled = True

            End If

        Else

            WaringMaskComboBox.Enabled = False

            WaringMaskComboBox.SelectedIndex = 0

        End If

        CheckMarginAdd = Nothing

    End Function


    ''' <summary>
    ''' Has no body; entering a frequency box does nothing.
    ''' </summary>
    Private Sub EditFreqTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditFreq20TextBox.Enter, EditFreq19TextBox.Enter, EditFreq18TextBox.Enter, EditFreq17TextBox.Enter, EditFreq16TextBox.Enter, EditFreq15TextBox.Enter, EditFreq14TextBox.Enter, EditFreq13TextBox.Enter, EditFreq12TextBox.Enter, EditFreq11TextBox.Enter, EditFreq10TextBox.Enter, EditFreq9TextBox.Enter, EditFreq8TextBox.Enter, EditFreq7TextBox.Enter, EditFreq6TextBox.Enter, EditFreq5TextBox.Enter, EditFreq4TextBox.Enter, EditFreq3TextBox.Enter, EditFreq2TextBox.Enter, EditFreq1TextBox.Enter

    End Sub
    ''' <summary>
    ''' Snaps the frequency typed into one of the twenty edit boxes, clears its readout labels when
    ''' it is empty, and redraws the markers.
    ''' </summary>
    Private Sub EditFreqTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditFreq20TextBox.Leave, EditFreq19TextBox.Leave, EditFreq18TextBox.Leave, EditFreq17TextBox.Leave, EditFreq16TextBox.Leave, EditFreq15TextBox.Leave, EditFreq14TextBox.Leave, EditFreq13TextBox.Leave, EditFreq12TextBox.Leave, EditFreq11TextBox.Leave, EditFreq10TextBox.Leave, EditFreq9TextBox.Leave, EditFreq8TextBox.Leave, EditFreq7TextBox.Leave, EditFreq6TextBox.Leave, EditFreq5TextBox.Leave, EditFreq4TextBox.Leave, EditFreq3TextBox.Leave, EditFreq2TextBox.Leave, EditFreq1TextBox.Leave

        Dim DataStrName As String
        Dim index As Integer

        ' The row number comes from the control name; "EditFreq12TextBox" becomes "12" and Val
        ' gives 12.
        DataStrName = Replace(sender.name, "EditFreq", "")

        DataStrName = Replace(DataStrName, "TextBox", "")

        index = Val(DataStrName)

        EditPeakFreqFix(index)

        ' In Visual Basic an empty string equals Nothing, so a cleared box counts as empty.
        If sender.text = Nothing Then

            Me.Controls.Find("EditReadLevel" & index & "Label", True)(0).Text = "--"
            Me.Controls.Find("EditReadAmp" & index & "Label", True)(0).Text = "--"
            Me.Controls.Find("EditReadPeaK" & index & "ProbeLabel", True)(0).Text = "--"
            Me.Controls.Find("EditReadPeak" & index & "CableLabel", True)(0).Text = "--"
            Me.Controls.Find("EditReadPeak" & index & "PreampLabel", True)(0).Text = "--"

            Me.Controls.Find("EditLimit" & index & "Label", True)(0).Text = "--"
            Me.Controls.Find("EditOver" & index & "Label", True)(0).Text = "--"

        End If

        ReDrawMarker()

    End Sub

    ''' <summary>
    ''' Snaps the frequency in box number index onto one of the 600 equal steps of the limit pair
    ''' that contains it. Text that does not parse as a number, or a frequency outside every pair,
    ''' leaves the box unchanged.
    ''' </summary>
    Private Sub EditPeakFreqFix(ByVal index As Integer)

        Dim FLineleft As Double
        Dim FLineright As Double
        Dim CurrentFreq As Double
        Dim OneStepfreq As Double
        Dim NextStepfreq As Double
        Dim DataArrayItem As Integer
        Dim BoolBreak As Boolean
        BoolBreak = False
        If Me.Controls.Find("EditFreq" & index & "TextBox", True)(0).Text <> "" Then

            If Not Double.TryParse(Me.Controls.Find("EditFreq" & index & "TextBox", True)(0).Text, CurrentFreq) Then Exit Sub
            ' Limit points are read as pairs at indices 2k and 2k+1; the first pair containing the
            ' frequency is used.
            For DataArrayItem = 0 To (LimitLineCounter / 2) - 1
                FLineleft = LimitLineValue(DataArrayItem * 2).freq
                FLineright = LimitLineValue(DataArrayItem * 2 + 1).freq

                If (FLineleft <= CurrentFreq) And (CurrentFreq <= FLineright) Then
                    BoolBreak = True
                    Exit For
                End If

            Next


            If BoolBreak = True Then
                ' The pair span is split into 600 steps; for pair 30..230 a step is 0.3333, so
                ' 100.2 lies between 100.0 and 100.3333 and snaps to the nearer, 100.3333.
                For DataArrayItem = 0 To 599
                    OneStepfreq = ((FLineright - FLineleft) / 600) * DataArrayItem + FLineleft
                    NextStepfreq = ((FLineright - FLineleft) / 600) * (DataArrayItem + 1) + FLineleft

                    ' Both comparisons are strict, so a frequency exactly on a step or on a pair
                    ' end is left as typed.
                    If (CurrentFreq > OneStepfreq) And (CurrentFreq < NextStepfreq) Then

                        If (CurrentFreq - OneStepfreq) <= NextStepfreq - CurrentFreq Then

                            Me.Controls.Find("EditFreq" & index & "TextBox", True)(0).Text = OneStepfreq


                        Else
                            Me.Controls.Find("EditFreq" & index & "TextBox", True)(0).Text = NextStepfreq

                        End If

                        BoolBreak = False
                        Exit For
                    End If
                Next

            End If


        End If


    End Sub

    ''' <summary>
    ''' Returns the limit at frequency datavalue as text, or "--" when none applies, chosen by
    ''' FailMaskComboBox. It also sets waringvalue to a limit plus its margin (mainvalue or
    ''' addvalue) as chosen by the margin boxes and WaringMaskComboBox.
    ''' </summary>
    Public Function LimitlineApproximation(ByVal datavalue As Double, ByVal mainvalue As Integer, ByVal addvalue As Integer, ByRef waringvalue As Double) As String
        'At Datavalue Main Limit Line
        Dim FLineleft As Double = 0
        Dim LLineleft As Double = 0
        Dim FLineright As Double = FREQ_MAXVALUE
        Dim LLineright As Double = 0
        Dim ROW_BOOL As Integer = 0
        Dim LimlineSlop As Double
        Dim MainLimvalue As Double
        Dim AddLimvalue As Double
        Dim DataArrayItem2 As Integer
        Dim AddDataArrayItem2 As Integer

        Dim AddFLineleft As Double = 0
        Dim AddLLineleft As Double = 0
        Dim AddFLineright As Double = FREQ_MAXVALUE
        Dim AddLLineright As Double = 0
        Dim AddROW_BOOL As Integer = 0
        Dim AddLimlineSlop As Double


        Dim WaringAddLimline As Double

        Dim WaringDrawMainLimline As Double

        ' The main limit is skipped only when the additional limit is on, the fail mask selects
        ' it alone and the main margin is off.
        If FailMaskComboBox.SelectedIndex <> 1 Or AdditionalCheckBox.Checked = False Or ThresholdCheckBox.Checked = True Then

            If LimitLineCounter > 1 Then

                ' The search does not stop at a match, so where two segments share an end
                ' frequency the later segment is used.
                For DataArrayItem2 = 1 To LimitLineCounter - 1
                    'Find Frequency Span in limit line Array and find the start and stop LL (Limit line) Amplitude

                    If LimitLineValue(DataArrayItem2 - 1).freq <= datavalue And datavalue <= LimitLineValue(DataArrayItem2).freq Then
                        FLineleft = LimitLineValue(DataArrayItem2 - 1).freq
                        LLineleft = LimitLineValue(DataArrayItem2 - 1).amp

                        FLineright = LimitLineValue(DataArrayItem2).freq
                        LLineright = LimitLineValue(DataArrayItem2).amp

                        ROW_BOOL = 1
                    End If
                Next

                If ROW_BOOL = 1 Then

                    ' A vertical step has zero width, so the left amplitude is taken instead of
                    ' dividing by zero.
                    If FLineright = FLineleft Then

                        MainLimvalue = LLineleft

                        WaringDrawMainLimline = MainLimvalue + mainvalue

                    Else

                        ' Linear interpolation in frequency; points 30 at 40 and 230 at 47 give
                        ' 130 = 0.035*100 + 40 = 43.5, and mainvalue 6 makes the warning 49.5.
                        LimlineSlop = (LLineright - LLineleft) / (FLineright - FLineleft)

                        MainLimvalue = (LimlineSlop * (datavalue - FLineleft)) + LLineleft

                        WaringDrawMainLimline = MainLimvalue + mainvalue

                    End If

                Else
                    ' -1 marks no segment found, and the return selection below tests for it.
                    MainLimvalue = -1
                End If
            Else
                MainLimvalue = -1
            End If
        End If

        ' The additional limit is computed only when it is shown and either the fail mask is not 0
        ' or its margin is on.
        If (FailMaskComboBox.SelectedIndex <> 0 Or CheckBoxMarginAdd.Checked = True) And AdditionalCheckBox.Checked = True Then

            If LimitLineAdditionalCounter > 1 Then

                For AddDataArrayItem2 = 1 To LimitLineAdditionalCounter - 1
                    'Find Frequency Span in limit line Array and find the start and stop LL (Limit line) Amplitude

                    If LimitLineAdditionalValue(AddDataArrayItem2 - 1).freq <= datavalue And datavalue <= LimitLineAdditionalValue(AddDataArrayItem2).freq Then
                        AddFLineleft = LimitLineAdditionalValue(AddDataArrayItem2 - 1).freq
                        AddLLineleft = LimitLineAdditionalValue(AddDataArrayItem2 - 1).amp

                        AddFLineright = LimitLineAdditionalValue(AddDataArrayItem2).freq
                        AddLLineright = LimitLineAdditionalValue(AddDataArrayItem2).amp

                        AddROW_BOOL = 1
                    End If
                Next

                If AddROW_BOOL = 1 Then

                    If AddFLineright = AddFLineleft Then

                        AddLimvalue = AddLLineleft

                        WaringAddLimline = AddLimvalue + addvalue

                    Else

                        AddLimlineSlop = (AddLLineright - AddLLineleft) / (AddFLineright - AddFLineleft)

                        AddLimvalue = (AddLimlineSlop * (datavalue - AddFLineleft)) + AddLLineleft

                        WaringAddLimline = AddLimvalue + addvalue

                    End If

                Else

                    AddLimvalue = -1

                End If
            Else

                AddLimvalue = -1

            End If
        End If

        ' Warning level: the single checked margin's line, or the mask's choice when both are on;
        ' with neither margin on it falls back to the reference level.
        If ThresholdCheckBox.Checked = True And CheckBoxMarginAdd.Checked = False And AdditionalCheckBox.Checked = True Then

            waringvalue = WaringDrawMainLimline

        ElseIf ThresholdCheckBox.Checked = False And CheckBoxMarginAdd.Checked = True And AdditionalCheckBox.Checked = True Then

            waringvalue = WaringAddLimline

        ElseIf ThresholdCheckBox.Checked = True And CheckBoxMarginAdd.Checked = True And AdditionalCheckBox.Checked = True Then

            ' Case 2 takes the higher warning line and case 3 the lower.
            Select Case WaringMaskComboBox.SelectedIndex
                Case 0
                    waringvalue = WaringDrawMainLimline

                Case 1
                    waringvalue = WaringAddLimline
                Case 2
                    If WaringDrawMainLimline > WaringAddLimline Then
                        waringvalue = WaringDrawMainLimline
                    Else
                        waringvalue = WaringAddLimline
                    End If
                Case 3
                    If WaringDrawMainLimline > WaringAddLimline Then
                        waringvalue = WaringAddLimline
                    Else
                        waringvalue = WaringDrawMainLimline
                    End If
            End Select

        ElseIf ThresholdCheckBox.Checked = True Then

            waringvalue = WaringDrawMainLimline

        Else

            ' CDbl throws on text that is not a number, unlike the Val calls used elsewhere, which
            ' give 0.
            waringvalue = CDbl(ReflevelTextBox.Text)

        End If


        ' With the additional limit shown the fail mask selects main, additional, higher or lower;
        ' otherwise only the main limit is returned.
        If AdditionalCheckBox.Checked = True Then
            Select Case FailMaskComboBox.SelectedIndex
                Case 0
                    If MainLimvalue <> -1 Then

                        Return MainLimvalue.ToString

                    Else
                        Return "--"
                    End If

                Case 1

                    If AddLimvalue <> -1 Then

                        Return AddLimvalue.ToString

                    Else
                        Return "--"
                    End If

                ' Higher of the two limits; when only one was found it is returned alone, and "--"
                ' when neither was.
                Case 2
                    If (MainLimvalue <> -1) And (AddLimvalue <> -1) Then

                        If MainLimvalue > AddLimvalue Then

                            Return MainLimvalue.ToString

                        Else

                            Return AddLimvalue.ToString


                        End If

                    ElseIf (MainLimvalue = -1) And (AddLimvalue <> -1) Then

                        Return AddLimvalue.ToString

                    ElseIf (MainLimvalue <> -1) And (AddLimvalue = -1) Then

                        Return MainLimvalue.ToString

                    Else

                        Return "--"

                    End If

                ' Lower of the two limits, with the same fallback when only one was found.
                Case 3

                    If (MainLimvalue <> -1) And (AddLimvalue <> -1) Then

                        If MainLimvalue > AddLimvalue Then

                            Return AddLimvalue.ToString


                        Else

                            Return MainLimvalue.ToString

                        End If

                    ElseIf (MainLimvalue = -1) And (AddLimvalue <> -1) Then

                        Return AddLimvalue.ToString

                    ElseIf (MainLimvalue <> -1) And (AddLimvalue = -1) Then

                        Return MainLimvalue.ToString

                    Else

                        Return "--"

                    End If


            End Select
        Else

            If MainLimvalue <> -1 Then

                Return MainLimvalue.ToString

            Else
                Return "--"
            End If

        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Fills row counter of ProbeFactorTraValue with 601 probe-factor values. These are
    ''' interpolated from grid column 0 (frequency) and column 1 (value) at linearly spaced
    ''' frequencies from freqstart to freqstop.
    ''' </summary>
    Public Function ProbeFactorDataGridTraceData(ByVal freqstart As Double, ByVal freqstop As Double, ByVal counter As Integer)

        Dim FLineleft As Double
        Dim LLineleft As Double
        Dim FLineright As Double
        Dim LLineright As Double
        Dim LeftFound As Integer
        Dim RightFound As Integer
        Dim OneStepfreq As Double
        Dim RowItem As Integer
        Dim LimlineSlop As Double
        Dim TraceItem As Integer

        ' Every point starts at 0, so points no row pair covers stay 0.
        For RowItem = 0 To 600

            ProbeFactorTraValue(counter, RowItem) = 0

        Next

        ' Needs more than two grid rows; each pass pairs row RowItem with row RowItem+1.
        If ProbeFactorDataGridView.Rows.Count > 2 Then

            FLineleft = 0
            LLineleft = 0
            LeftFound = 0

            For RowItem = 0 To ProbeFactorDataGridView.Rows.Count - 2

                ' The left point moves forward only to rows whose frequency is not below the
                ' current left and not above freqstop.
                If FLineleft <= ProbeFactorDataGridView(0, RowItem).Value AndAlso ProbeFactorDataGridView(0, RowItem).Value <= freqstop Then
                    FLineleft = CDbl(ProbeFactorDataGridView(0, RowItem).Value)
                    LLineleft = CDbl(ProbeFactorDataGridView(1, RowItem).Value)

                    LeftFound = 1
                End If

                FLineright = FREQ_MAXVALUE
                LLineright = 0
                RightFound = 0

                ' The right point is the next row when its frequency is at least freqstart.
                If freqstart <= ProbeFactorDataGridView(0, RowItem + 1).Value AndAlso ProbeFactorDataGridView(0, RowItem + 1).Value <= FLineright Then
                    FLineright = CDbl(ProbeFactorDataGridView(0, RowItem + 1).Value)
                    LLineright = CDbl(ProbeFactorDataGridView(1, RowItem + 1).Value)

                    RightFound = 1
                End If

                If LeftFound = 1 And RightFound = 1 Then

                    LeftFound = 0
                    RightFound = 0

                    ' When both rows share a frequency, the right value is used.
                    If FLineleft = FLineright Then

                        LLineleft = LLineright

                    End If

                    ' Points are evenly spaced in frequency, not on the log columns used for
                    ' drawing; start 0, stop 600 and rows 100 at 2 and 200 at 4 give point 150 =
                    ' 3.
                    For TraceItem = 0 To 600

                        OneStepfreq = ((freqstop - freqstart) / 600) * TraceItem + freqstart

                        ' A point exactly on the left frequency takes the left value; points up to
                        ' and including the right frequency are interpolated.
                        If OneStepfreq = FLineleft Then

                            ProbeFactorTraValue(counter, TraceItem) = LLineleft

                        ElseIf OneStepfreq > FLineleft And OneStepfreq <= FLineright Then

                            LimlineSlop = (LLineright - LLineleft) / (FLineright - FLineleft)

                            ProbeFactorTraValue(counter, TraceItem) = (LimlineSlop * (OneStepfreq - FLineleft)) + LLineleft

                        End If

                    Next

                End If

            Next

        End If

        ProbeFactorDataGridTraceData = Nothing

    End Function

End Class
