''' <summary>
''' Builds an item tooltip from a layout template, either as plain text or as a whole HTML page for
''' preview. Callers set the public fields and ListView references, then call getQualityItem,
''' getTypItem and getClassItem so that the matching rows are cached in private fields. The
''' getString_ and getItem functions read those cached rows, the boost ListViews and
''' _lvDefaultColors, and pass each piece of text with a row's ForeColor to ColorString or
''' ColorStringHTML. GeneratePreview then puts those pieces in place of each $item_ placeholder in
''' _strLayout and drops hidden or empty sections. Calling it before the lookups and setters leaves
''' a cached row Nothing, and the string functions throw a NullReferenceException.
''' </summary>
Public Class cToolTipGenerator
    ''' <summary>
    ''' Tooltip template; GeneratePreview replaces $item_quality, $item_typ, $item_req_class,
    ''' $item_req_stat, $item_desc and $item_boosts in it, and in HTML mode each CR LF pair becomes
    ''' &lt;br /&gt;.
    ''' </summary>
    Public _strLayout As String 'Item
    ''' <summary>
    ''' Template for one requirement line; getItemRequirements fills $req_stat_int, $req_stat_sn and
    ''' $req_stat_ln once for each positive stat.
    ''' </summary>
    Public _strLayoutReq As String 'Item
    Public _strLayoutBoosts As String 'Item
    ''' <summary>
    ''' HTML form of _strLayout, rebuilt from _strLayout on every HTML preview.
    ''' </summary>
    Dim _strLayoutHTML As String 'Items
    ''' <summary>
    ''' Start of the HTML page up to the opening body tag; GeneratePreview puts it first and closes
    ''' the page with &lt;/body&gt;&lt;/html&gt;.
    ''' </summary>
    Public _strHTML_Header As String = "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd""><html xmlns=""http://www.w3.org/1999/xhtml""><head><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" /><title>wc3 item designer</title><style type=""text/css"">" & _
      "body,td,th {font-family: Arial, Helvetica, sans-serif;font-size: 10px;color: #FFF;}body {background-color: #000;}</style></head><body>"
    Dim _dicStrings As New Dictionary(Of String, String)

    Public _ItemName As String = "Add Item Name"
    Public _ItemDescription As String = "Add Description"
    ''' <summary>
    ''' Source of the description; each entry of its Lines becomes one line of the $item_desc text.
    ''' </summary>
    Public _ItemDescriptionTextbox As TextBox
    Public _ItemQuality As String = "Common"
    Public _ItemTyp As String = "Weapon"
    Public _ItemClass As String = "Any"
    ''' <summary>
    ''' Boosts of this item: each row's Text is the amount and its second column is the boost text
    ''' looked up in _BoostsData.
    ''' </summary>
    Public _ItemBoosts As ListView

    ''' <summary>
    ''' Text placed before and after the item name by ItemBuyText.
    ''' </summary>
    Public _strSkillLearnBefore As String = "Buy "
    Public _strSkillLearnAfter As String = ""
    Public _strReqStats As String = "Required..."

    ''' <summary>
    ''' Known boosts; a row is matched by its Text and lends its ForeColor to the boost line.
    ''' </summary>
    Public _BoostsData As ListView

    ''' <summary>
    ''' Set by SwitchVisible; when a flag is false, GeneratePreview replaces that placeholder with
    ''' nothing.
    ''' </summary>
    Public _showQuality As Boolean = True
    Public _showTyp As Boolean = True
    Public _showClass As Boolean = True
    Public _showBoosts As Boolean = True

    ''' <summary>
    ''' Default colours by row: row 0 for the heading, level and description, row 1 strength, row 2
    ''' agility, row 3 intelligence; a required intelligence needs all four rows.
    ''' </summary>
    Public _lvDefaultColors As ListView

    ''' <summary>
    ''' Required stats; a value of zero or less hides that line, and four values of zero or less
    ''' hide the whole requirement block.
    ''' </summary>
    Public _intLvl As Integer
    Public _intStr As Integer
    Public _intAgi As Integer
    Public _intInt As Integer
    ''' <summary>
    ''' Short and long stat names, used for $req_stat_sn and $req_stat_ln.
    ''' </summary>
    Public _strLvlSn As String = "Lvl"
    Public _strStrSn As String = "Str"
    Public _strAgiSn As String = "Agi"
    Public _strIntSn As String = "Int"
    Public _strLvlLn As String = "Level"
    Public _strStrLn As String = "Strength"
    Public _strAgiLn As String = "Agility"
    Public _strIntLn As String = "Intelligence"

    Public Sub New()
    End Sub
    Public Sub New(strLayout As String)
        _strLayout = strLayout
        ' GeneratePreview derives the HTML layout again from _strLayout, so a later layout reaches
        ' the HTML preview too.
        _strLayoutHTML = _strLayout.Replace(Chr(13) & Chr(10), "<br />")

    End Sub

