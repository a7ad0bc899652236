' Reads object-modification data from a binary stream into two clsW3tTable instances: first the
' table of edited original objects, then the table of custom objects. Each table starts with an
' Int32 object count. Each object then has two four-character ids, an Int32 modification count and
' that many modifications. A modification is a four-character id, an Int32 type code, a value
' whose size depends on that code, and a trailing Int32. Every read advances the shared reader, so
' the reads must follow the stream layout exactly and the two tables must be read back to back.
Imports System.Text
Imports System.IO
Public Class clsW3T
#Region "ENUMS"
    ''' <summary>
    ''' Members take the default values 0 to 3 in order, and the Int32 type code from the stream is
    ''' compared against them: 0 integer, 1 real, 2 unreal, 3 string.
    ''' </summary>
    Enum varType
        varInteger
        varReal
        varUnreal
        varString
    End Enum
#End Region

    ''' <summary>
    ''' Filled by readW3T from the first block of the stream; GetOriginalDataTable hands out this
    ''' same instance.
    ''' </summary>
    Public _OriginalDataTable As New clsW3tTable
    Public _CustomDataTable As New clsW3tTable
    Public _ObjectDefinition(2) As List(Of clsW3tObject)
    Public _ModificationStruct(2) As List(Of clsW3tMod)
    ''' <summary>
    ''' Set by the constructor or by readW3T; readW3T replaces it with its own argument before
    ''' reading.
    ''' </summary>
    Public _br As System.IO.BinaryReader

    'DEFAULT CONSTRUCTOR
    Public Sub New()
 
    End Sub

    'CONSTRUCTOR ACCORDING TO PARAMETER
    Public Sub New(ByRef br As System.IO.BinaryReader)
        _br = br
    End Sub

    Public Function GetOriginalDataTable() As clsW3tTable
        Return _OriginalDataTable
    End Function
    ''' <summary>
    ''' Returns the field itself, so a caller's changes to the table are seen by this object too.
    ''' </summary>
    Public Function GetCustomDataTable() As clsW3tTable
        Return _CustomDataTable
    End Function

#Region "W3T"
    ''' <summary>
    ''' Read data from .w3t file
    ''' </summary>
    Public Sub readW3T(ByRef br As System.IO.BinaryReader)
        ' All reads below advance this reader's position, so the stream must be positioned at the
        ' original-object count on entry.
        _br = br

        Dim tmpObject As New clsW3tObject
        Dim tmpModification As New clsW3tMod

        ' A count of zero or less skips the whole block after a message box, and reading goes
        ' straight on to the custom count.
        _OriginalDataTable.numberOfObjects = _br.ReadInt32
        If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "number of original (edited) objects: " & _OriginalDataTable.numberOfObjects)
        If _OriginalDataTable.numberOfObjects > 0 Then
            For i As Integer = 0 To _OriginalDataTable.numberOfObjects - 1
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "new clsw3t object")
                ' A fresh instance per iteration is needed because the list keeps the reference;
                ' reusing one object would make every entry the same object.
                tmpObject = New clsW3tObject
                'get clsW3tObject obj information
                tmpObject.originalObjectId = New String(_br.ReadChars(4))
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "originalObjectID: " & tmpObject.originalObjectId)
                tmpObject.newObjectId = New String(_br.ReadChars(4))
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "newObjectID: " & tmpObject.newObjectId)
                ' With a count of 0 the loop below does not run, and the object is added with no
                ' modifications.
                tmpObject.modificationsAmount = _br.ReadInt32
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "numberOfMods: " & tmpObject.modificationsAmount)
                'read all mods for this obj
                For j As Integer = 0 To tmpObject.modificationsAmount - 1
                    'add modification to obj
                    tmpModification = New clsW3tMod
                    'generate mod struct for obj
                    With tmpModification
                        .modificationId = New String(_br.ReadChars(4))
                        ' The type code decides the value's size: four bytes for integer, real and
                        ' unreal, or a variable length for a string.
                        .variableType = _br.ReadInt32
                    End With
                    ' A code outside 0 to 3 matches no case here, so no value is read and the next
                    ' four bytes become modificationEndValue.
                    Select Case tmpModification.variableType
                        Case varType.varInteger
                            tmpModification.modificationValue = _br.ReadInt32.ToString
                        Case varType.varReal
                            ' Singles are stored as text through ToString, which formats with the
                            ' current culture, so 1.5 may be stored as "1,5".
                            tmpModification.modificationValue = _br.ReadSingle.ToString
                        Case varType.varUnreal
                            tmpModification.modificationValue = _br.ReadSingle.ToString
                        Case varType.varString
                            Dim sb As New StringBuilder
                            Dim chrWhile As Char = _br.ReadChar
                            ' Characters are read up to a null, which is consumed but not stored;
                            ' a null as the first character gives an empty string, and reaching
                            ' the end of the stream first makes ReadChar throw.
                            Do While chrWhile <> ChrW(0)
                                sb.Append(chrWhile)
                                chrWhile = _br.ReadChar
                            Loop

                            tmpModification.modificationValue = sb.ToString
                    End Select
                    ' Each modification ends with an Int32 whatever its type, and reading it
                    ' leaves the reader at the start of the next modification.
                    tmpModification.modificationEndValue = _br.ReadInt32
                    ' A failed Add is only logged in debug mode; the modification's bytes are
                    ' already consumed, so the following reads stay aligned.
                    Try
                        tmpObject.modificationStruct.Add(tmpModification)
                    Catch ex As Exception
                        If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "==>###ERROR: " & ex.Message)
                    End Try
                Next

                Try
                    ' The object is added only after all its modifications are read, so it enters
                    ' the table complete.
                    _OriginalDataTable.objectDefinition.Add(tmpObject)
                Catch ex As Exception
                    If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "==>###Add object to custom data table")
                End Try
            Next
        Else
            ' Only informs the user; the custom block is still read afterwards.
            MsgBox("No edited original objects found!")
        End If

        ' This count directly follows the last byte of the original block, so it is valid only
        ' once that block has been fully consumed.
        _CustomDataTable.numberOfObjects = _br.ReadInt32
        If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "number of custom objects: " & _CustomDataTable.numberOfObjects)
        If _CustomDataTable.numberOfObjects > 0 Then
            'read data from world editor table
            'default wc3 data table, include if there was any changes
            For i As Integer = 0 To _CustomDataTable.numberOfObjects - 1
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "new clsw3t object")
                ' Reassigned for the same reason as in the original block: each list entry must be
                ' its own object.
                tmpObject = New clsW3tObject
                'get clsW3tObject obj information
                tmpObject.originalObjectId = New String(_br.ReadChars(4))
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "originalObjectID: " & tmpObject.originalObjectId)
                tmpObject.newObjectId = New String(_br.ReadChars(4))
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "newObjectID: " & tmpObject.newObjectId)
                ' Bounds the inner loop below, which reads exactly this many modifications.
                tmpObject.modificationsAmount = _br.ReadInt32
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "numberOfMods: " & tmpObject.modificationsAmount)
                'read all mods for this obj
                For j As Integer = 0 To tmpObject.modificationsAmount - 1
                    'add modification to obj
                    tmpModification = New clsW3tMod
                    'generate mod struct for obj
                    With tmpModification
                        .modificationId = New String(_br.ReadChars(4))
                        .variableType = _br.ReadInt32
                    End With
                    ' Same type dispatch as the original block, except for the fallback case
                    ' below.
                    Select Case tmpModification.variableType
                        Case varType.varInteger
                            tmpModification.modificationValue = _br.ReadInt32.ToString
                        Case varType.varReal
                            tmpModification.modificationValue = _br.ReadSingle.ToString
                        Case varType.varUnreal
                            tmpModification.modificationValue = _br.ReadSingle.ToString
                        ' Unlike the original-table block, any code other than 0, 1 or 2 is read
                        ' here as a null-terminated string.
                        Case Else
                            'string
                            Dim sb As New StringBuilder
                            Dim chrWhile As Char = _br.ReadChar
                            Do While chrWhile <> ChrW(0)
                                sb.Append(chrWhile)
                                chrWhile = _br.ReadChar
                            Loop

                            tmpModification.modificationValue = sb.ToString
                    End Select
                    ' Read for every type so that the next modification id starts at the correct
                    ' position.
                    tmpModification.modificationEndValue = _br.ReadInt32
                    Try
                        tmpObject.modificationStruct.Add(tmpModification)
                    Catch ex As Exception
                        If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "==>###Adding mod to objModStruct")
                        ' Failures in this block also show a message box, while the original-table
                        ' block only logs them.
                        MsgBox(ex.Message)
                    End Try
                Next

                Try
                    ' Objects keep the order in which they appear in the stream.
                    _CustomDataTable.objectDefinition.Add(tmpObject)
                Catch ex As Exception
                    MsgBox(ex.Message)
                    If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "==>###Add object to custom data table")
                End Try
            Next
        Else
            ' Shown when the custom count is zero or less; nothing further is read.
            MsgBox("No custom objects found!")
        End If


    End Sub
