Imports MineVia.My

Public Class RemoteTests

    <Fact>
    Public Sub ConnectShowsLiveScreenAndDisconnects()
        Bench.StartInstrument()
        Dim main As MainForm = MyProject.Forms.MainForm : main.Show()
        main.RemoteToolStripMenuItem.PerformClick()
        Dim remote As RemoteForm = MyProject.Forms.RemoteForm
        Try
            remote.ClientButton.PerformClick()
            Assert.True(remote.ClientStopButton.Enabled)
            Dim box As PictureBox = remote.JPGPictureBox9330
            Assert.True(Bench.WaitUntil(Function()
                                            Dim shot As New Bitmap(box.Width, box.Height)
                                            box.DrawToBitmap(shot, New Rectangle(0, 0, box.Width, box.Height))
                                            Return shot.GetPixel(260, 580) = Color.FromArgb(0, 128, 0)
                                        End Function, 15000))
            remote.ClientStopButton.PerformClick()
            Assert.True(remote.ClientButton.Enabled)
            Bench.Pump(3000)
        Finally
            remote.Close()
        End Try
        Assert.Empty(Bench.Shown)
    End Sub

End Class
