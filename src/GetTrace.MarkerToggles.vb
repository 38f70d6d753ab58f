' Handles keyboard entry and focus loss for the frequency, marker and peak-search text boxes, and
' the check boxes that switch each of six markers and its delta mode. Key handlers filter
' characters and, on Enter, pick a setter routine by the sender's control name; the setters build
' command strings and pass them to SendCommand. The Leave handlers shown refill an emptied box
' from TextLastString before calling the same setters. The marker handlers take the marker digit
' from the sender's name and find sibling controls by rebuilding names such as "Mkr3DeltaTextBox".
' When ConnectFlag is set, marker positions are read back from the instrument and scaled for
' display.
Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the peak excursion value between 0 and PEAKEXC_MAXVALUE while typing. sender is
    ''' Object, so Text is compared numerically through late binding. Rewriting Text raises
    ''' TextChanged again, but the new value is already in range, so the second pass changes
    ''' nothing.
    ''' </summary>
    Private Sub PeakExcursionTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PeakExcursionTextBox.TextChanged
        'Pass the value range.
        If sender.Text <> "" Then
            If sender.Text > PEAKEXC_MAXVALUE Then
                sender.Text = PEAKEXC_MAXVALUE
                ' Assigning Text moves the caret to the start, so it is put back at the end to let
                ' typing continue normally.
                sender.Select(sender.Text.Length, 0)
            ElseIf sender.Text < 0 Then
                sender.Text = 0
                sender.Select(sender.Text.Length, 0)
            ElseIf sender.Text = "00" Then
                sender.Text = "0"
                sender.Select(sender.Text.Length, 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by the unsigned numeric boxes. Enter (Chr(13)) is tested before the character filter
    ''' because Char.IsControl would otherwise just let it through. The Select Case compares names,
    ''' so each case applies only to a box whose name it lists.
    ''' </summary>
    Private Sub FreqTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles StopFreqTextBox.KeyPress, StartFreqTextBox.KeyPress, SpanTextBox.KeyPress, CenterFreqTextBox.KeyPress, SweepManTextBox.KeyPress, Mkr1NorTextBox.KeyPress, PeakExcursionTextBox.KeyPress, Mkr3CenterTextBox.KeyPress, Mkr3NorTextBox.KeyPress, Mkr2CenterTextBox.KeyPress, Mkr2NorTextBox.KeyPress, Mkr1CenterTextBox.KeyPress, Mkr6CenterTextBox.KeyPress, Mkr6NorTextBox.KeyPress, Mkr5CenterTextBox.KeyPress, Mkr5NorTextBox.KeyPress, Mkr4CenterTextBox.KeyPress, Mkr4NorTextBox.KeyPress
        ' A leading "." is refused, so a value never starts with a bare decimal point.
        If e.KeyChar = "." AndAlso sender.text = "" Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            Select Case sender.name
                Case Mkr1NorTextBox.Name, Mkr2NorTextBox.Name, Mkr3NorTextBox.Name, Mkr4NorTextBox.Name, Mkr5NorTextBox.Name, Mkr6NorTextBox.Name
                    MkrNorTextBoxSetting(sender)
                Case Mkr1SpanTextBox.Name, Mkr2SpanTextBox.Name, Mkr3SpanTextBox.Name, Mkr4SpanTextBox.Name, Mkr5SpanTextBox.Name, Mkr6SpanTextBox.Name
                    MkrSpanTextBoxSet(sender)
                Case Mkr1CenterTextBox.Name, Mkr2CenterTextBox.Name, Mkr3CenterTextBox.Name, Mkr4CenterTextBox.Name, Mkr5CenterTextBox.Name, Mkr6CenterTextBox.Name
                    MkrCenterTextBoxSet(sender)
                Case PeakExcursionTextBox.Name
                    PeakExcursionTextBoxSet(sender)
                Case StartFreqTextBox.Name
                    StartFreqChange(sender)
                Case StopFreqTextBox.Name
                    StopFreqChange(sender)
                Case CenterFreqTextBox.Name
                    CenterFreqChange(sender)
                Case SpanTextBox.Name
                    SpanFreqChange(sender)
                Case SweepManTextBox.Name
                    ManSweepTimeSet()
            End Select
        Else
            ' Digits, control keys such as Backspace, and one "." after at least one character are
            ' accepted. For example, "12" plus "." gives "12.", while "12.5" plus "." is refused.
            ' A "-" is refused here, unlike in the signed-value handler below.
            If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse (sender.text.IndexOf(".") = -1 AndAlso sender.text <> "" AndAlso e.KeyChar = ".") Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter and Enter dispatch as the unsigned handler, but "-" is also accepted for signed
    ''' values such as delta offsets and the peak threshold.
    ''' </summary>
    Private Sub DeltaFrwqTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Mkr1DeltaTextBox.KeyPress, PeakThresholdTextBox.KeyPress, Mkr3SpanTextBox.KeyPress, Mkr3DeltaTextBox.KeyPress, Mkr2SpanTextBox.KeyPress, Mkr2DeltaTextBox.KeyPress, Mkr1SpanTextBox.KeyPress, Mkr6SpanTextBox.KeyPress, Mkr6DeltaTextBox.KeyPress, Mkr5SpanTextBox.KeyPress, Mkr5DeltaTextBox.KeyPress, Mkr4SpanTextBox.KeyPress, Mkr4DeltaTextBox.KeyPress
        If e.KeyChar = "." AndAlso sender.text = "" Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            Select Case sender.name
                Case Mkr1DeltaTextBox.Name, Mkr2DeltaTextBox.Name, Mkr3DeltaTextBox.Name, Mkr4DeltaTextBox.Name, Mkr5DeltaTextBox.Name, Mkr6DeltaTextBox.Name
                    MkrDeltaTextBoxSetting(sender)
                Case Mkr1SpanTextBox.Name, Mkr2SpanTextBox.Name, Mkr3SpanTextBox.Name, Mkr4SpanTextBox.Name, Mkr5SpanTextBox.Name, Mkr6SpanTextBox.Name
                    MkrSpanTextBoxSet(sender)
                Case PeakThresholdTextBox.Name
                    PeakThresholdTextBoxSet(sender)
                Case AmpTextBox.Name
                    AmpChange(sender)
            End Select
        Else
            If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse e.KeyChar = "-" OrElse (sender.text.IndexOf(".") = -1 AndAlso sender.text <> "" AndAlso e.KeyChar = ".") Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub PeakThresholdTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PeakThresholdTextBox.Leave
        ' An emptied box gets back the value held in TextLastString, so the command below is never
        ' built from an empty string.
        If sender.text = "" Then sender.text = TextLastString
        PeakThresholdTextBoxSet(sender)
    End Sub

    ''' <summary>
    ''' Ignores its argument and reads PeakThresholdTextBox directly. It sends ":CALC:MARK:PEAK:THR
    ''' &lt;value&gt; &lt;unit&gt;", with the unit taken from the label's text. The status flag it
    ''' passes is not checked here.
    ''' </summary>
    Public Function PeakThresholdTextBoxSet(ByVal sender As Object)
        Dim status As Boolean
        SendCommand(":CALC:MARK:PEAK:THR " & PeakThresholdTextBox.Text & " " & PeakThresholdUnitLabel.Text, False, status)
    End Function

    Private Sub PeakExcursionTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PeakExcursionTextBox.Leave
        If sender.text = "" Then sender.text = TextLastString
        PeakExcursionTextBoxSet(sender)
    End Sub

    ''' <summary>
    ''' Same pattern as the threshold setter, but the unit is fixed as "db" instead of being read
    ''' from a label.
    ''' </summary>
    Public Function PeakExcursionTextBoxSet(ByVal sender As Object)
        Dim status As Boolean
        SendCommand(":CALC:MARK:PEAK:EXC " & PeakExcursionTextBox.Text & " db", False, status)
    End Function

    Private Sub MkrNorCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mkr2NorCheckBox.CheckedChanged, Mkr3NorCheckBox.CheckedChanged, Mkr1NorCheckBox.CheckedChanged, Mkr4NorCheckBox.CheckedChanged, Mkr5NorCheckBox.CheckedChanged, Mkr6NorCheckBox.CheckedChanged
        ' Mid takes the fourth character of the name, so "Mkr3NorCheckBox" gives "3". This works
        ' only because marker numbers are single digits.
        Dim markerString As String = Mid(sender.name, 4, 1)
        Dim status As Boolean
        If sender.checked = False Then
            ' The delta box is unchecked before the marker is turned off. Unchecking it runs
            ' MkrDeltaCheckBox_CheckedChanged, which disables the delta, span and center boxes and
            ' sends TYPE NORM before STAT OFF is sent below.
            With CType(Me.Controls.Find("Mkr" & markerString & "DeltaCheckBox", True)(0), CheckBox)
                .Checked = False
                .Enabled = False
            End With
            Me.Controls.Find("Mkr" & markerString & "NorTextBox", True)(0).Enabled = False
            Me.Controls.Find("Mkr" & markerString & "DeltaTextBox", True)(0).Enabled = False
            Me.Controls.Find("Mkr" & markerString & "SpanTextBox", True)(0).Enabled = False
            Me.Controls.Find("Mkr" & markerString & "CenterTextBox", True)(0).Enabled = False
            SendCommand(":CALC:MARK" & markerString & ":STAT OFF", False, status)
        Else
            Dim markerFreq As Double
            ' STAT ON is sent before the position query, so the marker exists on the instrument
            ' when ":X?" is asked.
            SendCommand(":CALC:MARK" & markerString & ":STAT ON", False, status)
            With CType(Me.Controls.Find("Mkr" & markerString & "DeltaCheckBox", True)(0), CheckBox)
                .Enabled = True
            End With
            Me.Controls.Find("Mkr" & markerString & "NorTextBox", True)(0).Enabled = True
            If ConnectFlag = True Then
                ' NumberStyles.Float accepts exponent replies such as "2.4E+09".
                markerFreq = Double.Parse(SendCommand(":CALC:MARK" & markerString & ":X?", True, status), System.Globalization.NumberStyles.Float)
                ' With a span of 0 the reading is multiplied by 1000; otherwise it is divided by
                ' 1,000,000. For example, 2.4E+09 is shown as 2400.
                If SpanTextBox.Text = 0 Then
                    Me.Controls.Find("Mkr" & markerString & "NorTextBox", True)(0).Text = CStr(markerFreq * 1000)
                Else
                    Me.Controls.Find("Mkr" & markerString & "NorTextBox", True)(0).Text = CStr(markerFreq / 1000000)
                End If
            Else
                ' Offline, the marker box copies the center frequency. Parsing and re-formatting
                ' normalizes the text, so "100.50" becomes "100.5".
                If markerString <> "" Then
                    Me.Controls.Find("Mkr" & markerString & "NorTextBox", True)(0).Text = CStr(Double.Parse(CenterFreqTextBox.Text, System.Globalization.NumberStyles.Float))
                End If
            End If
        End If
    End Sub

    Private Sub MkrDeltaCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mkr1DeltaCheckBox.CheckedChanged, Mkr2DeltaCheckBox.CheckedChanged, Mkr3DeltaCheckBox.CheckedChanged, Mkr4DeltaCheckBox.CheckedChanged, Mkr5DeltaCheckBox.CheckedChanged, Mkr6DeltaCheckBox.CheckedChanged
        ' Checking the box enables all four boxes for this marker and sends ":X 0", so the delta
        ' starts at zero offset. The read-back value is then scaled the same way as the normal
        ' marker.
        Dim markerString As String = Mid(sender.name, 4, 1)
        Dim status As Boolean
        If sender.checked = True Then
            Dim deltaFreq As Double
            Me.Controls.Find("Mkr" & markerString & "NorTextBox", True)(0).Enabled = True
            Me.Controls.Find("Mkr" & markerString & "DeltaTextBox", True)(0).Enabled = True
            Me.Controls.Find("Mkr" & markerString & "SpanTextBox", True)(0).Enabled = True
            Me.Controls.Find("Mkr" & markerString & "CenterTextBox", True)(0).Enabled = True
            SendCommand(":CALC:DELT" & markerString & ":X 0", False, status)
            If ConnectFlag = True Then
                deltaFreq = Double.Parse(SendCommand(":CALC:DELT" & markerString & ":X?", True, status), System.Globalization.NumberStyles.Float)
                If SpanTextBox.Text = 0 Then
                    Me.Controls.Find("Mkr" & markerString & "DeltaTextBox", True)(0).Text = CStr(deltaFreq * 1000)
                Else
                    Me.Controls.Find("Mkr" & markerString & "DeltaTextBox", True)(0).Text = CStr(deltaFreq / 1000000)
                End If
                ' Hands the marker digit to ChangeMarkerSpanCenter after the delta box has been
                ' filled.
                ChangeMarkerSpanCenter(markerString)
            Else
                ' Offline defaults: delta 0, span 0, and center equal to the main center
                ' frequency.
                If markerString <> "" Then
                    Me.Controls.Find("Mkr" & markerString & "DeltaTextBox", True)(0).Text = CStr(0)
                    Me.Controls.Find("Mkr" & markerString & "SpanTextBox", True)(0).Text = CStr(0)
                    Me.Controls.Find("Mkr" & markerString & "CenterTextBox", True)(0).Text = CStr(Double.Parse(CenterFreqTextBox.Text, System.Globalization.NumberStyles.Float))
                End If
            End If
        Else
            Me.Controls.Find("Mkr" & markerString & "DeltaTextBox", True)(0).Enabled = False
            Me.Controls.Find("Mkr" & markerString & "SpanTextBox", True)(0).Enabled = False
            Me.Controls.Find("Mkr" & markerString & "CenterTextBox", True)(0).Enabled = False
            ' Unchecking leaves the normal text box enabled and sends TYPE NORM, so the marker
            ' stays on as a normal marker.
            SendCommand(":CALC:MARK" & markerString & ":TYPE NORM", False, status)
        End If
    End Sub

    Private Sub MkrNorTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mkr1NorTextBox.Leave, Mkr2NorTextBox.Leave, Mkr3NorTextBox.Leave, Mkr4NorTextBox.Leave, Mkr5NorTextBox.Leave, Mkr6NorTextBox.Leave
        ' Same empty-box restore as the peak Leave handlers, applied to the normal marker boxes.
        If sender.text = "" Then sender.text = TextLastString
        MkrNorTextBoxSetting(sender)
    End Sub
End Class
