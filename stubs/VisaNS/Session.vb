' Stand-in for NationalInstruments.VisaNS.Session: the base of every session the stand-in's
' ResourceManager.Open returns. It owns the session's one TCP connection.

Imports System.Net.Sockets

Namespace NationalInstruments.VisaNS

    Public MustInherit Class Session
        Implements IDisposable

        Private ReadOnly m_resourceName As String
        Private m_client As TcpClient
        Private m_timeout As Integer = 2000

        Friend Sub New(resourceName As String, client As TcpClient)
            m_resourceName = resourceName
            m_client = client
            ApplyTimeout()
        End Sub

        ''' <summary>I/O timeout in milliseconds (0 = fail at once when no data is there, negative = wait forever).</summary>
        Public Property Timeout As Integer
            Get
                Return m_timeout
            End Get
            Set(value As Integer)
                m_timeout = value
                ApplyTimeout()
            End Set
        End Property

        ''' <summary>Closes the session's TCP connection.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Dim client As TcpClient = m_client
            m_client = Nothing
            If client IsNot Nothing Then client.Close()
        End Sub

        Friend ReadOnly Property ResourceName As String
            Get
                Return m_resourceName
            End Get
        End Property

        ''' <summary>The connected socket; throws once the session is disposed.</summary>
        Friend ReadOnly Property Socket As Socket
            Get
                If m_client Is Nothing Then Throw New ObjectDisposedException(Me.GetType().Name, "The session to " & m_resourceName & " is closed.")
                Return m_client.Client
            End Get
        End Property

        Private Sub ApplyTimeout()
            If m_client Is Nothing Then Return
            ' Writes give up after the same time as reads (0 means no limit for a socket).
            m_client.Client.SendTimeout = If(m_timeout > 0, m_timeout, 0)
        End Sub

    End Class

End Namespace
