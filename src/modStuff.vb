' A set of unrelated helpers. They lay out ListView rows as a text table, copy files, make random
' letter strings, and clean file names. They also convert Point and Size to and from "x;y" text,
' total the size of the application's temp image folders under AppData, and append lines to a
' daily log file. The only state shared between calls is the Random used by RandomString.
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Environment
Imports System.IO

Module modStuff

    ''' <summary>
    ''' Lays out the first two subitems of each row as columns. Each column is padded to its longest
    ''' entry plus intColBuffer spaces, and strCol3 and CRLF are appended to every line. For
    ''' example, entries "ab" and "abcd" with a buffer of 3 give a width of 7, so "ab" gets 5
    ''' spaces. Every row needs at least two subitems, and an empty ListView returns "".
    ''' </summary>
    Function GetLV_FormatedData(ByVal lstView As ListView, Optional ByVal intColBuffer As Integer = 3, Optional ByVal strCol3 As String = "") As String
        Dim str As New Text.StringBuilder
        Dim str1 As New List(Of String)
        Dim str2 As New List(Of String)
        Dim col1Buffer As Integer = 0
        Dim col2Buffer As Integer = 0
        'What is the maximum length of the first and second colum?
        For Each lvitm As ListViewItem In lstView.Items
            If col1Buffer < (lvitm.SubItems(0).Text.Length + intColBuffer) Then
                col1Buffer = (lvitm.SubItems(0).Text.Length + intColBuffer)
            End If
            If col2Buffer < (lvitm.SubItems(1).Text.Length + intColBuffer) Then
                col2Buffer = (lvitm.SubItems(1).Text.Length + intColBuffer)
            End If
            str1.Add(lvitm.SubItems(0).Text)
            str2.Add(lvitm.SubItems(1).Text)
        Next

        'Pad all columns
        For i As Integer = 0 To (str1.Count - 1)
            Dim temp As New Text.StringBuilder
            Dim cntr As Integer = str1(i).Length
            temp.Append(str1(i))
            While cntr < col1Buffer
                temp.Append(" ")
                cntr += 1
            End While
            ' The second column is padded as well, so strCol3 always starts at the same position.
            cntr = str2(i).Length
            temp.Append(str2(i))
            While cntr < col2Buffer
                temp.Append(" ")
                cntr += 1
            End While
            str.Append((temp.ToString & strCol3 & vbCrLf))
        Next

        Return str.ToString
    End Function

    Sub CopyFile(ByVal strSource As String, ByVal strDest As String)
        ' FileMode.Open requires the source to exist, and FileMode.Create overwrites any existing
        ' destination.
        Using FS As New IO.FileStream(strSource, IO.FileMode.Open)
            Using FD As New IO.FileStream(strDest, IO.FileMode.Create)
                Dim index As Long
                ' Copies one byte at a time, for as many bytes as the source held when the loop
                ' started.
                For index = 0 To FS.Length - 1
                    FD.WriteByte(CByte(FS.ReadByte))
                Next
                FS.Close()
                FD.Close()
            End Using
        End Using
    End Sub

    ' One generator for every call: new ones made in the same clock tick give the same letters.
    Private random As New Random

    Function RandomString(ByVal size As Integer, ByVal lowerCase As Boolean) As String
        Dim builder As New StringBuilder
        Dim ch As Char
        Dim i As Integer = 0
        For i = 0 To size - 1
            ' 26 * NextDouble() + 65 lies in [65, 91), so the floor is 65 to 90, which is "A" to
            ' "Z". A size of 0 or less returns "".
            ch = Convert.ToChar(Convert.ToInt32(Math.Floor(26 * random.NextDouble() + 65)))
            builder.Append(ch)
        Next
        If (lowerCase) Then
            Return builder.ToString.ToLower
        End If
        Return builder.ToString
    End Function

    ''' <remarks>Entfernt alle unerlaubten Zeichen aus einem Dateinamen (([\\?:/*^"<>|]))</remarks>
    ''' <param name="sFilename">Der zu übergebende Dateiname</param>
    Function CleanStringForFilename(ByVal sFilename As String, Optional ByVal sChar As String = "") As String
        ' Each forbidden character is replaced by sChar, so the default "" deletes it. The doubled
        ' quote in the pattern is a literal quote character.
        Return Regex.Replace(sFilename, "[\\/:?*^""<>|]", sChar)
    End Function

    Function String2Location(ByVal strString As String) As Point
        ' Expects "x;y", so "120;45" gives Point(120, 45). Any parts after the second are ignored,
        ' and Location2String writes the same format back.
        Dim pPoint As New Point(CInt(strString.Split(";"c)(0)), CInt(strString.Split(";"c)(1)))
        Return pPoint
    End Function

    Function String2Size(ByVal strString As String) As Size
        Dim sSize As New Size(CInt(strString.Split(";"c)(0)), CInt(strString.Split(";"c)(1)))
        Return sSize
    End Function

    Function Size2String(ByVal sSize As Size) As String
        Dim strString As String = sSize.Width.ToString & ";" & sSize.Height.ToString
        Return strString
    End Function

    Function Location2String(ByVal pPoint As Point) As String
        Dim strString As String = pPoint.X.ToString & ";" & pPoint.Y.ToString
        Return strString
    End Function

    Function GetTempDataSize() As String
        ' Adds up files in the first three folder levels below the images folder. Files lying
        ' directly in that folder, or any deeper, are not counted.
        Dim myDir As String = IO.Path.Combine(GetFolderPath(SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\proj\temp\images\")
        Dim iSize As Long = 0

        If Directory.Exists(myDir) Then
            For Each strProjDir1 As String In Directory.GetDirectories(myDir)
                For Each strProjDir2 As String In Directory.GetDirectories(strProjDir1)
                    For Each strProjDir3 As String In Directory.GetDirectories(strProjDir2)
                        For Each sFile As String In Directory.GetFiles(strProjDir3)
                            Dim mySize As New FileInfo(sFile)
                            iSize += mySize.Length
                        Next
                    Next
                    For Each sFile As String In Directory.GetFiles(strProjDir2)
                        Dim mySize As New FileInfo(sFile)
                        iSize += mySize.Length
                    Next
                Next
                For Each sFile As String In Directory.GetFiles(strProjDir1)
                    Dim mySize As New FileInfo(sFile)
                    iSize += mySize.Length
                Next
            Next

            Const Kbyte As Integer = 1024
            Const Mbyte As Integer = Kbyte * Kbyte
            ' 1024^3 = 1073741824, which still fits in an Integer.
            Const Gbyte As Integer = Mbyte * Kbyte

            Select Case iSize
                Case 0 To Kbyte - 1
                    Return iSize & " Bytes"
                Case Kbyte To Mbyte - 1
                    ' For example, 1536 bytes gives 1.50 KB. The decimal separator follows the
                    ' current culture.
                    Return Format(iSize / Kbyte, "###0.00") & " KB"
                Case Mbyte To Gbyte - 1
                    Return Format(iSize / Mbyte, "###0.00") & " MB"
                Case Is >= Gbyte
                    Return Format(iSize / Gbyte, "###0.00") & " GB"
                Case Else
                    Return "0 bytes"
            End Select
        Else
            Return "0 bytes"
        End If
    End Function

    Sub LogToFile(ByVal Message As String, Optional ByVal LogFileName As String = "")
        ' Any name shorter than 5 characters, including the default "", falls back to a log file
        ' named by today's date under AppData.
        If LogFileName.Length < 5 Then
            LogFileName = IO.Path.Combine(GetFolderPath(SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\log\EventLog_" & Now.ToString("yyyy-MM-dd") & ".log")
        End If

        If Not IO.File.Exists(LogFileName) Then
            ' The folder is created only when the log file is not there yet; AppendText then
            ' creates the file itself.
            If Not IO.Directory.Exists(IO.Path.GetDirectoryName(LogFileName)) Then
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(LogFileName))
            End If
        End If

        Try
            Dim oWriter As IO.StreamWriter = IO.File.AppendText(LogFileName)
            ' Each line gets an "[HH:mm:ss]" time stamp. Write errors are shown in a message box
            ' instead of being thrown.
            oWriter.WriteLine("[" & Now.ToString("HH:mm:ss") & "] " & Message)
            oWriter.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Module
