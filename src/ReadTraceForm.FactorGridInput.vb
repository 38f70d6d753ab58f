' Handles two kinds of editing on the trace form: dragging peak marker picture boxes across the
' plot, and typing into the three factor tables for probe, cable loss and preamp. A drag keeps the
' marker on the plot area, converts its X position to a frequency on a logarithmic axis, writes it
' into the matching EditFreqN text box and then calls EditPeakFreqFix. The grid handlers act only
' on the grid whose toolbar button is checked. In that grid, empty cells get 0, a lone first row
' is duplicated, and a lone remaining row is removed. The cell's editing control is captured so
' that key presses can be limited to numeric input.
Imports System.ComponentModel.Design
Imports NationalInstruments.VisaNS
Imports MineVia.ELREREL
Imports System.Drawing.Printing
Imports System.Xml.Serialization
Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ProbeFactorDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents CableLossDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents PreampFactorDataGridView As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Start frequency that the marker-drag result is multiplied by; the type character declares it
    ''' as a Double.
    ''' </summary>
    Dim FreqStartValue#
    ''' <summary>
    ''' While True, the row added and row removed handlers return at once, so rows are neither
    ''' defaulted, duplicated nor removed.
    ''' </summary>
    Private openFactorDataFlag As Boolean
    Private Sub Ctl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Peak1PictureBox.MouseMove, Peak2PictureBox.MouseMove, Peak3PictureBox.MouseMove, Peak4PictureBox.MouseMove, Peak5PictureBox.MouseMove, Peak6PictureBox.MouseMove, Peak7PictureBox.MouseMove, Peak8PictureBox.MouseMove, Peak9PictureBox.MouseMove, Peak10PictureBox.MouseMove, Peak11PictureBox.MouseMove, Peak12PictureBox.MouseMove, Peak13PictureBox.MouseMove, Peak14PictureBox.MouseMove, Peak15PictureBox.MouseMove, Peak16PictureBox.MouseMove, Peak17PictureBox.MouseMove, Peak18PictureBox.MouseMove, Peak19PictureBox.MouseMove, Peak20PictureBox.MouseMove
        Dim CtlSender As Control = sender
        Dim MesgStr = CtlSender.Name
        Dim HZperDot#
        Dim Xpos%, Ypos%
        ' Dragging works only in peak-table edit mode, and only while the marker holds mouse
        ' capture from a button press.
        If EditPeakTableToolStripButton.Checked = False Then
            Exit Sub
        End If
        If CtlSender.Capture = True Then
            '水平方向
            If (e.X + CtlSender.Location.X - pos.X >= -1) And (e.X + CtlSender.Location.X - pos.X <= 602) Then
                Xpos = e.X + CtlSender.Location.X - pos.X
            ElseIf (e.X + CtlSender.Location.X - pos.X < -1) Then
                Xpos = 1
            ElseIf (e.X + CtlSender.Location.X - pos.X > 602) Then
                Xpos = 601
            End If
            '垂直方向
            If (e.Y + CtlSender.Location.Y - pos.Y >= 0) And (e.Y + CtlSender.Location.Y - pos.Y <= 451) Then
                Ypos = e.Y + CtlSender.Location.Y - pos.Y
            ElseIf (e.Y + CtlSender.Location.Y - pos.Y < 0) Then
                Ypos = 0
            ElseIf (e.Y + CtlSender.Location.Y - pos.Y > 451) Then
                Ypos = 451
            End If
            CtlSender.Location = New Point(Xpos, Ypos)
            Dim ParentTextControl As Control
            Dim NewPeakTblCount%
            ' The marker number comes from its name, e.g. Peak7PictureBox gives 7, which selects
            ' EditFreq7TextBox. Find(...)(0) requires that text box to exist.
            MesgStr = Replace(MesgStr, "Peak", "")
            MesgStr = Replace(MesgStr, "PictureBox", "")
            NewPeakTblCount = Val(MesgStr)
            ' Decades of frequency per pixel, e.g. with start 1e6 and stop 1e9 this is 3/600 =
            ' 0.005.
            HZperDot = Math.Log10(FreqStopSetValue / FreqStartSetValue) / 600
            ParentTextControl = Me.Controls.Find("EditFreq" & NewPeakTblCount & "TextBox", True)(0)
            ' Pixel X maps to FreqStartValue*10^((X-1)*HZperDot), truncated to whole Hz and shown
            ' in MHz. With FreqStartValue 1e6 and HZperDot 0.005, X=301 gives 31622776.6 Hz,
            ' written as 31.622776, and X=1 gives FreqStartValue itself.
            ParentTextControl.Text = Fix(10 ^ ((CtlSender.Location.X - 1) * HZperDot) * (FreqStartValue / 1000000) * 1000000) / 1000000
            EditPeakFreqFix(NewPeakTblCount)
        End If
    End Sub
