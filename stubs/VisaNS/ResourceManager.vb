' Stand-in for NationalInstruments.VisaNS.ResourceManager: lists, parses and opens VISA resources,
' all of which are carried over TCP (see Carrier.vb for the settings).

Imports System.Text
Imports System.Text.RegularExpressions

Namespace NationalInstruments.VisaNS

    Public NotInheritable Class ResourceManager

        Private Shared ReadOnly s_local As New ResourceManager()

        Private Sub New()
        End Sub

        ''' <summary>The one local resource manager.</summary>
        Public Shared Function GetLocalManager() As ResourceManager
            Return s_local
        End Function

        ''' <summary>
        ''' The configured resources (VISA_STUB_RESOURCES) that match the VISA expression and whose
        ''' carrier address accepts a TCP connection. Empty when none does.
        ''' </summary>
        Public Function FindResources(expression As String) As String()
            Dim pattern As Regex = VisaExpression(expression)
            Dim reachable As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)
            Dim found As New List(Of String)
            For Each resource As String In Carrier.CandidateResources()
                If Not pattern.IsMatch(resource) Then Continue For
                Dim host As String = Nothing
                Dim port As Integer
                Try
                    Carrier.ResolveAddress(resource, host, port)
                Catch ex As ArgumentException
                    Continue For
                End Try
                Dim key As String = host & ":" & port.ToString()
                Dim ok As Boolean
                If Not reachable.TryGetValue(key, ok) Then
                    Dim client = Carrier.TryConnect(host, port, Carrier.ProbeTimeoutMs)
                    ok = client IsNot Nothing
                    If ok Then client.Close()
                    reachable(key) = ok
                End If
                If ok Then found.Add(resource)
            Next
            Return found.ToArray()
        End Function

        ''' <summary>Interface type and board number of a resource name, e.g. "GPIB0::18::INSTR" gives Gpib, 0.</summary>
        Public Sub ParseResource(resourceName As String, ByRef interfaceType As HardwareInterfaceType,
                                 ByRef interfaceNumber As Short)
            Carrier.Parse(resourceName, interfaceType, interfaceNumber)
        End Sub

        ''' <summary>
        ''' Opens a session over a new TCP connection: a SerialSession for ASRL resources, a
        ''' MessageBasedSession for the others. Throws when the carrier does not accept the connection.
        ''' </summary>
        Public Function Open(resourceName As String) As Session
            Dim kind As HardwareInterfaceType
            Dim board As Short
            Carrier.Parse(resourceName, kind, board)
            Dim host As String = Nothing
            Dim port As Integer
            Carrier.ResolveAddress(resourceName, host, port)
            Dim client = Carrier.TryConnect(host, port, Carrier.OpenTimeoutMs)
            If client Is Nothing Then
                Throw New System.IO.IOException("VI_ERROR_RSRC_NFOUND: Insufficient location information or the requested device or resource is not present in the system (" &
                                                resourceName & " carried by " & host & ":" & port.ToString() & ").")
            End If
            If kind = HardwareInterfaceType.Serial Then Return New SerialSession(resourceName, client)
            Return New MessageBasedSession(resourceName, client)
        End Function

        ''' <summary>
        ''' Turns a VISA regular expression into a .NET one matching the whole name, case-insensitive:
        ''' ? any one character, * zero or more and + one or more of what precedes, [list] and [^list]
        ''' character classes, (a|b) alternatives, \ quotes the next character; the rest is literal.
        ''' </summary>
        Friend Shared Function VisaExpression(expression As String) As Regex
            If expression Is Nothing Then Throw New ArgumentNullException("expression")
            Dim sb As New StringBuilder("^(?:")
            Dim i As Integer = 0
            While i < expression.Length
                Dim c As Char = expression(i)
                Select Case c
                    Case "?"c
                        sb.Append("."c)
                    Case "*"c, "+"c, "|"c, "("c, ")"c
                        sb.Append(c)
                    Case "\"c
                        If i + 1 < expression.Length Then
                            i += 1
                            sb.Append(Regex.Escape(expression(i).ToString()))
                        Else
                            sb.Append("\\")
                        End If
                    Case "["c
                        Dim close As Integer = expression.IndexOf("]"c, i + 1)
                        If close < 0 Then Throw New ArgumentException("Invalid expression: " & expression)
                        Dim body As String = expression.Substring(i + 1, close - i - 1)
                        Dim negate As Boolean = body.StartsWith("^")
                        If negate Then body = body.Substring(1)
                        sb.Append("["c)
                        If negate Then sb.Append("^"c)
                        For Each ch As Char In body
                            If ch = "\"c OrElse ch = "["c OrElse ch = "]"c OrElse ch = "^"c Then sb.Append("\"c)
                            sb.Append(ch)
                        Next
                        sb.Append("]"c)
                        i = close
                    Case Else
                        sb.Append(Regex.Escape(c.ToString()))
                End Select
                i += 1
            End While
            sb.Append(")$")
            Try
                Return New Regex(sb.ToString(), RegexOptions.IgnoreCase Or RegexOptions.CultureInvariant)
            Catch ex As ArgumentException
                Throw New ArgumentException("Invalid expression: " & expression, ex)
            End Try
        End Function

    End Class

End Namespace
