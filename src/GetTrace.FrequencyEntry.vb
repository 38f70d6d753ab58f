' Keeps the start, stop, center and span frequency boxes (in MHz) consistent with a connected
' instrument and with each other, and drives the averaging settings. Each change handler first
' sends a command; MainFreqCheck then reads start, stop, center, span and sweep time back when
' ConnectFlag is set. When not connected, the handler recomputes the other boxes itself, keeping
' every frequency between 0 and FREQ_MAXVALUE. The Leave handlers restore TextLastString for an
' empty box and set RecordRunChangeFlag while RecordFlag is on.
Imports System.Globalization
Imports System.Threading
Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Offline, stop is forced above start by at least 0.0001 MHz. For example, with start 100 and
    ''' 90 typed as stop, stop becomes 100.0001, span 0.0001 and center 100.00005. If start + 0.0001
    ''' would pass FREQ_MAXVALUE, stop is set to FREQ_MAXVALUE and start to the literal 3249.9999.
    ''' </summary>
    Function StopFreqChange(ByVal sender As Object) As Object
        Dim InStrCnt As Boolean
        '提前装载，指令格式为 :FREQ:STOP 500 MHz 
        SendCommand(":FREQ:STOP " & CStr(sender.text) & " MHz", False, InStrCnt)
        ' When connected, the values read back from the instrument overwrite what was typed, so
        ' the offline block below is skipped.
        MainFreqCheck()
        If Not ConnectFlag Then
            If CDbl(sender.text) <= CDbl(StartFreqTextBox.Text) Then
                If CDbl(StartFreqTextBox.Text) + 0.0001 > FREQ_MAXVALUE Then
                    sender.text = FREQ_MAXVALUE
                    StartFreqTextBox.Text = 3249.9999
                Else
                    sender.text = CDbl(StartFreqTextBox.Text) + 0.0001
                End If
            End If
            ' Relies on late binding to turn the box strings into numbers before subtracting.
            SpanTextBox.Text = sender.text - StartFreqTextBox.Text
            CenterFreqTextBox.Text = CDbl(StartFreqTextBox.Text) + CDbl(SpanTextBox.Text) / 2
        End If
        Return Nothing
    End Function

    Private Sub CenterFreqTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CenterFreqTextBox.Leave
        ' An empty box would make the numeric conversions below fail, so the last accepted text is
        ' put back first.
        If CStr(sender.text) = "" Then
            sender.text = TextLastString
        End If
        Call CenterFreqChange(sender)
        ' Marks that a setting changed while recording is running.
        If RecordFlag = True Then
            RecordRunChangeFlag = True
        End If
    End Sub

    Function CenterFreqChange(ByVal sender As Object) As Object
        Dim InStrCnt As Boolean
        '提前装载，指令格式为 :FREQ:CENT 500 MHz 
        SendCommand(":FREQ:CENT " & CStr(sender.text) & " MHz", False, InStrCnt)
        MainFreqCheck()
        If Not ConnectFlag Then
            ' A center at FREQ_MAXVALUE or at 0 leaves no room on one side, so span collapses to 0
            ' and start and stop both equal center.
            If sender.Text <> FREQ_MAXVALUE AndAlso CDbl(CenterFreqTextBox.Text) <> 0 Then
                ' Span shrinks to fit rather than moving center. With center 10 and span 30, 10 -
                ' 15 < 0 gives span 20, start 0 and stop 20.
                If sender.Text - CDbl(SpanTextBox.Text) / 2 < 0 Then
                    SpanTextBox.Text = sender.Text * 2
                Else
                    If sender.Text + CDbl(SpanTextBox.Text) / 2 > FREQ_MAXVALUE Then
                        SpanTextBox.Text = (FREQ_MAXVALUE - sender.Text) * 2
                    End If
                End If
            Else
                SpanTextBox.Text = 0
            End If

            StartFreqTextBox.Text = sender.Text - CDbl(SpanTextBox.Text) / 2
            StopFreqTextBox.Text = sender.Text + CDbl(SpanTextBox.Text) / 2
        End If
        Return Nothing
    End Function

    Private Sub SpanTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpanTextBox.Leave
        If CStr(sender.text) = "" Then
            sender.text = TextLastString
        End If

        Call SpanFreqChange(sender)

        If RecordFlag = True Then
            RecordRunChangeFlag = True
        End If
    End Sub

    Function SpanFreqChange(ByVal sender As Object) As Object
        Dim InStrCnt As Boolean
        '提前装载，指令格式为 :FREQ:SPAN 200 MHz
        SendCommand(":FREQ:SPAN " & CStr(sender.text) & " MHz", False, InStrCnt)
        MainFreqCheck()
        If Not ConnectFlag Then
            ' Here span is kept and center moves instead. With center 5 and span 20, center
            ' becomes 10, start 0 and stop 20.
            If CenterFreqTextBox.Text - sender.Text / 2 < 0 Then
                CenterFreqTextBox.Text = sender.Text / 2
            Else
                If CenterFreqTextBox.Text + sender.Text / 2 > FREQ_MAXVALUE Then
                    CenterFreqTextBox.Text = FREQ_MAXVALUE - sender.Text / 2
                End If
            End If


            StartFreqTextBox.Text = CenterFreqTextBox.Text - sender.Text / 2
            StopFreqTextBox.Text = CenterFreqTextBox.Text + sender.Text / 2
        End If
        '如果是零扫宽，频率的单位显示的是时间，改为ms
        If sender.text = 0 Then
            MarkerUnitLabel.Text = "ms"
        Else
            MarkerUnitLabel.Text = "MHz"
        End If

        ' Delta markers 1 to 6 are re-placed for the new span. Controls.Find(...)(0) throws if a
        ' control with that name is missing.
        For i = 1 To 6
            If CType(Me.Controls.Find("Mkr" & CStr(i) & "DeltaCheckBox", True)(0), CheckBox).Checked Then
                Call ChangeMarkerSpanCenter(i)
            End If
        Next

        Return Nothing
    End Function

    Function MainFreqCheck() As Object
        Dim InStrCnt As Boolean
        Dim tempString As String
        Dim tempvalue As Double

        Dim IntervalSec As Double
        IntervalSec = IntervalMinuteNumericUpDown.Value * 60 + IntervalSecondNumericUpDown.Value

        ' Forces '.' as the decimal separator for the Double.Parse and ToString calls below. The
        ' culture stays set on this thread afterwards.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")

        Try
            If ConnectFlag = True Then

                ''start freq value
                tempString = SendCommand(":FREQ:STAR?", True, InStrCnt)
                ' The instrument answers in Hz, so the box text is compared against the value
                ' divided by 1e6. A box is written only when it differs, which avoids needless
                ' FreqTextBox_TextChanged events.
                tempvalue = Double.Parse(tempString, NumberStyles.Float)   '注意！HZ
                If StartFreqTextBox.Text <> tempvalue / 1000000 Then
                    StartFreqTextBox.Text = MHzValueToString(tempvalue)
                End If

                'stop freq value
                tempString = SendCommand(":FREQ:STOP?", True, InStrCnt)
                tempvalue = Double.Parse(tempString, NumberStyles.Float)
                If StopFreqTextBox.Text <> tempvalue / 1000000 Then
                    StopFreqTextBox.Text = MHzValueToString(tempvalue)
                End If

                'center freq value
                tempString = SendCommand(":FREQ:CENT?", True, InStrCnt)
                tempvalue = Double.Parse(tempString, NumberStyles.Float)
                If CenterFreqTextBox.Text <> tempvalue / 1000000 Then
                    CenterFreqTextBox.Text = MHzValueToString(tempvalue)
                End If

                'span freq value
                tempString = SendCommand(":FREQ:SPAN?", True, InStrCnt)
                tempvalue = Double.Parse(tempString, NumberStyles.Float)
                If SpanTextBox.Text <> tempvalue / 1000000 Then
                    SpanTextBox.Text = MHzValueToString(tempvalue)
                End If

                'Band
                tempString = SendCommand(":band?", True, InStrCnt)

                tempString = SendCommand(":band:vid?", True, InStrCnt)

                tempString = SendCommand(":SWEep:TIME?", True, InStrCnt)
                ' Converts the sweep time from seconds to ms. While recording, the timer uses the
                ' user's interval instead, for example 1 min 30 s gives 90000 ms.
                tempvalue = Double.Parse(tempString, NumberStyles.Float) * 1000
                If RecordFlag = True Then
                    Timer1.Interval = IntervalSec * 1000
                Else
                    Timer1.Interval = tempvalue
                End If

                If RecordFlag = True Then
                    ' The progress bar counts 100 ms steps, so 90000 ms gives a maximum of 900. In
                    ' the other branch, a 50 ms sweep gives 0.5, which is raised to 1.
                    SweepProgressBar.Maximum = Int(IntervalSec * 1000) / 100
                Else
                    If Int(tempvalue) / 100 < 1 Then
                        SweepProgressBar.Maximum = 1
                    Else
                        SweepProgressBar.Maximum = Int(tempvalue) / 100
                    End If
                End If

            End If
        Catch ex As Exception
            ' Any failure to send or parse shows this message, and the remaining read-backs are
            ' skipped.
            MessageBox.Show(ex.Message, "Error08", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Takes Hz and returns MHz text. Below 0.0001 MHz the value is formatted with six decimals and
    ''' trailing zeros and the point are trimmed one character per loop pass: 50 Hz gives "0.000050"
    ''' and then "0.00005", and 0 Hz gives "0". Larger values use the default ToString, so 2.5e9
    ''' gives "2500".
    ''' </summary>
    Public Function MHzValueToString(ByVal tempvalue As Double) As String
        If tempvalue / 1000000 < 0.0001 Then
            Dim ChString As String = (tempvalue / 1000000).ToString("F6")
            Dim loopIndex As Integer
            For loopIndex = ChString.Length To 0 Step -1
                If ChString(loopIndex - 1) = "0" Then
                    ChString = Mid(ChString, 1, ChString.Length - 1)
                ElseIf ChString(loopIndex - 1) = "." Then
                    ChString = Mid(ChString, 1, ChString.Length - 1)
                    Exit For
                Else
                    Exit For
                End If
            Next
            Return ChString
        Else
            Return (tempvalue / 1000000).ToString
        End If
    End Function

    'This subroutine deals the input value of FreqTextBox.
    Private Sub FreqTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopFreqTextBox.TextChanged, StartFreqTextBox.TextChanged, SpanTextBox.TextChanged, CenterFreqTextBox.TextChanged

        ' Clamps typed text to FREQ_MAXVALUE and turns "00" into "0". After each rewrite the caret
        ' is moved to the end so typing continues normally.
        If sender.Text <> "" Then
            If sender.Text > FREQ_MAXVALUE Then
                sender.Text = FREQ_MAXVALUE
                sender.Select(sender.Text.Length, 0)
            ElseIf sender.Text = "00" Then
                sender.Text = "0"
                sender.Select(sender.Text.Length, 0)
            End If
        End If

    End Sub

    'This subroutine changes the state of Average selection.
    Private Sub AvgOFFRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AvgOFFRadioButton.CheckedChanged
        Dim InStrCnt As Boolean
        'Send AvgOff command
        If sender.checked = True Then
            ' The count box is disabled while averaging is off.
            AvgONValueTextBox.Enabled = False
            SendCommand(":AVER:STAT OFF", False, InStrCnt)
        End If
    End Sub

    'This subroutine changes the state of Average selection.
    Private Sub AvgONRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AvgONRadioButton.CheckedChanged
        Dim InStrCnt As Boolean
        'Send AvgOn command
        If sender.checked = True Then
            SendCommand(":AVER:STAT ON", False, InStrCnt)
            AvgONValueTextBox.Enabled = True
            ' The current count text is sent as soon as averaging is switched on.
            SendCommand(":AVER:COUN " & AvgONValueTextBox.Text, False, InStrCnt)

        End If

    End Sub

    Private Sub AvgONValueTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AvgONValueTextBox.TextChanged
        If sender.Text <> "" Then
            ' Keeps the average count in the range 1 to 200, with "0" replaced by "1".
            If sender.Text > 200 Then
                sender.Text = 200
                sender.Select(sender.Text.Length, 0)
            ElseIf sender.Text = "0" Then
                sender.Text = "1"
                sender.Select(sender.Text.Length, 0)
            End If
        End If
    End Sub

    Private Sub AvgONValueTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AvgONValueTextBox.Leave
        ' Restores the last accepted text before AvgValueChange reads the box.
        If CStr(sender.text) = "" Then
            sender.text = TextLastString
        End If
        Call AvgValueChange(sender)
    End Sub

End Class
