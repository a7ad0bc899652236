' Reads hardware identifiers through WMI: the MAC address of an IP-enabled network adapter, a
' processor ID, and the baseboard serial number, which is fetched in two ways. Each function keeps
' only the first value it finds and returns an empty string when WMI lists no instance.
Imports System.Management

Module modUniqueIDs

    Public Function getMacAddress() As String
        Dim mc As ManagementClass = New ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim moc As ManagementObjectCollection = mc.GetInstances()
        Dim mac As String = String.Empty
        For Each mo As ManagementObject In moc
            ' Because And does not short-circuit, IPEnabled is read for every adapter, but only
            ' the first enabled one in enumeration order sets mac.
            If mac = String.Empty And CBool(mo.Properties("IPEnabled").Value) = True Then
                mac = mo.Properties("MacAddress").Value.ToString()
            End If
        Next
        Return mac
    End Function

    Public Function getCPUID() As String
        Dim mc As ManagementClass = New ManagementClass("Win32_Processor")
        Dim moc As ManagementObjectCollection = mc.GetInstances()
        Dim procId As String = String.Empty
        For Each mo As ManagementObject In moc
            ' Only the first processor WMI lists supplies the ID.
            If procId = String.Empty Then
                procId = mo.Properties("ProcessorId").Value.ToString()
            End If
        Next
        Return procId
    End Function

    Public Function getMotherboardID() As String
        Dim mc As ManagementClass = New ManagementClass("Win32_BaseBoard")
        Dim moc As ManagementObjectCollection = mc.GetInstances()
        Dim boardId As String = String.Empty
        For Each mo As ManagementObject In moc
            If boardId = String.Empty Then
                boardId = mo.Properties("SerialNumber").Value.ToString()
            End If
        Next
        Return boardId
    End Function

    Public Function GetMotherboardSerialNumber() As String
        ' Asks WMI for the SerialNumber column alone and returns the first row's value. The result
        ' is the same as getMotherboardID, but it comes from a query instead of listing whole
        ' instances.
        Dim mos As New ManagementObjectSearcher("SELECT SerialNumber FROM Win32_BaseBoard")
        For Each queryObj As ManagementObject In mos.Get()
            Return queryObj.Properties("SerialNumber").Value.ToString()
        Next
        Return String.Empty
    End Function
End Module