#Region "base functions"
    ''' <summary>
    ''' Replaces every occurrence of the placeholder; text that does not contain it comes back
    ''' unchanged.
    ''' </summary>
    Public Function ReplacePlaceholder(strPlaceholder As String, strReplaceWith As String, strText As String) As String
        strText = strText.Replace(strPlaceholder, strReplaceWith)
        Return strText
    End Function
    ''' <summary>
    ''' The flags are taken in order: quality, type, class, boosts.
    ''' </summary>
    Public Sub SwitchVisible(bol1 As Boolean, bol2 As Boolean, bol3 As Boolean, bol4 As Boolean)
        _showQuality = bol1
        _showTyp = bol2
        _showClass = bol3
        _showBoosts = bol4
    End Sub
    ''' <summary>
    ''' Dictionary.Add throws ArgumentException when the key is already present.
    ''' </summary>
    Public Sub AddVar(strIndex As String, strValue As String)
        _dicStrings.Add(strIndex, strValue)
    End Sub
#End Region

#Region "Quality Items"
    Dim _QualityItem As ListViewItem
    ''' <summary>
    ''' Scans every row and keeps the last one whose Text equals strQuality, case sensitive; if none
    ''' matches, the row cached by an earlier call stays, and the message appears only when no row
    ''' has ever matched.
    ''' </summary>
    Public Function getQualityItem(strQuality As String, lstQuality As ListView) As ListViewItem
        For Each objItem As ListViewItem In lstQuality.Items
            If objItem.Text = strQuality Then
                _QualityItem = objItem
            End If
        Next
        If _QualityItem Is Nothing Then MsgBox("ERROR: Unable to find Quality data")
        Return _QualityItem
    End Function
    ''' <summary>
    ''' Needs getQualityItem first; the name takes the colour of the quality row.
    ''' </summary>
    Public Function getString_ItemName(Optional bolAsHTML As Boolean = False) As String
        Dim objTemp As New Text.StringBuilder
        If bolAsHTML Then
            objTemp.Append(ColorStringHTML(_ItemName, _QualityItem.ForeColor))
        Else
            objTemp.Append(ColorString(_ItemName, _QualityItem.ForeColor))
        End If
        Return objTemp.ToString
    End Function
    Public Function getString_ItemQuality(Optional bolAsHTML As Boolean = False) As String
        Dim objTemp As New Text.StringBuilder
        If bolAsHTML Then
            ' SubItems(0) of a ListViewItem is the item's own Text, so this is the matched quality
            ' name.
            objTemp.Append(ColorStringHTML(_QualityItem.SubItems(0).Text, _QualityItem.ForeColor))
        Else
            objTemp.Append(ColorString(_QualityItem.SubItems(0).Text, _QualityItem.ForeColor))
        End If

        Return objTemp.ToString
    End Function
#End Region

