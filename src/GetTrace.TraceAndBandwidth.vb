' Event handlers for an instrument-control form cover four traces (mode radio buttons and detector
' combo boxes), RBW and VBW combo boxes, and the start and stop frequency text boxes. Each handler
' turns the control's state into a colon-separated command string and sends it through
' SendCommand, which also returns replies for query commands. The trace handlers get the trace
' digit 1–4 from the sender's control name and use it to find sibling controls by name. When
' RecordFlag is set, they update status images and the shared TraStat table, which is indexed by
' trace row 0–3. Changes made while recording set RecordRunChangeFlag.
Imports System.Globalization
Imports System.Math

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

#Region "Trace"
    ''' <summary>
    ''' Shared by the four View radio buttons; ChcekLimitTrace runs after every change, whether or
    ''' not a command was sent.
    ''' </summary>
    Private Sub TrcViewRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tra1ViewRadioButton.CheckedChanged, Tra2ViewRadioButton.CheckedChanged, Tra4ViewRadioButton.CheckedChanged, Tra3ViewRadioButton.CheckedChanged
        Dim TS As String
        Dim ComRet As Boolean
        Dim TracePictureBox As PictureBox
        ' The trace digit is the 4th character of the control name, so "Tra3ViewRadioButton" gives
        ' "3". TS stays a String, and the later "TS = 1" and "TS - 1" rely on implicit numeric
        ' conversion, so trace 3 maps to TraStat row 2.
        TS = Mid(sender.name, 4, 1)
        If ConnectFlag = True Then
            ' Controls.Find searches all nested containers, and taking element (0) assumes a
            ' status picture box with this exact name exists.
            TracePictureBox = CType(Me.Controls.Find("Tra" & TS & "StatPictureBox", True)(0), PictureBox)
            ' CheckedChanged fires both for the button being cleared and for the one being set, so
            ' only the newly checked button sends a command.
            If sender.checked = True Then
                SendCommand(":DISP:TRAC" & TS & ":MODE VIEW", False, ComRet)
                If RecordFlag = True Then
                    If TS = 1 Then
                        TracePictureBox.Image = My.Resources.tr_AVIEW
                    ElseIf TS = 2 Then
                        TracePictureBox.Image = My.Resources.tr_BVIEW
                    ElseIf TS = 3 Then
                        TracePictureBox.Image = My.Resources.tr_CVIEW
                    Else
                        TracePictureBox.Image = My.Resources.tr_DVIEW
                    End If
                    ' Column 0 of TraStat holds each trace's display mode, and column 1 holds its
                    ' detector.
                    TraStat(TS - 1, 0) = VIEW
                End If
            Else

            End If
        End If
        Call ChcekLimitTrace()
    End Sub

    ''' <summary>
    ''' Same flow as the View handler, but one blank image serves all four traces.
    ''' </summary>
    Private Sub TrcBlankRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tra1BlankRadioButton.CheckedChanged, Tra2BlankRadioButton.CheckedChanged, Tra4BlankRadioButton.CheckedChanged, Tra3BlankRadioButton.CheckedChanged
        Dim TS As String
        Dim ComRet As Boolean
        Dim TracePictureBox As PictureBox
        TS = Mid(sender.name, 4, 1)
        If ConnectFlag = True Then
            TracePictureBox = CType(Me.Controls.Find("Tra" & TS & "StatPictureBox", True)(0), PictureBox)
            If sender.checked = True Then
                SendCommand(":DISP:TRAC" & TS & ":MODE BLANK", False, ComRet)
                If RecordFlag = True Then
                    TracePictureBox.Image = My.Resources.tr_BLANK
                    TraStat(TS - 1, 0) = BLANK
                End If
            Else

            End If
        End If
        Call ChcekLimitTrace()
    End Sub
    ''' <summary>
    ''' Re-sends the trace's current mode and then the chosen detector; when recording, it reads the
    ''' detector back and shows it.
    ''' </summary>
    Private Sub TraceDetComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trace1DetComboBox.SelectedIndexChanged, Trace2DetComboBox.SelectedIndexChanged, Trace4DetComboBox.SelectedIndexChanged, Trace3DetComboBox.SelectedIndexChanged
        Dim TS As String
        Dim ComRet As Boolean
        Dim TraceCWRadioButton As RadioButton
        Dim TraceMaxRadioButton As RadioButton
        Dim TraceMinRadioButton As RadioButton
        Dim TraceViewRadioButton As RadioButton
        Dim TraceBlankRadioButton As RadioButton
        Dim TracePictureBox As PictureBox
        Dim TraceModePictureBox As PictureBox
        Dim RetValue As String
        ' The digit sits at position 6 here because these names begin with "Trace", as in
        ' "Trace2DetComboBox" giving "2".
        TS = Mid(sender.name, 6, 1)
        If ConnectFlag = True Then
            TraceCWRadioButton = CType(Me.Controls.Find("Tra" & TS & "CWRadioButton", True)(0), RadioButton)
            TraceMaxRadioButton = CType(Me.Controls.Find("Tra" & TS & "MaxRadioButton", True)(0), RadioButton)
            TraceMinRadioButton = CType(Me.Controls.Find("Tra" & TS & "MinRadioButton", True)(0), RadioButton)
            TraceViewRadioButton = CType(Me.Controls.Find("Tra" & TS & "ViewRadioButton", True)(0), RadioButton)
            TraceBlankRadioButton = CType(Me.Controls.Find("Tra" & TS & "BlankRadioButton", True)(0), RadioButton)
            ' The detector icon box is named "Trace#PictureBox", while the mode icon box found
            ' next uses the "Tra#StatPictureBox" pattern.
            TracePictureBox = CType(Me.Controls.Find("Trace" & TS & "PictureBox", True)(0), PictureBox)
            TraceModePictureBox = CType(Me.Controls.Find("Tra" & TS & "StatPictureBox", True)(0), PictureBox)
            ' The detector commands below carry no trace number, so the mode command naming trace
            ' TS is always sent ahead of them. With no mode button checked, nothing is sent here.
            If TraceCWRadioButton.Checked = True Then
                SendCommand(":DISP:TRAC" & TS & ":MODE WRIT", False, ComRet)
            ElseIf TraceMaxRadioButton.Checked = True Then
                SendCommand(":DISP:TRAC" & TS & ":MODE MAXH", False, ComRet)
            ElseIf TraceMinRadioButton.Checked = True Then
                SendCommand(":DISP:TRAC" & TS & ":MODE MINH", False, ComRet)
            ElseIf TraceViewRadioButton.Checked = True Then
                SendCommand(":DISP:TRAC" & TS & ":MODE VIEW", False, ComRet)
            ElseIf TraceBlankRadioButton.Checked = True Then
                SendCommand(":DISP:TRAC" & TS & ":MODE BLANK", False, ComRet)
            End If
            ' Combo text maps to the detector keyword, and "RMS" sends AVER. Text not listed sends
            ' no detector command, but the read-back below still runs.
            Select Case sender.text
                Case "Auto"
                    SendCommand(":DET:AUTO ON", False, ComRet)
                Case "Normal"
                    SendCommand(":DET NORM", False, ComRet)
                Case "Positive"
                    SendCommand(":DET POS", False, ComRet)
                Case "Negative"
                    SendCommand(":DET NEG", False, ComRet)
                Case "Sample"
                    SendCommand(":DET SAMP", False, ComRet)
                Case "RMS"
                    SendCommand(":DET AVER", False, ComRet)
                Case "Quasi-Peak"
                    SendCommand(":DET QPE", False, ComRet)
                Case "EAVG"
                    SendCommand(":DET EAV", False, ComRet)
            End Select
            If RecordFlag = True Then
                ' A blanked trace gets the blank icon without querying the instrument, and its
                ' TraStat detector entry is left untouched.
                If TraceBlankRadioButton.Checked = True Then
                    TracePictureBox.Image = My.Resources.ICONBLANK
                Else

                    ' The reply is matched with its trailing line feed, for example "SAMPLE" &
                    ' vbLf. A reply that matches no case leaves the icon and TraStat unchanged.
                    RetValue = SendCommand(":DET?", True, ComRet)
                    Select Case RetValue
                        Case "NORMAL" & vbLf
                            If TS = 1 Then
                                TracePictureBox.Image = My.Resources.ICONA_NML
                            ElseIf TS = 2 Then
                                TracePictureBox.Image = My.Resources.ICONB_NML
                            ElseIf TS = 3 Then
                                TracePictureBox.Image = My.Resources.ICONC_NML
                            Else
                                TracePictureBox.Image = My.Resources.ICOND_NML
                            End If
                            TraStat(TS - 1, 1) = NORMAL
                        Case "POSITIVE" & vbLf
                            If TS = 1 Then
                                TracePictureBox.Image = My.Resources.ICONA_PKP
                            ElseIf TS = 2 Then
                                TracePictureBox.Image = My.Resources.ICONB_PKP
                            ElseIf TS = 3 Then
                                TracePictureBox.Image = My.Resources.ICONC_PKP
                            Else
                                TracePictureBox.Image = My.Resources.ICOND_PKP
                            End If
                            TraStat(TS - 1, 1) = POSITIVE
                        Case "NEGATIVE" & vbLf
                            If TS = 1 Then
                                TracePictureBox.Image = My.Resources.ICONA_PKN
                            ElseIf TS = 2 Then
                                TracePictureBox.Image = My.Resources.ICONB_PKN
                            ElseIf TS = 3 Then
                                TracePictureBox.Image = My.Resources.ICONC_PKN
                            Else
                                TracePictureBox.Image = My.Resources.ICOND_PKN
                            End If
                            TraStat(TS - 1, 1) = NEGATIVE
                        Case "SAMPLE" & vbLf
                            If TS = 1 Then
                                TracePictureBox.Image = My.Resources.ICONA_SMP
                            ElseIf TS = 2 Then
                                TracePictureBox.Image = My.Resources.ICONB_SMP
                            ElseIf TS = 3 Then
                                TracePictureBox.Image = My.Resources.ICONC_SMP
                            Else
                                TracePictureBox.Image = My.Resources.ICOND_SMP
                            End If
                            TraStat(TS - 1, 1) = SAMPLE
                        Case "AVERAGE" & vbLf
                            If TS = 1 Then
                                TracePictureBox.Image = My.Resources.ICONA_AVG
                            ElseIf TS = 2 Then
                                TracePictureBox.Image = My.Resources.ICONB_AVG
                            ElseIf TS = 3 Then
                                TracePictureBox.Image = My.Resources.ICONC_AVG
                            Else
                                TracePictureBox.Image = My.Resources.ICOND_AVG
                            End If
                            TraStat(TS - 1, 1) = AVERAGE
                        ' The instrument answers QUASI for the QPE detector set above.
                        Case "QUASI" & vbLf
                            If TS = 1 Then
                                TracePictureBox.Image = My.Resources.ICONA_QP
                            ElseIf TS = 2 Then
                                TracePictureBox.Image = My.Resources.ICONB_QP
                            ElseIf TS = 3 Then
                                TracePictureBox.Image = My.Resources.ICONC_QP
                            Else
                                TracePictureBox.Image = My.Resources.ICOND_QP
                            End If
                            TraStat(TS - 1, 1) = QUASI
                        ' Also reached after EAV is sent; the AVG1 icon set tells it apart from
                        ' plain AVERAGE.
                        Case "EAVERAGE" & vbLf
                            If TS = 1 Then
                                TracePictureBox.Image = My.Resources.ICONA_AVG1
                            ElseIf TS = 2 Then
                                TracePictureBox.Image = My.Resources.ICONB_AVG1
                            ElseIf TS = 3 Then
                                TracePictureBox.Image = My.Resources.ICONC_AVG1
                            Else
                                TracePictureBox.Image = My.Resources.ICOND_AVG1
                            End If
                            TraStat(TS - 1, 1) = EAVERAGE
                    End Select
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Any RBW change made while recording marks the recorded run as changed.
    ''' </summary>
    Private Sub RBWComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBWComboBox.SelectedIndexChanged
        Call RBWChangeSet(sender)
        If RecordFlag = True Then RecordRunChangeFlag = True
    End Sub
    ''' <summary>
    ''' Returns Nothing in every path; the real work is the commands it sends and any correction of
    ''' the combo selection.
    ''' </summary>
    Public Function RBWChangeSet(ByVal sender As System.Object)
        Dim ComRet As Boolean
        Dim RetValue As String
        Dim RBWFreq As Double
        Dim Item As Integer
        Try
            ' Auto sends only the auto command and skips the read-back check below.
            If sender.Text = "Auto" Then
                SendCommand(":BAND:AUTO ON", False, ComRet)
            Else
                Select Case sender.Text
                    ' Starred entries turn on the EMI filter at that bandwidth, and every other
                    ' entry turns the filter off and sends the text itself as the bandwidth.
                    Case "120kHz*"
                        SendCommand(":EMIF:STAT ON", False, ComRet)
                        SendCommand(":EMIF:BAND 120kHz", False, ComRet)
                    Case "9kHz*"
                        SendCommand(":EMIF:STAT ON", False, ComRet)
                        SendCommand(":EMIF:BAND 9kHz", False, ComRet)
                    Case "200Hz*"
                        SendCommand(":EMIF:STAT ON", False, ComRet)
                        SendCommand(":EMIF:BAND 200Hz", False, ComRet)
                    Case Else
                        SendCommand(":EMIF:STAT OFF", False, ComRet)
                        SendCommand(":BAND " & sender.Text, False, ComRet)
                End Select
                If ConnectFlag = True Then
                    ' The read-back only happens when connected; offline, the selection is
                    ' accepted as is.
                    RetValue = SendCommand(":BAND?", True, ComRet)
                    ' NumberStyles.Float accepts exponent replies, and parsing uses the invariant
                    ' culture. A reply that cannot be parsed goes to the Catch below.
                    RBWFreq = Double.Parse(RetValue, NumberStyles.Float, CultureInfo.InvariantCulture)
                    ' The reply in hertz becomes combo-style text, so 120000 gives "120kHz" and
                    ' 3000000 gives "3MHz".
                    RetValue = FreqUnitChange(RBWFreq)
                    If RetValue <> sender.text Then
                        ' A starred entry counts as accepted when the instrument reports the same
                        ' bandwidth without the star, so these three empty branches skip the
                        ' correction.
                        If (sender.Text = "120kHz*" AndAlso RetValue = "120kHz") Then
                        ElseIf (sender.Text = "9kHz*" AndAlso RetValue = "9kHz") Then
                        ElseIf (sender.Text = "200Hz*" AndAlso RetValue = "200Hz") Then
                        Else
                            ' Looks for the bandwidth the instrument really applied among indices
                            ' 1 through 57. Setting SelectedIndex raises SelectedIndexChanged
                            ' again, which re-sends that matching value. If nothing matches, the
                            ' combo keeps the rejected text and no warning appears.
                            For Item = 1 To 57
                                If RetValue = sender.items.item(Item) Then
                                    sender.SelectedIndex = Item
                                    MessageBox.Show("Can not be changed RBW!!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any failure in this method is reported here, including an unparseable reply, a
            ' command error, or an item index past the list's end.
            MessageBox.Show(ex.Message, "Error07", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Picks the largest unit whose threshold the value reaches, divides by it and appends the
    ''' suffix. For example, 1500000 gives "1.5MHz", 999 gives "999Hz", and 0 or negatives stay in
    ''' Hz. The number is formatted by the default Double.ToString.
    ''' </summary>
    Public Function FreqUnitChange(ByVal FreqValue As Double) As String
        If FreqValue >= 1000000000 Then
            FreqValue = FreqValue / 1000000000
            Return FreqValue.ToString & "GHz"
        ElseIf FreqValue >= 1000000 Then
            FreqValue = FreqValue / 1000000
            Return FreqValue.ToString & "MHz"
        ElseIf FreqValue >= 1000 Then
            FreqValue = FreqValue / 1000
            Return FreqValue.ToString & "kHz"
        Else
            Return FreqValue.ToString & "Hz"
        End If
    End Function
    ''' <summary>
    ''' Any VBW change made while recording marks the recorded run as changed.
    ''' </summary>
    Private Sub VBWComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VBWComboBox.SelectedIndexChanged
        Call VBWChangeSet(sender)
        If RecordFlag = True Then RecordRunChangeFlag = True

    End Sub
    ''' <summary>
    ''' Unlike RBW, the VBW setting is sent without any read-back or correction, and the method
    ''' returns Nothing.
    ''' </summary>
    Public Function VBWChangeSet(ByVal sender As System.Object)
        Dim ComRet As Boolean
        If sender.Text = "Auto" Then
            SendCommand(":BAND:VID:AUTO ON", False, ComRet)
        Else
            SendCommand(":BAND:VID " & sender.Text, False, ComRet)
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' An empty box is refilled with TextLastString before it is used, so an empty value is never
    ''' sent.
    ''' </summary>
    Private Sub StartFreqTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartFreqTextBox.Leave
        If sender.text = "" Then sender.text = TextLastString
        Call StartFreqChange(sender)
        If RecordFlag = True Then RecordRunChangeFlag = True
    End Sub

    ''' <summary>
    ''' The box holds MHz, so entering 12.5 sends ":FREQ:STAR 12.5 MHz". The command is sent before
    ''' the offline check, so it goes out whatever ConnectFlag is.
    ''' </summary>
    Public Function StartFreqChange(ByVal sender As System.Object)
        Dim str As String
        Dim ComRet As Boolean
        str = ":FREQ:STAR " & sender.text & " MHz"
        SendCommand(str, False, ComRet)
        Call MainFreqCheck()
        ' Offline there is no instrument to answer, so start, span and center are kept consistent
        ' locally, with all values in MHz.
        If ConnectFlag = False Then
            ' Start must stay below stop, so a start at or above stop is pulled to 0.0001 MHz
            ' under it. For example, stop 100 and start 150 give start 99.9999.
            If CDbl(sender.text) >= CDbl(StopFreqTextBox.Text) Then

                ' When stop is under 0.0002, the subtraction would leave start below 0.0001, so
                ' start is set to 0 and stop is raised to 0.0001.
                If StopFreqTextBox.Text - 0.0001 < 0.0001 Then
                    sender.text = 0
                    StopFreqTextBox.Text = 0.0001
                Else
                    sender.text = StopFreqTextBox.Text - 0.0001
                End If
            End If

            ' The arithmetic uses the text values directly through implicit numeric conversion, so
            ' a non-numeric entry throws here or in the CDbl calls above.
            SpanTextBox.Text = (StopFreqTextBox.Text - sender.Text)
            ' The center is start plus half the span, so start 10 and stop 30 give span 20 and
            ' center 20.
            CenterFreqTextBox.Text = (sender.Text + SpanTextBox.Text / 2)
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Mirrors the start handler: an empty box is restored from TextLastString, the stop value is
    ''' applied, and the run is marked changed while recording.
    ''' </summary>
    Private Sub StopFreqTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopFreqTextBox.Leave
        If sender.text = "" Then sender.text = TextLastString
        Call StopFreqChange(sender)
        If RecordFlag = True Then RecordRunChangeFlag = True

    End Sub
#End Region
End Class
