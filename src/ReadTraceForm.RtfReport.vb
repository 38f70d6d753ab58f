' Builds the on-screen and saved test report for this form and keeps the fail-mask controls and
' mode label in step with the additional-limit checkbox. CopyTitle draws the header fields onto a
' supplied Graphics, and ShowRelBarValue fills eleven relative-scale labels. SaveRTF assembles a
' rich-text document in RTFFileRichTextBox by pasting bitmaps through the clipboard and appending
' text at the caret. It saves the document as RTF, then rewrites the file to insert a fixed block
' of RTF document settings after its first line. Several values, such as peak rows, are read from
' controls located by name at run time, so those controls must exist or Find(...)(0) throws.
Imports System.IO
Imports System.Text
Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ScaleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TemperatureUnitComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ModeNameLabel As System.Windows.Forms.Label
    Friend WithEvents FailMaskComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxMarginAdd As System.Windows.Forms.CheckBox
    Friend WithEvents MarginAddNumericUpDown As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Disabled and reset to its first entry when AdditionalCheckBox is cleared; nothing in this
    ''' file enables it again.
    ''' </summary>
    Friend WithEvents WaringMaskComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Used as a scratch document for SaveRTF, which clears it on each save; whatever was shown in
    ''' it is lost.
    ''' </summary>
    Friend WithEvents RTFFileRichTextBox As System.Windows.Forms.RichTextBox

    ''' <summary>
    ''' Draws the report header onto g, offset by x and y. The title is drawn 10 pixels above y, so
    ''' a y smaller than 10 pushes it above the origin.
    ''' </summary>
    Public Function CopyTitle(ByRef g As Graphics, ByVal x As Integer, ByVal y As Integer)
        ' Fonts and the brush are created on each call and disposed at the end, so every call pays
        ' for new GDI objects but holds none afterwards.
        Dim FontArial As Font = New Font("Arial", 9)
        Dim MyPen As Pen = New Pen(Color.Black, 1)
        Dim MySolidBrush As New SolidBrush(Color.Black)
        Dim FontLargeArial As Font = New Font("Arial", 20, FontStyle.Bold)

        g.DrawString("Test Report", FontLargeArial, MySolidBrush, 300 + x, y - 10)

        ' Each header field keeps a fixed pixel offset from (x, y); the left column is at x+25,
        ' the right column at x+325, and the line pitch is 16 pixels from y+58 on.
        g.DrawString("Client:" & ClientTextBox.Text, FontArial, MySolidBrush, 25 + x, 40 + y)
        g.DrawString("Distance:" & DistanceTextBox.Text, FontArial, MySolidBrush, 25 + x, 58 + y)
        g.DrawString("Model:" & ModelTextBox.Text, FontArial, MySolidBrush, 325 + x, 58 + y)
        g.DrawString("Operator:" & OperatorTextBox.Text, FontArial, MySolidBrush, 25 + x, 74 + y)
        g.DrawString("Serial No:" & SerialNoTextBox.Text, FontArial, MySolidBrush, 325 + x, 74 + y)
        g.DrawString("Test Site:" & TestSiteTextBox.Text, FontArial, MySolidBrush, 25 + x, 90 + y)
        g.DrawString("EUT:" & EUTTextBox.Text, FontArial, MySolidBrush, 325 + x, 90 + y)
        g.DrawString("Temperature:" & TemperatureTextBox.Text & "  " & TemperatureUnitComboBox.Text, FontArial, MySolidBrush, 25 + x, 106 + y)
        g.DrawString("Humidity:" & HumidityTextBox.Text & "  %", FontArial, MySolidBrush, 250 + x, 106 + y)
        g.DrawString("Power:" & PowerVTextBox.Text & "  V/" & PowerHzTextBox.Text & "  Hz", FontArial, MySolidBrush, 430 + x, 106 + y)
        g.DrawString("Condition:" & ConditionTextBox.Text, FontArial, MySolidBrush, 25 + x, 122 + y)
        ' Drawing into a 750x40 rectangle makes a long memo wrap inside that box and clips
        ' anything beyond it, unlike the single-line fields above.
        g.DrawString("Memo:" & MemoTextBox.Text, FontArial, MySolidBrush, New RectangleF(25 + x, 138 + y, 750, 40))
        FontArial.Dispose()
        MyPen.Dispose()
        MySolidBrush.Dispose()
        FontLargeArial.Dispose()

        ' Declared without a return type, so the function returns Object; it always returns
        ' Nothing and callers get no result from it.
        Return Nothing
    End Function

    Private Sub AdditionalCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdditionalCheckBox.CheckedChanged
        ' The limit is redrawn before the controls change, on every toggle in either direction.
        ReDrawLimit()
        If (AdditionalCheckBox.Checked = True) Then
            FailMaskComboBox.Enabled = True
            CheckBoxMarginAdd.Enabled = True
            MarginAddNumericUpDown.Enabled = True
            CheckMarginAdd()
        Else
            FailMaskComboBox.Enabled = False
            FailMaskComboBox.SelectedIndex = 0
            CheckBoxMarginAdd.Enabled = False
            CheckBoxMarginAdd.Checked = False
            MarginAddNumericUpDown.Enabled = False
            WaringMaskComboBox.Enabled = False
            WaringMaskComboBox.SelectedIndex = 0
        End If
        ' Called last so the label reflects both the new checkbox state and any index reset made
        ' just above.
        ShowModeNameLabel()
    End Sub

    ''' <summary>
    ''' Sets ModeNameLabel from the fail-mask choice: 0 is the standard alone, 1 the additional
    ''' standard alone, 2 both joined with AND, 3 both joined with OR. Any other index, such as -1
    ''' with nothing selected, leaves the label text unchanged.
    ''' </summary>
    Public Function ShowModeNameLabel()
        If AdditionalCheckBox.Checked = True Then
            Select Case FailMaskComboBox.SelectedIndex
                Case 0
                    ModeNameLabel.Text = "Fail Mask: " & StandardMenuItem.Text
                Case 1
                    ModeNameLabel.Text = "Fail Mask: " & AddStandardMenuItem.Text
                Case 2
                    ModeNameLabel.Text = "Fail Mask: " & StandardMenuItem.Text & " AND " & AddStandardMenuItem.Text
                Case 3
                    ModeNameLabel.Text = "Fail Mask: " & StandardMenuItem.Text & " OR " & AddStandardMenuItem.Text
            End Select
        Else
            ' With the additional limit off, the combo index is ignored and only the standard is
            ' named.
            ModeNameLabel.Text = "Fail Mask: " & StandardMenuItem.Text
        End If

        Return Nothing
    End Function

    Private Sub FailMaskComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FailMaskComboBox.SelectedIndexChanged
        ShowModeNameLabel()
    End Sub

    ''' <summary>
    ''' Writes rel, rel minus one scale step, and so on into Rel1Label through Rel11Label, eleven
    ''' labels in all. With rel = 10 and ScaleComboBox showing 5, the labels read 10, 5, 0, -5 down
    ''' to -40. A non-numeric scale text makes CDbl throw.
    ''' </summary>
    Public Function ShowRelBarValue(ByVal rel As Double)
        Dim count As Integer = 1
        Dim text As Double

        Do
            ' The step comes from ScaleComboBox.Text, reparsed on every pass; count - 1 makes the
            ' first label show rel itself.
            text = rel - (count - 1) * CDbl(ScaleComboBox.Text)
            ' Multiplying by 100 keeps two decimal places. Fix truncates toward zero, so -3.456
            ' becomes -3.45, not -3.46.
            text = Fix(text * 100) / 100
            ' The Double is converted to text implicitly; a missing label makes Find return an
            ' empty array, and indexing it throws.
            Me.Controls.Find("Rel" & count & "Label", True)(0).Text = text
            count = count + 1
        Loop Until count > 11

        Return Nothing
    End Function


