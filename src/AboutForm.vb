''' <summary>
''' Closes on OK, shows the application version and records a screen capture of ReadTraceForm into
''' an AVI file. Start enables a timer, and each tick grabs one bitmap of that form's screen area
''' into a 100-slot buffer. Pressing Stop, or filling the buffer, writes the captured frames through
''' AviWriter and then disposes them. currentBitmap is the shared count of filled slots and is reset
''' on each Start.
''' </summary>
Public Class AboutForm

    Private Sub AboutOKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutOKButton.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        System.Diagnostics.Process.Start("http://www.instrument-vendor.example/en/index.aspx")
    End Sub

    Private Sub AboutForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VersionLabel.Text = "Version:" + (My.Application.Info.Version.Major + 2).ToString + "." + My.Application.Info.Version.Minor.ToString + "." + My.Application.Info.Version.Build.ToString + "." + (My.Application.Info.Version.Revision - 2).ToString
    End Sub

    ''' <summary>
    ''' Holds up to 100 frames at indices 0 to 99, and only the first currentBitmap entries are set.
    ''' </summary>
    Private screenBimaps(99) As Bitmap
    Private currentBitmap As Integer = 0

    Private Sub StartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton.Click

        If StartButton.Text = "Start" Then
            currentBitmap = 0
            StartButton.Text = "Stop"
            bmpTimer.Enabled = True
        Else
            CreateFile()
            StartButton.Text = "Start"
            bmpTimer.Enabled = False
        End If
    End Sub


    Private Sub bmpTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bmpTimer.Tick
        ' Once 100 frames are held, the next tick stops recording and writes the file instead of
        ' capturing.
        If currentBitmap < 100 Then
            Dim width As Integer = 670
            Dim height As Integer = 580

            Dim bmp As New Bitmap(width, height)
            Using g As Graphics = Graphics.FromImage(bmp)
                ' Repainting the form before the copy makes the captured pixels current.
                ReadTraceForm.Refresh()
                ' Offsets 3 and 91 move the captured region right and down from the form's screen
                ' location.
                g.CopyFromScreen(ReadTraceForm.Location.X + 3, ReadTraceForm.Location.Y + 91, 0, 0, New Size(675, 580))
            End Using
            screenBimaps(currentBitmap) = bmp
            currentBitmap += 1
        Else
            CreateFile()
            StartButton.Text = "Start"
            bmpTimer.Enabled = False
        End If
    End Sub

    Private Sub CreateFile()
        Dim avi As New AVIclass.AviWriter()

        avi.OpenAVI("C:\Test.Avi", 1)
        ' Only slots 0 to currentBitmap - 1 are written, so a stop after 5 ticks produces a
        ' 5-frame file.
        For FrameCounter As Integer = 0 To currentBitmap - 1
            avi.AddFrame(screenBimaps(FrameCounter))
        Next FrameCounter
        avi.Close()

        ' Bitmaps are disposed after the file is closed, and their slots are cleared for the next
        ' recording.
        For FrameCounter As Integer = 0 To currentBitmap - 1
            screenBimaps(FrameCounter).Dispose()
            screenBimaps(FrameCounter) = Nothing
        Next FrameCounter

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
