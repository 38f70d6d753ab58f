' Small working replacement for the AVIclass library's AviWriter: writes a real, uncompressed AVI
' (RIFF 'AVI ', one 'vids' stream with handler 'DIB ', 24-bit BGR frames stored bottom-up with rows
' padded to 4 bytes, and an idx1 index). The frame size is taken from the first frame.

Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace AVIclass

    Public Class AviWriter

        ' Everything before the first frame chunk has a fixed length, so it is written last, at Close,
        ' when the frame count and size are known:
        ' RIFF(12) + LIST hdrl(12) + avih(8+56) + LIST strl(12) + strh(8+56) + strf(8+40) + LIST movi(12).
        Private Const HeaderLength As Integer = 224
        ' Position of the 'movi' four-character code; idx1 offsets count from it.
        Private Const MoviFourCCPosition As Long = HeaderLength - 4
        Private Const AVIF_HASINDEX As Integer = &H10
        Private Const AVIIF_KEYFRAME As Integer = &H10

        Private m_file As FileStream
        Private m_out As BinaryWriter
        Private m_frameRate As Integer
        Private m_width As Integer
        Private m_height As Integer
        Private m_rowBytes As Integer
        Private m_row As Byte()
        Private ReadOnly m_offsets As New List(Of Integer)

        ''' <summary>Creates (or overwrites) the file; frames will play at frameRate per second.</summary>
        Public Sub OpenAVI(fileName As String, frameRate As Integer)
            If frameRate <= 0 Then Throw New ArgumentOutOfRangeException("frameRate", "The frame rate must be positive.")
            If m_file IsNot Nothing Then Close()
            m_file = New FileStream(fileName, FileMode.Create, FileAccess.Write)
            m_out = New BinaryWriter(m_file, Encoding.ASCII)
            m_frameRate = frameRate
            m_width = 0
            m_height = 0
            m_rowBytes = 0
            m_offsets.Clear()
            m_out.Write(New Byte(HeaderLength - 1) {})
        End Sub

        ''' <summary>Appends one frame; every frame must have the first frame's size.</summary>
        Public Sub AddFrame(bmp As Bitmap)
            If m_file Is Nothing Then Throw New InvalidOperationException("OpenAVI must be called before AddFrame.")
            If bmp Is Nothing Then Throw New ArgumentNullException("bmp")
            If m_offsets.Count = 0 Then
                m_width = bmp.Width
                m_height = bmp.Height
                m_rowBytes = (m_width * 3 + 3) And Not 3
                m_row = New Byte(m_rowBytes - 1) {}
            ElseIf bmp.Width <> m_width OrElse bmp.Height <> m_height Then
                Throw New ArgumentException(String.Format("The frame is {0}x{1}; the video is {2}x{3}.",
                                                          bmp.Width, bmp.Height, m_width, m_height), "bmp")
            End If

            m_offsets.Add(CInt(m_file.Position - MoviFourCCPosition))
            WriteFourCC("00db")
            m_out.Write(FrameBytes())
            Dim data As BitmapData = bmp.LockBits(New Rectangle(0, 0, m_width, m_height), ImageLockMode.ReadOnly,
                                                  PixelFormat.Format24bppRgb)
            Try
                ' A DIB with positive height is stored bottom row first.
                For y As Integer = m_height - 1 To 0 Step -1
                    Dim source As New IntPtr(data.Scan0.ToInt64() + CLng(y) * data.Stride)
                    Marshal.Copy(source, m_row, 0, m_width * 3)
                    m_out.Write(m_row)
                Next
            Finally
                bmp.UnlockBits(data)
            End Try
        End Sub

        ''' <summary>Writes the index and headers and closes the file.</summary>
        Public Sub Close()
            If m_file Is Nothing Then Return
            Try
                Dim moviEnd As Long = m_file.Position
                WriteFourCC("idx1")
                m_out.Write(m_offsets.Count * 16)
                For Each offset As Integer In m_offsets
                    WriteFourCC("00db")
                    m_out.Write(AVIIF_KEYFRAME)
                    m_out.Write(offset)
                    m_out.Write(FrameBytes())
                Next
                Dim fileEnd As Long = m_file.Position
                m_file.Position = 0
                WriteHeaders(CInt(fileEnd - 8), CInt(moviEnd - MoviFourCCPosition))
            Finally
                m_out.Close()
                m_file = Nothing
                m_out = Nothing
            End Try
        End Sub

        Private Function FrameBytes() As Integer
            Return m_rowBytes * m_height
        End Function

        Private Sub WriteHeaders(riffSize As Integer, moviSize As Integer)
            Dim frames As Integer = m_offsets.Count
            WriteFourCC("RIFF") : m_out.Write(riffSize) : WriteFourCC("AVI ")

            WriteFourCC("LIST") : m_out.Write(4 + 64 + 12 + 64 + 48) : WriteFourCC("hdrl")
            WriteFourCC("avih") : m_out.Write(56)
            m_out.Write(CInt(1000000 \ m_frameRate))            ' microseconds per frame
            m_out.Write(CInt(Math.Min(CLng(FrameBytes()) * m_frameRate, Integer.MaxValue))) ' max bytes per second
            m_out.Write(0)                                       ' padding granularity
            m_out.Write(AVIF_HASINDEX)                           ' flags
            m_out.Write(frames)                                  ' total frames
            m_out.Write(0)                                       ' initial frames
            m_out.Write(1)                                       ' streams
            m_out.Write(FrameBytes() + 8)                        ' suggested buffer size
            m_out.Write(m_width)
            m_out.Write(m_height)
            m_out.Write(New Byte(15) {})                         ' reserved

            WriteFourCC("LIST") : m_out.Write(4 + 64 + 48) : WriteFourCC("strl")
            WriteFourCC("strh") : m_out.Write(56)
            WriteFourCC("vids")
            WriteFourCC("DIB ")
            m_out.Write(0)                                       ' flags
            m_out.Write(0S)                                      ' priority
            m_out.Write(0S)                                      ' language
            m_out.Write(0)                                       ' initial frames
            m_out.Write(1)                                       ' scale
            m_out.Write(m_frameRate)                             ' rate: rate / scale = frames per second
            m_out.Write(0)                                       ' start
            m_out.Write(frames)                                  ' length in frames
            m_out.Write(FrameBytes())                            ' suggested buffer size
            m_out.Write(-1)                                      ' quality: default
            m_out.Write(0)                                       ' sample size: varies per chunk
            m_out.Write(0S) : m_out.Write(0S)                    ' frame rectangle left, top
            m_out.Write(CShort(m_width)) : m_out.Write(CShort(m_height))

            WriteFourCC("strf") : m_out.Write(40)               ' BITMAPINFOHEADER
            m_out.Write(40)
            m_out.Write(m_width)
            m_out.Write(m_height)                                ' positive: bottom-up rows
            m_out.Write(1S)                                      ' planes
            m_out.Write(24S)                                     ' bits per pixel
            m_out.Write(0)                                       ' BI_RGB, uncompressed
            m_out.Write(FrameBytes())
            m_out.Write(0) : m_out.Write(0)                      ' pixels per metre
            m_out.Write(0) : m_out.Write(0)                      ' colours used, important

            WriteFourCC("LIST") : m_out.Write(moviSize) : WriteFourCC("movi")
            If m_file.Position <> HeaderLength Then Throw New InvalidOperationException("AVI header length mismatch.")
        End Sub

        Private Sub WriteFourCC(code As String)
            m_out.Write(Encoding.ASCII.GetBytes(code))
        End Sub

    End Class

End Namespace
