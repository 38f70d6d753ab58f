' Pulls 800x600 colour frames from a TCP server on port 5701 and hands each one to the caller as a
' Bitmap. The caller registers both delegates, sets ipString, then runs readBMP, which loops
' forever, and sets connectFlag to start fetching. Each pass opens a new connection, sends the
' text command, reads 1,440,000 bytes (800*600*3) and converts them to pixels. The state delegate
' reports each connect attempt, and a failed connect clears connectFlag so the loop idles until
' the caller sets it again.
Imports System.Text
Imports System.Threading
Imports System.Net.Sockets
Imports System.Drawing

Public Delegate Sub ImageUpdateDelegate(ByVal bmp As Bitmap)
Public Delegate Sub ImageStateDelegate(ByVal state As Boolean)

Public Class ImageReadClass

    Private imageUpdateCallBack As ImageUpdateDelegate
    Private imageStateCallBack As ImageStateDelegate
    Public ipString As String = "192.168.1.1"
    ''' <summary>
    ''' connectStateFlag holds the result of the last connect attempt, while connectFlag is the
    ''' caller's request to fetch.
    ''' </summary>
    Public connectStateFlag As Boolean = False
    Public connectFlag As Boolean = False

    Public Sub registerUpdateDelegate(ByVal callBack As ImageUpdateDelegate)
        imageUpdateCallBack = callBack
    End Sub

    Public Sub registerStateDelegate(ByVal callBack As ImageStateDelegate)
        imageStateCallBack = callBack
    End Sub

    Public Sub readBMP()

        ' The bitmap is allocated once and overwritten on each frame, so every update callback
        ' receives the same instance.
        Dim bmppic As Bitmap = New Bitmap(800, 600)
        Dim d As Color
        Dim picByte() As Byte
        Dim cmdByte As Byte() = System.Text.Encoding.Default.GetBytes("image")

        Do
            If connectFlag = True Then
                Dim Client As New TcpClient
                Client.ReceiveTimeout = 3000
                Client.SendTimeout = 3000
                Dim flag As Boolean = True

                Try
                    Client.Connect(ipString, 5701)
                    connectStateFlag = True
                    ' Both delegates are called without checks, so they must be registered before
                    ' connectFlag is set.
                    imageStateCallBack(connectStateFlag)
                Catch ex As Exception
                    Client.Close()
                    connectFlag = False
                    connectStateFlag = False
                    imageStateCallBack(connectStateFlag)
                End Try

                If connectStateFlag = True Then

                    Console.WriteLine("-----> Read Image")
                    Try

                        Dim count As UInt32 = 0
                        Dim readNum As UInt32 = 0
                        Dim sampleLen As UInt32 = 512
                        Dim tcpNS As NetworkStream = Client.GetStream
                        tcpNS.Write(cmdByte, 0, cmdByte.Length)
                        ReDim picByte(1440000)

                        ' A zero-byte read means the server closed early, so the frame is marked
                        ' incomplete and is not drawn.
                        While (count < 1440000)
                            readNum = tcpNS.Read(picByte, count, sampleLen)
                            count += readNum
                            If readNum <= 0 Then
                                flag = False
                                Exit While
                            End If
                            ' Shrinks the last request so reading stops at the frame size. At
                            ' count 1,439,800 only 200 bytes are requested.
                            If (count + sampleLen > 1440000) Then
                                sampleLen = 1440000 - count
                            End If
                        End While

                        tcpNS.Close()
                        tcpNS.Dispose()

                        If flag = True Then
                            Dim j As Integer = 0
                            Dim k As Integer = 0
                            For j = 0 To 599
                                For k = 0 To 799
                                    ' Pixels are stored row by row, three bytes each with red
                                    ' first. FromOle expects 0x00BBGGRR, so byte +2 goes in the
                                    ' high position. For k=2, j=1 the bytes start at 1*2400+2*3 =
                                    ' 2406.
                                    d = ColorTranslator.FromOle(picByte(j * 800 * 3 + k * 3 + 2) * 65536 Or picByte(j * 800 * 3 + k * 3 + 1) * 256 Or picByte(j * 800 * 3 + k * 3))
                                    bmppic.SetPixel(k, j, d)
                                Next
                            Next
                            imageUpdateCallBack(bmppic)
                            System.Windows.Forms.Application.DoEvents()
                        End If

                    Catch ex As Exception
                    End Try
                    ' Any exception during reading or conversion is dropped here. While
                    ' connectFlag stays true, the next pass reconnects at once.
                    Client.Close()
                End If

            Else
                ' Checks connectFlag once per second while idle.
                Thread.Sleep(1000)
            End If
        Loop

    End Sub

End Class
