' Builds a 667×600 report image of the trace view and draws the peak table, and also filters and
' clears the report-detail text boxes. ImageCopyFromScreen captures the left panel of
' SplitContainer1 into DocumentImage, whitens everything outside the plot band, recolours rawBmp
' in place, composes rawBmp and rawScaleBmp onto the capture, then overlays the visible setting
' labels at fixed pixel positions. CopyString draws the peak or edited-peak table onto a caller's
' Graphics at an offset, looking up each cell's control by a built name and cutting each value to
' six characters with ReturnString. The key-press handlers limit which characters the numeric
' report fields accept.
Imports System.IO.Ports
Imports NationalInstruments.VisaNS

Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Report detail fields; ButtonClean_Click empties them, and the key-press handlers below
    ''' restrict Temperature, Humidity, PowerV and PowerHz.
    ''' </summary>
    Friend WithEvents MemoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TestSiteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ConditionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OperatorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SerialNoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DistanceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HumidityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TemperatureTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ModelTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerVTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerHzTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Rel1Label to Rel11Label are redrawn in a single column along the right edge of DocumentImage
    ''' by ImageCopyFromScreen, each only while visible.
    ''' </summary>
    Friend WithEvents Rel2Label As System.Windows.Forms.Label
    Friend WithEvents Rel3Label As System.Windows.Forms.Label
    Friend WithEvents Rel4Label As System.Windows.Forms.Label
    Friend WithEvents Rel5Label As System.Windows.Forms.Label
    Friend WithEvents Rel6Label As System.Windows.Forms.Label
    Friend WithEvents Rel1Label As System.Windows.Forms.Label
    Friend WithEvents Rel7Label As System.Windows.Forms.Label
    Friend WithEvents Rel8Label As System.Windows.Forms.Label
    Friend WithEvents Rel9Label As System.Windows.Forms.Label
    Friend WithEvents Rel10Label As System.Windows.Forms.Label
    Friend WithEvents Rel11Label As System.Windows.Forms.Label
    ''' <summary>
    ''' Only Panel1 of this container is captured into the report image.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer

    Private Const READDELAYTIME As Integer = 200

    ''' <summary>
    ''' Source bitmap that ImageCopyFromScreen recolours in place and pastes into the report, so it
    ''' must be assigned before that call, and a later call starts from the already recoloured
    ''' pixels.
    ''' </summary>
    Private rawBmp As Bitmap

    ''' <summary>
    ''' Leaves its result in DocumentImage and always returns Nothing; rawScaleBmp must also hold a
    ''' bitmap, because it is drawn below the plot.
    ''' </summary>
    Public Function ImageCopyFromScreen()
        DocumentImage = New Bitmap(667, 600)
        ' Panel1 is rendered into a fresh bitmap at its top-left corner, so the fixed coordinates
        ' used below assume that layout.
        SplitContainer1.Panel1.DrawToBitmap(DocumentImage, New Rectangle(0, 0, 667, 600))
        Dim g As Graphics = Graphics.FromImage(DocumentImage)
        Dim col, col2 As Color
        Dim p As Integer
        Me.Refresh()
        ' Pixel-by-pixel pass over all 667×600 = 400,200 pixels; any pixel outside the band x
        ' 0–620, y 62–512 becomes white.
        For x As Integer = 0 To DocumentImage.Width - 1
            For y As Integer = 0 To DocumentImage.Height - 1
                col = DocumentImage.GetPixel(x, y)
                If x >= 0 And x <= 620 And y >= 62 And y <= 512 Then
                    p = (1 * col.R + 1 * col.G + 1 * col.B) / 3
                Else
                    col2 = Color.FromArgb(255, 255, 255)
                End If
                DocumentImage.SetPixel(x, y, col2)
            Next
        Next

        ' Second pass over rawBmp: inside x 0–620, y 0–483 colours are mapped one by one, and
        ' everything outside is set to white.
        For x As Integer = 0 To rawBmp.Width - 1
            For y As Integer = 0 To rawBmp.Height - 1
                col = rawBmp.GetPixel(x, y)
                If x >= 0 And x <= 620 And y >= 0 And y <= 483 Then
                    ' The division is floating point and is rounded when stored in the Integer p,
                    ' so p is 0 only for near-black: R+G+B of 1 gives 0.33 → 0, while 2 gives 0.67
                    ' → 1.
                    p = (1 * col.R + 1 * col.G + 1 * col.B) / 3
                    ' Near-black pixels become white.
                    If p = 0 Then
                        col2 = Color.FromArgb(255, 255, 255)
                    ElseIf col.R = 255 And col.G = 255 And col.B = 0 Then
                        col2 = Color.FromArgb(245, 195, 0)
                    ElseIf (col.R = 74 And col.G = 84 And col.B = 86) Then
                        col2 = Color.FromArgb(255, 255, 255)
                    Else
                        col2 = col
                    End If
                Else
                    col2 = Color.FromArgb(255, 255, 255)
                End If
                rawBmp.SetPixel(x, y, col2)
            Next
        Next

        ' rawBmp's kept region y 0–483 lands at y 30–513 of the report, and the scale bitmap
        ' starts just below it at y 516.
        g.DrawImage(rawBmp, 2, 30)
        g.DrawImage(rawScaleBmp, 0, 516)

        ' Each value is drawn only while its caption label is visible. Coordinates written as n -
        ' 1 move the text one pixel up and left. For example, Label3 is drawn at (9, 546).
        ' Captions sit on the header row near y 11 and on two footer rows at y 546 and 568.
        Dim font As New Font("Arial", 11, FontStyle.Bold)
        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
        If Label1.Visible Then
            g.DrawString(Label1.Text, font, Brushes.Black, New PointF(15, 12 - 1))
            g.DrawString(RefValueLabel.Text, font, Brushes.Black, New PointF(57, 11 - 1))
        End If
        If Label2.Visible Then
            g.DrawString(Label2.Text, font, Brushes.Black, New PointF(170, 12 - 1))
            g.DrawString(ScaleLabel.Text, font, Brushes.Black, New PointF(232 - 1, 11 - 1))
            g.DrawString(Label4.Text, font, Brushes.Black, New PointF(257 - 1, 12 - 1))
        End If
        If Label11.Visible Then
            g.DrawString(Label11.Text, font, Brushes.Black, New PointF(294, 12 - 1))
            g.DrawString(AttLabel.Text, font, Brushes.Black, New PointF(333 - 1, 12 - 1))
            g.DrawString(Label12.Text, font, Brushes.Black, New PointF(355 - 1, 12 - 1))
        End If
        If DataLabel.Visible Then
            g.DrawString(DataLabel.Text, font, Brushes.Black, New PointF(395 - 1, 12 - 1))
        End If
        If Label3.Visible Then
            g.DrawString(Label3.Text, font, Brushes.Black, New PointF(10 - 1, 547 - 1))
            g.DrawString(StartFreqLabel.Text, font, Brushes.Black, New PointF(67 - 1, 547 - 1))
        End If
        If Label5.Visible Then
            g.DrawString(Label5.Text, font, Brushes.Black, New PointF(206 - 1, 547 - 1))
            g.DrawString(CenterFreqLabel.Text, font, Brushes.Black, New PointF(273 - 1, 547 - 1))
        End If
        If Label6.Visible Then
            g.DrawString(Label6.Text, font, Brushes.Black, New PointF(432 - 1, 547 - 1))
            g.DrawString(StopFreqLabel.Text, font, Brushes.Black, New PointF(486 - 1, 547 - 1))
        End If
        If Label7.Visible Then
            g.DrawString(Label7.Text, font, Brushes.Black, New PointF(11 - 1, 569 - 1))
            g.DrawString(RBWLabel.Text, font, Brushes.Black, New PointF(71 - 1, 569 - 1))
        End If
        If Label8.Visible Then
            g.DrawString(Label8.Text, font, Brushes.Black, New PointF(160 - 1, 569 - 1))
            g.DrawString(VBWLabel.Text, font, Brushes.Black, New PointF(218 - 1, 569 - 1))
        End If
        If Label10.Visible Then
            g.DrawString(Label10.Text, font, Brushes.Black, New PointF(299 - 1, 569 - 1))
            g.DrawString(SpanFreqLabel.Text, font, Brushes.Black, New PointF(356 - 1, 569 - 1))
        End If
        If Label9.Visible Then
            g.DrawString(Label9.Text, font, Brushes.Black, New PointF(464 - 1, 569 - 1))
            g.DrawString(SweepLabel.Text, font, Brushes.Black, New PointF(533 - 1, 569 - 1))
        End If
        ' Rel labels go in dark orange at x 618, with y values from 55 down to 499 that step by
        ' roughly 40 to 48 pixels.
        If Rel1Label.Visible Then g.DrawString(Rel1Label.Text, font, Brushes.DarkOrange, New PointF(619 - 1, 56 - 1))
        If Rel2Label.Visible Then g.DrawString(Rel2Label.Text, font, Brushes.DarkOrange, New PointF(619 - 1, 99 - 1))
        If Rel3Label.Visible Then g.DrawString(Rel3Label.Text, font, Brushes.DarkOrange, New PointF(619 - 1, 142 - 1))
        If Rel4Label.Visible Then g.DrawString(Rel4Label.Text, font, Brushes.DarkOrange, New PointF(619 - 1, 190 - 1))
        If Rel5Label.Visible Then g.DrawString(Rel5Label.Text, font, Brushes.DarkOrange, New PointF(619 - 1, 238 - 1))
        If Rel6Label.Visible Then g.DrawString(Rel6Label.Text, font, Brushes.DarkOrange, New PointF(619 - 1, 283 - 1))
        If Rel7Label.Visible Then g.DrawString(Rel7Label.Text, font, Brushes.DarkOrange, New PointF(619 - 1, 331 - 1))
        If Rel8Label.Visible Then g.DrawString(Rel8Label.Text, font, Brushes.DarkOrange, New PointF(619 - 1, 372 - 1))
        If Rel9Label.Visible Then g.DrawString(Rel9Label.Text, font, Brushes.DarkOrange, New PointF(619 - 1, 416 - 1))
        If Rel10Label.Visible Then g.DrawString(Rel10Label.Text, font, Brushes.DarkOrange, New PointF(619 - 1, 460 - 1))
        If Rel11Label.Visible Then g.DrawString(Rel11Label.Text, font, Brushes.DarkOrange, New PointF(619 - 1, 500 - 1))
        ' The font and Graphics are released here, and DocumentImage keeps the composed picture.
        font.Dispose()
        g.Dispose()
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the first six characters when the text is longer than six, and the text unchanged
    ''' otherwise. For example, "123.4567" becomes "123.45". The cut is fixed at six whatever strlen
    ''' holds. Len of Nothing is 0, so Nothing comes back unchanged.
    ''' </summary>
    Public Function ReturnString(ByVal LenString As String, ByVal strlen As Integer) As String
        If Len(LenString) > 6 Then
            Return Mid(LenString, 1, 6)
        Else
            Return LenString
        End If
    End Function

    ''' <summary>
    ''' Resets every report detail box to an empty string, including the client, EUT and memo boxes.
    ''' </summary>
    Private Sub ButtonClean_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClean.Click
        ClientTextBox.Text = ""
        DistanceTextBox.Text = ""
        ModelTextBox.Text = ""
        OperatorTextBox.Text = ""
        SerialNoTextBox.Text = ""
        TestSiteTextBox.Text = ""
        ConditionTextBox.Text = ""
        TemperatureTextBox.Text = ""
        HumidityTextBox.Text = ""
        PowerVTextBox.Text = ""
        PowerHzTextBox.Text = ""
        EUTTextBox.Text = ""
        MemoTextBox.Text = ""
    End Sub

    ''' <summary>
    ''' Accepts digits, control keys such as Backspace, and a minus sign whatever the current text
    ''' holds. A dot is accepted only when the box already has text and no dot yet. For example,
    ''' after "12" a "." is accepted, but a second "." or a leading "." is rejected. sender.text is
    ''' late-bound on an Object.
    ''' </summary>
    Private Sub TemperatureTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TemperatureTextBox.KeyPress
        If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse ((e.KeyChar = "-") OrElse ((sender.text.IndexOf(".") = -1) AndAlso (sender.text <> "") AndAlso (e.KeyChar = "."))) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The same filter as the temperature box but without the minus sign, shared by the humidity,
    ''' voltage and frequency boxes.
    ''' </summary>
    Private Sub TitleTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HumidityTextBox.KeyPress, PowerVTextBox.KeyPress, PowerHzTextBox.KeyPress
        If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse ((sender.text.IndexOf(".") = -1) AndAlso (sender.text <> "") AndAlso (e.KeyChar = ".")) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Draws the table onto g with its origin shifted by (x, y), and always returns Nothing. The
    ''' PeakTable button takes priority: the measured-peak rows are drawn when it is checked, and
    ''' the edit rows are drawn only when only EditPeakTable is checked.
    ''' </summary>
    Public Function CopyString(ByRef g As Graphics, ByVal x As Integer, ByVal y As Integer)
        ' print title row
        Dim myPen As Pen = New Pen(Drawing.Color.Black, 1)
        Dim drawFont As System.Drawing.Font = New Font("Arial", 9)
        Dim drawBrush As System.Drawing.SolidBrush = New SolidBrush(Color.Black)
        Dim drawBrush2 As System.Drawing.SolidBrush = New SolidBrush(Color.FromArgb(0, 70, 213))
        Dim i As Integer
        ' When neither toolbar button is checked, nothing is drawn and the method only disposes
        ' its drawing objects.
        If PeakTableToolStripButton.Checked OrElse EditPeakTableToolStripButton.Checked Then
            ' Header captions sit at y+10 in the blue brush, split over two or three lines by
            ' vbCrLf, with column left edges at 40 to 610 past x.
            g.DrawString(" Freq" & vbCrLf & "(MHz)", drawFont, drawBrush2, 40 + x, 10 + y)
            g.DrawString("   Level" & vbCrLf & "(dBuV/m)", drawFont, drawBrush2, 120 + x, 10 + y)
            g.DrawString("Over" & vbCrLf & "Limit" & vbCrLf & "(dB)", drawFont, drawBrush2, 200 + x, 10 + y)
            g.DrawString("Limit" & vbCrLf & "Line" & vbCrLf & "(dBuV/m)", drawFont, drawBrush2, 260 + x, 10 + y)
            g.DrawString("Read" & vbCrLf & "Level" & vbCrLf & "(dBuV)", drawFont, drawBrush2, 330 + x, 10 + y)
            g.DrawString("Probe" & vbCrLf & "Factor" & vbCrLf & "(dB/m)", drawFont, drawBrush2, 400 + x, 10 + y)
            g.DrawString("Cable" & vbCrLf & "Loss" & vbCrLf & "(dB)", drawFont, drawBrush2, 470 + x, 10 + y)
            g.DrawString("Preamp" & vbCrLf & "Factor" & vbCrLf & "(dB)", drawFont, drawBrush2, 540 + x, 10 + y)
            g.DrawString("Warning" & vbCrLf & "Fail", drawFont, drawBrush2, 610 + x, 10 + y)
            If PeakTableToolStripButton.Checked Then
                ' Row i is drawn at y + 50 + 20·i, so row 1 sits at y+70 and row 3 at y+110.
                ' Controls.Find searches nested containers, and indexing (0) throws when no
                ' control of that name exists, so every named label for 1 to PEAK_COUNTER must
                ' exist.
                For i = 1 To PEAK_COUNTER
                    g.DrawString(i.ToString, drawFont, drawBrush2, 5 + x, 50 + i * 20 + y)
                    g.DrawString(ReturnString(Me.Controls.Find("Peak" & i & "FreqLabel", True)(0).Text, 6), drawFont, drawBrush, 40 + x, 50 + i * 20 + y)
                    g.DrawString(ReturnString(Me.Controls.Find("Peak" & i & "AmpLabel", True)(0).Text, 6), drawFont, drawBrush, 130 + x, 50 + i * 20 + y)
                    g.DrawString(ReturnString(Me.Controls.Find("Over" & i & "Label", True)(0).Text, 6), drawFont, drawBrush, 205 + x, 50 + i * 20 + y)
                    g.DrawString(ReturnString(Me.Controls.Find("Limit" & i & "Label", True)(0).Text, 6), drawFont, drawBrush, 270 + x, 50 + i * 20 + y)
                    g.DrawString(ReturnString(Me.Controls.Find("ReadPeak" & i & "AmpLabel", True)(0).Text, 6), drawFont, drawBrush, 330 + x, 50 + i * 20 + y)
                    g.DrawString(ReturnString(Me.Controls.Find("ReadPeak" & i & "ProbeLabel", True)(0).Text, 6), drawFont, drawBrush, 400 + x, 50 + i * 20 + y)
                    g.DrawString(ReturnString(Me.Controls.Find("ReadPeak" & i & "CableLabel", True)(0).Text, 6), drawFont, drawBrush, 475 + x, 50 + i * 20 + y)
                    g.DrawString(ReturnString(Me.Controls.Find("ReadPeak" & i & "PreampLabel", True)(0).Text, 6), drawFont, drawBrush, 545 + x, 50 + i * 20 + y)
                    ' Fail is checked first, so it wins over Warning, and the column stays blank
                    ' when neither label is visible.
                    If Me.Controls.Find("Fail" & i & "Label", True)(0).Visible Then
                        g.DrawString("Fail", drawFont, drawBrush, 610 + x, 50 + i * 20 + y)
                    ElseIf Me.Controls.Find("Warning" & i & "Label", True)(0).Visible Then
                        g.DrawString("Warning", drawFont, drawBrush, 610 + x, 50 + i * 20 + y)
                    End If
                Next
            Else
                ' Edit mode reads the Edit-prefixed controls instead, which fill the same columns.
                For i = 1 To PEAK_COUNTER
                    g.DrawString(i.ToString, drawFont, drawBrush2, 5 + x, 50 + i * 20 + y)
                    ' A row whose frequency box is empty shows only its index number.
                    If Me.Controls.Find("EditFreq" & i & "TextBox", True)(0).Text <> "" Then
                        g.DrawString(ReturnString(Me.Controls.Find("EditFreq" & i & "TextBox", True)(0).Text, 6), drawFont, drawBrush, 40 + x, 50 + i * 20 + y)
                        g.DrawString(ReturnString(Me.Controls.Find("EditReadLevel" & i & "Label", True)(0).Text, 6), drawFont, drawBrush, 130 + x, 50 + i * 20 + y)
                        g.DrawString(ReturnString(Me.Controls.Find("EditOver" & i & "Label", True)(0).Text, 6), drawFont, drawBrush, 205 + x, 50 + i * 20 + y)
                        g.DrawString(ReturnString(Me.Controls.Find("EditLimit" & i & "Label", True)(0).Text, 6), drawFont, drawBrush, 270 + x, 50 + i * 20 + y)
                        g.DrawString(ReturnString(Me.Controls.Find("EditReadAmp" & i & "Label", True)(0).Text, 6), drawFont, drawBrush, 330 + x, 50 + i * 20 + y)
                        g.DrawString(ReturnString(Me.Controls.Find("EditReadPeak" & i & "ProbeLabel", True)(0).Text, 6), drawFont, drawBrush, 400 + x, 50 + i * 20 + y)
                        g.DrawString(ReturnString(Me.Controls.Find("EditReadPeak" & i & "CableLabel", True)(0).Text, 6), drawFont, drawBrush, 475 + x, 50 + i * 20 + y)
                        g.DrawString(ReturnString(Me.Controls.Find("EditReadPeak" & i & "PreampLabel", True)(0).Text, 6), drawFont, drawBrush, 545 + x, 50 + i * 20 + y)
                        If Me.Controls.Find("EditFail" & i & "Label", True)(0).Visible Then
                            g.DrawString("Fail", drawFont, drawBrush, 610 + x, 50 + i * 20 + y)
                        ElseIf Me.Controls.Find("EditWarning" & i & "Label", True)(0).Visible Then
                            g.DrawString("Warning", drawFont, drawBrush, 610 + x, 50 + i * 20 + y)
                        End If
                    End If
                Next
            End If
        End If
        ' The pen, font and brushes are created on every call and released here, while g stays
        ' owned by the caller.
        myPen.Dispose()
        drawFont.Dispose()
        drawBrush.Dispose()
        drawBrush2.Dispose()
        Return Nothing
    End Function
End Class
