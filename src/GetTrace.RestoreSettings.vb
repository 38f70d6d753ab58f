' Loads a saved measurement setup from a text file the user picks and copies it into the form's
' controls, one "Header:value" line at a time. Each recognised header sets a text box, combo box
' index, radio button, check box or numeric up-down, and unknown headers are skipped. Per-trace
' and per-marker controls are located by building their names from the digit inside the header.
' ConnectFlag is held False while the controls change and restored afterwards. Then
' ChcekLimitTrace runs, and SettingAllParameter runs only if the flag is True.
Imports System.IO
Imports System.Text

Imports NationalInstruments.VisaNS

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every path returns Nothing. Failures are reported in a message box rather than to the
    ''' caller.
    ''' </summary>
    Public Function RestoreSetting() As Object
        Dim SavedConnectFlag As Boolean = ConnectFlag
        Dim FileOpen As StreamReader = Nothing
        Try
            ' If the dialog is cancelled, no control and no flag changes.
            If SettingOpenFileDialog.ShowDialog() = DialogResult.OK Then
                If SettingOpenFileDialog.FileName <> "" Then
                    SavedConnectFlag = ConnectFlag
                    ConnectFlag = False

                    ' Decoded as ASCII, so any non-ASCII byte in the file reaches the controls as
                    ' '?'.
                    FileOpen = My.Computer.FileSystem.OpenTextFileReader(SettingOpenFileDialog.FileName, Encoding.ASCII)
                    Dim OneLine As String
                    Dim SplitLine As String()
                    Dim LineHeader, LineTail As String
                    ' Peek returns -1 at end of stream, so every line is read, including a last
                    ' line with no trailing newline.
                    While FileOpen.Peek >= 0
                        OneLine = FileOpen.ReadLine
                        ' The header is the text before the first colon. Most headers use only
                        ' SplitLine(1), so text after a second colon is dropped. A line with no
                        ' colon gives a one-element array; if its header is recognised, reading
                        ' SplitLine(1) throws and the Catch stops the load.
                        SplitLine = Split(OneLine, ":")
                        LineHeader = SplitLine(0)
                        If LineHeader = "Start" Then
                            StartFreqTextBox.Text = SplitLine(1)
                        ElseIf LineHeader = "Stop" Then
                            StopFreqTextBox.Text = SplitLine(1)
                        ElseIf LineHeader = "Center" Then
                            CenterFreqTextBox.Text = SplitLine(1)
                        ElseIf LineHeader = "Span" Then
                            SpanTextBox.Text = SplitLine(1)
                        ElseIf LineHeader = "Amp" Then
                            AmpTextBox.Text = SplitLine(1)
                        ElseIf LineHeader = "Unit" Then
                            ' The string is converted implicitly to an Integer index. Non-numeric
                            ' text or an index outside the list throws, which ends the load and
                            ' leaves later lines unapplied.
                            UnitComboBox.SelectedIndex = SplitLine(1)
                        ElseIf LineHeader = "Scale" Then
                            ScaleComboBox.SelectedIndex = SplitLine(1)
                        ElseIf LineHeader = "SweepAuto" Then
                            ' Only the exact text "True" selects automatic sweep; any other value,
                            ' such as "true" or "1", selects manual.
                            If SplitLine(1) = "True" Then
                                SweepAutoRadioButton.Checked = True
                            Else
                                SweepManRadioButton.Checked = True
                            End If
                        ElseIf LineHeader = "SweepTime" Then
                            SweepManTextBox.Text = SplitLine(1)
                        ElseIf LineHeader = "RBW" Then
                            RBWComboBox.SelectedIndex = SplitLine(1)
                        ElseIf LineHeader = "VBW" Then
                            VBWComboBox.SelectedIndex = SplitLine(1)
                        ElseIf LineHeader = "Avg" Then
                            If SplitLine(1) = "True" Then
                                AvgONRadioButton.Checked = True
                            Else
                                AvgOFFRadioButton.Checked = True
                            End If
                        ElseIf LineHeader = "AvgValue" Then
                            AvgONValueTextBox.Text = SplitLine(1)
                        ElseIf LineHeader = "AvgType" Then
                            AvgTypeComboBox.SelectedIndex = SplitLine(1)
                        ElseIf LineHeader = "PeakThreshold" Then
                            If SplitLine(1) = "True" Then
                                PeakThresholdCheckBox.Checked = True
                            Else
                                PeakThresholdCheckBox.Checked = False
                            End If
                        ElseIf LineHeader = "PeakThresholdValue" Then
                            PeakThresholdTextBox.Text = SplitLine(1)
                        ElseIf LineHeader = "PeakExcursionValue" Then
                            PeakExcursionTextBox.Text = SplitLine(1)
                        ElseIf LineHeader = "PeakTrack" Then
                            If SplitLine(1) = "True" Then
                                PeakTrackCheckBox.Checked = True
                            Else
                                PeakTrackCheckBox.Checked = False
                            End If
                        ElseIf (LineHeader = "Tra1" Or LineHeader = "Tra2" Or LineHeader = "Tra3" Or LineHeader = "Tra4") Then
                            Dim TraceIndex As Integer
                            ' The fourth character is the trace digit, e.g. "Tra3" gives 3.
                            ' Controls.Find searches nested containers, and (0) throws if no
                            ' control has the built name.
                            TraceIndex = Mid(SplitLine(0), 4, 1)
                            Dim TraceCWRadioButton As RadioButton = CType(Me.Controls.Find("Tra" & TraceIndex & "CWRadioButton", True)(0), RadioButton)
                            Dim TraceMaxRadioButton As RadioButton = CType(Me.Controls.Find("Tra" & TraceIndex & "MaxRadioButton", True)(0), RadioButton)
                            Dim TraceMinRadioButton As RadioButton = CType(Me.Controls.Find("Tra" & TraceIndex & "MinRadioButton", True)(0), RadioButton)
                            Dim TraceViewRadioButton As RadioButton = CType(Me.Controls.Find("Tra" & TraceIndex & "ViewRadioButton", True)(0), RadioButton)
                            Dim TraceBlankRadioButton As RadioButton = CType(Me.Controls.Find("Tra" & TraceIndex & "BlankRadioButton", True)(0), RadioButton)
                            LineTail = SplitLine(1)
                            ' A mode text other than these five leaves that trace's radio buttons
                            ' as they were.
                            If LineTail = "Clear & Write" Then
                                TraceCWRadioButton.Checked = True
                            ElseIf LineTail = "Max Hold" Then
                                TraceMaxRadioButton.Checked = True
                            ElseIf LineTail = "Min Hold" Then
                                TraceMinRadioButton.Checked = True
                            ElseIf LineTail = "View" Then
                                TraceViewRadioButton.Checked = True
                            ElseIf LineTail = "Blank" Then
                                TraceBlankRadioButton.Checked = True
                            End If

                        ElseIf (LineHeader = "Tra1Det" Or LineHeader = "Tra2Det" Or LineHeader = "Tra3Det" Or LineHeader = "Tra4Det") Then
                            Dim TraceIndex As Integer
                            TraceIndex = Mid(SplitLine(0), 4, 1)
                            ' The detector combo box name uses the "Trace" prefix, not "Tra", e.g.
                            ' "Tra2Det" looks up Trace2DetComboBox.
                            Dim TraceDetComboBox As ComboBox = CType(Me.Controls.Find("Trace" & TraceIndex & "DetComboBox", True)(0), ComboBox)
                            TraceDetComboBox.SelectedIndex = SplitLine(1)
                        ElseIf (LineHeader = "Mkr1Nor" Or LineHeader = "Mkr2Nor" Or LineHeader = "Mkr3Nor" Or LineHeader = "Mkr4Nor" Or LineHeader = "Mkr5Nor" Or LineHeader = "Mkr6Nor") Then
                            Dim MkrIndex As Integer
                            ' "Mkr5Nor" gives character 4 = "5", which selects Mkr5NorCheckBox.
                            MkrIndex = Mid(SplitLine(0), 4, 1)
                            Dim MkrNorCheckBox As CheckBox = CType(Me.Controls.Find("Mkr" & MkrIndex & "NorCheckBox", True)(0), CheckBox)
                            If SplitLine(1) = "True" Then
                                MkrNorCheckBox.Checked = True
                            Else
                                MkrNorCheckBox.Checked = False
                            End If
                        ElseIf (LineHeader = "DeltaMkr1Nor" Or LineHeader = "DeltaMkr2Nor" Or LineHeader = "DeltaMkr3Nor" Or LineHeader = "DeltaMkr4Nor" Or LineHeader = "DeltaMkr5Nor" Or LineHeader = "DeltaMkr6Nor") Then
                            Dim MkrIndex As Integer
                            ' "DeltaMkr" is eight characters, so the digit is the ninth, e.g.
                            ' "DeltaMkr4Nor" gives 4 and selects Mkr4DeltaCheckBox.
                            MkrIndex = Mid(SplitLine(0), 9, 1)
                            Dim MkrDeltaCheckBox As CheckBox = CType(Me.Controls.Find("Mkr" & MkrIndex & "DeltaCheckBox", True)(0), CheckBox)
                            If SplitLine(1) = "True" Then
                                MkrDeltaCheckBox.Checked = True
                            Else
                                MkrDeltaCheckBox.Checked = False
                            End If

                        ElseIf (LineHeader = "Mkr1NorValue" Or LineHeader = "Mkr2NorValue" Or LineHeader = "Mkr3NorValue" Or LineHeader = "Mkr4NorValue" Or LineHeader = "Mkr5NorValue" Or LineHeader = "Mkr6NorValue") Then
                            Dim MkrIndex As Integer
                            MkrIndex = Mid(SplitLine(0), 4, 1)
                            ' Text is set through the base Control returned by Find, so no cast to
                            ' TextBox is needed.
                            Me.Controls.Find("Mkr" & MkrIndex & "NorTextBox", True)(0).Text = SplitLine(1)
                        ElseIf (LineHeader = "DeltaMkr1Value" Or LineHeader = "DeltaMkr2Value" Or LineHeader = "DeltaMkr3Value" Or LineHeader = "DeltaMkr4Value" Or LineHeader = "DeltaMkr5Value" Or LineHeader = "DeltaMkr6Value") Then
                            Dim MkrIndex As Integer
                            MkrIndex = Mid(SplitLine(0), 9, 1)
                            Me.Controls.Find("Mkr" & MkrIndex & "DeltaTextBox", True)(0).Text = SplitLine(1)

                        ElseIf (LineHeader = "Mkr1Sapn" Or LineHeader = "Mkr2Sapn" Or LineHeader = "Mkr3Sapn" Or LineHeader = "Mkr4Sapn" Or LineHeader = "Mkr5Sapn" Or LineHeader = "Mkr6Sapn") Then
                            Dim MkrIndex As Integer
                            MkrIndex = Mid(SplitLine(0), 4, 1)
                            Me.Controls.Find("Mkr" & MkrIndex & "SpanTextBox", True)(0).Text = SplitLine(1)
                        ElseIf (LineHeader = "Mkr1Center" Or LineHeader = "Mkr2Center" Or LineHeader = "Mkr3Center" Or LineHeader = "Mkr4Center" Or LineHeader = "Mkr5Center" Or LineHeader = "Mkr6Center") Then
                            Dim MkrIndex As Integer
                            MkrIndex = Mid(SplitLine(0), 4, 1)
                            Me.Controls.Find("Mkr" & MkrIndex & "CenterTextBox", True)(0).Text = SplitLine(1)
                        ElseIf (LineHeader = "Mkr1ToTra" Or LineHeader = "Mkr2ToTra" Or LineHeader = "Mkr3ToTra" Or LineHeader = "Mkr4ToTra" Or LineHeader = "Mkr5ToTra" Or LineHeader = "Mkr6ToTra") Then
                            Dim MkrIndex As Integer
                            MkrIndex = Mid(SplitLine(0), 4, 1)
                            ' "ToTra" headers feed the combo box named "Mkr" & n & "TacComboBox",
                            ' with the index converted from text as in the other combo boxes.
                            Dim MkrTacComboBox As ComboBox = CType(Me.Controls.Find("Mkr" & MkrIndex & "TacComboBox", True)(0), ComboBox)
                            MkrTacComboBox.SelectedIndex = SplitLine(1)

                        ElseIf LineHeader = "Store" Then
                            LenDayNumericUpDown.Value = SplitLine(1)
                            LenHourNumericUpDown.Value = SplitLine(2)
                            LenMinuteNumericUpDown.Value = SplitLine(3)
                            LenSecondNumericUpDown.Value = SplitLine(4)

                        ElseIf LineHeader = "Record" Then
                            IntervalMinuteNumericUpDown.Value = SplitLine(1)
                            IntervalSecondNumericUpDown.Value = SplitLine(2)

                        End If
                    End While
                    ' The reader is closed and the flag restored before the follow-up calls, so
                    ' those calls see the connection state from before loading.
                    FileOpen.Close()
                    ConnectFlag = SavedConnectFlag

                    ' Runs after every successful load, whether or not ConnectFlag is set.
                    ChcekLimitTrace()
                    If ConnectFlag = True Then
                        SettingAllParameter()
                    End If
                End If

            End If
        Catch ex As Exception
            ' FileOpen is still Nothing if the failure came before the file opened. Controls set
            ' by earlier lines keep their new values; nothing is rolled back.
            If FileOpen IsNot Nothing Then
                FileOpen.Close()
            End If
            ConnectFlag = SavedConnectFlag
            ' Only the exception message is shown, under the caption "Error09".
            MessageBox.Show(ex.Message, "Error09", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' The return value carries no information, so callers cannot tell success from a cancelled
        ' dialog or a failed load.
        Return Nothing
    End Function


End Class
