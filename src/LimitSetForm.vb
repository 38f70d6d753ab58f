''' <summary>
''' Lists the CSV limit files in the folder named on ReadTraceForm, showing each file's name with
''' the description found inside it, and lets the user open, create or delete them. Open and New
''' record a mode in LimitSelectFlag and then show LimitEditForm modally. ReShowFilename rebuilds
''' the grid on load and after each delete. Closing the form refreshes the main list and the drawn
''' limit on the trace form.
''' </summary>
Public Class LimitSetForm
    Public LimitSelectFlag As Integer

    Private Sub NewLimit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReShowFilename()
    End Sub

    Private Sub OpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenButton.Click
        ' Set before the modal dialog opens: 0 marks Open, and New uses 1.
        LimitSelectFlag = 0
        LimitEditForm.ShowDialog()

    End Sub

    Private Sub NewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewButton.Click
        LimitSelectFlag = 1
        LimitEditForm.ShowDialog()
    End Sub

    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click
        Dim fsdirectory As String
        Dim deleteselectrow As Integer
        fsdirectory = ReadTraceForm.EMIFolderTextBox.Text
        ' Keeps the row above the deleted one, so that it can be selected again once the grid has
        ' been rebuilt.
        deleteselectrow = LimitDataGridView.CurrentCell.RowIndex - 1
        If My.Computer.FileSystem.FileExists(fsdirectory & "\" & LimitDataGridView.Item(0, LimitDataGridView.CurrentCell.RowIndex).Value.ToString()) = True Then
            My.Computer.FileSystem.DeleteFile(fsdirectory & "\" & LimitDataGridView.Item(0, LimitDataGridView.CurrentCell.RowIndex).Value.ToString())
        Else
            MessageBox.Show("File not found.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ReShowFilename()

        ' Reselects only when that index is above 0 and still present. For example, deleting row 3
        ' selects row 2, but deleting row 1 leaves the default selection.
        If (LimitDataGridView.RowCount > 0 And deleteselectrow < LimitDataGridView.RowCount And deleteselectrow > 0) = True Then
            LimitDataGridView.CurrentCell = LimitDataGridView.Item(0, deleteselectrow)
        End If
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Public Function ReShowFilename()
        Dim openfile As System.IO.StreamReader
        Dim row() As Char
        Dim mystring As String
        Dim fsdirectory As String
        Dim myfilepath As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        Dim i As String
        mystring = ""
        fsdirectory = ReadTraceForm.EMIFolderTextBox.Text

        Try
            ' Clearing first stops repeated reloads from adding the same files twice.
            LimitDataGridView.Rows.Clear()
            ' A missing folder is reported by the message box below, and leaves the list empty.
            myfilepath = My.Computer.FileSystem.GetFiles(fsdirectory, FileIO.SearchOption.SearchTopLevelOnly, "*.csv")

            For Each i In myfilepath

                If My.Computer.FileSystem.FileExists(i) = True Then
                    mystring = ""
                    openfile = My.Computer.FileSystem.OpenTextFileReader(i, System.Text.Encoding.ASCII)

                    ' The whole file is read, so if several lines hold "Description:", the last
                    ' one wins.
                    While openfile.Peek() >= 0
                        row = openfile.ReadLine()

                        If (InStr(row, "Description:")) > 0 Then
                            mystring = Replace(row, "Description:", "")
                            ' Commas are the CSV separators. For example, "Description:,Class B,"
                            ' becomes "Class B".
                            mystring = Replace(mystring, ",", "")
                        End If
                    End While

                    ' The bare file name, which Remove joins back onto the folder. GetFiles joins
                    ' with "/" under Mono, so the folder and "\" cannot be cut off.
                    LimitDataGridView.Rows.Add(IO.Path.GetFileName(i), mystring)

                    openfile.Close()
                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' An empty list disables Open and Remove, which both depend on a selected row.
        If LimitDataGridView.Rows.Count = 0 Then
            RemoveButton.Enabled = False
            OpenButton.Enabled = False
        Else
            RemoveButton.Enabled = True
            OpenButton.Enabled = True
        End If
        Return Nothing
    End Function

    Public Function SelectShowFilename(ByVal namestring As String)
        Dim i As Integer
        For i = 0 To LimitDataGridView.Rows.Count - 1
            ' Selects the first row whose file name matches. If nothing matches, the current
            ' selection is left unchanged.
            If namestring = LimitDataGridView.Item(0, i).Value Then
                LimitDataGridView.CurrentCell = LimitDataGridView.Item(0, i)
                Exit For
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Other forms show these files, so they are refreshed once editing is done.
    ''' </summary>
    Private Sub LimitSetForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainForm.ReShowList()
        ReadTraceForm.ReDrawLimit()
    End Sub
End Class
