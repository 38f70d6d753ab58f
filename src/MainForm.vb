''' <summary>
''' The MDI parent. Its menus open the trace, EMI pre-test and remote windows on their default
''' instances, and the dialogs for e-mail, limit lines and about.
''' </summary>
Public Class MainForm

    Private Sub ShowChild(ByVal child As Form)
        child.MdiParent = Me
        FitLabels(child)
        child.Show()
        child.BringToFront()
    End Sub

    ''' <summary>
    ''' Mono's Label draws nothing when a whole line of its text does not fit: a label lower than
    ''' a line in its font gets that height, at the same place.
    ''' </summary>
    Private Sub FitLabels(ByVal parent As Control)
        For Each c As Control In parent.Controls
            If TypeOf c Is Label Then
                Dim lineHeight As Integer = TextRenderer.MeasureText("0", c.Font).Height
                If c.Height < lineHeight Then c.Height = lineHeight
            End If
            FitLabels(c)
        Next
    End Sub

    Private Sub GetTraceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetTraceToolStripMenuItem.Click
        ShowChild(GetTrace)
    End Sub

    Private Sub EMIPreTestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EMIPreTestToolStripMenuItem.Click
        ShowChild(ReadTraceForm)
    End Sub

    Private Sub RemoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteToolStripMenuItem.Click
        ShowChild(RemoteForm)
    End Sub

    Private Sub SaveAsRemoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsRemoteToolStripMenuItem.Click
        For Each child As Form In MdiChildren
            If TypeOf child Is RemoteForm Then
                CType(child, RemoteForm).SaveBitMap()
            ElseIf TypeOf child Is RemoteForm930 Then
                CType(child, RemoteForm930).SaveRemotePng()
            End If
        Next
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub SettingEMailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingEMailToolStripMenuItem.Click
        SettingEmailForm.ShowDialog()
    End Sub

    Private Sub LimitLineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LimitLineToolStripMenuItem.Click
        LimitSetForm.ShowDialog()
    End Sub

    Private Sub AutomaticToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutomaticToolStripMenuItem.Click
        ReadTraceForm.PeakTableToolStripButton.PerformClick()
    End Sub

    Private Sub ManualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManualToolStripMenuItem.Click
        ReadTraceForm.EditPeakTableToolStripButton.PerformClick()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' LimitSetForm calls this on closing: the limit folder's files may have changed.
    ''' </summary>
    Public Sub ReShowList()
        ReadTraceForm.FillLimitMenus()
    End Sub

    ''' <summary>
    ''' A remote form calls this when the instrument of the other kind answers: the caller closes
    ''' and the other remote form opens with the same address; with connectFlag it connects at once.
    ''' </summary>
    Public Sub RemoteFormChange(ByVal ip1 As String, ByVal ip2 As String, ByVal ip3 As String, ByVal ip4 As String, ByVal connectFlag As Boolean)
        Dim caller As Form = Nothing
        For Each child As Form In MdiChildren
            If TypeOf child Is RemoteForm OrElse TypeOf child Is RemoteForm930 Then caller = child
        Next
        Dim other As Object
        If TypeOf caller Is RemoteForm930 Then other = RemoteForm Else other = RemoteForm930
        If caller IsNot Nothing Then caller.Close()
        other.Controls.Find("IP1TextBox", True)(0).Text = ip1
        other.Controls.Find("IP2TextBox", True)(0).Text = ip2
        other.Controls.Find("IP3TextBox", True)(0).Text = ip3
        other.Controls.Find("IP4TextBox", True)(0).Text = ip4
        ShowChild(other)
        If connectFlag Then other.Controls.Find("ClientButton", True)(0).PerformClick()
    End Sub

End Class
