' Part of the stand-in for NationalInstruments.VisaNS: decides which TCP address carries a VISA
' resource, reads the stand-in's settings, and parses resource names.
'
' Settings (environment variables):
'   VISA_STUB_HOST       host that carries every resource except TCPIP SOCKET ones (default 127.0.0.1)
'   VISA_STUB_PORT       its TCP port (default 5025)
'   VISA_STUB_RESOURCES  semicolon-separated resources FindResources may list
'                        (default one of each kind, see DefaultResources)

Imports System.Net.Sockets

Namespace NationalInstruments.VisaNS

    Friend NotInheritable Class Carrier

        Friend Const DefaultHost As String = "127.0.0.1"
        Friend Const DefaultPort As Integer = 5025
        Friend Const DefaultResources As String =
            "ASRL1::INSTR;TCPIP0::127.0.0.1::inst0::INSTR;USB0::0x0B5B::0xFFF9::SN0001::INSTR;GPIB0::18::INSTR"

        ' Connect timeouts in milliseconds: short when FindResources probes, longer when opening.
        Friend Const ProbeTimeoutMs As Integer = 500
        Friend Const OpenTimeoutMs As Integer = 5000

        Private Sub New()
        End Sub

        Private Shared Function Setting(name As String, fallback As String) As String
            Dim value As String = Environment.GetEnvironmentVariable(name)
            If String.IsNullOrWhiteSpace(value) Then Return fallback
            Return value.Trim()
        End Function

        Friend Shared Function CandidateResources() As String()
            Dim list As String = Setting("VISA_STUB_RESOURCES", DefaultResources)
            Dim result As New List(Of String)
            For Each part As String In list.Split(";"c)
                If part.Trim().Length > 0 Then result.Add(part.Trim())
            Next
            Return result.ToArray()
        End Function

        ''' <summary>Host and port that carry the resource.</summary>
        Friend Shared Sub ResolveAddress(resourceName As String, ByRef host As String, ByRef port As Integer)
            Dim parts As String() = Split(resourceName)
            If parts.Length = 4 AndAlso parts(0).StartsWith("TCPIP", StringComparison.OrdinalIgnoreCase) _
               AndAlso String.Equals(parts(3), "SOCKET", StringComparison.OrdinalIgnoreCase) Then
                host = parts(1)
                If Not Integer.TryParse(parts(2), port) OrElse port <= 0 OrElse port > 65535 Then
                    Throw New ArgumentException("Invalid resource name (bad port): " & resourceName)
                End If
                Return
            End If
            host = Setting("VISA_STUB_HOST", DefaultHost)
            Dim portText As String = Setting("VISA_STUB_PORT", DefaultPort.ToString())
            If Not Integer.TryParse(portText, port) OrElse port <= 0 OrElse port > 65535 Then
                Throw New InvalidOperationException("VISA_STUB_PORT is not a valid port: " & portText)
            End If
        End Sub

        ''' <summary>Opens a TCP connection, or returns Nothing when it is not accepted in time.</summary>
        Friend Shared Function TryConnect(host As String, port As Integer, timeoutMs As Integer) As TcpClient
            Dim client As New TcpClient()
            Try
                Dim pending As IAsyncResult = client.BeginConnect(host, port, Nothing, Nothing)
                If pending.AsyncWaitHandle.WaitOne(timeoutMs) Then
                    client.EndConnect(pending)
                    If client.Connected Then
                        client.NoDelay = True
                        Return client
                    End If
                End If
            Catch ex As SocketException
            End Try
            client.Close()
            Return Nothing
        End Function

        ''' <summary>Splits a resource name at its "::" separators.</summary>
        Friend Shared Function Split(resourceName As String) As String()
            If resourceName Is Nothing Then Throw New ArgumentNullException("resourceName")
            Return resourceName.Trim().Split(New String() {"::"}, StringSplitOptions.None)
        End Function

        ''' <summary>Interface type and board number from the first part of a resource name.</summary>
        Friend Shared Sub Parse(resourceName As String, ByRef interfaceType As HardwareInterfaceType,
                                ByRef boardNumber As Short)
            Dim head As String = Split(resourceName)(0).ToUpperInvariant()
            ' Longer prefixes first: GPIB-VXI before GPIB.
            Dim prefixes As String() = {"GPIB-VXI", "GPIB", "VXI", "ASRL", "PXI", "TCPIP", "USB"}
            Dim kinds As HardwareInterfaceType() = {HardwareInterfaceType.GpibVxi, HardwareInterfaceType.Gpib,
                HardwareInterfaceType.Vxi, HardwareInterfaceType.Serial, HardwareInterfaceType.Pxi,
                HardwareInterfaceType.Tcpip, HardwareInterfaceType.Usb}
            For i As Integer = 0 To prefixes.Length - 1
                If head.StartsWith(prefixes(i), StringComparison.Ordinal) Then
                    Dim digits As String = head.Substring(prefixes(i).Length)
                    Dim number As Short = 0
                    If digits.Length > 0 AndAlso Not Short.TryParse(digits, Globalization.NumberStyles.None,
                                                                     Globalization.CultureInfo.InvariantCulture, number) Then
                        Exit For
                    End If
                    interfaceType = kinds(i)
                    boardNumber = number
                    Return
                End If
            Next
            Throw New ArgumentException("Invalid resource name: " & resourceName)
        End Sub

    End Class

End Namespace
