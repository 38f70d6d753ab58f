' Plays back a recorded trace file through the shared RecordPlayFile reader and RecordTimer.
' RunNowButton_Click counts the "Data" lines, rewinds past the first line, sizes the progress bar
' and starts the timer. The pause and refresh handlers stop or restart that timer, and both wait
' while TimerRun is True. RecordMarkerShow fills the playback marker labels and draws marker icons
' onto a supplied Graphics by turning frequency and amplitude into pixels.
Imports NationalInstruments.VisaNS
Imports System.Drawing.Imaging
Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    '-------------receive read form file-------------------

    Public Function RecordMarkerShow(ByVal mkrflagarr() As Boolean, ByVal dmkrflagarr() As Boolean, ByVal gbmp As System.Drawing.Graphics) As Object
        Dim pic As Bitmap
        Dim Picy, Picx As Integer

        ' Markers 1 to 6 use array index marker-1, and the labels and picture boxes are found by
        ' name, so each name must exist or Find(...)(0) throws.
        For marker = 1 To 6
            If mkrflagarr(marker - 1) = True Then
                Me.Controls.Find("PlayMkr" & marker & "FreqLabel", True)(0).Text = FreqUnitChange(MkrXValue(marker - 1))
                Me.Controls.Find("PlayMkr" & marker & "AmpLabel", True)(0).Text = AmpUnitChang(MkrYValue(marker - 1), UnitComboBox.Text)
                Dim OrigPic As Object = Me.Controls.Find("Mkr" & marker & "PictureBox", True)(0)
                ' Each ScaleValue below RefLevel is 45 pixels. For example, with RefLevel 0, a
                ' marker at -20 and ScaleValue 10, (0+20)*45/10 gives 90.
                Picy = Int((RefLevel - MkrYValue(marker - 1)) * 45 / ScaleValue)
                ' The span is spread over 600 pixels. For example, with start 1000, span 6000 and
                ' marker 2500, 1500/(6000/600) gives 150.
                Picx = Int((MkrXValue(marker - 1) - FreqStartValue) / (FreqSpanValue / 600))
                ' A marker outside the grid keeps its updated labels but gets no icon.
                If Picx >= 0 AndAlso Picx <= 601 AndAlso Picy >= 0 AndAlso Picy <= 601 Then
                    pic = New Bitmap(CType(OrigPic.image, Image), Me.Controls.Find("Mkr" & marker & "PictureBox", True)(0).Size.Width, Me.Controls.Find("Mkr" & marker & "PictureBox", True)(0).Size.Height)
                    gbmp.DrawImage(pic, New System.Drawing.Point(Picx + 3, Picy + 8))
                    ' The scaled copy is disposed on each pass, and the original picture box image
                    ' is left alone.
                    pic.Dispose()
                End If
            Else
                ' An inactive marker shows "--" in both labels.
                Me.Controls.Find("PlayMkr" & marker & "FreqLabel", True)(0).Text = "--"
                Me.Controls.Find("PlayMkr" & marker & "AmpLabel", True)(0).Text = "--"
            End If
        Next

        For deltamarker = 1 To 6
            If dmkrflagarr(deltamarker - 1) = True Then
                Me.Controls.Find("PlayDMkr" & deltamarker & "FreqLabel", True)(0).Text = FreqUnitChange(DeltaMkrXValue(deltamarker - 1))
                Me.Controls.Find("PlayDMkr" & deltamarker & "AmpLabel", True)(0).Text = DeltaAmpUnitChang(DeltaMkrYValue(deltamarker - 1), UnitComboBox.Text)
                Dim OrigPic As Object = Me.Controls.Find("DMkr" & deltamarker & "PictureBox", True)(0)
                ' A delta marker is offset from the normal marker with the same index. For
                ' example, MkrY -20 plus DeltaY 5 is drawn at -15.
                Picy = Int((RefLevel - (MkrYValue(deltamarker - 1) + DeltaMkrYValue(deltamarker - 1))) * 45 / ScaleValue)
                Picx = Int((MkrXValue(deltamarker - 1) + DeltaMkrXValue(deltamarker - 1) - FreqStartValue) / (FreqSpanValue / 600))
                If Picx >= 0 AndAlso Picx <= 601 AndAlso Picy >= 0 AndAlso Picy <= 601 Then
                    pic = New Bitmap(CType(OrigPic.image, Image), Me.Controls.Find("DMkr" & deltamarker & "PictureBox", True)(0).Size.Width, Me.Controls.Find("DMkr" & deltamarker & "PictureBox", True)(0).Size.Height)
                    gbmp.DrawImage(pic, New System.Drawing.Point(Picx + 3, Picy + 8))
                    pic.Dispose()
                End If
            Else
                Me.Controls.Find("PlayDMkr" & deltamarker & "FreqLabel", True)(0).Text = "--"
                Me.Controls.Find("PlayDMkr" & deltamarker & "AmpLabel", True)(0).Text = "--"
            End If
        Next
        ' Callers always get Nothing, because the work is done through side effects.
        Return Nothing
    End Function

    Private Sub RunNowButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNowButton.Click
        Try
            Dim line As String
            Dim ParseString() As String
            Dim LineNum As Integer
            ' The first pass reads to the end and counts lines whose text before the first colon
            ' is "Data".
            Do While RecordPlayFile.Peek() >= 0
                line = RecordPlayFile.ReadLine
                ParseString = Split(line, ":")
                Select Case ParseString(0)
                    Case "Data"
                        LineNum = LineNum + 1
                End Select
            Loop
            If LineNum >= 1 Then
                ' The reader is rewound, and its first line is read and dropped, so the timer's
                ' reads start after it.
                RecordPlayFile.BaseStream.Seek(0, System.IO.SeekOrigin.Begin)
                line = RecordPlayFile.ReadLine
                DateProgressBar.Minimum = 1
                DateProgressBar.Value = 1
                DateProgressBar.Step = 1
                ' Minimum is 1, so Maximum is LineNum+1. For example, 10 Data lines give a range
                ' of 1 to 11.
                DateProgressBar.Maximum = LineNum + 1

                RefreshButton.Enabled = True

                ' The interval is set in seconds and converted to milliseconds. For example, 2
                ' becomes 2000.
                RecordTimer.Interval = (PlayIntervalNumericUpDown.Value * 1000)
                PauseButton.Image = My.Resources.Pause_icon
                PauseButton.Visible = True
                RunNowButton.Visible = False
                PlayIntervalNumericUpDown.Enabled = False
                RecordTimer.Enabled = True
            Else
                ' A file with no "Data" lines never starts the timer.
                MessageBox.Show("File format error!!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' Any exception closes the reader, so a later run needs the file opened again.
            RecordPlayFile.Close()
            MessageBox.Show(ex.Message, "Error14", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        RecordTimer.Enabled = False
        PlayIntervalNumericUpDown.Enabled = True
        ' The reader is not touched while TimerRun stays True.
        While TimerRun = True
        End While
        RecordPlayFile.BaseStream.Seek(0, System.IO.SeekOrigin.Begin)
        ' Buffered text is dropped, so the next ReadLine really begins at the start of the stream.
        RecordPlayFile.DiscardBufferedData()
        Dim line As String
        line = RecordPlayFile.ReadLine
        DateProgressBar.Value = 1
        PlayDateLabel.Text = "Recording time:"
        PauseButton.Visible = False
        RunNowButton.Visible = True
    End Sub

    Private Sub PauseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseButton.Click
        ' PauseFlag toggles between paused and running.
        If PauseFlag = False Then
            PauseFlag = True
            PlayIntervalNumericUpDown.Enabled = True
            PauseButton.Image = My.Resources.Play_icon
            While TimerRun = True
            End While
            RecordTimer.Enabled = False
        Else
            PauseFlag = False
            PlayIntervalNumericUpDown.Enabled = False
            ' On resume, any interval edited while paused is used.
            RecordTimer.Interval = (PlayIntervalNumericUpDown.Value * 1000)
            PauseButton.Image = My.Resources.Pause_icon
            RecordTimer.Enabled = True
        End If
    End Sub

    Private Sub SettingEmailButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingEmailButton.Click
        MainForm.MenuStrip1.Focus()
        SettingEmailForm.ShowDialog()
    End Sub

    Private Sub LimitTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LimitTextBox.Leave
        ' An emptied field, or one that is no number, such as a lone "-", gets TextLastString
        ' back before LimitValueSetting sees it.
        If Not Double.TryParse(sender.text, Globalization.NumberStyles.Float, Nothing, 0.0) Then
            sender.text = TextLastString
        End If
        ' LimitValueSetting runs either way, with the text restored if it was invalid.
        LimitValueSetting(sender)
    End Sub

End Class
