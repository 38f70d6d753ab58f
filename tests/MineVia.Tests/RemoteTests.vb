Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports MineVia.My

Public Class RemoteTests

    Private Shared ReadOnly Pass As Color = Color.FromArgb(0, 128, 0)
    Private Shared ReadOnly Fail As Color = Color.FromArgb(255, 0, 0)
    Private Shared ReadOnly Grid As Color = Color.FromArgb(98, 98, 98)

    ''' <summary>Sends one SCPI message to the stand-in and returns its reply.</summary>
    Private Shared Function Scpi(ByVal message As String) As String
        Using client As New TcpClient("127.0.0.1", 5025), reader As New StreamReader(client.GetStream())
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(message & vbLf)
            client.GetStream().Write(bytes, 0, bytes.Length)
            Return reader.ReadLine()
        End Using
    End Function

    ''' <summary>What the panel's screen box shows.</summary>
    Private Shared Function Screen(ByVal box As PictureBox) As Bitmap
        Dim shot As New Bitmap(box.Width, box.Height)
        box.DrawToBitmap(shot, New Rectangle(Point.Empty, box.Size))
        Return shot
    End Function

    ''' <summary>Waits until the box shows a frame whose fail indicator has the given colour.</summary>
    Private Shared Function Shows(ByVal box As PictureBox, ByVal indicator As Color) As Boolean
        Return Bench.WaitUntil(Function()
                                   Using shot As Bitmap = Screen(box)
                                       Return shot.GetPixel(260, 580) = indicator
                                   End Using
                               End Function, 15000)
    End Function

    ''' <summary>Opens File > Remote and connects; for kind 930 through the switch to RemoteForm930.</summary>
    Private Shared Function OpenPanel(ByVal kind As String) As Form
        Bench.StartInstrument(kind)
        Dim main As MainForm = MyProject.Forms.MainForm : main.Show()
        main.RemoteToolStripMenuItem.PerformClick()
        MyProject.Forms.RemoteForm.ClientButton.PerformClick()
        If kind = "930" Then MyProject.Forms.RemoteForm930.ClientButton.PerformClick()
        Dim panel As Form = OpenRemote(main)
        Assert.True(Shows(Box(panel), Pass))
        Return panel
    End Function

    ''' <summary>MainForm's remote child, of either kind.</summary>
    Private Shared Function OpenRemote(ByVal main As MainForm) As Form
        Return main.MdiChildren.Single(Function(f) TypeOf f Is RemoteForm OrElse TypeOf f Is RemoteForm930)
    End Function

    Private Shared Function Box(ByVal panel As Form) As PictureBox
        Return If(TypeOf panel Is RemoteForm, CType(panel, RemoteForm).JPGPictureBox9330, CType(panel, RemoteForm930).JPGPictureBox)
    End Function

    ''' <summary>
    ''' Closes the panel and lets a frame still in flight end before the next test. A panel closed
    ''' while connected leaves MainForm's e-mail settings item off, as its connect left it.
    ''' </summary>
    Private Shared Sub ClosePanel(ByVal panel As Form)
        panel.Close()
        Bench.Pump(2000)
        MyProject.Forms.MainForm.SettingEMailToolStripMenuItem.Enabled = True
    End Sub

    ''' <summary>Reads a saved picture and deletes it, so that no later dialog shows it.</summary>
    Private Shared Function Saved(ByVal file As String) As Bitmap
        Dim picture As New Bitmap(New MemoryStream(IO.File.ReadAllBytes(file)))
        IO.File.Delete(file)
        Return picture
    End Function

    ''' <summary>Whether the frame the panel shows is released once the next one takes its place.</summary>
    Private Shared Function ReleasesReplacedFrames(ByVal panel As Form) As Boolean
        Dim field As Reflection.FieldInfo = panel.GetType().GetField("imageBmp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim shown As Bitmap = CType(field.GetValue(panel), Bitmap)
        Assert.True(Bench.WaitUntil(Function() field.GetValue(panel) IsNot shown, 5000))
        Try
            Return shown.Width < 0
        Catch ex As ArgumentException
            Return True
        End Try
    End Function

    ''' <summary>An instrument of the refused model on a port of its own: it answers one query with a V2 identity.</summary>
    Private Shared Function OldModel() As TcpListener
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        listener.BeginAcceptTcpClient(Sub(r)
                                          Using client As TcpClient = listener.EndAcceptTcpClient(r)
                                              Dim query(255) As Byte
                                              client.GetStream().Read(query, 0, query.Length)
                                              Dim reply As Byte() = Encoding.ASCII.GetBytes("Old model,SIM0002,V2.00" & vbLf)
                                              client.GetStream().Write(reply, 0, reply.Length)
                                          End Using
                                      End Sub, Nothing)
        Return listener
    End Function

    <Fact>
    Public Sub ConnectShowsTheLiveScreenAndDisconnects()
        Bench.StartInstrument()
        Bench.StartAnswering()
        Bench.Shown.Clear()
        Assert.Equal("1", Scpi(":FREQ:SPAN 100 MHz;*OPC?"))
        Dim main As MainForm = MyProject.Forms.MainForm : main.Show()
        main.RemoteToolStripMenuItem.PerformClick()
        Dim remote As RemoteForm = MyProject.Forms.RemoteForm
        Try
            remote.ClientButton.PerformClick()
            ' the identity check set full span, which shows the EMC Pretest key
            Assert.Equal("3.25E+09", Scpi(":FREQ:SPAN?"))
            Assert.True(remote.ButtonEMC.Visible)
            Assert.True(Shows(remote.JPGPictureBox9330, Pass))
            Assert.Equal(Grid, Screen(remote.JPGPictureBox9330).GetPixel(50, 85))
            Assert.True(ReleasesReplacedFrames(remote))
            remote.ClientStopButton.PerformClick()
            Assert.True(remote.ClientButton.Enabled)
            Assert.False(remote.ButtonFrequency.Enabled)
            Assert.Empty(Bench.Shown)

            ' An instrument of the refused model is told apart and left; its screen is not read.
            Dim old As TcpListener = OldModel()
            Environment.SetEnvironmentVariable("VISA_STUB_PORT", CType(old.LocalEndpoint, IPEndPoint).Port.ToString())
            Try
                remote.ClientButton.PerformClick()
            Finally
                Environment.SetEnvironmentVariable("VISA_STUB_PORT", Nothing)
                old.Stop()
            End Try
            Dim images As Object = GetType(RemoteForm).GetField("imageInstance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(remote)
            Assert.False(CType(images, ImageReadClass).connectFlag)
            Assert.True(remote.ClientButton.Enabled)

            ' No instrument at the address: the error is shown and the panel stays disconnected.
            Bench.StopInstrument()
            remote.ClientButton.PerformClick()
            Assert.True(remote.ClientButton.Enabled)
            Assert.False(remote.ButtonFrequency.Enabled)
            Assert.Equal("Model Error!", Bench.Shown(0))
            Assert.StartsWith("VI_ERROR_RSRC_NFOUND", Bench.Shown(1))
        Finally
            Bench.Shown.Clear()
            ClosePanel(remote)
        End Try
    End Sub

    <Fact>
    Public Sub ClosingAConnectedPanelStopsItsImageLoop()
        ClosePanel(OpenPanel("default"))
        Bench.StopInstrument()
        Dim frames As New TcpListener(IPAddress.Loopback, 5701)
        frames.Start()
        Try
            Bench.Pump(2500)
            Assert.False(frames.Pending())
        Finally
            frames.Stop()
        End Try
    End Sub

    <Theory>
    <InlineData("default")>
    <InlineData("930")>
    Public Sub LosingTheInstrumentDisconnectsThePanel(ByVal kind As String)
        Dim panel As Form = OpenPanel(kind)
        Try
            Bench.Shown.Clear()
            Bench.StopInstrument()
            Assert.True(Bench.WaitUntil(Function() panel.Controls.Find("ClientButton", True)(0).Enabled))
            Assert.False(panel.Controls.Find("ButtonFrequency", True)(0).Enabled)
            Assert.Equal({"Connect Failed!!!"}, Bench.Shown)
        Finally
            Bench.Shown.Clear()
            ClosePanel(panel)
        End Try
    End Sub

    <Theory>
    <InlineData("default")>
    <InlineData("930")>
    Public Sub EachKeyReachesTheInstrument(ByVal kind As String)
        Dim panel As Form = OpenPanel(kind)
        Try
            Dim plain As Func(Of String, String) = Function(s) s.Replace(" ", "").Replace("-", "")
            Dim keys As List(Of Button) = Bench.Descendants(panel).OfType(Of Button)().Where(Function(b) b.Name.StartsWith("Button") AndAlso b.Visible).ToList()
            Dim count As Integer = CInt(Scpi(":SYST:KEY?").Split(","c)(0))
            For Each key As Button In keys
                key.PerformClick()
                count += 1
                Dim name As String = If(key.Text = "", key.Name.Substring(6), key.Text)
                Assert.True(Bench.WaitUntil(Function() Scpi(":SYST:KEY?").StartsWith(count & ","), 3000), key.Name)
                Assert.Equal(plain(name), plain(Scpi(":SYST:KEY?").Split(","c)(1)))
            Next
            Assert.Equal(If(kind = "930", 22, 24) + 7 + 10 + 8, keys.Count)
        Finally
            ClosePanel(panel)
        End Try
    End Sub

    <Fact>
    Public Sub ConnectSwitchesToThePanelOfTheKindThatAnswers()
        Bench.StartInstrument("930")
        Bench.Shown.Clear()
        Dim main As MainForm = MyProject.Forms.MainForm : main.Show()
        main.RemoteToolStripMenuItem.PerformClick()
        MyProject.Forms.RemoteForm.ClientButton.PerformClick()
        Dim other As RemoteForm930 = CType(OpenRemote(main), RemoteForm930)
        Try
            Assert.Equal("127.0.0.1", String.Join(".", other.IP1TextBox.Text, other.IP2TextBox.Text, other.IP3TextBox.Text, other.IP4TextBox.Text))
            Assert.True(other.ClientButton.Enabled)
            other.ClientButton.PerformClick()
            Assert.True(Shows(other.JPGPictureBox, Pass))
            other.ClientStopButton.PerformClick()

            Bench.StartInstrument("default")
            other.ClientButton.PerformClick()
            Assert.IsType(Of RemoteForm)(OpenRemote(main))
        Finally
            ClosePanel(OpenRemote(main))
        End Try
        Assert.Empty(Bench.Shown)
    End Sub

    <Fact>
    Public Sub SavesTheScreenNormalAndToner()
        Dim remote As RemoteForm = CType(OpenPanel("default"), RemoteForm)
        Dim normalFile, tonerFile As String
        Try
            MyProject.Forms.SaveTypeForm.SaveTonerRadioButton.Checked = False : MyProject.Forms.SaveTypeForm.NormalRadioButton.Checked = True
            normalFile = Bench.SaveTo(remote.SaveFileDialog1, "normal.png")
            remote.ButtonSavejpeg.PerformClick()
            MyProject.Forms.SaveTypeForm.SaveTonerRadioButton.Checked = True : MyProject.Forms.SaveTypeForm.NormalRadioButton.Checked = False
            tonerFile = Bench.SaveTo(remote.SaveFileDialog1, "toner.png")
            MyProject.Forms.MainForm.SaveAsRemoteToolStripMenuItem.PerformClick()
        Finally
            MyProject.Forms.SaveTypeForm.SaveTonerRadioButton.Checked = False : MyProject.Forms.SaveTypeForm.NormalRadioButton.Checked = True
            ClosePanel(remote)
        End Try
        Using normal As Bitmap = Saved(normalFile), toner As Bitmap = Saved(tonerFile)
            Assert.Equal(New Size(800, 600), normal.Size)
            Assert.Equal(Pass, normal.GetPixel(260, 580))
            Assert.Equal(Grid, normal.GetPixel(50, 85))
            Assert.Equal(Color.FromArgb(0, 0, 0), normal.GetPixel(5, 300))
            ' toner: in the screen area grid lines turn light gray and black turns white
            Assert.Equal(Color.FromArgb(200, 200, 200), toner.GetPixel(50, 85))
            Assert.Equal(Color.FromArgb(255, 255, 255), toner.GetPixel(5, 300))
            Assert.Equal(Pass, toner.GetPixel(260, 580))
        End Using
    End Sub

    <Fact>
    Public Sub TheOtherPanelSavesItsScreen()
        Dim other As RemoteForm930 = CType(OpenPanel("930"), RemoteForm930)
        Dim file As String
        Try
            Assert.True(ReleasesReplacedFrames(other))
            file = Bench.SaveTo(other.SaveFileDialog1, "screen.png")
            MyProject.Forms.MainForm.SaveAsRemoteToolStripMenuItem.PerformClick()
        Finally
            ClosePanel(other)
        End Try
        Using screen As Bitmap = Saved(file)
            Assert.Equal(Pass, screen.GetPixel(260, 580))
            Assert.Equal(Grid, screen.GetPixel(50, 85))
        End Using
    End Sub

    ''' <summary>The PNG attached to a mail the mail server kept.</summary>
    Private Shared Function Attachment(ByVal mail As String) As Bitmap
        Dim part As String = mail.Replace(vbCr, "")
        part = part.Substring(part.IndexOf("filename=Picture.png"))
        part = part.Substring(part.IndexOf(vbLf & vbLf) + 2)
        part = part.Substring(0, part.IndexOf("--"))
        Return New Bitmap(New MemoryStream(Convert.FromBase64String(part)))
    End Function

    <Fact>
    Public Sub FailIndicatorMailsTheScreenOnceOrRepeatedly()
        Dim box As String = Bench.StartMail()
        Dim main As MainForm = MyProject.Forms.MainForm : main.Show()
        Dim old As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = Bench.NewFolder()
        Dim remote As RemoteForm = Nothing
        Try
            For Each repeat As Boolean In {False, True}
                Bench.Answer(Function(f)
                                 Dim settings As SettingEmailForm = CType(f, SettingEmailForm)
                                 settings.SendModeSingleRadioButton.Checked = Not repeat
                                 settings.SendModeRepeatRadioButton.Checked = repeat
                                 settings.SendemailCheckBox.Checked = True
                                 settings.EmailSettingButton.PerformClick()
                                 Return True
                             End Function)
                main.SettingEMailToolStripMenuItem.PerformClick()
                remote = CType(OpenPanel("default"), RemoteForm)
                remote.Timer1.Interval = 2000
                remote.ButtonLimitLine.PerformClick()
                Assert.True(Shows(remote.JPGPictureBox9330, Fail))
                Dim expected As Integer = If(repeat, 3, 1)
                Assert.True(Bench.WaitUntil(Function() Bench.Mails(box).Length = expected, 15000))
                Bench.Pump(If(repeat, 0, 2500))
                Assert.Equal(expected, Bench.Mails(box).Length)
                Assert.Equal(repeat, MyProject.Forms.SettingEmailForm.SendemailCheckBox.Checked)
                ClosePanel(remote)
            Next
            Dim mails As String() = Bench.Mails(box)
            Assert.All(mails, Sub(m) Assert.Contains("Subject: MineVia", m))
            Assert.All(mails, Sub(m) Assert.Equal(Fail, Attachment(m).GetPixel(260, 580)))
        Finally
            MyProject.Forms.SettingEmailForm.SendemailCheckBox.Checked = False
            MyProject.Forms.SettingEmailForm.SendModeSingleRadioButton.Checked = True : MyProject.Forms.SettingEmailForm.SendModeRepeatRadioButton.Checked = False
            Environment.CurrentDirectory = old
            If remote IsNot Nothing AndAlso Not remote.IsDisposed Then ClosePanel(remote)
        End Try
    End Sub

    <Fact>
    Public Sub AboutBoxRecordsTheEmiWindowIntoAnAvi()
        Bench.StartInstrument()
        MySettings.Default.pathfolder = Path.Combine(Bench.Root, "src", "Limit")
        Bench.StartAnswering()
        Dim main As MainForm = MyProject.Forms.MainForm : main.Show()
        main.EMIPreTestToolStripMenuItem.PerformClick()
        Dim old As String = Environment.CurrentDirectory
        Dim dir As String = Bench.NewFolder()
        ' "C:\Test.Avi" is the relative path C:/Test.Avi on Linux
        Directory.CreateDirectory(Path.Combine(dir, "C:"))
        Environment.CurrentDirectory = dir
        Dim started As Date
        Try
            Bench.Answer(Function(f)
                             Dim about As AboutForm = CType(f, AboutForm)
                             about.StartButton.Visible = True
                             about.StartButton.PerformClick()
                             started = Date.Now
                             Return True
                         End Function)
            Bench.Answer(Function(f)
                             If Date.Now < started.AddSeconds(3.5) Then Return False
                             Dim about As AboutForm = CType(f, AboutForm)
                             about.StartButton.PerformClick()
                             about.StartButton.Visible = False
                             about.AboutOKButton.PerformClick()
                             Return True
                         End Function)
            main.AboutToolStripMenuItem.PerformClick()
        Finally
            Environment.CurrentDirectory = old
            MyProject.Forms.ReadTraceForm.Close()
        End Try
        Dim avi As Byte() = File.ReadAllBytes(Path.Combine(dir, "C:", "Test.Avi"))
        Assert.Equal("RIFF", Encoding.ASCII.GetString(avi, 0, 4))
        Dim frames As Integer = BitConverter.ToInt32(avi, 48)
        Assert.InRange(frames, 2, 4)
        Assert.Equal(670, BitConverter.ToInt32(avi, 64))
        Assert.Equal(580, BitConverter.ToInt32(avi, 68))
        Assert.Equal(224 + frames * (8 + 2012 * 580) + 8 + frames * 16, avi.Length)
    End Sub

End Class
