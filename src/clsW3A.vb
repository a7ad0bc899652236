Option Strict On 'no automatic convert to different type
Imports System.IO

''' <summary>
''' Holds the two object tables of an ability file. read fills them in file order: edited standard
''' objects first, then custom objects.
''' </summary>
Public Class clsW3A
    Public _OriginalDataTable As New clsW3tTable
    Public _CustomDataTable As New clsW3tTable

    Public _ObjectDefinition(2) As List(Of clsW3tObject)
    Public _ModificationStruct(2) As List(Of clsW3tMod)

    Public _br As BinaryReader


    Public Enum varType As Integer
        varInteger = 0
        varReal = 1
        varUnreal = 2
        varString = 3
    End Enum

    Public Sub New()

    End Sub

    ''' <summary>
    ''' The reader is only stored here; nothing is parsed until read is called.
    ''' </summary>
    Public Sub New(ByRef br As BinaryReader)
        _br = br
    End Sub

    ''' <summary>
    ''' Returns the last "anam" value found, prefixed "Found1: " for an edited standard object or
    ''' "Found2: " for a custom one. A custom match wins because that table is searched second. With
    ''' no match the result is the id in parentheses, for example "(a000)".
    ''' </summary>
    Public Function GetSkillName(ByVal strSkillID As String) As String


        ' Stored ids are lowercased before comparing, so the argument must be lowercased too.
        ' Surrounding spaces would never match a four-character id.
        strSkillID = Trim(strSkillID).ToLower

        'with this function, you can get the DISPLAYED skill name
        Dim strTemp As String = "(" & strSkillID & ")"
        ' Standard objects are matched by their original id; custom objects below are matched by
        ' their new id.
        For Each a As clsW3tObject In _OriginalDataTable.objectDefinition
            If a.originalObjectId.ToLower = strSkillID Then
                'We found the reference!
                For Each b As clsW3tMod In a.modificationStruct
                    ' The modification id is compared as is, so only the lowercase form matches.
                    If b.modificationId = "anam" Then
                        strTemp = "Found1: " & b.modificationValue
                    End If
                Next
            End If
        Next

        For Each a As clsW3tObject In _CustomDataTable.objectDefinition
            If a.newObjectId.ToLower = strSkillID Then
                'We found the reference!
                For Each b As clsW3tMod In a.modificationStruct
                    If b.modificationId = "anam" Then
                        strTemp = "Found2: " & b.modificationValue
                    End If
                Next
            End If
        Next

        Return strTemp
    End Function

    Public Function GetOriginalDataTable() As clsW3tTable
        Return Me._OriginalDataTable
    End Function

    Public Function GetCustomDataTable() As clsW3tTable
        Return Me._CustomDataTable
    End Function

    ''' <summary>
    ''' The stream is sequential, so every field must be read in exactly this order: a count, then
    ''' for each object two four-character ids and a modification count, then for each modification
    ''' an id, a type, a variation, a data pointer, the value and an end value. Objects are appended
    ''' to the existing lists, so a second call adds to the tables instead of replacing them.
    ''' </summary>
    Public Sub read(ByRef br As BinaryReader)
        _br = br

        Dim objObjectDef As New clsW3tObject
        Dim objModStruct As New clsW3tMod

        ' integer - size of the listvariable

        _OriginalDataTable.numberOfObjects = _br.ReadInt32

        If frmMainWindow.bolDebug Then
            frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "number of original (edited) objects: " & _OriginalDataTable.numberOfObjects)

        End If
        ' A count of zero or less shows a message and reads nothing more for this table, but the
        ' custom table count is still read next.
        If _OriginalDataTable.numberOfObjects > 0 Then
            For i As Integer = 0 To _OriginalDataTable.numberOfObjects - 1 Step 1
                If frmMainWindow.bolDebug Then
                    frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "new clsw3t object")
                End If
                ' A new instance per object keeps the list entries from sharing one object.
                objObjectDef = New clsW3tObject
                ' structure of custom data value:
                ' originalIDname - integer with length of 4 range[a-z0-9]
                objObjectDef.originalObjectId = New String(_br.ReadChars(4))
                If frmMainWindow.bolDebug Then
                    frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "originalObjectID: " & objObjectDef.originalObjectId)
                End If

                ' newIDname - integer with length of 4 range[a-z0-9]
                objObjectDef.newObjectId = New String(_br.ReadChars(4))
                If frmMainWindow.bolDebug Then
                    frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "newObjectID: " & objObjectDef.newObjectId)
                End If
                ' number of modifications - integer
                objObjectDef.modificationsAmount = _br.ReadInt32
                If frmMainWindow.bolDebug Then
                    frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "numberOfMods: " & objObjectDef.modificationsAmount)

                End If

                ' A count of zero or less reads no modifications.
                For j As Integer = 0 To objObjectDef.modificationsAmount - 1 Step 1
                    objModStruct = New clsW3tMod
                    'da id - 4 character included as String
                    objModStruct.modificationId = New String(_br.ReadChars(4))

                    'type of the variable - Integer
                    Dim varT As Integer = br.ReadInt32

                    ' The value is converted without a range check. The Select below decides how
                    ' many bytes the value takes.
                    objModStruct.variableType = CType(varT, clsW3T.varType)

                    ' Variations of some values, mostly 0
                    objModStruct.variation = _br.ReadInt32
                    ' Pointer to data: for strings it points to the string table. 
                    ' Can be 0xFFFFFFFF instead of a pointer (to code the empty string "")
                    ' strings: index in stringtable
                    ' reals       : 4-byte float denotes the value AFTER the modification.
                    ' integer   : 4-byte int denotes the value AFTER modification
                    ' unreal    : 4-byte float denotes the value BEFORE the modification. Denotes the modvalue for Unreal unit type
                    objModStruct.dataPointer = _br.ReadInt32


                    ' Switch on DWORD Then
                    Select Case objModStruct.variableType
                        Case clsW3T.varType.varInteger
                            ' Numbers are kept as text formatted with the current culture, so 1.5
                            ' may appear as "1,5".
                            objModStruct.modificationValue = _br.ReadInt32.ToString
                        Case clsW3T.varType.varReal
                            objModStruct.modificationValue = _br.ReadSingle.ToString
                        Case clsW3T.varType.varUnreal
                            objModStruct.modificationValue = _br.ReadSingle.ToString
                        Case clsW3T.varType.varString
                            ' The string runs up to a null character, which is consumed but not
                            ' stored; a leading null gives an empty string. Reaching the end of
                            ' the stream first raises an exception from ReadChar.
                            Dim sbTemp As New System.Text.StringBuilder
                            Dim item As Char = _br.ReadChar
                            Do While item <> vbNullChar
                                sbTemp.Append(item)
                                item = _br.ReadChar
                            Loop
                            objModStruct.modificationValue = sbTemp.ToString
                    End Select
                    ' ********************************
                    ' Integer - not sure what it means
                    ' Always 0 if the data is a string
                    ' End is always 1
                    ' Level - for string = 0
                    ' ********************************

                    objModStruct.modificationEndValue = _br.ReadInt32
                    ' A failed add is only logged in debug mode, and the read carries on with the
                    ' next modification.
                    Try
                        objObjectDef.modificationStruct.Add(objModStruct)
                    Catch ex As Exception
                        If frmMainWindow.bolDebug Then
                            frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "==>###ERROR: " & ex.Message)
                        End If
                    End Try
                Next

                'Add the new object to the objects list:
                Try
                    _OriginalDataTable.objectDefinition.Add(objObjectDef)
                Catch ex As Exception
                    If frmMainWindow.bolDebug Then
                        frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "==>###Add object to custom data table")
                    End If
                End Try
            Next
        Else
            ' The message does not stop the read; the custom table is parsed next.
            MsgBox("No edited original abilitys found!")
        End If


        '####################################################
        'Read custom data
        _CustomDataTable.numberOfObjects = _br.ReadInt32

        If frmMainWindow.bolDebug Then
            frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "number of custom objects: " & _CustomDataTable.numberOfObjects)
        End If

        ' The custom table starts right after the last modification of the standard table; its
        ' count is read above.
        If _CustomDataTable.numberOfObjects > 0 Then


            For i As Integer = 0 To _CustomDataTable.numberOfObjects - 1 Step 1
                If frmMainWindow.bolDebug Then
                    frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "new clsw3t object")
                End If
                objObjectDef = New clsW3tObject
                ' structure of custom data value:
                ' originalIDname - integer with length of 4 range[a-z0-9]
                objObjectDef.originalObjectId = New String(_br.ReadChars(4))
                If frmMainWindow.bolDebug Then
                    frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "originalObjectID: " & objObjectDef.originalObjectId)
                End If
                ' newIDname - integer with length of 4 range[a-z0-9]
                objObjectDef.newObjectId = New String(_br.ReadChars(4))
                If frmMainWindow.bolDebug Then
                    frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "newObjectID: " & objObjectDef.newObjectId)
                End If
                ' number of modifications - integer
                objObjectDef.modificationsAmount = _br.ReadInt32
                If frmMainWindow.bolDebug Then
                    frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "numberOfMods: " & objObjectDef.modificationsAmount)

                End If

                For j As Integer = 0 To objObjectDef.modificationsAmount - 1 Step 1
                    objModStruct = New clsW3tMod
                    'da id - 4 character included as String
                    objModStruct.modificationId = New String(_br.ReadChars(4))

                    'type of the variable - Integer
                    objModStruct.variableType = CType(_br.ReadInt32, clsW3T.varType)
                    ' Variations of some values, mostly 0
                    objModStruct.variation = _br.ReadInt32
                    ' Pointer to data: for strings it points to the string table. 
                    ' Can be 0xFFFFFFFF instead of a pointer (to code the empty string "")
                    ' strings: index in stringtable
                    ' reals       : 4-byte float denotes the value AFTER the modification.
                    ' integer   : 4-byte int denotes the value AFTER modification
                    ' unreal    : 4-byte float denotes the value BEFORE the modification. Denotes the modvalue for Unreal unit type
                    objModStruct.dataPointer = _br.ReadInt32
                    ' Switch on DWORD Then
                    Select Case objModStruct.variableType
                        Case clsW3T.varType.varInteger
                            objModStruct.modificationValue = _br.ReadInt32.ToString
                        Case clsW3T.varType.varReal
                            objModStruct.modificationValue = _br.ReadSingle.ToString
                        Case clsW3T.varType.varUnreal
                            objModStruct.modificationValue = _br.ReadSingle.ToString
                        ' Every type other than integer, real and unreal is read here as a
                        ' null-terminated string.
                        Case Else
                            Dim sbTemp As New System.Text.StringBuilder
                            Dim item As Char = _br.ReadChar
                            Do While item <> vbNullChar
                                sbTemp.Append(item)
                                item = _br.ReadChar
                            Loop
                            objModStruct.modificationValue = sbTemp.ToString
                    End Select
                    ' ********************************
                    ' Integer - not sure what it means
                    ' Always 0 if the data is a string
                    ' End is always 1
                    ' Level - for string = 0
                    ' ********************************

                    objModStruct.modificationEndValue = _br.ReadInt32
                    Try
                        objObjectDef.modificationStruct.Add(objModStruct)
                    Catch ex As Exception
                        If frmMainWindow.bolDebug Then
                            frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "==>###Adding mod to objModStruct")

                        End If
                        ' Errors in this table are also shown to the user, not only logged.
                        MsgBox(ex.Message)
                    End Try
                Next

                'Add the new object to the objects list:
                Try
                    _CustomDataTable.objectDefinition.Add(objObjectDef)
                Catch ex As Exception
                    MsgBox(ex.Message)
                    If frmMainWindow.bolDebug Then
                        frmMainWindow.LogToListbox(frmMainWindow.ListBox1, "==>###Add object to custom data table")
                    End If
                End Try


            Next
        Else
            MsgBox("No custom objects found!")
        End If

    End Sub

End Class
