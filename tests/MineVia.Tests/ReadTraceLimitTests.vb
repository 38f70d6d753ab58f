Imports MineVia.My

''' <summary>
''' The EMI pre-test window's limit lines, limit files, factor tables and report, driven from
''' MainForm on files made for each test.
''' </summary>
Public Class ReadTraceLimitTests

    Private Shared ReadOnly Green As Integer = Color.FromArgb(0, 255, 0).ToArgb()

    Private failure As Exception

    Private Shared Function WriteLimit(ByVal folder As String, ByVal name As String, ByVal ParamArray lines() As String) As String
        File.WriteAllLines(Path.Combine(folder, name), lines)
        Return Path.Combine(folder, name)
    End Function

    ''' <summary>Opens the EMI window from MainForm, anew, on the given limit folder.</summary>
    Private Shared Function OpenReadTrace(ByVal folder As String) As ReadTraceForm
        Bench.StartInstrument()
        Bench.StartAnswering()
        MyProject.Forms.ReadTraceForm = Nothing
        MySettings.Default.pathfolder = folder
        Dim main As MainForm = MyProject.Forms.MainForm
        main.Show()
        main.EMIPreTestToolStripMenuItem.PerformClick()
        Return MyProject.Forms.ReadTraceForm
    End Function

    Private Shared Sub CloseReadTrace(ByVal rt As ReadTraceForm)
        rt.Close()
        ' The limit dialogs are shown modally and kept; they go now, before the one that owns the
        ' other, rather than in the finalizer.
        MyProject.Forms.LimitEditForm = Nothing
        MyProject.Forms.LimitSetForm = Nothing
        MySettings.Default.Reload()
        Bench.StopInstrument()
    End Sub

    ''' <summary>
    ''' Queues an action for the next open dialog of the given type; it runs after the answering
    ''' timer's tick, so the dialogs it opens are answered in turn. A message box met meanwhile is
    ''' closed and kept in Bench.Shown; an exception closes the dialog and fails the test after.
    ''' </summary>
    Private Sub Act(ByVal formType As String, ByVal action As Action(Of Form))
        Bench.Answer(Function(f)
                         If f.GetType().Name = "MessageBoxForm" AndAlso formType <> "MessageBoxForm" Then
                             Bench.Shown.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                             f.Close()
                             Return False
                         End If
                         If f.GetType().Name <> formType AndAlso failure Is Nothing Then Return False
                         If failure IsNot Nothing Then f.Close() : Return True
                         f.BeginInvoke(New Action(Sub()
                                                      Try
                                                          action(f)
                                                      Catch ex As Exception
                                                          failure = ex
                                                          f.Close()
                                                      End Try
                                                  End Sub))
                         Return True
                     End Function)
    End Sub

    Private Shared Function Rows(ByVal grid As DataGridView) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value) & "," & CStr(r.Cells(1).Value)).ToArray()
    End Function

    ''' <summary>The pixel of the trace image at a frequency and level, on the 30 MHz to 1 GHz log grid at 100 dBuV, 10 dB a division.</summary>
    Private Shared Function At(ByVal rt As ReadTraceForm, ByVal freqMHz As Double, ByVal level As Double) As Integer
        Dim column As Integer = Math.Log10(freqMHz / 30) / (Math.Log10(1000 / 30) / 600)
        Dim row As Integer = Int((100 - level) * 45 / 10)
        Return CType(rt.TracePictureBox.Image, Bitmap).GetPixel(column + 10, row + 32).ToArgb()
    End Function

    <Fact>
    Public Sub ChooseFolderAndDrawMainAndAdditionalLinesWithMarginsAndMasks()
        ' The first folder is relative to the current one, as the saved default "Limit" is.
        Dim first As String = "minevia-" & Guid.NewGuid().ToString("N"), folder As String = Bench.NewFolder()
        Directory.CreateDirectory(first)
        WriteLimit(first, "Old.csv", "30,60", "1000,60")
        WriteLimit(folder, "EN55022_Radiation.csv", "Description:Class B", "30,40", "230,40", "230,47", "1000,47")
        WriteLimit(folder, "Flat.csv", "Description:Flat", "30,50", "1000,50")
        Dim shown As Integer = Bench.Shown.Count
        Dim rt As ReadTraceForm = OpenReadTrace(first)
        Try
            Assert.Equal({Path.GetFullPath(first), "Old.csv"}, {rt.EMIFolderTextBox.Text, rt.StandardMenuItem.Text})
            rt.ReflevelTextBox.Text = "100"
            rt.ScaleComboBox.Text = "10"
            rt.FolderBrowserDialog1.SelectedPath = folder
            Bench.Answer(Function(f)
                             Bench.Descendants(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                             Return True
                         End Function)
            rt.OpenFolderButton.PerformClick()
            Assert.Equal(folder, rt.EMIFolderTextBox.Text)
            Assert.Equal({"EN55022_Radiation.csv"}, rt.RadiationMenuItem22.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text))
            Assert.Equal({"Flat.csv"}, rt.AddOtherMenuItem.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text))

            rt.AddOtherMenuItem.DropDownItems(0).PerformClick()
            rt.RadiationMenuItem22.DropDownItems(0).PerformClick()
            rt.ThresholdNumericUpDown.Value = -6
            rt.MarginAddNumericUpDown.Value = -4
            rt.ThresholdCheckBox.Checked = True
            rt.AdditionalCheckBox.Checked = True
            rt.CheckBoxMarginAdd.Checked = True
            rt.FailMaskComboBox.SelectedIndex = 3

            ' Main 40 then 47 dBuV with its margin 6 dB under it; additional 50 with its margin 4 under.
            Assert.Equal({Green, Color.FromArgb(0, 128, 255).ToArgb(), Green, Color.FromArgb(0, 128, 255).ToArgb()}, {At(rt, 100, 40), At(rt, 100, 34), At(rt, 500, 47), At(rt, 500, 41)})
            Assert.Equal({Color.FromArgb(0, 220, 255).ToArgb(), Color.FromArgb(255, 128, 0).ToArgb()}, {At(rt, 100, 50), At(rt, 100, 46)})
            Assert.Equal("Fail Mask: EN55022_Radiation.csv OR Flat.csv", rt.ModeNameLabel.Text)
            Assert.Equal("Description:Class B", rt.ModeNameDescriptionLabel.Text)
            Assert.Equal("Description:Flat", rt.AdditionalLabel.Text)
            Assert.True(rt.WaringMaskComboBox.Enabled)
            Assert.Equal(shown, Bench.Shown.Count)
        Finally
            CloseReadTrace(rt)
            Directory.Delete(first, True)
        End Try
    End Sub

    <Fact>
    Public Sub LimitFilesAreListedOpenedCreatedAndRemovedThroughLimitSetForm()
        Dim folder As String = Bench.NewFolder()
        Dim a As String = WriteLimit(folder, "A.csv", "Description:Alpha", "30,40", "1000,40")
        WriteLimit(folder, "B.csv", "Description:Beta", "30,50", "1000,50")
        Dim rt As ReadTraceForm = OpenReadTrace(folder)
        Dim main As MainForm = MyProject.Forms.MainForm
        Dim listed, opened, afterEdit, afterNew, afterRemove As String()
        listed = Nothing : opened = Nothing : afterEdit = Nothing : afterNew = Nothing : afterRemove = Nothing
        Try
            rt.OtherMenuItem.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = "B.csv").PerformClick()
            ' Setting > Limit Line: open A and raise its second point, then remove it.
            Act("LimitSetForm", Sub(f)
                                    Dim ls = CType(f, LimitSetForm)
                                    listed = Rows(ls.LimitDataGridView)
                                    ls.SelectShowFilename("A.csv")
                                    ls.OpenButton.PerformClick()
                                End Sub)
            Act("LimitEditForm", Sub(f)
                                     Dim le = CType(f, LimitEditForm)
                                     opened = {le.FileNameTextBox.Text, le.DescriptionTextBox.Text}.Concat(Rows(le.LimitDataGridView)).ToArray()
                                     le.LimitDataGridView.Rows(1).Cells(1).Value = "45"
                                     le.SaveButton.PerformClick()
                                 End Sub)
            Act("LimitSetForm", Sub(f)
                                    Dim ls = CType(f, LimitSetForm)
                                    afterEdit = File.ReadAllLines(a)
                                    ls.RemoveButton.PerformClick()
                                    afterRemove = Rows(ls.LimitDataGridView)
                                    ls.CloseButton.PerformClick()
                                End Sub)
            main.LimitLineToolStripMenuItem.PerformClick()
            ' The EMI window's Edit button: a new file, its points out of order.
            Act("LimitSetForm", Sub(f) CType(f, LimitSetForm).NewButton.PerformClick())
            Act("LimitEditForm", Sub(f)
                                     Dim le = CType(f, LimitEditForm)
                                     le.FileNameTextBox.Text = "C"
                                     le.DescriptionTextBox.Text = "Gamma, new"
                                     For Each p In {"1000,57", "30,50", "230,50", "230,57"}
                                         le.LimitDataGridView.Rows.Add(p.Split(","c))
                                     Next
                                     le.SaveButton.PerformClick()
                                 End Sub)
            Act("LimitSetForm", Sub(f)
                                    Dim ls = CType(f, LimitSetForm)
                                    afterNew = Rows(ls.LimitDataGridView).Concat({CStr(ls.LimitDataGridView.CurrentRow.Cells(0).Value)}).ToArray()
                                    ls.CloseButton.PerformClick()
                                End Sub)
            rt.AddLimitButton.PerformClick()
            If failure IsNot Nothing Then Throw failure

            Assert.Equal({"A.csv,Alpha", "B.csv,Beta"}, listed.OrderBy(Function(s) s))
            Assert.Equal({"A.csv", "Alpha", "30,40", "1000,40"}, opened)
            Assert.Equal({"Description:Alpha", "30,40", "1000,45"}, afterEdit)
            Assert.Equal({"B.csv,Beta"}, afterRemove)
            Assert.False(File.Exists(a))
            Assert.Equal({"B.csv,Beta", "C.csv,Gamma  new", "C.csv"}, afterNew.Take(2).OrderBy(Function(s) s).Concat(afterNew.Skip(2)))
            Assert.Equal({"Description:Gamma  new", "30,50", "230,50", "230,57", "1000,57"}, File.ReadAllLines(Path.Combine(folder, "C.csv")))
            ' Closing LimitSetForm refills the EMI menus; the chosen main line stays.
            Assert.Equal({"B.csv", "C.csv"}, rt.OtherMenuItem.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).OrderBy(Function(s) s))
            Assert.Equal("B.csv", rt.StandardMenuItem.Text)

            ' The folder is gone: the list says so and is left empty, with nothing to open or remove.
            Bench.Shown.Clear()
            Directory.Delete(folder, True)
            Act("LimitSetForm", Sub(f) CType(f, LimitSetForm).CloseButton.PerformClick())
            main.LimitLineToolStripMenuItem.PerformClick()
            If failure IsNot Nothing Then Throw failure
            Dim list As LimitSetForm = MyProject.Forms.LimitSetForm
            Assert.Equal({"False", "False"}, Rows(list.LimitDataGridView).Concat({CStr(list.OpenButton.Enabled), CStr(list.RemoveButton.Enabled)}))
            ' Closing it, the EMI window finds its limit file gone too.
            Assert.Contains(folder, Bench.Shown(0))
            Assert.Equal({"File not found!!"}, Bench.Shown.Skip(1))
            Bench.Shown.Clear()
        Finally
            CloseReadTrace(rt)
        End Try
    End Sub

    <Fact>
    Public Sub FactorTablesAreOpenedEditedSortedAndSaved()
        Dim folder As String = Bench.NewFolder()
        WriteLimit(folder, "A.csv", "30,40", "1000,40")
        Dim rt As ReadTraceForm = OpenReadTrace(folder)
        Dim saved As New List(Of String())
        Try
            For Each t In {New Object() {rt.ProbeFactorToolStripButton, rt.OpenProbeFactorButton, rt.SaveProbeFactorButton, rt.ProbeFactorDataGridView},
                           New Object() {rt.CableLossToolStripButton, rt.OpenCableLossButton, rt.SaveCableLossButton, rt.CableLossDataGridView},
                           New Object() {rt.PreampFactorToolStripButton, rt.OpenPreampFactorButton, rt.SavePreampFactorButton, rt.PreampFactorDataGridView}}
                Dim grid As DataGridView = t(3)
                CType(t(0), ToolStripButton).PerformClick()
                Bench.AnswerFile(WriteLimit(folder, "in" & saved.Count & ".csv", "Frequency(MHz),Amplitude(dBuv),", "100,1.5,", "30,2,", "1000,-3.5,"))
                CType(t(1), Button).PerformClick()
                Assert.Equal({"100,1.5", "30,2", "1000,-3.5"}, Rows(grid))
                grid.CurrentCell = grid(1, 0)
                grid.BeginEdit(True)
                grid.EditingControl.Text = "7.5"
                grid.EndEdit()
                ' A lone minus sign, which typing lets through, is taken as 0 on leaving the cell.
                grid.Focus()
                grid.CurrentCell = grid(1, 1)
                grid.BeginEdit(True)
                grid.EditingControl.Text = "-"
                CType(t(1), Button).Focus()
                Assert.Equal("0", CStr(grid(1, 1).Value))
                ' The settings panel and back: the table is sorted by frequency when it shows again.
                rt.SettingToolStripButton.PerformClick()
                rt.SeteingOKButton.PerformClick()
                Bench.AnswerFile(Path.Combine(folder, grid.Name & ".csv"))
                CType(t(2), Button).PerformClick()
                saved.Add(File.ReadAllLines(Path.Combine(folder, grid.Name & ".csv")))
            Next
            For Each lines In saved
                Assert.Equal({"Frequency(MHz),Amplitude(dBuv),", "30,0,", "100,7.5,", "1000,-3.5,"}, lines)
            Next
        Finally
            CloseReadTrace(rt)
        End Try
    End Sub

    ''' <summary>Opens the print preview and returns the images of the pages it shows.</summary>
    Private Function PreviewPages(ByVal rt As ReadTraceForm) As Image()
        Dim pages As Image() = Nothing
        Act("PrintPreviewDialog", Sub(f)
                                      Dim control = Bench.Descendants(f).OfType(Of PrintPreviewControl)().First()
                                      Dim field = GetType(PrintPreviewControl).GetField("page_infos", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                      Bench.WaitUntil(Function() field.GetValue(control) IsNot Nothing, 20000)
                                      Dim infos As Printing.PreviewPageInfo() = field.GetValue(control)
                                      pages = infos.Select(Function(i) CType(New Bitmap(i.Image), Image)).ToArray()
                                      f.Close()
                                  End Sub)
        rt.printerpreviewToolStripButton.PerformClick()
        If failure IsNot Nothing Then Throw failure
        Return pages
    End Function

    <Fact>
    Public Sub LimitPointsArePairedIntoSegments()
        Dim folder As String = Bench.NewFolder()
        ' Two segments with a gap between 50 and 60 MHz; the first crosses the 0.15 and 30 MHz band
        ' edges, where it is cut into three.
        WriteLimit(folder, "Gap.csv", "Description:Gap", "0.1,50", "50,50", "60,40", "100,40")
        MySettings.Default.reflevelvalue = "100"
        MySettings.Default.scalevalue = "10"
        Dim rt As ReadTraceForm = OpenReadTrace(folder)
        Try
            Dim trace As Bitmap = rt.TracePictureBox.Image
            Dim column As Func(Of Double, Integer) = Function(f) CInt(Math.Log10(f / 0.1) / (3 / 600)) + 10
            Dim greenRows As Func(Of Integer, Integer()) = Function(x) Enumerable.Range(32, 451).Where(Function(y) trace.GetPixel(x, y).ToArgb() = Green).ToArray()
            Assert.Equal({225 + 32}, greenRows(column(20)))
            Assert.Equal({270 + 32}, greenRows(column(80)))
            Assert.Empty(greenRows(column(55)))
        Finally
            CloseReadTrace(rt)
        End Try
    End Sub

    <Fact>
    Public Sub LimitEditFormRefusesPointsThatMakeNoSegments()
        Dim folder As String = Bench.NewFolder()
        WriteLimit(folder, "A.csv", "Description:Alpha", "30,40", "1000,40")
        Dim rt As ReadTraceForm = OpenReadTrace(folder)
        Dim said As New List(Of String), listed As String() = Nothing
        Try
            Act("LimitSetForm", Sub(f) CType(f, LimitSetForm).NewButton.PerformClick())
            For Each change In New Action(Of DataGridView)() {
                    Sub(g) g.Rows.Add("2000", "40"),
                    Sub(g)
                        g.Rows.RemoveAt(2)
                        g.Rows(1).Cells(1).Value = "200"
                    End Sub,
                    Sub(g)
                        g.Rows(1).Cells(1).Value = "40"
                        g.Rows(0).Cells(0).Value = "3O"
                    End Sub}
                Act("LimitEditForm", Sub(f)
                                         Dim le = CType(f, LimitEditForm)
                                         If le.LimitDataGridView.Rows.Count = 1 Then
                                             le.FileNameTextBox.Text = "C"
                                             le.LimitDataGridView.Rows.Add("30", "40")
                                             le.LimitDataGridView.Rows.Add("1000", "40")
                                         End If
                                         change(le.LimitDataGridView)
                                         le.SaveButton.PerformClick()
                                     End Sub)
                Act("MessageBoxForm", Sub(f)
                                          said.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                          f.Close()
                                      End Sub)
            Next
            Act("LimitEditForm", Sub(f) CType(f, LimitEditForm).CancelEditButton.PerformClick())
            Act("LimitSetForm", Sub(f)
                                    listed = Rows(CType(f, LimitSetForm).LimitDataGridView)
                                    f.Close()
                                End Sub)
            MyProject.Forms.MainForm.LimitLineToolStripMenuItem.PerformClick()
            If failure IsNot Nothing Then Throw failure
            Assert.Equal({"A limit line needs an even number of points, at least 2: each pair is a segment start and end.",
                          "Row 2: Level must be from -20 to 150 dBuV.",
                          "Row 1: Frequency and level must be numbers."}, said)
            Assert.Equal({"A.csv,Alpha"}, listed)
            Assert.False(File.Exists(Path.Combine(folder, "C.csv")))
        Finally
            CloseReadTrace(rt)
        End Try
    End Sub

    Private Shared Function Logo(ByVal folder As String, ByVal colour As Color) As String
        Dim file As String = Path.Combine(folder, "logo.png")
        Using b As New Bitmap(165, 50)
            Graphics.FromImage(b).Clear(colour)
            b.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    <Fact>
    Public Sub ReportFieldsAndLogoSettings()
        Dim folder As String = Bench.NewFolder()
        WriteLimit(folder, "A.csv", "30,40", "1000,40")
        Dim rt As ReadTraceForm = OpenReadTrace(folder)
        Try
            rt.SettingToolStripButton.PerformClick()
            ' The Title tab brings up the report's Save/Print settings in front of the window.
            rt.SetTabControl.SelectedTab = rt.TabPage2
            Assert.Same(rt.SettingTabControl, rt.GetChildAtPoint(rt.SettingTabControl.Location + New Size(20, 20)))
            rt.SettingRBtnCustom.Checked = True
            Bench.AnswerFile(Logo(folder, Color.Red))
            rt.SettingLogoCustomOpenBtn.PerformClick()
            rt.SettingOkButton.PerformClick()
            Assert.False(rt.SettingTabControl.Visible)
            Assert.Equal({Path.Combine(folder, "logo.png"), "True"}, {MySettings.Default.RtfLogoCustomPath, CStr(MySettings.Default.RtfLogoCustom)})
            rt.ClientTextBox.Text = "ACME"
            rt.MemoTextBox.Text = "first run"
            Assert.Equal({"ACME", "first run"}, {MySettings.Default.client, MySettings.Default.memo})
            ' The custom logo heads the page on the left.
            Dim page As Bitmap = PreviewPages(rt)(0)
            Assert.Equal(Color.Red.ToArgb(), page.GetPixel(120, 55).ToArgb())
            rt.ButtonClean.PerformClick()
            Assert.Equal({"", ""}, {MySettings.Default.client, MySettings.Default.memo})
        Finally
            CloseReadTrace(rt)
        End Try
    End Sub

    <Fact>
    Public Sub ReportIsSavedAsRtf()
        Dim folder As String = Bench.NewFolder()
        WriteLimit(folder, "A.csv", "30,40", "1000,40")
        Dim rt As ReadTraceForm = OpenReadTrace(folder)
        Try
            rt.ClientTextBox.Text = "ACME"
            rt.ModelTextBox.Text = "M-1"
            rt.EUTTextBox.Text = "Router"
            rt.OperatorTextBox.Text = "J. Doe"
            rt.HumidityTextBox.Text = "45"
            rt.EditPeakTableToolStripButton.PerformClick()
            Bench.AnswerFile(Path.Combine(folder, "report.rtf"))
            rt.WebToolStripButton.PerformClick()
            Dim rtf As String = File.ReadAllText(Path.Combine(folder, "report.rtf"))
            Assert.StartsWith("{\rtf1", rtf)
            For Each line In {"Test Report", "Client:ACME", "Distance:" & vbTab & "Model:M-1", "Operator:J. Doe" & vbTab & "Serial No:", "Test Site:" & vbTab & "EUT:Router", "Humidity:45  %", "\paperw12240\paperh15840"}
                Assert.Contains(line, rtf)
            Next
            Assert.EndsWith("}", rtf.TrimEnd())
            ' Each row of the manual table has a line of its own, also while its frequency is empty.
            Dim report As New RichTextBox
            report.LoadFile(Path.Combine(folder, "report.rtf"))
            Assert.Contains("2" & vbTab, report.Lines)
        Finally
            CloseReadTrace(rt)
        End Try
    End Sub

    <Fact>
    Public Sub PrintPreviewShowsTheReportPage()
        Dim folder As String = Bench.NewFolder()
        WriteLimit(folder, "A.csv", "30,40", "1000,40")
        MySettings.Default.reflevelvalue = "100"
        MySettings.Default.scalevalue = "10"
        Dim rt As ReadTraceForm = OpenReadTrace(folder)
        Try
            Dim pages As Image() = PreviewPages(rt)
            Assert.Single(pages)
            ' The trace (limit line 40 dBuV, 270 rows under the top of the grid at 32, drawn 30 down
            ' the report picture) fills 600 x 450 of the page at (100, 220), scaled from 667 x 600.
            Dim page As Bitmap = pages(0)
            Dim y As Integer = 220 + (270 + 32 + 30) * 450 / 600
            Assert.Contains(Enumerable.Range(y - 1, 3), Function(r) page.GetPixel(400, r).G > 200 AndAlso page.GetPixel(400, r).R < 150)
            Assert.Equal(Color.White.ToArgb(), page.GetPixel(400, y - 20).ToArgb())
        Finally
            CloseReadTrace(rt)
        End Try
    End Sub

    ''' <summary>The 10 x 10 pixel blocks of a page that hold dark pixels, outside the trace picture.</summary>
    Private Shared Function DarkBlocks(ByVal page As Bitmap) As HashSet(Of Point)
        Dim blocks As New HashSet(Of Point)
        For x As Integer = 0 To page.Width - 1
            For y As Integer = 0 To page.Height - 1
                If Not New Rectangle(100, 220, 600, 450).Contains(x, y) AndAlso page.GetPixel(x, y).GetBrightness() < 0.5 Then blocks.Add(New Point(x \ 10, y \ 10))
            Next
        Next
        Return blocks
    End Function

    <Fact>
    Public Sub PrintWritesTheReportPage()
        Dim folder As String = Bench.NewFolder()
        WriteLimit(folder, "A.csv", "30,40", "1000,40")
        Dim pdfs As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim pageLog As String = Path.Combine(Path.GetDirectoryName(Environment.GetEnvironmentVariable("CUPS_SERVER")), "page_log")
        Dim start As Date = Date.Now.AddSeconds(-1)
        Dim rt As ReadTraceForm = OpenReadTrace(folder)
        Try
            Dim preview As Bitmap = PreviewPages(rt)(0)
            Dim printer As String = Nothing
            Act("DialogForm", Sub(f)
                                  printer = Bench.Descendants(f).OfType(Of ComboBox)().First().Text
                                  Bench.Descendants(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                              End Sub)
            rt.PrintToolStripButton.PerformClick()
            If failure IsNot Nothing Then Throw failure
            Assert.Equal("PDF", printer)
            ' The printer's own log counts the pages of the job; cups-pdf writes it into ~/PDF.
            Assert.True(Bench.WaitUntil(Function() File.Exists(pageLog) AndAlso File.ReadAllText(pageLog).Contains(" total "), 30000), "the print job did not finish")
            Assert.Matches("^PDF \S+ \d+ \[.*\] total 1 ", File.ReadAllText(pageLog))
            Dim pdf As String = Directory.GetFiles(pdfs, "*.pdf").First(Function(p) File.GetLastWriteTime(p) >= start)
            Assert.Single(Text.RegularExpressions.Regex.Matches(File.ReadAllText(pdf), "/Type\s*/Page\b"))
            ' The page as printed, drawn at 100 dots an inch as the preview is, holds the preview's
            ' text in the same places.
            Dim png As String = Path.ChangeExtension(pdf, "png")
            Diagnostics.Process.Start("gs", "-q -dNOPAUSE -dBATCH -sDEVICE=png16m -r100 -sOutputFile=""" & png & """ """ & pdf & """").WaitForExit()
            Using printed As New Bitmap(png)
                Dim shown As HashSet(Of Point) = DarkBlocks(preview), put As HashSet(Of Point) = DarkBlocks(printed)
                Assert.True(shown.Intersect(put).Count() > 0.9 * shown.Union(put).Count(), shown.Intersect(put).Count() & " of " & shown.Union(put).Count())
            End Using
            File.Delete(png)
            File.Delete(pdf)
        Finally
            CloseReadTrace(rt)
        End Try
    End Sub

End Class
