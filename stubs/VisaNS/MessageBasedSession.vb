' Stand-in for NationalInstruments.VisaNS.MessageBasedSession: writes text to and reads replies
' from an instrument over the session's TCP connection.
'
' Writes send the text's characters as bytes (ISO-8859-1, so ASCII is sent unchanged). A read
' ends after the termination character: a line feed (10), which marks the end of a message on
' this carrier, or the TerminationCharacter when TerminationCharacterEnabled is set. A read that
' does not end within Timeout throws a TimeoutException, as VISA throws on VI_ERROR_TMO.

Imports System.Diagnostics
Imports System.Net.Sockets
Imports System.Text

Namespace NationalInstruments.VisaNS

    Public Class MessageBasedSession
        Inherits Session

        Private Const EndOfMessage As Byte = 10
        Private Shared ReadOnly s_encoding As Encoding = Encoding.GetEncoding(28591)

        ' Bytes received but not yet handed to a read.
        Private ReadOnly m_pending(4095) As Byte
        Private m_pendingStart As Integer
        Private m_pendingEnd As Integer

        Friend Sub New(resourceName As String, client As TcpClient)
            MyBase.New(resourceName, client)
        End Sub

        Public Property TerminationCharacter As Byte = EndOfMessage

        Public Property TerminationCharacterEnabled As Boolean

        ''' <summary>Kept as a setting: on this carrier every write is a whole message.</summary>
        Public Property SendEndEnabled As Boolean = True

        ''' <summary>Kept as a setting.</summary>
        Public Property IOProtocol As IOProtocol = IOProtocol.Normal

        ''' <summary>Sends the text as given.</summary>
        Public Sub Write(buffer As String)
            If buffer Is Nothing Then Throw New ArgumentNullException("buffer")
            Dim bytes As Byte() = s_encoding.GetBytes(buffer)
            Dim sock As Socket = Me.Socket
            Dim sent As Integer = 0
            Try
                While sent < bytes.Length
                    sent += sock.Send(bytes, sent, bytes.Length - sent, SocketFlags.None)
                End While
            Catch ex As SocketException When ex.SocketErrorCode = SocketError.TimedOut
                Throw New TimeoutException("VI_ERROR_TMO: Timeout expired before operation completed (write to " & ResourceName & ").", ex)
            Catch ex As SocketException
                Throw ConnectionLost()
            End Try
        End Sub

        ''' <summary>Writes the query, then returns the reply text including its line feed.</summary>
        Public Function Query(buffer As String) As String
            Write(buffer)
            Return s_encoding.GetString(ReadMessage())
        End Function

        ''' <summary>Reads one reply as bytes, including its termination character.</summary>
        Public Function ReadByteArray() As Byte()
            Return ReadMessage()
        End Function

        ''' <summary>Discards all input received and not yet read.</summary>
        Public Sub Clear()
            m_pendingStart = 0
            m_pendingEnd = 0
            Dim sock As Socket = Me.Socket
            Dim scratch(4095) As Byte
            While sock.Available > 0
                If sock.Receive(scratch, 0, Math.Min(scratch.Length, sock.Available), SocketFlags.None) = 0 Then Exit While
            End While
        End Sub

        Private Function ReadMessage() As Byte()
            Dim sock As Socket = Me.Socket
            Dim message As New List(Of Byte)
            Dim limit As Integer = Timeout
            Dim clock As Stopwatch = Stopwatch.StartNew()
            Do
                While m_pendingStart < m_pendingEnd
                    Dim b As Byte = m_pending(m_pendingStart)
                    m_pendingStart += 1
                    message.Add(b)
                    If b = EndOfMessage OrElse (TerminationCharacterEnabled AndAlso b = TerminationCharacter) Then
                        Return message.ToArray()
                    End If
                End While

                ' Wait for more input in slices of at most half a second until the timeout is spent.
                Dim slice As Integer = 500
                If limit >= 0 Then
                    Dim left As Long = limit - clock.ElapsedMilliseconds
                    If left <= 0 AndAlso limit > 0 Then ThrowTimeout()
                    slice = CInt(Math.Max(0L, Math.Min(left, 500L)))
                End If
                If sock.Poll(slice * 1000, SelectMode.SelectRead) Then
                    Dim count As Integer = 0
                    Try
                        count = sock.Receive(m_pending, 0, m_pending.Length, SocketFlags.None)
                    Catch ex As SocketException
                    End Try
                    ' A closed or reset connection both end the session.
                    If count = 0 Then Throw ConnectionLost()
                    m_pendingStart = 0
                    m_pendingEnd = count
                ElseIf limit = 0 Then
                    ThrowTimeout()
                End If
            Loop
        End Function

        Private Function ConnectionLost() As Exception
            Return New System.IO.IOException("VI_ERROR_CONN_LOST: The connection for the given session has been lost (" & ResourceName & ").")
        End Function

        Private Sub ThrowTimeout()
            Throw New TimeoutException("VI_ERROR_TMO: Timeout expired before operation completed (read from " & ResourceName & ").")
        End Sub

    End Class

End Namespace
