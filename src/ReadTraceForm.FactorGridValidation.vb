' Keeps the values in the probe factor, cable loss and preamp factor grids inside fixed ranges
' while the user edits them, and loads the probe grid from a text file. The grid being worked on
' is picked by the checked toolstrip button. Column 0 is limited to 0..FREQ_MAXVALUE and column 1
' to -100..100. TextChanged clamps the text as the user types. CheckDataGridViewData and the Leave
' handler then finish the edit, either removing a row whose column 0 is blank or normalising the
' text. They share CheckDataGridViewDataFlag, so when CheckDataGridViewData runs first, the next
' Leave skips its pass.
Imports System.IO

Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Upper limit for column 0, applied both while typing and when loading a file. Loaded values
    ''' are also floored at 0.
    ''' </summary>
    Private Const FREQ_MAXVALUE As Double = 3000

    ''' <summary>
    ''' Dialog whose chosen file name OpenProbeFactorButton_Click reads. A blank name is ignored.
    ''' </summary>
    Friend WithEvents OpenProbeFactorFileDialog As System.Windows.Forms.OpenFileDialog

    '--------------------------------------------------------------------------------------------------------------------------------------------------------
    '機能      :入力データ確認
    '          (EditingControl.TextChanged)
    '戻り値   :なし
    '機能説明  :なし
    '備考      :なし
    '--------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub EditingControl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditingControl.TextChanged
        ' The buttons are tested in the order probe, then cable. If neither is checked, the preamp
        ' grid is used without checking its button.
        Dim ColIdx As Integer
        If ProbeFactorToolStripButton.Checked = True Then
            ColIdx = ProbeFactorDataGridView.CurrentCell.ColumnIndex
        ElseIf CableLossToolStripButton.Checked = True Then
            ColIdx = CableLossDataGridView.CurrentCell.ColumnIndex
        Else
            ColIdx = PreampFactorDataGridView.CurrentCell.ColumnIndex
        End If
        Select Case ColIdx
            Case 0
                'ピリオドは消す
                If sender.Text = "." Then sender.Text = ""
                If sender.Text <> "" Then
                    ' The string is compared with the Double numerically through late binding, so
                    ' typing "3500" turns the text into "3000". Setting Text raises TextChanged
                    ' again, but "3000" is not above the limit, so the second pass changes
                    ' nothing. Select puts the caret at the end so typing continues after the
                    ' replaced text.
                    If sender.Text > FREQ_MAXVALUE Then
                        sender.Text = FREQ_MAXVALUE
                        sender.Select(sender.Text.Length, 0)
                    ElseIf sender.Text = "00" Then
                        sender.Text = "0"
                        sender.Select(sender.Text.Length, 0)
                    End If
                Else
                    ' With column 0 emptied, column 1 of the row above is set to 0 when it holds
                    ' no value. The RowIndex - 1 >= 0 guard skips this on the first row.
                    If ProbeFactorToolStripButton.Checked = True AndAlso ProbeFactorDataGridView.CurrentCell.RowIndex - 1 >= 0 Then
                        If ProbeFactorDataGridView.Item(1, ProbeFactorDataGridView.CurrentCell.RowIndex - 1).Value = Nothing Then
                            ProbeFactorDataGridView.Item(1, ProbeFactorDataGridView.CurrentCell.RowIndex - 1).Value = 0
                        End If
                    ElseIf CableLossToolStripButton.Checked = True AndAlso CableLossDataGridView.CurrentCell.RowIndex - 1 >= 0 Then
                        If CableLossDataGridView.Item(1, CableLossDataGridView.CurrentCell.RowIndex - 1).Value = Nothing Then
                            CableLossDataGridView.Item(1, CableLossDataGridView.CurrentCell.RowIndex - 1).Value = 0
                        End If
                    ElseIf PreampFactorToolStripButton.Checked = True AndAlso PreampFactorDataGridView.CurrentCell.RowIndex - 1 >= 0 Then
                        If PreampFactorDataGridView.Item(1, PreampFactorDataGridView.CurrentCell.RowIndex - 1).Value = Nothing Then
                            PreampFactorDataGridView.Item(1, PreampFactorDataGridView.CurrentCell.RowIndex - 1).Value = 0
                        End If
                    End If
                End If
            Case 1
                'ピリオドは０に
                If sender.Text = "." Then
                    sender.Text = "0"
                    sender.select(sender.Text.Length, 0)
                ElseIf sender.Text = "" Then
                    sender.Text = "0"
                End If
                ' A lone "-" is passed over because it cannot be converted to a number, so a
                ' negative value can be typed one character at a time.
                If sender.Text <> "" AndAlso sender.Text <> "-" Then
                    ' For example "150" becomes "100" and "-250" becomes "-100". "00" and "-00"
                    ' collapse to a single zero, so leading zeros cannot build up.
                    If sender.Text > 100 Then
                        sender.Text = 100
                        sender.Select(sender.Text.Length, 0)
                    ElseIf sender.Text < -100 Then
                        sender.Text = -100
                    ElseIf sender.Text = "00" Then
                        sender.Text = "0"
                        sender.Select(sender.Text.Length, 0)
                    ElseIf sender.Text = "-00" Then
                        sender.Text = "-0"
                        sender.Select(sender.Text.Length, 0)
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Sets CheckDataGridViewDataFlag, which makes the next EditingControl_Leave skip its own pass
    ''' and then clear the flag. The function has no declared type, so it returns Object, and it
    ''' returns Nothing in every case.
    ''' </summary>
    Public Function CheckDataGridViewData()
        ' 3 matches no Case below, so nothing happens when no checked grid has a row before its
        ' new-row index.
        Dim ColIdx As Integer = 3
        Dim str As String = ""
        CheckDataGridViewDataFlag = True
        If ProbeFactorToolStripButton.Checked = True AndAlso ProbeFactorDataGridView.NewRowIndex > 0 Then
            ColIdx = ProbeFactorDataGridView.CurrentCell.ColumnIndex
            ' EditedFormattedValue gives the text still being typed rather than the committed
            ' Value.
            str = ProbeFactorDataGridView.CurrentCell.EditedFormattedValue.ToString
        ElseIf CableLossToolStripButton.Checked = True AndAlso CableLossDataGridView.NewRowIndex > 0 Then
            ColIdx = CableLossDataGridView.CurrentCell.ColumnIndex
            str = CableLossDataGridView.CurrentCell.EditedFormattedValue.ToString
        ElseIf PreampFactorToolStripButton.Checked = True AndAlso PreampFactorDataGridView.NewRowIndex > 0 Then
            ColIdx = PreampFactorDataGridView.CurrentCell.ColumnIndex
            str = PreampFactorDataGridView.CurrentCell.EditedFormattedValue.ToString
        End If

        Select Case ColIdx
            Case 0
                ' An emptied column 0 removes the current row unless it is the grid's last row, in
                ' which case the cell is set to 0 instead. For example, with rows 0 to 3, row 1 is
                ' removed, while on row 3 column 0 becomes 0.
                If str = "" Then
                    If ProbeFactorToolStripButton.Checked = True AndAlso ProbeFactorDataGridView.NewRowIndex > 0 Then
                        If ProbeFactorDataGridView.Item(0, ProbeFactorDataGridView.CurrentCell.RowIndex).EditedFormattedValue = Nothing Then
                            If ProbeFactorDataGridView.CurrentCell.RowIndex <> ProbeFactorDataGridView.Rows.Count - 1 Then
                                ProbeFactorDataGridView.Rows.Remove(ProbeFactorDataGridView.CurrentRow)
                            Else
                                ProbeFactorDataGridView.Item(0, ProbeFactorDataGridView.CurrentCell.RowIndex).Value = 0
                            End If
                        End If
                    ElseIf CableLossToolStripButton.Checked = True AndAlso CableLossDataGridView.NewRowIndex > 0 Then
                        If CableLossDataGridView.Item(0, CableLossDataGridView.CurrentCell.RowIndex).EditedFormattedValue = Nothing Then
                            If CableLossDataGridView.CurrentCell.RowIndex <> CableLossDataGridView.Rows.Count - 1 Then
                                CableLossDataGridView.Rows.Remove(CableLossDataGridView.CurrentRow)
                            Else
                                CableLossDataGridView.Item(0, CableLossDataGridView.CurrentCell.RowIndex).Value = 0
                            End If
                        End If
                    ElseIf PreampFactorToolStripButton.Checked = True AndAlso PreampFactorDataGridView.NewRowIndex > 0 Then
                        If PreampFactorDataGridView.Item(0, PreampFactorDataGridView.CurrentCell.RowIndex).EditedFormattedValue = Nothing Then
                            If PreampFactorDataGridView.CurrentCell.RowIndex <> PreampFactorDataGridView.Rows.Count - 1 Then
                                PreampFactorDataGridView.Rows.Remove(PreampFactorDataGridView.CurrentRow)
                            Else
                                PreampFactorDataGridView.Item(0, PreampFactorDataGridView.CurrentCell.RowIndex).Value = 0
                            End If
                        End If
                    End If
                End If
        End Select
        Return Nothing
    End Function

    '--------------------------------------------------------------------------------------------------------------------------------------------------------
    '機能      :入力データ確認
    '          (EditingControl.Leave)
    '戻り値   :なし
    '機能説明  :なし
    '備考      :なし
    '--------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub EditingControl_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditingControl.Leave
        Dim work As Double
        ' The flag is cleared at the end either way, so the skip lasts for one Leave only.
        If CheckDataGridViewDataFlag = False Then
            If ProbeFactorToolStripButton.Checked = True AndAlso ProbeFactorDataGridView.NewRowIndex > 0 Then
                ' Applies the same blank-row removal as CheckDataGridViewData. Otherwise,
                ' non-empty text is parsed to Double and written back as that Double's string, so
                ' "007.50" is stored as "7.5" and a lone "-" as "0".
                If ProbeFactorDataGridView.Item(0, ProbeFactorDataGridView.CurrentCell.RowIndex).EditedFormattedValue = Nothing And ProbeFactorDataGridView.CurrentCell.RowIndex <> ProbeFactorDataGridView.Rows.Count - 1 Then
                    ProbeFactorDataGridView.Rows.Remove(ProbeFactorDataGridView.CurrentRow)
                ElseIf sender.Text <> "" Then
                    If sender.Text = "-" Then sender.Text = "0"
                    work = sender.Text
                    ProbeFactorDataGridView.Item(ProbeFactorDataGridView.CurrentCell.ColumnIndex, ProbeFactorDataGridView.CurrentCell.RowIndex).Value = work.ToString
                End If
            ElseIf CableLossToolStripButton.Checked = True AndAlso CableLossDataGridView.NewRowIndex > 0 Then
                ' The cable loss grid gets the same removal and normalisation as the probe grid.
                If CableLossDataGridView.Item(0, CableLossDataGridView.CurrentCell.RowIndex).EditedFormattedValue = Nothing And CableLossDataGridView.CurrentCell.RowIndex <> CableLossDataGridView.Rows.Count - 1 Then
                    CableLossDataGridView.Rows.Remove(CableLossDataGridView.CurrentRow)
                ElseIf sender.Text <> "" Then
                    If sender.Text = "-" Then sender.Text = "0"
                    work = sender.Text
                    CableLossDataGridView.Item(CableLossDataGridView.CurrentCell.ColumnIndex, CableLossDataGridView.CurrentCell.RowIndex).Value = work.ToString
                End If
            ElseIf PreampFactorToolStripButton.Checked = True AndAlso PreampFactorDataGridView.NewRowIndex > 0 Then
                ' The preamp grid gets the same removal and normalisation as the probe grid.
                If PreampFactorDataGridView.Item(0, PreampFactorDataGridView.CurrentCell.RowIndex).EditedFormattedValue = Nothing And PreampFactorDataGridView.CurrentCell.RowIndex <> PreampFactorDataGridView.Rows.Count - 1 Then
                    PreampFactorDataGridView.Rows.Remove(PreampFactorDataGridView.CurrentRow)
                ElseIf sender.Text <> "" Then
                    If sender.Text = "-" Then sender.Text = "0"
                    work = sender.Text
                    PreampFactorDataGridView.Item(PreampFactorDataGridView.CurrentCell.ColumnIndex, PreampFactorDataGridView.CurrentCell.RowIndex).Value = work.ToString
                End If
            End If
        End If
        CheckDataGridViewDataFlag = False

    End Sub

    Private Sub OpenProbeFactorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenProbeFactorButton.Click
        Try
            ' Loads into the probe grid only. The grid is cleared before reading, so a file with
            ' no valid lines leaves it empty.
            If OpenProbeFactorFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                If OpenProbeFactorFileDialog.FileName <> "" Then
                    Dim work As Char()
                    Dim tmp As String()
                    Dim checkcount As Integer = ProbeFactorDataGridView.RowCount
                    ' The file is read as ASCII. openFactorDataFlag is True only across clearing
                    ' the grid and adding the file's rows.
                    Dim file As StreamReader = My.Computer.FileSystem.OpenTextFileReader(OpenProbeFactorFileDialog.FileName, System.Text.Encoding.ASCII)
                    openFactorDataFlag = True
                    ProbeFactorDataGridView.Rows.Clear()
                    While Not file.Peek < 0
                        ' The string from ReadLine is stored as a Char array, which Split then
                        ' takes back as a string.
                        work = file.ReadLine
                        tmp = Split(work, ",")
                        ' Only lines with exactly three comma-separated fields, whose first two
                        ' fields are numeric, are kept, and the third field is dropped. For
                        ' example, "3500,-120,x" adds the row (3000, -100), while "10,5" is
                        ' skipped.
                        If tmp.Length = 3 Then
                            If IsNumeric(tmp(0)) = True AndAlso IsNumeric(tmp(1)) = True Then
                                ' These clamps match the typing limits, and the clamped numbers
                                ' are stored back into the array as strings.
                                If Val(tmp(0)) > FREQ_MAXVALUE Then
                                    tmp(0) = FREQ_MAXVALUE
                                ElseIf Val(tmp(0)) < 0 Then
                                    tmp(0) = 0
                                End If
                                If Val(tmp(1)) > 100 Then
                                    tmp(1) = 100
                                ElseIf Val(tmp(1)) < -100 Then
                                    tmp(1) = -100
                                End If
                                ProbeFactorDataGridView.Rows.Add(tmp(0), tmp(1))
                            End If
                        End If
                    End While
                    file.Close()
                    openFactorDataFlag = False
                    ' Mono keeps the current cell in edit mode with its text from before the load, which
                    ' the panel's VisibleChanged would write back; ending the edit shows the loaded value.
                    ProbeFactorDataGridView.CancelEdit()
                End If

            End If
        Catch ex As Exception
            ' Any failure while opening or reading is shown in a message box, and loading stops at
            ' that line.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Runs whether or not a file was loaded, including after a cancel or an error. When the
        ' grid has exactly two rows, the values of the row at index Count - 2 are added again as a
        ' new row.
        If ProbeFactorDataGridView.Rows.Count = 2 Then
            ProbeFactorDataGridView.Rows.Add(ProbeFactorDataGridView.Item(0, ProbeFactorDataGridView.Rows.Count - 2).Value, ProbeFactorDataGridView.Item(1, ProbeFactorDataGridView.Rows.Count - 2).Value)
        End If
    End Sub


End Class
