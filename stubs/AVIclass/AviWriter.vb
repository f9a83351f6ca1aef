' Stand-in for the AVIclass library: AviWriter writes an uncompressed 24-bit RIFF AVI file
' (one video stream of DIB frames with an idx1 index). Only the members MineVia calls.
Imports System.Drawing.Imaging

Namespace AVIclass

    Public Class AviWriter

        Private Writer As BinaryWriter
        Private FrameRate As Integer
        Private Width As Integer
        Private Height As Integer
        Private FrameSize As Integer
        Private MoviStart As Long
        Private ReadOnly FrameOffsets As New List(Of Integer)

        Public Sub OpenAVI(ByVal fileName As String, ByVal frameRate As Integer)
            Writer = New BinaryWriter(File.Create(fileName))
            Me.FrameRate = frameRate
        End Sub

        ''' <summary>Appends the bitmap as one frame; the first frame fixes the size of all.</summary>
        Public Sub AddFrame(ByVal bmp As Bitmap)
            If FrameOffsets.Count = 0 Then
                Width = bmp.Width
                Height = bmp.Height
                FrameSize = ((Width * 3 + 3) \ 4) * 4 * Height
                WriteHeaders()
            End If
            Dim data As BitmapData = bmp.LockBits(New Rectangle(0, 0, Width, Height), ImageLockMode.ReadOnly, PixelFormat.Format24bppRgb)
            Dim row(((Width * 3 + 3) \ 4) * 4 - 1) As Byte
            FrameOffsets.Add(CInt(Writer.BaseStream.Position - MoviStart))
            WriteFourCC("00db")
            Writer.Write(FrameSize)
            ' DIB rows are stored bottom-up.
            For y As Integer = Height - 1 To 0 Step -1
                Runtime.InteropServices.Marshal.Copy(IntPtr.Add(data.Scan0, y * data.Stride), row, 0, Width * 3)
                Writer.Write(row)
            Next
            bmp.UnlockBits(data)
        End Sub

        ''' <summary>Writes the index, fills in the sizes and frame count, and closes the file.</summary>
        Public Sub Close()
            If FrameOffsets.Count > 0 Then
                Dim moviEnd As Long = Writer.BaseStream.Position
                WriteFourCC("idx1")
                Writer.Write(FrameOffsets.Count * 16)
                For Each offset As Integer In FrameOffsets
                    WriteFourCC("00db")
                    Writer.Write(&H10)
                    Writer.Write(offset)
                    Writer.Write(FrameSize)
                Next
                Dim fileEnd As Long = Writer.BaseStream.Position
                Patch(4, CInt(fileEnd - 8))
                Patch(48, FrameOffsets.Count)
                Patch(140, FrameOffsets.Count)
                Patch(MoviStart - 4, CInt(moviEnd - MoviStart))
            End If
            Writer.Close()
        End Sub

        Private Sub WriteHeaders()
            WriteFourCC("RIFF") : Writer.Write(0) : WriteFourCC("AVI ")
            WriteFourCC("LIST") : Writer.Write(4 + 64 + 12 + 64 + 48) : WriteFourCC("hdrl")
            WriteFourCC("avih") : Writer.Write(56)
            Writer.Write(1000000 \ Math.Max(1, FrameRate))
            Writer.Write(FrameSize * FrameRate)
            Writer.Write(0)
            Writer.Write(&H10)
            Writer.Write(0) ' total frames, offset 48
            Writer.Write(0)
            Writer.Write(1)
            Writer.Write(FrameSize + 8)
            Writer.Write(Width)
            Writer.Write(Height)
            Writer.Write(New Byte(15) {})
            WriteFourCC("LIST") : Writer.Write(4 + 64 + 48) : WriteFourCC("strl")
            WriteFourCC("strh") : Writer.Write(56)
            WriteFourCC("vids") : WriteFourCC("DIB ")
            Writer.Write(0)
            Writer.Write(0)
            Writer.Write(0)
            Writer.Write(1)
            Writer.Write(FrameRate)
            Writer.Write(0)
            Writer.Write(0) ' length in frames, offset 140
            Writer.Write(FrameSize + 8)
            Writer.Write(-1)
            Writer.Write(0)
            Writer.Write(0S) : Writer.Write(0S) : Writer.Write(CShort(Width)) : Writer.Write(CShort(Height))
            WriteFourCC("strf") : Writer.Write(40)
            Writer.Write(40)
            Writer.Write(Width)
            Writer.Write(Height)
            Writer.Write(1S)
            Writer.Write(24S)
            Writer.Write(0)
            Writer.Write(FrameSize)
            Writer.Write(New Byte(15) {})
            WriteFourCC("LIST") : Writer.Write(0)
            MoviStart = Writer.BaseStream.Position
            WriteFourCC("movi")
        End Sub

        Private Sub Patch(ByVal position As Long, ByVal value As Integer)
            Writer.BaseStream.Position = position
            Writer.Write(value)
        End Sub

        Private Sub WriteFourCC(ByVal code As String)
            Writer.Write(Text.Encoding.ASCII.GetBytes(code))
        End Sub
    End Class

End Namespace
