' Loads and saves three frequency-versus-amplitude tables held in DataGridViews (probe factor,
' cable loss and preamp factor) as ASCII comma-separated text. It also returns a linearly
' interpolated value from each table for a given frequency, limited to the limit-line segment that
' holds that frequency. The save handlers write a header plus 'frequency,amplitude,' lines, and
' the loaders accept only lines that split into three fields whose first two are numeric, so saved
' files load back while the header is ignored. The loaders duplicate a lone row so that the
' interpolators, which need more than two grid rows, can use it. The rest moves two handle boxes
' and the band between them across the trace area, each drag relying on the MouseEventArgs saved
' by the matching MouseDown handler, and Add peak hands the trace to WidePeakSearch.
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Math
Imports System.IO

Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of these five dialogs serves one button handler below: a Save dialog supplies the path
    ''' that is overwritten, and an Open dialog supplies the file whose valid lines replace a
    ''' table's rows.
    ''' </summary>
    Friend WithEvents SaveFileDialogProbeFactor As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenPreampFactorFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveCableLossFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenCableLossFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SavePreampFactorFileDialog As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' Passed unchanged as the third argument of WidePeakSearch by AddPeakButton_Click.
    ''' </summary>
    Dim RBWValue As Double
    ''' <summary>
    ''' AddPeakButton_Click passes this count minus one to WidePeakSearch, alongside TraDataValue.
    ''' </summary>
    Dim LastTraReadCounter As Integer

#Region "Control Constants"
    ''' <summary>
    ''' Top Y of the pink interval band; the two handle boxes sit at Y 0, so the band starts 32
    ''' pixels below them.
    ''' </summary>
    Const MAIN_SHIFT_Y As Integer = 32
#End Region


#Region "Factor Treat"

    ''' <summary>
    ''' Writes the probe table as ASCII CSV: a header, then one 'frequency,amplitude,' line per row,
    ''' replacing any existing file. The loop runs i from 1 to RowCount - 1 and reads row i - 1, so
    ''' the grid's last row is never written; with 4 rows, rows 0 to 2 are saved. The trailing comma
    ''' makes each line split into three fields, which is what the loaders require.
    ''' </summary>
    Private Sub SaveProbeFactorButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveProbeFactorButton.Click
        Try
            If SaveFileDialogProbeFactor.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim filename As String = SaveFileDialogProbeFactor.FileName()
                If filename <> "" Then
                    Dim readerCount As Integer = ProbeFactorDataGridView.RowCount
                    Dim writer2 As StreamWriter
                    Dim Writedata As Char()
                    ' False makes the writer overwrite the file instead of appending to it.
                    writer2 = My.Computer.FileSystem.OpenTextFileWriter(filename, False, System.Text.Encoding.ASCII)
                    Try
                        writer2.WriteLine("Frequency(MHz),Amplitude(dBuv),")
                        For i As Integer = 1 To readerCount - 1
                            ' A cell whose Value is Nothing makes ToString throw; the Finally
                            ' still closes the file, keeping the lines already written, and the
                            ' outer Catch shows the message.
                            Writedata = (ProbeFactorDataGridView.Item(0, i - 1).Value.ToString & "," & _
                                          ProbeFactorDataGridView.Item(1, i - 1).Value.ToString & ",").ToCharArray()
                            writer2.WriteLine(Writedata)
                        Next
                    Finally
                        writer2.Close()
                    End Try
                End If
            End If
        Catch minfo As Exception
            MessageBox.Show(minfo.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Replaces CableLossDataGridView's rows with the valid lines of an ASCII CSV file. A line is
    ''' kept only if it splits into exactly three fields and the first two are numeric, so the
    ''' header written by the Save handlers is skipped, while a line like '150,2.5,' becomes a row.
    ''' After loading, a lone data row is duplicated and the last row's header is labelled.
    ''' </summary>
    Private Sub OpenCableLossButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenCableLossButton.Click
        Try
            If OpenCableLossFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim filename As String = OpenCableLossFileDialog.FileName()
                If filename <> "" Then
                    Dim readerCount As Integer = ProbeFactorDataGridView.RowCount
                    Dim reader2 As StreamReader
                    Dim readerdata As Char()
                    Dim readerpart As String()
                    reader2 = My.Computer.FileSystem.OpenTextFileReader(filename, System.Text.Encoding.ASCII)
                    ' openFactorDataFlag is True only while the old rows are cleared and the
                    ' file's rows are added, and it is reset after the reader closes.
                    openFactorDataFlag = True
                    Me.CableLossDataGridView.Rows.Clear()

                    ' Peek returns -1 at the end of the stream, which ends the loop after the last
                    ' line.
                    While reader2.Peek >= 0
                        readerdata = reader2.ReadLine.ToCharArray
                        readerpart = Split(New String(readerdata), ",")
                        ' Exactly three fields are required: '150,2.5' with no trailing comma
                        ' gives two, and '150,2.5,x,' gives four, so both lines are dropped.
                        If readerpart.Length = 3 Then
                            If IsNumeric(readerpart(0)) AndAlso IsNumeric(readerpart(1)) Then
                                ' Frequencies are clamped into 0..FREQ_MAXVALUE (3000 MHz).
                                If Val(readerpart(0)) > FREQ_MAXVALUE Then
                                    readerpart(0) = FREQ_MAXVALUE.ToString
                                ElseIf Val(readerpart(0)) < 0 Then
                                    ' Assigning the Integer 0 stores its text '0', so the cell
                                    ' gets a string just like the unclamped fields.
                                    readerpart(0) = 0
                                End If
                                ' Amplitudes are clamped into -100..100.
                                If Val(readerpart(1)) > 100 Then
                                    readerpart(1) = 100
                                ElseIf Val(readerpart(1)) < -100 Then
                                    readerpart(1) = -100
                                End If
                                ' Both cells receive the strings from the file, or the clamped
                                ' replacements, not parsed Doubles; the approximation functions
                                ' compare them with a Double through late binding. Example:
                                ' '3500,-150,' is added as FREQ_MAXVALUE and -100.
                                Me.CableLossDataGridView.Rows.Add(readerpart(0), readerpart(1))
                            End If
                        End If
                    End While
                    reader2.Close()
                    openFactorDataFlag = False
                    ' Mono keeps the current cell in edit mode with its text from before the load, which
                    ' the panel's VisibleChanged would write back; ending the edit shows the loaded value.
                    CableLossDataGridView.CancelEdit()
                End If
            End If
        Catch minfo As Exception
            MessageBox.Show(minfo.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Runs after the Try, even when the dialog was cancelled or loading failed. With a count
        ' of 2, index Count - 2 is row 0, so that row is added again with the same frequency and
        ' amplitude. The count then becomes 3, which the approximation functions require, and
        ' their equal-frequency branch returns that amplitude.
        If Me.CableLossDataGridView.Rows.Count = 2 Then
            Me.CableLossDataGridView.Rows.Add( _
                Me.CableLossDataGridView.Item(0, Me.CableLossDataGridView.Rows.Count - 2).Value, _
                Me.CableLossDataGridView.Item(1, Me.CableLossDataGridView.Rows.Count - 2).Value)
        End If
        ' Marks the grid's final row with '---' in its header cell; only the cable loss loader
        ' does this.
        Me.CableLossDataGridView.Rows(Me.CableLossDataGridView.Rows.Count - 1).HeaderCell.Value = "---"
    End Sub

    ''' <summary>
    ''' Uses the same output format and row range as SaveProbeFactorButton_Click, applied to
    ''' CableLossDataGridView, so its files reload through OpenCableLossButton_Click.
    ''' </summary>
    Private Sub SaveCableLossButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveCableLossButton.Click
        Try
            If SaveCableLossFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim filename As String = SaveCableLossFileDialog.FileName()
                If filename <> "" Then
                    Dim readerCount As Integer = Me.CableLossDataGridView.RowCount
                    Dim writer2 As StreamWriter
                    Dim Writedata As Char()
                    writer2 = My.Computer.FileSystem.OpenTextFileWriter(filename, False, System.Text.Encoding.ASCII)
                    Try
                        writer2.WriteLine("Frequency(MHz),Amplitude(dBuv),")
                        For i As Integer = 1 To readerCount - 1
                            Writedata = (Me.CableLossDataGridView.Item(0, i - 1).Value.ToString & "," & _
                                          Me.CableLossDataGridView.Item(1, i - 1).Value.ToString & ",").ToCharArray()
                            writer2.WriteLine(Writedata)
                        Next
                    Finally
                        writer2.Close()
                    End Try
                End If
            End If
        Catch minfo As Exception
            MessageBox.Show(minfo.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same parsing, clamping, flag handling and single-row duplication as
    ''' OpenCableLossButton_Click, filling PreampFactorDataGridView; unlike that handler, it leaves
    ''' the last row's header cell unchanged.
    ''' </summary>
    Private Sub OpenPreampFactorButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenPreampFactorButton.Click
        Try
            If OpenPreampFactorFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim filename As String = OpenPreampFactorFileDialog.FileName()
                If filename <> "" Then
                    Dim readerCount As Integer = Me.ProbeFactorDataGridView.RowCount
                    Dim reader2 As StreamReader
                    Dim readerdata As Char()
                    Dim readerpart As String()
                    reader2 = My.Computer.FileSystem.OpenTextFileReader(filename, System.Text.Encoding.ASCII)
                    openFactorDataFlag = True
                    Me.PreampFactorDataGridView.Rows.Clear()

                    While reader2.Peek >= 0
                        readerdata = reader2.ReadLine.ToCharArray
                        readerpart = Split(New String(readerdata), ",")
                        If readerpart.Length = 3 Then
                            If IsNumeric(readerpart(0)) AndAlso IsNumeric(readerpart(1)) Then
                                If Val(readerpart(0)) > FREQ_MAXVALUE Then
                                    readerpart(0) = FREQ_MAXVALUE.ToString
                                ElseIf Val(readerpart(0)) < 0 Then
                                    readerpart(0) = 0
                                End If
                                If Val(readerpart(1)) > 100 Then
                                    readerpart(1) = 100
                                ElseIf Val(readerpart(1)) < -100 Then
                                    readerpart(1) = -100
                                End If
                                Me.PreampFactorDataGridView.Rows.Add(readerpart(0), readerpart(1))
                            End If
                        End If
                    End While
                    reader2.Close()
                    openFactorDataFlag = False
                    ' Mono keeps the current cell in edit mode with its text from before the load, which
                    ' the panel's VisibleChanged would write back; ending the edit shows the loaded value.
                    PreampFactorDataGridView.CancelEdit()
                End If
            End If
        Catch minfo As Exception
            MessageBox.Show(minfo.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        If Me.PreampFactorDataGridView.Rows.Count = 2 Then
            Me.PreampFactorDataGridView.Rows.Add( _
                Me.PreampFactorDataGridView.Item(0, Me.PreampFactorDataGridView.Rows.Count - 2).Value, _
                Me.PreampFactorDataGridView.Item(1, Me.PreampFactorDataGridView.Rows.Count - 2).Value)
        End If
    End Sub

    ''' <summary>
    ''' Writes PreampFactorDataGridView in the format OpenPreampFactorButton_Click accepts, skipping
    ''' the grid's last row like the other Save handlers.
    ''' </summary>
    Private Sub SavePreampFactorButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SavePreampFactorButton.Click
        Try
            If SavePreampFactorFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim filename As String = SavePreampFactorFileDialog.FileName()
                If filename <> "" Then
                    Dim readerCount As Integer = Me.PreampFactorDataGridView.RowCount
                    Dim writer2 As StreamWriter
                    Dim Writedata As Char()
                    writer2 = My.Computer.FileSystem.OpenTextFileWriter(filename, False, System.Text.Encoding.ASCII)
                    Try
                        writer2.WriteLine("Frequency(MHz),Amplitude(dBuv),")
                        For i As Integer = 1 To readerCount - 1
                            Writedata = (Me.PreampFactorDataGridView.Item(0, i - 1).Value.ToString & "," & _
                                          Me.PreampFactorDataGridView.Item(1, i - 1).Value.ToString & ",").ToCharArray()
                            writer2.WriteLine(Writedata)
                        Next
                    Finally
                        writer2.Close()
                    End Try
                End If
            End If
        Catch minfo As Exception
            MessageBox.Show(minfo.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Returns, as text, the probe factor at frequency datavalue by linear interpolation between
    ''' two adjacent grid rows. It returns '--' when the grid has fewer than three rows or no
    ''' bracketing pair qualifies. Rows are read as frequency in column 0 and factor in column 1, in
    ''' ascending frequency order; the grid's last row is not used.
    ''' </summary>
    Public Function ProbeFactorDataGridViewApproximation(ByVal datavalue As Double) As String
        If Me.ProbeFactorDataGridView.Rows.Count > 2 Then
            Dim updata As Double
            Dim downdata As Double
            Dim up As Double
            Dim down As Double
            Dim subUp As Double
            Dim subDown As Double
            Dim flag As Integer = 0
            Dim lineIndex As Integer
            Dim A As Double
            Dim B As Double
            ' Scans the limit-line frequency pairs (entries 2k and 2k+1) from the last pair down,
            ' and stops at the first pair whose down..up range holds datavalue. If none does, down
            ' and up keep pair 0's values; with LimitLineCounter 0 the loop does not run and both
            ' stay 0. With LimitLineCounter 6, the scan starts at pair 2, which is entries 4 and
            ' 5.
            For lineIndex = CInt(Me.LimitLineCounter / 2 - 1) To 0 Step -1
                down = LimitLineValue(lineIndex * 2).freq
                up = LimitLineValue(lineIndex * 2 + 1).freq
                If down <= datavalue AndAlso datavalue <= up Then
                    Exit For
                End If
            Next
            ' Walks adjacent row pairs (n - 1, n) from the top. A pair is taken when its
            ' frequencies bracket datavalue and it overlaps the limit segment found above: row n
            ' must be at or above down, and row n - 1 at or below up. Example: with down 30 and up
            ' 230, rows 200 and 300 qualify for datavalue 220. Exit For keeps the highest
            ' qualifying pair.
            For n = Me.ProbeFactorDataGridView.Rows.Count - 2 To 1 Step -1
                If Me.ProbeFactorDataGridView(0, n - 1).Value <= datavalue AndAlso _
                    datavalue <= Me.ProbeFactorDataGridView(0, n).Value Then
                    If Me.ProbeFactorDataGridView(0, n).Value >= down AndAlso Me.ProbeFactorDataGridView(0, n - 1).Value <= up Then
                        subDown = Me.ProbeFactorDataGridView(0, n - 1).Value
                        downdata = Me.ProbeFactorDataGridView(1, n - 1).Value
                        subUp = Me.ProbeFactorDataGridView(0, n).Value
                        updata = Me.ProbeFactorDataGridView(1, n).Value
                        flag = 1
                        Exit For
                    End If
                End If
                lineIndex = lineIndex - 1
            Next
            If flag = 1 Then
                ' Equal frequencies, as after a loader duplicates a lone row, would divide by
                ' zero, so the upper amplitude is returned directly.
                If subUp = subDown Then
                    B = updata
                Else
                    ' Example: rows (100 MHz, 10) and (200 MHz, 20) with datavalue 150 give A =
                    ' 0.1 and B = 0.1 * 50 + 10 = 15, returned as '15'.
                    A = (updata - downdata) / (subUp - subDown)
                    B = A * (datavalue - subDown) + downdata
                End If
                Return B.ToString
            Else
                Return "--"
            End If
        Else
            Return "--"
        End If
    End Function

    ''' <summary>
    ''' Performs the same interpolation as ProbeFactorDataGridViewApproximation over
    ''' CableLossDataGridView, except that the row loop has no Exit For. So when several pairs
    ''' qualify, the lowest-numbered one supplies the values, whereas the probe version keeps the
    ''' highest.
    ''' </summary>
    Public Function CableLossDataGridViewApproximation(ByVal datavalue As Double) As String
        If Me.CableLossDataGridView.Rows.Count > 2 Then
            Dim updata As Double
            Dim downdata As Double
            Dim up As Double
            Dim down As Double
            Dim subUp As Double
            Dim subDown As Double
            Dim flag As Integer = 0
            Dim lineIndex As Integer
            Dim A As Double
            Dim B As Double
            For lineIndex = CInt(Me.LimitLineCounter / 2 - 1) To 0 Step -1
                down = LimitLineValue(lineIndex * 2).freq
                up = LimitLineValue(lineIndex * 2 + 1).freq
                If down <= datavalue AndAlso datavalue <= up Then
                    Exit For
                End If
            Next
            For n = Me.CableLossDataGridView.Rows.Count - 2 To 1 Step -1
                If Me.CableLossDataGridView(0, n - 1).Value <= datavalue AndAlso _
                    datavalue <= Me.CableLossDataGridView(0, n).Value Then
                    If Me.CableLossDataGridView(0, n).Value >= down AndAlso Me.CableLossDataGridView(0, n - 1).Value <= up Then
                        subDown = Me.CableLossDataGridView(0, n - 1).Value
                        downdata = Me.CableLossDataGridView(1, n - 1).Value
                        subUp = Me.CableLossDataGridView(0, n).Value
                        updata = Me.CableLossDataGridView(1, n).Value
                        flag = 1
                    End If
                End If
                lineIndex = lineIndex - 1
            Next
            If flag = 1 Then
                If subUp = subDown Then
                    B = updata
                Else
                    A = (updata - downdata) / (subUp - subDown)
                    B = A * (datavalue - subDown) + downdata
                End If
                Return B.ToString
            Else
                Return "--"
            End If
        Else
            Return "--"
        End If
    End Function

    ''' <summary>
    ''' Uses the same logic as CableLossDataGridViewApproximation, reading PreampFactorDataGridView;
    ''' here too the lowest qualifying pair wins.
    ''' </summary>
    Public Function PreampFactorDataGridViewApproximation(ByVal datavalue As Double) As String
        If Me.PreampFactorDataGridView.Rows.Count > 2 Then
            Dim updata As Double
            Dim downdata As Double
            Dim up As Double
            Dim down As Double
            Dim subUp As Double
            Dim subDown As Double
            Dim flag As Integer = 0
            Dim lineIndex As Integer
            Dim A As Double
            Dim B As Double
            For lineIndex = CInt(Me.LimitLineCounter / 2 - 1) To 0 Step -1
                down = LimitLineValue(lineIndex * 2).freq
                up = LimitLineValue(lineIndex * 2 + 1).freq
                If down <= datavalue AndAlso datavalue <= up Then
                    Exit For
                End If
            Next
            For n = Me.PreampFactorDataGridView.Rows.Count - 2 To 1 Step -1
                If Me.PreampFactorDataGridView(0, n - 1).Value <= datavalue AndAlso _
                    datavalue <= Me.PreampFactorDataGridView(0, n).Value Then
                    If Me.PreampFactorDataGridView(0, n).Value >= down AndAlso Me.PreampFactorDataGridView(0, n - 1).Value <= up Then
                        subDown = Me.PreampFactorDataGridView(0, n - 1).Value
                        downdata = Me.PreampFactorDataGridView(1, n - 1).Value
                        subUp = Me.PreampFactorDataGridView(0, n).Value
                        updata = Me.PreampFactorDataGridView(1, n).Value
                        flag = 1
                    End If
                End If
                lineIndex = lineIndex - 1
            Next
            If flag = 1 Then
                If subUp = subDown Then
                    B = updata
                Else
                    A = (updata - downdata) / (subUp - subDown)
                    B = A * (datavalue - subDown) + downdata
                End If
                Return B.ToString
            Else
                Return "--"
            End If
        Else
            Return "--"
        End If
    End Function
#End Region

#Region "Add peak"

    ''' <summary>
    ''' Checking the box enables Add peak and shows both handles and the band between them;
    ''' unchecking it disables the button and hides all three.
    ''' </summary>
    Private Sub OpenIntervalCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenIntervalCheckBox.CheckedChanged
        If Me.OpenIntervalCheckBox.Checked Then
            Me.AddPeakButton.Enabled = True
            Me.IntervalX1PictureBox.Visible = True
            Me.IntervalX2PictureBox.Visible = True
            Me.IntervalPinkPictureBox.Visible = True
        Else
            Me.AddPeakButton.Enabled = False
            Me.IntervalX1PictureBox.Visible = False
            Me.IntervalX2PictureBox.Visible = False
            Me.IntervalPinkPictureBox.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Stores the MouseEventArgs of the press for either handle; Interval_MouseMove subtracts its X
    ''' so the handle keeps the offset at which it was grabbed.
    ''' </summary>
    Private Sub Interval_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles IntervalX1PictureBox.MouseDown, IntervalX2PictureBox.MouseDown
        Interval_pos = e
    End Sub

    Private Sub Interval_MouseMove(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) Handles IntervalX1PictureBox.MouseMove, IntervalX2PictureBox.MouseMove
        Dim Interval As Control
        Dim x As Integer
        Dim gripHeight As Integer
        Interval = CType(sender, Control)
        ' Capture is true while the button pressed on this handle is still held, so pointer moves
        ' without a press do nothing.
        If Interval.Capture Then
            ' The new left edge is the current left plus pointer X minus grab X, kept within
            ' MAIN_SHIFT_X..610. Example: a handle at 200 grabbed at X 3, with the pointer now at
            ' X 13, moves to 210.
            If (e.X + Interval.Location.X - Interval_pos.X) >= MAIN_SHIFT_X _
               And (e.X + Interval.Location.X - Interval_pos.X) <= 610 Then
                x = e.X + Interval.Location.X - Interval_pos.X
            Else
                If (e.X + Interval.Location.X - Interval_pos.X) < MAIN_SHIFT_X Then
                    x = MAIN_SHIFT_X
                ElseIf (e.X + Interval.Location.X - Interval_pos.X) > 610 Then
                    x = 610
                End If
            End If
            ' Handles stay at Y 0; only X changes.
            Interval.Location = New Point(x, 0)
            ' The band starts at whichever handle is further left and is as wide as the gap
            ' between them. When both handles share an X, neither branch runs and the width is 0.
            ' Example: X1 at 100 and X2 at 250 put the band at (100, 32) with width 150.
            If Me.IntervalX1PictureBox.Location.X > Me.IntervalX2PictureBox.Location.X Then
                gripHeight = Me.IntervalX1PictureBox.Location.X - Me.IntervalX2PictureBox.Location.X
                Me.IntervalPinkPictureBox.Location = New Point(Me.IntervalX2PictureBox.Location.X, MAIN_SHIFT_Y)
            ElseIf Me.IntervalX2PictureBox.Location.X > Me.IntervalX1PictureBox.Location.X Then
                gripHeight = Me.IntervalX2PictureBox.Location.X - Me.IntervalX1PictureBox.Location.X
                Me.IntervalPinkPictureBox.Location = New Point(Me.IntervalX1PictureBox.Location.X, MAIN_SHIFT_Y)
            End If
            ' gripHeight is used as the band's width; the height is fixed at 451 pixels.
            Me.IntervalPinkPictureBox.Size = New System.Drawing.Size(gripHeight, 455 - 4)
        End If
    End Sub

    ''' <summary>
    ''' Records the grab point for IntervalPink_MouseMove and hides both handles while the band is
    ''' dragged; IntervalPink_MouseUp shows them again at the band's new edges.
    ''' </summary>
    Private Sub IntervalPink_MouseDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) Handles IntervalPinkPictureBox.MouseDown
        IntervalPink_pos = e
        Me.IntervalX1PictureBox.Visible = False
        Me.IntervalX2PictureBox.Visible = False
    End Sub

    ''' <summary>
    ''' Moves the handles back to the band's edges, keeping whichever handle was on the right on the
    ''' right. In the X2-right case, X1 is held at MAIN_SHIFT_X if the band starts left of it. When
    ''' the handles share an X, neither branch runs and they stay where they were.
    ''' </summary>
    Private Sub IntervalPink_MouseUp(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) Handles IntervalPinkPictureBox.MouseUp
        If Me.IntervalX1PictureBox.Location.X > Me.IntervalX2PictureBox.Location.X Then
            Me.IntervalX1PictureBox.Location = New Point(Me.IntervalPinkPictureBox.Location.X + Me.IntervalPinkPictureBox.Size.Width, 0)
            Me.IntervalX2PictureBox.Location = New Point(Me.IntervalPinkPictureBox.Location.X, 0)
        ElseIf Me.IntervalX2PictureBox.Location.X > Me.IntervalX1PictureBox.Location.X Then
            If Me.IntervalPinkPictureBox.Location.X < MAIN_SHIFT_X Then
                Me.IntervalX1PictureBox.Location = New Point(MAIN_SHIFT_X, 0)
            Else
                Me.IntervalX1PictureBox.Location = New Point(Me.IntervalPinkPictureBox.Location.X, 0)
            End If
            Me.IntervalX2PictureBox.Location = New Point(Me.IntervalPinkPictureBox.Location.X + Me.IntervalPinkPictureBox.Size.Width, 0)
        End If
        Me.IntervalX1PictureBox.Visible = True
        Me.IntervalX2PictureBox.Visible = True

    End Sub

    ''' <summary>
    ''' Drags the band sideways by the grab offset, keeping its left edge at or right of
    ''' MAIN_SHIFT_X and its right edge at or left of 610; Y stays at MAIN_SHIFT_Y and the width is
    ''' unchanged.
    ''' </summary>
    Private Sub IntervalPink_MouseMove(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) Handles IntervalPinkPictureBox.MouseMove
        Dim IntervalPink As Control
        Dim x As Integer
        IntervalPink = CType(sender, Control)
        If IntervalPink.Capture Then
            If (e.X + IntervalPink.Location.X - IntervalPink_pos.X) >= MAIN_SHIFT_X _
                And (e.X + IntervalPink.Location.X - IntervalPink_pos.X + IntervalPinkPictureBox.Size.Width) <= 610 Then
                x = e.X + IntervalPink.Location.X - IntervalPink_pos.X
            Else
                If (e.X + IntervalPink.Location.X - IntervalPink_pos.X) < MAIN_SHIFT_X Then
                    x = MAIN_SHIFT_X
                ElseIf (e.X + IntervalPink.Location.X - IntervalPink_pos.X + IntervalPinkPictureBox.Size.Width) > 610 Then
                    ' Example: with width 150, a computed left of 500 would end at 650, so the
                    ' left edge is set to 460.
                    x = 610 - Me.IntervalPinkPictureBox.Size.Width
                End If
            End If
            IntervalPink.Location = New Point(x, MAIN_SHIFT_Y)

        End If

    End Sub

    ''' <summary>
    ''' Runs WidePeakSearch on TraDataValue with LastTraReadCounter minus one and RBWValue;
    ''' OpenIntervalCheckBox_CheckedChanged enables this button only when the box becomes checked.
    ''' </summary>
    Private Sub AddPeakButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddPeakButton.Click
        WidePeakSearch(Me.TraDataValue, LastTraReadCounter - 1, Me.RBWValue)
    End Sub

#End Region

End Class
