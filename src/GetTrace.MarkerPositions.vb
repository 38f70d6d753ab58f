' Keeps the marker-pair text boxes (normal position, delta, span and center) and the trace-mode
' radio buttons in step with the instrument. Each handler takes the digit at the fourth character
' of the sender's name and finds sibling controls by names such as "Mkr" & n & "SpanTextBox". When
' ConnectFlag is set, an edit is sent as a SCPI-style command, and ChangeMarkerSpanCenter reads
' both positions back to refresh all four boxes. Otherwise the boxes are checked against
' StartFreqTextBox and StopFreqTextBox and recomputed locally, and an out-of-range entry reverts
' to TextLastString. The boxes keep span = delta and center = normal + delta / 2.
Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies a new normal (reference) marker position typed into a MkrnNorTextBox. Like the other
    ''' setters here, it is declared without a return type, so it returns Object and always returns
    ''' Nothing.
    ''' </summary>
    Public Function MkrNorTextBoxSetting(ByVal sender As Object)
        Dim tempstr As Double
        Dim Mkrnum As Double
        Dim Mkrnor As Double
        Dim Mkrdelt As Double
        Dim AU_Flag As Boolean
        Dim MkrStart As Double
        Dim MkrStop As Double
        Dim MkrDeltaCheckBox As CheckBox
        Dim MkrNumStr As String

        ' The character at position 4 of the control name is the marker number, so
        ' "Mkr3NorTextBox" gives "3". Only single-digit marker numbers fit this scheme.
        MkrNumStr = Mid(sender.name, 4, 1)

        ' With zero span the value is sent with an e-3 multiplier. Otherwise it is sent with e6,
        ' so 150 in the box becomes 150e6. This write happens before ConnectFlag is checked.
        If CDbl(SpanTextBox.Text) = 0 Then
            SendCommand(":CALC:MARK" & MkrNumStr & ":X " & sender.text & "e-3", False, AU_Flag)
        Else
            SendCommand(":CALC:MARK" & MkrNumStr & ":X " & sender.text & "e6", False, AU_Flag)
        End If

        If ConnectFlag Then

            ' Reads the position back from the instrument and converts it to display units by
            ' undoing the multiplier. For example, 1.5E+08 returned with a nonzero span shows as
            ' 150.
            Mkrnor = Double.Parse(SendCommand(":CALC:MARK" & MkrNumStr & ":X?", True, AU_Flag), System.Globalization.NumberStyles.Float)

            If CDbl(SpanTextBox.Text) = 0 Then
                Me.Controls.Find("Mkr" & MkrNumStr & "NorTextBox", True)(0).Text = Mkrnor * 1000
            Else
                Me.Controls.Find("Mkr" & MkrNumStr & "NorTextBox", True)(0).Text = Mkrnor / 1000000
            End If
        Else
            ' Offline, the entered position must lie within the start and stop values; otherwise
            ' the box reverts to TextLastString and nothing else is recalculated.
            Mkrnor = Double.Parse(sender.text, System.Globalization.NumberStyles.Float)
            MkrStart = Double.Parse(StartFreqTextBox.Text, System.Globalization.NumberStyles.Float)
            MkrStop = Double.Parse(StopFreqTextBox.Text, System.Globalization.NumberStyles.Float)
            MkrDeltaCheckBox = CType(Me.Controls.Find("Mkr" & MkrNumStr & "DeltaCheckBox", True)(0), CheckBox)

            If (MkrStart > Mkrnor) Or (MkrStop < Mkrnor) Then
                sender.text = TextLastString
            Else

                ' The current normal position is read from the marker's own Nor box, which here is
                ' also the sender. So Mkrnum is the value just typed.
                Mkrnum = Double.Parse(Me.Controls.Find("Mkr" & MkrNumStr & "NorTextBox", True)(0).Text, System.Globalization.NumberStyles.Float)

                If MkrDeltaCheckBox.Checked Then
                    Mkrdelt = Double.Parse(Me.Controls.Find("Mkr" & MkrNumStr & "DeltaTextBox", True)(0).Text, System.Globalization.NumberStyles.Float)

                    ' Clamps the delta so the end marker (normal + delta) stays inside the sweep.
                    ' With start 100, stop 200, normal 180 and delta 30, the sum 210 exceeds 200,
                    ' so the delta becomes 20.
                    If (Mkrnum + Mkrdelt > MkrStop) Then
                        Mkrdelt = MkrStop - Mkrnum
                        Me.Controls.Find("Mkr" & MkrNumStr & "DeltaTextBox", True)(0).Text = Double.Parse(Mkrdelt, System.Globalization.NumberStyles.Float)
                    ElseIf (Mkrnum + Mkrdelt < MkrStart) Then
                        Mkrdelt = MkrStart - Mkrnum
                        Me.Controls.Find("Mkr" & MkrNumStr & "DeltaTextBox", True)(0).Text = Double.Parse(Mkrdelt, System.Globalization.NumberStyles.Float)
                    End If

                    ' The span box mirrors the delta and is written only when it differs, so an
                    ' unchanged value is left as it is.
                    Mkrnor = Double.Parse(Me.Controls.Find("Mkr" & MkrNumStr & "SpanTextBox", True)(0).Text, System.Globalization.NumberStyles.Float)

                    If Not Mkrnor = Mkrdelt Then
                        Me.Controls.Find("Mkr" & MkrNumStr & "SpanTextBox", True)(0).Text = Double.Parse(Mkrdelt, System.Globalization.NumberStyles.Float)
                    End If

                    ' The center is the midpoint of the pair. Normal 180 with delta 20 gives a
                    ' center of 190.
                    tempstr = Mkrdelt
                    Mkrnor = Double.Parse(Me.Controls.Find("Mkr" & MkrNumStr & "CenterTextBox", True)(0).Text, System.Globalization.NumberStyles.Float)

                    If Not Mkrnor = Double.Parse(Mkrnum + tempstr / 2, System.Globalization.NumberStyles.Float) Then
                        Me.Controls.Find("Mkr" & MkrNumStr & "CenterTextBox", True)(0).Text = Double.Parse(Mkrnum + tempstr / 2, System.Globalization.NumberStyles.Float)
                    End If

                End If

            End If

        End If

        ' The delta checkbox is looked up again here because the offline branch may have been
        ' skipped. ChangeMarkerSpanCenter does nothing unless ConnectFlag is set.
        MkrDeltaCheckBox = CType(Me.Controls.Find("Mkr" & MkrNumStr & "DeltaCheckBox", True)(0), CheckBox)

        If MkrDeltaCheckBox.Checked Then
            ChangeMarkerSpanCenter(MkrNumStr)
        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Shared Leave handler for the six delta boxes. An empty entry or a lone minus sign cannot be
    ''' parsed, so the previous text is restored before the setter runs.
    ''' </summary>
    Private Sub MkrDeltaTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mkr1DeltaTextBox.Leave, Mkr2DeltaTextBox.Leave, Mkr3DeltaTextBox.Leave, Mkr4DeltaTextBox.Leave, Mkr5DeltaTextBox.Leave, Mkr6DeltaTextBox.Leave

        If (sender.text <> "") And (sender.text <> "-") Then
        Else
            sender.text = TextLastString
        End If

        MkrDeltaTextBoxSetting(sender)

    End Sub

    ''' <summary>
    ''' Applies a new delta (offset of the second marker from the normal marker). The delta box,
    ''' span box and center box are then brought into agreement.
    ''' </summary>
    Public Function MkrDeltaTextBoxSetting(ByVal sender As Object)
        Dim Mkrdelt As Double
        Dim Mkrnor As Double
        Dim AU_Flag As Boolean
        Dim tempstr As Double
        Dim MkrBuf As Double
        Dim MkrStart As Double
        Dim MkrStop As Double
        Dim MkrNumStr As String

        MkrNumStr = Mid(sender.name, 4, 1)

        ' When connected, the delta is sent with the same zero-span e-3 or e6 scaling used for the
        ' normal marker. The read-back happens in ChangeMarkerSpanCenter at the end.
        If ConnectFlag Then
            If CDbl(SpanTextBox.Text) = 0 Then
                SendCommand(":CALC:DELT" & MkrNumStr & ":X " & sender.text & "e-3", False, AU_Flag)
            Else
                SendCommand(":CALC:DELT" & MkrNumStr & ":X " & sender.text & "e6", False, AU_Flag)
            End If
        Else
            ' MkrBuf is the end position (delta + normal). The end position, not the delta, must
            ' lie inside the start and stop values.
            MkrBuf = Double.Parse(sender.text, System.Globalization.NumberStyles.Float) + Double.Parse(Me.Controls.Find("Mkr" & MkrNumStr & "NorTextBox", True)(0).Text, System.Globalization.NumberStyles.Float)
            MkrStart = Double.Parse(StartFreqTextBox.Text, System.Globalization.NumberStyles.Float)
            MkrStop = Double.Parse(StopFreqTextBox.Text, System.Globalization.NumberStyles.Float)

            If (MkrStart > MkrBuf) Or (MkrStop < MkrBuf) Then
                sender.text = TextLastString
            Else
                Mkrnor = Double.Parse(Me.Controls.Find("Mkr" & MkrNumStr & "NorTextBox", True)(0).Text, System.Globalization.NumberStyles.Float)
                Mkrdelt = Double.Parse(sender.Text, System.Globalization.NumberStyles.Float)

                ' The span takes the new delta. The center becomes normal + delta / 2, so normal
                ' 120 with delta 40 gives span 40 and center 140.
                MkrBuf = Double.Parse(Me.Controls.Find("Mkr" & MkrNumStr & "SpanTextBox", True)(0).Text, System.Globalization.NumberStyles.Float)

                If Not MkrBuf = Mkrdelt Then
                    Me.Controls.Find("Mkr" & MkrNumStr & "SpanTextBox", True)(0).Text = Double.Parse(Mkrdelt, System.Globalization.NumberStyles.Float)
                End If

                tempstr = Mkrdelt
                MkrBuf = Double.Parse(Me.Controls.Find("Mkr" & MkrNumStr & "CenterTextBox", True)(0).Text, System.Globalization.NumberStyles.Float)

                If Not MkrBuf = Double.Parse(Mkrnor + tempstr / 2, System.Globalization.NumberStyles.Float) Then
                    Me.Controls.Find("Mkr" & MkrNumStr & "CenterTextBox", True)(0).Text = Double.Parse(Mkrnor + tempstr / 2, System.Globalization.NumberStyles.Float)
                End If

            End If
        End If

        ' Runs unconditionally, but it only refreshes the boxes when ConnectFlag is set.
        ChangeMarkerSpanCenter(MkrNumStr)

        Return Nothing
    End Function

    ''' <summary>
    ''' Refreshes the four boxes of one marker from the instrument. It queries the marker position,
    ''' then the delta position, and derives span and center from them. The index comes from callers
    ''' as a one-character string and is converted to Integer.
    ''' </summary>
    Public Function ChangeMarkerSpanCenter(ByVal index As Integer)
        Dim MkrSpan As Double
        Dim MkrNor As Double
        Dim MkrCenter As Double
        Dim AU_Flag As Boolean

        If (ConnectFlag) Then

            ' The marker X position is read first, because the center computed below needs the
            ' normal position in display units.
            MkrCenter = Double.Parse(SendCommand(":CALC:MARK" & index & ":X?", True, AU_Flag), System.Globalization.NumberStyles.Float)
            If CDbl(SpanTextBox.Text) = 0 Then
                Me.Controls.Find("Mkr" & index & "NorTextBox", True)(0).Text = MkrCenter * 1000
                MkrNor = MkrCenter * 1000
            Else
                Me.Controls.Find("Mkr" & index & "NorTextBox", True)(0).Text = MkrCenter / 1000000
                MkrNor = MkrCenter / 1000000
            End If

            ' The delta X is queried next. With a nonzero span, 2.0E+07 becomes a delta and span
            ' of 20.
            MkrCenter = Double.Parse(SendCommand(":CALC:DELT" & index & ":X?", True, AU_Flag), System.Globalization.NumberStyles.Float)

            If CDbl(SpanTextBox.Text) = 0 Then
                Me.Controls.Find("Mkr" & index & "DeltaTextBox", True)(0).Text = MkrCenter * 1000
                MkrSpan = MkrCenter / 1000
            Else
                Me.Controls.Find("Mkr" & index & "DeltaTextBox", True)(0).Text = MkrCenter / 1000000
                MkrSpan = MkrCenter / 1000000
            End If

            ' With zero span, both span and center are shown as 0 rather than derived from the
            ' delta.
            If CDbl(SpanTextBox.Text) = 0 Then
                Me.Controls.Find("Mkr" & index & "SpanTextBox", True)(0).Text = 0
                Me.Controls.Find("Mkr" & index & "CenterTextBox", True)(0).Text = 0
            Else
                ' With normal 100 and span 20, the center box shows 110, which is the midpoint of
                ' the pair.
                Me.Controls.Find("Mkr" & index & "SpanTextBox", True)(0).Text = Double.Parse(MkrSpan, System.Globalization.NumberStyles.Float)
                MkrCenter = MkrSpan
                Me.Controls.Find("Mkr" & index & "CenterTextBox", True)(0).Text = Double.Parse(MkrNor + MkrCenter / 2, System.Globalization.NumberStyles.Float)
            End If

        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Shared Leave handler for the six span boxes. An empty box is restored from TextLastString
    ''' before the setter parses it.
    ''' </summary>
    Private Sub MkrSpanTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mkr1SpanTextBox.Leave, Mkr2SpanTextBox.Leave, Mkr3SpanTextBox.Leave, Mkr4SpanTextBox.Leave, Mkr5SpanTextBox.Leave, Mkr6SpanTextBox.Leave

        If sender.text = "" Then
            sender.text = TextLastString
        End If

        MkrSpanTextBoxSet(sender)

    End Sub

    ''' <summary>
    ''' Applies a new span while holding the center fixed. The normal position and delta are moved
    ''' symmetrically around that center.
    ''' </summary>
    Public Function MkrSpanTextBoxSet(ByVal sender As Object)
        Dim Mkrspa As Double
        Dim Mkrdelt As Double
        Dim AU_Flag As Boolean
        Dim Mkrnor As Double
        Dim Mkrend As Double
        Dim MkrStart As Double
        Dim MkrStop As Double
        Dim MkrNumStr As String

        MkrNumStr = Mid(sender.name, 4, 1)

        ' When connected, the span is sent with an e6 multiplier only. There is no zero-span
        ' branch as there is for the marker position.
        If ConnectFlag Then
            SendCommand(":CALC:DELT" & MkrNumStr & ":PAIR:SPAN " & sender.text & "e6", False, AU_Flag)
        Else
            ' Range check is on span + current normal. Out of range, the typed span reverts and no
            ' box changes.
            Mkrnor = Double.Parse(sender.text, System.Globalization.NumberStyles.Float) + Double.Parse(Me.Controls.Find("Mkr" & MkrNumStr & "NorTextBox", True)(0).Text, System.Globalization.NumberStyles.Float)
            MkrStart = Double.Parse(StartFreqTextBox.Text, System.Globalization.NumberStyles.Float)
            MkrStop = Double.Parse(StopFreqTextBox.Text, System.Globalization.NumberStyles.Float)

            If (MkrStart > Mkrnor) Or (MkrStop < Mkrnor) Then
                sender.text = TextLastString
            Else
                ' Mkrdelt holds the current center here, not a delta. The new normal is center -
                ' span / 2, so center 150 with span 20 gives normal 140.
                Mkrdelt = Double.Parse(Me.Controls.Find("Mkr" & MkrNumStr & "CenterTextBox", True)(0).Text, System.Globalization.NumberStyles.Float)
                Mkrspa = Double.Parse(sender.Text, System.Globalization.NumberStyles.Float)

                Mkrnor = Double.Parse(Me.Controls.Find("Mkr" & MkrNumStr & "NorTextBox", True)(0).Text, System.Globalization.NumberStyles.Float)


                If Not Mkrnor = (Mkrdelt - Mkrspa / 2) Then
                    Me.Controls.Find("Mkr" & MkrNumStr & "NorTextBox", True)(0).Text = Mkrdelt - Mkrspa / 2
                End If

                ' Mkrend uses the normal position read before the update. When it differs from
                ' center + span / 2, the delta box is set to the span, making the pair end at 160
                ' in the example above.
                Mkrend = (Mkrnor + Double.Parse(Me.Controls.Find("Mkr" & MkrNumStr & "DeltaTextBox", True)(0).Text, System.Globalization.NumberStyles.Float))

                If Not Mkrend = (Mkrdelt + Mkrspa / 2) Then
                    Me.Controls.Find("Mkr" & MkrNumStr & "DeltaTextBox", True)(0).Text = Mkrspa
                End If

            End If
        End If

        ChangeMarkerSpanCenter(MkrNumStr)

        Return Nothing


    End Function

    ''' <summary>
    ''' Shared Leave handler for the six center boxes. It restores an empty entry from
    ''' TextLastString and then applies the value.
    ''' </summary>
    Private Sub MkrCenterTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mkr1CenterTextBox.Leave, Mkr2CenterTextBox.Leave, Mkr3CenterTextBox.Leave, Mkr4CenterTextBox.Leave, Mkr5CenterTextBox.Leave, Mkr6CenterTextBox.Leave

        If sender.text = "" Then
            sender.text = TextLastString
        End If

        MkrCenterTextBoxSet(sender)

    End Sub

    ''' <summary>
    ''' Applies a new center while holding the span fixed. The normal position becomes center - span
    ''' / 2, and the delta becomes the span.
    ''' </summary>
    Public Function MkrCenterTextBoxSet(ByVal sender As Object)
        Dim Mkrcen As Double
        Dim Mkrspa As Double
        Dim AU_Flag As Boolean
        Dim Mkrnor As Double
        Dim Mkrend As Double
        Dim MkrStart As Double
        Dim MkrStop As Double
        Dim MkrNumStr As String

        MkrNumStr = Mid(sender.name, 4, 1)

        If (ConnectFlag) Then
            SendCommand(":CALC:DELT" & MkrNumStr & ":PAIR:CENT " & sender.text & "e6", False, AU_Flag)
        Else
            Mkrcen = Double.Parse(sender.text, System.Globalization.NumberStyles.Float)
            Mkrspa = Double.Parse(Me.Controls.Find("Mkr" & MkrNumStr & "SpanTextBox", True)(0).Text, System.Globalization.NumberStyles.Float)
            MkrStart = Double.Parse(StartFreqTextBox.Text, System.Globalization.NumberStyles.Float)
            MkrStop = Double.Parse(StopFreqTextBox.Text, System.Globalization.NumberStyles.Float)

            ' Both ends of the pair must fit inside the sweep. Math.Abs lets a negative span be
            ' tested the same way. With start 100, stop 200, span 20 and center 195, the upper end
            ' 205 exceeds 200, so the entry reverts.
            If (MkrStart > (Mkrcen - Math.Abs(Mkrspa / 2))) Or (MkrStop < (Mkrcen + Math.Abs(Mkrspa / 2))) Then
                sender.text = TextLastString
            Else

                Mkrnor = Double.Parse(Me.Controls.Find("Mkr" & MkrNumStr & "NorTextBox", True)(0).Text, System.Globalization.NumberStyles.Float)


                If Not Mkrnor = (Mkrcen - Mkrspa / 2) Then
                    Me.Controls.Find("Mkr" & MkrNumStr & "NorTextBox", True)(0).Text = Mkrcen - Mkrspa / 2
                End If

                Mkrend = (Mkrnor + Double.Parse(Me.Controls.Find("Mkr" & MkrNumStr & "DeltaTextBox", True)(0).Text, System.Globalization.NumberStyles.Float))

                ' The end check compares the old normal plus the delta against the new upper end.
                ' On a mismatch, the delta is rewritten as the span.
                If Not Mkrend = (Mkrcen + Mkrspa / 2) Then
                    Me.Controls.Find("Mkr" & MkrNumStr & "DeltaTextBox", True)(0).Text = Mkrspa
                End If

            End If

        End If

        ChangeMarkerSpanCenter(MkrNumStr)

        Return Nothing
    End Function

    ''' <summary>
    ''' Assigns a marker to a trace according to the combo box text. Text other than the five listed
    ''' entries sends nothing. The command is sent without checking ConnectFlag.
    ''' </summary>
    Private Sub MkrTacComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mkr1TacComboBox.SelectedIndexChanged, Mkr2TacComboBox.SelectedIndexChanged, Mkr3TacComboBox.SelectedIndexChanged, Mkr4TacComboBox.SelectedIndexChanged, Mkr5TacComboBox.SelectedIndexChanged, Mkr6TacComboBox.SelectedIndexChanged
        Dim MkrNumStr As String
        Dim AU_Flag As Boolean

        MkrNumStr = Mid(sender.name, 4, 1)

        Select Case sender.text

            Case "Auto"
                SendCommand(":CALC:MARK" & MkrNumStr & ":TRAC:AUTO ON", False, AU_Flag)

            Case "Trace1"
                SendCommand(":CALC:MARK" & MkrNumStr & ":TRAC 1", False, AU_Flag)

            Case "Trace2"
                SendCommand(":CALC:MARK" & MkrNumStr & ":TRAC 2", False, AU_Flag)

            Case "Trace3"
                SendCommand(":CALC:MARK" & MkrNumStr & ":TRAC 3", False, AU_Flag)

            Case "Trace4"
                SendCommand(":CALC:MARK" & MkrNumStr & ":TRAC 4", False, AU_Flag)

        End Select

    End Sub

    ''' <summary>
    ''' Puts a trace into clear/write mode. CheckedChanged also fires on the button being unchecked,
    ''' so only the newly checked button sends a command.
    ''' </summary>
    Private Sub TraCWRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tra1CWRadioButton.CheckedChanged, Tra2CWRadioButton.CheckedChanged, Tra3CWRadioButton.CheckedChanged, Tra4CWRadioButton.CheckedChanged
        Dim pic As PictureBox
        Dim TraNum As String
        Dim AU_Flag As Boolean

        TraNum = Mid(sender.name, 4, 1)

        If ConnectFlag Then
            pic = CType(Me.Controls.Find("Tra" & TraNum & "StatPictureBox", True)(0), PictureBox)

            If sender.checked = True Then
                SendCommand(":DISP:TRAC" & TraNum & ":MODE WRIT", False, AU_Flag)
                ' While RecordFlag is set, the trace status picture and column 0 of TraStat for
                ' this trace are updated. Trace numbers 1 to 3 get their own image, and any other
                ' number falls to the fourth.
                If RecordFlag Then
                    If TraNum = 1 Then
                        pic.Image = My.Resources.Resources.tr_AC_W
                    ElseIf TraNum = 2 Then
                        pic.Image = My.Resources.Resources.tr_BC_W
                    ElseIf TraNum = 3 Then
                        pic.Image = My.Resources.Resources.tr_CC_W
                    Else
                        pic.Image = My.Resources.Resources.tr_DC_W
                    End If
                    ' TraNum is a one-character string that is converted for the arithmetic. Trace
                    ' "1" therefore writes row 0 of TraStat.
                    TraStat(TraNum - 1, 0) = CLEAN
                End If
            End If

        End If


        ' ChcekLimitTrace runs after every change of this button, checked or not, and whether or
        ' not the instrument is connected.
        ChcekLimitTrace()

    End Sub

    ''' <summary>
    ''' Puts a trace into max-hold mode. It has the same structure as the clear/write handler,
    ''' storing MAX_HOLD in TraStat and showing the matching image.
    ''' </summary>
    Private Sub TrcMaxRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tra1MaxRadioButton.CheckedChanged, Tra2MaxRadioButton.CheckedChanged, Tra3MaxRadioButton.CheckedChanged, Tra4MaxRadioButton.CheckedChanged
        Dim pic As PictureBox
        Dim TraNum As String
        Dim AU_Flag As Boolean

        TraNum = Mid(sender.name, 4, 1)

        If ConnectFlag Then
            pic = CType(Me.Controls.Find("Tra" & TraNum & "StatPictureBox", True)(0), PictureBox)

            If sender.checked = True Then
                SendCommand(":DISP:TRAC" & TraNum & ":MODE MAXH", False, AU_Flag)
                If RecordFlag Then
                    If TraNum = 1 Then
                        pic.Image = My.Resources.Resources.tr_AMAX
                    ElseIf TraNum = 2 Then
                        pic.Image = My.Resources.Resources.tr_BMAX
                    ElseIf TraNum = 3 Then
                        pic.Image = My.Resources.Resources.tr_CMAX
                    Else
                        pic.Image = My.Resources.Resources.tr_DMAX
                    End If
                    TraStat(TraNum - 1, 0) = MAX_HOLD
                End If
            End If

        End If

        ChcekLimitTrace()

    End Sub

    ''' <summary>
    ''' Puts a trace into min-hold mode, storing MIN_HOLD in TraStat while RecordFlag is set.
    ''' </summary>
    Private Sub TrcMinRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tra1MinRadioButton.CheckedChanged, Tra2MinRadioButton.CheckedChanged, Tra3MinRadioButton.CheckedChanged, Tra4MinRadioButton.CheckedChanged
        Dim pic As PictureBox
        Dim TraNum As String
        Dim AU_Flag As Boolean

        TraNum = Mid(sender.name, 4, 1)

        If ConnectFlag Then
            pic = CType(Me.Controls.Find("Tra" & TraNum & "StatPictureBox", True)(0), PictureBox)

            If sender.checked = True Then
                SendCommand(":DISP:TRAC" & TraNum & ":MODE MINH", False, AU_Flag)
                If RecordFlag Then
                    If TraNum = 1 Then
                        pic.Image = My.Resources.Resources.tr_AMIN
                    ElseIf TraNum = 2 Then
                        pic.Image = My.Resources.Resources.tr_BMIN
                    ElseIf TraNum = 3 Then
                        pic.Image = My.Resources.Resources.tr_CMIN
                    Else
                        pic.Image = My.Resources.Resources.tr_DMIN
                    End If
                    TraStat(TraNum - 1, 0) = MIN_HOLD
                End If
            End If

        End If
        ' As in the other trace-mode handlers, ChcekLimitTrace is called even when the button was
        ' unchecked or ConnectFlag is clear.
        ChcekLimitTrace()

    End Sub

End Class
