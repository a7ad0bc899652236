' Stand-in for MpqLib over Debian's libstorm9 (StormLib): opens, reads and writes MPQ archives and .w3x maps.
Imports System.Runtime.InteropServices

Namespace MpqLib.Mpq

    Public Enum EArchiveFormat
        Mpq2
        [ReadOnly]
        ReadWrite
        ArchiveHashedAndExtended
    End Enum

    Public Enum ECompression
        None = 0
        ZLib = 2
    End Enum

    Public Class CArchive
        Implements IDisposable

        Private Const Storm As String = "libstorm.so.9"
        Private Const STREAM_FLAG_READ_ONLY As UInteger = &H100UI
        Private Const MPQ_FILE_COMPRESS As UInteger = &H200UI
        Private Const MPQ_FILE_REPLACEEXISTING As UInteger = &H80000000UI

        <DllImport(Storm)> Private Shared Function SFileOpenArchive(ByVal name As String, ByVal priority As UInteger, ByVal flags As UInteger, ByRef handle As IntPtr) As <MarshalAs(UnmanagedType.I1)> Boolean
        End Function
        <DllImport(Storm)> Private Shared Function SFileCloseArchive(ByVal handle As IntPtr) As <MarshalAs(UnmanagedType.I1)> Boolean
        End Function
        <DllImport(Storm)> Private Shared Function SFileFlushArchive(ByVal handle As IntPtr) As <MarshalAs(UnmanagedType.I1)> Boolean
        End Function
        <DllImport(Storm)> Private Shared Function SFileHasFile(ByVal handle As IntPtr, ByVal name As String) As <MarshalAs(UnmanagedType.I1)> Boolean
        End Function
        <DllImport(Storm)> Private Shared Function SFileExtractFile(ByVal handle As IntPtr, ByVal name As String, ByVal destination As String, ByVal scope As UInteger) As <MarshalAs(UnmanagedType.I1)> Boolean
        End Function
        <DllImport(Storm)> Private Shared Function SFileAddFileEx(ByVal handle As IntPtr, ByVal source As String, ByVal name As String, ByVal flags As UInteger, ByVal compression As UInteger, ByVal compressionNext As UInteger) As <MarshalAs(UnmanagedType.I1)> Boolean
        End Function
        <DllImport(Storm)> Private Shared Function SFileFindFirstFile(ByVal handle As IntPtr, ByVal mask As String, ByVal data As Byte(), ByVal listFile As String) As IntPtr
        End Function
        <DllImport(Storm)> Private Shared Function SFileFindNextFile(ByVal find As IntPtr, ByVal data As Byte()) As <MarshalAs(UnmanagedType.I1)> Boolean
        End Function
        <DllImport(Storm)> Private Shared Function SFileFindClose(ByVal find As IntPtr) As <MarshalAs(UnmanagedType.I1)> Boolean
        End Function
        <DllImport(Storm, EntryPoint:="GetLastError")> Private Shared Function StormGetLastError() As Integer
        End Function

        Private _handle As IntPtr = IntPtr.Zero

        Public Sub New(ByVal path As String)
            Me.New(path, False, EArchiveFormat.ReadOnly)
        End Sub

        Public Sub New(ByVal path As String, ByVal create As Boolean, ByVal format As EArchiveFormat)
            Dim flags As UInteger = If(format = EArchiveFormat.ReadOnly, STREAM_FLAG_READ_ONLY, 0UI)
            ' libstorm closes descriptor 0 when it fails to open a missing file, so a missing archive is refused here.
            If Not IO.File.Exists(LocalPath(path)) Then Throw New IO.FileNotFoundException("cannot open archive " & path & ": no such file")
            If Not SFileOpenArchive(LocalPath(path), 0, flags, _handle) Then Fail("open archive " & path)
        End Sub

        Private Shared Function LocalPath(ByVal path As String) As String
            Return path.Replace("\"c, "/"c)
        End Function

        Private Shared Sub Fail(ByVal what As String)
            Throw New Exception("StormLib error " & StormGetLastError() & ": cannot " & what)
        End Sub

        Public ReadOnly Property FileCount() As Integer
            Get
                Dim data(2047) As Byte
                Dim find As IntPtr = SFileFindFirstFile(_handle, "*", data, Nothing)
                If find = IntPtr.Zero Then Return 0
                Dim count As Integer = 1
                While SFileFindNextFile(find, data)
                    count += 1
                End While
                SFileFindClose(find)
                Return count
            End Get
        End Property

        Public Function FileExists(ByVal name As String) As Boolean
            Return SFileHasFile(_handle, name)
        End Function

        Public Sub ExportFile(ByVal name As String, ByVal destination As String)
            If Not SFileExtractFile(_handle, name, LocalPath(destination), 0) Then Fail("export " & name)
        End Sub

        Public Sub ImportFile(ByVal name As String, ByVal source As String, ByVal compression As ECompression)
            Dim flags As UInteger = MPQ_FILE_REPLACEEXISTING Or If(compression = ECompression.None, 0UI, MPQ_FILE_COMPRESS)
            If Not SFileAddFileEx(_handle, LocalPath(source), name, flags, CUInt(compression), CUInt(compression)) Then Fail("import " & name)
        End Sub

        Public Sub Flush()
            If Not SFileFlushArchive(_handle) Then Fail("flush archive")
        End Sub

        Public Sub Close()
            If _handle <> IntPtr.Zero Then SFileCloseArchive(_handle)
            _handle = IntPtr.Zero
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

End Namespace
