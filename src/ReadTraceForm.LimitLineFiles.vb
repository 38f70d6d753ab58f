' Loads limit-line files made of comma-separated frequency and amplitude pairs into form-level
' arrays, clamping each value to fixed ranges and sorting the points by frequency. The main loader
' then treats the sorted points as segments taken in pairs. It splits any segment that crosses a
' Band_Range boundary by inserting interpolated points, gives each segment the text of its band's
' combo box, and derives the frequency span and the largest amplitude. When the additional option
' is on, it then loads a second file through the additional loader. Two reference-level text box
' handlers limit what can be typed and clamp the value to the same amplitude range used for file
' data.
Imports System.IO

Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lower clamp for frequencies read from a file, and also the default start frequency set
    ''' before a main load.
    ''' </summary>
    Private Const FREQ_MINVALUE As Double = 0.009
    ''' <summary>
    ''' Amplitude clamp range shared by both loaders and the reference-level text box; for example,
    ''' a file amplitude of 200 is stored as 150 and -30 is stored as -20.
    ''' </summary>
    Private Const AMP_MAXVALUE As Double = 150
    Private Const AMP_MINVALUE As Double = -20

    ''' <summary>
    ''' Largest amplitude among the processed limit points, never below 0 because the search for it
    ''' starts from 0.
    ''' </summary>
    Private LimitMaxValue As Double

    ''' <summary>
    ''' When checked, and a standard other than "Standard" is selected, a successful main load goes
    ''' on to read the additional limit file.
    ''' </summary>
    Friend WithEvents AdditionalCheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The Text of these band combo boxes is copied into LimitLineRBW for each segment that lies
    ''' inside the matching band.
    ''' </summary>
    Friend WithEvents BandAComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents BandDComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents BandBComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents BandCComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents BandEComboBox As System.Windows.Forms.ComboBox

    '====================================================================
    'ReadDataDrawLimitLine - Read the data to DrawLimitLine
    '====================================================================
    Public Function ReadDataDrawLimitLine(pathstring As String)

        ' ampmin and temp_value start at 0, so the extremes found below are measured against 0.
        ' The function reports errors in message boxes and always returns Nothing.
        Dim ampmin As Double
        Dim myReader As StreamReader = Nothing
        Dim ch As String
        Dim i, j As Integer
        Dim temp_value As Double
        ' Scratch buffer with indices 0 to 100 for the band-split points; it is copied back over
        ' LimitLineValue once every pair is processed.
        Dim temp_LimitLineValue(100) As LIMITVALUE
        Dim temp_LimitLineInsertCounter As Double = 0

        Try
            If My.Computer.FileSystem.FileExists(pathstring) Then

                ' Default span; it is kept if the file yields fewer than two points.
                FreqStartSetValue = FREQ_MINVALUE
                FreqStopSetValue = 30000   '30GHz
                myReader = My.Computer.FileSystem.OpenTextFileReader(pathstring, System.Text.Encoding.ASCII)

                ' Resetting the counter makes the new file overwrite earlier points from index 0.
                LimitLineCounter = 0

                While (myReader.Peek >= 0)
                    ch = myReader.ReadLine

                    ' InStr returns the match position and a nonzero value counts as True, so
                    ' lines carrying the bandwidth label are skipped.
                    If InStr(ch, "Res/IF BW:") Then

                    Else
                        Dim data() As String = Split(ch, ",")

                        ' Only lines with exactly two numeric comma fields become points; for
                        ' example, "30,40" is kept, but "30,40,50", blank lines and text lines are
                        ' ignored.
                        If data.Length = 2 Then
                            If IsNumeric(data(0)) AndAlso IsNumeric(data(1)) Then
                                If Val(data(0)) > FREQ_MAXVALUE Then
                                    data(0) = CStr(FREQ_MAXVALUE)
                                ElseIf Val(data(0)) < FREQ_MINVALUE Then
                                    data(0) = CStr(FREQ_MINVALUE)
                                End If

                                LimitLineValue(LimitLineCounter).freq = CDbl(data(0))
                                ' DrawLimitLineValue gets each raw point in file order, and
                                ' DrawLimitLineCounter keeps the raw count; only LimitLineValue is
                                ' sorted and band-split below.
                                DrawLimitLineValue(LimitLineCounter).freq = CDbl(data(0))

                                If Val(data(1)) > AMP_MAXVALUE Then
                                    data(1) = CStr(AMP_MAXVALUE)
                                ElseIf Val(data(1)) < AMP_MINVALUE Then
                                    data(1) = CStr(AMP_MINVALUE)
                                End If

                                LimitLineValue(LimitLineCounter).amp = CDbl(data(1))
                                DrawLimitLineValue(LimitLineCounter).amp = CDbl(data(1))
                                LimitLineCounter += 1
                                DrawLimitLineCounter = LimitLineCounter
                            End If
                        End If
                    End If
                End While
                myReader.Close()

                ' At least two points are needed to form a segment; with fewer, a format error is
                ' shown.
                If LimitLineCounter > 1 Then
                    'frequency sort 
                    For i = 0 To LimitLineCounter - 1
                        ' Each pass swaps smaller frequencies into index i; for example, 50,10,30
                        ' becomes 10,50,30 on the first pass and 10,30,50 on the second.
                        For j = i To LimitLineCounter - 1
                            If LimitLineValue(j).freq < LimitLineValue(i).freq Then
                                Dim tmp_LIMIT As LIMITVALUE
                                tmp_LIMIT = LimitLineValue(j)
                                LimitLineValue(j) = LimitLineValue(i)
                                LimitLineValue(i) = tmp_LIMIT
                            End If
                        Next
                    Next

                    ' After sorting, the points are taken in pairs. Each even index starts a
                    ' segment and the next index ends it. A last point without a partner is not used.
                    For i = 0 To (LimitLineCounter \ 2) - 1
                        ' A pair is copied unchanged when both of its ends lie inside one band,
                        ' from Band_Range(k) to Band_Range(k+1) with k from 0 to 4, bounds
                        ' included.
                        If ((LimitLineValue((i * 2)).freq >= Band_Range(0)) AndAlso (LimitLineValue((i * 2) + 1).freq <= Band_Range(1))) OrElse
                           ((LimitLineValue((i * 2)).freq >= Band_Range(1)) AndAlso (LimitLineValue((i * 2) + 1).freq <= Band_Range(2))) OrElse
                           ((LimitLineValue((i * 2)).freq >= Band_Range(2)) AndAlso (LimitLineValue((i * 2) + 1).freq <= Band_Range(3))) OrElse
                           ((LimitLineValue((i * 2)).freq >= Band_Range(3)) AndAlso (LimitLineValue((i * 2) + 1).freq <= Band_Range(4))) OrElse
                           ((LimitLineValue((i * 2)).freq >= Band_Range(4)) AndAlso (LimitLineValue((i * 2) + 1).freq <= Band_Range(5))) Then
                            'BAND A ~ BAND E
                            temp_LimitLineValue(temp_LimitLineInsertCounter) = LimitLineValue(i * 2)
                            temp_LimitLineValue(temp_LimitLineInsertCounter + 1) = LimitLineValue((i * 2) + 1)
                            temp_LimitLineInsertCounter += 2
                        Else
                            '跨區
                            'Low freq < band_range(0] -> low freq , high freq > band_range(0]
                            temp_LimitLineValue(temp_LimitLineInsertCounter) = LimitLineValue((i * 2))
                            ' The start point has been written. The loops below find the highest
                            ' boundary j under the end frequency and the highest boundary k under
                            ' the start frequency, and each boundary from k+1 to j adds two
                            ' points.
                            temp_LimitLineInsertCounter += 1
                            For j = 4 To 0 Step -1
                                If LimitLineValue(i * 2 + 1).freq > Band_Range(j) Then
                                    For k = j To 0 Step -1
                                        If LimitLineValue(i * 2).freq > Band_Range(k) Then

                                            For m = 0 To j - k - 1
                                                ' Each crossed boundary gets two points at the same
                                                ' frequency with a linearly interpolated amplitude:
                                                ' one closes the current piece and the next opens
                                                ' another, so the pairing stays aligned. Example:
                                                ' for (10,40) to (50,60) with a boundary at 30,
                                                ' 20*(30-50)/40+60 = 50, which gives the pairs
                                                ' (10,40)-(30,50) and (30,50)-(50,60).
                                                temp_LimitLineValue(temp_LimitLineInsertCounter).freq = Band_Range(k + 1 + m)
                                                temp_LimitLineValue(temp_LimitLineInsertCounter).amp = (LimitLineValue(i * 2 + 1).amp - LimitLineValue(i * 2).amp) * (temp_LimitLineValue(temp_LimitLineInsertCounter).freq - LimitLineValue(i * 2 + 1).freq) / (LimitLineValue(i * 2 + 1).freq - LimitLineValue(i * 2).freq) + LimitLineValue(i * 2 + 1).amp
                                                temp_LimitLineValue(temp_LimitLineInsertCounter + 1).freq = Band_Range(k + 1 + m)
                                                temp_LimitLineValue(temp_LimitLineInsertCounter + 1).amp = (LimitLineValue(i * 2 + 1).amp - LimitLineValue(i * 2).amp) * (temp_LimitLineValue(temp_LimitLineInsertCounter + 1).freq - LimitLineValue(i * 2 + 1).freq) / (LimitLineValue(i * 2 + 1).freq - LimitLineValue(i * 2).freq) + LimitLineValue(i * 2 + 1).amp
                                                temp_LimitLineInsertCounter += 2
                                            Next

                                            ' The original end point closes the last piece. The
                                            ' Exit For statements then leave the k loop and the j
                                            ' loop after their first, highest, match.
                                            temp_LimitLineValue(temp_LimitLineInsertCounter) = LimitLineValue(i * 2 + 1)
                                            temp_LimitLineInsertCounter += 1
                                            Exit For
                                        End If
                                    Next
                                    Exit For

                                End If
                            Next

                        End If


                    Next

                    For i = 0 To (temp_LimitLineInsertCounter - 1)
                        LimitLineValue(i) = temp_LimitLineValue(i)
                    Next

                    ' The count now includes the inserted boundary points.
                    LimitLineCounter = temp_LimitLineInsertCounter

                    ' Pair i gets the RBW text of the band that contains both of its ends; a pair
                    ' that matches no band leaves LimitLineRBW(i) unchanged.
                    For i = 0 To (LimitLineCounter / 2) - 1
                        If ((LimitLineValue(i * 2).freq >= Band_Range(0)) AndAlso (LimitLineValue(i * 2 + 1).freq <= Band_Range(1))) Then
                            'BAND A
                            LimitLineRBW(i) = BandAComboBox.Text
                        ElseIf ((LimitLineValue(i * 2).freq >= Band_Range(1)) AndAlso (LimitLineValue(i * 2 + 1).freq <= Band_Range(2))) Then
                            'BAND B
                            LimitLineRBW(i) = BandBComboBox.Text
                        ElseIf ((LimitLineValue(i * 2).freq >= Band_Range(2)) AndAlso (LimitLineValue(i * 2 + 1).freq <= Band_Range(3))) Then
                            'BAND C
                            LimitLineRBW(i) = BandCComboBox.Text
                        ElseIf ((LimitLineValue(i * 2).freq >= Band_Range(3)) AndAlso (LimitLineValue(i * 2 + 1).freq <= Band_Range(4))) Then
                            'BAND D
                            LimitLineRBW(i) = BandDComboBox.Text
                        ElseIf ((LimitLineValue(i * 2).freq >= Band_Range(4)) AndAlso (LimitLineValue(i * 2 + 1).freq <= Band_Range(5))) Then
                            'BAND E
                            LimitLineRBW(i) = BandEComboBox.Text
                        End If
                    Next

                    ' Because of the ElseIf, a value that raises the maximum is not also compared
                    ' with the minimum; all-negative amplitudes leave the maximum at 0.
                    For i = 0 To (LimitLineCounter - 1)
                        If LimitLineValue(i).amp > temp_value Then
                            temp_value = LimitLineValue(i).amp
                        ElseIf LimitLineValue(i).amp < ampmin Then
                            ampmin = LimitLineValue(i).amp
                        End If
                    Next

                    LimitMaxValue = temp_value
                    ' The span runs from the first to the last point after the sort and split.
                    FreqStartSetValue = LimitLineValue(0).freq
                    FreqStopSetValue = LimitLineValue(LimitLineCounter - 1).freq
                    ' And evaluates both operands. The additional file path is the folder text box
                    ' plus the selected menu text, and the new span is passed along.
                    If AdditionalCheckBox.Checked And (AddStandardMenuItem.Text <> "Standard") Then

                        ReadDataAdditionalDrawLimitLine(EMIFolderTextBox.Text & "\" & AddStandardMenuItem.Text, FreqStartSetValue, FreqStopSetValue)

                    End If
                Else

                    MessageBox.Show("File format error!!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else

                MessageBox.Show("File not found!!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

            ' Any exception is shown to the user; Finally still closes the reader, including when
            ' it was already closed after a normal read.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If myReader IsNot Nothing Then myReader.Close()
        End Try
        Return Nothing
    End Function

    '====================================================================
    'ReadDataAdditionalDrawLimitLine - Read the data to DrawLimitLine
    '====================================================================
    Public Function ReadDataAdditionalDrawLimitLine(pathstring As String, startvalue As Double, stopvalue As Double)
        ' Loads a second file into LimitLineAdditionalValue with the same line filtering, clamping
        ' and sorting as the main loader, but without band splitting, RBW assignment or span
        ' changes. It always returns Nothing.
        Dim myReader As StreamReader = Nothing
        Dim ch As String
        Dim i, j As Integer


        Try

            If My.Computer.FileSystem.FileExists(pathstring) Then

                myReader = My.Computer.FileSystem.OpenTextFileReader(pathstring, System.Text.Encoding.ASCII)

                ' The reset lets each load overwrite the previous additional points from index 0.
                LimitLineAdditionalCounter = 0

                While (myReader.Peek >= 0)
                    ch = myReader.ReadLine

                    ' Lines with the bandwidth label are not parsed as points.
                    If InStr(ch, "Res/IF BW:") Then
                        ch = Replace(ch, "Res/IF BW:", "")

                    Else
                        Dim data() As String = Split(ch, ",")

                        If data.Length = 2 Then
                            If IsNumeric(data(0)) AndAlso IsNumeric(data(1)) Then
                                If Val(data(0)) > FREQ_MAXVALUE Then
                                    data(0) = CStr(FREQ_MAXVALUE)
                                ElseIf Val(data(0)) < FREQ_MINVALUE Then
                                    data(0) = CStr(FREQ_MINVALUE)
                                End If

                                ' Unlike the main loader, no copy goes to a draw array.
                                LimitLineAdditionalValue(LimitLineAdditionalCounter).freq = CDbl(data(0))

                                If Val(data(1)) > AMP_MAXVALUE Then
                                    data(1) = CStr(AMP_MAXVALUE)
                                ElseIf Val(data(1)) < AMP_MINVALUE Then
                                    data(1) = CStr(AMP_MINVALUE)
                                End If

                                LimitLineAdditionalValue(LimitLineAdditionalCounter).amp = CDbl(data(1))

                                LimitLineAdditionalCounter += 1

                            End If
                        End If
                    End If
                End While
                myReader.Close()

                ' With fewer than two points, the additional data is reported as a format error.
                If LimitLineAdditionalCounter > 1 Then
                    'frequency sort 
                    For i = 0 To LimitLineAdditionalCounter - 1
                        For j = i To LimitLineAdditionalCounter - 1
                            If LimitLineAdditionalValue(j).freq < LimitLineAdditionalValue(i).freq Then
                                Dim tmp_LIMIT As LIMITVALUE
                                tmp_LIMIT = LimitLineAdditionalValue(j)
                                LimitLineAdditionalValue(j) = LimitLineAdditionalValue(i)
                                LimitLineAdditionalValue(i) = tmp_LIMIT
                            End If
                        Next
                    Next
                Else

                    MessageBox.Show("Additional: File format error!!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else

                MessageBox.Show("Additional: File not found!!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If myReader IsNot Nothing Then myReader.Close()
        End Try
        Return Nothing


    End Function

    '//===============================================
    Private Sub ReflevelTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ReflevelTextBox.KeyPress

        ' Accepts digits, control keys such as Backspace, and a minus sign at any position; a dot
        ' is accepted only when the box is not empty and has no dot yet, so typing "." into an
        ' empty box is rejected.
        If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse (CStr(e.KeyChar) = "-") OrElse ((sender.text.IndexOf(".") = -1) AndAlso (sender.text <> "") AndAlso (CStr(e.KeyChar) = ".")) Then
            ' Handled set to False lets the character through, and True discards it.
            e.Handled = CBool(0)
        Else
            e.Handled = CBool(1)

        End If
    End Sub

    '//===============================================
    Private Sub ReflevelTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReflevelTextBox.TextChanged

        ' The late-bound comparisons convert the text to a number, so "200" becomes "150", "-35"
        ' becomes "-20" and "00" becomes "0". Setting Text raises this event again, but the new
        ' value is in range, so it stops. Select moves the caret back to the end after the
        ' replacement.
        If sender.Text <> "" AndAlso IsNumeric(sender.Text) Then
            If sender.Text > AMP_MAXVALUE Then
                sender.Text = AMP_MAXVALUE
                sender.Select(sender.Text.Length, 0)
            ElseIf sender.Text < AMP_MINVALUE Then
                sender.Text = AMP_MINVALUE
                sender.Select(sender.Text.Length, 0)
            ElseIf sender.Text = "00" Then
                sender.Text = "0"
                sender.Select(sender.Text.Length, 0)
            End If
        End If

    End Sub

End Class
