' Sends the form's averaging, sweep-time, reference-level, unit and scale settings to a connected
' instrument as text commands through SendCommand, which is called with False for write-only
' commands and True when a reply string is read back. When ConnectFlag is set, sweep time and
' reference level are queried after being sent, and the text box is overwritten with what the
' instrument reports. Most change handlers also set RecordRunChangeFlag while RecordFlag is on, so
' a running recording can see that settings changed. TextLastString is shared: the Enter handler
' stores a box's text so the Leave handlers can put it back when the box is left empty. The file
' also saves the left panel as a PNG, writes all settings to an ASCII key:value file, and the Stop
' button shuts down the timers and the record file.
Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clamps the averaging count to the range 4 to 200 before sending it. For example, "2" becomes
    ''' "4" and "350" becomes "200". After clamping, the caret is moved back to the end of the text.
    ''' The value sent is read from AvgONValueTextBox, which is the sender when this is called from
    ''' its KeyPress handler.
    ''' </summary>
    Public Function AvgValueChange(ByVal sender As Object)
        ' OrElse stops the numeric comparison from ever seeing an empty string. The comparisons of
        ' Text with numbers rely on late-bound string-to-number conversion.
        If sender.Text = "" OrElse sender.Text < 4 Then
            sender.Text = 4
            sender.Select(sender.Text.Length, 0)
        ElseIf sender.Text > 200 Then
            sender.Text = 200
            sender.Select(sender.Text.Length, 0)
        End If
        SendCommand(":AVER:COUN " & AvgONValueTextBox.Text, False)
        Return Nothing
    End Function

    Private Sub AvgONValueTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AvgONValueTextBox.KeyPress
        ' Enter (character 13) commits the value. Digits and control keys such as Backspace pass
        ' through, and every other key is swallowed, so typing can only add digits.
        If e.KeyChar = Chr(13) Then
            AvgValueChange(sender)
        ElseIf Char.IsDigit(e.KeyChar) = True OrElse Char.IsControl(e.KeyChar) = True Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub AvgTypeComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AvgTypeComboBox.SelectedIndexChanged
        AvgTypeChang(sender)
    End Sub

    ''' <summary>
    ''' Maps the combo box's display text to a TYPE argument. Text that matches no case sends
    ''' nothing.
    ''' </summary>
    Public Function AvgTypeChang(ByVal sender As Object)
        Select Case sender.text
            Case "LOG Power"
                SendCommand(":AVER:TYPE LOG", False)
            Case "Volt Average"
                SendCommand(":AVER:TYPE VOLT", False)
            Case "Power Average"
                SendCommand(":AVER:TYPE POW", False)
        End Select
        Return Nothing
    End Function

    Private Sub SweepAutoRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SweepAutoRadioButton.CheckedChanged

        ' CheckedChanged fires on both check and uncheck, so only the newly checked button acts.
        ' Both handlers still set RecordRunChangeFlag when the selection moves.
        If SweepAutoRadioButton.Checked = True Then
            SweepManTextBox.Enabled = False
            SendCommand(":SWE:TIME:AUTO ON", False)
        End If
        If RecordFlag = True Then RecordRunChangeFlag = True

    End Sub

    Private Sub SweepManRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SweepManRadioButton.CheckedChanged
        If SweepManRadioButton.Checked = True Then
            SweepManTextBox.Enabled = True
            ManSweepTimeSet()
        End If
        If RecordFlag = True Then RecordRunChangeFlag = True
    End Sub

    ''' <summary>
    ''' Sends the box value in milliseconds, then, if connected, reads the time back in seconds. It
    ''' multiplies by 1000 and writes the result into the box when it differs. For example, a reply
    ''' of "2.5E-3" gives 2.5, and the box shows 2.5.
    ''' </summary>
    Public Function ManSweepTimeSet()

        SendCommand(":SWE:TIME " & SweepManTextBox.Text & " ms", False)
        If ConnectFlag = True Then
            Dim tempstring As String
            Dim tempvalue As Double
            tempstring = SendCommand(":SWE:TIME?", True)
            ' NumberStyles.Float accepts exponent notation in the reply, such as "1.5E-2".
            tempvalue = Double.Parse(tempstring, Globalization.NumberStyles.Float) * 1000
            ' A Double is compared with the box's string here, again through late-bound
            ' conversion.
            If tempvalue <> SweepManTextBox.Text Then
                SweepManTextBox.Text = tempvalue

            End If

        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' One shared Enter handler records each listed box's text on entry. TextLastString therefore
    ''' always holds the text of the box most recently entered.
    ''' </summary>
    Private Sub FreqTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopFreqTextBox.Enter, StartFreqTextBox.Enter, SpanTextBox.Enter, CenterFreqTextBox.Enter, SweepManTextBox.Enter, AvgONValueTextBox.Enter, Mkr1DeltaTextBox.Enter, Mkr1NorTextBox.Enter, AmpTextBox.Enter, PeakExcursionTextBox.Enter, PeakThresholdTextBox.Enter, Mkr3CenterTextBox.Enter, Mkr3SpanTextBox.Enter, Mkr3DeltaTextBox.Enter, Mkr3NorTextBox.Enter, Mkr2CenterTextBox.Enter, Mkr2SpanTextBox.Enter, Mkr2DeltaTextBox.Enter, Mkr2NorTextBox.Enter, Mkr1CenterTextBox.Enter, Mkr1SpanTextBox.Enter, Mkr6CenterTextBox.Enter, Mkr6SpanTextBox.Enter, Mkr6DeltaTextBox.Enter, Mkr6NorTextBox.Enter, Mkr5CenterTextBox.Enter, Mkr5SpanTextBox.Enter, Mkr5DeltaTextBox.Enter, Mkr5NorTextBox.Enter, Mkr4CenterTextBox.Enter, Mkr4SpanTextBox.Enter, Mkr4DeltaTextBox.Enter, Mkr4NorTextBox.Enter, LimitTextBox.Enter

        TextLastString = sender.text
    End Sub

    Private Sub SweepManTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SweepManTextBox.Leave
        ' An emptied box gets its text from entry back, so the sweep-time command is never sent
        ' with an empty value.
        If sender.text = "" Then
            sender.text = TextLastString
        End If
        ManSweepTimeSet()
        If RecordFlag = True Then RecordRunChangeFlag = True
    End Sub

    Private Sub AmpTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AmpTextBox.Leave
        ' A lone "-" is treated like an empty box, because it is not a number.
        If sender.text = "" OrElse sender.text = "-" Then
            sender.text = TextLastString
        End If

        AmpChange(sender)
        If RecordFlag = True Then RecordRunChangeFlag = True
    End Sub

    ''' <summary>
    ''' Resends the current unit first and then the reference level with that unit's text, for
    ''' example "-10 dBm". It then calls ChangeMarkerSpanCenter for each of markers 1 to 6 whose
    ''' delta check box is checked. Controls.Find(...)(0) throws if a control with that name does
    ''' not exist.
    ''' </summary>
    Public Function AmpChange(ByVal sender As Object)
        Select Case UnitComboBox.Text
            Case "dBm"
                SendCommand(":UNIT:POW DBM", False)
            Case "dBmV"
                SendCommand(":UNIT:POW dBmV", False)
            Case "dBuV"
                SendCommand(":UNIT:POW dBuV", False)
            Case "Watts"
                SendCommand(":UNIT:POW W", False)
            Case "Volts"
                SendCommand(":UNIT:POW V", False)

        End Select
        SendCommand(":DISP:TRAC:Y:RLEV " & sender.Text & " " & UnitComboBox.Text, False)
        Dim i As Integer
        For i = 1 To 6
            Dim tempCheckBox As CheckBox = CType(Me.Controls.Find("Mkr" & i & "DeltaCheckBox", True)(0), CheckBox)
            If tempCheckBox.Checked = True Then ChangeMarkerSpanCenter(i)
        Next
        Return Nothing
    End Function

    Private Sub ScaleComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScaleComboBox.SelectedIndexChanged
        ScaleChange()
        If RecordFlag = True Then RecordRunChangeFlag = True

    End Sub

    ''' <summary>
    ''' The scale combo box text is sent unchanged as the per-division value.
    ''' </summary>
    Public Function ScaleChange()
        SendCommand(":DISP:TRAC:Y:PDIV " & ScaleComboBox.Text, False)
        Return Nothing
    End Function

    Private Sub UnitComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnitComboBox.SelectedIndexChanged
        UnitChange(sender)
        If RecordFlag = True Then RecordRunChangeFlag = True
    End Sub

    ''' <summary>
    ''' Sends the newly chosen unit and runs CheckAmp on AmpTextBox. When connected, it reads the
    ''' reference level back and updates AmpTextBox if the value differs. RefLevel is only
    ''' reassigned inside that branch, so it is unchanged when the values already agree or when
    ''' there is no connection.
    ''' </summary>
    Public Function UnitChange(ByVal sender As Object)
        Select Case sender.Text
            Case "dBm"
                SendCommand(":UNIT:POW DBM", False)
            Case "dBmV"
                SendCommand(":UNIT:POW dBmV", False)
            Case "dBuV"
                SendCommand(":UNIT:POW dBuV", False)
            Case "Watts"
                SendCommand(":UNIT:POW W", False)
            Case "Volts"
                SendCommand(":UNIT:POW V", False)

        End Select


        CheckAmp(AmpTextBox)


        If ConnectFlag = True Then
            Dim tempstring As String
            Dim tempvalue As Double
            tempstring = SendCommand(":DISP:TRAC:Y:RLEV?", True)
            tempvalue = Double.Parse(tempstring, Globalization.NumberStyles.Float)
            If tempvalue <> AmpTextBox.Text Then
                ' Watts values go through WattsValueToString so that small powers are shown
                ' without exponent notation.
                If sender.Text = "Watts" Then

                    AmpTextBox.Text = WattsValueToString(tempvalue)

                Else
                    AmpTextBox.Text = tempvalue
                End If
                ' RefLevel is parsed from the box text, so it holds the value as it is displayed.
                RefLevel = Double.Parse(AmpTextBox.Text, Globalization.NumberStyles.Float)
            End If

        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Values below 0.0001 would come out of Double.ToString in exponent form such as "5E-05". They
    ''' are formatted with 15 fixed decimals instead, and the trailing zeros are trimmed. For
    ''' example, 0.00002 gives "0.000020000000000", which trims to "0.00002", and 0 trims down to
    ''' "0" because the bare "." is removed too.
    ''' </summary>
    Public Function WattsValueToString(ByVal tempvalue As Double) As String
        If tempvalue < 0.0001 Then
            Dim tempstring As String = tempvalue.ToString("F15")
            Dim tempint As Integer = tempstring.Length
            ' Each pass removes one character and tempint drops by one, so tempint - 1 always
            ' indexes the current last character. The loop stops at the first non-zero digit or
            ' just after removing the ".".
            For tempint = tempint To 0 Step -1
                If tempstring(tempint - 1) = "0" Then
                    tempstring = Mid(tempstring, 1, tempstring.Length - 1)
                ElseIf tempstring(tempint - 1) = "." Then
                    tempstring = Mid(tempstring, 1, tempstring.Length - 1)
                    Exit For
                Else
                    Exit For
                End If
            Next
            Return tempstring
        Else
            Return tempvalue.ToString
        End If
    End Function

    ''' <summary>
    ''' On each tick the label is stamped with the current date and time, and the form is repainted.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        DateLabel.Text = "Data: " & Now
        Refresh()
    End Sub

    ''' <summary>
    ''' Closes the record file only while RecordFlag is still True. That is why RecordFlag is
    ''' cleared only after the Close call. The handler then stops Timer1, RecordTimer and Timer4 and
    ''' unlocks the recording, limit-line and interval group boxes.
    ''' </summary>
    Private Sub StopToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopToolStripButton.Click

        MainForm.MenuStrip1.Focus()
        RecordRunChangeFlag = False
        If RecordFlag = True Then RecordFile.Close()
        Timer1.Enabled = False
        RunToolStripButton.Enabled = True
        StopToolStripButton.Enabled = False
        RecordingGroupBox.Enabled = True
        LimitLineGroupBox.Enabled = True
        RecordingIntervalGroupBox.Enabled = True
        RecordFlag = False
        RecordTimer.Enabled = False
        Timer4.Enabled = False
        CapturingGroupBox.Visible = False
        CapturingGroupBox.Refresh()
        ' The record, picture and Setting All Parameter buttons come back only with a live connection;
        ' without one they keep their current state.
        If ConnectFlag = True Then
            RecordToolStripButton.Enabled = True
            PictureToolStripButton.Enabled = True
            SettingAllParameterToolStripButton.Enabled = True
        End If
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        MainForm.MenuStrip1.Focus()
        SaveBitMap()
    End Sub

    ''' <summary>
    ''' Renders Panel1 into a bitmap that is SplitterDistance - 1 wide and the form height minus 40
    ''' tall. SaveTypeForm is shown to choose a plain or toner image, and then the file dialog. The
    ''' bitmap is disposed whether or not anything is saved.
    ''' </summary>
    Public Function SaveBitMap()
        Dim bm As New Bitmap(SplitContainer1.SplitterDistance - 1, Me.Height - 40)
        SplitContainer1.Panel1.DrawToBitmap(bm, New Rectangle(0, 0, SplitContainer1.SplitterDistance - 1, Me.Height - 40))
        ' Mono's DrawToBitmap draws no child controls; the trace picture is added at its place.
        TracePictureBox.DrawToBitmap(bm, TracePictureBox.Bounds)
        Dim gp As Graphics
        gp = Graphics.FromImage(bm)
        Me.Refresh()
        SaveTypeForm.ShowDialog()
        If ImageSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If ImageSaveFileDialog.FileName <> "" Then
                If SaveTypeForm.SaveTonerRadioButton.Checked = True Then
                    ' The loop variable named height walks x from 0 to Width - 1, and the one
                    ' named width walks y, matching the GetPixel(x, y) order.
                    For height As Integer = 0 To bm.Width - 1
                        For width As Integer = 0 To bm.Height - 1
                            Dim tempcolor As Color = bm.GetPixel(height, width)

                            ' Each RGB channel is inverted, so white becomes black and black
                            ' becomes white. FromArgb with three arguments gives full alpha.
                            Dim newcolor As Color = Color.FromArgb(255 - tempcolor.R, 255 - tempcolor.G, 255 - tempcolor.B)
                            bm.SetPixel(height, width, newcolor)
                        Next
                    Next
                    For height As Integer = 0 To bm.Width - 1
                        For width As Integer = 0 To bm.Height - 1
                            Dim tempcolor As Color = bm.GetPixel(height, width)
                            Dim newcolor As Color
                            ' After inversion, only pixels exactly equal to 181,171,169 are set to
                            ' white. These were 74,84,86 before inversion.
                            If tempcolor.R = 181 AndAlso tempcolor.G = 171 AndAlso tempcolor.B = 169 Then
                                newcolor = Color.FromArgb(255, 255, 255)
                            Else
                                newcolor = tempcolor
                            End If
                            bm.SetPixel(height, width, newcolor)
                        Next
                    Next
                End If
                ' PNG encoding is used whatever extension the chosen file name has.
                bm.Save(ImageSaveFileDialog.FileName, System.Drawing.Imaging.ImageFormat.Png)
            End If
        End If
        gp.Dispose()
        bm.Dispose()
        Return Nothing
    End Function

    Private Sub SaveSettingToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingToolStripButton.Click
        MainForm.MenuStrip1.Focus()
        SaveSetting()
    End Sub

    ''' <summary>
    ''' Writes one "Key:value" line per setting in a fixed order, overwriting the chosen file. Combo
    ''' boxes are stored as SelectedIndex, which is -1 when nothing is selected, and text boxes are
    ''' stored as their raw text. Check boxes and radio buttons are stored as True or False.
    ''' </summary>
    Public Function SaveSetting()
        If SettingSaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            If SettingSaveFileDialog.FileName <> "" Then
                Dim tempwrite As System.IO.StreamWriter
                ' False means overwrite rather than append. With ASCII encoding, non-ASCII
                ' characters are written as "?".
                tempwrite = My.Computer.FileSystem.OpenTextFileWriter(SettingSaveFileDialog.FileName, False, System.Text.Encoding.ASCII)
                tempwrite.WriteLine("Start:" & StartFreqTextBox.Text)
                tempwrite.WriteLine("Stop:" & StopFreqTextBox.Text)
                tempwrite.WriteLine("Center:" & CenterFreqTextBox.Text)
                tempwrite.WriteLine("Span:" & SpanTextBox.Text)
                tempwrite.WriteLine("Amp:" & AmpTextBox.Text)
                tempwrite.WriteLine("Unit:" & UnitComboBox.SelectedIndex)
                tempwrite.WriteLine("Scale:" & ScaleComboBox.SelectedIndex)
                If SweepAutoRadioButton.Checked = True Then
                    tempwrite.WriteLine("SweepAuto:True")
                Else
                    tempwrite.WriteLine("SweepAuto:False")
                End If
                tempwrite.WriteLine("SweepTime:" & SweepManTextBox.Text)
                tempwrite.WriteLine("RBW:" & RBWComboBox.SelectedIndex)
                tempwrite.WriteLine("VBW:" & VBWComboBox.SelectedIndex)
                If AvgOFFRadioButton.Checked = True Then
                    tempwrite.WriteLine("Avg:False")
                Else
                    tempwrite.WriteLine("Avg:True")

                End If
                tempwrite.WriteLine("AvgValue:" & AvgONValueTextBox.Text)
                tempwrite.WriteLine("AvgType:" & AvgTypeComboBox.SelectedIndex)
                If PeakThresholdCheckBox.Checked = True Then
                    tempwrite.WriteLine("PeakThreshold:True")
                Else
                    tempwrite.WriteLine("PeakThreshold:False")
                End If
                tempwrite.WriteLine("PeakThresholdValue:" & PeakThresholdTextBox.Text)
                tempwrite.WriteLine("PeakExcursionValue:" & PeakExcursionTextBox.Text)
                If PeakTrackCheckBox.Checked = True Then
                    tempwrite.WriteLine("PeakTrack:True")
                Else
                    tempwrite.WriteLine("PeakTrack:False")
                End If
                Dim i As Integer
                ' For each of traces 1 to 4, the first checked mode radio button in the ElseIf
                ' chain decides the mode line. If none is checked, no mode line is written for
                ' that trace, but the detector line always is.
                For i = 1 To 4
                    Dim tempRadioButton As RadioButton = CType(Me.Controls.Find("Tra" & i & "CWRadioButton", True)(0), RadioButton)
                    Dim tempRadioButton2 As RadioButton = CType(Me.Controls.Find("Tra" & i & "MaxRadioButton", True)(0), RadioButton)
                    Dim tempRadioButton3 As RadioButton = CType(Me.Controls.Find("Tra" & i & "MinRadioButton", True)(0), RadioButton)
                    Dim tempRadioButton4 As RadioButton = CType(Me.Controls.Find("Tra" & i & "ViewRadioButton", True)(0), RadioButton)
                    Dim tempRadioButton5 As RadioButton = CType(Me.Controls.Find("Tra" & i & "BlankRadioButton", True)(0), RadioButton)
                    Dim tempComboBox As ComboBox = CType(Me.Controls.Find("Trace" & i & "DetComboBox", True)(0), ComboBox)
                    If tempRadioButton.Checked = True Then
                        tempwrite.WriteLine("Tra" & i & ":Clear & Write")
                    ElseIf tempRadioButton2.Checked = True Then
                        tempwrite.WriteLine("Tra" & i & ":Max Hold")
                    ElseIf tempRadioButton3.Checked = True Then
                        tempwrite.WriteLine("Tra" & i & ":Min Hold")
                    ElseIf tempRadioButton4.Checked = True Then
                        tempwrite.WriteLine("Tra" & i & ":View")
                    ElseIf tempRadioButton5.Checked = True Then
                        tempwrite.WriteLine("Tra" & i & ":Blank")
                    End If

                    tempwrite.WriteLine("Tra" & i & "Det:" & tempComboBox.SelectedIndex)
                Next
                Dim k As Integer
                ' Each of markers 1 to 6 writes seven lines: normal state and value, delta state
                ' and value, span, center, and the trace index from its combo box.
                For k = 1 To 6
                    Dim tempCheckBox As CheckBox = CType(Me.Controls.Find("Mkr" & k & "NorCheckBox", True)(0), CheckBox)
                    Dim tempCheckBox2 As CheckBox = CType(Me.Controls.Find("Mkr" & k & "DeltaCheckBox", True)(0), CheckBox)
                    Dim tempComboBox As ComboBox = CType(Me.Controls.Find("Mkr" & k & "TacComboBox", True)(0), ComboBox)
                    If tempCheckBox.Checked = True Then
                        tempwrite.WriteLine("Mkr" & k & "Nor:True")
                    Else
                        tempwrite.WriteLine("Mkr" & k & "Nor:False")
                    End If
                    tempwrite.WriteLine("Mkr" & k & "NorValue:" & Me.Controls.Find("Mkr" & k & "NorTextBox", True)(0).Text)
                    If tempCheckBox2.Checked = True Then
                        tempwrite.WriteLine("DeltaMkr" & k & "Nor:True")
                    Else
                        tempwrite.WriteLine("DeltaMkr" & k & "Nor:False")
                    End If
                    tempwrite.WriteLine("DeltaMkr" & k & "Value:" & Me.Controls.Find("Mkr" & k & "DeltaTextBox", True)(0).Text)
                    tempwrite.WriteLine("Mkr" & k & "Sapn:" & Me.Controls.Find("Mkr" & k & "SpanTextBox", True)(0).Text)
                    tempwrite.WriteLine("Mkr" & k & "Center:" & Me.Controls.Find("Mkr" & k & "CenterTextBox", True)(0).Text)
                    tempwrite.WriteLine("Mkr" & k & "ToTra:" & tempComboBox.SelectedIndex)

                Next
                ' NumericUpDown.Value is Decimal and is joined with default formatting. For
                ' example, one day, zero hours, 30 minutes and zero seconds give "Store:1:0:30:0".
                tempwrite.WriteLine("Store:" & LenDayNumericUpDown.Value & ":" & LenHourNumericUpDown.Value & ":" & LenMinuteNumericUpDown.Value & ":" & LenSecondNumericUpDown.Value)
                tempwrite.WriteLine("Record:" & IntervalMinuteNumericUpDown.Value & ":" & IntervalSecondNumericUpDown.Value)
                tempwrite.Close()
            End If
        End If
        Return Nothing
    End Function

    Private Sub RestoreSettingsToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreSettingsToolStripButton.Click
        MainForm.MenuStrip1.Focus()
        RestoreSetting()
    End Sub

End Class
