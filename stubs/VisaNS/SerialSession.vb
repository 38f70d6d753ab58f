' Stand-in for NationalInstruments.VisaNS.SerialSession: a serial (ASRL) instrument session whose
' bytes travel over TCP like every other session of the stand-in. The line settings are kept
' only as values.

Imports System.Net.Sockets

Namespace NationalInstruments.VisaNS

    Public Class SerialSession
        Inherits MessageBasedSession

        Friend Sub New(resourceName As String, client As TcpClient)
            MyBase.New(resourceName, client)
        End Sub

        Public Property BaudRate As Integer = 9600

        Public Property FlowControl As FlowControlTypes = FlowControlTypes.None

    End Class

End Namespace
