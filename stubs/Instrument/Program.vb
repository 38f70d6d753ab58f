' Stand-in spectrum analyser for MineVia (a simulator, not the real device): serves the
' Analyser's SCPI on 127.0.0.1 and its remote panel (key codes in, 800x600 RGB screen frames
' out) for the program's two remote panel kinds.
'
'   mono Instrument.exe [--kind default|930] [--scpi-port N] [--wireless-port N] [--verbose]
'
' Ports: SCPI on --scpi-port (5025, where the VISA stand-in carries every INSTR resource) and on
' 9000 (the wireless socket). Remote panel, kind "default": 5700 keys/probe, 5701 frames; kind
' "930": 8890 keys/probe, 8889 frames. Only the chosen kind's panel ports are opened.

Option Strict On

Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Globalization
Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading

Module Program

    Private Inst As Analyser
    Private Const IdleFlushMs As Integer = 40   ' a command written without a line feed ends after this pause

    ' Key codes the remote forms send (RemoteForm.vb / RemoteForm930.vb button handlers).
    Private ReadOnly KeysDefault As String() = {"Frequency", "Span", "Amplitude", "Autoset", "BW/Avg", "Meas", "Trace",
        "Display", "Sweep", "EMC Pretest", "Limit Line", "Trigger", "Sweep Mode", "File", "Save", "Recall", "Marker",
        "Marker->", "Peak Search", "Sequence", "Mode", "System", "Preset", "Quick Save"}
    Private ReadOnly Keys930 As String() = {"Frequency", "Span", "Amplitude", "Autoset", "BW/Avg", "Sweep", "Trace",
        "Display", "Meas", "Limit Line", "Sequence", "Trigger", "File", "Quick Save", "Save", "Recall", "Marker",
        "Marker->", "Peak Search", "Preset", "Mode", "System"}

    Function Main(args As String()) As Integer
        Dim kind As String = "default", scpiPort As Integer = 5025, wirelessPort As Integer = 9000, verbose As Boolean = False
        Try
            Dim i As Integer = 0
            While i < args.Length
                Select Case args(i).ToLowerInvariant()
                    Case "--kind" : i += 1 : kind = args(i).ToLowerInvariant()
                    Case "--scpi-port" : i += 1 : scpiPort = Integer.Parse(args(i), CultureInfo.InvariantCulture)
                    Case "--wireless-port" : i += 1 : wirelessPort = Integer.Parse(args(i), CultureInfo.InvariantCulture)
                    Case "--verbose" : verbose = True
                    Case "-h", "--help" : Usage() : Return 0
                    Case Else : Throw New ArgumentException("unknown option " & args(i))
                End Select
                i += 1
            End While
            If kind <> "default" AndAlso kind <> "930" Then Throw New ArgumentException("--kind must be default or 930")
        Catch ex As Exception
            Console.Error.WriteLine("Instrument: " & ex.Message)
            Usage()
            Return 2
        End Try

        Inst = New Analyser(kind) With {.Verbose = verbose}
        Try
            Listen(scpiPort, "SCPI", AddressOf ServeScpi)
            Listen(wirelessPort, "SCPI, wireless socket", AddressOf ServeScpi)
            If kind = "930" Then
                Listen(8890, "remote panel keys/probe, kind 930", AddressOf ServeKeys)
                Listen(8889, "remote panel images, kind 930", AddressOf ServeImage)
            Else
                Listen(5700, "remote panel keys/probe, kind default", AddressOf ServeKeys)
                Listen(5701, "remote panel images, kind default", AddressOf ServeImage)
            End If
        Catch ex As SocketException
            Console.Error.WriteLine("Instrument: cannot listen: " & ex.Message)
            Return 1
        End Try
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function

    Private Sub Usage()
        Console.Error.WriteLine("usage: mono Instrument.exe [--kind default|930] [--scpi-port N (5025)] [--wireless-port N (9000)] [--verbose]")
    End Sub

    Private Sub Listen(port As Integer, what As String, serve As Action(Of TcpClient))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & port & " (" & what & ")")
        Dim accept As New Thread(
            Sub()
                Do
                    Dim client As TcpClient = listener.AcceptTcpClient()
                    Dim worker As New Thread(
                        Sub()
                            Try
                                serve(client)
                            Catch ex As Exception
                                If Inst.Verbose Then Console.WriteLine("  connection on " & port & " ended: " & ex.Message)
                            Finally
                                client.Close()
                            End Try
                        End Sub) With {.IsBackground = True}
                    worker.Start()
                Loop
            End Sub) With {.IsBackground = True}
        accept.Start()
    End Sub

