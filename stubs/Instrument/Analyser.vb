' Stand-in for the spectrum analyser that MineVia drives: a small simulated instrument for
' development and tests, not the real device. It keeps the settings that SCPI commands set and
' computes every reply from them: a spectrum (noise floor plus CW signals at 100 MHz, 250 MHz and
' 1 GHz, shaped by the RBW) swept over the set start..stop, four traces with write / max hold /
' min hold / view / blank, detectors, markers and the remote panel's state. Program.vb serves it
' over TCP.

Option Strict On

Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Public Class Analyser

    Public Const MaxFreq As Double = 3250000000.0      ' full span: 0 .. 3.25 GHz
    Public Const Points As Integer = 601
    Private Const DbmToDbmv As Double = 46.98970004336019   ' 10*log10(50 ohm * 1000)
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private Shared ReadOnly SigFreq As Double() = {100000000.0, 250000000.0, 1000000000.0}
    Private Shared ReadOnly SigLevel As Double() = {-20.0, -35.0, -10.0}     ' dBm
    Private Shared ReadOnly NumberRx As New Regex("^([+-]?(?:\d+\.?\d*|\.\d+)(?:[eE][+-]?\d+)?)\s*(.*)$")

    Public ReadOnly Sync As New Object()
    Public ReadOnly Kind As String
    Private ReadOnly Rnd As New Random()

    ' Settings. Frequencies in Hz, levels in dBm, times in s.
    Public StartHz, StopHz, RefDbm, Pdiv, CenterStep As Double
    Public Unit As String                 ' DBM, DBMV, DBUV, WATTS or VOLTS
    Public RbwSet, VbwSet, SweepSet, AttSet As Double   ' a value < 0 means auto
    Public EmiOn As Boolean, EmiBw As Double
    Public Det As String                  ' NORMAL, POSITIVE, NEGATIVE, SAMPLE, AVERAGE, QUASI, EAVERAGE
    Public Preamp As String               ' AUTO, ON or BYP
    Public Impedance As Integer
    Public AvgOn As Boolean, AvgCount As Integer, AvgType As String
    Public PeakThr, PeakExc As Double, PeakThrOn, PeakCtrOn As Boolean
    Public ReadOnly TraceMode(3) As String   ' WRIT, MAXH, MINH, VIEW or BLAN
    Private ReadOnly TraceData(3)() As Double
    Private ReadOnly TraceStamp(3) As String
    Private ReadOnly TraceAvgN(3) As Integer
    Public ReadOnly MkOn(5), MkDelta(5) As Boolean
    Public ReadOnly MkX(5), MkDX(5) As Double
    Public ReadOnly MkTrace(5) As Integer
    Private ReadOnly Extra As New Dictionary(Of String, String)   ' other settings, kept as sent
    Private ReadOnly Errors As New Queue(Of String)

    ' Remote panel state; ":SYST:KEY?" reads the key count and the last key.
    Public LimitFail As Boolean
    Public LastKey As String, KeyCount As Integer, Entry As String, Active As String

    Public Verbose As Boolean

    Public Sub New(kind As String)
        Me.Kind = kind
        Preset()
    End Sub

    Public Sub Preset()
        StartHz = 0 : StopHz = MaxFreq : RefDbm = 0 : Pdiv = 10 : CenterStep = -1
        Unit = "DBM" : RbwSet = -1 : VbwSet = -1 : SweepSet = -1 : AttSet = -1
        EmiOn = False : EmiBw = 120000 : Det = "NORMAL" : Preamp = "AUTO" : Impedance = 50
        AvgOn = False : AvgCount = 10 : AvgType = "LOG"
        PeakThr = -90 : PeakExc = 6 : PeakThrOn = False : PeakCtrOn = False
        For t As Integer = 0 To 3
            TraceMode(t) = If(t = 0, "WRIT", "BLAN") : TraceData(t) = Nothing : TraceStamp(t) = ""
        Next
        For m As Integer = 0 To 5
            MkOn(m) = False : MkDelta(m) = False : MkX(m) = 0 : MkDX(m) = 0 : MkTrace(m) = 0
        Next
        Extra.Clear() : Errors.Clear()
        LimitFail = False : LastKey = "(none)" : Entry = "" : Active = "Center"
    End Sub

