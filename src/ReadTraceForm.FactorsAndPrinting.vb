' Keeps three two-column frequency tables (probe factor, cable loss, preamp factor) ordered by
' frequency, turns the cable-loss and preamp tables into 601-point correction traces, and prints
' or previews the form's page. Each table lives in a grid with frequency in column 0 and a value
' in column 1. Hiding a table's group box commits a cell still being edited, and showing the box
' again bubble-sorts the rows. The trace builders read those rows in order and interpolate
' linearly between neighbours, each writing one row, chosen by the caller's counter, of a shared
' two-dimensional array. Printing and preview both call ImageCopyFromScreen and then hand
' PrintDocument1 to a dialog, whose PrintPage handler lays out one page.
Option Explicit On
Imports System.IO
Imports System.IO.Ports
Imports NationalInstruments.VisaNS
Imports System.Drawing.Printing
Imports System.Drawing.Imaging

Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

#Region "Menu File Open "
#Region "Probe Factor "
    ''' <summary>
    ''' Bubble-sorts the data rows by the frequency in column 0, carrying each row's column-1 value
    ''' along. The highest index visited is Rows.Count - 2, so the new-row placeholder at the end is
    ''' never moved. Each outer pass pushes the largest remaining frequency down to index i. For
    ''' example, frequencies 30, 10, 20 become 10, 30, 20 after the first comparison and 10, 20, 30
    ''' after the second.
    ''' </summary>
    Private Sub ProbeFactorDataSort()
        Dim tempvalue1, tempvalue2, tempvalue3, tempvalue4 As Double
        For i = ProbeFactorDataGridView.Rows.Count - 2 To 0 Step -1
            For j = 0 To i - 1
                ' Empty cells in row j are set to 0 before the comparison, so the conversion to
                ' Double has a value to read.
                If ProbeFactorDataGridView.Rows(j).Cells(0).Value = Nothing Then ProbeFactorDataGridView.Rows(j).Cells(0).Value = 0
                If ProbeFactorDataGridView.Rows(j).Cells(1).Value = Nothing Then ProbeFactorDataGridView.Rows(j).Cells(1).Value = 0

                tempvalue1 = ProbeFactorDataGridView.Item(0, j).Value
                tempvalue2 = ProbeFactorDataGridView.Item(0, j + 1).Value
                If tempvalue1 > tempvalue2 Then

                    ' Both cells are swapped as a pair, so each frequency keeps its own value. The
                    ' values pass through Double, so the swapped cells end up holding Doubles.
                    tempvalue1 = ProbeFactorDataGridView.Rows(j).Cells(0).Value
                    tempvalue2 = ProbeFactorDataGridView.Rows(j).Cells(1).Value
                    tempvalue3 = ProbeFactorDataGridView.Rows(j + 1).Cells(0).Value
                    tempvalue4 = ProbeFactorDataGridView.Rows(j + 1).Cells(1).Value

                    ProbeFactorDataGridView.Rows(j + 1).Cells(0).Value = tempvalue1
                    ProbeFactorDataGridView.Rows(j + 1).Cells(1).Value = tempvalue2
                    ProbeFactorDataGridView.Rows(j).Cells(0).Value = tempvalue3
                    ProbeFactorDataGridView.Rows(j).Cells(1).Value = tempvalue4
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Hiding the box with a cell still in edit would leave the typed text out of Value, so the
    ''' edited text is written in first. NewRowIndex &gt; 0 means at least one real row sits above
    ''' the new row. On showing, the sort runs only when there are two or more data rows besides the
    ''' new row.
    ''' </summary>
    Private Sub ProbeFactorGroupBox_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProbeFactorGroupBox.VisibleChanged
        If StartFormFlag = True And ProbeFactorGroupBox.Visible = False And ProbeFactorDataGridView.NewRowIndex > 0 Then ProbeFactorDataGridView.CurrentCell.Value = ProbeFactorDataGridView.CurrentCell.EditedFormattedValue
        If ProbeFactorGroupBox.Visible = True Then
            If ProbeFactorDataGridView.RowCount > 2 Then ProbeFactorDataSort()
        End If
    End Sub
#End Region
#Region "Cable Loss Data "

    ''' <summary>
    ''' Same bubble sort as the probe-factor table, applied to the cable-loss grid. It leaves
    ''' ascending frequencies for the trace builder below.
    ''' </summary>
    Private Sub CableLossDataSort()
        Dim tempvalue1, tempvalue2, tempvalue3, tempvalue4 As Double
        For i = CableLossDataGridView.Rows.Count - 2 To 0 Step -1
            For j = 0 To i - 1
                If CableLossDataGridView.Rows(j).Cells(0).Value = Nothing Then CableLossDataGridView.Rows(j).Cells(0).Value = 0
                If CableLossDataGridView.Rows(j).Cells(1).Value = Nothing Then CableLossDataGridView.Rows(j).Cells(1).Value = 0
                tempvalue1 = CableLossDataGridView.Item(0, j).Value
                tempvalue2 = CableLossDataGridView.Item(0, j + 1).Value

                If tempvalue1 > tempvalue2 Then

                    tempvalue1 = CableLossDataGridView.Rows(j).Cells(0).Value
                    tempvalue2 = CableLossDataGridView.Rows(j).Cells(1).Value
                    tempvalue3 = CableLossDataGridView.Rows(j + 1).Cells(0).Value
                    tempvalue4 = CableLossDataGridView.Rows(j + 1).Cells(1).Value

                    CableLossDataGridView.Rows(j + 1).Cells(0).Value = tempvalue1
                    CableLossDataGridView.Rows(j + 1).Cells(1).Value = tempvalue2
                    CableLossDataGridView.Rows(j).Cells(0).Value = tempvalue3
                    CableLossDataGridView.Rows(j).Cells(1).Value = tempvalue4
                End If
            Next
        Next
    End Sub


    Private Sub CableLossGroupBox_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CableLossGroupBox.VisibleChanged
        If StartFormFlag = True And CableLossGroupBox.Visible = False And CableLossDataGridView.NewRowIndex > 0 Then CableLossDataGridView.CurrentCell.Value = CableLossDataGridView.CurrentCell.EditedFormattedValue
        If CableLossGroupBox.Visible = True Then
            If CableLossDataGridView.RowCount > 2 Then CableLossDataSort()
        End If
    End Sub
    ''' <summary>
    ''' Builds a 601-point cable-loss trace from freqstart to freqstop into row counter of
    ''' CableLossTraValue. Each point is interpolated linearly between the two table rows that
    ''' bracket its frequency.
    ''' </summary>
    Public Function CableLossDataGridViewTraceData(ByVal freqstart As Double, ByVal freqstop As Double, ByVal counter As Integer)
        Dim i As Integer
        Dim traX1, traY1 As Double
        Dim traX2, traY2 As Double
        Dim traX As Double
        Dim rate As Double
        Dim yLoss As Double
        Dim x1Flag, x2Flag As Integer
        Dim x As Integer

        ' All 601 points are cleared first. Any frequency not covered by a segment reads 0, and so
        ' does the whole row when the table has fewer than two data rows.
        For i = 0 To 600
            CableLossTraValue(counter, i) = 0
        Next

        If CableLossDataGridView.Rows.Count > 2 Then
            traX1 = 0
            traY1 = 0
            x1Flag = 0
            ' Each step pairs row i, as the lower end, with row i + 1, as the upper end. A row
            ' becomes the lower end only if its frequency is not below the last lower end kept and
            ' not above freqstop. The segments therefore follow the table only when it ascends,
            ' which is the order the sort leaves.
            For i = 0 To CableLossDataGridView.Rows.Count - 2
                If traX1 <= CableLossDataGridView.Item(0, i).Value And CableLossDataGridView.Item(0, i).Value <= freqstop Then
                    traX1 = CableLossDataGridView.Item(0, i).Value
                    traY1 = CableLossDataGridView.Item(1, i).Value

                    x1Flag = 1
                End If
                ' The upper end is reset on every step. Row i + 1 is accepted when its frequency
                ' is at or above freqstart and not above FREQ_MAXVALUE.
                traX2 = FREQ_MAXVALUE
                traY2 = 0
                x2Flag = 0
                If freqstart <= CableLossDataGridView.Item(0, i + 1).Value And CableLossDataGridView.Item(0, i + 1).Value <= traX2 Then
                    traX2 = CableLossDataGridView.Item(0, i + 1).Value
                    traY2 = CableLossDataGridView.Item(1, i + 1).Value

                    x2Flag = 1
                End If
                ' The flags are cleared after use, so each segment needs a fresh pair. When the
                ' two end frequencies are equal, the range test below can never pass, so no
                ' division by zero occurs. Only an exact-match point is written, and it takes the
                ' upper row's value.
                If x1Flag = 1 And x2Flag = 1 Then
                    x1Flag = 0
                    x2Flag = 0
                    If traX1 = traX2 Then
                        traY1 = traY2
                    End If
                    For x = 0 To 600
                        ' traX steps by (freqstop - freqstart) / 600. For example, with start 0,
                        ' stop 600 and rows (100, 2) and (200, 4), point 150 gets rate 0.02 and 2
                        ' + 0.02 * 50 = 3. Point 100 gets 2 by exact match, and point 200 gets 4
                        ' through the range branch.
                        traX = (freqstop - freqstart) / 600 * x + freqstart
                        ' Exact equality only hits when a step lands precisely on the row's
                        ' frequency. Otherwise the lower end is excluded here and covered by the
                        ' previous segment, whose range includes its upper end.
                        If traX = traX1 Then
                            CableLossTraValue(counter, x) = traY1
                        Else
                            If traX1 < traX And traX <= traX2 Then
                                rate = (traY2 - traY1) / (traX2 - traX1)
                                yLoss = rate * (traX - traX1) + traY1
                                CableLossTraValue(counter, x) = yLoss
                            End If

                        End If
                    Next
                End If
            Next
        End If

        ' The result is left in CableLossTraValue, and the function itself returns Nothing.
        Return Nothing

    End Function

