' Formats instrument readings as strings with unit suffixes and parses frequency strings back to
' hertz. It also finds the VISA instruments that fill the connection choices and handles typing
' and clicks for the IP address boxes and the twenty peak-frequency boxes. Peak boxes hold
' megahertz values. Their TextChanged handler places the matching Peak marker on a 600-pixel
' logarithmic axis built from FreqStartValue and FreqSpanValue. A click on the trace does the
' inverse mapping and writes into the first empty box, which fires that same handler. SeachDevice
' sets which connection radio buttons are enabled and which one is checked.
Imports System.IO.Ports
Imports NationalInstruments.VisaNS

Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Frequency span, treated in the same unit as FreqStartValue, since the handlers below divide
    ''' both by 1000000 to get MHz; both handlers spread it over 600 pixel columns, so a zero span
    ''' leaves no axis to map onto.
    ''' </summary>
    Dim FreqSpanValue As Double

#Region "Routine"
    ''' <summary>
    ''' Paramstring must match the unit name including its trailing line feed; any other value, even
    ''' the same name without the line feed, returns Nothing.
    ''' </summary>
    Public Function AmpUnitChang(ByVal AmpValue As Double, ByVal Paramstring As String) As String
        Select Case Paramstring
            Case "DBM" & vbLf
                Return AmpValue.ToString & "  dBm"
            Case "DBMV" & vbLf
                Return AmpValue.ToString & "  dBmV"
            Case "DBUV" & vbLf
                Return AmpValue.ToString & "  dBuV/m"
            Case "WATTS" & vbLf
                ' Scale tests run from smallest to largest, so the first threshold the value does
                ' not exceed wins: 0.0005 passes the 1e-6 test and fails the 0.001 test, giving
                ' "0.5  mW"; zero and negative values land in the pW branch.
                If AmpValue <= 0.000000000001 Then
                    AmpValue = AmpValue * 1000000000000
                    Return AmpValue.ToString & "  pW"
                ElseIf AmpValue <= 0.000000001 Then
                    AmpValue = AmpValue * 1000000000
                    Return AmpValue.ToString & "  nW"
                ElseIf AmpValue <= 0.000001 Then
                    AmpValue = AmpValue * 1000000
                    Return AmpValue.ToString & "  uW"
                ElseIf AmpValue <= 0.001 Then
                    AmpValue = AmpValue * 1000
                    Return AmpValue.ToString & "  mW"
                Else
                    Return AmpValue.ToString & "  W"
                End If
            Case "VOLTS" & vbLf
                ' Same smallest-first order: 2.5e-4 gives "0.25  mV", exactly 1e-6 gives "1  uV",
                ' and 2 gives "2  V".
                If AmpValue <= 0.000001 Then
                    AmpValue = AmpValue * 1000000
                    Return AmpValue.ToString & "  uV"
                ElseIf AmpValue <= 0.001 Then
                    AmpValue = AmpValue * 1000
                    Return AmpValue.ToString & "  mV"
                Else
                    Return AmpValue.ToString & "  V"
                End If
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Thresholds are inclusive and checked from largest down: 2.4e9 gives "2.4  GHz", 1000 gives
    ''' "1  kHz", and 999 or any negative value stays in Hz.
    ''' </summary>
    Public Function FreqUnitChange(ByVal FreqValue As Double) As String
        If FreqValue >= 1000000000 Then
            FreqValue = FreqValue / 1000000000
            Return FreqValue.ToString & "  GHz"
        ElseIf FreqValue >= 1000000 Then
            FreqValue = FreqValue / 1000000
            Return FreqValue.ToString & "  MHz"
        ElseIf FreqValue >= 1000 Then
            FreqValue = FreqValue / 1000
            Return FreqValue.ToString & "  kHz"
        Else
            Return FreqValue.ToString & "  Hz"
        End If
    End Function
    ''' <summary>
    ''' Checked from seconds down: 0.0025 gives "2.5  ms", while zero and negative values fall
    ''' through to the ns branch.
    ''' </summary>
    Public Function TimeUnitChange(ByVal TimeValue As Double) As String
        If TimeValue >= 1 Then
            Return TimeValue.ToString & "  s"
        ElseIf TimeValue >= 0.001 Then
            TimeValue = TimeValue * 1000
            Return TimeValue.ToString & "  ms"
        ElseIf TimeValue >= 0.000001 Then
            TimeValue = TimeValue * 1000000
            Return TimeValue.ToString & "  us"
        Else
            TimeValue = TimeValue * 1000000000
            Return TimeValue.ToString & "  ns"
        End If
    End Function

    ''' <summary>
    ''' Lowercases the input and scales whatever precedes the first unit found, so "1.5GHz" returns
    ''' 1.5e9; text with no unit at all is converted as plain hertz, and a non-numeric prefix makes
    ''' CDbl throw.
    ''' </summary>
    Public Function FreqStringChangeVale(ByVal FreqString As String) As Double
        Dim strArray As String()
        FreqString = LCase(FreqString)
        ' Order matters: "ghz", "mhz" and "khz" all contain "hz", so testing the bare suffix first
        ' would drop their scale.
        If InStr(FreqString, "ghz") > 0 Then
            strArray = Split(FreqString, "ghz")
            Return (CDbl(strArray(0)) * 1000000000)
        ElseIf InStr(FreqString, "mhz") > 0 Then
            strArray = Split(FreqString, "mhz")
            Return (CDbl(strArray(0)) * 1000000)
        ElseIf InStr(FreqString, "khz") > 0 Then
            strArray = Split(FreqString, "khz")
            Return (CDbl(strArray(0)) * 1000)
        Else
            strArray = Split(FreqString, "hz")
            Return (CDbl(strArray(0)))
        End If
    End Function 'FreqStringChangeVale

    ''' <summary>
    ''' Resets every connection control to cleared and disabled, then re-enables only the kinds of
    ''' resource found; it returns Nothing and is called for its effect on the form.
    ''' </summary>
    Public Function SeachDevice()
        COMComboBox.Items.Clear()
        COMComboBox.Text = ""
        TCPIPComboBox.Items.Clear()
        TCPIPComboBox.Text = ""
        USBComboBox.Items.Clear()
        USBComboBox.Text = ""
        GPIBComboBox.Items.Clear()
        GPIBComboBox.Text = ""
        COMComboBox.Enabled = False
        BauRateComboBox.Enabled = False
        ComPortRadioButton.Enabled = False
        TCPIPComboBox.Enabled = False
        TCPIPRadioButton.Enabled = False
        USBRadioButton.Enabled = False
        USBComboBox.Enabled = False
        GPIBComboBox.Enabled = False
        GPIBRadioButton.Enabled = False
        IP1TextBox.Enabled = False
        IP2TextBox.Enabled = False
        IP3TextBox.Enabled = False
        IP4TextBox.Enabled = False
        ' Start and Picture stay disabled when this method ends, whatever it finds.
        StartToolStripButton.Enabled = False
        PictureToolStripButton.Enabled = False
        Cursor.Current = Cursors.WaitCursor
        Dim nointstrs() As String
        Dim nointstr As String
        Dim nointerface As Short
        Dim hardint As HardwareInterfaceType
        Dim descript As String
        Try
            ' "?*INSTR" asks the local VISA resource manager for every INSTR resource; an empty
            ' result only shows a message, then the loop runs zero times and the wireless option
            ' is checked below.
            nointstrs = ResourceManager.GetLocalManager().FindResources("?*INSTR")
            If nointstrs.Length = 0 Then
                MessageBox.Show("Communication source not found!!")
            End If
            Dim index As Integer = 0
            For Each nointstr In nointstrs
                ' Lets the form repaint between resources while the wait cursor is shown.
                System.Windows.Forms.Application.DoEvents()
                descript = ""
                ResourceManager.GetLocalManager().ParseResource(nointstr, hardint, nointerface)
                ' Names are classed by substring in this order, and the first match wins; a name
                ' matching none of the four is skipped.
                If nointstr.Contains("ASRL") Then
                    COMComboBox.Items.Add(nointstr)
                    COMComboBox.Enabled = True
                    BauRateComboBox.Enabled = True
                    ComPortRadioButton.Enabled = True
                    ' Index 0 is set on every match, so the first resource of each kind stays
                    ' selected.
                    COMComboBox.SelectedIndex = 0
                    BauRateComboBox.SelectedIndex = 0
                ElseIf nointstr.Contains("TCPIP") Then
                    TCPIPComboBox.Items.Add(nointstr)
                    TCPIPComboBox.Enabled = True
                    TCPIPRadioButton.Enabled = True
                    TCPIPComboBox.SelectedIndex = 0
                ElseIf nointstr.Contains("USB") Then
                    USBComboBox.Items.Add(nointstr)
                    USBComboBox.Enabled = True
                    USBRadioButton.Enabled = True
                    USBComboBox.SelectedIndex = 0
                ElseIf nointstr.Contains("GPIB") Then
                    GPIBComboBox.Items.Add(nointstr)
                    GPIBComboBox.Enabled = True
                    GPIBRadioButton.Enabled = True
                    GPIBComboBox.SelectedIndex = 0
                End If
            Next nointstr
        Catch ex As Exception
            ' Any exception ends the scan, but resources already added stay listed and enabled.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Restores the cursor whether the scan succeeded or failed.
            Cursor.Current = Cursors.Default
        End Try
        ' Default choice follows this priority, not the scan order: if USB and TCPIP are both
        ' found, USB is checked.
        If ComPortRadioButton.Enabled Then
            ComPortRadioButton.Checked = True
        ElseIf USBRadioButton.Enabled Then
            USBRadioButton.Checked = True
        ElseIf GPIBRadioButton.Enabled Then
            GPIBRadioButton.Checked = True
        ElseIf TCPIPRadioButton.Enabled Then
            TCPIPRadioButton.Checked = True
        Else
            WirelessRadioButton.Checked = True
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' First octet must be 1 to 223; a value out of range is replaced by 223, which raises this
    ''' handler again with a valid value.
    ''' </summary>
    Private Sub IP1TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP1TextBox.TextChanged
        If IP1TextBox.Text <> "" Then
            If CDbl(IP1TextBox.Text) <= 0 Or CDbl(IP1TextBox.Text) > 223 Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 1 and 223", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP1TextBox.Text = 223
            End If
            ' After three characters, focus moves on so the address can be typed without tabbing.
            If IP1TextBox.TextLength = 3 Then
                IP2TextBox.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Octets two to four accept 0 to 255, and an out-of-range value is clamped to 255.
    ''' </summary>
    Private Sub IP2TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP2TextBox.TextChanged
        If IP2TextBox.Text <> "" Then
            If CDbl(IP2TextBox.Text) > 255 Or CDbl(IP2TextBox.Text) < 0 Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 0 and 255", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP2TextBox.Text = 255
            End If
            If IP2TextBox.TextLength = 3 Then
                IP3TextBox.Focus()
            End If
        End If
    End Sub

    Private Sub IP3TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP3TextBox.TextChanged
        If IP3TextBox.Text <> "" Then
            If CDbl(IP3TextBox.Text) > 255 Or CDbl(IP3TextBox.Text) < 0 Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 0 and 255", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP3TextBox.Text = 255
            End If
            If IP3TextBox.TextLength = 3 Then
                IP4TextBox.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Last octet has no auto-advance because no box follows it.
    ''' </summary>
    Private Sub IP4TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP4TextBox.TextChanged
        If IP4TextBox.Text <> "" Then
            If CDbl(IP4TextBox.Text) > 255 Or CDbl(IP4TextBox.Text) < 0 Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 0 and 255", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP4TextBox.Text = 255
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only digits and backspace reach the box; a typed '.' is swallowed, but in a non-empty box it
    ''' moves focus to the next octet.
    ''' </summary>
    Private Sub IP1TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP1TextBox.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        If e.KeyChar = "." And IP1TextBox.Text <> "" Then
            IP2TextBox.Focus()
        End If
    End Sub

    Private Sub IP2TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP2TextBox.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        If e.KeyChar = "." And IP2TextBox.Text <> "" Then
            IP3TextBox.Focus()
        End If
        ' Backspace in an empty box moves focus back so the previous octet can be edited.
        If e.KeyChar = ControlChars.Back And IP2TextBox.Text = "" Then
            IP1TextBox.Focus()
        End If
    End Sub

    Private Sub IP3TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP3TextBox.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        If e.KeyChar = "." And IP3TextBox.Text <> "" Then
            IP4TextBox.Focus()
        End If
        If e.KeyChar = ControlChars.Back And IP3TextBox.Text = "" Then
            IP2TextBox.Focus()
        End If
    End Sub

    Private Sub IP4TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP4TextBox.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Back And IP4TextBox.Text = "" Then
            IP3TextBox.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Accepts digits, control keys and a single '.' after at least one digit: "12" then '.' is
    ''' allowed, while "12.5" then '.' and a leading '.' are blocked.
    ''' </summary>
    Private Sub EditFreqTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EditFreq20TextBox.KeyPress, EditFreq19TextBox.KeyPress, EditFreq18TextBox.KeyPress, EditFreq17TextBox.KeyPress, EditFreq16TextBox.KeyPress, EditFreq15TextBox.KeyPress, EditFreq14TextBox.KeyPress, EditFreq13TextBox.KeyPress, EditFreq12TextBox.KeyPress, EditFreq11TextBox.KeyPress, EditFreq10TextBox.KeyPress, EditFreq9TextBox.KeyPress, EditFreq8TextBox.KeyPress, EditFreq7TextBox.KeyPress, EditFreq6TextBox.KeyPress, EditFreq5TextBox.KeyPress, EditFreq4TextBox.KeyPress, EditFreq3TextBox.KeyPress, EditFreq2TextBox.KeyPress, EditFreq1TextBox.KeyPress
        If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse (sender.text.IndexOf(".") = -1 AndAlso sender.text <> "" AndAlso e.KeyChar = ".") Then
            e.Handled = False
        Else
            e.Handled = True
        End If


    End Sub

    Private Sub EditFreqTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditFreq20TextBox.TextChanged, EditFreq19TextBox.TextChanged, EditFreq18TextBox.TextChanged, EditFreq17TextBox.TextChanged, EditFreq16TextBox.TextChanged, EditFreq15TextBox.TextChanged, EditFreq14TextBox.TextChanged, EditFreq13TextBox.TextChanged, EditFreq12TextBox.TextChanged, EditFreq11TextBox.TextChanged, EditFreq10TextBox.TextChanged, EditFreq9TextBox.TextChanged, EditFreq8TextBox.TextChanged, EditFreq7TextBox.TextChanged, EditFreq6TextBox.TextChanged, EditFreq5TextBox.TextChanged, EditFreq4TextBox.TextChanged, EditFreq3TextBox.TextChanged, EditFreq2TextBox.TextChanged, EditFreq1TextBox.TextChanged
        ' Name characters locate the marker: index 8 is the first digit after "EditFreq", and
        ' index 9 is either a second digit or the 'T' of "TextBox", so "EditFreq12TextBox" maps to
        ' "Peak12PictureBox" and "EditFreq7TextBox" to "Peak7PictureBox".
        Dim sendername() As Char = sender.Name
        Dim pixel As Integer
        Dim MarkPicPoint As System.Drawing.Point
        Dim FilPrecision As Double
        ' Hertz per pixel on a linear 600-column reading of the span.
        Dim FreqStep As Double = FreqSpanValue / 600

        ' A lone '.' is cleared, which raises this handler again with empty text and hides the
        ' marker.
        If sender.Text = "." Then
            sender.Text = ""
        End If
        If sender.Text <> "" Then
            ' The string is compared as a number, so input is capped at FREQ_MAXVALUE (3000 MHz).
            If sender.Text > FREQ_MAXVALUE Then
                sender.Text = FREQ_MAXVALUE
                sender.Select(sender.Text.Length, 0)
            ElseIf sender.Text = "00" Then
                sender.Text = "0"
                sender.Select(sender.Text.Length, 0)
            End If
            ' Markers are repositioned only while the Start button is checked.
            If StartToolStripButton.Checked = True Then
                ' Linear column, clamped to 0..600 and bumped up on any remainder: start 100 MHz,
                ' span 600 MHz and text "250.5" give 150 plus 1, so 151.
                pixel = Fix(((sender.Text * 1000000) - FreqStartValue)) \ FreqStep
                If pixel < 0 Then
                    pixel = 0
                End If
                If pixel > 600 Then
                    pixel = 600
                End If
                FilPrecision = ((sender.Text * 1000000) - FreqStartValue) Mod (FreqStep)
                If FilPrecision > 0 Then
                    pixel = pixel + 1
                End If

                ' Log-axis step in decades per column: start 10 MHz and span 990 MHz give
                ' log10(1000/10)/600 = 1/300, so "100" gives log10(10)*300 = column 300.
                ' FreqStartValue must be positive for these logs.
                Dim _multivalue As Double = Math.Log10(((FreqStartValue / 1000000) + (FreqSpanValue / 1000000)) / (FreqStartValue / 1000000)) / 600
                Dim pix As Integer = -1
                ' pix stays -1 for a zero value, so the range check below leaves the marker where
                ' it was.
                If Val(sender.Text) > 0 Then pix = Math.Log10(Val(sender.Text) / (FreqStartValue / 1000000)) / _multivalue

                ' Only columns 0..600 move the marker, and its Y is read from TraPixelValue at
                ' that column; a matching Peak picture box must exist, or indexing the Find result
                ' throws.
                If pix >= 0 AndAlso pix <= 600 Then
                    Dim myControl As Control
                    If sendername(9) >= "0" AndAlso sendername(9) <= "9" Then
                        myControl = Me.Controls.Find("Peak" & sendername(8) & sendername(9) & "PictureBox", True)(0)
                    Else
                        myControl = Me.Controls.Find("Peak" & sendername(8) & "PictureBox", True)(0)
                    End If
                    MarkPicPoint = New System.Drawing.Point(pix, TraPixelValue(pix))
                    myControl.Location = MarkPicPoint
                End If
            End If
        Else
            ' Clearing a box hides its marker and then redraws the remaining markers.
            If sendername(9) >= "0" AndAlso sendername(9) <= "9" Then
                Dim myControl As Control = Me.Controls.Find("Peak" & sendername(8) & sendername(9) & "PictureBox", True)(0)
                myControl.Visible = False
            Else
                Dim myControl As Control = Me.Controls.Find("Peak" & sendername(8) & "PictureBox", True)(0)
                myControl.Visible = False
            End If
            Call ReDrawMarker()
        End If
    End Sub

    Private Sub TracePictureBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TracePictureBox.MouseClick

        ' Clicks act only in peak-edit mode and only when the start label is not showing "--".
        If EditPeakTableToolStripButton.Checked = True And StartFreqLabel.Text <> "--" Then
            ' X must lie within the 600 columns that start at MAIN_SHIFT_X.
            If e.X >= MAIN_SHIFT_X AndAlso e.X <= (600 + MAIN_SHIFT_X) Then
                Dim i As Integer
                ' First empty box among 1..PEAK_COUNTER takes the click; when all are filled, the
                ' click only redraws.
                For i = 1 To PEAK_COUNTER
                    If Controls.Find("EditFreq" & i & "TextBox", True)(0).Text = "" Then
                        Dim FreqStep As Double = Math.Log10(((FreqStartValue / 1000000) + (FreqSpanValue / 1000000)) / (FreqStartValue / 1000000)) / 600
                        ' Inverse of the log mapping, cut to six decimal places of MHz: start 10
                        ' MHz, step 1/300 and a click 150 columns in give 10*10^0.5, written as
                        ' 31.622776. Setting Text raises EditFreqTextBox_TextChanged for that box.
                        Controls.Find("EditFreq" & i & "TextBox", True)(0).Text = Fix((10 ^ ((e.X - MAIN_SHIFT_X) * FreqStep)) * (FreqStartValue / 1000000) * 1000000) / 1000000
                        Call EditPeakFreqFix(i)
                        Exit For
                    End If
                Next
                ' Redraws once after the box is filled, or after nothing was filled.
                Call ReDrawMarker()
            End If
        End If

    End Sub
#End Region '&Routine

End Class 'ReadTraceForm