#Region "SCPI"
    ''' <summary>
    ''' One client: a message ends at LF (a CR before it is dropped) or, when the client writes
    ''' without a terminator, after a short pause. Replies end in one LF.
    ''' </summary>
    Private Sub ServeScpi(client As TcpClient)
        client.NoDelay = True
        Dim sock As Socket = client.Client
        Dim pending As New List(Of Byte), buf(65535) As Byte
        Do
            Dim ready As Boolean = If(pending.Count > 0, sock.Poll(IdleFlushMs * 1000, SelectMode.SelectRead), sock.Poll(-1, SelectMode.SelectRead))
            If Not ready Then
                Handle(sock, pending) : Continue Do
            End If
            Dim n As Integer = sock.Receive(buf)
            If n = 0 Then
                If pending.Count > 0 Then Handle(sock, pending)
                Return
            End If
            For i As Integer = 0 To n - 1
                If buf(i) = 10 Then
                    Handle(sock, pending)
                Else
                    pending.Add(buf(i))
                End If
            Next
        Loop
    End Sub

    Private Sub Handle(sock As Socket, pending As List(Of Byte))
        If pending.Count > 0 AndAlso pending(pending.Count - 1) = 13 Then pending.RemoveAt(pending.Count - 1)
        Dim msg As String = Encoding.GetEncoding(28591).GetString(pending.ToArray())
        pending.Clear()
        If msg.Trim() = "" Then Return
        Dim reply As Byte() = Inst.Execute(msg)
        If Inst.Verbose Then
            Console.WriteLine("> " & msg & If(reply Is Nothing, "", "   < " &
                If(reply.Length > 120, reply.Length & " bytes", Encoding.ASCII.GetString(reply).TrimEnd())))
        End If
        If reply IsNot Nothing Then
            Dim sent As Integer = 0
            While sent < reply.Length
                sent += sock.Send(reply, sent, reply.Length - sent, SocketFlags.None)
            End While
        End If
    End Sub
#End Region

