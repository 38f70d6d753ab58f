' Handles the form's limit alarm, channel power readout, Enter-key entry in the setting text
' boxes, connection-type choice and the "set all parameters" toolbar action. Trace data arrives as
' TraValue(trace - 1, column), with 601 columns (0 to 600) per trace. Its rows line up with
' TraStat and with the Tra1 to Tra4 control names looked up by Controls.Find. Text boxes that are
' left empty or half-typed get TextLastString back before their change routine runs. Frequency and
' sweep edits raise RecordRunChangeFlag while RecordFlag is set, and
' SettingAllParameterToolStripButton_Click clears that flag before it pushes and reads all
' parameters.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Imaging

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Taken off an interval picture box's X to get a TraValue column. For example, a box at X =
    ''' 110 marks column 100.
    ''' </summary>
    Private Const MAIN_SHIFT_X As Integer = 10


    ''' <summary>
    ''' Returns True and mails a screenshot only when some point of the selected limit trace lies
    ''' strictly above the value in LimitTextBox. A point equal to the limit does not count. When
    ''' the combo box is empty it returns False without reading LimitTextBox.
    ''' </summary>
    Public Function SendEmailTempBitmap(ByVal TraValue(,) As Double) As Boolean
        Dim TempBitMap As New Bitmap(SplitContainer1.SplitterDistance - 1, Me.Height - 40)
        SendEmailTempBitmap = False

        If LimitTraceSelectComboBox.Text <> "" Then
            ' "Trace3" splits into {"", "3"}, so element 1 holds the trace number and is converted
            ' to Integer implicitly. Traces 1 to 4 are rows 0 to 3 of TraValue.
            Dim tempStrr() As String = Split(LimitTraceSelectComboBox.Text, "Trace")
            Dim LimitTraceNumber As Integer = tempStrr(1)
            ' The text is parsed in the current culture. NumberStyles.Float accepts a sign, a
            ' decimal point, an exponent and surrounding spaces, and any other text makes Parse
            ' throw.
            Dim LimitValue As Double = Double.Parse(LimitTextBox.Text, System.Globalization.NumberStyles.Float)
            ' The scan covers all 601 columns and stops at the first column above the limit.
            For pi = 0 To 600
                If TraValue(LimitTraceNumber - 1, pi) > LimitValue Then
                    SendEmailTempBitmap = True
                    Exit For
                End If
            Next
        End If
        If SendEmailTempBitmap = True Then
            SplitContainer1.Panel1.DrawToBitmap(TempBitMap, New Rectangle(0, 0, SplitContainer1.SplitterDistance - 1, Me.Height - 40))
            ' Mono's DrawToBitmap draws no child controls; the trace picture is added at its place.
            TracePictureBox.DrawToBitmap(TempBitMap, TracePictureBox.Bounds)
            ' The picture is written to the current directory before SendEmail is called.
            TempBitMap.Save(IO.Path.Combine(CurDir(), "Picture.png"), System.Drawing.Imaging.ImageFormat.Png)
            SettingEmailForm.SendEmail()
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Rebuilds the limit-trace list so it holds only traces whose blank radio button is unchecked,
    ''' then keeps the old choice if that trace is still listed. Nothing happens when the combo box
    ''' is empty. The function always returns Nothing.
    ''' </summary>
    Public Function ChcekLimitTrace()
        If LimitTraceSelectComboBox.Text <> "" Then
            Dim previousSelection As String = LimitTraceSelectComboBox.Text
            Dim CheckCombo() As String = Split(LimitTraceSelectComboBox.Text, "Trace")
            ' The blank radio button of the chosen trace is found before the list is rebuilt.
            ' Controls.Find searches child controls too, and (0) takes the first match, so a
            ' missing control throws.
            Dim selectedBlankRadio As RadioButton = Me.Controls.Find("Tra" & CheckCombo(1) & "BlankRadioButton", True)(0)
            LimitTraceSelectComboBox.Items.Clear()
            For i = 1 To 4
                Dim blankRadio As RadioButton = Me.Controls.Find("Tra" & i & "BlankRadioButton", True)(0)

                ' For example, with only Tra2BlankRadioButton checked, the list becomes Trace1,
                ' Trace3, Trace4.
                If blankRadio.Checked = False Then LimitTraceSelectComboBox.Items.Add("Trace" & i)
            Next i
            If selectedBlankRadio.Checked = True Then
                ' If the chosen trace is now blank, the first listed trace is picked instead. If
                ' all four traces are blank, the list stays empty and nothing is selected.
                If LimitTraceSelectComboBox.Items.Count <> 0 Then LimitTraceSelectComboBox.SelectedIndex = 0
            Else

                ' Sets each index in turn until the combo text equals the saved choice again.
                For i = 0 To LimitTraceSelectComboBox.Items.Count
                    LimitTraceSelectComboBox.SelectedIndex = i
                    If previousSelection = LimitTraceSelectComboBox.Text Then Exit For

                Next i


            End If
        End If


        Return Nothing
    End Function
    ''' <summary>
    ''' Shows the two interval edge markers and the pink band only while channel power is on. The
    ''' same check box gates ChannelPowerCalValue.
    ''' </summary>
    Private Sub ChannelPower_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChannelPowerCheckBox.CheckedChanged
        If ChannelPowerCheckBox.Checked = True Then
            IntervalX1PictureBox.Visible = True
            IntervalX2PictureBox.Visible = True
            IntervalPinkPictureBox.Visible = True
        Else
            IntervalX1PictureBox.Visible = False
            IntervalX2PictureBox.Visible = False
            IntervalPinkPictureBox.Visible = False

        End If
    End Sub
    ''' <summary>
    ''' For each trace 1 to 4, fills its bandwidth and power labels from the columns between the two
    ''' interval markers. Blank traces, and ranges with no nonzero sample, show "--". The function
    ''' always returns Nothing.
    ''' </summary>
    Public Function ChannelPowerCalValue(ByVal TraValue(,) As Double, ByVal unitss As String)
        Dim IsInteger As Boolean = False
        Dim IntervelSum As Double = 0

        If ChannelPowerCheckBox.Checked = True Then
            Dim pii As Integer
            Dim Xstart As Integer
            Dim Xend As Integer
            ' TraStat and TraValue both take the trace number minus 1 as their row.
            For pii = 1 To 4
                Dim ChannelPower As Double = 0

                If TraStat(pii - 1, 0) = BLANK Then
                    Me.Controls.Find("ChannelBWTr" & pii & "Label", True)(0).Text = "--"
                    Me.Controls.Find("ChPowerLabelTr" & pii & "Label", True)(0).Text = "--"
                Else
                    ' Orders the edges so Xstart is at most Xend, whichever marker is on the left.
                    ' For example, X1 at 310 and X2 at 110 give Xstart 100 and Xend 300.
                    If IntervalX1PictureBox.Location.X > IntervalX2PictureBox.Location.X Then
                        Xstart = IntervalX2PictureBox.Location.X - MAIN_SHIFT_X
                        Xend = IntervalX1PictureBox.Location.X - MAIN_SHIFT_X
                    Else
                        Xstart = IntervalX1PictureBox.Location.X - MAIN_SHIFT_X
                        Xend = IntervalX2PictureBox.Location.X - MAIN_SHIFT_X
                    End If
                    ' Clamps the range to the 0 to 600 columns of TraValue.
                    If Xstart < 0 Then Xstart = 0
                    If Xend > 600 Then Xend = 600
                    For pi = Xstart To Xend
                        If TraValue(pii - 1, pi) <> 0 Then
                            IsInteger = True
                            Exit For
                        End If
                    Next pi
                    If IsInteger = False Then
                        Me.Controls.Find("ChannelBWTr" & pii & "Label", True)(0).Text = "--"
                        Me.Controls.Find("ChPowerLabelTr" & pii & "Label", True)(0).Text = "--"  'ChPowerLabelTr1Label
                    Else
                        For pi = Xstart To Xend
                            ' Each sample is taken from dB to linear power as 10^(v/10) and
                            ' summed. For example, -30 adds 0.001.
                            ChannelPower = ChannelPower + (10 ^ (TraValue(pii - 1, pi) / 10))
                        Next
                        ' The bandwidth is the span per column times the number of columns, both
                        ' edges included. For example, a span of 601000 over columns 100 to 300
                        ' (201 columns) gives 201000. Fix then drops the fraction for the label.
                        IntervelSum = FreqSpanValue / 601 * (Xend - Xstart + 1)
                        Me.Controls.Find("ChannelBWTr" & pii & "Label", True)(0).Text = FreqUnitChange(Fix(IntervelSum))
                        ' Power is 10*log10(bandwidth × mean linear sample / (RBWValue × 1.1)),
                        ' where the mean is the sum divided by the column count. Fix(x × 1000000)
                        ' / 1000000 cuts the result toward zero at six decimals, so -23.4567891
                        ' becomes -23.456789.
                        Me.Controls.Find("ChPowerLabelTr" & pii & "Label", True)(0).Text = AmpUnitChang(Fix(10 * Math.Log10(IntervelSum * ChannelPower / (Xend - Xstart + 1) / (RBWValue * 1.1)) * 1000000) / 1000000, unitss)
                    End If
                End If
            Next pii
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' The timer switches itself off on its first tick, so it fires once each time it is enabled.
    ''' </summary>
    Private Sub SendEMailTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendEMailTimer.Tick
        SendEMailTimer.Enabled = False
    End Sub
    ''' <summary>
    ''' A minus sign is let through at any position and any number of times. Only the dot is limited
    ''' to one per box.
    ''' </summary>
    Private Sub AmpTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AmpTextBox.KeyPress
        'stop amplitude typing illegal char(user only allow to type in char "1""2"..."9""0""-""." 
        If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse e.KeyChar = "-" OrElse (sender.text.IndexOf(".") = -1 AndAlso e.KeyChar = ".") Then
            e.Handled = False
        Else
            e.Handled = True
        End If
      
    End Sub
    ''' <summary>
    ''' One handler serves three text boxes: CheckAmp checks the value of each, and only the Ref
    ''' Level box sends the reference level. The other two send their own setting on Leave.
    ''' </summary>
    Private Sub AmpTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AmpTextBox.KeyUp, PeakThresholdTextBox.KeyUp, LimitTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then

            ' CheckAmp then receives the restored text rather than the incomplete entry.
            If sender.Text = "" OrElse sender.Text = "-" OrElse sender.Text = "0." OrElse sender.Text = "-0." Then
                'if user only typ "-" and then press button enter , textbox.text will be re assign last value which is stored by kep_press
                sender.text = TextLastString
            End If
            CheckAmp(sender)
            If sender Is AmpTextBox Then AmpChange(sender)
        End If
    End Sub
    ''' <summary>
    ''' On Enter, empty text or "0." is replaced by TextLastString before CenterFreqChange runs. The
    ''' Then branch is empty on purpose, so only the Else branch acts.
    ''' </summary>
    Private Sub CenterFreqTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CenterFreqTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            If sender.text <> "" AndAlso sender.Text <> "0." Then
            Else
                'if user only type"" and then press button enter , textbox.text will be re assign last value which is stored by kep_press
                sender.text = TextLastString
            End If
            CenterFreqChange(sender)

            ' The change is flagged only while recording. SettingAllParameterToolStripButton_Click
            ' clears the flag again.
            If RecordFlag = True Then
                RecordRunChangeFlag = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Works the same way as the center frequency handler, but passes the box to SpanFreqChange.
    ''' </summary>
    Private Sub SpanTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SpanTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then

            If sender.text <> "" AndAlso sender.Text <> "0." Then
            Else
                'if user only type"" and then press button enter , textbox.text will be re assign last value which is stored by kep_press
                sender.text = TextLastString
            End If
            SpanFreqChange(sender)
            If RecordFlag = True Then
                RecordRunChangeFlag = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Works the same way as the center frequency handler, but passes the box to StartFreqChange.
    ''' </summary>
    Private Sub StartFreqTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StartFreqTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then

            If sender.text <> "" AndAlso sender.Text <> "0." Then
            Else
                'if user only type"" and then press button enter , textbox.text will be re assign last value which is stored by kep_press
                sender.text = TextLastString
            End If
            StartFreqChange(sender)
            If RecordFlag = True Then
                RecordRunChangeFlag = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Works the same way as the center frequency handler, but passes the box to StopFreqChange.
    ''' </summary>
    Private Sub StopFreqTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StopFreqTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            If sender.text <> "" AndAlso sender.Text <> "0." Then
            Else
                'if user only type"" and then press button enter , textbox.text will be re assign last value which is stored by kep_press
                sender.text = TextLastString
            End If
            StopFreqChange(sender)
            If RecordFlag = True Then
                RecordRunChangeFlag = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Works the same way as the other frequency handlers, but ManSweepTimeSet is called without
    ''' the text box.
    ''' </summary>
    Private Sub SweepManTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SweepManTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            If sender.text <> "" AndAlso sender.Text <> "0." Then
            Else
                'if user only type"" and then press button enter , textbox.text will be re assign last value which is stored by kep_press
                sender.text = TextLastString
            End If

            ManSweepTimeSet()
            If RecordFlag = True Then
                RecordRunChangeFlag = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only empty text is restored here, so "0." reaches AvgValueChange unchanged.
    ''' </summary>
    Private Sub AvgONValueTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AvgONValueTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            If sender.text = "" Then
                sender.text = TextLastString
            End If
            AvgValueChange(sender)
        End If
    End Sub
    ''' <summary>
    ''' As with the average box, only empty text is replaced before PeakExcursionTextBoxSet runs.
    ''' </summary>
    Private Sub PeakExcursionTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PeakExcursionTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            If sender.text = "" Then
                sender.text = TextLastString
            End If
            PeakExcursionTextBoxSet(sender)
        End If
    End Sub
    ''' <summary>
    ''' Restores empty text or "0." before MkrNorTextBoxSetting. Unlike the frequency boxes, it
    ''' raises no record flag.
    ''' </summary>
    Private Sub Mkr1NorTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Mkr1NorTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            If sender.text <> "" AndAlso sender.Text <> "0." Then
            Else
                'if user only type"" and then press button enter , textbox.text will be re assign last value which is stored by kep_press
                sender.text = TextLastString
            End If


            MkrNorTextBoxSetting(sender)

        End If

    End Sub
    Private Sub Mkr1DeltaTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Mkr1DeltaTextBox.KeyUp


        If e.KeyCode = Keys.Enter Then
            ' The delta marker also takes negative values, so a lone "-" and "-0." are restored as
            ' well.
            If sender.text = "" OrElse sender.text = "-" OrElse sender.Text = "0." OrElse sender.Text = "-0." Then
                sender.text = TextLastString
            End If


            MkrDeltaTextBoxSetting(sender)
        End If


    End Sub
   
    ''' <summary>
    ''' Each branch acts only when its own button has just become checked, so the event raised by a
    ''' button being unchecked does nothing. Setting WirelessRadioButton.Checked = False raises this
    ''' handler again, but that call has Checked False and falls through. Of the four wired types,
    ''' only COM enables BauRateComboBox.
    ''' </summary>
    Private Sub ConnectTypeRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCPIPRadioButton.CheckedChanged, GPIBRadioButton.CheckedChanged, USBRadioButton.CheckedChanged, ComPortRadioButton.CheckedChanged, WirelessRadioButton.CheckedChanged

        Select Case sender.name
            Case "ComPortRadioButton"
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
            ' Wireless turns the IP fields on and clears the other four buttons. It disables their
            ' combo boxes but leaves them visible.
            Case "WirelessRadioButton"
                If WirelessRadioButton.Checked = True Then
                    IP1TextBox.Enabled = True
                    IP2TextBox.Enabled = True
                    IP3TextBox.Enabled = True
                    IP4TextBox.Enabled = True
                    IPPoint1Label.Enabled = True
                    IPPoint2Label.Enabled = True
                    IPPoint3Label.Enabled = True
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

    Private Sub SweepManTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SweepManTextBox.TextChanged

    End Sub

    ''' <summary>
    ''' Handles SplitContainer1.Paint for the whole container, not Panel1, and does nothing.
    ''' </summary>
    Private Sub SplitContainer1_Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SplitContainer1.Paint

    End Sub

    Private Sub RefValueLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefValueLabel.Click

    End Sub

    ''' <summary>
    ''' Locks the toolbar and shows the capturing box, then runs SettingAllParameter followed by
    ''' ReadParameter, and only after both starts Timer1 and Timer4. The toolbar buttons are not
    ''' enabled again in this method.
    ''' </summary>
    Private Sub SettingAllParameterToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingAllParameterToolStripButton.Click
        MainForm.MenuStrip1.Focus()
        RecordRunChangeFlag = False
        ' The progress bar starts at its minimum of 1, and each PerformStep adds 1.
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
        ' Refresh repaints the form now, so the capturing box and disabled buttons appear before
        ' the blocking calls that follow.
        Me.Refresh()
        SettingAllParameter()
        ReadParameter()
        Timer1.Enabled = True
        Timer4.Enabled = True

    End Sub

End Class
