Imports System.Drawing.Imaging

Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

#Region "Load"
    ''' <summary>
    ''' Sets the window up as GetTrace_Load does for GetTrace: places the trace, marker and interval
    ''' picture boxes and the function panels, searches for instruments, starts the clock and fills
    ''' the limit-file menus from the saved limit folder. StartFormFlag is set last, so the handlers
    ''' that check it stay quiet while the form is being set up.
    ''' </summary>
    Private Sub ReadTraceForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The trace sits at (2, 30) of the left panel, where ImageCopyFromScreen expects it, with the
        ' scale strip at y 516 under it.
        TracePictureBox.Parent = SplitContainer1.Panel1
        TracePictureBox.Location = New Point(2, 30)
        ' Markers and interval lines take trace-image coordinates, as the mouse handlers, the marker
        ' placement and the MAIN_SHIFT and 610 limits assume.
        For i As Integer = 1 To PEAK_COUNTER
            Dim PeakPicture As Control = Me.Controls.Find("Peak" & CStr(i) & "PictureBox", True)(0)
            PeakPicture.Parent = TracePictureBox
            PeakPicture.Visible = False
        Next
        IntervalX1PictureBox.Parent = TracePictureBox
        IntervalX2PictureBox.Parent = TracePictureBox
        IntervalX1PictureBox.Location = New Point(MAIN_SHIFT_X, 0)
        IntervalX2PictureBox.Location = New Point(610, 0)
        '--------------------------------- IntervalPink -----------------------------------------
        ' The band's image is redrawn at 30% opacity, as in GetTrace, so the trace shows through.
        Dim Interval_bmp As New Bitmap(IntervalPinkPictureBox.Image)
        Dim Interval_g As Graphics = Graphics.FromImage(IntervalPinkPictureBox.Image)
        Interval_g.Clear(Color.Transparent)
        Dim Interval_cm As New ColorMatrix()
        Interval_cm.Matrix00 = 1
        Interval_cm.Matrix11 = 1
        Interval_cm.Matrix22 = 1
        Interval_cm.Matrix44 = 1
        Interval_cm.Matrix33 = 0.3F
        Dim Interval_imgAtt As New ImageAttributes()
        Interval_imgAtt.SetColorMatrix(Interval_cm)
        Interval_g.DrawImage(Interval_bmp, New Rectangle(0, 0, Interval_bmp.Width, Interval_bmp.Height), 0, 0, Interval_bmp.Width, Interval_bmp.Height, GraphicsUnit.Pixel, Interval_imgAtt)
        Interval_g.Dispose()
        IntervalPinkPictureBox.Parent = TracePictureBox
        IntervalPinkPictureBox.Location = New Point(MAIN_SHIFT_X, MAIN_SHIFT_Y)
        IntervalPinkPictureBox.Size = New Size(610 - MAIN_SHIFT_X, 451)
        '-------------------------------------------------------------------------------------------
        ' The designer nests the probe factor panel in the peak table panel, which the factor buttons
        ' hide, so it moves to the right panel like the other factor panels. Every function panel
        ' takes the settings panel's place; only one of them is shown at a time.
        ProbeFactorGroupBox.Parent = SplitContainer1.Panel2
        For Each FunctionPanel As Control In New Control() {PeakGroupBox, EditPeakTableGroupBox, ProbeFactorGroupBox, CableLossGroupBox, PreampFactorGroupBox}
            FunctionPanel.Location = SettingGroupBox.Location
            FunctionPanel.Visible = False
        Next
        ' Mono's DataGridView leaves a blank row above the new row when its handle is created, so
        ' the factor grids are created here and that row is dropped before anyone edits them.
        For Each FactorGrid As DataGridView In New DataGridView() {ProbeFactorDataGridView, CableLossDataGridView, PreampFactorDataGridView}
            If FactorGrid.Handle <> IntPtr.Zero AndAlso FactorGrid.Rows.Count = 2 AndAlso Not FactorGrid.Rows(0).IsNewRow AndAlso FactorGrid.Rows(0).Cells(0).Value Is Nothing Then
                FactorGrid.Rows.RemoveAt(0)
            End If
        Next

        ' SeachDevice leaves Start and Picture disabled; the settings OK button enables them once a
        ' limit line has been read.
        SeachDevice()

        SettingToolStripButton.Checked = True
        SettingGroupBox.Visible = True
        SettingGroupBox.BringToFront()
        StopToolStripButton.Enabled = False

        ' The report logo choice is saved in My.Settings through the radio button bindings.
        settingLogoDefaultFlag = Not SettingRBtnCustom.Checked
        settingLogoPath = SettingCustomTextBox.Text
        SettingLogoCustomOpenBtn.Enabled = SettingRBtnCustom.Checked
        SettingCustomTextBox.Enabled = SettingRBtnCustom.Checked

        FailMaskComboBox.SelectedIndex = 0
        CheckMarginAdd()

        ' Clock in DataLabel
        Timer2.Enabled = True

        ' EMIFolderTextBox is bound to My.Settings.pathfolder, so this is the saved limit folder.
        ' FillLimitMenus makes the folder's first file the main and additional limit line.
        FillLimitMenus()
        If StandardMenuItem.Text <> "Standard" Then
            ReDrawLimit()
        End If

        StartFormFlag = True
    End Sub
