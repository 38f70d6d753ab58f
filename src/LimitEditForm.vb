Imports System.IO

''' <summary>
''' Editor of one limit file in the limit folder (ReadTraceForm.EMIFolderTextBox). LimitSetForm
''' opens it with LimitSelectFlag 0 for its selected file and 1 for a new file. The file holds a
''' "Description:" line and one "freq,level" pair a line, in MHz and dBuV, which
''' ReadTraceForm.ReadDataDrawLimitLine sorts by frequency and takes in pairs as segment start and
''' end.
''' </summary>
Public Class LimitEditForm

    Private Const FREQ_MINVALUE As Double = 0.009
    Private Const FREQ_MAXVALUE As Double = 3000
    Private Const AMP_MINVALUE As Double = -20
    Private Const AMP_MAXVALUE As Double = 150
    ' ReadTraceForm keeps a limit line in arrays of 101 points.
    Private Const POINT_MAXCOUNT As Integer = 100

    ' The file opened for editing, or "" for a new file.
    Private OpenedFileName As String = ""

    ''' <summary>
    ''' The default instance is shown again for every Open and New, so the file is read each time
    ''' the form appears rather than once in Load.
    ''' </summary>
    Private Sub LimitEditForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ShowLimitFile()
        End If
    End Sub

    ''' <summary>
    ''' Fills the form from LimitSetForm's selected file (LimitSelectFlag 0), or empties it for a new
    ''' file (LimitSelectFlag 1).
    ''' </summary>
    Public Function ShowLimitFile()
        Dim reader As StreamReader
        Dim line As String
        Dim data() As String

        OpenedFileName = ""
        FileNameTextBox.Text = ""
        DescriptionTextBox.Text = ""
        LimitDataGridView.Rows.Clear()

        If LimitSetForm.LimitSelectFlag = 0 AndAlso LimitSetForm.LimitDataGridView.CurrentCell IsNot Nothing Then
            OpenedFileName = LimitSetForm.LimitDataGridView.Item(0, LimitSetForm.LimitDataGridView.CurrentCell.RowIndex).Value.ToString()
            FileNameTextBox.Text = OpenedFileName
            Try
                reader = My.Computer.FileSystem.OpenTextFileReader(Path.Combine(ReadTraceForm.EMIFolderTextBox.Text, OpenedFileName), System.Text.Encoding.ASCII)
                While reader.Peek() >= 0
                    line = reader.ReadLine()
                    If InStr(line, "Description:") > 0 Then
                        ' As in LimitSetForm's list, the last description line wins and its commas
                        ' are dropped.
                        DescriptionTextBox.Text = Replace(Replace(line, "Description:", ""), ",", "")
                    Else
                        ' Only the lines ReadDataDrawLimitLine takes as points are shown.
                        data = Split(line, ",")
                        If data.Length = 2 AndAlso IsNumeric(data(0)) AndAlso IsNumeric(data(1)) Then
                            LimitDataGridView.Rows.Add(Trim(data(0)), Trim(data(1)))
                        End If
                    End If
                End While
                reader.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        If OpenedFileName = "" Then
            Me.Text = "Limit Edit - New"
            FileNameTextBox.Focus()
        Else
            Me.Text = "Limit Edit - " & OpenedFileName
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Checks the points, writes the file into the limit folder and shows it, selected, in
    ''' LimitSetForm's list. The form stays open when a check fails.
    ''' </summary>
    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        Dim folder As String = ReadTraceForm.EMIFolderTextBox.Text
        Dim name As String = Trim(FileNameTextBox.Text)
        Dim freq As New List(Of Double)
        Dim level As New List(Of Double)
        Dim freqText, levelText As String
        Dim target As String
        Dim writer As StreamWriter
        Dim i, j As Integer
        Dim swap As Double

        LimitDataGridView.EndEdit()

        If folder = "" OrElse Not My.Computer.FileSystem.DirectoryExists(folder) Then
            MessageBox.Show("Limit folder not found. Choose the limit folder first.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If name = "" OrElse name.IndexOfAny("\/:*?""<>|".ToCharArray()) >= 0 Then
            MessageBox.Show("Enter a file name without \ / : * ? "" < > |.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FileNameTextBox.Focus()
            Exit Sub
        End If
        ' FillLimitMenus and LimitSetForm list only *.csv files.
        If LCase(Path.GetExtension(name)) <> ".csv" Then
            name = name & ".csv"
        End If

        For Each row As DataGridViewRow In LimitDataGridView.Rows
            If row.IsNewRow Then Continue For
            freqText = Trim(Convert.ToString(row.Cells(0).Value))
            levelText = Trim(Convert.ToString(row.Cells(1).Value))
            ' A row left empty is skipped.
            If freqText = "" AndAlso levelText = "" Then Continue For
            If Not IsNumeric(freqText) OrElse Not IsNumeric(levelText) Then
                ShowRowError(row, "Frequency and level must be numbers.")
                Exit Sub
            End If
            If CDbl(freqText) < FREQ_MINVALUE OrElse CDbl(freqText) > FREQ_MAXVALUE Then
                ShowRowError(row, "Frequency must be from " & FREQ_MINVALUE & " to " & FREQ_MAXVALUE & " MHz.")
                Exit Sub
            End If
            If CDbl(levelText) < AMP_MINVALUE OrElse CDbl(levelText) > AMP_MAXVALUE Then
                ShowRowError(row, "Level must be from " & AMP_MINVALUE & " to " & AMP_MAXVALUE & " dBuV.")
                Exit Sub
            End If
            freq.Add(CDbl(freqText))
            level.Add(CDbl(levelText))
        Next

        ' Every segment needs a start and an end point.
        If freq.Count < 2 OrElse freq.Count Mod 2 <> 0 Then
            MessageBox.Show("A limit line needs an even number of points, at least 2: each pair is a segment start and end.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If freq.Count > POINT_MAXCOUNT Then
            MessageBox.Show("A limit line holds at most " & POINT_MAXCOUNT & " points.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Stable sort by frequency, as ReadDataDrawLimitLine reads the points sorted; points of equal
        ' frequency (a step) keep their order.
        For i = 1 To freq.Count - 1
            j = i
            While j > 0 AndAlso freq(j - 1) > freq(j)
                swap = freq(j - 1) : freq(j - 1) = freq(j) : freq(j) = swap
                swap = level(j - 1) : level(j - 1) = level(j) : level(j) = swap
                j = j - 1
            End While
        Next

        target = Path.Combine(folder, name)
        ' A new file, or one saved under another name, replaces an existing file only when asked.
        If name <> OpenedFileName AndAlso My.Computer.FileSystem.FileExists(target) Then
            If MessageBox.Show(name & " already exists. Replace it?", "Limit", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        Try
            writer = My.Computer.FileSystem.OpenTextFileWriter(target, False, System.Text.Encoding.ASCII)
            ' Commas would split the description line.
            writer.WriteLine("Description:" & Replace(Trim(DescriptionTextBox.Text), ",", " "))
            For i = 0 To freq.Count - 1
                writer.WriteLine(freq(i).ToString(Globalization.CultureInfo.InvariantCulture) & "," & level(i).ToString(Globalization.CultureInfo.InvariantCulture))
            Next
            writer.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        LimitSetForm.ReShowFilename()
        LimitSetForm.SelectShowFilename(name)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ShowRowError(ByVal row As DataGridViewRow, ByVal message As String)
        LimitDataGridView.CurrentCell = row.Cells(0)
        MessageBox.Show("Row " & (row.Index + 1) & ": " & message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub CancelEditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelEditButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