#End Region
#Region "Preamp Factor Data "
    ''' <summary>
    ''' Same interpolation as CableLossDataGridViewTraceData, but it reads the preamp-factor grid.
    ''' It fills row counter of PreampFactorTraValue with 601 points from freqstart to freqstop,
    ''' with 0 wherever no segment covers a point.
    ''' </summary>
    Public Function PreampFactorDataGridViewTraceData(ByVal freqstart As Double, ByVal freqstop As Double, ByVal counter As Integer)
        Dim i As Integer
        Dim traX1, traY1 As Double
        Dim traX2, traY2 As Double
        Dim traX As Double
        Dim rate As Double
        Dim yLoss As Double
        Dim x1Flag, x2Flag As Integer
        Dim x As Integer

        For i = 0 To 600
            PreampFactorTraValue(counter, i) = 0
        Next

        If PreampFactorDataGridView.Rows.Count > 2 Then
            traX1 = 0
            traY1 = 0
            x1Flag = 0
            For i = 0 To PreampFactorDataGridView.Rows.Count - 2
                If traX1 <= PreampFactorDataGridView.Item(0, i).Value And PreampFactorDataGridView.Item(0, i).Value <= freqstop Then
                    traX1 = PreampFactorDataGridView.Item(0, i).Value
                    traY1 = PreampFactorDataGridView.Item(1, i).Value

                    x1Flag = 1
                End If
                traX2 = FREQ_MAXVALUE
                traY2 = 0
                x2Flag = 0
                If freqstart <= PreampFactorDataGridView.Item(0, i + 1).Value And PreampFactorDataGridView.Item(0, i + 1).Value <= traX2 Then
                    traX2 = PreampFactorDataGridView.Item(0, i + 1).Value
                    traY2 = PreampFactorDataGridView.Item(1, i + 1).Value

                    x2Flag = 1
                End If
                If x1Flag = 1 And x2Flag = 1 Then
                    x1Flag = 0
                    x2Flag = 0
                    If traX1 = traX2 Then
                        traY1 = traY2
                    End If
                    For x = 0 To 600
                        traX = (freqstop - freqstart) / 600 * x + freqstart
                        If traX = traX1 Then
                            PreampFactorTraValue(counter, x) = traY1
                        Else
                            If traX1 < traX And traX <= traX2 Then
                                rate = (traY2 - traY1) / (traX2 - traX1)
                                yLoss = rate * (traX - traX1) + traY1
                                PreampFactorTraValue(counter, x) = yLoss
                            End If

                        End If
                    Next
                End If
            Next
        End If

        Return Nothing

    End Function
    ''' <summary>
    ''' Same bubble sort as the other two tables, applied to the preamp-factor grid so
    ''' PreampFactorDataGridViewTraceData reads rows in ascending frequency.
    ''' </summary>
    Private Sub PreampFactorDataSort()
        Dim tempvalue1, tempvalue2, tempvalue3, tempvalue4 As Double
        For i = PreampFactorDataGridView.Rows.Count - 2 To 0 Step -1
            For j = 0 To i - 1
                If PreampFactorDataGridView.Rows(j).Cells(0).Value = Nothing Then PreampFactorDataGridView.Rows(j).Cells(0).Value = 0
                If PreampFactorDataGridView.Rows(j).Cells(1).Value = Nothing Then PreampFactorDataGridView.Rows(j).Cells(1).Value = 0
                tempvalue1 = PreampFactorDataGridView.Item(0, j).Value
                tempvalue2 = PreampFactorDataGridView.Item(0, j + 1).Value
                If tempvalue1 > tempvalue2 Then

                    tempvalue1 = PreampFactorDataGridView.Rows(j).Cells(0).Value
                    tempvalue2 = PreampFactorDataGridView.Rows(j).Cells(1).Value
                    tempvalue3 = PreampFactorDataGridView.Rows(j + 1).Cells(0).Value
                    tempvalue4 = PreampFactorDataGridView.Rows(j + 1).Cells(1).Value

                    PreampFactorDataGridView.Rows(j + 1).Cells(0).Value = tempvalue1
                    PreampFactorDataGridView.Rows(j + 1).Cells(1).Value = tempvalue2
                    PreampFactorDataGridView.Rows(j).Cells(0).Value = tempvalue3
                    PreampFactorDataGridView.Rows(j).Cells(1).Value = tempvalue4
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Same commit-on-hide and sort-on-show handling as the probe-factor box, applied to the preamp
    ''' table.
    ''' </summary>
    Private Sub PreampFactorGroupBox_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreampFactorGroupBox.VisibleChanged
        If StartFormFlag = True And PreampFactorGroupBox.Visible = False And PreampFactorDataGridView.NewRowIndex > 0 Then PreampFactorDataGridView.CurrentCell.Value = PreampFactorDataGridView.CurrentCell.EditedFormattedValue
        If PreampFactorGroupBox.Visible = True Then
            If PreampFactorDataGridView.RowCount > 2 Then PreampFactorDataSort()
        End If
    End Sub
#End Region
#End Region
#Region "Print"
    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click
        printtable()
    End Sub
    ''' <summary>
    ''' Drawn 600 by 450 at (100, 220) on every printed or previewed page.
    ''' </summary>
    Dim DocumentImage As Bitmap
    ''' <summary>
    ''' Owns the in-memory copy of a logo loaded from settingLogoPath. It is disposed and replaced
    ''' each time a page is drawn with a custom logo.
    ''' </summary>
    Private DocumentLeftLogoFromFile As Bitmap
    ''' <summary>
    ''' Calls ImageCopyFromScreen before the dialog opens. Only an OK answer prints, which raises
    ''' PrintPage for the single page. Returns Nothing.
    ''' </summary>
    Public Function printtable()
        ImageCopyFromScreen()
        PrintDialog1.Document = PrintDocument1
        Dim dr As DialogResult = PrintDialog1.ShowDialog()
        If dr = System.Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print()
        End If
        Return Nothing

    End Function
    ''' <summary>
    ''' Set only while a Mono printout is being drawn off-screen. While it is not Nothing, the
    ''' nested PrintPage call takes the normal drawing path instead of nesting again.
    ''' </summary>
    Dim PrintPageBitmap As Bitmap
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Mono's printer graphics draws text 100/72 too large in place and size, though pictures
        ' come out right. Under Mono the page is drawn into a page-sized bitmap, as the preview
        ' is, and that bitmap is printed.
        If PrintPageBitmap Is Nothing AndAlso Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not PrintDocument1.PrintController.IsPreview Then
            ' The handler calls itself with a Graphics for this bitmap, keeping the same margins
            ' and page settings. The finished bitmap is then stretched over the whole printer
            ' page.
            PrintPageBitmap = New Bitmap(e.PageBounds.Width, e.PageBounds.Height)
            PrintDocument1_PrintPage(sender, New PrintPageEventArgs(Graphics.FromImage(PrintPageBitmap), e.MarginBounds, e.PageBounds, e.PageSettings))
            e.Graphics.DrawImage(PrintPageBitmap, e.PageBounds)
            PrintPageBitmap = Nothing
            Return
        End If
        Dim titleFont As SolidBrush = New SolidBrush(Color.Black)
        Dim bodyFont As Font = New Font("Arial", 20, FontStyle.Bold)
        Dim ex As Exception

        ' Logos appear only when MainForm shows its icon. The default branch draws only the left
        ' logo, while the custom branch draws both the left and right logos.
        If MainForm.ShowIcon = True Then
            If settingLogoDefaultFlag = True Then
                e.Graphics.DrawImage(DocumentLeftLogo, 40, 30, 165, 50)
            Else
                Try
                    ' The file image is copied into a new Bitmap and the file-backed one is
                    ' disposed at once, because GDI+ keeps an image file open for as long as a
                    ' Bitmap made from it lives. The previous copy is disposed first, so repeated
                    ' prints do not pile up bitmaps.
                    Using logoFile As Bitmap = New Bitmap(settingLogoPath)
                        If DocumentLeftLogoFromFile IsNot Nothing Then DocumentLeftLogoFromFile.Dispose()
                        DocumentLeftLogoFromFile = New Bitmap(logoFile)
                    End Using
                    DocumentLeftLogo = DocumentLeftLogoFromFile
                Catch ex
                    ' Any failure to load the file, such as a missing or unreadable path, falls
                    ' back to the built-in resource logo.
                    DocumentLeftLogo = My.Resources.EMIDocumentLogo
                End Try
                e.Graphics.DrawImage(DocumentLeftLogo, 40, 30, 165, 50)
                e.Graphics.DrawImage(DocumentRightLogo, 600, 30, 165, 50)
            End If
        End If
        ' Printer page units default to hundredths of an inch, so the image fills 6 by 4.5 inches
        ' and each logo 1.65 by 0.5 inches.
        e.Graphics.DrawImage(DocumentImage, 100, 220, 600, 450)
        CopyTitle(e.Graphics, 40, 50)
        CopyString(e.Graphics, 60, 670)
        ' The layout always fits on one page.
        e.HasMorePages = False
        titleFont.Dispose()
        bodyFont.Dispose()
    End Sub

#End Region
#Region "Printpreview"
    Private Sub printerpreviewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printerpreviewToolStripButton.Click
        preview()
    End Sub
    ''' <summary>
    ''' Like printtable, it calls ImageCopyFromScreen first. It then shows the document in a
    ''' maximized preview window without an icon. Returns Nothing.
    ''' </summary>
    Public Function preview()
        ImageCopyFromScreen()

        PrintPreviewDialog1.Document = PrintDocument1

        Me.PrintPreviewDialog1.ShowIcon = False
        Me.PrintPreviewDialog1.WindowState = FormWindowState.Maximized

        ' The preview renders through the same PrintPage handler as printing, so both outputs
        ' share one layout. Mono's preview leaves its own print controller on the document, so
        ' the one printing uses is put back after it.
        Dim controller As PrintController = PrintDocument1.PrintController
        Me.PrintPreviewDialog1.ShowDialog()
        PrintDocument1.PrintController = controller

        Return Nothing
    End Function

#End Region
End Class
