' Toolbar handlers for a form that reads traces from a measurement instrument through NI-VISA.
' Four toggle handlers open and close their option panels, keeping only one panel open at a time
' and hiding the peak markers whenever a panel changes. The settings OK handler reopens whichever
' panel's toolbar button is still checked. The peak-table handlers run CheckDataGridViewData
' first, then fill the factor grids once per limit-line segment. Start loads the limit-line file
' and opens a VISA session on the chosen interface. It then checks the identification reply before
' it resets the trace array and calls ReadParameter.
Imports NationalInstruments.VisaNS
Imports System.Globalization

Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

#Region "全域變數"

    '主畫面與繪圖視窗左上角座標 SHIFT 量
    Private Const MAIN_SHIFT_X As Integer = 10
    ''' <summary>
    ''' Peak markers are named Peak1PictureBox to Peak20PictureBox, so loops use 1 To PEAK_COUNTER
    ''' for names and 0 To PEAK_COUNTER - 1 for PeakMoveFlag.
    ''' </summary>
    Private Const PEAK_COUNTER As Integer = 20 'Peak數
    ''' <summary>
    ''' Used as the inclusive upper bound of the outer clearing loop in Start, so rows 0 through 100
    ''' of TraMaxDataValue are reset.
    ''' </summary>
    Private Const LIMITLINE_COUNT As Double = 100.0  '陣列數目

    '讀取資料暫存

    Private mbSession As MessageBasedSession
    Private spSession As SerialSession
    Private Const MAXHOLDDELAYTIME As Integer = 3000 'Occupied訊號偵測時間
    Friend WithEvents ProbeFactorGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ProbeFactorToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CableLossToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CableLossGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PreampFactorGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PreampFactorToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents IntervalX1PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents IntervalX2PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents IntervalPinkPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents EditPeakSearchGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents OpenIntervalCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AddPeakButton As System.Windows.Forms.Button
    Friend WithEvents EMIFolderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PeakTableToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditPeakTableToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents BauRateComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents StandardMenuItem As System.Windows.Forms.ToolStripMenuItem


#End Region

