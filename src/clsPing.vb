Imports System.Net
Imports System.Net.NetworkInformation

''' <summary>
''' Pings a host by name. IpAddress is the address the name resolves to, "" when it can't be resolved.
''' </summary>
Public Class clsPing
    Public IpAddress As String = ""

    Public Function Ping(ByVal strHost As String, ByVal intTimeout As Integer, ByVal bolResolve As Boolean) As Boolean
        IpAddress = ""
        Try
            If bolResolve Then IpAddress = Dns.GetHostAddresses(strHost)(0).ToString
            Using objPing As New System.Net.NetworkInformation.Ping
                Dim objReply As PingReply = objPing.Send(strHost, intTimeout)
                If objReply.Status <> IPStatus.Success Then Return False
                IpAddress = objReply.Address.ToString
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
