' Polls a device over TCP port 8889 and turns each reply into an 800x600 bitmap. Callers register
' an update callback and a state callback, set ipString, then run readBMP, which loops forever.
' While connectFlag is set, each pass opens a new connection, sends the "image" request and reads
' 1,440,000 bytes of 3-byte pixels. It then hands the bitmap to the update callback and reports
' connection changes to the state callback.
Imports System.Net.Sockets
Imports System.Drawing
Imports System.Text

Public Delegate Sub Image930UpdateDelegate(ByVal bmp As Bitmap)
Public Delegate Sub Image930StateDelegate(ByVal state As Boolean)

Public Class ImageRead930Class
    Private imageUpdateCallBack As Image930UpdateDelegate
    Private imageStateCallBack As Image930StateDelegate
    Public ipString As String = "192.168.1.1"

    Public connectStateFlag As Boolean = False
    Public connectFlag As Boolean = False


    Public Sub registerUpdateDelegate(ByVal callBack As Image930UpdateDelegate)
        imageUpdateCallBack = callBack
    End Sub

    Public Sub registerStateDelegate(ByVal callBack As Image930StateDelegate)
        imageStateCallBack = callBack
    End Sub

    Public Sub readBMP()
        Dim imageBit As New Bitmap(800, 600)
        Dim imageDataArray() As Byte
        Dim realColor As Color
        Dim readArray() As Byte = System.Text.Encoding.Default.GetBytes("image")

        ' This loop has no exit, so the call to readBMP never returns.
        Do 'total loop

            If connectFlag Then 'start connect
                Dim client930Image As New TcpClient
                client930Image.ReceiveTimeout = 3000
                client930Image.SendTimeout = 3000
                Dim imageOkFlag As Boolean = True

                Try
                    Console.WriteLine("-----> connect")
                    client930Image.Connect(ipString, 8889)
                    connectStateFlag = True
                    imageStateCallBack(connectStateFlag)

                Catch ex As Exception
                    client930Image.Close()
                    ' The state callback fires only when the connection goes from up to down, so
                    ' repeated failed connects report nothing new.
                    If connectStateFlag Then
                        connectStateFlag = False
                        imageStateCallBack(connectStateFlag)
                    End If
                End Try
                If connectStateFlag Then 'start to read image
                    Console.WriteLine("-----> Read Image")
                    Try
                        Dim reallen As UInt32 = 0
                        Dim totalDataLen As UInt32 = 0
                        Dim readLen As UInt32 = 512 'read buffersize

                        Dim clientNs As NetworkStream = client930Image.GetStream()
                        clientNs.Write(readArray, 0, readArray.Length) 'write a read "image" request


                        ReDim imageDataArray(1440000) ' 800*600*3
                        ' Read may return fewer bytes than asked for, so the loop runs until the
                        ' running total reaches the full frame size.
                        Do While totalDataLen < 1440000
                            reallen = clientNs.Read(imageDataArray, totalDataLen, readLen)
                            totalDataLen += reallen
                            If reallen <= 0 Then 'the socket is broken, can't read anything
                                imageOkFlag = False
                                Exit Do
                            End If
                            ' This shrinks the last request so the frame is not overrun: if
                            ' 1,439,744 bytes are already in, 1,439,744 + 512 > 1,440,000, so only
                            ' 256 bytes are requested.
                            If totalDataLen + readLen > 1440000 Then
                                readLen = 1440000 - totalDataLen
                            End If


                        Loop
                        clientNs.Close()
                        clientNs.Dispose()

                        If imageOkFlag Then 'read image data done:
                            For lineNum As Integer = 0 To 599
                                For colNum As Integer = 0 To 799
                                    realColor = System.Drawing.ColorTranslator.FromOle(imageDataArray((lineNum * 800 * 3) + (colNum * 3) + 2) * 65536 Or imageDataArray((lineNum * 800 * 3) + (colNum * 3) + 1) * 256 Or imageDataArray((lineNum * 800 * 3) + (colNum * 3)))

                                    imageBit.SetPixel(colNum, lineNum, realColor)

                                Next
                            Next


                            ' Every frame is drawn into the same Bitmap object, so the callback
                            ' receives one instance that the next frame overwrites.
                            imageUpdateCallBack(imageBit)
                            Application.DoEvents()

                        End If

                    Catch ex As Exception

                    End Try
                    client930Image.Close()

                End If
            Else
                ' While connectFlag is off, the flag is rechecked once a second.
                Threading.Thread.Sleep(1000)

            End If


        Loop

    End Sub

End Class