#Region "Derived settings"
    Public ReadOnly Property SpanHz As Double
        Get
            Return StopHz - StartHz
        End Get
    End Property

    Public ReadOnly Property CenterHz As Double
        Get
            Return (StartHz + StopHz) / 2
        End Get
    End Property

    Public Function Rbw() As Double
        If EmiOn Then Return EmiBw
        If RbwSet > 0 Then Return RbwSet
        If SpanHz <= 0 Then Return 1000000.0
        ' Auto: about span / 100, on the 1-3-10 sequence, 10 Hz .. 1 MHz.
        Dim r As Double = SpanHz / 100
        Dim decade As Double = Math.Pow(10, Math.Floor(Math.Log10(r)))
        r = If(r / decade >= 3, 3 * decade, decade)
        Return Math.Max(10, Math.Min(1000000.0, r))
    End Function

    Public Function Vbw() As Double
        Return If(VbwSet > 0, VbwSet, Rbw())
    End Function

    Public Function SweepTime() As Double
        If SweepSet > 0 Then Return SweepSet
        If SpanHz <= 0 Then Return 0.05
        Dim r As Double = Rbw()
        Dim t As Double = 2.5 * SpanHz / (r * r) * Math.Max(1, r / Vbw())
        Return Math.Max(0.01, Math.Min(5, t))
    End Function

    Public Function Att() As Double
        If AttSet >= 0 Then Return AttSet
        Return Math.Max(0, Math.Min(50, Math.Ceiling((RefDbm + 20) / 10) * 10))
    End Function

    Private Function PreampActive() As Boolean
        Return Preamp = "ON" OrElse (Preamp = "AUTO" AndAlso RefDbm <= -30)
    End Function

    Public Function NoiseFloor() As Double
        Return -160 + 10 * Math.Log10(Rbw()) + Att() - If(PreampActive(), 12, 0)
    End Function

    Public Function EffectiveStep() As Double
        Return If(CenterStep > 0, CenterStep, Math.Max(SpanHz / 10, 1))
    End Function

    ' Changing any of these restarts the held traces.
    Private Function Stamp() As String
        Return String.Format(Inv, "{0}|{1}|{2}|{3}|{4}|{5}|{6}", StartHz, StopHz, Rbw(), Vbw(), Det, Att(), PreampActive())
    End Function
#End Region

#Region "Frequency setting"
    Public Sub SetStart(v As Double)
        StartHz = Clamp(v, 0, MaxFreq)
        If StopHz < StartHz Then StopHz = StartHz
    End Sub

    Public Sub SetStop(v As Double)
        StopHz = Clamp(v, 0, MaxFreq)
        If StartHz > StopHz Then StartHz = StopHz
    End Sub

    Public Sub SetCenter(v As Double)
        Dim c As Double = Clamp(v, 0, MaxFreq)
        Dim h As Double = Math.Min(SpanHz / 2, Math.Min(c, MaxFreq - c))
        StartHz = c - h : StopHz = c + h
    End Sub

    Public Sub SetSpan(v As Double)
        Dim s As Double = Clamp(v, 0, MaxFreq)
        Dim c As Double = Clamp(CenterHz, s / 2, MaxFreq - s / 2)
        StartHz = c - s / 2 : StopHz = c + s / 2
    End Sub

    Private Shared Function Clamp(v As Double, lo As Double, hi As Double) As Double
        Return Math.Max(lo, Math.Min(hi, v))
    End Function
#End Region

