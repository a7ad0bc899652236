Imports System.Text

''' <summary>
''' Makes small maps and game archives for the map tests: object files in the game's layout, a string
''' table, a BLP1 picture, packed by smpq with a 512-byte map header in front.
''' </summary>
Public Class MapBuilder
    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "wc3isd-map-" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Dir)
    End Sub

    ''' <summary>One object: original id, new id, then (mod id, value) pairs; a value is an Integer or a String.</summary>
    Public Shared Function Obj(ByVal orig As String, ByVal newId As String, ByVal ParamArray mods() As Object) As Object()
        Return New Object() {orig, newId, mods}
    End Function

    ''' <summary>An object file (w3t, w3u, or with levels w3a): version, the original table, the custom table.</summary>
    Public Sub Objects(ByVal name As String, ByVal withLevels As Boolean, ByVal original As Object(), ByVal custom As Object())
        Using w As New BinaryWriter(File.Create(Path.Combine(Dir, name)), Encoding.ASCII)
            w.Write(1)
            For Each table As Object() In {original, custom}
                w.Write(table.Length)
                For Each o As Object() In table
                    w.Write(Encoding.ASCII.GetBytes(CStr(o(0))))
                    w.Write(Encoding.ASCII.GetBytes(CStr(o(1))))
                    Dim mods() As Object = CType(o(2), Object())
                    w.Write(mods.Length \ 2)
                    For i As Integer = 0 To mods.Length - 1 Step 2
                        w.Write(Encoding.ASCII.GetBytes(CStr(mods(i))))
                        w.Write(If(TypeOf mods(i + 1) Is String, 3, 0))
                        If withLevels Then w.Write(0L)
                        If TypeOf mods(i + 1) Is String Then
                            w.Write(Encoding.ASCII.GetBytes(CStr(mods(i + 1)) & ChrW(0)))
                        Else
                            w.Write(CInt(mods(i + 1)))
                        End If
                        w.Write(0)
                    Next
                Next
            Next
        End Using
    End Sub

    Public Sub Strings(ByVal ParamArray texts() As String)
        Dim sb As New StringBuilder
        For i As Integer = 0 To texts.Length - 1
            sb.Append("STRING " & (i + 1) & vbCrLf & "{" & vbCrLf & texts(i) & vbCrLf & "}" & vbCrLf & vbCrLf)
        Next
        File.WriteAllText(Path.Combine(Dir, "war3map.wts"), sb.ToString, New UTF8Encoding(False))
    End Sub

    Public Sub Info(ByVal name As String, ByVal author As String)
        Using w As New BinaryWriter(File.Create(Path.Combine(Dir, "war3map.w3i")), Encoding.ASCII)
            w.Write(18) : w.Write(7) : w.Write(6052)
            For Each s As String In {name, author, "A test map", "1-2"}
                w.Write(Encoding.ASCII.GetBytes(s & ChrW(0)))
            Next
        End Using
    End Sub

    ''' <summary>A paletted BLP1 of w x h: pixel (x, y) gets palette entry (x + y) Mod 4, alpha 200 when withAlpha.</summary>
    Public Shared Function Blp(ByVal w As Integer, ByVal h As Integer, ByVal palette() As Color, ByVal withAlpha As Boolean) As Byte()
        Dim ms As New MemoryStream
        Dim bw As New BinaryWriter(ms)
        bw.Write(Encoding.ASCII.GetBytes("BLP1"))
        bw.Write(1) : bw.Write(If(withAlpha, 8, 0)) : bw.Write(w) : bw.Write(h) : bw.Write(If(withAlpha, 4, 5)) : bw.Write(0)
        Dim size As Integer = w * h * If(withAlpha, 2, 1)
        bw.Write(156 + 1024)
        For i As Integer = 1 To 15 : bw.Write(0) : Next
        bw.Write(size)
        For i As Integer = 1 To 15 : bw.Write(0) : Next
        For i As Integer = 0 To 255
            Dim c As Color = palette(i Mod palette.Length)
            bw.Write(New Byte() {c.B, c.G, c.R, 0})
        Next
        For y As Integer = 0 To h - 1
            For x As Integer = 0 To w - 1
                bw.Write(CByte((x + y) Mod palette.Length))
            Next
        Next
        If withAlpha Then bw.Write(Enumerable.Repeat(CByte(200), w * h).ToArray())
        Return ms.ToArray()
    End Function

    '''<summary>A JPEG-compressed BLP1 of one colour; the JPEG holds its channels in the order blue, green, red.</summary>
    Public Shared Function JpegBlp(ByVal w As Integer, ByVal h As Integer, ByVal c As Color) As Byte()
        Dim jpeg As New MemoryStream
        Using picture As New Bitmap(w, h)
            Using g As Graphics = Graphics.FromImage(picture)
                g.Clear(Color.FromArgb(c.B, c.G, c.R))
            End Using
            picture.Save(jpeg, Imaging.ImageFormat.Jpeg)
        End Using
        Dim ms As New MemoryStream
        Dim bw As New BinaryWriter(ms)
        bw.Write(Encoding.ASCII.GetBytes("BLP1"))
        bw.Write(0) : bw.Write(0) : bw.Write(w) : bw.Write(h) : bw.Write(5) : bw.Write(0)
        bw.Write(160)
        For i As Integer = 1 To 15 : bw.Write(0) : Next
        bw.Write(CInt(jpeg.Length))
        For i As Integer = 1 To 15 : bw.Write(0) : Next
        bw.Write(0)
        bw.Write(jpeg.ToArray())
        Return ms.ToArray()
    End Function

    Public Sub Add(ByVal name As String, ByVal data() As Byte)
        Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(Dir, name)))
        File.WriteAllBytes(Path.Combine(Dir, name), data)
    End Sub

    ''' <summary>Packs the named files of Dir into an archive with smpq; a map gets its 512-byte header in front.</summary>
    Public Function Pack(ByVal target As String, ByVal mapName As String, ByVal ParamArray names() As String) As String
        Dim mpq As String = Path.Combine(Dir, "packed.mpq")
        File.Delete(mpq)
        Dim args As String = "-c -q -M 1 """ & mpq & """ " & String.Join(" ", names.Select(Function(n) """" & n & """"))
        Using p As Process = Process.Start(New ProcessStartInfo("smpq", args) With {.WorkingDirectory = Dir, .UseShellExecute = False})
            p.WaitForExit()
            Assert.AreEqual(0, p.ExitCode, "smpq " & args)
        End Using
        Using output As FileStream = File.Create(target)
            If mapName IsNot Nothing Then
                Dim header(511) As Byte
                Dim bw As New BinaryWriter(New MemoryStream(header))
                bw.Write(Encoding.ASCII.GetBytes("HM3W")) : bw.Write(0)
                bw.Write(Encoding.ASCII.GetBytes(mapName & ChrW(0))) : bw.Write(0) : bw.Write(2)
                output.Write(header, 0, 512)
            End If
            Dim bytes() As Byte = File.ReadAllBytes(mpq)
            output.Write(bytes, 0, bytes.Length)
        End Using
        Return target
    End Function
End Class
