' Stand-in for the BLPconv plugin: converts a BLP1 texture (JPEG-compressed or paletted, with or
' without alpha) into an uncompressed 32-bit TGA beside it, with the extension "TGA".
Imports System.Drawing
Imports System.IO

Module Program

    Function Main(ByVal args() As String) As Integer
        Try
            Dim source As String = args(0).Trim(""""c)
            Dim data() As Byte = File.ReadAllBytes(source)
            If data.Length < 156 OrElse System.Text.Encoding.ASCII.GetString(data, 0, 4) <> "BLP1" Then Throw New InvalidDataException("not a BLP1 texture")
            Dim compression As Integer = BitConverter.ToInt32(data, 4)
            Dim alphaBits As Integer = BitConverter.ToInt32(data, 8)
            Dim width As Integer = BitConverter.ToInt32(data, 12)
            Dim height As Integer = BitConverter.ToInt32(data, 16)
            Dim offset As Integer = BitConverter.ToInt32(data, 28)
            Dim size As Integer = BitConverter.ToInt32(data, 92)
            Dim bgra(width * height * 4 - 1) As Byte
            If compression = 0 Then
                ' The shared JPEG header follows the BLP header; the first mipmap's data completes it.
                Dim headerSize As Integer = BitConverter.ToInt32(data, 156)
                Dim jpeg As New MemoryStream
                jpeg.Write(data, 160, headerSize)
                jpeg.Write(data, offset, size)
                jpeg.Position = 0
                Using picture As New Bitmap(jpeg)
                    For y As Integer = 0 To height - 1
                        For x As Integer = 0 To width - 1
                            ' The JPEG holds the channels in BGR order.
                            Dim c As Color = picture.GetPixel(x, y)
                            Dim p As Integer = (y * width + x) * 4
                            bgra(p) = c.R : bgra(p + 1) = c.G : bgra(p + 2) = c.B
                            bgra(p + 3) = If(alphaBits = 0, CByte(255), c.A)
                        Next
                    Next
                End Using
            ElseIf compression = 1 Then
                For i As Integer = 0 To width * height - 1
                    Array.Copy(data, 156 + data(offset + i) * 4, bgra, i * 4, 3)
                    bgra(i * 4 + 3) = If(alphaBits = 0, CByte(255), data(offset + width * height + i))
                Next
            Else
                Throw New InvalidDataException("unknown compression " & compression)
            End If
            Dim header(17) As Byte
            header(2) = 2
            BitConverter.GetBytes(CUShort(width)).CopyTo(header, 12)
            BitConverter.GetBytes(CUShort(height)).CopyTo(header, 14)
            header(16) = 32
            header(17) = &H28
            Using tga As New FileStream(Path.ChangeExtension(source, "TGA"), FileMode.Create)
                tga.Write(header, 0, header.Length)
                tga.Write(bgra, 0, bgra.Length)
            End Using
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine("BLPconv: cannot convert " & String.Join(" ", args) & ": " & ex.Message)
            Return 1
        End Try
    End Function
End Module