#Region "工具列"
    ''' <summary>
    ''' One handler serves the Probe Factor, Cable Loss and Preamp Factor buttons. It hides every
    ''' panel, clears the other two buttons, then toggles the clicked button and its matching group
    ''' box. For example, an unchecked CableLossToolStripButton becomes checked and
    ''' CableLossGroupBox is shown.
    ''' </summary>
    Private Sub ProbeFactorToolStripButton_Click(sender As Object, e As EventArgs) Handles ProbeFactorToolStripButton.Click, CableLossToolStripButton.Click, PreampFactorToolStripButton.Click
        '判斷LimitLine開啟時傳送START按鈕狀態改變
        If LimitLineCounter >= 2 AndAlso SettingToolStripButton.Checked = True Then
            StartToolStripButton.Enabled = True
            PictureToolStripButton.Enabled = True
        End If
        '關閉其他功能選項視窗與選項
        EditPeakTableToolStripButton.Checked = False
        EditPeakTableGroupBox.Visible = False
        EditPeakSearchGroupBox.Visible = False
        PeakTableToolStripButton.Checked = False
        PeakGroupBox.Visible = False
        PeakTableSortGroupBox.Visible = False
        ProbeFactorGroupBox.Visible = False
        CableLossGroupBox.Visible = False
        PreampFactorGroupBox.Visible = False
        IntervalX1PictureBox.Visible = False
        IntervalX2PictureBox.Visible = False
        IntervalPinkPictureBox.Visible = False
        SettingToolStripButton.Checked = False
        SettingGroupBox.Visible = False
        'LimitLine外之Peak數
        For i As Integer = 1 To PEAK_COUNTER
            ' Find searches nested containers because of the True argument. Each Peak1 to Peak20
            ' PictureBox must exist, or indexing element 0 of the empty result throws.
            Dim OutPeaks() As Control = Me.Controls.Find("Peak" + CStr(i) + "PictureBox", True)
            OutPeaks(0).Visible = False
        Next
        'Exclusive Checked選項
        Select Case sender.name
            Case "ProbeFactorToolStripButton"
                CableLossToolStripButton.Checked = False
                PreampFactorToolStripButton.Checked = False
            Case "CableLossToolStripButton"
                ProbeFactorToolStripButton.Checked = False
                PreampFactorToolStripButton.Checked = False
            Case "PreampFactorToolStripButton"
                ProbeFactorToolStripButton.Checked = False
                CableLossToolStripButton.Checked = False
        End Select
        ' Removing the suffix leaves the function name, for example "PreampFactor". Joined with
        ' "GroupBox" below, it must match an existing group box name exactly.
        Dim FunctionName() As Char = CStr(Replace(sender.name, _
                                                    "ToolStripButton", "")).ToCharArray()

        '開啟/關閉功能選項視窗
        If sender.Checked = True Then
            sender.Checked = False
            Dim CloseGP() As Control = Me.Controls.Find(FunctionName & "GroupBox", True)
            CloseGP(0).Visible = False
        Else
            sender.Checked = True
            Dim OpenGP() As Control = Me.Controls.Find(FunctionName & "GroupBox", True)
            OpenGP(0).Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Closes the settings panel and restores the panel whose toolbar button is still checked. The
    ''' ElseIf order gives priority to Peak Table, then Edit Peak Table, Probe, Cable and Preamp.
    ''' </summary>
    Private Sub SeteingOKButton_Click(sender As Object, e As EventArgs) Handles SeteingOKButton.Click
        '以en-US執行，以免錯誤被轉換
        System.Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        '關閉設定選項視窗與選項
        SettingToolStripButton.Checked = False
        SettingGroupBox.Visible = False
        If LimitLineCounter >= 2 Then
            StartToolStripButton.Enabled = True
            PictureToolStripButton.Enabled = True
        End If
        If PeakTableToolStripButton.Checked = True Then
            PeakGroupBox.Visible = True
            PeakTableSortGroupBox.Visible = True
        ElseIf EditPeakTableToolStripButton.Checked = True Then
            EditPeakTableGroupBox.Visible = True
            EditPeakSearchGroupBox.Visible = True
            ' Interval markers and AddPeakButton follow the check box, the same way
            ' EditPeakTableToolStripButton_Click sets them when it opens the panel.
            If OpenIntervalCheckBox.Checked = True Then
                AddPeakButton.Enabled = True
                IntervalX1PictureBox.Visible = True
                IntervalX2PictureBox.Visible = True
                IntervalPinkPictureBox.Visible = True
            Else
                AddPeakButton.Enabled = False
                IntervalX1PictureBox.Visible = False
                IntervalX2PictureBox.Visible = False
                IntervalPinkPictureBox.Visible = False
            End If
        ElseIf ProbeFactorToolStripButton.Checked = True Then
            ProbeFactorGroupBox.Visible = True
        ElseIf CableLossToolStripButton.Checked = True Then
            CableLossGroupBox.Visible = True
        ElseIf PreampFactorToolStripButton.Checked = True Then
            PreampFactorGroupBox.Visible = True
        End If
        ' Update repaints invalidated areas at once, so the panel changes appear before control
        ' returns to the message loop.
        Me.Update()
    End Sub

    ''' <summary>
    ''' Toggles the automatic peak table panel. Any exception from the grid checks or the data fill
    ''' is shown in a message box instead of propagating.
    ''' </summary>
    Private Sub PeakTableToolStripButton_Click(sender As Object, e As EventArgs) Handles PeakTableToolStripButton.Click
        Try
            CheckDataGridViewData()
            '判斷LimitLine開啟時傳送START按鈕狀態改變
            If LimitLineCounter >= 2 AndAlso SettingToolStripButton.Checked = True Then
                StartToolStripButton.Enabled = True
                PictureToolStripButton.Enabled = True
            End If
            If PeakTableToolStripButton.Checked = True Then
                'Checked狀態改變執行
                PeakTableToolStripButton.Checked = False
                PeakGroupBox.Visible = False
                PeakTableSortGroupBox.Visible = False
                '關閉LimitIn外之Peak
                For j As Integer = 1 To PEAK_COUNTER
                    Dim OutPeaks() As Control = Me.Controls.Find("Peak" + CStr(j) + "PictureBox", True)
                    OutPeaks(0).Visible = False
                Next
            Else
                PeakTableToolStripButton.Checked = True
                '關閉設定選項視窗與選項
                SettingToolStripButton.Checked = False
                PeakGroupBox.Visible = True
                PeakTableSortGroupBox.Visible = True

                ' Peak move flags are cleared only when the panel opens. The edit-table handler
                ' clears them on every click.
                For s As Integer = 0 To PEAK_COUNTER - 1
                    PeakMoveFlag(s) = False
                Next
                ' Limit-line values come in start/stop frequency pairs, and y indexes the segment.
                ' With LimitLineCounter = 4, the bound is CInt(4 / 2 - 1) = 1, so segments 0 and 1
                ' use points 0–1 and 2–3. A count of 0 gives -1, and the loop is skipped.
                For y As Integer = 0 To CInt(LimitLineCounter / 2 - 1)
                    '輸出Data Grid資料
                    ProbeFactorDataGridTraceData(LimitLineValue(y * 2).freq, LimitLineValue(y * 2 + 1).freq, y)
                    CableLossDataGridViewTraceData(LimitLineValue(y * 2).freq, LimitLineValue(y * 2 + 1).freq, y)
                    PreampFactorDataGridViewTraceData(LimitLineValue(y * 2).freq, LimitLineValue(y * 2 + 1).freq, y)
                Next
            End If
            ' Mirrors the panel state in the main form's menu: Automatic follows this button, and
            ' Manual is cleared when it turns on.
            If PeakTableToolStripButton.Checked = False Then
                MainForm.AutomaticToolStripMenuItem.Checked = False
            Else
                MainForm.AutomaticToolStripMenuItem.Checked = True
                MainForm.ManualToolStripMenuItem.Checked = False
            End If
            If SortFreqRadioButton.Checked = True Then
                SortFreqRadioButton.Focus()
            Else
                SortAmpRadioButton.Focus()
            End If
            '關閉其他功能選項視窗與選項
            EditPeakTableToolStripButton.Checked = False
            EditPeakTableGroupBox.Visible = False
            EditPeakSearchGroupBox.Visible = False
            ProbeFactorToolStripButton.Checked = False
            ProbeFactorGroupBox.Visible = False
            CableLossToolStripButton.Checked = False
            CableLossGroupBox.Visible = False
            PreampFactorToolStripButton.Checked = False
            PreampFactorGroupBox.Visible = False
            IntervalX1PictureBox.Visible = False
            IntervalX2PictureBox.Visible = False
            IntervalPinkPictureBox.Visible = False
            SettingToolStripButton.Checked = False
            SettingGroupBox.Visible = False
            Me.Update()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Manual counterpart of the peak table handler. It toggles the edit panel and mirrors its
    ''' state to ManualToolStripMenuItem.
    ''' </summary>
    Private Sub EditPeakTableToolStripButton_Click(sender As Object, e As EventArgs) Handles EditPeakTableToolStripButton.Click
        Try
            '確認是否需將TextBox資料輸入至排序用陣列
            CheckDataGridViewData()
            '判斷LimitLine開啟時傳送START按鈕狀態改變
            If LimitLineCounter >= 2 AndAlso SettingToolStripButton.Checked = True Then
                StartToolStripButton.Enabled = True
                PictureToolStripButton.Enabled = True
            End If
            '關閉LimitIn外之Peak
            For j As Integer = 1 To PEAK_COUNTER
                Dim OutPeaks() As Control = Me.Controls.Find("Peak" + CStr(j) + "PictureBox", True)
                OutPeaks(0).Visible = False
                ' PeakMoveFlag is zero-based while marker names start at 1, hence j - 1.
                PeakMoveFlag(j - 1) = False
            Next
            If EditPeakTableToolStripButton.Checked = True Then
                '關閉其他功能選項視窗與選項
                EditPeakTableToolStripButton.Checked = False
                EditPeakTableGroupBox.Visible = False
                EditPeakSearchGroupBox.Visible = False
            Else
                EditPeakTableToolStripButton.Checked = True
                '關閉設定選項視窗與選項
                SettingToolStripButton.Checked = False
                EditPeakTableGroupBox.Visible = True
                EditPeakSearchGroupBox.Visible = True
                If OpenIntervalCheckBox.Checked = True Then
                    AddPeakButton.Enabled = True
                    IntervalX1PictureBox.Visible = True
                    IntervalX2PictureBox.Visible = True
                    IntervalPinkPictureBox.Visible = True
                Else
                    AddPeakButton.Enabled = False
                    IntervalX1PictureBox.Visible = False
                    IntervalX2PictureBox.Visible = False
                    IntervalPinkPictureBox.Visible = False
                End If
                ' Same segment pairing as the peak table handler: each pair of LimitLineValue
                ' entries gives the frequency range written for segment y.
                For y As Integer = 0 To CInt(LimitLineCounter / 2 - 1)
                    '輸出Data Grid資料
                    ProbeFactorDataGridTraceData(LimitLineValue(y * 2).freq, LimitLineValue(y * 2 + 1).freq, y)
                    CableLossDataGridViewTraceData(LimitLineValue(y * 2).freq, LimitLineValue(y * 2 + 1).freq, y)
                    PreampFactorDataGridViewTraceData(LimitLineValue(y * 2).freq, LimitLineValue(y * 2 + 1).freq, y)
                Next
            End If
            If EditPeakTableToolStripButton.Checked = False Then
                MainForm.ManualToolStripMenuItem.Checked = False
            Else
                MainForm.ManualToolStripMenuItem.Checked = True
                MainForm.AutomaticToolStripMenuItem.Checked = False
            End If
            ' The other panels are closed after focusing, but the interval markers stay as set
            ' above.
            OpenIntervalCheckBox.Focus()
            '關閉其他功能選項視窗與選項
            PeakTableToolStripButton.Checked = False
            PeakGroupBox.Visible = False
            PeakTableSortGroupBox.Visible = False
            ProbeFactorToolStripButton.Checked = False
            ProbeFactorGroupBox.Visible = False
            CableLossToolStripButton.Checked = False
            CableLossGroupBox.Visible = False
            PreampFactorToolStripButton.Checked = False
            PreampFactorGroupBox.Visible = False
            SettingToolStripButton.Checked = False
            SettingGroupBox.Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' The limit-line file is read before any connection attempt, from the folder text plus the
    ''' selected standard's menu text.
    ''' </summary>
    Private Sub StartToolStripButton_Click(sender As Object, e As EventArgs) Handles StartToolStripButton.Click
        '讀取儀器設定檔
        ReadDataDrawLimitLine(EMIFolderTextBox.Text + "\" + StandardMenuItem.Text)
        Dim m_ID As String = ""
        Try
            ' Only the first checked interface radio button is used. If none is checked, no
            ' session opens, m_ID stays empty, and none of the model checks match.
            If ComPortRadioButton.Checked = True Then
                spSession = ResourceManager.GetLocalManager().Open(COMComboBox.Text)
                ' Int truncates the text before CInt. Non-numeric text throws, and the Catch stops
                ' the sweep and shows the message.
                spSession.BaudRate = CInt(Int(BauRateComboBox.Text))
                spSession.FlowControl = FlowControlTypes.RtsCts
                ' The identification query runs before the timeout below is set, so it uses the
                ' session's default timeout. The serial and USB/GPIB queries append CR LF
                ' themselves.
                m_ID = spSession.Query("*idn?" & vbCrLf)
                ' Slower rates get longer timeouts, for example 2400 baud gives 35000 ms and 300
                ' baud gives 250000 ms. Any rate not listed gets 20000 ms.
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
                spSession.Clear()
                DeviceNameLabel.Text = COMComboBox.Text
            ElseIf TCPIPRadioButton.Checked = True Then
                mbSession = ResourceManager.GetLocalManager().Open(TCPIPComboBox.Text)
                mbSession.Timeout = 5000
                ' Termination is switched off, the line-feed character (10) is set, and then
                ' termination is switched back on. Reads end at LF, so the TCPIP query carries no
                ' CR LF.
                mbSession.TerminationCharacterEnabled = False
                mbSession.TerminationCharacter = 10
                mbSession.TerminationCharacterEnabled = True
                mbSession.SendEndEnabled = True
                m_ID = mbSession.Query("*idn?")
                mbSession.Clear()
                DeviceNameLabel.Text = TCPIPComboBox.Text
            ElseIf USBRadioButton.Checked = True Then
                mbSession = ResourceManager.GetLocalManager().Open(USBComboBox.Text)
                mbSession.Timeout = 30000
                m_ID = mbSession.Query("*idn?" & vbCrLf)
                mbSession.Clear()
                DeviceNameLabel.Text = USBComboBox.Text
            ElseIf GPIBRadioButton.Checked = True Then
                mbSession = ResourceManager.GetLocalManager().Open(GPIBComboBox.Text)
                m_ID = mbSession.Query("*idn?" & vbCrLf)
                mbSession.Clear()
                DeviceNameLabel.Text = GPIBComboBox.Text
            ElseIf WirelessRadioButton.Checked = True Then
                ' The resource string is built from the four IP text boxes as a raw socket on port
                ' 9000. The same string is shown in DeviceNameLabel below.
                mbSession = ResourceManager.GetLocalManager().Open("TCPIP0::" & IP1TextBox.Text & "." & IP2TextBox.Text & "." & IP3TextBox.Text & "." & IP4TextBox.Text & "::9000::SOCKET")
                mbSession.IOProtocol = IOProtocol.Normal
                mbSession.TerminationCharacter = 10
                mbSession.SendEndEnabled = True
                mbSession.TerminationCharacterEnabled = True
                ' The wireless link waits 3000 ms for I/O.
                mbSession.Timeout = 3000
                m_ID = mbSession.Query("*idn?")
                mbSession.Clear()
                DeviceNameLabel.Text = "TCPIP0::" & IP1TextBox.Text & "." & IP2TextBox.Text & "." & IP3TextBox.Text & "." & IP4TextBox.Text & "::9000::SOCKET"
            End If
            ' Only the identification reply's substrings decide the path. "V3" leads to a span
            ' query, and "V2" stops with a model error. Any other reply leaves the session open
            ' and does nothing more.
            If InStr(m_ID, "V3") > 0 Then
                If ComPortRadioButton.Checked = True Then
                    ' Two SCPI commands are sent in one message: set full span, then query the
                    ' span. The reply is tested for "3.25" or "3.00".
                    m_ID = spSession.Query(":FREQ:SPAN:FULL;:FREQ:SPAN?" & vbCrLf)
                ElseIf TCPIPRadioButton.Checked = True Then
                    m_ID = mbSession.Query(":FREQ:SPAN:FULL;:FREQ:SPAN?")
                ElseIf USBRadioButton.Checked = True Then
                    m_ID = mbSession.Query(":FREQ:SPAN:FULL;:FREQ:SPAN?" & vbCrLf)
                ElseIf GPIBRadioButton.Checked = True Then
                    m_ID = mbSession.Query(":FREQ:SPAN:FULL;:FREQ:SPAN?" & vbCrLf)
                ElseIf WirelessRadioButton.Checked = True Then
                    m_ID = mbSession.Query(":FREQ:SPAN:FULL;:FREQ:SPAN?")
                End If
                If InStr(m_ID, "3.25") > 0 Then
                    ' SingleSweep is cleared before ReadParameter starts reading.
                    SingleSweep = False
                    '初始化儲存所有資料的陣列
                    For Times As Double = 0 To LIMITLINE_COUNT Step 1
                        For LimitArry As Integer = 0 To 600 Step 1
                            TraMaxDataValue(0 + Times, LimitArry) = -110
                        Next
                    Next
                    ReadParameter()
                ElseIf InStr(m_ID, "3.00") > 0 Then
                    StopSweep()
                    MessageBox.Show("Model Error!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            ElseIf InStr(m_ID, "V2") > 0 Then
                StopSweep()
                MessageBox.Show("Model Error!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            StopSweep()
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


#End Region


End Class
