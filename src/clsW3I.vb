' Holds the fields of a binary map info record and parses its header from a BinaryReader. read
' stores the reader, then reads three 32-bit integers, the third kept as decimal text. It then
' reads four null-terminated strings through ReadString, all in stream order. The reader must
' already sit at the start of the record, and each read advances it.
Imports System.IO

Public Class clsW3I

    Public _FileFormatVersion As Integer
    Public _NumberOfSaves As Integer
    Public _EditorVersion As String

    Public _MapName As String
    Public _MapAuthor As String
    Public _MapDescription As String
    Public _PlayersRecommended As String

    Public _CameraBounds() As Single
    Public _CameraBoundsComplements() As Integer

    Public _MapPlayableWidth As Integer
    Public _MapPlayableHeight As Integer
    Public _Flags As Integer

    Public _MapMainGroundType As String

    Public _LoadingScreenBackgroundNumber As Integer
    Public _PathCustomLoadingScreen As String
    Public _MapLoadingScreenText As String
    Public _MapLoadingScreenTitle As String
    Public _MapLoadingScreenSubtitle As String

    Public _UsedGameDataSet As Integer

    Public _PrologueScreenPath As String
    Public _PrologueScreenText As String
    Public _PrologueScreenTitle As String
    Public _PrologueScreenSubtitle As String

    Public _UsesTerrainFog As Integer

    Public _FogStartZHeight As Single
    Public _FogEndZHeight As Single
    Public _FogDensity As Single
    Public _FogRedValue As Byte
    Public _FogGreenValue As Byte
    Public _FogBlueValue As Byte
    Public _FogAlphaValue As Byte

    Public _GlobalWeather As String

    Public _OriginalDataTable As New clsW3tTable()
    Public _CustomDataTable As New clsW3tTable()

    ''' <summary>
    ''' Each array has three slots, indices 0 to 2, each holding Nothing until a list is assigned.
    ''' </summary>
    Public _ObjectDefinition(2) As List(Of clsW3tObject)
    Public _ModificationStruct(2) As List(Of clsW3tMod)

    Public _br As BinaryReader

    Public Enum varType As Integer
        varInteger = 0
        varReal = 1
        varUnreal = 2
        varString = 3
    End Enum

    Sub New()

    End Sub

    Sub New(ByRef br As BinaryReader)
        _br = br
    End Sub

    Public Function GetOriginalDataTable() As clsW3tTable
        Return _OriginalDataTable
    End Function

    Public Function GetCustomDataTable() As clsW3tTable
        Return _CustomDataTable
    End Function

    ''' <summary>
    ''' Appends characters until a Chr(0) terminator, which is consumed but not returned. Characters
    ''' are decoded with the reader's encoding, and if the stream ends before the terminator,
    ''' ReadChar throws EndOfStreamException.
    ''' </summary>
    Function ReadString(ByVal _br As BinaryReader) As String
        Dim temp As New System.Text.StringBuilder
        Dim current As Char = _br.ReadChar

        Do While current <> Chr(0)
            temp.Append(current)
            current = _br.ReadChar
        Loop

        Return temp.ToString
    End Function

    ''' <summary>
    ''' Order matters: fields are read in the sequence they appear in the data, so reordering these
    ''' lines misaligns every later value.
    ''' </summary>
    Public Sub read(ByRef br As BinaryReader)
        _br = br
        Dim objW3tObject As New clsW3tObject
        Dim objMod As New clsW3tMod

        _FileFormatVersion = _br.ReadInt32
        _NumberOfSaves = _br.ReadInt32
        _EditorVersion = _br.ReadInt32.ToString

        _MapName = ReadString(_br)
        _MapAuthor = ReadString(_br)
        _MapDescription = ReadString(_br)
        _PlayersRecommended = ReadString(_br)

    End Sub

End Class
