' Finds signal peaks in the sampled traces and writes the strongest one between the two interval
' markers into the first free frequency box. It also draws the logarithmic frequency grid with its
' scale labels and fills the limit-file menus from the chosen folder. WidePeakSearch reads each
' trace's frequency range from pairs of LimitLineValue entries. It turns marker pixels into
' frequencies with the same 600-pixel log10 mapping that ShowLogGrid uses to place grid lines.
' OpenFolderButton_Click sets the folder text, and FillLimitMenus then rebuilds the menus from
' that folder and sets the description labels through ReturnDescription, which the two combo-box
' handlers also call before ReDrawLimit. The remaining handlers keep the clock label current,
' swallow typing in the connection and detection selectors, and stop Timer1 on closing.
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports System.Threading.Thread
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.ComponentModel


Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A copy of the scale strip drawn from the background-free resource; ShowLogGrid recreates it
    ''' and writes into it, through rawScaleGbmp, the same labels it puts on the displayed scale.
    ''' </summary>
    Private rawScaleBmp As Bitmap
    Private rawScaleGbmp As Graphics

    Friend WithEvents DataLabel As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ModeNameDescriptionLabel As Label
    Public WithEvents ModeNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MainScalePicture As System.Windows.Forms.PictureBox
    Friend WithEvents AdditionalLabel As System.Windows.Forms.Label
    Public WithEvents AdditionalComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents OtherMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddStandardMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddOtherMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadiationMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConductionMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadiationMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConductionMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadiationMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConductionMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadiationMenuItem25 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Expects TraceValue rows 0..counter with 601 points each (columns 0..600) and counter at most
    ''' 100. LimitLineValue entries 2*kk and 2*kk+1 must give each trace's start and stop frequency
    ''' in MHz. The steps are: slopes, candidate peaks per trace, a 3-unit drop test on both sides,
    ''' a sort by falling frequency, then the choice among peaks between the markers. Always returns
    ''' vbNullString; its effect is the text written into an EditFreq box.
    ''' </summary>
    Public Function WidePeakSearch(ByVal TraceValue(,) As Double, ByVal counter As Integer, rbwval As Double)
        ' Per trace, Slope_Res(kk, i) is the rise from point i to i+1, and XL_Res(kk, n) is the
        ' point index of the n-th candidate peak; both are sized for traces 0..100.
        Dim Slope_Res(100, 600) As Double
        Dim XL_Res(100, 600) As Double
        Dim PeakCntr, ii, jj, kk As Integer
        Dim horshift1, horshift2 As Integer
        Dim NoiseThreshold As Integer
        Dim MacStartX, MacStopX As Integer
        ' Accepted peaks from all traces go into these shared lists at index x_peak, which is
        ' never reset between traces.
        Dim PeakFreq_Arry(60000), PeakAmp_Arry(60000), SwapVal_PF, SwapVal_PA As Double
        Dim XL_Arry(60000) As Integer
        Dim LimitStartX(100), LimitWidth(100) As Double
        Dim MacStartFreqY As Double
        Dim MacStartFreq, MacStopFreq As Double
        Dim Entry As Integer
        Dim hit, Hit_Point, Hit_Peak_Cntr As Integer
        Dim GradeC As Double
        Dim x_peak As Integer
        Dim Solpe As Double

        ' Nothing happens while StartFreqLabel still shows "--" or LastTraReadCounter is 0;
        ' ShowLogGrid is what rewrites StartFreqLabel.
        If StartFreqLabel.Text <> "--" AndAlso LastTraReadCounter <> 0 Then
            For jj = 0 To counter
                For ii = 0 To 599
                    '获得slope
                    Slope_Res(jj, ii) = TraceValue(jj, ii + 1) - TraceValue(jj, ii)
                Next
            Next

            ' From here on rbwval is half the value passed in, and a candidate is kept only when
            ' its frequency, compared directly in Hz, exceeds it.
            rbwval = rbwval / 2
            '查找峰值
            For kk = 0 To counter
                ' Entry counts this trace's candidates in XL_Res and restarts at 0 for every
                ' trace.
                Entry = 0

                ' Trace kk spans LimitLineValue(2*kk) to LimitLineValue(2*kk+1), converted from
                ' MHz to Hz; for example, 30 and 1000 give a start of 3.0E7 and a width of 9.7E8.
                LimitStartX(kk) = LimitLineValue(kk * 2).freq * 1000000.0
                LimitWidth(kk) = (LimitLineValue(kk * 2 + 1).freq * 1000000.0) - (LimitLineValue(kk * 2).freq * 1000000.0)
                '先检测起始位置
                If (Slope_Res(kk, 0) < 0) Then '降low
                    If TraceValue(kk, 0) >= NoiseThreshold Then
                        If (LimitStartX(kk) > rbwval) Then
                            XL_Res(kk, Entry) = 0
                            Entry = Entry + 1
                        End If
                    End If
                End If
                ' Scans interior points 1..599: a rise followed by a non-rise marks either a
                ' maximum at ii+1 or a flat top starting there. ii is advanced inside the loop
                ' across a flat top, so the For resumes after the plateau.
                For ii = 0 To 598
                    PeakCntr = 0
                    If (Slope_Res(kk, ii) > 0) And (Slope_Res(kk, ii + 1) <= 0) Then
                        ' Counts the zero slopes of a flat top, leaving ii on its last flat step.
                        Do While (Slope_Res(kk, ii + 1) = 0) '直绕过去
                            PeakCntr = PeakCntr + 1 '切换到下一个点
                            ii = ii + 1
                            If ii >= 600 Then
                                Exit Do
                            End If
                        Loop
                        If (ii >= 600) Then Exit For
                        ' A flat top that ends falling counts as one peak at its middle. Example:
                        ' a rise at 10, zeros at 11 and 12 and a fall at 13 leave ii = 12 and
                        ' PeakCntr = 2, so the peak is 12 + 1 - 1 = 12, the middle of points
                        ' 11..13. A flat top that ends rising adds nothing.
                        If (PeakCntr > 0) AndAlso (Slope_Res(kk, ii + 1) < 0) Then
                            PeakCntr = ii + 1 - (PeakCntr) / 2
                            If (TraceValue(kk, PeakCntr) >= NoiseThreshold) Then
                                ' Point ii maps to LimitStartX + LimitWidth/601*ii Hz; only
                                ' candidates whose mapped frequency is above rbwval are stored.
                                If (LimitStartX(kk) + (LimitWidth(kk) / 601 * (ii)) > rbwval) Then
                                    XL_Res(kk, Entry) = PeakCntr
                                    Entry = Entry + 1
                                    PeakCntr = 0
                                End If
                            End If
                        ElseIf (Slope_Res(kk, ii + 1) < 0) Then
                            If TraceValue(kk, ii + 1) >= NoiseThreshold Then
                                If (LimitStartX(kk) + (LimitWidth(kk) / 601 * (ii)) > rbwval) Then
                                    XL_Res(kk, Entry) = ii + 1
                                    Entry = Entry + 1
                                End If
                            End If
                        End If
                    End If
                Next
                '末段
                If (Slope_Res(kk, 599) > 0) Then
                    If TraceValue(kk, 600) >= NoiseThreshold Then
                        If (LimitStartX(kk) + (LimitWidth(kk) / 601 * (600)) > rbwval) Then
                            XL_Res(kk, Entry) = 600
                            Entry = Entry + 1
                        End If
                    End If
                End If

                '找出singal峰值
                For ii = 0 To Entry - 1
                    hit = 0
                    Hit_Point = 0
                    Hit_Peak_Cntr = 0
                    jj = XL_Res(kk, ii) - 1
                    ' hit marks the left side as done, and Hit_Peak_Cntr marks a higher neighbour.
                    ' Because Hit_Peak_Cntr is shared, a rejection here also skips the right-hand
                    ' walk below.
                    Do While (hit = 0) And (Hit_Peak_Cntr = 0) '作为判断之上, qualified peak
                        If (jj <= 0) Then
                            hit = 1
                        Else
                            GradeC = TraceValue(kk, XL_Res(kk, ii)) - TraceValue(kk, jj)
                        End If
                        If GradeC >= 3 Then
                            hit = 1
                        End If
                        If (GradeC < 0) Then
                            Hit_Peak_Cntr = 1
                        End If
                        jj = jj - 1
                    Loop
                    jj = XL_Res(kk, ii) + 1
                    Do While (Hit_Point = 0) And (Hit_Peak_Cntr = 0) '作为判断之上, qualified peak
                        ' Points 0 and 600 are never compared; reaching either one counts as an
                        ' edge drop.
                        If jj >= 600 Then
                            Hit_Point = 1
                        Else
                            GradeC = TraceValue(kk, XL_Res(kk, ii)) - TraceValue(kk, jj)
                        End If
                        If GradeC >= 3 Then
                            Hit_Point = 1
                        End If
                        If (GradeC < 0) Then
                            Hit_Peak_Cntr = 1
                        End If
                        jj = jj + 1
                    Loop
                    If (hit = 1) And (Hit_Point = 1) Then
                        ' Converts the index to Hz over 600 steps: a start of 3.0E7, a width of
                        ' 9.7E8 and index 300 give 3.0E7 + 9.7E8/600*300 = 5.15E8. Fix truncates
                        ' the result to whole Hz.
                        PeakFreq_Arry(x_peak) = Fix(LimitStartX(kk) + (LimitWidth(kk) / 600 * XL_Res(kk, ii)))
                        XL_Arry(x_peak) = XL_Res(kk, ii)
                        PeakAmp_Arry(x_peak) = TraceValue(kk, XL_Arry(x_peak))
                        x_peak = x_peak + 1
                    End If
                Next
            Next

            ' Selection sort into falling frequency; each amplitude is swapped together with its
            ' frequency, so the pairs stay aligned.
            For kk = 0 To x_peak - 2
                jj = kk
                '排序
                For ii = kk + 1 To x_peak - 1
                    If PeakFreq_Arry(ii) > PeakFreq_Arry(jj) Then
                        jj = ii
                    End If
                Next
                If kk <> jj Then
                    SwapVal_PA = PeakAmp_Arry(kk) '波幅
                    PeakAmp_Arry(kk) = PeakAmp_Arry(jj)
                    PeakAmp_Arry(jj) = SwapVal_PA
                    SwapVal_PF = PeakFreq_Arry(kk) '频率
                    PeakFreq_Arry(kk) = PeakFreq_Arry(jj)
                    PeakFreq_Arry(jj) = SwapVal_PF
                End If
            Next

            horshift1 = IntervalX1PictureBox.Location.X
            horshift2 = IntervalX2PictureBox.Location.X
            ' Orders the two marker positions so that MacStartX is the left one, in pixels
            ' measured from the plot origin MAIN_SHIFT_X.
            If horshift1 > horshift2 Then
                MacStartX = IntervalX2PictureBox.Location.X - MAIN_SHIFT_X
                MacStopX = IntervalX1PictureBox.Location.X - MAIN_SHIFT_X
            Else
                MacStartX = IntervalX1PictureBox.Location.X - MAIN_SHIFT_X
                MacStopX = IntervalX2PictureBox.Location.X - MAIN_SHIFT_X
            End If

            ' Log10 decades per pixel over 600 pixels; pixel x maps to FreqStartValue *
            ' 10^(x*Solpe). Example: a start of 3.0E7 and a span of 9.7E8 give about 0.00254, so x
            ' = 300 maps to about 1.73E8. The results are compared directly with the peak
            ' frequencies in Hz.
            Solpe = (Math.Log10((FreqStartValue + FreqSpanValue) / FreqStartValue)) / 600

            MacStartFreq = Math.Pow(10, MacStartX * Solpe) * FreqStartValue
            MacStopFreq = Math.Pow(10, MacStopX * Solpe) * FreqStartValue

            ' From here MacStartX and MacStopX hold indexes into the peak list, not pixels. The
            ' list is sorted by falling frequency, so the stop marker yields the lower index. With
            ' no peak below the start marker the range runs to the end of the list; with none below
            ' the stop marker, or none above the start marker, it is empty.
            MacStopX = x_peak - 1
            MacStartX = x_peak
            ' Example: peaks sorted as 900, 500, 200, 50 MHz with markers at 100 and 600 MHz. This
            ' loop stops at 50 (index 3), so MacStopX = 2; the next loop stops at 500 (index 1),
            ' so MacStartX = 1, selecting 500 and 200. A peak exactly at either marker frequency
            ' is left out.
            For kk = 0 To x_peak - 1
                If MacStartFreq >= PeakFreq_Arry(kk) Then
                    MacStopX = kk - 1
                    Exit For '这里exit for的作用限于for, 之后才头交给if -End If
                End If
            Next

            For kk = 0 To x_peak - 1
                If MacStopFreq > PeakFreq_Arry(kk) Then
                    MacStartX = kk
                    Exit For
                End If
            Next

            ' The highest amplitude among the selected peaks wins; its frequency is shown in MHz.
            ' With no peak between the markers nothing is shown.
            If MacStartX > MacStopX Then Return vbNullString
            ' The strict < keeps the first, higher-frequency peak when amplitudes tie.
            MacStartFreqY = PeakAmp_Arry(MacStartX)
            MacStartFreq = (PeakFreq_Arry(MacStartX) / 1000000.0)

            For kk = MacStartX To MacStopX
                If MacStartFreqY < PeakAmp_Arry(kk) Then
                    MacStartFreqY = PeakAmp_Arry(kk)
                    MacStartFreq = (PeakFreq_Arry(kk) / 1000000.0)
                End If
            Next

            '将峰值显示在EMI值说明位置
            For ii = 1 To PEAK_COUNTER
                If Me.Controls.Find(("EditFreq" + CStr(ii) + "TextBox"), True)(0).Text = vbNullString Then
                    Me.Controls.Find(("EditFreq" + CStr(ii) + "TextBox"), True)(0).Text = CStr(MacStartFreq)
                    Exit For
                ElseIf (Me.Controls.Find(("EditFreq" + CStr(ii) + "TextBox"), True)(0).Text = (MacStartFreq).ToString) Then
                    Exit For
                End If
            Next
        End If

        Return vbNullString
    End Function

    ''' <summary>
    ''' Draws onto draw itself, since finalbm ends up as the same Bitmap. It puts vertical lines at
    ''' the 1..10 multiples of each decade strictly between FsMHz and FpMHz, labels decade lines
    ''' below pixel 580 on the scale strip, and labels both ends. It returns draw unchanged when
    ''' FsMHz equals FpMHz, which would make decadesPerPixel zero.
    ''' </summary>
    Public Function ShowLogGrid(ByVal draw As Bitmap, ByVal FsMHz As Double, ByVal FpMHz As Double) As Bitmap
        Dim i As Integer
        Dim freqMHz As Double
        Dim lineX As Integer
        Dim count As Integer = 0
        Dim pe As Color = Color.FromArgb(98, 98, 98)
        Dim gp2 As Pen
        Dim decadesPerPixel As Double
        Dim bm2 As Bitmap
        Dim gp2bm As Graphics
        Dim co2 As Color = Color.FromArgb(26, 153, 230)
        Dim br_ As New SolidBrush(co2)
        Dim Font2 As New Font("Arial", 10, FontStyle.Regular)
        Dim freqGHz As Double
        Dim finalbm As Bitmap
        Dim finalgbm As Graphics
        Dim f As Double

        finalbm = New Bitmap(draw.Width, draw.Height)
        finalbm = draw
        finalgbm = Graphics.FromImage(finalbm)

        ' The scale strip is drawn twice: on the mainstring resource shown in MainScalePicture,
        ' and on the background-free copy kept in rawScaleBmp.
        bm2 = New Bitmap(MainScalePicture.Width, MainScalePicture.Height)
        bm2 = My.Resources.mainstring
        gp2bm = Graphics.FromImage(bm2)

        rawScaleBmp = New Bitmap(MainScalePicture.Width, MainScalePicture.Height)
        rawScaleBmp = My.Resources.mainstring_nobg
        rawScaleGbmp = Graphics.FromImage(rawScaleBmp)

        'log比例
        If FsMHz = FpMHz Then
            Return (finalbm)
        End If

        gp2 = New Pen(pe, 1.0) '机身格线颜色
        ' Pixel x for frequency freqMHz is log10(freqMHz / FsMHz) / decadesPerPixel across 600
        ' pixels. For example, for 30 to 1000 MHz, decadesPerPixel ≈ 0.00254, so the 100 MHz line
        ' falls near x = 206.
        decadesPerPixel = Math.Log10(FpMHz / FsMHz) / 600 'slope for linear regression find screen Y/FREQUENCY

        ' Walks decades from 0.1 MHz: i = 1..10 gives f*i, and f then becomes the decade's top, so
        ' the steps run 0.1..1, 1..10, 10..100 and so on. Example for 30 to 1000 MHz: 40..90 and
        ' 100..900 get lines, 100 gets the only inner label, and the walk stops when it reaches
        ' 1000.
        f = 0.1
        Do Until freqMHz >= FpMHz
            For i = 1 To 10
                freqMHz = (f * i)
                lineX = Math.Log10(freqMHz / FsMHz) / decadesPerPixel 'find Y base on sreen LOG Y/FREQUENCY
                ' Strict bounds keep lines off the two ends, which get their own labels below.
                ' Lines run from MAIN_SHIFT_Y to y = 483 and are shifted by MAIN_SHIFT_X, while
                ' labels use the unshifted lineX on the strip.
                If (freqMHz > FsMHz) And (freqMHz < FpMHz) Then
                    finalgbm.DrawLine(gp2, lineX + MAIN_SHIFT_X, MAIN_SHIFT_Y, lineX + MAIN_SHIFT_X, 483)
                    count = count + 1
                    If i = 10 Then
                        If freqMHz < 1000 Then
                            ' Labels at 580 or beyond are left out, because x = 580 holds the stop
                            ' label.
                            If lineX < 580 Then
                                gp2bm.DrawString(freqMHz.ToString + "MHz", Font2, br_, lineX, 0)
                                rawScaleGbmp.DrawString(freqMHz.ToString + "MHz", Font2, br_, lineX, 0)
                            End If
                        Else
                            freqGHz = freqMHz / 1000.0
                            If lineX < 580 Then
                                gp2bm.DrawString(freqGHz.ToString + "GHz", Font2, br_, lineX, 0)
                                rawScaleGbmp.DrawString(freqGHz.ToString + "GHz", Font2, br_, lineX, 0)
                            End If
                        End If
                    End If
                End If
                If (freqMHz >= FpMHz) Then
                    Exit For
                End If
            Next
            f = freqMHz
        Loop
        ' End labels: the start goes at x = 0 and the stop at x = 580, both in GHz from 1000 MHz
        ' up, so 1000 shows as 1GHz.
        If FsMHz < 1000 Then
            gp2bm.DrawString(FsMHz.ToString + "MHz", Font2, br_, 0, 0)
            rawScaleGbmp.DrawString(FsMHz.ToString + "MHz", Font2, br_, 0, 0)
        Else
            freqGHz = FsMHz / 1000.0
            gp2bm.DrawString(freqGHz.ToString + "GHz", Font2, br_, 0, 0)
            rawScaleGbmp.DrawString(freqGHz.ToString + "GHz", Font2, br_, 0, 0)
        End If
        If FpMHz < 1000 Then
            gp2bm.DrawString(FpMHz.ToString + "MHz", Font2, br_, 580, 0)
            rawScaleGbmp.DrawString(FpMHz.ToString + "MHz", Font2, br_, 580, 0)
        Else
            freqGHz = FpMHz / 1000.0
            gp2bm.DrawString(freqGHz.ToString + "GHz", Font2, br_, 580, 0)
            rawScaleGbmp.DrawString(freqGHz.ToString + "GHz", Font2, br_, 580, 0)
        End If

        ' FreqUnitChange receives Hz; this also rewrites the label that WidePeakSearch checks
        ' against "--".
        StartFreqLabel.Text = FreqUnitChange(FsMHz * 1000000)
        StopFreqLabel.Text = FreqUnitChange(FpMHz * 1000000)
        MainScalePicture.Image = bm2
        Return (finalbm)

    End Function

    ''' <summary>
    ''' Refreshes the date and time label from the local clock on each Timer2 tick.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        DataLabel.Text = "Data: " + Now.ToString("yyyy-MM-dd") + "     Time: " + Now.ToString("HH : mm : ss")
    End Sub

    ''' <summary>
    ''' Swallows every typed character, so these selectors take no typed text; together with
    ''' ComboBox_KeyDown, only Up and Down remain for changing a value.
    ''' </summary>
    Private Sub ModeComboBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles COMComboBox.KeyPress, TCPIPComboBox.KeyPress, GPIBComboBox.KeyPress, USBComboBox.KeyPress, DetectionComboBox.KeyPress, ThresholdNumericUpDown.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Marks every key-down as handled; the path is normally set by OpenFolderButton_Click through
    ''' the folder dialog.
    ''' </summary>
    Private Sub EMIFolderTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EMIFolderTextBox.KeyDown
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Cancelling the dialog leaves the folder text and the menus as they were; on OK the menus are
    ''' rebuilt from the new folder at once.
    ''' </summary>
    Private Sub OpenFolderButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFolderButton.Click
        '的到DIR盘
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            EMIFolderTextBox.Text = FolderBrowserDialog1.SelectedPath
            FillLimitMenus()
        End If
    End Sub

    ''' <summary>
    ''' Refills the standard and additional limit-file menus from the limit folder's *.csv files.
    ''' </summary>
    Public Function FillLimitMenus()
        Dim str As String
        Dim flag As Boolean = False
        Dim str2 As String
        Dim num As Integer

        ' A missing folder leaves every menu and label as it was.
        If IO.Directory.Exists(EMIFolderTextBox.Text) Then
            '目录电量的第一层
            RadiationMenuItem11.DropDownItems.Clear()
            AddRadiationMenuItem11.DropDownItems.Clear()
            ConductionMenuItem11.DropDownItems.Clear()
            AddConductionMenuItem11.DropDownItems.Clear()
            EN55012MenuItem.DropDownItems.Clear()
            AddEN55012MenuItem.DropDownItems.Clear()
            EN55014MenuItem.DropDownItems.Clear()
            AddEN55014MenuItem.DropDownItems.Clear()

            RadiationMenuItem15.DropDownItems.Clear()
            AddRadiationMenuItem15.DropDownItems.Clear()
            ConductionMenuItem15.DropDownItems.Clear()
            AddConductionMenuItem15.DropDownItems.Clear()

            RadiationMenuItem22.DropDownItems.Clear()
            AddRadiationMenuItem22.DropDownItems.Clear()
            ConductionMenuItem22.DropDownItems.Clear()
            AddConductionMenuItem22.DropDownItems.Clear()

            RadiationMenuItem25.DropDownItems.Clear()
            AddRadiationMenuItem25.DropDownItems.Clear()
            ConductionMenuItem25.DropDownItems.Clear()
            AddConductionMenuItem25.DropDownItems.Clear()

            EN55032MenuItem.DropDownItems.Clear()
            AddEN55032MenuItem.DropDownItems.Clear()
            OtherMenuItem.DropDownItems.Clear()
            AddOtherMenuItem.DropDownItems.Clear()
            '加入到MenuItem list
            Dim filst = My.Computer.FileSystem.GetFiles(EMIFolderTextBox.Text, FileIO.SearchOption.SearchTopLevelOnly, "*.csv")

            For Each foundFile As String In filst
                ' The bare file name; GetFiles joins with "/" under Mono, so "\" cannot be cut off.
                str = IO.Path.GetFileName(foundFile)
                ' The two characters after "EN550" pick the group, so "EN55022_Radiation.csv"
                ' gives "22". Without "EN550", InStr returns 0 and Mid reads the name's 5th and
                ' 6th characters.
                num = InStr(str, "EN550")
                str2 = Mid(str, num + 5, 2)

                ' Each file goes into two menus: the standard one, handled by Click_StandardMenu,
                ' and its additional twin, handled by Click_AddStandardMenu. For 11, 15, 22 and
                ' 25, a name containing "Radiation" (case-sensitive) goes under Radiation and any
                ' other under Conduction; unknown codes go to Other.
                Select Case str2
                    Case "11"
                        If InStr(str, "Radiation") > 0 Then
                            RadiationMenuItem11.DropDownItems.Add(str, Nothing, AddressOf Click_StandardMenu)
                            AddRadiationMenuItem11.DropDownItems.Add(str, Nothing, AddressOf Click_AddStandardMenu)
                        Else
                            ConductionMenuItem11.DropDownItems.Add(str, Nothing, AddressOf Click_StandardMenu)
                            AddConductionMenuItem11.DropDownItems.Add(str, Nothing, AddressOf Click_AddStandardMenu)
                        End If
                    Case "12"
                        EN55012MenuItem.DropDownItems.Add(str, Nothing, AddressOf Click_StandardMenu)
                        AddEN55012MenuItem.DropDownItems.Add(str, Nothing, AddressOf Click_AddStandardMenu)
                    Case "14"
                        EN55014MenuItem.DropDownItems.Add(str, Nothing, AddressOf Click_StandardMenu)
                        AddEN55014MenuItem.DropDownItems.Add(str, Nothing, AddressOf Click_AddStandardMenu)

                    Case "15"
                        If InStr(str, "Radiation") > 0 Then
                            RadiationMenuItem15.DropDownItems.Add(str, Nothing, AddressOf Click_StandardMenu)
                            AddRadiationMenuItem15.DropDownItems.Add(str, Nothing, AddressOf Click_AddStandardMenu)
                        Else
                            ConductionMenuItem15.DropDownItems.Add(str, Nothing, AddressOf Click_StandardMenu)
                            AddConductionMenuItem15.DropDownItems.Add(str, Nothing, AddressOf Click_AddStandardMenu)
                        End If
                    Case "22"
                        If InStr(str, "Radiation") > 0 Then
                            RadiationMenuItem22.DropDownItems.Add(str, Nothing, AddressOf Click_StandardMenu)
                            AddRadiationMenuItem22.DropDownItems.Add(str, Nothing, AddressOf Click_AddStandardMenu)
                        Else
                            ConductionMenuItem22.DropDownItems.Add(str, Nothing, AddressOf Click_StandardMenu)
                            AddConductionMenuItem22.DropDownItems.Add(str, Nothing, AddressOf Click_AddStandardMenu)
                        End If
                    Case "25"
                        If InStr(str, "Radiation") > 0 Then
                            RadiationMenuItem25.DropDownItems.Add(str, Nothing, AddressOf Click_StandardMenu)
                            AddRadiationMenuItem25.DropDownItems.Add(str, Nothing, AddressOf Click_AddStandardMenu)
                        Else
                            ConductionMenuItem25.DropDownItems.Add(str, Nothing, AddressOf Click_StandardMenu)
                            AddConductionMenuItem25.DropDownItems.Add(str, Nothing, AddressOf Click_AddStandardMenu)
                        End If
                    Case "32"
                        EN55032MenuItem.DropDownItems.Add(str, Nothing, AddressOf Click_StandardMenu)
                        AddEN55032MenuItem.DropDownItems.Add(str, Nothing, AddressOf Click_AddStandardMenu)
                    Case Else
                        OtherMenuItem.DropDownItems.Add(str, Nothing, AddressOf Click_StandardMenu)
                        AddOtherMenuItem.DropDownItems.Add(str, Nothing, AddressOf Click_AddStandardMenu)
                End Select
                ' The first file found becomes the default for the standard and additional menus
                ' whose chosen file is not in the folder; a chosen file still there stays chosen.
                If Not flag Then    '只是在初期更新列表的standard menu等的文字, 目前
                    If Not filst.Any(Function(f) IO.Path.GetFileName(f) = StandardMenuItem.Text) Then StandardMenuItem.Text = str
                    If Not filst.Any(Function(f) IO.Path.GetFileName(f) = AddStandardMenuItem.Text) Then AddStandardMenuItem.Text = str
                    ' Descriptions are reloaded from the folder for whichever texts remain chosen,
                    ' and then ShowModeNameLabel runs.
                    ModeNameDescriptionLabel.Text = ReturnDescription(EMIFolderTextBox.Text + "\" + StandardMenuItem.Text)
                    AdditionalLabel.Text = ReturnDescription(EMIFolderTextBox.Text + "\" + AddStandardMenuItem.Text)
                    ShowModeNameLabel()
                    flag = True
                End If
            Next
        End If
        Return Nothing
    End Function

    Private Sub AddLimitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddLimitButton.Click
        LimitSetForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Returns "Description:" followed by the text of the last line containing that tag, with the
    ''' tag removed; "Description: Class B" gives "Description: Class B", keeping the leading space.
    ''' A missing file gives "Description:" alone, and any exception shows a message box and returns
    ''' Nothing.
    ''' </summary>
    Public Function ReturnDescription(ByVal fileName As String) As String
        '传入limit文本文件, 获得description信息
        Try
            Dim sRead As System.IO.StreamReader
            Dim sLine() As Char
            Dim s, ss As String

            ss = ""
            If My.Computer.FileSystem.FileExists(fileName) Then
                ' The file is read as ASCII, so bytes above 127 do not come through as their
                ' original characters.
                sRead = My.Computer.FileSystem.OpenTextFileReader(fileName, System.Text.Encoding.ASCII)

                While sRead.Peek() >= 0
                    sLine = sRead.ReadLine()
                    s = New String(sLine)
                    If InStr(s, "Description:") > 0 Then
                        ss = Replace(s, "Description:", "")
                    End If
                End While
                sRead.Close()
            End If
            Return ("Description:" + ss)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Updates the mode label and description before ReDrawLimit, so the redraw runs with the new
    ''' selection already shown.
    ''' </summary>
    Private Sub ModeNameComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModeNameComboBox.SelectedIndexChanged
        ShowModeNameLabel()
        ModeNameDescriptionLabel.Text = ReturnDescription(EMIFolderTextBox.Text + "\" + ModeNameComboBox.Text)
        ReDrawLimit()
    End Sub

    ''' <summary>
    ''' Follows the same reload-then-redraw order as the mode box, for the additional limit.
    ''' </summary>
    Private Sub AdditionalComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdditionalComboBox.SelectedIndexChanged
        AdditionalLabel.Text = ReturnDescription(EMIFolderTextBox.Text + "\" + AdditionalComboBox.Text)
        ReDrawLimit()

    End Sub

    Private Sub ReadTraceForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Timer1.Enabled = False
        Timer1.Dispose()
        StartFormFlag = False

    End Sub

    ''' <summary>
    ''' Any key except Up and Down is marked handled, leaving the arrows as the keyboard way to step
    ''' through the selectors.
    ''' </summary>
    Private Sub ComboBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles COMComboBox.KeyDown, TCPIPComboBox.KeyDown, GPIBComboBox.KeyDown, USBComboBox.KeyDown, DetectionComboBox.KeyDown, ThresholdNumericUpDown.KeyDown
        If (e.KeyValue <> Keys.Down) And (e.KeyValue <> Keys.Up) Then
            e.Handled = True
        End If
    End Sub
End Class