#End Region

#Region "Setting panel"
    ''' <summary>
    ''' Shows the settings panel; SeteingOKButton_Click does the reverse. The function panels are
    ''' hidden but their toolbar buttons keep their Checked state, so OK brings the checked one back.
    ''' </summary>
    Private Sub SettingToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingToolStripButton.Click
        Try
            ' A factor cell still being typed is kept before its panel is hidden.
            CheckDataGridViewData()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        SettingToolStripButton.Checked = True
        SettingGroupBox.Visible = True
        SettingGroupBox.BringToFront()
        ' Start and Picture wait for OK, which checks the limit line again.
        StartToolStripButton.Enabled = False
        PictureToolStripButton.Enabled = False
        PeakGroupBox.Visible = False
        PeakTableSortGroupBox.Visible = False
        EditPeakTableGroupBox.Visible = False
        EditPeakSearchGroupBox.Visible = False
        ProbeFactorGroupBox.Visible = False
        CableLossGroupBox.Visible = False
        PreampFactorGroupBox.Visible = False
        IntervalX1PictureBox.Visible = False
        IntervalX2PictureBox.Visible = False
        IntervalPinkPictureBox.Visible = False
        For i As Integer = 1 To PEAK_COUNTER
            Me.Controls.Find("Peak" & CStr(i) & "PictureBox", True)(0).Visible = False
        Next
        Me.Update()
    End Sub
#End Region

#Region "Limit menus"
    ''' <summary>
    ''' FillLimitMenus hangs this on every file item of the standard menu: the clicked file becomes
    ''' the main limit line, and the view is redrawn with it.
    ''' </summary>
    Private Sub Click_StandardMenu(ByVal sender As Object, ByVal e As System.EventArgs)
        StandardMenuItem.Text = sender.Text
        ModeNameDescriptionLabel.Text = ReturnDescription(EMIFolderTextBox.Text + "\" + StandardMenuItem.Text)
        ShowModeNameLabel()
        ReDrawLimit()
    End Sub

    ''' <summary>
    ''' FillLimitMenus hangs this on every file item of the additional menu: the clicked file becomes
    ''' the additional limit line. ReDrawLimit reads and draws it while AdditionalCheckBox is checked.
    ''' </summary>
    Private Sub Click_AddStandardMenu(ByVal sender As Object, ByVal e As System.EventArgs)
        AddStandardMenuItem.Text = sender.Text
        AdditionalLabel.Text = ReturnDescription(EMIFolderTextBox.Text + "\" + AddStandardMenuItem.Text)
        ShowModeNameLabel()
        ReDrawLimit()
    End Sub
#End Region

#Region "Peak markers"
    ''' <summary>
    ''' Keeps the grab point of a peak marker; Ctl_MouseMove drags the marker from it while the button
    ''' is held.
    ''' </summary>
    Private Sub Peak_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Peak1PictureBox.MouseDown, Peak2PictureBox.MouseDown, Peak3PictureBox.MouseDown, Peak4PictureBox.MouseDown, Peak5PictureBox.MouseDown, Peak6PictureBox.MouseDown, Peak7PictureBox.MouseDown, Peak8PictureBox.MouseDown, Peak9PictureBox.MouseDown, Peak10PictureBox.MouseDown, Peak11PictureBox.MouseDown, Peak12PictureBox.MouseDown, Peak13PictureBox.MouseDown, Peak14PictureBox.MouseDown, Peak15PictureBox.MouseDown, Peak16PictureBox.MouseDown, Peak17PictureBox.MouseDown, Peak18PictureBox.MouseDown, Peak19PictureBox.MouseDown, Peak20PictureBox.MouseDown
        pos = e
    End Sub
#End Region

#Region "Factor tables"
    ''' <summary>
    ''' The factor grid whose toolbar button is checked, or Nothing. The grid row handlers change
    ''' only this grid.
    ''' </summary>
    Private Function ActiveFactorGrid() As DataGridView
        If ProbeFactorToolStripButton.Checked Then
            Return ProbeFactorDataGridView
        ElseIf CableLossToolStripButton.Checked Then
            Return CableLossDataGridView
        ElseIf PreampFactorToolStripButton.Checked Then
            Return PreampFactorDataGridView
        End If
        Return Nothing
    End Function
#End Region

End Class
