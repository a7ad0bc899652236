' Gathers general helpers as nested classes of one container. They cover a bitmask base with
' map-flag labels, WMI hardware lookups, a form-encoded HTTP POST, a text table for UI strings,
' label updates on forms, random strings and MD5 digests, daily log files, file copy, size and
' hash helpers, colour and point/size text conversions, padding, number cleanup and arithmetic
' wrappers. The classes share no state; each instance works only on its own public fields.
' RGB.ColorToHex pads through FormatNumber.FillBefore, and Bitmask.GetLabel walks the labels that
' WC3MapFlags supplies. Set fields such as _val1 before calling the parameterless overloads.
Imports System
Imports System.Net
Imports System.IO
Imports System.Drawing
Imports System.Management
Imports System.Text
Imports Microsoft.VisualBasic
Imports MpqLib

Public Class clsT34Stuff


    ''' <summary>
    ''' Each constant is a single power of two, so options combine into Value through SetOn and are
    ''' tested with IsOn. GetPositionLabel names only HideMinimap, ModifyAllPrioritys and MeleeMap,
    ''' so GetHighestPosition returns 2 and GetLabel checks bits 0 to 2 only. Value 13 (1 + 4 + 8)
    ''' gives "HideMinimap, MeleeMap", because bit 8 is above that range.
    ''' </summary>
    Public Class WC3MapFlags


        Inherits Bitmask

        Public Const HideMinimap As Long = 1
        Public Const ModifyAllPrioritys As Long = 2
        Public Const MeleeMap As Long = 4
        Public Const PlayableMapEAreaWasBigNeverGetMedium As Long = 8
        Public Const MaskedAreaPartVisible As Long = 16

        Public Const FixedPlayerSettings As Long = 32
        Public Const UseCustomForce As Long = 64
        Public Const UseCustomTehchtree As Long = 128
        Public Const UseCustomAbilitys As Long = 256
        Public Const UseCustomUpgrades As Long = 512

        Public Const MapPropOpendAtLeastOnce As Long = 1024
        Public Const ShowWaterWavesOnCliff As Long = 2048
        Public Const ShowWaterWavesOnShores As Long = 4096

        ''' <summary>
        ''' Matches only an exact single bit value, so a combined value such as 3 or any bit without
        ''' a case returns "". GetHighestPosition reads "" as no label at that position.
        ''' </summary>
        Protected Overrides Function GetPositionLabel(position As Long) As String
            Try
                Select Case position
                    Case HideMinimap
                        Return "HideMinimap"
                    Case ModifyAllPrioritys
                        Return "ModifyAllPrioritys"
                    Case MeleeMap
                        Return "MeleeMap"
                End Select
                Return ""

            Catch ex As Exception
                Return ""
            End Try
        End Function
    End Class
    ''' <summary>
    ''' Packs a set of flags into one Long, and subclasses name the bits. SetOn, SetOff and IsOn
    ''' take bit values (1, 2, 4, ...), not bit indexes, so the third bit is 4, not 2.
    ''' </summary>
    Public MustInherit Class Bitmask

        ''' <summary>
        ''' Starts at 0, meaning no flag is set until SetOn or the Value setter changes it.
        ''' </summary>
        Protected m_Value As Long = 0
        Public Property Value As Long
            Get
                Return Me.m_Value
            End Get

            Set(value As Long)

                Me.m_Value = value
            End Set
        End Property

        Protected MustOverride Function GetPositionLabel(position As Long) As String

        Public Sub SetOn(position As Long)

            ' OR adds the given bits and leaves set bits alone. A combined argument such as 6
            ' turns on two flags at once.
            m_Value = (position Or m_Value)
        End Sub

        Public Sub SetOff(position As Long)

            ' AND with the complement clears only the given bits. Value 7 with SetOff(2) becomes
            ' 5.
            m_Value = (m_Value And (Not position))
        End Sub

        Public Function IsOn(position As Long) As Boolean

            ' True only when every bit of position is set. IsOn(6) on Value 4 is False. IsOn(0) is
            ' always True, because 0 And anything equals 0.
            Return (m_Value And position) = position
        End Function

        ''' <summary>
        ''' Walks bit indexes from 0 up to the highest labelled one and joins the labels of the set
        ''' bits with ", ". Value 5 on WC3MapFlags gives "HideMinimap, MeleeMap", and Value 0 gives
        ''' "".
        ''' </summary>
        Public Function GetLabel() As String
            Try
                Dim highest As Long = GetHighestPosition()


                Dim retBuilder As String = ""
                For i As Long = 0 To highest
                    ' 2 ^ i is a Double, and it narrows to Long when passed. For i = 2 this is 4,
                    ' the MeleeMap bit.
                    If IsOn(2 ^ i) = True Then
                        If retBuilder <> "" Then
                            retBuilder &= ", "
                        End If
                        retBuilder &= GetPositionLabel(2 ^ i)
                    End If
                Next

                Return retBuilder
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Scans indexes 32 down to 0 and returns the first whose bit value has a non-empty label,
        ''' which is the highest labelled bit. If nothing is labelled, the loop ends without a
        ''' Return, and the function yields the Long default, 0.
        ''' </summary>
        Public Function GetHighestPosition() As Long
            Try
                For i As Long = 32 To 0 Step -1

                    If GetPositionLabel(2 ^ i) <> "" Then
                        Return i

                    End If
                Next

            Catch ex As Exception
                Return 0
            End Try
        End Function


    End Class
    ''' <summary>
    ''' Reads hardware identifiers through WMI classes from System.Management. Each method keeps the
    ''' first value it finds, or returns "" when WMI lists no matching instance.
    ''' </summary>
    Public Class Computer


        Public Function getMacAddress() As String
            Dim sMacAddress As String = String.Empty
            Dim mc As ManagementClass = New ManagementClass("Win32_NetworkAdapterConfiguration")
            Dim moc As ManagementObjectCollection = mc.GetInstances()
            For Each mo As ManagementObject In moc
                ' Only adapters with IPEnabled set count, and the first one listed wins. Later
                ' adapters are still visited but never overwrite the value. Because And does not
                ' short-circuit, IPEnabled is converted for every adapter.
                If (sMacAddress = String.Empty And CBool(mo.Properties("IPEnabled").Value)) Then
                    sMacAddress = mo.Properties("MacAddress").Value.ToString()
                End If
            Next
            Return sMacAddress
        End Function
        Public Function getCPUID() As String
            Dim cpuInfo As String = String.Empty
            Dim mc As ManagementClass = New ManagementClass("Win32_Processor")
            Dim moc As ManagementObjectCollection = mc.GetInstances()
            For Each mo As ManagementObject In moc
                If cpuInfo = String.Empty Then
                    ' On machines with several processors, only the first listed ProcessorId is
                    ' kept.
                    cpuInfo = mo.Properties("ProcessorId").Value.ToString()
                End If
            Next

            Return cpuInfo
        End Function

        ''' <summary>
        ''' Enumerates all Win32_BaseBoard instances and keeps the first serial number.
        ''' GetMotherboardSerialNumber reads the same property through a WQL query instead.
        ''' </summary>
        Public Function getMotherboardID() As String
            Dim info As String = String.Empty
            Dim mc As ManagementClass = New ManagementClass("Win32_BaseBoard")
            Dim moc As ManagementObjectCollection = mc.GetInstances()
            For Each mo As ManagementObject In moc
                If info = String.Empty Then
                    info = mo.Properties("SerialNumber").Value.ToString()
                End If
            Next
            Return info

        End Function
        Function GetMotherboardSerialNumber() As String

            Dim viaWMI As New ManagementObjectSearcher("SELECT SerialNumber FROM Win32_BaseBoard")
            For Each disk As ManagementObject In viaWMI.Get()
                ' Returns from inside the loop, so only the first board in the query result is
                ' read.
                Return disk.Properties("SerialNumber").Value.ToString
            Next

            Return String.Empty

        End Function

    End Class

    Public Class HTTP


        ''' <summary>
        ''' Posts sendwhat as the body to the URL in sendwhere and returns the whole response body
        ''' as text. sendwhat is sent as is, so it must already be form-encoded, for example
        ''' "a=1&amp;b=2".
        ''' </summary>
        Public Function WebrequestPost(sendwhat As String, sendwhere As String) As String

            Dim request As HttpWebRequest

            request = DirectCast(WebRequest.Create(sendwhere), HttpWebRequest)
            request.Method = "POST"

            ' Bytes come from Encoding.Default, and ContentLength is set from the byte count, not
            ' the character count, so the header matches what is written.
            Dim byteArray As Byte() = Encoding.Default.GetBytes(sendwhat)
            request.ContentType = "application/x-www-form-urlencoded"
            ' ContentLength must be set before GetRequestStream is called, because the headers go
            ' out when the stream opens.
            request.ContentLength = byteArray.Length

            Dim dataStream As Stream
            dataStream = request.GetRequestStream()
            ' The Finally closes the request stream even if Write throws. The body must be
            ' complete and closed before GetResponse sends the request.
            Try
                dataStream.Write(byteArray, 0, byteArray.Length)
            Finally
                dataStream.Close()
            End Try

            Dim serverResponse As String
            ' GetResponse throws WebException for error status codes, so failures reach the caller
            ' as exceptions rather than as returned text.
            Using response As WebResponse = request.GetResponse()

                dataStream = response.GetResponseStream()

                Dim reader As New StreamReader(dataStream)
                serverResponse = reader.ReadToEnd()

                reader.Close()
                dataStream.Close()
                response.Close()
            End Using


            Return serverResponse

        End Function

    End Class

    ''' <summary>
    ''' Maps text identifiers to display strings for the UI.
    ''' </summary>
    Public Class MultiLanguage
        Public _strIdent As Dictionary(Of String, String)

        Public Sub New()
            Me._strIdent = New Dictionary(Of String, String)
        End Sub
        Public Sub AddEntry(strIdent As String, strValue As String)
            ' Dictionary.Add throws ArgumentException when the identifier already exists, so each
            ' key can be added only once.
            Me._strIdent.Add(strIdent, strValue)
        End Sub
        ''' <summary>
        ''' Unknown identifiers return "String '&lt;id&gt;' not found" instead of throwing, so
        ''' missing entries show up as visible text. The two-character sequence \n in stored text
        ''' becomes a CR LF line break: "Line1\nLine2" turns into two lines.
        ''' </summary>
        Public Function GetText(strSearchFor As String) As String
            Dim strReturn As String
            If Me._strIdent.ContainsKey(strSearchFor) Then
                Try
                    strReturn = Me._strIdent(strSearchFor)
                Catch ex As Exception
                    MsgBox(strSearchFor & " not found")
                    strReturn = " "
                End Try

            Else
                strReturn = "String '" & strSearchFor & "' not found"
            End If

            Return strReturn.Replace("\n", vbCrLf)
        End Function
        Public Sub ReadLangFile(strPath As String)

        End Sub

    End Class

    Public Class Controls
        ''' <summary>
        ''' Searches the whole control tree of the form by Name (searchAllChildren is True) and sets
        ''' Text on every match. The control can be of any type. If nothing matches, nothing
        ''' changes.
        ''' </summary>
        Public Sub SetLabelText(_sender As Windows.Forms.Form, _strLabelName As String, _strNewText As String)
            Dim _result As Control() = _sender.Controls.Find(_strLabelName, True)

            For Each _c As Control In _result
                _c.Text = _strNewText
            Next

        End Sub

    End Class

    Public Class Strings
        ''' <summary>
        ''' Each character is Floor(26 * NextDouble() + 65), and NextDouble is in [0, 1), so codes
        ''' run from 65 to 90, that is, "A" to "Z". A draw of 0.5 gives 78, "N". If size is 0 or
        ''' less, the loop does not run, and the result is "".
        ''' </summary>
        Function RandomString(size As Integer, lowerCase As Boolean) As String
            Dim builder As New StringBuilder()

            Dim randomGen As New Random()
            Dim ch As Char
            Dim i As Integer

            For i = 0 To size - 1
                ' System.Math is written out because Math inside this container resolves to the
                ' nested Math class.
                ch = Convert.ToChar(Convert.ToInt32(System.Math.Floor(26 * randomGen.NextDouble() + 65)))
                builder.Append(ch)
            Next

            If lowerCase Then
                Return builder.ToString().ToLower()
            End If
            Return builder.ToString()

        End Function

        Public Class Crypt

            ''' <summary>
            ''' Returns the MD5 digest of the string as 32 uppercase hex characters. ASCII encoding
            ''' turns any non-ASCII character into "?", so "é" and "?" hash the same.
            ''' </summary>
            Public Function MD5StringHash(ByVal strString As String) As String
                Dim md5Provider As New Security.Cryptography.MD5CryptoServiceProvider


                Dim bytValue() As Byte
                Dim bytHash() As Byte

                Dim strReturn As String = ""
                Dim strTemp As String = ""

                bytValue = System.Text.Encoding.ASCII.GetBytes(strString)

                bytHash = md5Provider.ComputeHash(bytValue)

                For I As Integer = 0 To bytHash.Length - 1
                    strTemp = Hex(bytHash(I))
                    ' Hex drops leading zeros, so byte 10 gives "A" and is padded to "0A". Without
                    ' this, the output could be shorter than 32 characters and ambiguous.
                    If Len(strTemp) = 1 Then strTemp = "0" & strTemp
                    strReturn &= strTemp

                Next

                Return strReturn
            End Function


        End Class
    End Class

    ''' <summary>
    ''' Appends one formatted line per call to a text log. When no usable path is given, a per-day
    ''' file under the user's ApplicationData folder is used.
    ''' </summary>
    Public Class Log
        Public _strLogFilePath As String
        Public _strMessage As String
        ''' <summary>
        ''' $date is replaced with the time of day only (HH:mm:ss), because the date is already in
        ''' the default file name. $message is replaced with the logged text.
        ''' </summary>
        Public _strFormat As String = "[$date] $message"

        ''' <summary>
        ''' Uses the _strLogFilePath field. When that is Nothing or shorter than 3 characters, the
        ''' default path is stored back into the field, so later calls on the same instance keep
        ''' writing to that same file.
        ''' </summary>
        Public Sub LogToFile(ByVal _strMessage As String)
            If _strLogFilePath Is Nothing OrElse _strLogFilePath.Length < 3 Then
                _strLogFilePath = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "PRIVETRA\Core\log\Log_" & Now.ToString("yyyy-MM-dd") & ".log")
            End If

            ' Messages shorter than 2 characters are dropped without writing. This check runs
            ' after the default path has been filled in.
            If _strMessage.Length < 2 Then Exit Sub

            ' The folder is created only when the file is missing. AppendText then creates the
            ' file itself.
            If Not File.Exists(_strLogFilePath) Then
                If Not Directory.Exists(Path.GetDirectoryName(_strLogFilePath)) Then
                    Directory.CreateDirectory(Path.GetDirectoryName(_strLogFilePath))
                End If
            End If

            Try
                Dim sw As StreamWriter = File.AppendText(_strLogFilePath)
                Dim _strMessage2 As String = Me._strFormat.Replace("$date", Now.ToString("HH:mm:ss")).Replace("$message", _strMessage)

                sw.WriteLine(_strMessage2)
                sw.Close()

            Catch _ex As Exception
                ' Callers receive a plain Exception that carries only the original message text.
                Throw New Exception(_ex.Message)
            End Try
        End Sub
        ''' <summary>
        ''' The path argument is used for this call only and is not stored in the field. The
        ''' instance format _strFormat still applies.
        ''' </summary>
        Public Sub LogToFile(ByVal _strMessage As String, _strLogFilePath As String)
            If _strLogFilePath.Length < 3 Then
                _strLogFilePath = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "PRIVETRA\Core\log\Log_" & Now.ToString("yyyy-MM-dd") & ".log")
            End If

            If _strMessage.Length < 2 Then Exit Sub

            If Not File.Exists(_strLogFilePath) Then
                If Not Directory.Exists(Path.GetDirectoryName(_strLogFilePath)) Then
                    Directory.CreateDirectory(Path.GetDirectoryName(_strLogFilePath))
                End If
            End If

            Try
                Dim sw As StreamWriter = File.AppendText(_strLogFilePath)
                Dim _strMessage2 As String = Me._strFormat.Replace("$date", Now.ToString("HH:mm:ss")).Replace("$message", _strMessage)

                sw.WriteLine(_strMessage2)
                sw.Close()

            Catch _ex As Exception
                Throw New Exception(_ex.Message)
            End Try
        End Sub
        ''' <summary>
        ''' Both the path and the format come from the arguments, so the instance fields are left
        ''' untouched.
        ''' </summary>
        Public Sub LogToFile(ByVal _strMessage As String, _strLogFilePath As String, _strFormat As String)
            If _strLogFilePath.Length < 3 Then
                _strLogFilePath = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "PRIVETRA\Core\log\Log_" & Now.ToString("yyyy-MM-dd") & ".log")
            End If

            If _strMessage.Length < 2 Then Exit Sub

            If Not File.Exists(_strLogFilePath) Then
                If Not Directory.Exists(Path.GetDirectoryName(_strLogFilePath)) Then
                    Directory.CreateDirectory(Path.GetDirectoryName(_strLogFilePath))
                End If
            End If

            Try
                Dim sw As StreamWriter = File.AppendText(_strLogFilePath)
                Dim _strMessage2 As String = _strFormat.Replace("$date", Now.ToString("HH:mm:ss")).Replace("$message", _strMessage)

                sw.WriteLine(_strMessage2)
                sw.Close()

            Catch _ex As Exception
                Throw New Exception(_ex.Message)
            End Try
        End Sub
    End Class

    Public Class Files

        Public Class File
            Public strPath As String

            Public Function CleanStringForFilename(sFilename As String, Optional sChar As String = "") As String
                ' Replaces each of \ / : ? * ^ " < > | with sChar, which removes them by default.
                ' "a:b?.txt" becomes "ab.txt", or "a_b_.txt" when sChar is "_".
                Return System.Text.RegularExpressions.Regex.Replace(sFilename, "[\\/:?*^""<>|]", sChar)

            End Function
            Public Function GetNextFilename(ByVal strPath As String) As String
                Return Nothing
            End Function
            ''' <summary>
            ''' Copies one byte at a time for the source's length. FileMode.Open requires the source
            ''' to exist, and FileMode.Create creates the destination or truncates it.
            ''' </summary>
            Public Sub Copy(strSource As String, strDest As String)
                Using fsSource As New FileStream(strSource, FileMode.Open)
                    Using fsDest As New FileStream(strDest, FileMode.Create)
                        Dim k As Long
                        For k = 0 To fsSource.Length - 1

                            fsDest.WriteByte(fsSource.ReadByte)
                        Next
                        fsSource.Close()
                        fsDest.Close()
                    End Using
                End Using

            End Sub

            ''' <summary>
            ''' Picks the unit by thresholds and formats with two decimals in the current culture. A
            ''' missing file counts as size 0 and gives "0 Bytes".
            ''' </summary>
            Public Function GetFileSize(ByVal strPath As String) As String
                Try


                    Dim _finFile As New IO.FileInfo(strPath)

                    Dim _size As Single

                    If _finFile.Exists Then
                        _size = _finFile.Length

                    Else
                        _size = 0
                    End If


                    ' 1536 bytes falls in the KB range, and 1536 / 1024 gives "1.50 KB".
                    ' 3221225472 bytes is above 1073741823 and gives "3.00 GB".
                    Select Case _size
                        Case 0 To 1023
                            Return _size & " Bytes"

                        Case 1024 To 1048575
                            Return Format(_size / 1024, "###0.00") & " KB"

                        Case 1048576 To 1073741823
                            Return Format(_size / 1048576.0, "###0.00") & " MB"

                        Case Is > 1073741823
                            Return Format(_size / 1073741824.0, "###0.00") & " GB"

                    End Select

                    Return "0 bytes"

                Catch ex As Exception

                    ' Any exception, such as an invalid path, returns "0 bytes".
                    Return "0 bytes"
                End Try
            End Function
            ''' <summary>
            ''' Hashes the file contents by reading through a shared-read stream with an 8192-byte
            ''' buffer. It returns 32 uppercase hex characters and throws an Exception with "File
            ''' not found" when the path does not exist.
            ''' </summary>
            Public Function GetMD5Hash(ByVal strPath As String) As String
                If IO.File.Exists(strPath) Then
                    Dim md5 As New System.Security.Cryptography.MD5CryptoServiceProvider

                    'Get a FileStream object
                    Dim fsStream As New FileStream(strPath, FileMode.Open, FileAccess.Read, FileShare.Read, 8192)

                    ' ComputeHash reads the stream to its end. The return value is not used
                    ' because md5.Hash holds the same digest afterward.
                    md5.ComputeHash(fsStream)
                    fsStream.Close()

                    ' get the md5 hash in a byte array
                    Dim md5Hash As Byte() = md5.Hash

                    Dim sbResults As New System.Text.StringBuilder()
                    For Each hashByte As Byte In md5Hash
                        sbResults.Append(String.Format("{0:X2}", hashByte))
                    Next hashByte

                    ' strResults will look like this: "0402A4EBC92DA5B130E6F9D2E7355024"
                    Dim strResults As String = sbResults.ToString()

                    ' strFileName will be "somefile.docx"
                    Dim strFileName As String = Path.GetFileName(strPath)

                    Return strResults

                Else
                    Throw New Exception("File not found")
                End If

            End Function
        End Class


    End Class

    Public Class Color

        Public Class RGB


            ''' <summary>
            ''' System.Drawing.Color is spelled out because Color inside this container means the
            ''' nested Color class. The alpha channel is dropped, so (255, 165, 0) gives
            ''' "255,165,0".
            ''' </summary>
            Public Function RGB2String(ByVal colColor As System.Drawing.Color) As String

                Return colColor.R.ToString & "," & colColor.G.ToString & "," & colColor.B.ToString

            End Function

            Public Function String2RGB(ByVal strString As String) As System.Drawing.Color

                ' Inverse of RGB2String, with alpha always 255. Each part must convert to 0–255,
                ' or FromArgb throws. Fewer than three parts throw an index error, and extra parts
                ' are ignored.
                Return System.Drawing.Color.FromArgb(CInt(strString.Split(",")(0)), CInt(strString.Split(",")(1)), CInt(strString.Split(",")(2)))

            End Function
            ''' <summary>
            ''' Hex gives uppercase digits without padding, so each channel is left-padded to two
            ''' characters. (255, 165, 0) becomes "FFA500", with no "#" prefix.
            ''' </summary>
            Public Function ColorToHex(colColor As System.Drawing.Color) As String
                Dim formatter As Math.FormatNumber.FillBefore = New Math.FormatNumber.FillBefore()
                Return formatter.GetString(Hex(colColor.R), "0", 2) & formatter.GetString(Hex(colColor.G), "0", 2) & formatter.GetString(Hex(colColor.B), "0", 2)
            End Function
        End Class




    End Class


    Public Class Math
        ''' <summary>
        ''' Converts points and sizes to and from "first;second" text. String2Location and
        ''' Location2String round-trip, and so do String2Size and Size2String.
        ''' </summary>
        Public Class Convert


            Function String2Location(strString As String) As Point
                ' "10;20" gives Point(10, 20). Text with fewer than two parts throws, and anything
                ' after the second part is ignored.
                Dim pPoint As New Point(CInt(strString.Split(";")(0)), CInt(strString.Split(";")(1)))
                Return pPoint
            End Function
            Function String2Size(strString As String) As Size
                Dim sSize As New Size(CInt(strString.Split(";")(0)), CInt(strString.Split(";")(1)))
                Return sSize
            End Function
            Function Size2String(sSize As Size) As String
                ' Size(800, 600) gives "800;600", which String2Size reads back.
                Dim strString As String = sSize.Width.ToString & ";" & sSize.Height.ToString
                Return strString

            End Function
            Function Location2String(pPoint As Point) As String
                Dim strString As String = pPoint.X.ToString & ";" & pPoint.Y.ToString
                Return strString
            End Function

        End Class

        Public Class FormatNumber
            ''' <summary>
            ''' Left-pads a string with a filler up to a minimum length. The fields hold defaults
            ''' for the parameterless overload, and the other overloads take over more of them from
            ''' their arguments.
            ''' </summary>
            Public Class FillBefore

                ''' <summary>
                ''' e.g. a number
                ''' </summary>
                ''' <remarks></remarks>
                Public _val1 As String

                ''' <summary>
                ''' e.g. 0
                ''' </summary>
                ''' <remarks>Default is "0"</remarks>
                Public _filler As String = "0"

                ''' <summary>
                ''' When it have to fill up 
                ''' </summary>
                ''' <remarks>Default is 3</remarks>
                Public _FillTill As Integer = 3

                Public Function GetString() As String
                    Dim _val2 As String = Me._val1
                    ' Pads on the left until the length reaches _FillTill, e.g. "7" becomes "007".
                    ' Longer values come back unchanged. An empty filler never ends the loop. A
                    ' multi-character filler can pass the target: "7" with "ab" to 4 gives
                    ' "abab7". _val1 must be set first, or Length throws.
                    While _val2.Length < Me._FillTill
                        _val2 = Me._filler & _val2
                    End While
                    Return _val2
                End Function
                ''' <summary>
                ''' Uses the argument in place of the _val1 field, which stays unchanged. The filler
                ''' and target length still come from the fields, so "5" gives "005".
                ''' </summary>
                Public Function GetString(_val1 As String) As String
                    Dim _val2 As String = _val1
                    While _val2.Length < Me._FillTill
                        _val2 = Me._filler & _val2
                    End While
                    Return _val2
                End Function
                Public Function GetString(_val1 As String, _filler As String) As String
                    Dim _val2 As String = _val1
                    While _val2.Length < Me._FillTill
                        _val2 = _filler & _val2
                    End While
                    Return _val2
                End Function
                ''' <summary>
                ''' Takes all three values from the arguments. ColorToHex calls this overload with
                ''' "0" and 2, so "A" becomes "0A".
                ''' </summary>
                Public Function GetString(_val1 As String, _filler As String, _FillTill As Integer) As String
                    Dim _val2 As String = _val1
                    While _val2.Length < _FillTill
                        _val2 = _filler & _val2
                    End While
                    Return _val2
                End Function

            End Class
            ''' <summary>
            ''' Right-padding counterpart of FillBefore, with the same stopping rules. The defaults
            ''' turn "7" into "700", and a value already at or above _FillTill comes back unchanged.
            ''' </summary>
            Public Class FillAfter
                ''' <summary>
                ''' e.g. a number
                ''' </summary>
                ''' <remarks></remarks>
                Public _val1 As String

                ''' <summary>
                ''' e.g. 0
                ''' </summary>
                ''' <remarks>Default is "0"</remarks>
                Public _filler As String = "0"

                ''' <summary>
                ''' When it have to fill up 
                ''' </summary>
                ''' <remarks>Default is 3</remarks>
                Public _FillTill As Integer = 3

                Public Function GetString() As String
                    Dim _val2 As New StringBuilder
                    _val2.Append(Me._val1)
                    ' The length is checked on the whole builder each pass, so a multi-character
                    ' filler can pass the target: "7" with "ab" to 4 gives "7abab".
                    While _val2.ToString.Length < Me._FillTill
                        _val2.Append(Me._filler)
                    End While
                    Return _val2.ToString
                End Function
                Public Function GetString(_val1 As String) As String
                    Dim _val2 As New StringBuilder
                    _val2.Append(_val1)
                    While _val2.ToString.Length < Me._FillTill
                        _val2.Append(Me._filler)
                    End While
                    Return _val2.ToString
                End Function
                Public Function GetString(_val1 As String, _filler As String) As String
                    Dim _val2 As New StringBuilder
                    _val2.Append(_val1)
                    While _val2.ToString.Length < Me._FillTill
                        _val2.Append(_filler)
                    End While
                    Return _val2.ToString
                End Function
                Public Function GetString(_val1 As String, _filler As String, _FillTill As Integer) As String
                    Dim _val2 As New StringBuilder
                    _val2.Append(_val1)
                    While _val2.ToString.Length < _FillTill
                        _val2.Append(_filler)
                    End While
                    Return _val2.ToString
                End Function

            End Class

            Public Class Format

            End Class

        End Class


        Public Class CleanNumber
            ''' <summary>
            ''' Turns text with a comma or a dot as separator into an Integer.
            ''' </summary>
            Public Class GetNumber

                ''' <summary>
                ''' e.g. -455,31313 needs to be -455.31313
                ''' </summary>
                ''' <remarks></remarks>
                Public _val1 As String

                ''' <summary>
                ''' If there are commas and no dot, the comma is treated as the decimal mark. If
                ''' both appear, commas are removed as thousands separators. CInt then rounds half
                ''' to even: "-455,31313" gives -455, and "1,234.5" gives 1234. This overload writes
                ''' the cleaned text back into _val1.
                ''' </summary>
                Public Function [Int]() As Integer
                    If _val1.Contains(",") Then
                        If _val1.Contains(".") = False Then
                            _val1 = _val1.Replace(",", ".")
                        Else

                            _val1 = _val1.Replace(",", "")
                        End If

                    End If

                    Return CInt(_val1)

                End Function
                ''' <summary>
                ''' Same cleanup on the argument. The _val1 field is not touched.
                ''' </summary>
                Public Function [Int](_val1 As String) As Integer
                    If _val1.Contains(",") Then
                        If _val1.Contains(".") = False Then
                            _val1 = _val1.Replace(",", ".")
                        Else

                            _val1 = _val1.Replace(",", "")
                        End If
                    End If

                    Return CInt(_val1)

                End Function

            End Class

        End Class

        ''' <summary>
        ''' Set _val1 and _val2 and call calculate(), or pass both to the overload. Single division
        ''' does not throw on zero: 1 / 0 gives Infinity and 0 / 0 gives NaN.
        ''' </summary>
        Public Class Division
            Public _val1 As Single

            Public _val2 As Single

            Public Function calculate() As Single
                Return Me._val1 / Me._val2
            End Function
            Public Function calculate(_val1 As Single, _val2 As Single) As Single
                Return _val1 / _val2
            End Function
        End Class
        ''' <summary>
        ''' Same pattern as Division. The product is in Single precision, about seven significant
        ''' digits.
        ''' </summary>
        Public Class Multiplication
            Public _val1 As Single

            Public _val2 As Single

            Public Function calculate() As Single
                Return Me._val1 * Me._val2
            End Function
            Public Function calculate(_val1 As Single, _val2 As Single) As Single
                Return _val1 * _val2
            End Function
        End Class
        ''' <summary>
        ''' Returns _val1 minus _val2, so the order of the operands matters: (5, 8) gives -3.
        ''' </summary>
        Public Class Substraction
            Public _val1 As Single

            Public _val2 As Single

            Public Function calculate() As Single
                Return Me._val1 - Me._val2
            End Function
            Public Function calculate(_val1 As Single, _val2 As Single) As Single
                Return _val1 - _val2
            End Function
        End Class
        ''' <summary>
        ''' Same field-or-argument pattern as the other arithmetic classes. The sum is in Single
        ''' precision.
        ''' </summary>
        Public Class Addition
            Public _val1 As Single

            Public _val2 As Single

            Public Function calculate() As Single
                Return Me._val1 + Me._val2
            End Function
            Public Function calculate(_val1 As Single, _val2 As Single) As Single
                Return _val1 + _val2
            End Function
        End Class

    End Class

End Class