#End Region

End Class

''' <summary>
''' Follows the same layout and reading steps as clsW3T, with the reading method named read; type
''' codes are compared against clsW3T.varType.
''' </summary>
Public Class clsW3U
#Region "ENUMS"
    ''' <summary>
    ''' Has the same values 0 to 3 as clsW3T.varType, which read uses in its comparisons.
    ''' </summary>
    Enum varType
        varInteger
        varReal
        varUnreal
        varString
    End Enum
#End Region

    ''' <summary>
    ''' Filled by read from the first block of the stream, and then the custom table below from the
    ''' second.
    ''' </summary>
    Public _OriginalDataTable As New clsW3tTable
    Public _CustomDataTable As New clsW3tTable
    Public _ObjectDefinition(2) As List(Of clsW3tObject)
    Public _ModificationStruct(2) As List(Of clsW3tMod)
    ''' <summary>
    ''' Replaced by read with its argument before any read.
    ''' </summary>
    Public _br As System.IO.BinaryReader

    'DEFAULT CONSTRUCTOR
    Public Sub New()

    End Sub

    'CONSTRUCTOR ACCORDING TO PARAMETER
    Public Sub New(ByRef br As System.IO.BinaryReader)
        _br = br
    End Sub

    ''' <summary>
    ''' Returns the field itself, not a copy.
    ''' </summary>
    Public Function GetOriginalDataTable() As clsW3tTable
        Return _OriginalDataTable
    End Function
    Public Function GetCustomDataTable() As clsW3tTable
        Return _CustomDataTable
    End Function

#Region "W3U"
    ''' <summary>
    ''' Read data from .w3u file
    ''' </summary>
    Public Sub read(ByRef br As System.IO.BinaryReader)
        ' The reader must be positioned at the original-object count; every read below advances
        ' it.
        _br = br

        Dim tmpObject As New clsW3tObject
        Dim tmpModification As New clsW3tMod

        ' With zero or fewer objects, the loop is skipped after a message box.
        _OriginalDataTable.numberOfObjects = _br.ReadInt32
        If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "number of original (edited) objects: " & _OriginalDataTable.numberOfObjects)
        If _OriginalDataTable.numberOfObjects > 0 Then
            For i As Integer = 0 To _OriginalDataTable.numberOfObjects - 1
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "new clsw3t object")
                ' A new instance per object keeps the list entries distinct.
                tmpObject = New clsW3tObject
                'get clsW3tObject obj information
                tmpObject.originalObjectId = New String(_br.ReadChars(4))
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "originalObjectID: " & tmpObject.originalObjectId)
                tmpObject.newObjectId = New String(_br.ReadChars(4))
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "newObjectID: " & tmpObject.newObjectId)
                ' Sets how many modifications the inner loop reads for this object.
                tmpObject.modificationsAmount = _br.ReadInt32
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "numberOfMods: " & tmpObject.modificationsAmount)
                'read all mods for this obj
                For j As Integer = 0 To tmpObject.modificationsAmount - 1
                    'add modification to obj
                    tmpModification = New clsW3tMod
                    'generate mod struct for obj
                    With tmpModification
                        .modificationId = New String(_br.ReadChars(4))
                        .variableType = _br.ReadInt32
                    End With
                    ' A code outside 0 to 3 reads no value, so the next four bytes are taken as
                    ' modificationEndValue.
                    Select Case tmpModification.variableType
                        Case clsW3T.varType.varInteger
                            tmpModification.modificationValue = _br.ReadInt32.ToString
                        Case clsW3T.varType.varReal
                            ' Culture-dependent formatting applies, as in clsW3T.
                            tmpModification.modificationValue = _br.ReadSingle.ToString
                        Case clsW3T.varType.varUnreal
                            tmpModification.modificationValue = _br.ReadSingle.ToString
                        Case clsW3T.varType.varString
                            Dim sb As New StringBuilder
                            Dim chrWhile As Char = _br.ReadChar
                            ' Reads up to and including the null terminator; the terminator is not
                            ' kept in the value.
                            Do While chrWhile <> ChrW(0)
                                sb.Append(chrWhile)
                                chrWhile = _br.ReadChar
                            Loop

                            tmpModification.modificationValue = sb.ToString
                    End Select
                    ' Every modification ends with this Int32, whatever its type.
                    tmpModification.modificationEndValue = _br.ReadInt32
                    Try
                        ' Errors from Add are logged only when debug mode is on.
                        tmpObject.modificationStruct.Add(tmpModification)
                    Catch ex As Exception
                        If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "==>###ERROR: " & ex.Message)
                    End Try
                Next

                Try
                    _OriginalDataTable.objectDefinition.Add(tmpObject)
                Catch ex As Exception
                    If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "==>###Add object to custom data table")
                End Try
            Next
        Else
            MsgBox("No edited original objects found!")
        End If

        ' Read right after the last original object's final modification.
        _CustomDataTable.numberOfObjects = _br.ReadInt32
        If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "number of custom objects: " & _CustomDataTable.numberOfObjects)
        If _CustomDataTable.numberOfObjects > 0 Then
            For i As Integer = 0 To _CustomDataTable.numberOfObjects - 1
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "new clsw3t object")
                ' Reassigned per object so each list entry is a separate instance.
                tmpObject = New clsW3tObject
                'get clsW3tObject obj information
                tmpObject.originalObjectId = New String(_br.ReadChars(4))
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "originalObjectID: " & tmpObject.originalObjectId)
                tmpObject.newObjectId = New String(_br.ReadChars(4))
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "newObjectID: " & tmpObject.newObjectId)
                tmpObject.modificationsAmount = _br.ReadInt32
                If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "numberOfMods: " & tmpObject.modificationsAmount)
                'read all mods for this obj
                For j As Integer = 0 To tmpObject.modificationsAmount - 1
                    'add modification to obj
                    tmpModification = New clsW3tMod
                    'generate mod struct for obj
                    With tmpModification
                        .modificationId = New String(_br.ReadChars(4))
                        .variableType = _br.ReadInt32
                    End With
                    Select Case tmpModification.variableType
                        Case clsW3T.varType.varInteger
                            tmpModification.modificationValue = _br.ReadInt32.ToString
                        Case clsW3T.varType.varReal
                            tmpModification.modificationValue = _br.ReadSingle.ToString
                        Case clsW3T.varType.varUnreal
                            tmpModification.modificationValue = _br.ReadSingle.ToString
                        ' Here any code other than 0, 1 or 2 falls back to a string read.
                        Case Else
                            'string
                            Dim sb As New StringBuilder
                            Dim chrWhile As Char = _br.ReadChar
                            Do While chrWhile <> ChrW(0)
                                sb.Append(chrWhile)
                                chrWhile = _br.ReadChar
                            Loop

                            tmpModification.modificationValue = sb.ToString
                    End Select
                    ' Keeps the reader aligned for the next modification id.
                    tmpModification.modificationEndValue = _br.ReadInt32
                    Try
                        tmpObject.modificationStruct.Add(tmpModification)
                    Catch ex As Exception
                        If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "==>###Adding mod to objModStruct")
                        ' Failures here also show a message box.
                        MsgBox(ex.Message)
                    End Try
                Next

                Try
                    ' Objects are appended in stream order.
                    _CustomDataTable.objectDefinition.Add(tmpObject)
                Catch ex As Exception
                    MsgBox(ex.Message)
                    If frmMainWindow.bolDebug = True Then frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "==>###Add object to custom data table")
                End Try
            Next
        Else
            ' Shown when the custom count is zero or less; the method then returns without further
            ' reads.
            MsgBox("No custom objects found!")
        End If


    End Sub
#End Region

End Class
