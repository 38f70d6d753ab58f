' Sends the form's settings to the connected instrument as text commands through SendCommand, then
' reads back each trace's detector so the form's state table and icons match the instrument.
' SettingAllParameter sends the settings in a fixed order: frequency, amplitude and scale, sweep,
' bandwidth, averaging and peak search. It then makes two passes over traces 1 to 4 and finishes
' with markers 1 to 6. Both passes look up controls by composed names and write mode and detector
' codes into the shared TraStat table. StopConnect resets the connection, recording and timer
' state that the disconnect and refresh handlers depend on.
Imports NationalInstruments.VisaNS

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each frequency field is sent exactly as typed, with "MHz" appended and no validation here.
    ''' For example, StartFreqTextBox "100" becomes ":FREQ:STAR 100MHz". The four frequency commands
    ''' always go out in start, stop, center, span order before the helper calls that follow.
    ''' </summary>
    Function SettingAllParameter()
        Dim CmdFlag As Boolean

        SendCommand(":FREQ:STAR " + StartFreqTextBox.Text + "MHz", False, CmdFlag)
        SendCommand(":FREQ:STOP " + StopFreqTextBox.Text + "MHz", False, CmdFlag)
        SendCommand(":FREQ:CENT " + CenterFreqTextBox.Text + "MHz", False, CmdFlag)
        SendCommand(":FREQ:SPAN " + SpanTextBox.Text + "MHz", False, CmdFlag)
        MainFreqCheck()
        ' Amplitude, unit and scale settings are handed to helpers that receive the form's own
        ' controls, so their behaviour is not repeated here.
        AmpChange(AmpTextBox)
        UnitChange(UnitComboBox)
        ScaleChange()

        ' Only the auto sweep case sends a command directly. The manual case enables its text box
        ' and defers to ManSweepTimeSet. If neither button is checked, no sweep command is sent.
        If SweepAutoRadioButton.Checked = True Then SendCommand(":SWE:TIME:AUTO ON", False, CmdFlag)
        If SweepManRadioButton.Checked = True Then
            SweepManTextBox.Enabled = True
            ManSweepTimeSet()
        End If

        RBWChangeSet(RBWComboBox)
        VBWChangeSet(VBWComboBox)

        ' The averaging count is sent only when averaging is on. For example, AvgONValueTextBox
        ' "10" becomes ":AVER:COUN 10" right after ":AVER:STAT ON".
        If AvgOFFRadioButton.Checked = True Then
            SendCommand(":AVER:STAT OFF", False, CmdFlag)
        Else
            SendCommand(":AVER:STAT ON", False, CmdFlag)
            SendCommand(":AVER:COUN " + AvgONValueTextBox.Text, False, CmdFlag)
        End If

        AvgTypeChang(AvgTypeComboBox)

        ' The threshold value is sent only after its state is switched on. The excursion setting
        ' below is sent in every case, whatever the threshold state.
        If PeakThresholdCheckBox.Checked = True Then
            SendCommand(":CALC:MARK:PEAK:THR:STAT ON", False, CmdFlag)
            PeakThresholdTextBoxSet(PeakThresholdTextBox)
        Else
            SendCommand(":CALC:MARK:PEAK:THR:STAT OFF", False, CmdFlag)
        End If

        PeakExcursionTextBoxSet(PeakExcursionTextBox)

        If PeakTrackCheckBox.Checked = True Then
            SendCommand(":CALC:MARK:PEAK:CTR:STAT ON", False, CmdFlag)
        Else
            SendCommand(":CALC:MARK:PEAK:CTR:STAT OFF", False, CmdFlag)
        End If

        '===========================Trace Settings=================================

        Dim TraDispRadio As RadioButton
        ' These variables are reused for each trace index. They are reassigned on every loop
        ' iteration from controls found by name.
        Dim TraBlankRadio As RadioButton
        Dim TraClearRadio As RadioButton
        Dim TraMaxRadio As RadioButton
        Dim TraMinRadio As RadioButton
        Dim TraDetectComboBox As ComboBox
        Dim TraDetectPic As PictureBox
        Dim TraDetTextBox As PictureBox

        ' Controls.Find searches all nested containers and (0) takes the first match. If a control
        ' name is absent, the indexing throws. For example, i = 2 looks up "Tra2CWRadioButton" and
        ' "Trace2DetComboBox".
        For i As Integer = 1 To 4
            TraClearRadio = Me.Controls.Find("Tra" + i.ToString + "CWRadioButton", True)(0)
            TraMaxRadio = Me.Controls.Find("Tra" + i.ToString + "MaxRadioButton", True)(0)
            TraMinRadio = Me.Controls.Find("Tra" + i.ToString + "MinRadioButton", True)(0)
            TraDispRadio = Me.Controls.Find("Tra" + i.ToString + "ViewRadioButton", True)(0)
            TraBlankRadio = Me.Controls.Find("Tra" + i.ToString + "BlankRadioButton", True)(0)
            TraDetectComboBox = Me.Controls.Find("Trace" + i.ToString + "DetComboBox", True)(0)
            TraDetectPic = Me.Controls.Find("Tra" + i.ToString + "StatPictureBox", True)(0)
            TraDetTextBox = Me.Controls.Find("Trace" + i.ToString + "PictureBox", True)(0)

            ' The If/ElseIf order decides which mode wins if more than one button is checked. If
            ' none is checked, no mode command is sent and TraStat(i - 1, 0) keeps its earlier
            ' value.
            If TraClearRadio.Checked = True Then
                SendCommand(":DISP:TRAC" & i.ToString & ":MODE WRIT", False, CmdFlag)
                ' TraStat is indexed from zero by trace, so trace 1 uses row 0. Column 0 holds the
                ' display mode and column 1 holds the detector.
                TraStat(i - 1, 0) = TraceStates.Clear_Write
            ElseIf TraMaxRadio.Checked = True Then
                SendCommand(":DISP:TRAC" & i.ToString & ":MODE MAXH", False, CmdFlag)
                TraStat(i - 1, 0) = TraceStates.Max_Hold
            ElseIf TraMinRadio.Checked = True Then
                SendCommand(":DISP:TRAC" & i.ToString & ":MODE MINH", False, CmdFlag)
                TraStat(i - 1, 0) = TraceStates.Min_Hold
            ElseIf TraDispRadio.Checked = True Then
                SendCommand(":DISP:TRAC" & i.ToString & ":MODE VIEW", False, CmdFlag)
                TraStat(i - 1, 0) = TraceStates.View
            ElseIf TraBlankRadio.Checked = True Then
                SendCommand(":DISP:TRAC" & i.ToString & ":MODE BLANK", False, CmdFlag)
                TraStat(i - 1, 0) = TraceStates.Blank
                TraDetectPic.Image = My.Resources.tr_BLANK
            End If

            ' The detector command carries no trace number. Combo text that matches none of these
            ' cases sends nothing. "RMS" maps to the AVER keyword.
            Select Case TraDetectComboBox.Text
                Case "Auto"
                    SendCommand(":DET:AUTO ON", False, CmdFlag)
                Case "Normal"
                    SendCommand(":DET NORM", False, CmdFlag)
                Case "Positive"
                    SendCommand(":DET POS", False, CmdFlag)
                Case "Negative"
                    SendCommand(":DET NEG", False, CmdFlag)
                Case "Sample"
                    SendCommand(":DET SAMP", False, CmdFlag)
                Case "RMS"
                    SendCommand(":DET AVER", False, CmdFlag)
                Case "Quasi-Peak"
                    SendCommand(":DET QPE", False, CmdFlag)
                Case "EAVG"
                    SendCommand(":DET EAV", False, CmdFlag)
            End Select

            ' Blank traces skip the detector query, so their TraStat(i - 1, 1) entry is left as it
            ' was.
            If TraBlankRadio.Checked = True Then
                TraDetTextBox.Image = My.Resources.ICONBLANK
            Else
                ' Replies are compared including the trailing line feed. For example, after "RMS"
                ' sends ":DET AVER", a reply of "AVERAGE" plus vbLf stores DetectStates.Average.
                ' Any unlisted reply leaves the detector state unchanged. When "Auto" is chosen,
                ' the reply alone decides the stored state.
                Dim detr As String = SendCommand(":DET?", True, CmdFlag)
                Select Case detr
                    Case "NORMAL" + vbLf
                        TraStat(i - 1, 1) = DetectStates.Normal
                    Case "POSITIVE" + vbLf
                        TraStat(i - 1, 1) = DetectStates.Positive_Peak
                    Case "NEGATIVE" + vbLf
                        TraStat(i - 1, 1) = DetectStates.Negative_Peak
                    Case "SAMPLE" + vbLf
                        TraStat(i - 1, 1) = DetectStates.Sampling
                    Case "AVERAGE" + vbLf
                        TraStat(i - 1, 1) = DetectStates.Average
                    Case "QUASI" + vbLf
                        TraStat(i - 1, 1) = DetectStates.Quasi_Peak
                    Case "EAVERAGE" + vbLf
                        TraStat(i - 1, 1) = DetectStates.EAverage
                End Select
            End If
        Next

        ' This second pass resends every mode and detector command from the first pass. It also
        ' sets each trace's status and detector images, so every trace's commands reach the
        ' instrument twice per call.
        For i As Integer = 1 To 4
            TraClearRadio = Me.Controls.Find("Tra" + i.ToString + "CWRadioButton", True)(0)
            TraMaxRadio = Me.Controls.Find("Tra" + i.ToString + "MaxRadioButton", True)(0)
            TraMinRadio = Me.Controls.Find("Tra" + i.ToString + "MinRadioButton", True)(0)
            TraDispRadio = Me.Controls.Find("Tra" + i.ToString + "ViewRadioButton", True)(0)
            TraBlankRadio = Me.Controls.Find("Tra" + i.ToString + "BlankRadioButton", True)(0)
            TraDetectComboBox = Me.Controls.Find("Trace" + i.ToString + "DetComboBox", True)(0)
            TraDetectPic = Me.Controls.Find("Tra" + i.ToString + "StatPictureBox", True)(0)
            TraDetTextBox = Me.Controls.Find("Trace" + i.ToString + "PictureBox", True)(0)

            If TraClearRadio.Checked = True Then
                SendCommand(":DISP:TRAC" & i.ToString & ":MODE WRIT", False, CmdFlag)

                ' The image letter follows the trace index: 1 is A, 2 is B, 3 is C, and any other
                ' value falls to D. The same mapping recurs in every branch below.
                If i = 1 Then
                    TraDetectPic.Image = My.Resources.tr_AC_W
                ElseIf i = 2 Then
                    TraDetectPic.Image = My.Resources.tr_BC_W
                ElseIf i = 3 Then
                    TraDetectPic.Image = My.Resources.tr_CC_W
                Else
                    TraDetectPic.Image = My.Resources.tr_DC_W
                End If

                TraStat(i - 1, 0) = TraceStates.Clear_Write
            ElseIf TraMaxRadio.Checked = True Then
                SendCommand(":DISP:TRAC" & i.ToString & ":MODE MAXH", False, CmdFlag)

                If i = 1 Then
                    TraDetectPic.Image = My.Resources.tr_AMAX
                ElseIf i = 2 Then
                    TraDetectPic.Image = My.Resources.tr_BMAX
                ElseIf i = 3 Then
                    TraDetectPic.Image = My.Resources.tr_CMAX
                Else
                    TraDetectPic.Image = My.Resources.tr_DMAX
                End If

                TraStat(i - 1, 0) = TraceStates.Max_Hold
            ElseIf TraMinRadio.Checked = True Then
                SendCommand(":DISP:TRAC" & i.ToString & ":MODE MINH", False, CmdFlag)

                If i = 1 Then
                    TraDetectPic.Image = My.Resources.tr_AMIN
                ElseIf i = 2 Then
                    TraDetectPic.Image = My.Resources.tr_BMIN
                ElseIf i = 3 Then
                    TraDetectPic.Image = My.Resources.tr_CMIN
                Else
                    TraDetectPic.Image = My.Resources.tr_DMIN
                End If

                TraStat(i - 1, 0) = TraceStates.Min_Hold
            ElseIf TraDispRadio.Checked = True Then
                SendCommand(":DISP:TRAC" & i.ToString & ":MODE VIEW", False, CmdFlag)

                If i = 1 Then
                    TraDetectPic.Image = My.Resources.tr_AVIEW
                ElseIf i = 2 Then
                    TraDetectPic.Image = My.Resources.tr_BVIEW
                ElseIf i = 3 Then
                    TraDetectPic.Image = My.Resources.tr_CVIEW
                Else
                    TraDetectPic.Image = My.Resources.tr_DVIEW
                End If

                TraStat(i - 1, 0) = TraceStates.View
            ElseIf TraBlankRadio.Checked = True Then
                SendCommand(":DISP:TRAC" & i.ToString & ":MODE BLANK", False, CmdFlag)
                TraStat(i - 1, 0) = TraceStates.Blank
                ' Blank uses one shared image for all four traces, so it needs no index branch.
                TraDetectPic.Image = My.Resources.tr_BLANK
            End If


            Select Case TraDetectComboBox.Text
                Case "Auto"
                    SendCommand(":DET:AUTO ON", False, CmdFlag)
                Case "Normal"
                    SendCommand(":DET NORM", False, CmdFlag)
                Case "Positive"
                    SendCommand(":DET POS", False, CmdFlag)
                Case "Negative"
                    SendCommand(":DET NEG", False, CmdFlag)
                Case "Sample"
                    SendCommand(":DET SAMP", False, CmdFlag)
                Case "RMS"
                    SendCommand(":DET AVER", False, CmdFlag)
                Case "Quasi-Peak"
                    SendCommand(":DET QPE", False, CmdFlag)
                Case "EAVG"
                    SendCommand(":DET EAV", False, CmdFlag)
            End Select

            If TraBlankRadio.Checked = True Then
                TraDetTextBox.Image = My.Resources.ICONBLANK
            Else
                ' The reply selects both the icon and the stored state. For example, trace 3
                ' answering "SAMPLE" plus vbLf shows ICONC_SMP and stores DetectStates.Sampling.
                ' An unmatched reply changes neither.
                Dim detr As String = SendCommand(":DET?", True, CmdFlag)
                Select Case detr
                    Case "NORMAL" + vbLf
                        If i = 1 Then
                            TraDetTextBox.Image = My.Resources.ICONA_NML
                        ElseIf i = 2 Then
                            TraDetTextBox.Image = My.Resources.ICONB_NML
                        ElseIf i = 3 Then
                            TraDetTextBox.Image = My.Resources.ICONC_NML
                        Else
                            TraDetTextBox.Image = My.Resources.ICOND_NML
                        End If
                        TraStat(i - 1, 1) = DetectStates.Normal

                    Case "POSITIVE" + vbLf
                        If i = 1 Then
                            TraDetTextBox.Image = My.Resources.ICONA_PKP
                        ElseIf i = 2 Then
                            TraDetTextBox.Image = My.Resources.ICONB_PKP
                        ElseIf i = 3 Then
                            TraDetTextBox.Image = My.Resources.ICONC_PKP
                        Else
                            TraDetTextBox.Image = My.Resources.ICOND_PKP
                        End If
                        TraStat(i - 1, 1) = DetectStates.Positive_Peak

                    Case "NEGATIVE" + vbLf
                        If i = 1 Then
                            TraDetTextBox.Image = My.Resources.ICONA_PKN
                        ElseIf i = 2 Then
                            TraDetTextBox.Image = My.Resources.ICONB_PKN
                        ElseIf i = 3 Then
                            TraDetTextBox.Image = My.Resources.ICONC_PKN
                        Else
                            TraDetTextBox.Image = My.Resources.ICOND_PKN
                        End If
                        TraStat(i - 1, 1) = DetectStates.Negative_Peak

                    Case "SAMPLE" + vbLf
                        If i = 1 Then
                            TraDetTextBox.Image = My.Resources.ICONA_SMP
                        ElseIf i = 2 Then
                            TraDetTextBox.Image = My.Resources.ICONB_SMP
                        ElseIf i = 3 Then
                            TraDetTextBox.Image = My.Resources.ICONC_SMP
                        Else
                            TraDetTextBox.Image = My.Resources.ICOND_SMP
                        End If
                        TraStat(i - 1, 1) = DetectStates.Sampling

                    Case "AVERAGE" + vbLf
                        If i = 1 Then
                            TraDetTextBox.Image = My.Resources.ICONA_AVG
                        ElseIf i = 2 Then
                            TraDetTextBox.Image = My.Resources.ICONB_AVG
                        ElseIf i = 3 Then
                            TraDetTextBox.Image = My.Resources.ICONC_AVG
                        Else
                            TraDetTextBox.Image = My.Resources.ICOND_AVG
                        End If
                        TraStat(i - 1, 1) = DetectStates.Average

                    Case "QUASI" + vbLf
                        If i = 1 Then
                            TraDetTextBox.Image = My.Resources.ICONA_QP
                        ElseIf i = 2 Then
                            TraDetTextBox.Image = My.Resources.ICONB_QP
                        ElseIf i = 3 Then
                            TraDetTextBox.Image = My.Resources.ICONC_QP
                        Else
                            TraDetTextBox.Image = My.Resources.ICOND_QP
                        End If
                        TraStat(i - 1, 1) = DetectStates.Quasi_Peak

                    ' The EAVERAGE reply uses the AVG1 icon set, which keeps it distinct from the
                    ' plain AVERAGE icons.
                    Case "EAVERAGE" + vbLf
                        If i = 1 Then
                            TraDetTextBox.Image = My.Resources.ICONA_AVG1
                        ElseIf i = 2 Then
                            TraDetTextBox.Image = My.Resources.ICONB_AVG1
                        ElseIf i = 3 Then
                            TraDetTextBox.Image = My.Resources.ICONC_AVG1
                        Else
                            TraDetTextBox.Image = My.Resources.ICOND_AVG1
                        End If
                        TraStat(i - 1, 1) = DetectStates.EAverage
                End Select
            End If
        Next

        '===========================Marker Settngs=========================================
        Dim MkrSSBCheckBox As CheckBox
        Dim MkrDeltaCheckBox As CheckBox
        Dim MkrTraceComboBox As ComboBox

        ' Markers are numbered 1 to 6 and their controls are found by composed names, just as the
        ' trace controls are.
        For i As Integer = 1 To 6
            MkrSSBCheckBox = Me.Controls.Find("Mkr" + i.ToString + "NorCheckBox", True)(0)
            MkrDeltaCheckBox = Me.Controls.Find("Mkr" + i.ToString + "DeltaCheckBox", True)(0)
            MkrTraceComboBox = Me.Controls.Find("Mkr" + i.ToString + "TacComboBox", True)(0)

            If MkrSSBCheckBox.Checked = True Then
                SendCommand(":CALC:MARK" + i.ToString + ":STAT ON", False, CmdFlag)
                ' The marker text box value is sent with "e6" appended, so it is read as
                ' megahertz. For example, "123.5" in Mkr3NorTextBox becomes ":CALC:MARK3:X
                ' 123.5e6". The same text box is then passed to MkrNorTextBoxSetting.
                SendCommand(":CALC:MARK" + i.ToString + ":X " + Me.Controls.Find("Mkr" + i.ToString + "NorTextBox", True)(0).Text + "e6", False, CmdFlag)
                MkrNorTextBoxSetting(Me.Controls.Find("Mkr" + i.ToString + "NorTextBox", True)(0))

                ' When delta is checked, its offset is sent with the same "e6" scaling. Otherwise
                ' the marker is set back to normal type.
                If MkrDeltaCheckBox.Checked = True Then
                    SendCommand(":CALC:DELT" + i.ToString + ":X " + Me.Controls.Find("Mkr" + i.ToString + "DeltaTextBox", True)(0).Text + "e6", False, CmdFlag)
                    MkrDeltaTextBoxSetting(Me.Controls.Find("Mkr" + i.ToString + "DeltaTextBox", True)(0))
                Else
                    SendCommand(":CALC:MARK" + i.ToString + ":TYPE NORM", False, CmdFlag)
                End If

                ' Combo text outside the listed cases sends no trace assignment for this marker.
                Select Case MkrTraceComboBox.Text
                    Case "Auto"
                        SendCommand(":CALC:MARK" + i.ToString + ":TRAC:AUTO ON", False, CmdFlag)
                    Case "Trace1"
                        SendCommand(":CALC:MARK" + i.ToString + ":TRAC 1", False, CmdFlag)
                    Case "Trace2"
                        SendCommand(":CALC:MARK" + i.ToString + ":TRAC 2", False, CmdFlag)
                    Case "Trace3"
                        SendCommand(":CALC:MARK" + i.ToString + ":TRAC 3", False, CmdFlag)
                    Case "Trace4"
                        SendCommand(":CALC:MARK" + i.ToString + ":TRAC 4", False, CmdFlag)
                End Select
            Else
                ' A marker with its checkbox cleared is only switched off. Its position, delta and
                ' trace settings are not sent.
                SendCommand(":CALC:MARK" + i.ToString + ":STAT OFF", False, CmdFlag)
            End If
        Next
    End Function

    ''' <summary>
    ''' Focus moves to the main form's menu strip before any disconnect work begins.
    ''' </summary>
    Private Sub DisconnectToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisconnectToolStripButton.Click
        MainForm.MenuStrip1.Focus()
        Try
            ' StopConnect enables Connect again, so whether a session is open is read before it.
            Dim connected As Boolean = Not ConnectToolStripButton.Enabled
            StopConnect()

            ' The open session is disposed only when Connect was disabled before StopConnect ran.
            If connected Then DisposeOpenSession()
        Catch ex As Exception
            ' Any exception from StopConnect or from disposing the session is shown in a message
            ' box rather than passed to the caller.
            MessageBox.Show(ex.Message, "Error05", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The recording file is closed only while RecordFlag is set. This has to happen before
    ''' RecordFlag is cleared further down, because the flag is what shows the file is open.
    ''' </summary>
    Function StopConnect()
        If RecordFlag = True Then
            RecordFile.Close()
        End If

        ' All three timers are disabled here, so no periodic code keeps using the connection after
        ' a disconnect.
        Timer1.Enabled = False

        DisconnectToolStripButton.Enabled = False
        RefreshToolStripButton.Enabled = True
        ConnectToolStripButton.Enabled = True
        ConnectFlag = False
        ConnectionPortGroupBox.Visible = True
        WirelessGroupBox.Visible = True
        ' The settings group box returns to x = 3 at the stored SettingGroupLocation_Y height,
        ' matching the layout with the connection panels visible again.
        SettingGroupBox.Location = New Point(3, SettingGroupLocation_Y)
        RecordToolStripButton.Enabled = False
        RecordingGroupBox.Enabled = True
        LimitLineGroupBox.Enabled = True
        RecordingIntervalGroupBox.Enabled = True
        ' Recording is cleared and the record button disabled, so a new recording cannot start
        ' until a connection re-enables it.
        RecordFlag = False
        Timer4.Enabled = False
        RecordTimer.Enabled = False
        CapturingGroupBox.Visible = False
        CapturingGroupBox.Refresh()
        PictureToolStripButton.Enabled = False
        SettingAllParameterToolStripButton.Enabled = False
        RunToolStripButton.Enabled = True
        StopToolStripButton.Enabled = False


        ' The device label is reset to "--" to show that no instrument is attached.
        DeviceNameLabel.Text = "--"
    End Function

    ''' <summary>
    ''' Connect stays disabled while SeachDevice runs and is re-enabled afterward, whatever the
    ''' search found. If SeachDevice throws, the re-enable and flag reset below it do not run.
    ''' </summary>
    Private Sub RefreshToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripButton.Click
        MainForm.MenuStrip1.Focus()
        ConnectToolStripButton.Enabled = False
        SeachDevice()
        ConnectToolStripButton.Enabled = True
        ConnectFlag = False
    End Sub

    Private Sub PeakSearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PeakSearchButton.Click
        Dim CmdFlag As Boolean

        ' The selected marker text is inserted between ":CALCulate:" and ":PEAK MAX" exactly as
        ' shown in the combo box. For example, "MARK2" yields ":CALCulate:MARK2:PEAK MAX".
        SendCommand(":CALCulate" + ":" + SelectMkrComboBox.Text + ":PEAK MAX", False, CmdFlag)
    End Sub

    Private Sub NextPeakButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextPeakButton.Click
        Dim CmdFlag As Boolean
        ' This follows the same composition as PeakSearchButton_Click but ends in NEXT, moving the
        ' chosen marker to the next peak instead of the highest one.
        SendCommand(":CALCulate" + ":" + SelectMkrComboBox.Text + ":PEAK NEXT", False, CmdFlag)
    End Sub

End Class