#Region "Typ Items"
    Dim _TypItem As ListViewItem
    ''' <summary>
    ''' Uses the row cached by getTypItem.
    ''' </summary>
    Public Function getString_ItemTyp(Optional bolAsHTML As Boolean = False) As String
        Dim objTemp As New Text.StringBuilder
        If bolAsHTML Then
            objTemp.Append(ColorStringHTML(_TypItem.SubItems(0).Text, _TypItem.ForeColor))
        Else
            objTemp.Append(ColorString(_TypItem.SubItems(0).Text, _TypItem.ForeColor))
        End If
        Return objTemp.ToString
    End Function

    ''' <summary>
    ''' Keeps the last row whose Text matches; with no match it returns the row cached earlier, or
    ''' Nothing, and shows no message.
    ''' </summary>
    Public Function getTypItem(strString As String, lstListview As ListView) As ListViewItem
        For Each objItem As ListViewItem In lstListview.Items
            If objItem.Text = strString Then
                _TypItem = objItem
            End If
        Next
        Return _TypItem
    End Function
    ''' <summary>
    ''' Builds the same text as getString_ItemTyp.
    ''' </summary>
    Public Function getTypText(Optional bolAsHTML As Boolean = False) As String
        Dim _tempstring As New Text.StringBuilder
        If bolAsHTML Then
            _tempstring.Append(ColorStringHTML(_TypItem.SubItems(0).Text, _TypItem.ForeColor))
        Else
            _tempstring.Append(ColorString(_TypItem.SubItems(0).Text, _TypItem.ForeColor))
        End If
        Return _tempstring.ToString
    End Function
#End Region

