' Holds a table of object definitions in plain classes: a table has a count and its objects, and
' each object has its ids, a count and its modifications.
Imports MpqLib
Public Class clsW3aTable
    Public numberOfObjects As Integer

    Public objectDefinition As New List(Of clsW3aObject)
End Class
Public Class clsW3aObject
    Public originalObjectId As String
    Public newObjectId As String
    Public modificationsAmount As Integer

    Public modificationStruct As New List(Of clsW3aMod)
End Class
Public Class clsW3aMod
    Public modificationId As String
    Public variableType As clsW3T.varType
    Public variation As Integer
    Public dataPointer As Integer
    Public modificationValue As String
    Public modificationEndValue As Integer

End Class
