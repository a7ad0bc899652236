Imports System.IO

''' <summary>
''' Reads a true-colour TGA (uncompressed or run-length encoded, 24 or 32 bit, either origin) into a Bitmap.
''' Nothing when there is no such file, as when the plugin could not convert the picture, or when it can't be read.
''' </summary>
Public Class clsTGA

    Public Function ConvertTga2Bmp(ByVal strPath As String) As Bitmap
        If Not File.Exists(strPath) Then Return Nothing
        Try
            Dim data() As Byte = File.ReadAllBytes(strPath)
            ' Width and height are 16-bit values at offsets 12 and 14; byte 16 holds bits per
            ' pixel, so 24 gives 3 bytes and 32 gives 4.
            Dim intWidth As Integer = BitConverter.ToUInt16(data, 12)
            Dim intHeight As Integer = BitConverter.ToUInt16(data, 14)
            Dim intBytes As Integer = data(16) \ 8
            ' Bit 0x20 of the descriptor byte marks rows stored top down; otherwise the first
            ' stored row becomes the bottom row.
            Dim bolTopDown As Boolean = (data(17) And &H20) <> 0
            Dim bolRLE As Boolean = data(2) = 10
            If (data(2) <> 2 And Not bolRLE) Or (intBytes <> 3 And intBytes <> 4) Then Return Nothing

            Dim pixels(intWidth * intHeight * intBytes - 1) As Byte
            ' Pixel data starts after the 18-byte header and the ID field, whose length is byte 0.
            Dim intPos As Integer = 18 + data(0)
            If bolRLE Then
                Dim intOut As Integer = 0
                While intOut < pixels.Length
                    ' The low seven bits give the count minus one, and the high bit marks a repeat
                    ' packet: 0x83 copies the one following pixel four times, while 0x03 copies
                    ' four literal pixels.
                    Dim intCount As Integer = (data(intPos) And &H7F) + 1
                    Dim bolPacket As Boolean = (data(intPos) And &H80) <> 0
                    intPos += 1
                    For i As Integer = 0 To intCount - 1
                        Array.Copy(data, intPos, pixels, intOut, intBytes)
                        intOut += intBytes
                        If Not bolPacket Then intPos += intBytes
                    Next
                    If bolPacket Then intPos += intBytes
                End While
            Else
                Array.Copy(data, intPos, pixels, 0, pixels.Length)
            End If

            Dim bmp As New Bitmap(intWidth, intHeight, Imaging.PixelFormat.Format32bppArgb)
            For y As Integer = 0 To intHeight - 1
                For x As Integer = 0 To intWidth - 1
                    Dim p As Integer = (y * intWidth + x) * intBytes
                    Dim a As Integer = If(intBytes = 4, pixels(p + 3), 255)
                    ' Pixels are stored blue, green, red, then alpha, so the bytes are reversed
                    ' into FromArgb.
                    bmp.SetPixel(x, If(bolTopDown, y, intHeight - 1 - y), Color.FromArgb(a, pixels(p + 2), pixels(p + 1), pixels(p)))
                Next
            Next
            Return bmp
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Class
