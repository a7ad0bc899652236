' Sends a form-encoded POST body to a URL and returns the server's whole reply, read as text.
Imports System.Net
Imports System.Text
Imports System.IO

Module modHTTP
    Function WebrequestPost(ByVal sendwhat As String, ByVal sendwhere As String) As String
        Dim request As HttpWebRequest = CType(WebRequest.Create(sendwhere), HttpWebRequest)
        request.Method = "POST"
        ' Encoding.Default is the system's default code page. ContentLength must be the byte
        ' count, not the character count.
        Dim byteArray() As Byte = Encoding.Default.GetBytes(sendwhat)
        request.ContentType = "application/x-www-form-urlencoded"
        request.ContentLength = byteArray.Length
        Dim dataStream As Stream = request.GetRequestStream()
        dataStream.Write(byteArray, 0, byteArray.Length)
        dataStream.Close()
        ' GetResponse throws a WebException for error status codes, so those reach the caller as
        ' exceptions.
        Dim response As WebResponse = request.GetResponse()
        dataStream = response.GetResponseStream()
        Dim reader As New StreamReader(dataStream)
        Dim responseFromServer As String = reader.ReadToEnd()
        reader.Close()
        dataStream.Close()
        response.Close()
        Return responseFromServer
    End Function
End Module