#Region "基数表"
    ''' <summary>
    ''' Text box of the cell being edited. Reassigning this WithEvents field moves the KeyPress
    ''' filter to each newly shown editor.
    ''' </summary>
    Private WithEvents EditingControl As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Runs for each row added to any factor grid. It reads the row just above the added one
    ''' (e.RowIndex - 1) and sets its empty frequency and value cells to 0.
    ''' </summary>
    Private Sub GridView_rowAdd(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles ProbeFactorDataGridView.RowsAdded, CableLossDataGridView.RowsAdded, PreampFactorDataGridView.RowsAdded
        If openFactorDataFlag = True Then Exit Sub
        ' Only the grid whose toolbar button is checked is changed, and only for its own rows.
        If sender IsNot ActiveFactorGrid() Then Exit Sub
        ' Count 2 is one filled row plus the grid's new-row placeholder.
        If sender.Rows.Count = 2 Then
            ' With only one filled row, that row is copied with Rows.Add. The copy raises this
            ' handler again with a count of 3, so the second call takes the Else branch and
            ' nothing is copied twice.
            If ProbeFactorToolStripButton.Checked = True Then
                If ProbeFactorDataGridView(0, (e.RowIndex - 1)).Value = Nothing Then
                    ProbeFactorDataGridView(0, (e.RowIndex - 1)).Value = 0
                End If
                If ProbeFactorDataGridView(1, (e.RowIndex - 1)).Value = Nothing Then
                    ProbeFactorDataGridView(1, (e.RowIndex - 1)).Value = 0
                End If
                ' Frequency is copied from EditedFormattedValue, which includes any edit still in
                ' progress; the value comes from the committed Value.
                ProbeFactorDataGridView.Rows.Add(ProbeFactorDataGridView(0, (e.RowIndex - 1)).EditedFormattedValue, ProbeFactorDataGridView(1, (e.RowIndex - 1)).Value)
            ElseIf CableLossToolStripButton.Checked = True Then
                If CableLossDataGridView(0, (e.RowIndex - 1)).Value = Nothing Then
                    CableLossDataGridView(0, (e.RowIndex - 1)).Value = 0
                End If
                If CableLossDataGridView(1, (e.RowIndex - 1)).Value = Nothing Then
                    CableLossDataGridView(1, (e.RowIndex - 1)).Value = 0
                End If
                CableLossDataGridView.Rows.Add(CableLossDataGridView(0, (e.RowIndex - 1)).EditedFormattedValue, CableLossDataGridView(1, (e.RowIndex - 1)).Value)

            ElseIf PreampFactorToolStripButton.Checked = True Then
                If PreampFactorDataGridView(0, (e.RowIndex - 1)).Value = Nothing Then
                    PreampFactorDataGridView(0, (e.RowIndex - 1)).Value = 0
                End If
                If PreampFactorDataGridView(1, (e.RowIndex - 1)).Value = Nothing Then
                    PreampFactorDataGridView(1, (e.RowIndex - 1)).Value = 0
                End If
                PreampFactorDataGridView.Rows.Add(PreampFactorDataGridView(0, (e.RowIndex - 1)).EditedFormattedValue, PreampFactorDataGridView(1, (e.RowIndex - 1)).Value)
            End If
        Else
            ' With more rows, only the empty cells of that row are set to 0 and no row is added.
            If ProbeFactorToolStripButton.Checked = True Then
                If ProbeFactorDataGridView(0, (e.RowIndex - 1)).Value = Nothing Then
                    ProbeFactorDataGridView(0, (e.RowIndex - 1)).Value = 0
                End If
                If ProbeFactorDataGridView(1, (e.RowIndex - 1)).Value = Nothing Then
                    ProbeFactorDataGridView(1, (e.RowIndex - 1)).Value = 0
                End If
            ElseIf CableLossToolStripButton.Checked = True Then
                If CableLossDataGridView(0, (e.RowIndex - 1)).Value = Nothing Then
                    CableLossDataGridView(0, (e.RowIndex - 1)).Value = 0
                End If
                If CableLossDataGridView(1, (e.RowIndex - 1)).Value = Nothing Then
                    CableLossDataGridView(1, (e.RowIndex - 1)).Value = 0
                End If

            ElseIf PreampFactorToolStripButton.Checked = True Then
                If PreampFactorDataGridView(0, (e.RowIndex - 1)).Value = Nothing Then
                    PreampFactorDataGridView(0, (e.RowIndex - 1)).Value = 0
                End If
                If PreampFactorDataGridView(1, (e.RowIndex - 1)).Value = Nothing Then
                    PreampFactorDataGridView(1, (e.RowIndex - 1)).Value = 0
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Counterpart of the add rule: when a removal leaves one filled row plus the placeholder, that
    ''' row is removed too, so a grid drops from two entries straight to none.
    ''' </summary>
    Private Sub GridView_rowRemove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles ProbeFactorDataGridView.RowsRemoved, CableLossDataGridView.RowsRemoved, PreampFactorDataGridView.RowsRemoved
        If openFactorDataFlag = True Then Exit Sub
        If sender IsNot ActiveFactorGrid() Then Exit Sub
        ' Removing row 0 raises this handler again with a count of 1, which stops further removal.
        ' The new-row placeholder cannot be removed (Mono raises this while creating the grid).
        If sender.Rows.Count = 2 AndAlso Not sender.Rows(0).IsNewRow Then
            If ProbeFactorToolStripButton.Checked = True Then
                ProbeFactorDataGridView.Rows.RemoveAt(0)
            ElseIf CableLossToolStripButton.Checked = True Then
                CableLossDataGridView.Rows.RemoveAt(0)
            ElseIf PreampFactorToolStripButton.Checked = True Then
                PreampFactorDataGridView.Rows.RemoveAt(0)

            End If
        End If
    End Sub
#Region "鼠标检测"
#End Region
    ''' <summary>
    ''' Both column variables hold the current column of the checked grid, so the test accepts
    ''' columns 0 and 1. If no button is checked, both stay 0 and the editor is still captured.
    ''' </summary>
    Private Sub GridView_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles ProbeFactorDataGridView.EditingControlShowing, CableLossDataGridView.EditingControlShowing, PreampFactorDataGridView.EditingControlShowing
        Dim FreqColumn, FreqCurrentColumn As Integer
        If ProbeFactorToolStripButton.Checked = True Then
            FreqColumn = ProbeFactorDataGridView.CurrentCell.ColumnIndex
            FreqCurrentColumn = ProbeFactorDataGridView.CurrentCell.ColumnIndex
        ElseIf CableLossToolStripButton.Checked = True Then
            FreqColumn = CableLossDataGridView.CurrentCell.ColumnIndex
            FreqCurrentColumn = CableLossDataGridView.CurrentCell.ColumnIndex
        ElseIf PreampFactorToolStripButton.Checked = True Then
            FreqColumn = PreampFactorDataGridView.CurrentCell.ColumnIndex
            FreqCurrentColumn = PreampFactorDataGridView.CurrentCell.ColumnIndex
        End If

        If FreqColumn = 0 OrElse FreqCurrentColumn = 1 Then
            EditingControl = CType(e.Control, DataGridViewTextBoxEditingControl)
        End If
    End Sub
    ''' <summary>
    ''' Filters keys for the current cell of the checked grid, and uses the preamp grid when neither
    ''' the probe nor the cable loss button is checked. Columns other than 0 and 1 are not filtered.
    ''' </summary>
    Private Sub EditingControl_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles EditingControl.KeyPress
        Dim FreqCurrentColumn As Integer
        If ProbeFactorToolStripButton.Checked = True Then
            FreqCurrentColumn = ProbeFactorDataGridView.CurrentCell.ColumnIndex
        ElseIf CableLossToolStripButton.Checked = True Then
            FreqCurrentColumn = CableLossDataGridView.CurrentCell.ColumnIndex
        Else
            FreqCurrentColumn = PreampFactorDataGridView.CurrentCell.ColumnIndex
        End If
        Select Case FreqCurrentColumn
            Case 0
                ' Frequency column: digits and control keys such as Backspace pass. A dot passes
                ' only when the text is not empty and has no dot yet, so '.' typed into '12.5' or
                ' into an empty cell is rejected.
                If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) Then
                ElseIf ((sender.text.IndexOf(".") = -1 AndAlso sender.text <> "" AndAlso e.KeyChar = ".")) Then
                Else
                    ' Exit Select skips the e.Handled = False below, so the key stays rejected.
                    e.Handled = True
                    Exit Select
                End If
                e.Handled = False
            Case 1
                ' The value column follows the same rules but also accepts '-', at any position
                ' and any number of times.
                If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) Then
                ElseIf ((e.KeyChar = "-") OrElse (sender.text.IndexOf(".") = -1 AndAlso sender.text <> "" AndAlso e.KeyChar = ".")) Then
                Else
                    e.Handled = True
                    Exit Select
                End If
                e.Handled = False
        End Select
    End Sub
#End Region
End Class
