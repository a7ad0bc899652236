' Stand-in for WMI (System.Management): answers Win32_NetworkAdapterConfiguration, Win32_Processor and Win32_BaseBoard from this machine's /sys and /proc.
Imports System.Collections.Generic
Imports System.IO

Namespace System.Management

    Public Class PropertyData
        Public Value As Object
    End Class

    Public Class ManagementObject
        Public ReadOnly Properties As New Dictionary(Of String, PropertyData)

        Friend Sub New(ByVal ParamArray pairs() As String)
            For i As Integer = 0 To pairs.Length - 1 Step 2
                Properties(pairs(i)) = New PropertyData With {.Value = pairs(i + 1)}
            Next
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementClass
        Private ReadOnly _path As String

        Public Sub New(ByVal path As String)
            _path = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Dim result As New ManagementObjectCollection
            Select Case _path
                Case "Win32_NetworkAdapterConfiguration"
                    For Each dir As String In Directory.GetDirectories("/sys/class/net")
                        If Path.GetFileName(dir) = "lo" Then Continue For
                        Dim adapter As New ManagementObject("MacAddress", ReadSys(Path.Combine(dir, "address")).ToUpperInvariant())
                        adapter.Properties("IPEnabled") = New PropertyData With {.Value = (ReadSys(Path.Combine(dir, "operstate")) = "up")}
                        result.Add(adapter)
                    Next
                Case "Win32_Processor"
                    result.Add(New ManagementObject("ProcessorId", ProcessorId()))
                Case "Win32_BaseBoard"
                    result.Add(New ManagementObject("SerialNumber", ReadSys("/sys/class/dmi/id/board_serial")))
            End Select
            Return result
        End Function

        Private Shared Function ReadSys(ByVal file As String) As String
            Try
                Return IO.File.ReadAllText(file).Trim()
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ' The processor signature (CPUID leaf 1, EAX) made from the family, model and stepping in /proc/cpuinfo.
        Private Shared Function ProcessorId() As String
            Dim info As New Dictionary(Of String, Integer)
            For Each line As String In ReadSys("/proc/cpuinfo").Split(ControlChars.Lf)
                Dim parts() As String = line.Split(":"c)
                Dim key As String = parts(0).Trim()
                Dim value As Integer
                If parts.Length = 2 AndAlso Not info.ContainsKey(key) AndAlso Integer.TryParse(parts(1).Trim(), value) Then info(key) = value
            Next
            If Not (info.ContainsKey("cpu family") AndAlso info.ContainsKey("model") AndAlso info.ContainsKey("stepping")) Then Return ""
            Dim family As Integer = info("cpu family"), model As Integer = info("model")
            Dim signature As Integer = info("stepping") Or ((model And 15) << 4) Or (Math.Min(family, 15) << 8) Or ((model >> 4) << 16) Or (Math.Max(family - 15, 0) << 20)
            ' This stub returns only eight hex digits, the CPUID leaf 1 signature built from
            ' /proc/cpuinfo. WMI's ProcessorId has sixteen hex digits, with the feature flags
            ' before the signature.
            Return signature.ToString("X8")
        End Function
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly _class As ManagementClass

        Public Sub New(ByVal query As String)
            Dim words() As String = query.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            ' This stub uses only the word after FROM and ignores any WHERE clause. WMI instead
            ' returns only the instances that match the condition.
            _class = New ManagementClass(words(Array.FindIndex(words, Function(w) w.ToUpperInvariant() = "FROM") + 1))
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Return _class.GetInstances()
        End Function
    End Class

End Namespace
