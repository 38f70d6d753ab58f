' Test helpers: start the instrument stand-in and the mail server on loopback, pump the
' message loop, and answer the dialogs that the program's forms open.
Imports System.Diagnostics
Imports System.Net.Sockets
Imports System.Threading

Public Module Bench

    Private instrument As Process
    Private mail As Process
    Private ReadOnly answers As New List(Of Func(Of Form, Boolean))
    Private WithEvents answerTimer As System.Windows.Forms.Timer
    ''' <summary>The texts of the message boxes that were closed, in order.</summary>
    Public ReadOnly Shown As New List(Of String)

    Public ReadOnly Property Root As String
        Get
            Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
            Do Until Directory.Exists(Path.Combine(dir, "stubs"))
                dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
            Loop
            Return dir
        End Get
    End Property

    Public Function NewFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "minevia-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>Starts the instrument stand-in of the given kind ("default" or "930").</summary>
    Public Sub StartInstrument(Optional ByVal kind As String = "default")
        If instrument IsNot Nothing Then StopInstrument()
        instrument = Quiet(New ProcessStartInfo("mono", """" & Path.Combine(Root, "stubs/Instrument/bin/Debug/net48/Instrument.exe") & """ --kind " & kind))
        WaitForPort(5025)
    End Sub

    Public Sub StopInstrument()
        If instrument Is Nothing Then Return
        instrument.Kill()
        instrument.WaitForExit()
        instrument = Nothing
    End Sub

    ''' <summary>Starts the SMTP server on 127.0.0.1:8025, keeping what it receives in a new Maildir.</summary>
    Public Function StartMail() As String
        If mail IsNot Nothing Then mail.Kill() : mail.WaitForExit()
        ' aiosmtpd makes the Maildir's own folders only for a folder that is not there yet.
        Dim box As String = Path.Combine(NewFolder(), "Maildir")
        mail = Quiet(New ProcessStartInfo("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:8025 -c aiosmtpd.handlers.Mailbox " & box))
        WaitForPort(8025)
        Return box
    End Function

    ''' <summary>The messages that the mail server has kept in the Maildir.</summary>
    Public Function Mails(ByVal box As String) As String()
        Dim newDir As String = Path.Combine(box, "new")
        If Not Directory.Exists(newDir) Then Return New String() {}
        Return Directory.GetFiles(newDir).Select(Function(f) File.ReadAllText(f)).ToArray()
    End Function

    ''' <summary>Starts a server whose output is dropped and which ends with the test run.</summary>
    Private Function Quiet(ByVal info As ProcessStartInfo) As Process
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        info.RedirectStandardError = True
        Dim p As Process = Process.Start(info)
        p.BeginOutputReadLine()
        p.BeginErrorReadLine()
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() If Not p.HasExited Then p.Kill()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If Not p.HasExited Then p.Kill()
        Return p
    End Function

    Private Sub WaitForPort(ByVal port As Integer)
        For i As Integer = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", port)
                    Return
                End Using
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Next
        Throw New TimeoutException("nothing listens on port " & port)
    End Sub

    ''' <summary>Runs the message loop for the given time.</summary>
    Public Sub Pump(ByVal ms As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    ''' <summary>Runs the message loop until the condition holds; false after the time is up.</summary>
    Public Function WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal ms As Integer = 20000) As Boolean
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do Until condition()
            If Date.Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Queues an answer for the next dialog that opens: it is given the open form and returns True
    ''' once it has dealt with it. Message boxes with no answer queued are closed and their text kept.
    ''' </summary>
    Public Sub Answer(ByVal handler As Func(Of Form, Boolean))
        answers.Add(handler)
        StartAnswering()
    End Sub

    ''' <summary>Answers the next file dialog with the given file name.</summary>
    Public Sub AnswerFile(ByVal fileName As String)
        ' Mono's file dialog opens in the last folder it showed and draws thumbnails of the
        ' pictures there, which can hang it on closing: point it at an empty folder instead.
        Dim config As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig")
        config.GetMethod("SetValue", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).Invoke(Nothing, New Object() {"FileDialog", "LastFolder", NewFolder()})
        Answer(Function(f)
                   If f.GetType().Name <> "DialogForm" Then Return False
                   Dim all As List(Of Control) = Descendants(f)
                   all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                   all.OfType(Of Button)().First(Function(b) {"Save", "Open", "OK"}.Contains(b.Text.Replace("&", ""))).PerformClick()
                   Return True
               End Function)
    End Sub

    ''' <summary>
    ''' Answers the next save dialog with a file in a new folder, where the dialog opens: Mono's
    ''' file dialog can hang on closing while it still makes thumbnails of the pictures it shows, as
    ''' in the folder of the picture it saved last.
    ''' </summary>
    Public Function SaveTo(ByVal dialog As SaveFileDialog, ByVal name As String) As String
        dialog.InitialDirectory = NewFolder()
        dialog.FileName = ""
        AnswerFile(Path.Combine(dialog.InitialDirectory, name))
        Return Path.Combine(dialog.InitialDirectory, name)
    End Function

    ''' <summary>Hands a window message to a control, as Mono's message loop does with mouse and key input.</summary>
    Public Sub Send(ByVal c As Control, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
        Dim wndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        wndProc.Invoke(c, New Object() {Message.Create(c.Handle, msg, New IntPtr(wParam), New IntPtr(lParam))})
    End Sub

    ''' <summary>A left mouse click in the middle of a control: button down, then up.</summary>
    Public Sub Click(ByVal c As Control)
        Dim middle As Integer = (c.Height \ 2) << 16 Or (c.Width \ 2)
        Send(c, &H201, 1, middle)
        Send(c, &H202, 0, middle)
    End Sub

    Public Function Descendants(ByVal parent As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each c As Control In parent.Controls
            all.Add(c)
            all.AddRange(Descendants(c))
        Next
        Return all
    End Function

    Public Sub StartAnswering()
        If answerTimer Is Nothing Then
            answerTimer = New System.Windows.Forms.Timer With {.Interval = 100}
            answerTimer.Start()
        End If
    End Sub

    Private Sub answerTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answerTimer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not f.Visible OrElse Not f.Modal Then Continue For
            If answers.Count > 0 Then
                If answers(0)(f) Then answers.RemoveAt(0)
            ElseIf f.GetType().Name = "MessageBoxForm" Then
                Shown.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.Close()
            End If
        Next
    End Sub

End Module
