' Connects the form to a measuring instrument through VISA and exchanges text commands with it.
' SeachDevice lists local VISA instrument resources into one combo box per interface, enables
' those interfaces and picks a default radio button. ConnectToolStripButton_Click then opens the
' chosen resource, checks the identification reply and switches the form into its connected
' layout. SendCommand and SendCommand_TraceReadByte write or query through whichever session the
' checked radio button selects: spSession for the serial port, mbSession for the rest. Both do
' nothing unless ConnectFlag is set, and on any I/O error they call StopConnect.
Imports NationalInstruments.VisaNS

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

#Region "Variables"


#End Region

#Region "Connection Select and Connect"
    ''' <summary>
    ''' Rebuilds the interface list from scratch. Every interface is disabled first and re-enabled
    ''' only if a matching resource is found, so a rescan never leaves a stale choice active. It
    ''' returns Nothing, so callers use it only for its effects on the form.
    ''' </summary>
    Function SeachDevice()
        COMComboBox.Items.Clear()
        COMComboBox.Text = ""
        TCPIPComboBox.Items.Clear()
        TCPIPComboBox.Text = ""
        USBComboBox.Items.Clear()
        USBComboBox.Text = ""
        GPIBComboBox.Items.Clear()
        GPIBComboBox.Text = ""

        ComPortRadioButton.Enabled = False
        COMComboBox.Visible = True
        COMComboBox.Enabled = False
        BauRateComboBox.Enabled = False
        TCPIPRadioButton.Enabled = False
        TCPIPComboBox.Visible = False
        TCPIPComboBox.Enabled = False
        USBRadioButton.Enabled = False
        USBComboBox.Visible = False
        USBComboBox.Enabled = False
        GPIBRadioButton.Enabled = False
        GPIBComboBox.Visible = False
        GPIBComboBox.Enabled = False
        IP1TextBox.Enabled = False
        IP2TextBox.Enabled = False
        IP3TextBox.Enabled = False
        IP4TextBox.Enabled = False

        Cursor.Current = Cursors.WaitCursor
        Try
            ' "?*INSTR" matches only VISA resources ending in INSTR, so socket resources are not
            ' listed here. The wireless path builds its own socket resource string when
            ' connecting.
            Dim devices As String() = NationalInstruments.VisaNS.ResourceManager.GetLocalManager().FindResources("?*INSTR")
            ' An empty result only shows the message. The loop below then does nothing, and the
            ' selection block after the Try falls through to the wireless radio button.
            If devices.Length = 0 Then
                MessageBox.Show("Communication source not found!!")
            End If
            Dim n As Integer = 0
            For Each i As String In devices
                ' Lets the form repaint and handle input between resources during a long scan.
                Application.DoEvents()
                Dim interfaceName = ""
                Dim vTypeInt As HardwareInterfaceType
                Dim boardNum As Short
                NationalInstruments.VisaNS.ResourceManager.GetLocalManager.ParseResource(i, vTypeInt, boardNum)
                ' Resources are sorted by the first matching substring in the order ASRL, TCPIP,
                ' USB, GPIB, so a name containing more than one of these lands in the earliest
                ' branch.
                If i.Contains("ASRL") Then
                    COMComboBox.Items.Add(i)
                    COMComboBox.Enabled = True
                    ComPortRadioButton.Enabled = True
                    ' Setting index 0 on every add keeps the first resource found for each
                    ' interface selected.
                    COMComboBox.SelectedIndex = 0

                ElseIf i.Contains("TCPIP") Then
                    TCPIPComboBox.Items.Add(i)
                    TCPIPComboBox.Enabled = True
                    TCPIPRadioButton.Enabled = True
                    TCPIPComboBox.SelectedIndex = 0


                ElseIf i.Contains("USB") Then
                    USBComboBox.Items.Add(i)
                    USBComboBox.Enabled = True
                    USBRadioButton.Enabled = True
                    USBComboBox.SelectedIndex = 0

                ElseIf i.Contains("GPIB") Then
                    GPIBComboBox.Items.Add(i)
                    GPIBComboBox.Enabled = True
                    GPIBRadioButton.Enabled = True
                    GPIBComboBox.SelectedIndex = 0


                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error01", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

            Cursor.Current = Cursors.Default
        End Try

        ' This runs even if the scan threw. It picks the default interface in the priority COM,
        ' USB, GPIB, TCPIP, and falls back to wireless when none was found. The baud rate box is
        ' enabled only for the serial choice.
        If ComPortRadioButton.Enabled = True Then
            ComPortRadioButton.Checked = True
            BauRateComboBox.Enabled = True
        ElseIf USBRadioButton.Enabled = True Then
            USBRadioButton.Checked = True
        ElseIf GPIBRadioButton.Enabled = True Then
            GPIBRadioButton.Checked = True
        ElseIf TCPIPRadioButton.Enabled = True Then
            TCPIPRadioButton.Checked = True
        Else
            WirelessRadioButton.Checked = True
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Checks the first address octet as it is typed. A value of 0 or above 223 is replaced with
    ''' 223. Assigning Text re-raises this event, and the second pass sees "223" (length 3) and
    ''' moves focus on.
    ''' </summary>
    Private Sub IP1TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP1TextBox.TextChanged
        If IP1TextBox.Text <> "" Then
            If CDbl(IP1TextBox.Text) <= 0 Or CDbl(IP1TextBox.Text) > 223 Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 1 and 223", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP1TextBox.Text = 223
            End If
            ' Three digits is the longest octet, so focus moves to the next box automatically.
            If IP1TextBox.TextLength = 3 Then
                IP2TextBox.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' For example, typing "300" is replaced with "255". The re-raised event then finds three
    ''' characters and moves focus to IP3TextBox.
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
    ''' The last octet has no box to advance to, so only the range check applies.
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
    ''' In VB, And binds tighter than Or, so this accepts the digits 0–9 or backspace (Chr(8)), and
    ''' marks every other key, including ".", as handled so it is not inserted.
    ''' </summary>
    Private Sub IP1TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP1TextBox.KeyPress
        If e.KeyChar >= "0" And e.KeyChar <= "9" Or e.KeyChar = Chr(8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

        ' A "." is never typed into the box, but it jumps to the next octet once this one has at
        ' least one digit.
        If e.KeyChar = "." And IP1TextBox.Text <> "" Then
            IP2TextBox.Focus()
        End If
    End Sub

    Private Sub IP2TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP2TextBox.KeyPress
        If e.KeyChar >= "0" And e.KeyChar <= "9" Or e.KeyChar = Chr(8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

        If e.KeyChar = "." And IP2TextBox.Text <> "" Then
            IP3TextBox.Focus()
        End If

        ' Backspace on an already empty box moves back to the previous octet. The keystroke itself
        ' is still passed through.
        If e.KeyChar = Chr(8) And IP2TextBox.Text = "" Then
            IP1TextBox.Focus()
        End If
    End Sub

    Private Sub IP3TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP3TextBox.KeyPress
        If e.KeyChar >= "0" And e.KeyChar <= "9" Or e.KeyChar = Chr(8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

        If e.KeyChar = "." And IP3TextBox.Text <> "" Then
            IP4TextBox.Focus()
        End If

        If e.KeyChar = Chr(8) And IP3TextBox.Text = "" Then
            IP2TextBox.Focus()
        End If
    End Sub

    Private Sub IP4TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP4TextBox.KeyPress
        If e.KeyChar >= "0" And e.KeyChar <= "9" Or e.KeyChar = Chr(8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        If e.KeyChar = Chr(8) And IP4TextBox.Text = "" Then
            IP3TextBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' One handler for all listed combo boxes: every typed character is discarded, so their text
    ''' can change only by choosing a list item.
    ''' </summary>
    Private Sub ComboBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TCPIPComboBox.KeyPress, GPIBComboBox.KeyPress, USBComboBox.KeyPress, COMComboBox.KeyPress, VBWComboBox.KeyPress, RBWComboBox.KeyPress, UnitComboBox.KeyPress, AvgTypeComboBox.KeyPress, Trace1DetComboBox.KeyPress, Trace2DetComboBox.KeyPress, Trace4DetComboBox.KeyPress, Trace3DetComboBox.KeyPress, Mkr1TacComboBox.KeyPress, ScaleComboBox.KeyPress, Mkr3TacComboBox.KeyPress, Mkr2TacComboBox.KeyPress, Mkr6TacComboBox.KeyPress, Mkr5TacComboBox.KeyPress, Mkr4TacComboBox.KeyPress, SelectMkrComboBox.KeyPress, LimitTraceSelectComboBox.KeyPress, BauRateComboBox.KeyPress
        e.Handled = True
    End Sub

    Private Sub ComboBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TCPIPComboBox.KeyDown, GPIBComboBox.KeyDown, USBComboBox.KeyDown, COMComboBox.KeyDown, VBWComboBox.KeyDown, RBWComboBox.KeyDown, UnitComboBox.KeyDown, AvgTypeComboBox.KeyDown, Trace1DetComboBox.KeyDown, Trace2DetComboBox.KeyDown, Trace4DetComboBox.KeyDown, Trace3DetComboBox.KeyDown, Mkr1TacComboBox.KeyDown, ScaleComboBox.KeyDown, Mkr3TacComboBox.KeyDown, Mkr2TacComboBox.KeyDown, Mkr6TacComboBox.KeyDown, Mkr5TacComboBox.KeyDown, Mkr4TacComboBox.KeyDown, SelectMkrComboBox.KeyDown, LimitTraceSelectComboBox.KeyDown, BauRateComboBox.KeyDown
        ' Only the Up and Down arrows keep their default behaviour, so the selection can be
        ' stepped with the keyboard. Every other key is marked handled.
        If e.KeyValue <> Keys.Down And e.KeyValue <> Keys.Up Then
            e.Handled = True
        End If
    End Sub


    Function SendCommand(ByVal commandstring As String, ByVal selectcase As Boolean, Optional ByRef sendflag As Boolean = False) As String
        'Send data and return value to other function 
        'commandstring = input command 
        'selectcase = false: "Write only" , selectcase=true: "Query" 
        'sendflag = true if success to write , sendflag = false if fail to write 
        Dim strdata As String = ""
        ' When ConnectFlag is False nothing is sent, an empty string is returned and sendflag
        ' keeps the caller's value. The same happens if no interface radio button is checked.
        Try
            If ConnectFlag = True Then
                If ComPortRadioButton.Checked Then
                    Select Case selectcase
                        Case False
                            ' Serial, USB, GPIB and wireless commands get CRLF appended. The TCPIP
                            ' branch sends the bare string, and that session was opened with
                            ' SendEndEnabled and line feed as its termination character.
                            spSession.Write(commandstring + vbCrLf)
                        Case True
                            strdata = spSession.Query(commandstring + vbCrLf)
                    End Select
                    sendflag = True
                ElseIf TCPIPRadioButton.Checked Then
                    Select Case selectcase
                        Case False
                            mbSession.Write(commandstring)
                        Case True
                            strdata = mbSession.Query(commandstring)
                    End Select
                    sendflag = True
                ElseIf USBRadioButton.Checked Then
                    Select Case selectcase
                        Case False
                            mbSession.Write(commandstring + vbCrLf)
                        Case True
                            strdata = mbSession.Query(commandstring + vbCrLf)
                    End Select
                    sendflag = True
                ElseIf GPIBRadioButton.Checked Then
                    Select Case selectcase
                        Case False
                            mbSession.Write(commandstring + vbCrLf)
                        Case True
                            strdata = mbSession.Query(commandstring + vbCrLf)
                    End Select
                    sendflag = True

                ElseIf WirelessRadioButton.Checked Then
                    Select Case selectcase
                        Case False
                            mbSession.Write(commandstring + vbCrLf)
                        Case True
                            strdata = mbSession.Query(commandstring + vbCrLf)
                    End Select
                    sendflag = True
                End If
            End If
            Return strdata
        Catch ex As Exception
            ' On failure the connection is torn down through StopConnect before the message, and
            ' the caller receives Nothing instead of an empty string.
            sendflag = False
            StopConnect()
            MessageBox.Show(ex.Message, "Error02", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return Nothing 'when error function, return null value
    End Function
    ''' <summary>
    ''' Reads a binary trace reply and turns it into a comma-separated text list of display values,
    ''' using the unit, RefLevel and ScaleValue currently set on the form.
    ''' </summary>
    Function SendCommand_TraceReadByte(ByVal commandstring As String, ByVal selectcase As Boolean, ByRef sendflag As Boolean) As String
        'Send data and return value to other function (SendCommand function can't return array) 
        'commandstring = input command, selectcase = false: "Write only" , selectcase=true: "Query" 
        'sendflag = true if success to write , sendflag = false if fail to write
        Dim buffer() As Byte = New Byte() {}
        Dim strdata As String = ""
        Try
            If ConnectFlag = True Then
                If ComPortRadioButton.Checked Then
                    Select Case selectcase
                        Case False
                            spSession.Write(commandstring + vbCrLf)
                        Case True
                            spSession.Write(commandstring + vbCrLf)
                            ' The query is split into Write followed by ReadByteArray so the reply
                            ' is kept as raw bytes rather than text.
                            buffer = spSession.ReadByteArray()
                    End Select
                    sendflag = True
                ElseIf TCPIPRadioButton.Checked Then
                    Select Case selectcase
                        Case False
                            mbSession.Write(commandstring)
                        Case True
                            mbSession.Write(commandstring)
                            buffer = mbSession.ReadByteArray()
                    End Select
                    sendflag = True
                ElseIf USBRadioButton.Checked Then
                    Select Case selectcase
                        Case False
                            mbSession.Write(commandstring + vbCrLf)
                        Case True
                            mbSession.Write(commandstring + vbCrLf)
                            buffer = mbSession.ReadByteArray()
                    End Select
                    sendflag = True
                ElseIf GPIBRadioButton.Checked Then
                    Select Case selectcase
                        Case False
                            mbSession.Write(commandstring + vbCrLf)
                        Case True
                            mbSession.Write(commandstring + vbCrLf)
                            buffer = mbSession.ReadByteArray()
                    End Select
                    sendflag = True
                ElseIf WirelessRadioButton.Checked Then
                    Select Case selectcase
                        Case False
                            mbSession.Write(commandstring + vbCrLf)
                        Case True
                            mbSession.Write(commandstring + vbCrLf)
                            buffer = mbSession.ReadByteArray()
                    End Select
                    sendflag = True
                End If


            End If

            Dim B1 As Integer
            Dim val As Double

            ' Each loop pass consumes one byte pair. The upper bound Length − 3 means the final
            ' two bytes of the buffer are never decoded. For example, a 6-byte buffer gives passes
            ' at 0 and 2 only.
            For B1 = 0 To buffer.Length - 3 Step 2
                ' Each sample is two bytes, high byte first, divided by 100, then offset by 58.
                ' For example, bytes 18 and 52 give (18*256+52)/100 - 58 = 46.60 - 58 = -11.4.
                val = (buffer(B1) * 256 + buffer(B1 + 1)) / 100 - 58


                ' The decoded value is scaled down from RefLevel. With RefLevel 0, ScaleValue 10
                ' and the −11.4 sample, the default branch gives 0 − (−11.4/45)·10 ≈ 2.53 and
                ' appends "2.53,". The Watts and Volts branches first convert RefLevel to dBm,
                ' apply the same formula, then convert the result back. Every entry, the last
                ' included, ends with a comma.
                Select Case (UnitComboBox.Text)
                    Case "Watts"
                        ' The Watts and Volts results use ToString() with no format, unlike the
                        ' two-decimal format of the default branch.
                        val = Changunit_WattstodBm(RefLevel) - (val / 45) * ScaleValue
                        strdata += Changunit_dBmtoWatts(val).ToString() + ","
                    Case "Volts"
                        val = Changunit_VoltstodBm(RefLevel) - (val / 45) * ScaleValue
                        strdata += Changunit_dBmtoVolts(val).ToString() + ","
                    Case Else
                        val = RefLevel - (val / 45) * ScaleValue
                        strdata += val.ToString("0.00") + ","
                End Select


            Next


            Return strdata
        Catch ex As Exception
            sendflag = False
            StopConnect()
            MessageBox.Show(ex.Message, "Error03", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return Nothing 'when error function, return null value
    End Function
#End Region

    ''' <summary>
    ''' Opens a session on the selected interface, reads the identification string, and commits to
    ''' the connected state only if the reply contains "V3".
    ''' </summary>
    Private Sub ConnectToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectToolStripButton.Click
        MainForm.MenuStrip1.Focus()
        Dim deviceName As String = ""
        Dim SendFlag As Boolean
        Try

            If ComPortRadioButton.Checked Then
                ' The serial settings (baud rate, RTS/CTS flow control) must be in place before
                ' the identification query, or the query would run on the port defaults.
                spSession = CType(ResourceManager.GetLocalManager().Open(COMComboBox.Text), SerialSession)
                spSession.BaudRate = Int(BauRateComboBox.Text)
                spSession.FlowControl = FlowControlTypes.RtsCts
                deviceName = spSession.Query("*idn?" + vbCrLf)


                ' The timeout is set after the identification query, so that first query runs with
                ' the session's existing timeout. Slower baud rates get longer timeouts, from 20 s
                ' at 9600 up to 250 s at 300. Unlisted rates use 20 s.
                Select Case BauRateComboBox.Text
                    Case "9600"
                        spSession.Timeout = 20000
                    Case "4800"
                        spSession.Timeout = 20000
                    Case "2400"
                        spSession.Timeout = 35000
                    Case "1200"
                        spSession.Timeout = 55000
                    Case "600"
                        spSession.Timeout = 150000
                    Case "300"
                        spSession.Timeout = 250000
                    Case Else
                        spSession.Timeout = 20000
                End Select
                ' Clearing after the query discards any leftover reply before normal commands
                ' begin.
                spSession.Clear()
                DeviceNameLabel.Text = COMComboBox.Text

            ElseIf TCPIPRadioButton.Checked Then
                mbSession = CType(ResourceManager.GetLocalManager().Open(TCPIPComboBox.Text), MessageBasedSession)
                ' TerminationCharacter 10 is line feed. Termination is turned off while the
                ' character is set and then back on, so reads end at a line feed.
                mbSession.Timeout = 5000
                mbSession.TerminationCharacterEnabled = False
                mbSession.TerminationCharacter = 10
                mbSession.TerminationCharacterEnabled = True
                mbSession.SendEndEnabled = True
                deviceName = mbSession.Query("*idn?")
                mbSession.Clear()
                DeviceNameLabel.Text = TCPIPComboBox.Text
            ElseIf USBRadioButton.Checked Then
                mbSession = CType(ResourceManager.GetLocalManager().Open(USBComboBox.Text), MessageBasedSession)
                mbSession.Timeout = 30000
                deviceName = mbSession.Query("*idn?" + vbCrLf)
                mbSession.Clear()
                DeviceNameLabel.Text = USBComboBox.Text
            ElseIf GPIBRadioButton.Checked Then
                mbSession = CType(ResourceManager.GetLocalManager().Open(GPIBComboBox.Text), MessageBasedSession)
                deviceName = mbSession.Query("*idn?" + vbCrLf)
                mbSession.Clear()
                DeviceNameLabel.Text = GPIBComboBox.Text
            ElseIf WirelessRadioButton.Checked Then
                ' The wireless path builds a raw socket resource on port 9000 from the four octet
                ' boxes. Socket sessions need the termination settings below to know where a reply
                ' ends.
                mbSession = CType(ResourceManager.GetLocalManager().Open("TCPIP0::" + IP1TextBox.Text + "." + IP2TextBox.Text + "." + IP3TextBox.Text + "." + IP4TextBox.Text + "::9000::SOCKET"), MessageBasedSession)
                mbSession.IOProtocol = IOProtocol.Normal
                mbSession.TerminationCharacter = 10
                mbSession.SendEndEnabled = True
                mbSession.TerminationCharacterEnabled = True
                mbSession.Timeout = 3000
                deviceName = mbSession.Query("*idn?" + vbCrLf)
                mbSession.Clear()
                DeviceNameLabel.Text = "TCPIP0::" + IP1TextBox.Text + "." + IP2TextBox.Text + "." + IP3TextBox.Text + "." + IP4TextBox.Text + "::9000::SOCKET"

            End If

            ' InStr returns the 1-based position or 0, so this accepts "V3" anywhere in the
            ' identification reply. RBW choices, button states, ConnectFlag and the layout are set
            ' only in this branch.
            If InStr(deviceName, "V3") > 0 Then
                Dim StrBandwith As String() = {"Auto", "1MHz", "300kHz", "100kHz", "120kHz*", "30kHz", "10kHz", "9kHz*", "3kHz", "1kHz", "300Hz", "200Hz*", "100Hz", "30Hz", "10Hz", "3Hz", "1Hz"}
                IDNSelect = True
                RBWComboBox.Items.Clear() 'Delete RBW items 
                RBWComboBox.Items.AddRange(StrBandwith) 'Add RBW items 
                ConnectToolStripButton.Enabled = False
                RefreshToolStripButton.Enabled = False
                DisconnectToolStripButton.Enabled = True
                ConnectionPortGroupBox.Visible = False
                WirelessGroupBox.Visible = False
                ConnectFlag = True
                ' The settings group takes the place of the hidden connection group.
                SettingGroupBox.Location = ConnectionPortGroupBox.Location
                RecordToolStripButton.Enabled = True
                PictureToolStripButton.Enabled = True
                SettingAllParameterToolStripButton.Enabled = True
                GetToolStrip.Refresh()
                ' ConnectFlag is already True here, which SendCommand requires. Jitter is switched
                ' on and then off before SettingAllParameter pushes the form's settings.
                SendCommand(":CALCulate:JITTer:STATe ON", False, SendFlag)
                SendCommand(":CALCulate:JITTer:STATe OFF", False, SendFlag)
                SettingAllParameter()
                RecordRunChangeFlag = False
            ElseIf InStr(deviceName, "V2") > 0 Then
                MessageBox.Show("Model Error!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                MainForm.MenuStrip1.Focus()
                StopConnect()
                DisposeOpenSession()
            Else
                DisposeOpenSession()
            End If
        Catch ex As Exception
            ' The session is released only if the failure came before ConnectFlag was set. After
            ' that point a failure leaves the connection in place.
            If ConnectFlag = False Then
                DisposeOpenSession()
            End If
            MessageBox.Show(ex.Message, "Error04", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Picks which session to dispose from the radio button that is checked now. If the selection
    ''' changes between opening and disposing, the other session field is the one released.
    ''' </summary>
    Private Sub DisposeOpenSession()
        If ComPortRadioButton.Checked Then
            If spSession IsNot Nothing Then spSession.Dispose()
        ElseIf mbSession IsNot Nothing Then
            mbSession.Dispose()
        End If
    End Sub

End Class
