''' <summary>
''' Plain data holders for a parsed table: a table keeps an object count and its object list, each
''' object keeps two ids, a modification count and its modifications, filled by clsW3A.read.
''' </summary>
Public Class clsW3tTable
    Public numberOfObjects As Integer
    Public objectDefinition As New List(Of clsW3tObject)
End Class

Public Class clsW3tObject
    Public originalObjectId As String
    Public newObjectId As String
    Public modificationsAmount As Integer
    Public modificationStruct As New List(Of clsW3tMod)
End Class

Public Class clsW3tMod
    Public modificationId As String
    Public variableType As clsW3T.varType
    Public variation As Integer
    Public dataPointer As Integer
    Public modificationValue As String
    Public modificationEndValue As Integer
End Class