#Region "Remote panel"
    ''' <summary>A connection that sends nothing is a probe; otherwise it carries a key code as decimal text, then closes.</summary>
    Private Sub ServeKeys(client As TcpClient)
        client.ReceiveTimeout = 2000
        Dim text As New StringBuilder(), buf(255) As Byte
        Try
            Do
                Dim n As Integer = client.GetStream().Read(buf, 0, buf.Length)
                If n <= 0 Then Exit Do
                text.Append(Encoding.ASCII.GetString(buf, 0, n))
            Loop
        Catch ex As System.IO.IOException   ' timeout: take what came
        End Try
        For Each part As String In text.ToString().Split(New Char() {" "c, ","c, ";"c, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            Dim code As Integer
            If Integer.TryParse(part, NumberStyles.Integer, CultureInfo.InvariantCulture, code) Then PressKey(code)
        Next
    End Sub

    Private Function KeyName(code As Integer) As String
        Dim table As String() = If(Inst.Kind = "930", Keys930, KeysDefault)
        If code >= 0 AndAlso code < table.Length Then Return table(code)
        If code >= 32 AndAlso code <= 38 Then Return "F" & (code - 31)
        If code >= 48 AndAlso code <= 57 Then Return ChrW(code).ToString()
        Select Case code
            Case 46 : Return "."
            Case 45 : Return "+/-"
            Case 117 : Return "Up"
            Case 100 : Return "Down"
            Case 108 : Return "Left"
            Case 114 : Return "Right"
            Case 66 : Return "BKSP"
            Case 71 : Return "Enter"
        End Select
        Return "code " & code
    End Function

    Private Sub PressKey(code As Integer)
        Dim name As String = KeyName(code)
        SyncLock Inst.Sync
            Dim a As Analyser = Inst
            a.KeyCount += 1 : a.LastKey = name
            If a.Verbose Then Console.WriteLine("key " & code & " = " & name)
            Select Case name
                Case "Frequency" : a.Active = "Center" : a.Entry = ""
                Case "Span" : a.Active = "Span" : a.Entry = ""
                Case "Amplitude" : a.Active = "Ref level" : a.Entry = ""
                Case "BW/Avg" : a.Active = "RBW" : a.Entry = ""
                Case "Sweep" : a.Active = "Sweep time" : a.Entry = ""
                Case "Marker" : a.Active = "Marker 1" : a.Entry = "" : a.Execute(":CALC:MARK1:STAT ON")
                Case "Limit Line" : a.LimitFail = Not a.LimitFail
                Case "Preset" : a.Preset() : a.LastKey = name
                Case "Autoset" : a.Execute(":FREQ:SPAN:FULL;:CALC:MARK1:PEAK MAX;:CALC:MARK1:SET RLEV")
                Case "Peak Search" : a.Execute(":CALC:MARK1:PEAK MAX")
                Case "Marker->" : a.Execute(":CALC:MARK1:SET CENT")
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "."
                    a.Entry &= name
                Case "+/-" : a.Entry = If(a.Entry.StartsWith("-"), a.Entry.Substring(1), "-" & a.Entry)
                Case "BKSP" : If a.Entry.Length > 0 Then a.Entry = a.Entry.Substring(0, a.Entry.Length - 1)
                Case "Enter"
                    Dim v As Double
                    If Double.TryParse(a.Entry, NumberStyles.Float, CultureInfo.InvariantCulture, v) Then ApplyEntry(a, v)
                    a.Entry = ""
                Case "Up", "Right" : StepActive(a, +1)
                Case "Down", "Left" : StepActive(a, -1)
            End Select
        End SyncLock
    End Sub

    Private Sub ApplyEntry(a As Analyser, v As Double)
        Dim t As String = v.ToString("R", CultureInfo.InvariantCulture)
        Select Case a.Active
            Case "Center" : a.Execute(":FREQ:CENT " & t & " MHz")
            Case "Span" : a.Execute(":FREQ:SPAN " & t & " MHz")
            Case "Ref level" : a.Execute(":DISP:TRAC:Y:RLEV " & t)
            Case "RBW" : a.Execute(":BAND " & t & " kHz")
            Case "Sweep time" : a.Execute(":SWE:TIME " & t & " ms")
            Case "Marker 1" : a.Execute(":CALC:MARK1:X " & t & " MHz")
        End Select
    End Sub

    Private Sub StepActive(a As Analyser, dir As Integer)
        Select Case a.Active
            Case "Center" : a.SetCenter(a.CenterHz + dir * a.EffectiveStep())
            Case "Span"
                Dim s As Double = Math.Max(a.SpanHz, 1000)
                Dim m As Double = s / Math.Pow(10, Math.Floor(Math.Log10(s) + 0.000000001))
                a.SetSpan(If(dir > 0, s * If(m >= 1.99 AndAlso m < 2.01, 2.5, 2), s / If(m >= 4.99 AndAlso m < 5.01, 2.5, 2)))
            Case "Ref level" : a.RefDbm = Math.Max(-120, Math.Min(30, a.RefDbm + dir * a.Pdiv))
            Case "RBW" : a.RbwSet = Math.Max(10, Math.Min(1000000.0, a.Rbw() * If(dir > 0, 3, 1 / 3.0)))
            Case "Sweep time" : a.SweepSet = Math.Max(0.001, Math.Min(1000, a.SweepTime() * If(dir > 0, 2, 0.5)))
            Case "Marker 1"
                a.Execute(":CALC:MARK1:STAT ON")
                a.Execute(":CALC:MARK1:X " & Analyser.Hz(a.MkX(0) + dir * Math.Max(a.SpanHz / 60, 1)))
        End Select
    End Sub

    ''' <summary>On "image", sends one frame: 800 x 600 pixels, R G B bytes, rows top to bottom; then closes.</summary>
    Private Sub ServeImage(client As TcpClient)
        client.ReceiveTimeout = 3000
        Dim req As New StringBuilder(), buf(255) As Byte
        Dim stream As NetworkStream = client.GetStream()
        While req.ToString().IndexOf("image", StringComparison.OrdinalIgnoreCase) < 0
            Dim n As Integer = stream.Read(buf, 0, buf.Length)
            If n <= 0 Then Return
            req.Append(Encoding.ASCII.GetString(buf, 0, n))
        End While
        Dim frame As Byte() = RenderFrame()
        stream.Write(frame, 0, frame.Length)
        client.Client.Shutdown(SocketShutdown.Send)
    End Sub

    Private Function RenderFrame() As Byte()
        Const W As Integer = 800, H As Integer = 600, GX As Integer = 50, GY As Integer = 40
        Dim colours As Color() = {Color.FromArgb(255, 255, 0), Color.FromArgb(255, 0, 255), Color.FromArgb(0, 255, 255), Color.FromArgb(255, 128, 0)}
        Dim alarm As Color = Color.FromArgb(255, 0, 0), pass As Color = Color.FromArgb(0, 128, 0)
        Dim bmp As New Bitmap(W, H, PixelFormat.Format24bppRgb)
        SyncLock Inst.Sync
            Dim a As Analyser = Inst
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.FromArgb(0, 0, 0))
                ' grid: 10 x 10 divisions of 60 x 45 pixels
                Using gridPen As New Pen(Color.FromArgb(98, 98, 98))
                    For i As Integer = 0 To 10
                        g.DrawLine(gridPen, GX + i * 60, GY, GX + i * 60, GY + 450)
                        g.DrawLine(gridPen, GX, GY + i * 45, GX + 600, GY + i * 45)
                    Next
                End Using
                ' traces (one sweep per frame, as a running instrument)
                For t As Integer = 3 To 0 Step -1
                    If a.TraceMode(t) = "BLAN" Then Continue For
                    Dim d As Double() = a.UpdateTrace(t)
                    Dim pts(Analyser.Points - 1) As Point
                    For i As Integer = 0 To Analyser.Points - 1
                        Dim y As Double = (a.RefDbm - d(i)) * 45 / a.Pdiv
                        pts(i) = New Point(GX + CInt(i * 600 / (Analyser.Points - 1)), GY + CInt(Math.Max(0, Math.Min(450, y))))
                    Next
                    Using p As New Pen(colours(t))
                        g.DrawLines(p, pts)
                    End Using
                Next
                ' markers
                For m As Integer = 0 To 5
                    If Not a.MkOn(m) Then Continue For
                    For Each x As Double In If(a.MkDelta(m), New Double() {a.MkX(m), a.MarkerPos(m)}, New Double() {a.MkX(m)})
                        Dim idx As Double = If(a.SpanHz <= 0, x / a.SweepTime(), (x - a.StartHz) / Math.Max(a.SpanHz, 1)) * 600
                        Dim lvl As Double = a.LevelAt(m, x)
                        Dim px As Integer = GX + CInt(Math.Max(0, Math.Min(600, idx)))
                        Dim py As Integer = GY + CInt(Math.Max(0, Math.Min(450, (a.RefDbm - lvl) * 45 / a.Pdiv)))
                        g.FillPolygon(Brushes.Lime, New Point() {New Point(px, py), New Point(px - 5, py - 9), New Point(px + 5, py - 9)})
                    Next
                Next
                ' text
                Try
                    Using f As New Font(FontFamily.GenericMonospace, 13, GraphicsUnit.Pixel), fb As New SolidBrush(Color.FromArgb(230, 230, 230))
                        Dim u As String = a.Unit
                        g.DrawString(String.Format(CultureInfo.InvariantCulture, "Ref {0} {1}   {2} dB/div   Att {3} dB   Det {4}   Unit {1}",
                            FmtLevel(a, a.RefDbm), u, a.Pdiv, a.Att(), a.Det), f, fb, 10, 10)
                        g.DrawString("Center " & FmtHz(a.CenterHz) & "    Span " & FmtHz(a.SpanHz) &
                            "    Start " & FmtHz(a.StartHz) & "    Stop " & FmtHz(a.StopHz), f, fb, 10, 500)
                        g.DrawString("RBW " & FmtHz(a.Rbw()) & If(a.EmiOn, " (EMI)", "") & "    VBW " & FmtHz(a.Vbw()) &
                            "    Sweep " & (a.SweepTime() * 1000).ToString("0.###", CultureInfo.InvariantCulture) & " ms" &
                            "    Traces " & String.Join(" ", a.TraceMode), f, fb, 10, 520)
                        g.DrawString("Last key: " & a.LastKey & " (#" & a.KeyCount & ")    Active: " & a.Active &
                            "    Entry: " & If(a.Entry = "", "-", a.Entry), f, fb, 10, 540)
                        Dim y As Integer = 45
                        For m As Integer = 0 To 5
                            If Not a.MkOn(m) Then Continue For
                            g.DrawString("M" & (m + 1) & " " & FmtHz(a.MkX(m)), f, fb, 660, y)
                            g.DrawString("   " & FmtLevel(a, a.LevelAt(m, a.MkX(m))) & " " & a.Unit, f, fb, 660, y + 16)
                            y += 40
                        Next
                        g.DrawString(If(a.LimitFail, "LIMIT FAIL", "LIMIT PASS"), f, fb, 305, 574)
                    End Using
                Catch ex As Exception   ' no usable font: the frame is still valid without text
                End Try
                ' limit indicator: the box around (260, 580) is pure red while failing
                Using b As New SolidBrush(If(a.LimitFail, alarm, pass))
                    g.FillRectangle(b, 240, 572, 60, 20)
                End Using
            End Using
            bmp.SetPixel(260, 580, If(a.LimitFail, alarm, pass))
        End SyncLock

        ' 24bpp bitmaps hold B, G, R; the panel reads R, G, B.
        Dim data As BitmapData = bmp.LockBits(New Rectangle(0, 0, W, H), ImageLockMode.ReadOnly, PixelFormat.Format24bppRgb)
        Dim row(data.Stride - 1) As Byte, frame(W * H * 3 - 1) As Byte
        For y As Integer = 0 To H - 1
            Marshal.Copy(IntPtr.Add(data.Scan0, y * data.Stride), row, 0, data.Stride)
            For x As Integer = 0 To W - 1
                Dim o As Integer = (y * W + x) * 3
                frame(o) = row(x * 3 + 2) : frame(o + 1) = row(x * 3 + 1) : frame(o + 2) = row(x * 3)
            Next
        Next
        bmp.UnlockBits(data)
        bmp.Dispose()
        Return frame
    End Function

    Private Function FmtHz(v As Double) As String
        Dim c As CultureInfo = CultureInfo.InvariantCulture
        If Math.Abs(v) >= 1000000000.0 Then Return (v / 1000000000.0).ToString("0.######", c) & " GHz"
        If Math.Abs(v) >= 1000000.0 Then Return (v / 1000000.0).ToString("0.######", c) & " MHz"
        If Math.Abs(v) >= 1000.0 Then Return (v / 1000.0).ToString("0.###", c) & " kHz"
        Return v.ToString("0.###", c) & " Hz"
    End Function

    Private Function FmtLevel(a As Analyser, dbm As Double) As String
        Dim v As Double = a.FromDbm(dbm, a.Unit)
        If a.Unit = "WATTS" OrElse a.Unit = "VOLTS" Then Return v.ToString("0.###E+0", CultureInfo.InvariantCulture)
        Return v.ToString("0.00", CultureInfo.InvariantCulture)
    End Function
#End Region

End Module