#Region "Class Items"
    Dim _ClassItem As ListViewItem
    Public Function getString_ItemClass(Optional bolAsHTML As Boolean = False) As String
        Dim objTemp As New Text.StringBuilder
        If bolAsHTML Then
            objTemp.Append(ColorStringHTML(_ClassItem.SubItems(0).Text, _ClassItem.ForeColor))
        Else
            objTemp.Append(ColorString(_ClassItem.SubItems(0).Text, _ClassItem.ForeColor))
        End If

        Return objTemp.ToString
    End Function

    ''' <summary>
    ''' Same lookup as getTypItem; the row is cached in _ClassItem for getString_ItemClass.
    ''' </summary>
    Public Function getClassItem(strString As String, lstListview As ListView) As ListViewItem
        For Each objItem As ListViewItem In lstListview.Items
            If objItem.Text = strString Then
                _ClassItem = objItem
            End If
        Next

        Return _ClassItem
    End Function
#End Region

#Region "Get item name"
    ''' <summary>
    ''' Both setters keep the ListView by reference, so later edits to it show in the next preview.
    ''' </summary>
    Public Sub setBoosts(lstBoosts As ListView)
        _ItemBoosts = lstBoosts
    End Sub
    Public Sub setBoostsDB(lstBoosts As ListView)
        _BoostsData = lstBoosts
    End Sub
    ''' <summary>
    ''' Gives the same output as getString_ItemName.
    ''' </summary>
    Public Function getItemName(Optional bolAsHTML As Boolean = False) As String
        Select Case bolAsHTML
            Case True
                Return ColorStringHTML(_ItemName, _QualityItem.ForeColor)
            Case Else
                Return ColorString(_ItemName, _QualityItem.ForeColor)
        End Select
    End Function
    'formatted as: [click to buy ITEMNAME(<-default colored)]
    Public Function ItemBuyText() As String
        Try
            ' Row 0 of _lvDefaultColors supplies the second colour; if the quality row is missing
            ' or the colour list is empty, the call throws and the Catch turns that into Nothing.
            Return ColorBuyString(_ItemName, _QualityItem.ForeColor, _lvDefaultColors.Items(0).ForeColor, _strSkillLearnBefore, _strSkillLearnAfter)

        Catch ex As Exception
            Return Nothing
        End Try
    End Function
#End Region

#Region "Boosts"
    Public Function getItemBoosts(Optional bolAsHTML As Boolean = False) As String
        Dim _tempString As New Text.StringBuilder
        Dim _singleBoost As ListViewItem
        Dim _Amount As Integer
        Dim strText As String
        ' With no boost rows the result is Nothing, not an empty string.
        If _ItemBoosts.Items.Count > 0 Then
            'For each Boost in tooltip list
            For Each _singleBoost In _ItemBoosts.Items
                ' Integer.Parse throws FormatException on an amount that is not numeric, and
                ' nothing here catches it.
                _Amount = Integer.Parse(_singleBoost.SubItems(0).Text)
                strText = _singleBoost.SubItems(1).Text
                ' Every database row with the same text adds a line, so duplicate rows in
                ' _BoostsData repeat the boost and an unmatched boost adds nothing; for example,
                ' amount 5 with the text +$int Armor gives +5 Armor in that row's colour.
                For Each _singleBoostDB As ListViewItem In _BoostsData.Items
                    If _singleBoostDB.SubItems(0).Text = strText Then
                        If bolAsHTML Then
                            _tempString.Append(ColorStringHTML(strText.Replace("$int", _Amount.ToString), _singleBoostDB.ForeColor) & "<br />")
                        Else
                            _tempString.Append(ColorString(strText.Replace("$int", _Amount.ToString), _singleBoostDB.ForeColor) & vbNewLine)
                        End If
                    End If
                Next
            Next
            Return _tempString.ToString
        Else
            Return Nothing
        End If
    End Function
#End Region

#Region "Get Requirements"
    'get placholders for item requirements
    Public Function getItemRequirements(Optional bolAsHTML As Boolean = False) As String
        Dim _tempstring As New Text.StringBuilder
        Dim strMainSTR As String = _strLayoutReq
        Dim _Lvl As Integer = _intLvl
        Dim _Str As Integer = _intStr
        Dim _Agi As Integer = _intAgi
        Dim _int As Integer = _intInt

        ' A positive stat starts the block with the _strReqStats heading; otherwise the empty
        ' string lets GeneratePreview drop the placeholder.
        If _Lvl > 0 Or _Str > 0 Or _Agi > 0 Or _int > 0 Then
            If bolAsHTML Then
                _tempstring.Append(ColorStringHTML(_strReqStats, _lvDefaultColors.Items(0).ForeColor) & "<br />")
            Else
                ' In text mode the line break sits inside the coloured text, while in HTML the <br
                ' /> follows it.
                _tempstring.Append(ColorString(_strReqStats & vbNewLine, _lvDefaultColors.Items(0).ForeColor))
            End If
        Else
            Return ""
        End If

        If _Lvl > 0 Then
            ' Example: with the template $req_stat_int $req_stat_ln and _intLvl 10 this gives 10
            ' Level; each stat starts again from the unchanged template.
            Dim strLVL As String = ReplacePlaceholder("$req_stat_int", _Lvl.ToString, strMainSTR)
            strLVL = ReplacePlaceholder("$req_stat_sn", _strLvlSn, strLVL)
            strLVL = ReplacePlaceholder("$req_stat_ln", _strLvlLn, strLVL)
            If bolAsHTML Then
                _tempstring.Append(ColorStringHTML(strLVL, _lvDefaultColors.Items(0).ForeColor) & "<br />")
            Else
                _tempstring.Append(ColorString(strLVL & vbNewLine, _lvDefaultColors.Items(0).ForeColor))
            End If
        End If
        If _Str > 0 Then
            Dim strSTR As String = ReplacePlaceholder("$req_stat_int", _Str.ToString, strMainSTR)
            strSTR = ReplacePlaceholder("$req_stat_sn", _strStrSn, strSTR)
            strSTR = ReplacePlaceholder("$req_stat_ln", _strStrLn, strSTR)
            If bolAsHTML Then
                ' Strength uses colour row 1, agility row 2 and intelligence row 3.
                _tempstring.Append(ColorStringHTML(strSTR, _lvDefaultColors.Items(1).ForeColor) & "<br />")
            Else
                _tempstring.Append(ColorString(strSTR & vbNewLine, _lvDefaultColors.Items(1).ForeColor))
            End If
        End If
        If _Agi > 0 Then
            Dim strAGI As String = ReplacePlaceholder("$req_stat_int", _Agi.ToString, strMainSTR)
            strAGI = ReplacePlaceholder("$req_stat_sn", _strAgiSn, strAGI)
            strAGI = ReplacePlaceholder("$req_stat_ln", _strAgiLn, strAGI)
            If bolAsHTML Then
                _tempstring.Append(ColorStringHTML(strAGI, _lvDefaultColors.Items(2).ForeColor) & "<br />")
            Else
                _tempstring.Append(ColorString(strAGI & vbNewLine, _lvDefaultColors.Items(2).ForeColor))
            End If
        End If
        If _int > 0 Then
            Dim strINT As String = ReplacePlaceholder("$req_stat_int", _int.ToString, strMainSTR)
            strINT = ReplacePlaceholder("$req_stat_sn", _strIntSn, strINT)
            strINT = ReplacePlaceholder("$req_stat_ln", _strIntLn, strINT)
            If bolAsHTML Then
                _tempstring.Append(ColorStringHTML(strINT, _lvDefaultColors.Items(3).ForeColor) & "<br />")
            Else
                _tempstring.Append(ColorString(strINT & vbNewLine, _lvDefaultColors.Items(3).ForeColor))
            End If
        End If
        Return _tempstring.ToString
    End Function
#End Region

#Region "DESCRIPTION"
    Public Function getItemDescription(Optional bolAsHTML As Boolean = False) As String
        Dim _tempstring As New Text.StringBuilder
        Dim _int As Integer = 0
        Dim strTextString As String
        ' Every line, the last one included, gets a trailing vbNewLine; the first line and the
        ' later lines are handled alike.
        For Each strTextString In _ItemDescriptionTextbox.Lines
            If _int = 0 Then
                If bolAsHTML Then
                    ' Angle brackets are escaped so that they show as text instead of forming
                    ' tags; other characters such as & stay as they are.
                    strTextString = strTextString.Replace(">", "&gt;")
                    strTextString = strTextString.Replace("<", "&lt;")
                    _tempstring.Append(strTextString & vbNewLine)
                Else
                    _tempstring.Append(strTextString & vbNewLine)
                End If
            Else
                If bolAsHTML Then
                    strTextString = strTextString.Replace(">", "&gt;")
                    strTextString = strTextString.Replace("<", "&lt;")
                    _tempstring.Append(strTextString & vbNewLine)
                Else
                    _tempstring.Append(strTextString & vbNewLine)
                End If
            End If
            _int = _int + 1
        Next
        Select Case bolAsHTML
            Case True
                ' The whole description is coloured once with default row 0, not line by line; its
                ' line breaks become <br /> after the brackets are escaped.
                Return ColorStringHTML(_tempstring.ToString, _lvDefaultColors.Items(0).ForeColor).Replace(vbNewLine, "<br />")
            Case Else
                Return ColorString(_tempstring.ToString, _lvDefaultColors.Items(0).ForeColor)
        End Select


    End Function
#End Region

    ''' <summary>
    ''' HTML is the default; the HTML result is a whole page that starts with the header and the
    ''' bold, coloured item name, while plain text holds only the filled layout.
    ''' </summary>
    Public Function GeneratePreview(Optional ByVal bolAsHTML As Boolean = True) As String
        Dim _tempstring As New Text.StringBuilder
        Dim strTempLayout As String
        If bolAsHTML Then
            _tempstring.Append(_strHTML_Header & "<strong>" & getString_ItemName(bolAsHTML) & "</strong><br />")
            _strLayoutHTML = _strLayout.Replace(Chr(13) & Chr(10), "<br />")
            strTempLayout = _strLayoutHTML
        Else
            strTempLayout = _strLayout
        End If

        'Check for quality
        If _showQuality Then
            ' Each placeholder is replaced everywhere it occurs in the layout.
            strTempLayout = strTempLayout.Replace("$item_quality", getString_ItemQuality(bolAsHTML))
        Else
            strTempLayout = strTempLayout.Replace("$item_quality", "")
        End If
        'End check for quality

        'Check for Item Typ
        If _showTyp Then
            strTempLayout = strTempLayout.Replace("$item_typ", getString_ItemTyp(bolAsHTML))
        Else
            strTempLayout = strTempLayout.Replace("$item_typ", "")
        End If
        'End check for Item Typ

        'Check for Item Class
        If _showClass Then
            strTempLayout = strTempLayout.Replace("$item_req_class", getString_ItemClass(bolAsHTML))
        Else
            strTempLayout = strTempLayout.Replace("$item_req_class", "")
        End If
        'End check for Item Class

        'item requirements
        If bolAsHTML Then
            ' Both modes decide by the length of the plain-text requirements: more than 20
            ' characters inserts the block and anything shorter removes the placeholder; with all
            ' four stats at zero the length is 0.
            If getItemRequirements(False).Length > 20 Then
                strTempLayout = strTempLayout.Replace("$item_req_stat", getItemRequirements(bolAsHTML))
            Else
                ' Removing the placeholder together with the break after it avoids an empty line;
                ' in HTML mode the layout's line breaks are already <br />.
                If strTempLayout.Contains("$item_req_stat<br />") Then
                    strTempLayout = strTempLayout.Replace("$item_req_stat<br />", "")
                Else
                    strTempLayout = strTempLayout.Replace("$item_req_stat", "")
                End If
            End If
            ' Needs _ItemDescriptionTextbox and default colour row 0.
            strTempLayout = strTempLayout.Replace("$item_desc", getItemDescription(bolAsHTML))

            ' Checking the count first means getItemBoosts never returns Nothing into this
            ' Replace.
            If _ItemBoosts.Items.Count > 0 Then
                strTempLayout = strTempLayout.Replace("$item_boosts", getItemBoosts(bolAsHTML))
            Else
                If strTempLayout.Contains("$item_boosts<br />") Then
                    strTempLayout = strTempLayout.Replace("$item_boosts<br />", "")
                Else
                    strTempLayout = strTempLayout.Replace("$item_boosts", "")
                End If
            End If

        Else
            ' Same rule as the HTML branch, with vbNewLine as the break to remove.
            If getItemRequirements(False).Length > 20 Then
                strTempLayout = strTempLayout.Replace("$item_req_stat", getItemRequirements(bolAsHTML))
            Else
                If strTempLayout.Contains("$item_req_stat" & vbNewLine) Then
                    strTempLayout = strTempLayout.Replace("$item_req_stat" & vbNewLine, "")
                Else
                    strTempLayout = strTempLayout.Replace("$item_req_stat", "")
                End If
            End If
            strTempLayout = strTempLayout.Replace("$item_desc", getItemDescription(bolAsHTML))

            If _ItemBoosts.Items.Count > 0 Then
                strTempLayout = strTempLayout.Replace("$item_boosts", getItemBoosts(bolAsHTML))
            Else
                If strTempLayout.Contains("$item_boosts" & vbNewLine) Then
                    strTempLayout = strTempLayout.Replace("$item_boosts" & vbNewLine, "")
                Else
                    strTempLayout = strTempLayout.Replace("$item_boosts", "")
                End If
            End If
        End If

        _tempstring.Append(strTempLayout)
        If bolAsHTML Then
            _tempstring.Append("</body></html>")
        End If

        Return _tempstring.ToString
    End Function

    ''' <summary>
    ''' Always returns an empty string.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim _temp As New System.Text.StringBuilder
        Return _temp.ToString
    End Function

End Class