#Region "Spectrum and traces"
    Private Function Gauss() As Double
        Dim u1 As Double = 1 - Rnd.NextDouble(), u2 As Double = Rnd.NextDouble()
        Return Math.Sqrt(-2 * Math.Log(u1)) * Math.Cos(2 * Math.PI * u2)
    End Function

    ''' <summary>One new sweep, in dBm, over start..stop (zero span: 601 readings at the centre).</summary>
    Private Function NewSweep() As Double()
        Dim d(Points - 1) As Double
        Dim r As Double = Rbw(), noise As Double = NoiseFloor()
        Dim jit As Double = Math.Max(0.15, Math.Sqrt(Math.Min(1.0, Vbw() / r)))
        Dim half As Double = SpanHz / (Points - 1) / 2
        For i As Integer = 0 To Points - 1
            Dim f As Double = StartHz + i * SpanHz / (Points - 1)
            Dim sigMw As Double = 0
            For k As Integer = 0 To SigFreq.Length - 1
                Dim lo As Double = f - half, hi As Double = f + half, dist As Double
                Select Case Det
                    Case "POSITIVE", "NORMAL", "QUASI"
                        dist = If(SigFreq(k) < lo, lo - SigFreq(k), If(SigFreq(k) > hi, SigFreq(k) - hi, 0))
                    Case "NEGATIVE"
                        dist = Math.Max(Math.Abs(SigFreq(k) - lo), Math.Abs(SigFreq(k) - hi))
                    Case Else
                        dist = Math.Abs(SigFreq(k) - f)
                End Select
                Dim x As Double = dist / r
                ' Gaussian RBW filter (3 dB wide = RBW) with a skirt far from the carrier.
                Dim shape As Double = Math.Max(-12.04 * x * x, -55 - 20 * Math.Log10(Math.Max(x, 1)))
                sigMw += Math.Pow(10, (SigLevel(k) + shape) / 10)
            Next
            Dim nz As Double
            Select Case Det
                ' Normal: noise alternates between the bin's peak and pit, a signal shows its peak.
                Case "NORMAL" : nz = noise + If(i Mod 2 = 0, 3, -3) + jit * 0.8 * Gauss()
                Case "POSITIVE" : nz = noise + 4 + jit * 0.8 * Gauss()
                Case "NEGATIVE" : nz = noise - 9 + jit * 1.5 * Gauss()
                Case "QUASI" : nz = noise + 2 + jit * 0.7 * Gauss()
                Case "AVERAGE" : nz = noise - 1 + jit * 0.5 * Gauss()
                Case "EAVERAGE" : nz = noise - 2.5 + jit * 0.3 * Gauss()
                Case Else : nz = noise + jit * 10 * Math.Log10(-Math.Log(1 - Rnd.NextDouble()))   ' sample
            End Select
            d(i) = 10 * Math.Log10(Math.Pow(10, nz / 10) + sigMw)
        Next
        Return d
    End Function

    ''' <summary>Takes one sweep into trace t (0-based) as its mode says, and returns the trace.</summary>
    Public Function UpdateTrace(t As Integer) As Double()
        Dim st As String = Stamp()
        Dim mode As String = TraceMode(t)
        If TraceData(t) IsNot Nothing AndAlso (mode = "VIEW" OrElse mode = "BLAN") Then Return TraceData(t)
        Dim fresh As Double() = NewSweep()
        If TraceData(t) Is Nothing OrElse TraceStamp(t) <> st Then
            TraceData(t) = fresh : TraceStamp(t) = st : TraceAvgN(t) = 1
            Return TraceData(t)
        End If
        Dim d As Double() = TraceData(t)
        For i As Integer = 0 To Points - 1
            Select Case mode
                Case "MAXH" : d(i) = Math.Max(d(i), fresh(i))
                Case "MINH" : d(i) = Math.Min(d(i), fresh(i))
                Case Else
                    If AvgOn Then
                        d(i) += (fresh(i) - d(i)) / Math.Min(TraceAvgN(t) + 1, Math.Max(1, AvgCount))
                    Else
                        d(i) = fresh(i)
                    End If
            End Select
        Next
        TraceAvgN(t) += 1
        Return d
    End Function

    ''' <summary>Trace t as it stands; sweeps once if it has no data yet or its settings changed.</summary>
    Public Function CurrentTrace(t As Integer) As Double()
        If TraceData(t) Is Nothing Then Return UpdateTrace(t)
        If TraceStamp(t) <> Stamp() AndAlso TraceMode(t) <> "VIEW" AndAlso TraceMode(t) <> "BLAN" Then Return UpdateTrace(t)
        Return TraceData(t)
    End Function

    ''' <summary>
    ''' Trace as 601 big-endian 16-bit samples, the inverse of the program's decoding:
    ''' level = ref - (raw / 100 - 58) / 45 * dB-per-division. No byte may be 0x0A (the reader
    ''' stops at a line feed), so such a sample is nudged to the nearest value without one.
    ''' </summary>
    Private Function PixelBytes(t As Integer) As Byte()
        Dim d As Double() = UpdateTrace(t)
        Dim b(2 * Points - 1) As Byte
        For i As Integer = 0 To Points - 1
            Dim raw As Integer = CInt(Math.Round(((RefDbm - d(i)) * 45 / Pdiv + 58) * 100))
            raw = Math.Max(0, Math.Min(65535, raw))
            If raw >> 8 = 10 Then raw = If(raw - 2559 < 2816 - raw, 2559, 2816)
            If (raw And 255) = 10 Then raw += 1
            b(2 * i) = CByte(raw >> 8) : b(2 * i + 1) = CByte(raw And 255)
        Next
        Return b
    End Function
#End Region

#Region "Units"
    Public Function FromDbm(dbm As Double, u As String) As Double
        Select Case u
            Case "DBMV" : Return dbm + DbmToDbmv
            Case "DBUV" : Return dbm + DbmToDbmv + 60
            Case "WATTS" : Return Math.Pow(10, dbm / 10) / 1000
            Case "VOLTS" : Return Math.Sqrt(Math.Pow(10, dbm / 10) / 1000 * 50)
            Case Else : Return dbm
        End Select
    End Function

    ''' <summary>Level text such as "-10", "-10 dBm", "80dbuv", "1 mW", "0.2 Volts" to dBm.</summary>
    Private Function ParseLevel(arg As String) As Double
        Dim v As Double, u As String = ""
        SplitNumber(arg, v, u)
        u = u.ToUpperInvariant().Replace("/M", "")
        Dim scale As Double = 1
        If u = "" OrElse u = "DB" Then u = Unit
        If u.Length = 2 AndAlso "MUNP".IndexOf(u(0)) >= 0 AndAlso (u(1) = "W"c OrElse u(1) = "V"c) Then
            scale = Math.Pow(1000, -1 - "MUNP".IndexOf(u(0))) : u = u.Substring(1)
        End If
        Select Case u
            Case "DBM" : Return v
            Case "DBMV" : Return v - DbmToDbmv
            Case "DBUV" : Return v - DbmToDbmv - 60
            Case "W", "WATT", "WATTS" : Return 10 * Math.Log10(Math.Max(v * scale, 1.0E-30) * 1000)
            Case "V", "VOLT", "VOLTS" : Return 10 * Math.Log10(Math.Max(v * scale * v * scale, 1.0E-60) / 0.05)
        End Select
        Throw New FormatException("unit " & u)
    End Function

    Private Shared Function UnitWord(arg As String) As String
        Select Case arg.Trim().ToUpperInvariant()
            Case "DBM" : Return "DBM"
            Case "DBMV" : Return "DBMV"
            Case "DBUV", "DBUV/M" : Return "DBUV"
            Case "W", "WATT", "WATTS" : Return "WATTS"
            Case "V", "VOLT", "VOLTS" : Return "VOLTS"
        End Select
        Throw New FormatException("unit " & arg)
    End Function

    Private Shared Sub SplitNumber(arg As String, ByRef v As Double, ByRef u As String)
        Dim m As Match = NumberRx.Match(arg.Trim())
        If Not m.Success Then Throw New FormatException("number " & arg)
        v = Double.Parse(m.Groups(1).Value, NumberStyles.Float, Inv)
        u = m.Groups(2).Value.Trim()
        ' "1E-05e6" (a program value already in exponent form, with "e6" appended)
        Dim e As Match = Regex.Match(u, "^[eE]([+-]?\d+)$")
        If e.Success Then v *= Math.Pow(10, Double.Parse(e.Groups(1).Value, Inv)) : u = ""
    End Sub

    ''' <summary>Number with an optional frequency or time unit: Hz, kHz, MHz, GHz, s, ms, us, ns.</summary>
    Private Shared Function ParseValue(arg As String) As Double
        Dim v As Double, u As String = ""
        SplitNumber(arg, v, u)
        Select Case u.ToUpperInvariant()
            Case "", "HZ", "S", "SEC", "DB" : Return v
            Case "KHZ" : Return v * 1000.0
            Case "MHZ", "MAHZ" : Return v * 1000000.0
            Case "GHZ" : Return v * 1000000000.0
            Case "MS" : Return v / 1000.0
            Case "US" : Return v / 1000000.0
            Case "NS" : Return v / 1000000000.0
            Case "KS" : Return v * 1000.0
        End Select
        Throw New FormatException("unit " & u)
    End Function

    Private Shared Function OnOff(arg As String) As Boolean
        Select Case Word(arg)
            Case "ON", "1" : Return True
            Case "OFF", "0" : Return False
        End Select
        Throw New FormatException("boolean " & arg)
    End Function
#End Region

#Region "Reply formats"
    ''' <summary>Hz in exponent form, so that 3.25 GHz reads "3.25E+09" (the program looks for "3.25").</summary>
    Public Shared Function Hz(v As Double) As String
        Return v.ToString("0.##############E+00", Inv)
    End Function

    Private Shared Function Num(v As Double) As String
        Return v.ToString("G10", Inv)
    End Function

    Private Function Level(dbm As Double) As String
        Dim v As Double = FromDbm(dbm, Unit)
        If Unit = "WATTS" OrElse Unit = "VOLTS" Then Return v.ToString("G6", Inv)
        Return Num(Math.Round(v, 2))
    End Function

    Private Shared Function Txt(s As String) As Byte()
        Return Encoding.ASCII.GetBytes(s)
    End Function
#End Region

#Region "Markers"
    Private Function XIndex(x As Double) As Integer
        Dim p As Double = If(SpanHz <= 0, x / SweepTime(), (x - StartHz) / SpanHz) * (Points - 1)
        Return CInt(Math.Max(0, Math.Min(Points - 1, Math.Round(p))))
    End Function

    Private Function IndexX(i As Integer) As Double
        Return If(SpanHz <= 0, i * SweepTime() / (Points - 1), StartHz + i * SpanHz / (Points - 1))
    End Function

    Private Function ClampX(x As Double) As Double
        Return If(SpanHz <= 0, Clamp(x, 0, SweepTime()), Clamp(x, StartHz, StopHz))
    End Function

    Private Function XText(x As Double) As String
        Return If(SpanHz <= 0, Num(x), Hz(x))
    End Function

    Private Sub MarkerOn(m As Integer)
        If Not MkOn(m) Then MkX(m) = If(SpanHz <= 0, SweepTime() / 2, CenterHz)
        MkOn(m) = True
    End Sub

    Public Function MarkerPos(m As Integer) As Double
        Return MkX(m) + If(MkDelta(m), MkDX(m), 0)
    End Function

    Public Function LevelAt(m As Integer, x As Double) As Double
        Return CurrentTrace(MkTrace(m))(XIndex(x))
    End Function

    Private Function DeltaY(m As Integer) As Double
        Dim db As Double = LevelAt(m, MarkerPos(m)) - LevelAt(m, MkX(m))
        If Unit = "WATTS" Then Return 100 * Math.Pow(10, db / 10)     ' percent of the reference marker
        If Unit = "VOLTS" Then Return 100 * Math.Pow(10, db / 20)
        Return Math.Round(db, 2)
    End Function

    ''' <summary>Peaks: local maxima rising at least the excursion above the lowest point on each side.</summary>
    Private Function Peaks(d As Double()) As List(Of Integer)
        Dim list As New List(Of Integer)
        For i As Integer = 0 To Points - 1
            If (i > 0 AndAlso d(i - 1) > d(i)) OrElse (i < Points - 1 AndAlso d(i + 1) >= d(i)) Then Continue For
            If PeakThrOn AndAlso d(i) < PeakThr Then Continue For
            Dim lMin As Double = d(i), rMin As Double = d(i)
            Dim j As Integer = i - 1
            While j >= 0 AndAlso d(j) <= d(i)
                lMin = Math.Min(lMin, d(j)) : j -= 1
            End While
            j = i + 1
            While j < Points AndAlso d(j) <= d(i)
                rMin = Math.Min(rMin, d(j)) : j += 1
            End While
            If d(i) - Math.Max(lMin, rMin) >= PeakExc Then list.Add(i)
        Next
        Return list
    End Function

    Public Sub PeakSearch(m As Integer, how As String)
        MarkerOn(m)
        Dim d As Double() = CurrentTrace(MkTrace(m))
        Dim cur As Integer = XIndex(MkX(m)), best As Integer = -1
        Dim list As List(Of Integer) = Peaks(d)
        Select Case how
            Case "MAX"
                For Each i As Integer In list
                    If best < 0 OrElse d(i) > d(best) Then best = i
                Next
                If best < 0 Then
                    best = 0
                    For i As Integer = 1 To Points - 1
                        If d(i) > d(best) Then best = i
                    Next
                End If
            Case "NEXT"
                For Each i As Integer In list
                    If d(i) < d(cur) AndAlso (best < 0 OrElse d(i) > d(best)) Then best = i
                Next
            Case "LEFT"
                For Each i As Integer In list
                    If i < cur Then best = i
                Next
            Case "RIGH"
                For Each i As Integer In list
                    If i > cur Then best = i : Exit For
                Next
            Case "MIN"
                best = 0
                For i As Integer = 1 To Points - 1
                    If d(i) < d(best) Then best = i
                Next
            Case Else
                Throw New FormatException("peak " & how)
        End Select
        If best < 0 Then Return
        MkX(m) = IndexX(best)
        If PeakCtrOn AndAlso how <> "MIN" AndAlso SpanHz > 0 Then SetCenter(MkX(m))
    End Sub

    Public Sub MarkerTo(m As Integer, what As String)
        MarkerOn(m)
        Dim x As Double = MarkerPos(m)
        Select Case what
            Case "CENT" : If SpanHz > 0 Then SetCenter(x)
            Case "STAR" : If SpanHz > 0 Then SetStart(x)
            Case "STOP" : If SpanHz > 0 Then SetStop(x)
            Case "STEP" : If SpanHz > 0 Then CenterStep = x
            Case "RLEV" : RefDbm = Clamp(LevelAt(m, x), -120, 30)
            Case Else : Throw New FormatException("marker to " & what)
        End Select
    End Sub
#End Region

#Region "SCPI"
    ''' <summary>SCPI short form of a mnemonic: 4 letters, 3 when the 4th is a vowel.</summary>
    Private Shared Function ShortForm(u As String) As String
        If u.Length <= 4 Then Return u
        Dim s As String = u.Substring(0, 4)
        Return If("AEIOU".IndexOf(s(3)) >= 0, s.Substring(0, 3), s)
    End Function

    Private Shared Function Word(arg As String) As String
        Dim s As String = arg.Trim().ToUpperInvariant()
        Dim sp As Integer = s.IndexOfAny(New Char() {" "c, ","c})
        If sp > 0 Then s = s.Substring(0, sp)
        Return ShortForm(s)
    End Function

    ''' <summary>
    ''' Splits a message into commands at ";". A write that arrives without its terminator can be
    ''' glued to the next one (":A 1:B 2", "*IDN?:C?"), so a ":" or "*" that follows a parameter
    ''' or a "?" also starts a new command.
    ''' </summary>
    Public Shared Function SplitCommands(msg As String) As List(Of String)
        Dim list As New List(Of String), cur As New StringBuilder()
        Dim inQuote As Boolean = False, inParams As Boolean = False
        For Each c As Char In msg
            If inQuote Then
                cur.Append(c) : If c = """"c OrElse c = "'"c Then inQuote = False
                Continue For
            End If
            Dim prevQ As Boolean = cur.Length > 0 AndAlso cur(cur.Length - 1) = "?"c
            If c = ";"c OrElse ((c = ":"c OrElse c = "*"c) AndAlso (inParams OrElse prevQ)) Then
                If cur.ToString().Trim().Length > 0 Then list.Add(cur.ToString().Trim())
                cur.Clear() : inParams = False
                If c = ";"c Then Continue For
            ElseIf Char.IsWhiteSpace(c) AndAlso cur.ToString().Trim().Length > 0 Then
                inParams = True
            ElseIf c = """"c OrElse c = "'"c Then
                inQuote = True
            End If
            cur.Append(c)
        Next
        If cur.ToString().Trim().Length > 0 Then list.Add(cur.ToString().Trim())
        Return list
    End Function

    ''' <summary>Runs one message; returns the reply bytes with their line feed, or Nothing.</summary>
    Public Function Execute(msg As String) As Byte()
        SyncLock Sync
            Dim replies As New List(Of Byte())
            Dim prev As String() = Nothing
            For Each cmd As String In SplitCommands(msg)
                Dim sp As Integer = cmd.IndexOfAny(New Char() {" "c, ControlChars.Tab})
                Dim header As String = If(sp < 0, cmd, cmd.Substring(0, sp))
                Dim args As String = If(sp < 0, "", cmd.Substring(sp + 1).Trim())
                Dim q As Boolean = header.EndsWith("?")
                If q Then header = header.Substring(0, header.Length - 1)
                Dim nodes As String()
                If header.StartsWith("*") Then
                    nodes = {header}
                Else
                    nodes = header.TrimStart(":"c).Split(":"c)
                    If Not header.StartsWith(":") AndAlso prev IsNot Nothing AndAlso prev.Length > 1 Then
                        Dim joined As New List(Of String)(prev)
                        joined.RemoveAt(joined.Count - 1)
                        joined.AddRange(nodes)
                        nodes = joined.ToArray()
                    End If
                    prev = nodes
                End If
                Dim r As Byte() = Nothing
                Try
                    r = Run(nodes, q, args)
                Catch ex As Exception
                    Errors.Enqueue("-224,""Illegal parameter value; " & cmd.Replace("""", "'") & """")
                    If Verbose Then Console.WriteLine("  ! " & cmd & ": " & ex.Message)
                End Try
                If r IsNot Nothing Then replies.Add(r)
            Next
            If replies.Count = 0 Then Return Nothing
            Dim all As New List(Of Byte)
            For i As Integer = 0 To replies.Count - 1
                If i > 0 Then all.Add(AscW(";"c))
                all.AddRange(replies(i))
            Next
            all.Add(10)
            Return all.ToArray()
        End SyncLock
    End Function

    Private Function Run(nodes As String(), q As Boolean, args As String) As Byte()
        Dim names As New List(Of String), sfx As New List(Of Integer)
        For Each n As String In nodes
            Dim m As Match = Regex.Match(n.Trim().ToUpperInvariant(), "^(.*?)(\d*)$")
            Dim name As String = ShortForm(m.Groups(1).Value)
            If (name = "SENS" AndAlso names.Count = 0) OrElse name = "WIND" OrElse name = "SCAL" Then Continue For
            names.Add(name)
            sfx.Add(If(m.Groups(2).Value = "", 1, Integer.Parse(m.Groups(2).Value, Inv)))
        Next
        Dim path As String = String.Join(":", names)
        Dim trace As Integer = If(names.Contains("TRAC"), Math.Max(1, Math.Min(4, sfx(names.IndexOf("TRAC"))) ) - 1, 0)
        Dim mk As Integer = 0
        If names.Contains("MARK") Then mk = Math.Max(1, Math.Min(6, sfx(names.IndexOf("MARK")))) - 1
        If names.Contains("DELT") Then mk = Math.Max(1, Math.Min(6, sfx(names.IndexOf("DELT")))) - 1

        Select Case path
            Case "*IDN" : If q Then Return Txt("MineVia stand-in,Spectrum analyser simulator (panel kind " & Kind & "),SIM0001,V3.00")
            Case "*OPC" : If q Then Return Txt("1")
            Case "*RST", "SYST:PRES" : Preset()
            Case "*CLS" : Errors.Clear()
            Case "*ESR", "*STB" : If q Then Return Txt("0")
            Case "*WAI", "*TRG", "INIT", "INIT:IMM"
            Case "SYST:ERR", "SYST:ERR:NEXT"
                If q Then Return Txt(If(Errors.Count > 0, Errors.Dequeue(), "0,""No error"""))
            Case "SYST:KEY" : If q Then Return Txt(KeyCount & "," & LastKey)

            Case "FREQ:STAR" : If q Then Return Txt(Hz(StartHz)) Else SetStart(ParseValue(args))
            Case "FREQ:STOP" : If q Then Return Txt(Hz(StopHz)) Else SetStop(ParseValue(args))
            Case "FREQ:CENT"
                If q Then Return Txt(Hz(CenterHz))
                Select Case Word(args)
                    Case "UP" : SetCenter(CenterHz + EffectiveStep())
                    Case "DOWN" : SetCenter(CenterHz - EffectiveStep())
                    Case Else : SetCenter(ParseValue(args))
                End Select
            Case "FREQ:SPAN" : If q Then Return Txt(Hz(SpanHz)) Else SetSpan(ParseValue(args))
            Case "FREQ:SPAN:FULL" : StartHz = 0 : StopHz = MaxFreq
            Case "FREQ:SPAN:ZERO" : SetSpan(0)
            Case "FREQ:CENT:STEP" : If q Then Return Txt(Hz(EffectiveStep())) Else CenterStep = ParseValue(args)
            Case "FREQ:CENT:STEP:AUTO"
                If q Then Return Txt(If(CenterStep > 0, "0", "1"))
                CenterStep = If(OnOff(args), -1, EffectiveStep())

            Case "BAND", "BAND:RES", "BWID", "BWID:RES"
                If q Then Return Txt(Num(Rbw()))
                If Word(args) = "AUTO" Then RbwSet = -1 Else RbwSet = Clamp(ParseValue(args), 1, 3000000.0)
                EmiOn = False
            Case "BAND:AUTO", "BAND:RES:AUTO", "BWID:AUTO", "BWID:RES:AUTO"
                If q Then Return Txt(If(RbwSet > 0 OrElse EmiOn, "0", "1"))
                If OnOff(args) Then
                    RbwSet = -1 : EmiOn = False
                Else
                    RbwSet = Rbw()
                End If
            Case "BAND:VID", "BWID:VID"
                If q Then Return Txt(Num(Vbw()))
                VbwSet = If(Word(args) = "AUTO", -1, Clamp(ParseValue(args), 1, 3000000.0))
            Case "BAND:VID:AUTO", "BWID:VID:AUTO"
                If q Then Return Txt(If(VbwSet > 0, "0", "1"))
                VbwSet = If(OnOff(args), -1, Vbw())
            Case "EMIF:STAT" : If q Then Return Txt(If(EmiOn, "1", "0")) Else EmiOn = OnOff(args)
            Case "EMIF:BAND"
                If q Then Return Txt(Num(EmiBw))
                EmiBw = ParseValue(args) : EmiOn = True

            Case "SWE:TIME"
                If q Then Return Txt(Num(SweepTime()))
                SweepSet = If(Word(args) = "AUTO", -1, Clamp(ParseValue(args), 0.001, 1000))
            Case "SWE:TIME:AUTO"
                If q Then Return Txt(If(SweepSet > 0, "0", "1"))
                SweepSet = If(OnOff(args), -1, SweepTime())

            Case "DISP:TRAC:Y:RLEV", "DISP:Y:RLEV"
                If q Then Return Txt(Level(RefDbm)) Else RefDbm = Clamp(ParseLevel(args), -120, 30)
            Case "DISP:TRAC:Y:PDIV", "DISP:Y:PDIV"
                If q Then Return Txt(Num(Pdiv)) Else Pdiv = Clamp(ParseValue(args), 0.1, 20)
            Case "UNIT:POW" : If q Then Return Txt(Unit) Else Unit = UnitWord(args)

            Case "DET", "DET:FUNC"
                If q Then Return Txt(Det)
                Select Case Word(args)
                    Case "NORM" : Det = "NORMAL"
                    Case "POS" : Det = "POSITIVE"
                    Case "NEG" : Det = "NEGATIVE"
                    Case "SAMP" : Det = "SAMPLE"
                    Case "AVER", "RMS" : Det = "AVERAGE"
                    Case "QPE", "QUAS" : Det = "QUASI"
                    Case "EAV" : Det = "EAVERAGE"
                    Case Else : Throw New FormatException("detector " & args)
                End Select
            Case "DET:AUTO"
                If q Then Return Txt(If(Det = "NORMAL", "1", "0"))
                If OnOff(args) Then Det = "NORMAL"

            Case "DISP:TRAC:MODE", "TRAC:MODE"
                If q Then Return Txt(TraceMode(trace))
                Dim w As String = Word(args)
                If Array.IndexOf(New String() {"WRIT", "MAXH", "MINH", "VIEW", "BLAN"}, w) < 0 Then Throw New FormatException("mode " & args)
                If w <> TraceMode(trace) AndAlso w <> "VIEW" AndAlso w <> "BLAN" Then TraceStamp(trace) = ""   ' restart holds
                TraceMode(trace) = w
            Case "PIX"
                If q Then Return PixelBytes(TraceArg(args))
            Case "TRAC", "TRAC:DATA"
                If q Then
                    Dim d As Double() = UpdateTrace(TraceArg(args))
                    Dim parts(Points - 1) As String
                    For i As Integer = 0 To Points - 1
                        parts(i) = If(Unit = "WATTS" OrElse Unit = "VOLTS", FromDbm(d(i), Unit).ToString("G6", Inv), FromDbm(d(i), Unit).ToString("0.00", Inv))
                    Next
                    Return Txt(String.Join(",", parts))
                End If

            Case "INP:ATT", "POW:ATT"
                If q Then Return Txt(Num(Att()))
                AttSet = If(Word(args) = "AUTO", -1, Clamp(Math.Round(ParseValue(args)), 0, 50))
            Case "INP:ATT:AUTO", "POW:ATT:AUTO"
                If q Then Return Txt(If(AttSet >= 0, "0", "1"))
                AttSet = If(OnOff(args), -1, Att())
            Case "INP:IMP" : If q Then Return Txt(Impedance.ToString(Inv)) Else Impedance = If(ParseValue(args) >= 62.5, 75, 50)
            Case "POW:GAIN"
                If q Then Return Txt(Preamp)
                Select Case Word(args)
                    Case "AUTO" : Preamp = "AUTO"
                    Case "ON", "1" : Preamp = "ON"
                    Case "BYP", "OFF", "0" : Preamp = "BYP"
                    Case Else : Throw New FormatException("gain " & args)
                End Select

            Case "AVER:STAT" : If q Then Return Txt(If(AvgOn, "1", "0")) Else AvgOn = OnOff(args)
            Case "AVER:COUN" : If q Then Return Txt(AvgCount.ToString(Inv)) Else AvgCount = CInt(Clamp(Math.Round(ParseValue(args)), 1, 1000))
            Case "AVER:TYPE" : If q Then Return Txt(AvgType) Else AvgType = Word(args)

            Case "CALC:MARK:STAT", "CALC:DELT:STAT"
                Dim isDelta As Boolean = path.StartsWith("CALC:DELT")
                If q Then Return Txt(If(MkOn(mk) AndAlso (Not isDelta OrElse MkDelta(mk)), "1", "0"))
                If OnOff(args) Then
                    MarkerOn(mk)
                    If isDelta Then MkDelta(mk) = True
                ElseIf isDelta Then
                    MkDelta(mk) = False
                Else
                    MkOn(mk) = False : MkDelta(mk) = False
                End If
            Case "CALC:MARK:X"
                If q Then Return Txt(XText(MkX(mk)))
                MarkerOn(mk) : MkX(mk) = ClampX(ParseValue(args))
            Case "CALC:MARK:Y" : If q Then Return Txt(Level(LevelAt(mk, MkX(mk))))
            Case "CALC:MARK:TYPE"
                If q Then Return Txt(If(MkDelta(mk), "DELT", "NORM"))
                MarkerOn(mk)
                Select Case Word(args)
                    Case "NORM", "POS" : MkDelta(mk) = False
                    Case "DELT" : MkDelta(mk) = True : MkDX(mk) = 0
                    Case Else : Throw New FormatException("type " & args)
                End Select
            Case "CALC:MARK:TRAC"
                If q Then Return Txt((MkTrace(mk) + 1).ToString(Inv))
                MkTrace(mk) = CInt(Clamp(Math.Round(ParseValue(args)), 1, 4)) - 1
            Case "CALC:MARK:TRAC:AUTO"
                If q Then Return Txt("1")
                If OnOff(args) Then MkTrace(mk) = 0
            Case "CALC:MARK:AOFF"
                For i As Integer = 0 To 5
                    MkOn(i) = False : MkDelta(i) = False
                Next
            Case "CALC:MARK:PEAK", "CALC:DELT:PEAK" : PeakSearch(mk, Word(args))
            Case "CALC:MARK:MAX" : PeakSearch(mk, "MAX")
            Case "CALC:MARK:MAX:NEXT" : PeakSearch(mk, "NEXT")
            Case "CALC:MARK:MAX:LEFT" : PeakSearch(mk, "LEFT")
            Case "CALC:MARK:MAX:RIGH" : PeakSearch(mk, "RIGH")
            Case "CALC:MARK:MIN" : PeakSearch(mk, "MIN")
            Case "CALC:MARK:SET", "CALC:DELT:SET" : MarkerTo(mk, Word(args))
            Case "CALC:MARK:PEAK:THR"
                If q Then Return Txt(Level(PeakThr)) Else PeakThr = ParseLevel(args)
            Case "CALC:MARK:PEAK:THR:STAT" : If q Then Return Txt(If(PeakThrOn, "1", "0")) Else PeakThrOn = OnOff(args)
            Case "CALC:MARK:PEAK:EXC" : If q Then Return Txt(Num(PeakExc)) Else PeakExc = Clamp(ParseValue(args), 0, 100)
            Case "CALC:MARK:PEAK:CTR:STAT" : If q Then Return Txt(If(PeakCtrOn, "1", "0")) Else PeakCtrOn = OnOff(args)

            Case "CALC:DELT:X"
                If q Then Return Txt(XText(MkDX(mk)))
                MarkerOn(mk) : MkDelta(mk) = True
                MkDX(mk) = ClampX(MkX(mk) + ParseValue(args)) - MkX(mk)
            Case "CALC:DELT:Y" : If q Then Return Txt(Num(DeltaY(mk)))
            Case "CALC:DELT:PAIR:SPAN"
                If q Then Return Txt(XText(MkDX(mk)))
                MarkerOn(mk) : MkDelta(mk) = True
                Dim c As Double = MkX(mk) + MkDX(mk) / 2, s As Double = ParseValue(args)
                MkX(mk) = ClampX(c - s / 2) : MkDX(mk) = ClampX(c + s / 2) - MkX(mk)
            Case "CALC:DELT:PAIR:CENT"
                If q Then Return Txt(XText(MkX(mk) + MkDX(mk) / 2))
                MarkerOn(mk) : MkDelta(mk) = True
                Dim endX As Double = ParseValue(args) + MkDX(mk) / 2
                MkX(mk) = ClampX(ParseValue(args) - MkDX(mk) / 2) : MkDX(mk) = ClampX(endX) - MkX(mk)

            Case Else
                ' Any other setting (e.g. :INIT:CONT, :TRIG:SOUR, :CALC:JITT:STAT) is kept as sent
                ' and its query returns it.
                Dim key As String = String.Join(":", names) & "|" & String.Join(",", sfx)
                If q Then
                    If Extra.ContainsKey(key) Then Return Txt(Extra(key))
                    Errors.Enqueue("-113,""Undefined header; " & String.Join(":", nodes) & "?""")
                    Console.WriteLine("  unknown query: " & String.Join(":", nodes) & "? " & args)
                ElseIf args <> "" Then
                    Extra(key) = args
                Else
                    Errors.Enqueue("-113,""Undefined header; " & String.Join(":", nodes) & """")
                    Console.WriteLine("  unknown command: " & String.Join(":", nodes))
                End If
        End Select
        Return Nothing
    End Function

    ''' <summary>Trace number from a parameter such as "trac1" or "TRACE3" (0-based).</summary>
    Private Shared Function TraceArg(args As String) As Integer
        Dim m As Match = Regex.Match(args, "(\d+)\s*$")
        If Not m.Success Then Return 0
        Return Math.Max(1, Math.Min(4, Integer.Parse(m.Groups(1).Value, Inv))) - 1
    End Function
#End Region

End Class