#Region "Word Report"

    Private Sub WebToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebToolStripButton.Click
        ' The toolbar button's only job is to start the report export.
        SaveRTF()
    End Sub


    ''' <summary>
    ''' Builds and saves the report only if the user picks a file; the logo bitmaps are disposed
    ''' either way. Each image goes in by placing it on the clipboard and pasting at the caret, so
    ''' the user's clipboard is replaced with the last pasted image.
    ''' </summary>
    Public Function SaveRTF()
        Dim a As Integer
        Dim setColor As Color
        ' The screen capture is rescaled to this fixed 600x450 size before it is pasted.
        Dim reportImage = New Bitmap(600, 450)

        ' Blue used for the peak-table headings and the peak numbers.
        setColor = Color.FromArgb(0, &H46, &HD5)

        Dim DataO As IDataObject = New DataObject()
        Dim image = New Bitmap(165, 50)
        Dim image2 = New Bitmap(165, 50)
        Dim b As Byte()
        Dim setTabs(3) As Integer
        Dim AE As New ASCIIEncoding()
        ' RTF document-formatting control words inserted after the first line of the saved file;
        ' under the RTF standard, paperw12240 and paperh15840 give a page of 12240 by 15840 twips,
        ' 8.5 by 11 inches. The string is pure ASCII, so ASCII encoding keeps it byte for byte.
        b = AE.GetBytes("{\*\xmlnstbl }\paperw12240\paperh15840\margl1418\margr1418\margt567\margb567\gutter0 \ftnbj\aenddoc\grfdocevents0\horzdoc\dghspace120\dgvspace120\dghorigin1701\dgvorigin1984\dghshow0\dgvshow3\jcompress\viewkind1\viewscale100\rsidroot13259292 \fet0" & vbCrLf)
        ' Ten tab stops 60 pixels apart, one per peak-table column: number, frequency, level,
        ' over, limit, read, probe, cable, preamp and status.
        Dim settingTab() As Integer = New Integer(9) {0, 60, 120, 180, 240, 300, 360, 420, 480, 540}
        Dim myGraphics As Graphics

        ' bPrevChar and nCharCount track the scan for the first CR LF pair in the saved file.
        Dim bPrevChar As Byte
        Dim nCharCount As Integer
        Dim Bytes() As Byte
        Dim i As Integer


        ' The embedded resource is used when the default flag is set, and also when loading the
        ' file at settingLogoPath throws for any reason.
        If settingLogoDefaultFlag = True Then
            DocumentLeftLogo = My.Resources.EMIDocumentLogo
        Else
            Try
                DocumentLeftLogo = New Bitmap(settingLogoPath)
            Catch ex As Exception
                DocumentLeftLogo = My.Resources.EMIDocumentLogo
            End Try

        End If

        ' Drawing into the 165x50 bitmap scales any logo to that fixed size, so its source
        ' dimensions do not affect the layout.
        myGraphics = Graphics.FromImage(image)
        myGraphics.DrawImage(DocumentLeftLogo, 0, 0, 165, 50)
        myGraphics.Dispose()

        If SaveFileDialog2.ShowDialog = DialogResult.OK Then
            If SaveFileDialog2.FileName <> "" Then
                DataO.SetData(image)
                ' Passing True keeps the data on the clipboard after the application exits.
                Clipboard.SetDataObject(DataO, True)
                RTFFileRichTextBox.Clear()
                ' Moving the caret to the end makes each paste and each SelectedText assignment
                ' add at the end of the document.
                RTFFileRichTextBox.SelectionStart = RTFFileRichTextBox.Text.Length
                RTFFileRichTextBox.Paste()
                RTFFileRichTextBox.SelectionFont = New Font("Arial", 24, FontStyle.Bold)
                ' With the caret at the end the selection is empty, so this inserts the text;
                ' afterwards the caret sits after the inserted text with an empty selection, which
                ' is what lets each following line append in order.
                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "   Test Report   "

                ' A second logo is placed to the right of the title only when a custom left logo
                ' is configured; otherwise the title line just ends.
                If settingLogoDefaultFlag = True Then
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & vbCrLf
                Else
                    myGraphics = Graphics.FromImage(image2)
                    ' DocumentRightLogo is scaled to the same 165x50 box as the left logo.
                    myGraphics.DrawImage(DocumentRightLogo, 0, 0, 165, 50)
                    myGraphics.Dispose()
                    DataO.SetData(image2)
                    Clipboard.SetDataObject(DataO, True)
                    RTFFileRichTextBox.Paste()
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & vbCrLf

                End If

                RTFFileRichTextBox.SelectionStart = RTFFileRichTextBox.Text.Length
                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Client:" & ClientTextBox.Text & vbCrLf

                ' SelectionTabs applies to the paragraph being written, so the two-column rows get
                ' a stop at 300 pixels and the later three-column row gets stops at 200 and 400.
                setTabs(0) = 0
                setTabs(1) = 300
                RTFFileRichTextBox.SelectionTabs = setTabs
                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Distance:" & DistanceTextBox.Text & vbTab
                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Model:" & ModelTextBox.Text & vbCrLf
                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Operator:" & OperatorTextBox.Text & vbTab
                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Serial No:" & SerialNoTextBox.Text & vbCrLf
                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Test Site:" & TestSiteTextBox.Text & vbTab
                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "EUT:" & EUTTextBox.Text & vbCrLf
                setTabs(0) = 0
                setTabs(1) = 200
                setTabs(2) = 400
                RTFFileRichTextBox.SelectionTabs = setTabs
                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Temperature:" & TemperatureTextBox.Text & "  " & TemperatureUnitComboBox.Text & vbTab
                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Humidity:" & HumidityTextBox.Text & "  %" & vbTab
                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Power:" & PowerVTextBox.Text & "  V/" & PowerHzTextBox.Text & "  Hz" & vbCrLf
                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Condition:" & ConditionTextBox.Text & vbCrLf
                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Memo:" & MemoTextBox.Text & vbCrLf
                ' Refresh repaints the form synchronously before ImageCopyFromScreen runs;
                ' DocumentImage, used next, is then scaled into reportImage.
                Me.Refresh()
                ImageCopyFromScreen()
                myGraphics = Graphics.FromImage(reportImage)
                myGraphics.DrawImage(DocumentImage, 0, 0, 600, 450)
                myGraphics.Dispose()
                ' The same DataObject is reused for each image; SetData replaces its bitmap before
                ' the next clipboard copy.
                DataO.SetData(reportImage)
                Clipboard.SetDataObject(DataO, True)

                RTFFileRichTextBox.SelectionStart = RTFFileRichTextBox.Text.Length

                RTFFileRichTextBox.Paste()

                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & vbCrLf & vbCrLf

                'Peak table checked
                If PeakTableToolStripButton.Checked = True Or EditPeakTableToolStripButton.Checked = True Then

                    RTFFileRichTextBox.SelectionTabs = settingTab
                    ' Each header row starts with a tab so column 0, the peak number, stays blank;
                    ' the colour is set after that tab and the rest of the row inherits it.
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & vbTab
                    RTFFileRichTextBox.SelectionColor = setColor
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & " Freq" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "   Level" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Over" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Limit" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Read" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Probe" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Cable" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Preamp" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Warning" & vbCrLf
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & vbTab
                    RTFFileRichTextBox.SelectionColor = setColor
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "(MHz)" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "(dBuV/m)" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Limit" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Line" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Level" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Factor" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Loss" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Factor" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Fail" & vbCrLf
                    ' Three tabs skip the number, frequency and level columns, so "(dB)" lands
                    ' under Over, and so on through Preamp; this third row has no entry for the
                    ' status column.
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & vbTab & vbTab & vbTab
                    RTFFileRichTextBox.SelectionColor = setColor
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "(dB)" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "(dBuV/m)" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "(dBuV)" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "(dB/m)" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "(dB)" & vbTab
                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "(dB)" & vbCrLf

                    ' Measured peaks come from the Peak/Over/ReadPeak label families; otherwise
                    ' the edited-peak controls are used.
                    If PeakTableToolStripButton.Checked = True Then
                        ' Writes PEAK_COUNTER rows, and every index from 1 to PEAK_COUNTER needs
                        ' its full set of named labels.
                        For i = 1 To PEAK_COUNTER
                            RTFFileRichTextBox.SelectionTabs = settingTab
                            ' Background and colour are reset at the start of each row so the
                            ' yellow and pink of a Warning cell, or the red of a Fail cell, do not
                            ' carry into the next row's text.
                            RTFFileRichTextBox.SelectionBackColor = RTFFileRichTextBox.BackColor
                            RTFFileRichTextBox.SelectionColor = setColor
                            RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & i.ToString & vbTab
                            RTFFileRichTextBox.SelectionColor = Color.Black
                            ' Each cell passes the label text through ReturnString with 6 before
                            ' the tab that moves to the next column.
                            RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("Peak" & i & "FreqLabel", True)(0).Text, 6) & vbTab 'Freq
                            RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("Peak" & i & "AmpLabel", True)(0).Text, 6) & vbTab 'Ampl
                            RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("Over" & i & "Label", True)(0).Text, 6) & vbTab 'Over
                            RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("Limit" & i & "Label", True)(0).Text, 6) & vbTab 'Limit
                            RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("ReadPeak" & i & "AmpLabel", True)(0).Text, 6) & vbTab 'Read
                            RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("ReadPeak" & i & "ProbeLabel", True)(0).Text, 6) & vbTab 'Probe
                            RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("ReadPeak" & i & "CableLabel", True)(0).Text, 6) & vbTab 'Cable
                            RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("ReadPeak" & i & "PreampLabel", True)(0).Text, 6) & vbTab 'Preamp
                            ' Fail is checked first, so a row whose Fail and Warning labels are
                            ' both visible is reported as Fail.
                            If Me.Controls.Find("Fail" & i & "Label", True)(0).Visible = True Then
                                RTFFileRichTextBox.SelectionColor = Color.Red
                                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Fail" & vbCrLf
                            ElseIf Me.Controls.Find("Warning" & i & "Label", True)(0).Visible = True Then
                                RTFFileRichTextBox.SelectionBackColor = Color.FromArgb(255, 255, 0)
                                RTFFileRichTextBox.SelectionColor = Color.DeepPink
                                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Warning" & vbCrLf
                            Else
                                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & vbCrLf
                            End If
                        Next

                    Else
                        For i = 1 To PEAK_COUNTER
                            RTFFileRichTextBox.SelectionTabs = settingTab

                            RTFFileRichTextBox.SelectionBackColor = RTFFileRichTextBox.BackColor
                            RTFFileRichTextBox.SelectionColor = setColor
                            RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & i.ToString & vbTab 'Peak number
                            RTFFileRichTextBox.SelectionColor = Color.Black
                            ' An edited row with an empty frequency box still gets its number but
                            ' nothing else, leaving a blank row in the table.
                            If Me.Controls.Find("EditFreq" & i & "TextBox", True)(0).Text <> "" Then
                                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("EditFreq" & i & "TextBox", True)(0).Text, 6) & vbTab 'Freq
                                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("EditReadLevel" & i & "Label", True)(0).Text, 6) & vbTab 'Ampl
                                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("EditOver" & i & "Label", True)(0).Text, 6) & vbTab 'Over
                                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("EditLimit" & i & "Label", True)(0).Text, 6) & vbTab 'Limit
                                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("EditReadAmp" & i & "Label", True)(0).Text, 6) & vbTab 'Read
                                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("EditReadPeak" & i & "ProbeLabel", True)(0).Text, 6) & vbTab 'Probe
                                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("EditReadPeak" & i & "CableLabel", True)(0).Text, 6) & vbTab 'Cable
                                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & ReturnString(Me.Controls.Find("EditReadPeak" & i & "PreampLabel", True)(0).Text, 6) & vbTab 'Preamp
                                If Me.Controls.Find("EditFail" & i & "Label", True)(0).Visible = True Then
                                    RTFFileRichTextBox.SelectionColor = Color.Red
                                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Fail" & vbCrLf
                                ElseIf Me.Controls.Find("EditWarning" & i & "Label", True)(0).Visible = True Then
                                    RTFFileRichTextBox.SelectionBackColor = Color.FromArgb(255, 255, 0)
                                    RTFFileRichTextBox.SelectionColor = Color.DeepPink
                                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & "Warning" & vbCrLf
                                Else
                                    RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & vbCrLf
                                End If
                            Else
                                RTFFileRichTextBox.SelectedText = RTFFileRichTextBox.SelectedText & vbCrLf
                            End If

                        Next

                    End If

                End If

                ' SaveFile writes the RTF produced by the control; the stream below then splices
                ' the settings block into that file.
                RTFFileRichTextBox.SaveFile(SaveFileDialog2.FileName, RichTextBoxStreamType.RichText)
                ' FileMode.Open with no access argument opens the file for reading and writing,
                ' which the seek-and-write step below needs.
                Dim fs As New FileStream(SaveFileDialog2.FileName, FileMode.Open)

                bPrevChar = 0
                nCharCount = 0
                ' Counts bytes up to and including the LF of the first CR LF pair; a CR not
                ' followed by LF resets the flag. With no such pair, nCharCount ends at the file
                ' length and the block is appended at the end.
                Do While fs.Length > fs.Position
                    a = fs.ReadByte()
                    nCharCount += 1
                    If a = Asc(vbCr) Then
                        bPrevChar = 1
                    Else
                        If a = Asc(vbLf) And bPrevChar = 1 Then
                            Exit Do
                        End If
                        bPrevChar = 0
                    End If
                Loop

                ' The whole file is read into memory first because the write below overwrites the
                ' bytes that follow the insertion point.
                Bytes = New Byte(fs.Length - 1) {}
                fs.Seek(0, SeekOrigin.Begin)

                fs.Read(Bytes, 0, fs.Length)
                ' The file is rebuilt in place as its first line, then b, then the rest of the
                ' original. Example: a 1000-byte file whose first CR LF ends at byte 42 becomes
                ' bytes 0 to 41, then b, then bytes 42 to 999. It is 1000 + b.Length bytes long,
                ' and since it only grows, no truncation is needed.
                fs.Seek(nCharCount, SeekOrigin.Begin)
                fs.Write(b, 0, b.Length)
                fs.Write(Bytes, nCharCount, Bytes.Length - nCharCount)
                fs.Close()
            End If

        End If
        ' Runs whether or not a file was chosen, so both logo bitmaps are released on every call.
        image.Dispose()
        image2.Dispose()


        ' Like the other functions here, SaveRTF returns Nothing; its work shows only as the saved
        ' file and the filled RichTextBox.
        Return Nothing
    End Function
#End Region

End Class
