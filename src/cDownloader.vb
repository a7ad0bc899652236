Imports System
Imports System.IO
Imports System.Net
''' <summary>
''' Each URL in _DownloadFrom is saved to the path at the same index in _SaveAs. addLink adds to
''' both lists together, which keeps them in step. The download methods read the queue but never
''' clear it, so a second call fetches every link again.
''' </summary>
Public Class cDownloader
    Private _DownloadFrom As New List(Of String)
    Private _SaveAs As New List(Of String)

    Public Sub addLink(ByVal strUrl As String, ByVal strPath As String)
        _DownloadFrom.Add(strUrl)
        _SaveAs.Add(strPath)
    End Sub

    ''' <summary>
    ''' Downloads each queued link in turn with no progress display, overwriting each target file.
    ''' The first failure shows a message box, asks the application to exit and leaves the method,
    ''' so no later link is fetched.
    ''' </summary>
    Public Sub DownloadAll()
        Dim intCurrent As Integer = 0
        For Each strUrl As String In _DownloadFrom
            ' intCurrent follows the position in _DownloadFrom so that the matching save path is
            ' picked. This works because addLink grows both lists together.
            Dim strPath As String = _SaveAs.Item(intCurrent)
            Dim tmpInfo As New FileInfo(strPath)


            Dim SourceURL As String = strUrl

            Dim buffer(1024) As Byte
            Dim intBytesRead As Integer
            Dim dblTotalBytes As Double = 0
            Dim dblBytesRead As Double = 0

            Try

                Dim myHttpWebRequest As HttpWebRequest = WebRequest.Create(SourceURL)


                Using myHttpWebResponse As HttpWebResponse = myHttpWebRequest.GetResponse()


                    ' FileMode.Create truncates an existing file, so a shorter download leaves
                    ' none of the old file's bytes behind.
                    Using myProgressBarFileStream As New System.IO.FileStream(strPath, System.IO.FileMode.Create)


                        Dim myBinaryReader As New System.IO.BinaryReader(myHttpWebResponse.GetResponseStream)


                        Dim myBinaryWriter As New System.IO.BinaryWriter(myProgressBarFileStream)


                        Do
                            ' Read gives 0 only at the end of the response. The final write of 0
                            ' bytes changes nothing, and then the loop stops.
                            intBytesRead = myBinaryReader.Read(buffer, 0, 1024)
                            myBinaryWriter.Write(buffer, 0, intBytesRead)
                        Loop Until intBytesRead = 0


                        ' Closing the writer flushes the last bytes to disk before the Using
                        ' blocks dispose the stream and the response.
                        myBinaryWriter.Close()
                        myBinaryReader.Close()
                        myProgressBarFileStream.Close()
                    End Using
                End Using

            Catch ex As Exception
                MessageBox.Show("Error: " & vbNewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Application.Exit()
                ' The program is closing: no further file is fetched.
                Exit Sub
            End Try
            intCurrent += 1
        Next

    End Sub


    ''' <summary>
    ''' Works like the parameterless DownloadAll, but resets the bar for each file and updates the
    ''' bar and label after every chunk. The loop runs on the caller's thread, so Update and Refresh
    ''' force a repaint that would otherwise wait until the method returns.
    ''' </summary>
    Public Sub DownloadAll(ByVal lblStatus As Label, ByVal pbarDownload As ProgressBar)
        Dim intCurrent As Integer = 0
        For Each strUrl As String In _DownloadFrom
            Dim strPath As String = _SaveAs.Item(intCurrent)
            Dim tmpInfo As New FileInfo(strPath)


            Dim SourceURL As String = strUrl

            Dim buffer(1024) As Byte
            Dim intBytesRead As Integer
            Dim dblTotalBytes As Double = 0
            Dim dblBytesRead As Double = 0

            pbarDownload.Value = 0

            Try

                Dim myHttpWebRequest As HttpWebRequest = WebRequest.Create(SourceURL)


                Using myHttpWebResponse As HttpWebResponse = myHttpWebRequest.GetResponse()


                    ' A reply without a length (-1, as when it is chunked) lets the bar count up to its
                    ' largest value, and the total shows as 0 MB.
                    pbarDownload.Maximum = If(myHttpWebResponse.ContentLength < 0, Integer.MaxValue, Integer.Parse(myHttpWebResponse.ContentLength.ToString))


                    ' Gives the total size in MB rounded to two places. For example, a
                    ' ContentLength of 5,242,880 gives 5242880/1024/1024 = 5 MB. A length of -1 is
                    ' clamped to 0.
                    dblTotalBytes = Math.Round(Math.Max(myHttpWebResponse.ContentLength, 0) / 1024 / 1024, 2)


                    Using myProgressBarFileStream As New System.IO.FileStream(strPath, System.IO.FileMode.Create)


                        Dim myBinaryReader As New System.IO.BinaryReader(myHttpWebResponse.GetResponseStream)


                        Dim myBinaryWriter As New System.IO.BinaryWriter(myProgressBarFileStream)


                        Do
                            intBytesRead = myBinaryReader.Read(buffer, 0, 1024)
                            myBinaryWriter.Write(buffer, 0, intBytesRead)
                            ' Value adds up the bytes received for the current file only, so it
                            ' reaches Maximum when the reply states its length.
                            pbarDownload.Value += intBytesRead
                            pbarDownload.Update()
                            ' Turns the byte count into MB for the label. For example, a Value of
                            ' 1,572,864 shows as 1.5 MB.
                            dblBytesRead = Math.Round(pbarDownload.Value / 1024 / 1024, 2)
                            ' The file number is 1-based: the third of five links reads "Download
                            ' File 3 of 5".
                            lblStatus.Text = "Download File " & (intCurrent + 1).ToString & " of " & _DownloadFrom.Count.ToString & "... (" & dblBytesRead & " MB /" & dblTotalBytes & " MB)"
                            lblStatus.Refresh()
                        Loop Until intBytesRead = 0


                        myBinaryWriter.Close()
                        myBinaryReader.Close()
                        myProgressBarFileStream.Close()
                    End Using
                End Using


                ' Set after each file. The next file's first chunk overwrites it, so it only stays
                ' on screen after the last file.
                lblStatus.Text = "Finish..."
            Catch ex As Exception
                MessageBox.Show("Error: " & vbNewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Application.Exit()
                ' The program is closing: no further file is fetched.
                Exit Sub
            End Try
            intCurrent += 1
        Next

    End Sub
    ''' <summary>
    ''' Fetches a single URL straight to strPath, outside the queue and without progress. A failure
    ''' shows a message box and asks the application to exit.
    ''' </summary>
    Public Sub DownloadTempFile(ByVal strUrl As String, ByVal strPath As String)
        ' The old file is deleted first because OpenOrCreate below does not truncate. Without the
        ' delete, a longer earlier file would keep its bytes past the end of the new content.
        If File.Exists(strPath) Then File.Delete(strPath)

        Dim SourceURL As String = strUrl

        Dim buffer(1024) As Byte
        Dim intBytesRead As Integer
        Dim dblTotalBytes As Double = 0
        Dim dblBytesRead As Double = 0

        Try

            Dim myHttpWebRequest As HttpWebRequest = WebRequest.Create(SourceURL)


            Using myHttpWebResponse As HttpWebResponse = myHttpWebRequest.GetResponse()


                Using myProgressBarFileStream As New System.IO.FileStream(strPath, System.IO.FileMode.OpenOrCreate)


                    Dim myBinaryReader As New System.IO.BinaryReader(myHttpWebResponse.GetResponseStream)


                    Dim myBinaryWriter As New System.IO.BinaryWriter(myProgressBarFileStream)


                    Do
                        intBytesRead = myBinaryReader.Read(buffer, 0, 1024)
                        myBinaryWriter.Write(buffer, 0, intBytesRead)
                    Loop Until intBytesRead = 0


                    myBinaryWriter.Close()
                    myBinaryReader.Close()
                    myProgressBarFileStream.Close()
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show("Error: " & vbNewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Application.Exit()
        End Try

    End Sub
End Class
