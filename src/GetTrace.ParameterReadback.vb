' Turns the form's marker buttons and check boxes into instrument command strings, each built
' around the marker name in SelectMkrComboBox and sent through SendCommand. The quick-capture path
' locks the toolbar, shows the capturing panel, then calls ReadParameter and starts Timer1 and
' Timer4. ReadParameter queries every setting first, then parses the replies into labels and
' form-level fields such as RefLevel and SweepTimeValue, and sets the timer interval and
' progress-bar limit. ShowRelBarValue fills the eleven amplitude-scale labels, using the dBm
' conversion helpers and WattsVoltsBarAddUnit for the Watts and Volts units. Timer4 only advances
' the progress bar that ReadParameter sized.
Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    '点击下一个标记，右移按钮
    Private Sub NextPeakRightButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextPeakRightButton.Click
        Dim ReplyFlag As Boolean
        ' The command is the fixed prefix, the current combo-box text and the fixed suffix. False
        ' is passed because the returned text is not used, unlike the True queries in
        ' ReadParameter. Every marker button below follows this pattern.
        SendCommand(":CALCulate:" & SelectMkrComboBox.Text & ":PEAK RIGHt", False, ReplyFlag)
    End Sub

    '点击下一个标记，左移按钮
    Private Sub NextPeakLeftButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextPeakLeftButton.Click
        Dim ReplyFlag As Boolean
        SendCommand(":CALCulate:" & SelectMkrComboBox.Text & ":PEAK LEFT", False, ReplyFlag)
    End Sub

    '标记搜索最小值按钮
    Private Sub MinSearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinSearchButton.Click
        Dim ReplyFlag As Boolean
        SendCommand(":CALCulate:" & SelectMkrComboBox.Text & ":PEAK MIN", False, ReplyFlag)
    End Sub

    '标记到中心按钮
    Private Sub MkrToCenterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MkrToCenterButton.Click
        Dim ReplyFlag As Boolean
        ' The marker-to-setting buttons use the short ":CALC:" prefix, while the peak buttons use
        ' the long ":CALCulate:" prefix.
        SendCommand(":CALC:" & SelectMkrComboBox.Text & ":SET CENT", False, ReplyFlag)
    End Sub

    '标记到起始按钮
    Private Sub MkrToStartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MkrToStartButton.Click
        Dim ReplyFlag As Boolean
        SendCommand(":CALC:" & SelectMkrComboBox.Text & ":SET START", False, ReplyFlag)
    End Sub

    '标记到终止按钮
    Private Sub MkrToStopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MkrToStopButton.Click
        Dim ReplyFlag As Boolean
        SendCommand(":CALC:" & SelectMkrComboBox.Text & ":SET STOP", False, ReplyFlag)
    End Sub

    '标记到步进按钮
    Private Sub MkrToStepButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MkrToStepButton.Click
        Dim ReplyFlag As Boolean
        SendCommand(":CALC:" & SelectMkrComboBox.Text & ":SET STEP", False, ReplyFlag)
    End Sub

    '标记到参考电平按钮
    Private Sub MkrToAmpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MkrToAmpButton.Click
        Dim ReplyFlag As Boolean
        SendCommand(":CALC:" & SelectMkrComboBox.Text & ":SET RLEVEL", False, ReplyFlag)
    End Sub

    '快速反映按钮
    Private Sub PictureToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureToolStripButton.Click

        MainForm.MenuStrip1.Focus()
        RecordRunChangeFlag = False
        ' The progress bar is reset to 1 with step 1 here. ReadParameter sets Maximum to 5, so
        ' Timer4 walks it from 1 up to 5.
        SweepProgressBar.Minimum = 1
        SweepProgressBar.Value = 1
        SweepProgressBar.Step = 1
        CapturingGroupBox.Visible = True
        CapturingGroupBox.BringToFront()

        PictureToolStripButton.Enabled = False
        SettingAllParameterToolStripButton.Enabled = False
        RunToolStripButton.Enabled = False
        RecordToolStripButton.Enabled = False
        PictureToolStripButton.Enabled = False
        StopToolStripButton.Enabled = False

        ' The repaint makes the disabled buttons and the capturing panel show up before
        ' ReadParameter blocks on its queries.
        Refresh()

        ReadParameter()
        ' Both timers start only after ReadParameter has set Timer1.Interval and the bar maximum.
        ' If parsing failed, they keep their earlier values.
        Timer1.Enabled = True
        Timer4.Enabled = True

    End Sub

    '读取参数函数
    Function ReadParameter()

        Dim ReplyFlag As Boolean

        RefValueUnitString = SendCommand(":UNIT:POWer?", True, ReplyFlag)

        Dim SweepTimeString As String
        SweepTimeString = SendCommand(":SWEep:TIME?", True, ReplyFlag)

        Dim RefValueString As String
        RefValueString = SendCommand(":disp:trac:y:rlev?", True, ReplyFlag)

        Dim PdivString As String
        PdivString = SendCommand(":DISP:trac:y:pdiv?", True, ReplyFlag)

        Dim CenterFreqString As String
        CenterFreqString = SendCommand(":freq:cent?", True, ReplyFlag)

        Dim FreqSpanString As String
        FreqSpanString = SendCommand(":freq:span?", True, ReplyFlag)

        Dim FreqStarString As String
        FreqStarString = SendCommand(":freq:star?", True, ReplyFlag)

        Dim FreqStopString As String
        FreqStopString = SendCommand(":freq:stop?", True, ReplyFlag)

        Dim VbwNString As String
        VbwNString = SendCommand(":band:vid?", True, ReplyFlag)

        Dim RBWString_String As String
        RBWString_String = SendCommand(":band?", True, ReplyFlag)

        Dim AttString_Integer As String
        AttString_Integer = SendCommand(":INPut:ATTenuation?", True, ReplyFlag)

        Dim ImpString_Integer As String
        ImpString_Integer = SendCommand(":INPut:IMPedance?", True, ReplyFlag)

        ' All replies are collected before any parsing. A reply that Double.Parse cannot read
        ' stops the remaining label updates and shows Error06. Labels set before the failing line
        ' keep their new values.
        Try
            ' NumberStyles.Float accepts exponent replies, so "-1.00E+01" parses to -10.
            RefLevel = Double.Parse(RefValueString, System.Globalization.NumberStyles.Float)
            RefValueLabel.Text = ReadTraceForm.AmpUnitChang(RefLevel, RefValueUnitString.ToString)
            ShowRelBarValue(RefLevel)
            ' Val reads only the leading number and returns 0 for text that has none, so these
            ' lines never throw.
            ScaleLabel.Text = Val(PdivString)

            ' The raw reply strings are stored, not the unit-converted label text.
            FreqStartValue = FreqStarString
            FreqSpanValue = FreqSpanString
            RBWValue = RBWString_String
            StartFreqLabel.Text = FreqUnitChange(FreqStarString)
            CenterFreqLabel.Text = FreqUnitChange(CenterFreqString)
            StopFreqLabel.Text = FreqUnitChange(FreqStopString)
            RBWLabel.Text = FreqUnitChange(RBWString_String)
            VBWLabel.Text = FreqUnitChange(VbwNString)
            SpanFreqLabel.Text = FreqUnitChange(FreqSpanString)
            AttLabel.Text = Val(AttString_Integer)
            ScaleValue = ScaleLabel.Text
            ' The reply is in seconds and is kept in milliseconds: "2.5E-3" becomes 2.5. The next
            ' line divides by 1000 again for TimeUnitChange.
            SweepTimeValue = Double.Parse(SweepTimeString, System.Globalization.NumberStyles.Float) * 1000
            SweepLabel.Text = ReadTraceForm.TimeUnitChange(SweepTimeValue / 1000)
            Timer1.Interval = 500
            SweepProgressBar.Maximum = 5
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error06", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return Nothing
    End Function

    '求各点的dBm值函数
    Function ShowRelBarValue(ByVal rel As Double)
        ' Fills Rel1Label to Rel11Label. The first label holds rel and each later one is
        ' ScaleComboBox.Text dB lower. For example, rel -10 with scale 10 gives -10, -20 … -110.
        ' Controls.Find searches nested containers, and (0) throws if a label is missing.
        Dim ii As Integer
        Dim RelValue As Double
        For ii = 1 To 11
            ' For Watts and Volts, the stepping is done in dBm because the scale is in dB. Each
            ' result is then converted back: 0 dBm with scale 10 gives -10 dBm at ii 2, which is
            ' 1E-4 W, shown as "100u".
            Select Case UnitComboBox.Text
                Case "Watts"
                    RelValue = Changunit_WattstodBm(rel)
                    Me.Controls.Find("Rel" & ii & "Label", True)(0).Text = WattsVoltsBarAddUnit(Changunit_dBmtoWatts(RelValue - (ii - 1) * ScaleComboBox.Text), UnitComboBox.Text)
                Case "Volts"
                    RelValue = Changunit_VoltstodBm(rel)
                    Me.Controls.Find("Rel" & ii & "Label", True)(0).Text = WattsVoltsBarAddUnit(Changunit_dBmtoVolts(RelValue - (ii - 1) * ScaleComboBox.Text), UnitComboBox.Text)
                Case Else
                    Me.Controls.Find("Rel" & ii & "Label", True)(0).Text = rel - (ii - 1) * ScaleComboBox.Text
            End Select
        Next
        Return Nothing
    End Function

    '单位转换函数dBmtoWatts
    Function Changunit_dBmtoWatts(ByVal changunitvar As Double) As Double
        Dim ResultValue1 As Double
        Dim ResultValue2 As Double
        ' P = 10^(dBm/10) × 1 mW, so 0 dBm gives 0.001 W and 30 dBm gives 1 W.
        ResultValue1 = changunitvar / 10
        ResultValue2 = 10 ^ ResultValue1 * 10 ^ -3
        Return ResultValue2
    End Function

    '单位和转换函数dBmtoVolts
    Function Changunit_dBmtoVolts(ByVal changunitvar As Double) As Double
        ' V = sqrt(P × 50 Ω), so 0 dBm gives sqrt(0.05), about 0.224 V.
        Dim ResImpedanceValue As Double = 50
        Dim Resultvalue1 As Double
        Dim Resultvalue2 As Double
        Resultvalue1 = 10 ^ (changunitvar / 10) * 0.001 * ResImpedanceValue
        Resultvalue2 = Math.Sqrt(Resultvalue1)
        Return Resultvalue2
    End Function

    '瓦/伏图总值加单位函数
    Function WattsVoltsBarAddUnit(ByVal AmpValue As Double, ByVal ss As String) As String
        Dim selectvar As String
        selectvar = ss
        ' Any unit other than Watts or Volts returns Nothing.
        Select Case selectvar
            Case "Watts"
                If AmpValue >= 1 Then
                    AmpValue = Int(AmpValue)

                    Return AmpValue.ToString
                ElseIf AmpValue >= 0.001 Then
                    AmpValue = Format(AmpValue * 1000, "###.#")

                    Return AmpValue.ToString & "m"
                ElseIf AmpValue >= 0.000001 Then
                    AmpValue = Format(AmpValue * 1000000, "###.#")

                    Return AmpValue.ToString & "u"
                ElseIf AmpValue >= 0.000000001 Then
                    AmpValue = Format(AmpValue * 1000000000, "###.#")

                    Return AmpValue.ToString & "n"
                ElseIf AmpValue >= 0.000000000001 Then
                    AmpValue = Format(AmpValue * 1000000000000.0#, "###.#")

                    Return AmpValue.ToString & "p"
                Else
                    ' Every value below 1E-12, including zero and negatives, falls into this femto
                    ' branch.
                    AmpValue = Format(AmpValue * 1000000000000000.0#, "###.#")

                    Return AmpValue.ToString & "f"
                End If
            Case "Volts"
                If AmpValue >= 1 Then
                    AmpValue = Format(AmpValue, "###.#")

                    Return AmpValue.ToString
                ElseIf AmpValue >= 0.001 Then
                    AmpValue = Format(AmpValue * 1000, "###.#")

                    Return AmpValue.ToString & "m"
                ElseIf AmpValue >= 0.000001 Then
                    AmpValue = Format(AmpValue * 1000000, "###.#")

                    Return AmpValue.ToString & "u"
                ElseIf AmpValue >= 0.000000001 Then
                    AmpValue = Format(AmpValue * 1000000000, "###.#")

                    Return AmpValue.ToString & "n"
                ElseIf AmpValue >= 0.000000000001 Then
                    AmpValue = Format(AmpValue * 1000000000000.0#, "###.#")

                    Return AmpValue.ToString & "p"
                Else
                    AmpValue = Format(AmpValue * 1000000000000000.0#, "###.#")

                    Return AmpValue.ToString & "f"
                End If
            Case Else
                Return Nothing
        End Select
    End Function

    '控制进度条函数
    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' PerformStep adds Step each tick and stops at Maximum. Nothing in this handler turns
        ' Timer4 off.
        SweepProgressBar.PerformStep()
    End Sub

    '峰值门限被选中时
    Private Sub PeakThresholdCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PeakThresholdCheckBox.CheckedChanged
        Dim ReplyFlag As Boolean
        If PeakThresholdCheckBox.Checked = True Then
            ' The threshold state is switched on before PeakThresholdTextBoxSet runs with the same
            ' sender. Unchecking sends only the OFF command.
            SendCommand(":CALC:MARK:PEAK:THR:STAT ON", False, ReplyFlag)

            PeakThresholdTextBoxSet(sender)
        Else
            SendCommand(":CALC:MARK:PEAK:THR:STAT OFF", False, ReplyFlag)

        End If
    End Sub

    '峰值跟踪选中时
    Private Sub PeakTrackCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PeakTrackCheckBox.CheckedChanged
        Dim ReplyFlag As Boolean
        If PeakTrackCheckBox.Checked = True Then
            ' Mirrors the threshold handler with the CTR state, but nothing is called after
            ' switching it on.
            SendCommand(":CALC:MARK:PEAK:CTR:STAT ON", False, ReplyFlag)
        Else
            SendCommand(":CALC:MARK:PEAK:CTR:STAT OFF", False, ReplyFlag)
        End If
    End Sub


End Class
