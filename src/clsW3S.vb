' Reads a strings file into entries that each hold a key line such as "STRING 5", an optional "//"
' comment and a value between lines that are exactly "{" and "}", and writes them back in that
' layout. LoadW3S fills _items, which GetString, SetString and AddString then search or extend
' through the "TRIGSTR_n" form of a key, and SaveW3S rewrites the file from _items. Loading
' appends to _items without clearing it, so loading twice duplicates every entry. GetWtsString
' reads straight from a caller's stream instead.
Imports System.Text
Imports System.IO
Public Class clsW3SObject
    Public _var As String
    Public _comment As String
    Public _value As String
End Class

Public Class clsW3S
    ''' <summary>
    ''' Raw lines read by either loader, appended across calls and never cleared.
    ''' </summary>
    Private _lines As New ArrayList
    Public _items As New List(Of clsW3SObject)




    ''' <summary>
    ''' Scans forward from the reader's current position, so the reader is consumed and a later call
    ''' starts where this one stopped. Value lines are joined with no separator: key "STRING 3"
    ''' followed by "{", "a", "b", "}" gives "ab". A key found on the very last line also yields
    ''' "Empty".
    ''' </summary>
    Public Function GetWtsString(ByVal file As StreamReader, ByVal searchStr As String) As String
        If file Is Nothing Then
            Return "Empty"
        End If

        If Not file.BaseStream.CanRead Then
            Return "Empty"
        End If

        While file.EndOfStream = False AndAlso file.ReadLine() <> searchStr
        End While

        If file.EndOfStream = True Then
            Return "Empty"
        End If

        While file.EndOfStream = False AndAlso file.ReadLine <> "{"
        End While

        Dim result As New System.Text.StringBuilder
        Dim line As String = ""

        While file.EndOfStream = False
            line = file.ReadLine
            If line = "}" Then
                Return result.ToString
            Else
                result.Append(line)
            End If

        End While
        'never gets here if the file is consistent

        Return "never gets here if the file is consistent"
    End Function
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The new number is one above the highest existing one, so gaps are never reused: with keys
    ''' STRING 3 and STRING 7 it adds STRING 8 and returns "TRIGSTR_8"; with no entries it gives 1.
    ''' Every key must be "STRING " plus an integer or Integer.Parse throws.
    ''' </summary>
    Public Function AddString(ByVal strVar As String, Optional ByVal strCom As String = "") As String


        Dim intNewId As Integer = 0
        Dim w3sTemp As New clsW3SObject

        For Each objLine As clsW3SObject In _items
            'Check for the highest value of the triggerstrings
            If Integer.Parse(objLine._var.Replace("STRING ", "")) > intNewId Then
                intNewId = Integer.Parse(objLine._var.Replace("STRING ", ""))
            End If

        Next

        w3sTemp._var = "STRING " & (intNewId + 1).ToString
        w3sTemp._value = strVar
        ' The default empty comment is not Nothing, so SaveW3S still writes a bare "// " line for
        ' it.
        w3sTemp._comment = strCom
        _items.Add(w3sTemp)
        Return "TRIGSTR_" & (intNewId + 1).ToString
    End Function

    Public Function SetString(ByVal strString As String, ByVal strNew As String) As Boolean
        For Each objLine As clsW3SObject In _items

            ' Parsing drops leading zeros, so "TRIGSTR_007" matches "STRING 7"; only the first
            ' match is changed.
            Dim strTemp As Integer = Integer.Parse(strString.Replace("TRIGSTR_", ""))
            If objLine._var = "STRING " & strTemp.ToString Then
                objLine._value = strNew
                Return True
            End If

        Next
        MsgBox("Not found")
        Return False

    End Function

    Public Function GetString(ByVal strVar As String) As String
        Dim strReturn As String = "'" & strVar & "' Not Found"
        ' Unlike SetString, the scan does not stop at a match, so the last entry with that key
        ' wins; an id that does not parse returns an empty string, but only if there is at least
        ' one entry.
        For Each objLine As clsW3SObject In _items
            Try
                Dim strTemp As Integer = Integer.Parse(strVar.Replace("TRIGSTR_", ""))
                If objLine._var = "STRING " & strTemp.ToString Then
                    strReturn = objLine._value
                End If
            Catch
                strReturn = ""
                Exit For
            End Try
        Next

        Return strReturn
    End Function


    Public Function isComment(ByVal strString As String) As Boolean

        If strString.Length > 1 Then
            If strString.Substring(0, 2) = "//" Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Entries are written in list order, and a value holding line breaks spreads over several
    ''' lines, which LoadW3S joins back with line breaks.
    ''' </summary>
    Public Sub SaveW3S(ByVal strPath As String)
        If IO.File.Exists(strPath) Then
            IO.File.Delete(strPath)
        End If

        Dim writer As New StreamWriter(strPath)

        For Each objLine As clsW3SObject In _items

            writer.WriteLine(objLine._var)
            If objLine._comment IsNot Nothing Then
                writer.WriteLine("// " & objLine._comment)
            End If
            writer.WriteLine("{")
            writer.WriteLine(objLine._value)
            writer.WriteLine("}")
            writer.WriteLine("")
        Next
        writer.Flush()
        writer.Close()

    End Sub

    Public Sub LoadW3S(ByVal strPath As String)

        Dim reader As New StreamReader(strPath, Encoding.UTF8)
        Dim objTemp As New clsW3SObject
        Dim bolFound As Boolean = False

        'LOOPS LINE BY LINE IN THE STRINGS.WTS-FILE
        While reader.EndOfStream = False
            Dim a As String = reader.ReadLine
            Dim sbContent As New System.Text.StringBuilder
            Dim braceCount As Integer = 0


            'List all lines in the file
            _lines.Add(a)

            ' The first non-empty line seen outside an entry becomes the key, even a comment line;
            ' later lines that are neither a comment nor "{" are ignored, including blanks.
            If a.Length > 0 And bolFound = False Then
                objTemp = New clsW3SObject
                bolFound = True

                objTemp._var = a
            Else

                'WCS = STRING KEY
                'Get comment, string and value

                If isComment(a) Then
                    ' Replace removes every "// " in the line, not only the prefix that SaveW3S
                    ' adds.
                    objTemp._comment = a.Replace("// ", "")
                ElseIf a = "{" Then
                    braceCount += 1

                    ' Only a line that is exactly "}" closes the value; a "{" inside the value is
                    ' kept as text. The value's lines are joined by line breaks, with none after the
                    ' last.
                    While braceCount > 0
                        Dim b As String = reader.ReadLine
                        If b = "}" Then
                            braceCount -= 1
                        Else
                            sbContent.Append(b & vbNewLine)
                        End If
                    End While

                    If sbContent.Length > 0 Then sbContent.Length -= vbNewLine.Length
                    objTemp._value = sbContent.ToString
                    _items.Add(objTemp)
                    bolFound = False
                End If
            End If
        End While
        reader.Close()

    End Sub

    ''' <summary>
    ''' Parses like LoadW3S but keeps comment lines with their "//" and joins value lines with no
    ''' separator.
    ''' </summary>
    Public Sub LoadW3S123(ByVal strPath As String)

        Dim reader As New StreamReader(strPath, Encoding.UTF8)
        Dim objTemp As New clsW3SObject
        Dim bolFound As Boolean = False

        'LOOPS LINE BY LINE IN THE STRINGS.WTS-FILE
        While reader.EndOfStream = False
            Dim a As String = reader.ReadLine
            Dim sbContent As New System.Text.StringBuilder
            Dim braceCount As Integer = 0


            'List all lines in the file
            _lines.Add(a)

            If a.Length > 0 And bolFound = False Then
                objTemp = New clsW3SObject
                bolFound = True

                objTemp._var = a
            Else

                'WCS = STRING KEY
                'Get comment, string and value

                If isComment(a) Then
                    objTemp._comment = a
                ElseIf a = "{" Then
                    braceCount += 1

                    While braceCount > 0
                        Dim b As String = reader.ReadLine
                        If b = "}" Then
                            braceCount -= 1
                        Else
                            sbContent.Append(b)
                        End If
                    End While

                    ' One entry is stored for each value, once its closing brace is read.
                    objTemp._value = sbContent.ToString
                    _items.Add(objTemp)
                    bolFound = False
                End If
            End If

        End While
        reader.Close()

    End Sub

End Class
