Imports System.Text
''' <summary>
''' Builds tooltip parts for a skill in plain or HTML form. _TypItem, _SkillDescriptionTextbox and
''' _lvDefaultColors must be set before the get methods that use them are called, or those methods
''' throw NullReferenceException.
''' </summary>
Public Class cSkillToolTipGenerator

    Public _strLayout As String
    Public _strLayoutName As String
    Public _strLayoutManaLevels As String

    Private _strLayoutHTML As String  'Layout with html formating
    ''' <summary>
    ''' The header ends with an open body tag, so anything appended after it goes inside the body.
    ''' It sets white 10px text on a black background.
    ''' </summary>
    Public _strHTML_Header As String = "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd""><html xmlns=""http://www.w3.org/1999/xhtml""><head><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" /><title>wc3 item designer</title><style type=""text/css"">body,td,th {font-family: Arial, Helvetica, sans-serif;font-size: 10px;color: #FFF;}body {background-color: #000;}</style></head><body>"

    'Contains the replacement words with replacement strings eg: key = level value = level   key = 2 value = 2nd Level 
    Private _dicStrings As New Dictionary(Of String, String)()

    Private _TypItem As ListViewItem

    'SKILL PARAMETERs
    Public _SkillID As String = ""
    Public _SkillName As String = "Add Skill Name"
    Public _SkillDescription As String = "Add Description"
    Public _SkillDescriptionTextbox As TextBox
    Public _SkillManalevels As ListView
    Public _SkillCooldown As Double = 1
    Public _SkillRange As Integer = 100
    Public _SkillTarget As String = "Single-Target"
    Public _SkillHotkey As String = ""
    Public _strSkillLearnBefore As String = "Learn "
    Public _strSkillLearnAfter As String = ""
    Public _lvDefaultColors As ListView

    'CONSTRUCTERS
    Public Sub New()
    End Sub

    Public Sub New(ByVal strLayout As String)
        _strLayout = strLayout
        ' Only CRLF pairs become breaks, and a lone LF stays as it is. A layout of Nothing throws
        ' here.
        _strLayoutHTML = _strLayout.Replace(vbNewLine, "<br />")
    End Sub

    'replaces a given placeholder with a given string
    Public Function ReplacePlaceholder(ByVal strPlaceholder As String, ByVal strReplaceWith As String, ByVal strText As String) As String
        ' Replaces every occurrence, case-sensitively. An empty placeholder throws
        ' ArgumentException.
        strText = strText.Replace(strPlaceholder, strReplaceWith)
        Return strText
    End Function

    Public Sub AddVar(ByVal strIndex As String, ByVal strValue As String)
        ' Dictionary.Add throws ArgumentException when the key is already present and
        ' ArgumentNullException when it is Nothing.
        _dicStrings.Add(strIndex, strValue)
    End Sub

    Public Function getString_ItemTyp(Optional ByVal bolAsHTML As Boolean = False) As String
        Dim sb As New StringBuilder
        If bolAsHTML = True Then
            ' SubItems(0) holds the item's own text.
            sb.Append(modXML.ColorStringHTML(_TypItem.SubItems(0).Text, _TypItem.ForeColor))
        Else
            sb.Append(modXML.ColorString(_TypItem.SubItems(0).Text, _TypItem.ForeColor))
        End If

        Return sb.ToString
    End Function

    Public Function getTypItem(ByVal strString As String, ByVal lstListview As ListView) As ListViewItem
        ' The loop has no early exit, so the last item with matching text wins. With no match,
        ' _TypItem keeps its previous value, which may be Nothing.
        For Each itmTmp As ListViewItem In lstListview.Items
            If itmTmp.Text = strString Then
                _TypItem = itmTmp
            End If
        Next
        Return _TypItem
    End Function

    Public Function getTypText(Optional ByVal bolAsHTML As Boolean = False) As String
        Dim sb As New StringBuilder
        If bolAsHTML = True Then
            sb.Append(modXML.ColorStringHTML(_TypItem.SubItems(0).Text, _TypItem.ForeColor))
        Else
            sb.Append(modXML.ColorString(_TypItem.SubItems(0).Text, _TypItem.ForeColor))
        End If

        Return sb.ToString
    End Function
    Public Function getItemDescription(Optional ByVal bolAsHTML As Boolean = False) As String
        Dim sb As New StringBuilder
        Dim li As Integer = 0

        ' Both branches below do the same thing, and every line gets a trailing break, the last
        ' one included. In HTML, "a<b" becomes "a&lt;b<br />".
        For Each strLine In _SkillDescriptionTextbox.Lines
            If li = 0 Then
                If bolAsHTML = True Then
                    strLine = strLine.Replace(">", "&gt;")    'replace > with html code to avoid error
                    strLine = strLine.Replace("<", "&lt;")    'replace < with html code to avoid error
                    sb.Append(strLine & "<br />")
                Else
                    sb.Append(strLine & vbNewLine)
                End If
            Else
                If bolAsHTML = True Then
                    strLine = strLine.Replace(">", "&gt;")    'replace > with html code to avoid error
                    strLine = strLine.Replace("<", "&lt;")   'replace < with html code to avoid error

                    sb.Append(strLine & "<br />")
                Else
                    sb.Append(strLine & vbNewLine)
                End If
            End If
            li += 1
        Next

        Select Case bolAsHTML
            Case True
                ' The whole description takes the color of the first default color item. An empty
                ' list throws ArgumentOutOfRangeException.
                Return modXML.ColorStringHTML(sb.ToString, _lvDefaultColors.Items(0).ForeColor)
            Case Else
                Return modXML.ColorString(sb.ToString, _lvDefaultColors.Items(0).ForeColor)
        End Select
    End Function
    'Ovveride the ToString function
    Public Overrides Function ToString() As String
        ' Create a StringBuilder to avoid multiple string copy instantiations
        Dim sb As New StringBuilder


        Return sb.ToString
    End Function

End Class
