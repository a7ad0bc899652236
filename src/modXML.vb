' Saves the main window's state to XML files under the user's application-data folder and reads it
' back, builds colour-coded text for item and skill descriptions, and runs an update check over
' HTTP. LoadSettings and SaveSettings are mirror images over one data file. Each attribute name
' SaveSettings writes is matched by name in LoadSettings, so renaming either side breaks the round
' trip. Boosts and mana-cost levels follow the same pattern, with one file per item inside a
' per-profile folder. Every routine reads and writes frmMainWindow's controls directly, so that
' form is the shared state. ComboboxRefresh copies whatever the list views hold, so it shows
' loaded data only when it is called after LoadSettings.
Imports System.Net, System.IO, System.IO.File, System.Text

Module modXML
    ''' <summary>
    ''' Refills the lists and Config controls from the file named by strConfigFile in the data
    ''' folder. When that file is missing, nothing is cleared or changed and CheckLimits is not
    ''' called.
    ''' </summary>
    Public Sub LoadSettings(ByVal strConfigFile As String)
        ' Resume Next makes a failing statement skip only itself. For example, a Color of "abc"
        ' makes String2RGB fail, that ForeColor keeps its old value, and reading carries on with
        ' the next attribute.
        On Error Resume Next
        'Check for existing config
        If File.Exists(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\data\" & strConfigFile)) Then
            ' Lists are cleared only once the file is known to exist, so a load replaces their
            ' contents instead of appending to rows left by an earlier load.
            frmMainWindow.lstSaveItems.Items.Clear()
            frmMainWindow.lstSavedSkills.Items.Clear()
            frmMainWindow.lstQuality.Items.Clear()
            frmMainWindow.lstClass.Items.Clear()
            frmMainWindow.lstTyp.Items.Clear()
            frmMainWindow.lstBoost.Items.Clear()
            frmMainWindow.lstBoosts.Items.Clear()
            frmMainWindow.cboxSkillTyp.Items.Clear()
            'Config found
            'Create the new reader
            Dim r As Xml.XmlReader = New Xml.XmlTextReader(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\data\" & strConfigFile)) With {.XmlResolver = Nothing}
            ' With XmlResolver set to Nothing, the reader resolves no external DTDs or entities
            ' while it walks the file.
            With r
                ' The reader is forward-only. Each Element node is dispatched by its name at any
                ' nesting depth, not only directly under the Data root.
                Do While .Read
                    Select Case .NodeType
                        Case Xml.XmlNodeType.Element
                            ' Unknown attribute names fall through every branch and are ignored,
                            ' so a file with extra attributes still loads.
                            If .Name = "Config" Then
                                If .AttributeCount > 0 Then
                                    ' MoveToNextAttribute returns False after the last attribute,
                                    ' which ends this loop; the next Read then continues with the
                                    ' node after the element.
                                    Do While .MoveToNextAttribute 'Get attributes
                                        If .Name = "ColorText" Then
                                            ' ListView4 rows 0 to 8 hold the nine stored colours
                                            ' by fixed index, so those rows must already exist and
                                            ' keep the same order that SaveSettings writes them
                                            ' in.
                                            frmMainWindow.ListView4.Items(0).ForeColor = String2RGB(.Value)
                                        ElseIf .Name = "ColorTextStr" Then
                                            frmMainWindow.ListView4.Items(1).ForeColor = String2RGB(.Value)
                                        ElseIf .Name = "ColorTextAgi" Then
                                            frmMainWindow.ListView4.Items(2).ForeColor = String2RGB(.Value)
                                        ElseIf .Name = "ColorTextInt" Then
                                            frmMainWindow.ListView4.Items(3).ForeColor = String2RGB(.Value)
                                        ElseIf .Name = "ItemTextLayout" Then
                                            frmMainWindow.txtItemTextLayout.Text = .Value
                                        ElseIf .Name = "SkillTextLayout" Then
                                            frmMainWindow.txtSkillTextLayout.Text = .Value
                                        ElseIf .Name = "ColorSkillName" Then
                                            frmMainWindow.ListView4.Items(4).ForeColor = String2RGB(.Value)
                                        ElseIf .Name = "ColorSkillDesc" Then
                                            frmMainWindow.ListView4.Items(5).ForeColor = String2RGB(.Value)
                                        ElseIf .Name = "ColorSkillLevel" Then
                                            frmMainWindow.ListView4.Items(6).ForeColor = String2RGB(.Value)
                                        ElseIf .Name = "ColorSkillManacost" Then
                                            frmMainWindow.ListView4.Items(7).ForeColor = String2RGB(.Value)
                                        ElseIf .Name = "ColorSkillTyp" Then
                                            frmMainWindow.ListView4.Items(8).ForeColor = String2RGB(.Value)
                                        ElseIf .Name = "sLvl" Then
                                            frmMainWindow.txtLvlShortname.Text = .Value
                                        ElseIf .Name = "sLevel" Then
                                            frmMainWindow.txtLvlLongname.Text = .Value
                                        ElseIf .Name = "sStr" Then
                                            frmMainWindow.txtStrShortname.Text = .Value
                                        ElseIf .Name = "sStrength" Then
                                            frmMainWindow.txtStrLongname.Text = .Value
                                        ElseIf .Name = "sAgi" Then
                                            frmMainWindow.txtAgiShortname.Text = .Value
                                        ElseIf .Name = "sAgility" Then
                                            frmMainWindow.txtAgiLongname.Text = .Value
                                        ElseIf .Name = "sInt" Then
                                            frmMainWindow.txtIntShortname.Text = .Value
                                        ElseIf .Name = "sIntelligence" Then
                                            frmMainWindow.txtIntLongname.Text = .Value
                                        ElseIf .Name = "windowPosition" Then
                                            ' Parsed with String2Location, the counterpart of
                                            ' Location2String used when saving.
                                            frmMainWindow.Location = String2Location(.Value)
                                        ElseIf .Name = "autoPreview" Then
                                            ' CBool accepts the "True" or "False" text that
                                            ' Boolean.ToString produces in SaveSettings. Any other
                                            ' text fails, and the checkbox keeps its current
                                            ' state.
                                            frmMainWindow.cboxLivePreview.Checked = CBool(.Value)
                                        ElseIf .Name = "askForSaveAfterDel" Then
                                            frmMainWindow.cboxAskForSave.Checked = CBool(.Value)
                                        ElseIf .Name = "war3path" Then
                                            frmMainWindow.TextBox22.Text = .Value
                                        End If
                                    Loop
                                End If
                            ' A Quality element without attributes adds no row. Typ, Class and
                            ' Boost below each add a row even when they carry no attributes,
                            ' leaving an empty caption.
                            ElseIf .Name = "Quality" Then
                                If .AttributeCount > 0 Then
                                    Dim newQuality As New ListViewItem
                                    Do While .MoveToNextAttribute 'Get attributes
                                        If .Name = "Name" Then
                                            newQuality.Text = .Value
                                        ElseIf .Name = "Color" Then
                                            newQuality.ForeColor = String2RGB(.Value)
                                        End If
                                    Loop
                                    frmMainWindow.lstQuality.Items.Add(newQuality)
                                End If
                            ElseIf .Name = "Typ" Then
                                Dim newTyp As New ListViewItem
                                If .AttributeCount > 0 Then
                                    Do While .MoveToNextAttribute 'Get attributes
                                        If .Name = "Name" Then
                                            newTyp.Text = .Value
                                        ElseIf .Name = "Color" Then
                                            newTyp.ForeColor = String2RGB(.Value)
                                        End If
                                    Loop
                                End If
                                frmMainWindow.lstTyp.Items.Add(newTyp)
                            ElseIf .Name = "Class" Then
                                Dim newClass As New ListViewItem
                                If .AttributeCount > 0 Then
                                    Do While .MoveToNextAttribute 'Get attributes
                                        If .Name = "Name" Then
                                            newClass.Text = .Value
                                        ElseIf .Name = "Color" Then
                                            newClass.ForeColor = String2RGB(.Value)
                                        End If
                                    Loop
                                End If
                                frmMainWindow.lstClass.Items.Add(newClass)
                            ' Boost elements in the data file fill lstBoosts. The per-item
                            ' lstBoost list is filled by LoadBoosts from separate files instead.
                            ElseIf .Name = "Boost" Then
                                Dim newBoost As New ListViewItem
                                If .AttributeCount > 0 Then
                                    Do While .MoveToNextAttribute 'Get attributes
                                        If .Name = "Text" Then
                                            newBoost.Text = .Value
                                        ElseIf .Name = "Color" Then
                                            newBoost.ForeColor = String2RGB(.Value)
                                        End If
                                    Loop
                                End If
                                frmMainWindow.lstBoosts.Items.Add(newBoost)
                            ElseIf .Name = "Item" Then
                                ' A new ListViewItem already has one subitem, its own Text. These
                                ' ten additions therefore give indices 0 to 10, matching the
                                ' eleven attributes SaveSettings writes per Item.
                                Dim newItem As New ListViewItem
                                newItem.SubItems.Add("") 'Desc
                                newItem.SubItems.Add("") 'Quality
                                newItem.SubItems.Add("") 'ReqLevel
                                newItem.SubItems.Add("") 'ReqStr
                                newItem.SubItems.Add("") 'ReqAgi
                                newItem.SubItems.Add("") 'ReqInt
                                newItem.SubItems.Add("") 'ReqClass
                                newItem.SubItems.Add("") 'Typ
                                newItem.SubItems.Add("") 'LastEdit
                                newItem.SubItems.Add("") 'Settings
                                If .AttributeCount > 0 Then
                                    Do While .MoveToNextAttribute 'Get attributes
                                        If .Name = "Name" Then
                                            ' SubItems(0) is the row's caption, so Name becomes
                                            ' the visible text of the row.
                                            newItem.SubItems(0).Text = .Value
                                        ElseIf .Name = "Desc" Then
                                            newItem.SubItems(1).Text = .Value
                                        ElseIf .Name = "Quality" Then
                                            newItem.SubItems(2).Text = .Value
                                        ElseIf .Name = "ReqLevel" Then
                                            newItem.SubItems(3).Text = .Value
                                        ElseIf .Name = "ReqStr" Then
                                            newItem.SubItems(4).Text = .Value
                                        ElseIf .Name = "ReqAgi" Then
                                            newItem.SubItems(5).Text = .Value
                                        ElseIf .Name = "ReqInt" Then
                                            newItem.SubItems(6).Text = .Value
                                        ElseIf .Name = "ReqClass" Then
                                            newItem.SubItems(7).Text = .Value
                                        ElseIf .Name = "Typ" Then
                                            newItem.SubItems(8).Text = .Value
                                        ElseIf .Name = "LastEdit" Then
                                            newItem.SubItems(9).Text = .Value
                                        ElseIf .Name = "Settings" Then
                                            newItem.SubItems(10).Text = .Value
                                        End If
                                    Loop
                                End If
                                frmMainWindow.lstSaveItems.Items.Add(newItem)
                            ElseIf .Name = "Skill" Then
                                ' One built-in subitem plus four added gives indices 0 to 4, which
                                ' hold Name, Desc, Typ, ManaCost and Passive in that order.
                                Dim newSkill As New ListViewItem
                                newSkill.SubItems.Add("") 'Desc
                                newSkill.SubItems.Add("") 'Typ
                                newSkill.SubItems.Add("") 'ManaCost
                                newSkill.SubItems.Add("") 'Passive
                                If .AttributeCount > 0 Then
                                    Do While .MoveToNextAttribute 'Get attributes
                                        If .Name = "Name" Then
                                            newSkill.SubItems(0).Text = .Value
                                        ElseIf .Name = "Desc" Then
                                            newSkill.SubItems(1).Text = .Value
                                        ElseIf .Name = "Typ" Then
                                            newSkill.SubItems(2).Text = .Value
                                        ElseIf .Name = "ManaCost" Then
                                            newSkill.SubItems(3).Text = .Value
                                        ElseIf .Name = "Passive" Then
                                            newSkill.SubItems(4).Text = .Value
                                        End If
                                    Loop
                                End If
                                frmMainWindow.lstSavedSkills.Items.Add(newSkill)
                            End If
                        ' Text and comment nodes have empty branches, so they are skipped like
                        ' every node type not listed.
                        Case Xml.XmlNodeType.Text
                        Case Xml.XmlNodeType.Comment
                    End Select
                Loop
                .Close()
            End With
            ' Runs only after a file was read, once all lists hold their new rows.
            frmMainWindow.CheckLimits()
        End If
    End Sub

    ''' <summary>
    ''' Writes the whole form state to the data file, replacing any existing file. The output is a
    ''' Data root holding one Config element, followed by Quality, Typ, Class, Boost, Skill and Item
    ''' elements in that order.
    ''' </summary>
    Public Sub SaveSettings(ByVal strConfigFile As String)
        Dim ConfigPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\data")
        ' Config path is Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        ' Create path's that dont exist
        If Not Directory.Exists(ConfigPath) Then
            ' The data folder is created on first save so the writer can open its file.
            ' CreateDirectory also creates any missing parent folders.
            Directory.CreateDirectory(ConfigPath)
        End If

        'Create the new writer
        Dim w As Xml.XmlTextWriter = New Xml.XmlTextWriter(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\data\" & strConfigFile), New Text.UnicodeEncoding)

        ''''''''''''''''''''''''''''''''''''''''''
        'Write the root element
        With w
            ' UnicodeEncoding writes UTF-16 with a byte-order mark. LoadSettings' XmlTextReader
            ' detects this encoding when it reads the file back.
            .Formatting = Xml.Formatting.Indented
            .Indentation = 4
            .WriteStartDocument()
            .WriteComment("Better dont touch this if you dont know what to do ;)")
            .WriteStartElement("Data")

            .WriteStartElement("Config")
            ' Colours are stored as "R,G,B" text by RGB2String. Alpha is not kept, so every colour
            ' comes back opaque through String2RGB.
            .WriteAttributeString("ColorText", RGB2String(frmMainWindow.ListView4.Items(0).ForeColor))
            .WriteAttributeString("ColorTextStr", RGB2String(frmMainWindow.ListView4.Items(1).ForeColor))
            .WriteAttributeString("ColorTextAgi", RGB2String(frmMainWindow.ListView4.Items(2).ForeColor))
            .WriteAttributeString("ColorTextInt", RGB2String(frmMainWindow.ListView4.Items(3).ForeColor))
            .WriteAttributeString("ItemTextLayout", frmMainWindow.txtItemTextLayout.Text)
            .WriteAttributeString("SkillTextLayout", frmMainWindow.txtSkillTextLayout.Text)
            .WriteAttributeString("ColorSkillName", RGB2String(frmMainWindow.ListView4.Items(4).ForeColor))
            .WriteAttributeString("ColorSkillDesc", RGB2String(frmMainWindow.ListView4.Items(5).ForeColor))
            .WriteAttributeString("ColorSkillLevel", RGB2String(frmMainWindow.ListView4.Items(6).ForeColor))
            .WriteAttributeString("ColorSkillManacost", RGB2String(frmMainWindow.ListView4.Items(7).ForeColor))
            .WriteAttributeString("ColorSkillTyp", RGB2String(frmMainWindow.ListView4.Items(8).ForeColor))
            .WriteAttributeString("sLvl", frmMainWindow.txtLvlShortname.Text)
            .WriteAttributeString("sLevel", frmMainWindow.txtLvlLongname.Text)
            .WriteAttributeString("sStr", frmMainWindow.txtStrShortname.Text)
            .WriteAttributeString("sStrength", frmMainWindow.txtStrLongname.Text)
            .WriteAttributeString("sAgi", frmMainWindow.txtAgiShortname.Text)
            .WriteAttributeString("sAgility", frmMainWindow.txtAgiLongname.Text)
            .WriteAttributeString("sInt", frmMainWindow.txtIntShortname.Text)
            .WriteAttributeString("sIntelligence", frmMainWindow.txtIntLongname.Text)
            .WriteAttributeString("windowPosition", Location2String(frmMainWindow.Location))
            ' Boolean.ToString yields "True" or "False", the text CBool reads back on load.
            .WriteAttributeString("autoPreview", frmMainWindow.cboxLivePreview.Checked.ToString)
            .WriteAttributeString("askForSaveAfterDel", frmMainWindow.cboxAskForSave.Checked.ToString)
            .WriteAttributeString("war3path", frmMainWindow.TextBox22.Text)
            .WriteEndElement() 'Close config node

            'Quality
            For Each quality As ListViewItem In frmMainWindow.lstQuality.Items
                ' For Quality, Typ, Class and Boost only the caption and ForeColor of each row are
                ' written; any further subitems of these rows are not saved.
                .WriteStartElement("Quality")
                .WriteAttributeString("Name", quality.Text)
                .WriteAttributeString("Color", RGB2String(quality.ForeColor))
                .WriteEndElement() 'Close Quality node
            Next

            'Typ
            For Each typ As ListViewItem In frmMainWindow.lstTyp.Items
                .WriteStartElement("Typ")
                .WriteAttributeString("Name", typ.Text)
                .WriteAttributeString("Color", RGB2String(typ.ForeColor))
                .WriteEndElement() 'Close Typ node
            Next

            'ReqClass
            For Each class1 As ListViewItem In frmMainWindow.lstClass.Items
                .WriteStartElement("Class")
                .WriteAttributeString("Name", class1.Text)
                .WriteAttributeString("Color", RGB2String(class1.ForeColor))
                .WriteEndElement() 'Close ReqClass node
            Next

            'Boost - Global boosts
            For Each boost As ListViewItem In frmMainWindow.lstBoosts.Items
                .WriteStartElement("Boost")
                .WriteAttributeString("Text", boost.Text)
                .WriteAttributeString("Color", RGB2String(boost.ForeColor))
                .WriteEndElement() 'Close Boost node
            Next

            'Saved skills
            For Each savedskill As ListViewItem In frmMainWindow.lstSavedSkills.Items
                ' Skill and Item rows are written by subitem index, so each must have at least 5
                ' or 11 subitems, the counts LoadSettings gives them.
                .WriteStartElement("Skill")
                .WriteAttributeString("Name", savedskill.SubItems(0).Text)
                .WriteAttributeString("Desc", savedskill.SubItems(1).Text)
                .WriteAttributeString("Typ", savedskill.SubItems(2).Text)
                .WriteAttributeString("ManaCost", savedskill.SubItems(3).Text)
                .WriteAttributeString("Passive", savedskill.SubItems(4).Text)
                .WriteEndElement() 'Close Skill node
            Next

            'Saved items
            For Each saveitem As ListViewItem In frmMainWindow.lstSaveItems.Items
                .WriteStartElement("Item")
                .WriteAttributeString("Name", saveitem.SubItems(0).Text)
                .WriteAttributeString("Desc", saveitem.SubItems(1).Text)
                .WriteAttributeString("Quality", saveitem.SubItems(2).Text)
                .WriteAttributeString("ReqLevel", saveitem.SubItems(3).Text)
                .WriteAttributeString("ReqStr", saveitem.SubItems(4).Text)
                .WriteAttributeString("ReqAgi", saveitem.SubItems(5).Text)
                .WriteAttributeString("ReqInt", saveitem.SubItems(6).Text)
                .WriteAttributeString("ReqClass", saveitem.SubItems(7).Text)
                .WriteAttributeString("Typ", saveitem.SubItems(8).Text)
                .WriteAttributeString("LastEdit", saveitem.SubItems(9).Text)
                .WriteAttributeString("Settings", saveitem.SubItems(10).Text)
                .WriteEndElement() 'Close Item node
            Next
            ' Close "Data" node, aka root node!
            .WriteEndElement()

            ' Flush pushes buffered output to the file before Close releases it; LoadSettings can
            ' open the file only after that.
            .Flush()
            .Close()
        End With
    End Sub

    ''' <summary>
    ''' Posts this build's version, the UI languages and a machine hash to the update service, then
    ''' acts on the reply. GetRequestStream and GetResponse block, so the calling thread waits for
    ''' the server.
    ''' </summary>
    Public Sub ThreadedCheckForUpdates(Optional ByVal bolMessageUp2date As Boolean = False)
        Try
            Dim strVersion As String = String.Format("{0}", My.Application.Info.Version.ToString)
            Dim strVersionString As String = frmMainWindow.strVersionString
            Dim strLanguage As String = System.Globalization.CultureInfo.CurrentCulture.TwoLetterISOLanguageName
            Dim strHDD As String = getCPUID
            Dim strMAC As String = getMacAddress()
            Dim strBoard As String = getMotherboardID()
            ' Only the MD5StringHash of the concatenated results of getCPUID, getMacAddress and
            ' getMotherboardID is sent, not the values themselves.
            Dim strMD5ID As String = MD5StringHash(strHDD & strMAC & strBoard)
            Dim strdebug As String = frmMainWindow.strVersionString
            '''''' START UPDATE CHECK
            Dim webReq As HttpWebRequest = HttpWebRequest.Create("http://updates.example/ext/wc3itemdesigner/version.php")
            'We going to use POST
            webReq.Method = "POST"
            ' The body is form-urlencoded: name=value pairs joined by &, with the username field
            ' sent empty.
            webReq.ContentType = "application/x-www-form-urlencoded"

            'Write params
            Dim sData As String = "version=" & strVersion & "&version_text= " & strdebug & "&lang_local=" & strLanguage & "&machineid=" & strMD5ID & "&username=" & "&lang=" & frmMainWindow.strLanguage

            ' ContentLength must be the UTF-8 byte count, not the character count, so that
            ' non-ASCII language or version text still matches the bytes written.
            Dim byteData As Byte() = Encoding.UTF8.GetBytes(sData)
            webReq.ContentLength = byteData.Length
            'Write request
            Dim reqData As IO.Stream = webReq.GetRequestStream()
            ' The request stream is written in full and closed before GetResponse, so the server
            ' receives the complete body.
            reqData.Write(byteData, 0, byteData.Length)
            reqData.Close()

            'Get response
            Dim webRes As HttpWebResponse = CType(webReq.GetResponse, HttpWebResponse)
            'Get response stream
            reqData = webRes.GetResponseStream
            'Read stream
            Dim reader As StreamReader = New StreamReader(reqData)
            'Get data
            Dim sResp As String = reader.ReadToEnd
            'Close streams
            reader.Close()
            reqData.Close()
            webRes.Close()
            '''''' END UPDATE CHECK
            'Returns:
            ' <RET-CODE>;<PLAIN-TEXT-MESSAGE>;<URL>
            'Return codes are:
            ' OK : Version up2date
            ' OOD : outdated! <URL> = download page!
            ' ERR : optional update
            Dim strVals() As String = sResp.Split(";"c)
            ' The reply is split on semicolons into code, message and download address. If the
            ' chosen branch indexes a field the reply lacks, an IndexOutOfRangeException goes to
            ' the general handler below, which ends the process.
            If Not strVals(0) = "OK" Then
                If strVals(0) = "ERR" Then
                    MsgBox(strVals(1)) 'Print message
                    LogToFile("There is a optional update! " & strVals(1))
                    ' Answering No leaves the program running. Answering Yes opens the page only
                    ' if GetWebUri accepts the address, and the program exits either way.
                    If MsgBox("Optional update available" & vbCrLf & "Launch download-website?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim uriDownload As Uri = GetWebUri(strVals(2))
                        If uriDownload IsNot Nothing Then Process.Start(uriDownload.AbsoluteUri)
                        Application.Exit()
                    End If
                ElseIf strVals(0) = "OOD" Then
                    MsgBox(strVals(1)) 'Print message
                    LogToFile("Version outdated. You must upgrade! " & strVals(1))
                    ' An outdated version always ends the program, even when the address is
                    ' unusable. After Application.Exit, End stops the process at once.
                    Dim uriDownload As Uri = GetWebUri(strVals(2))
                    If uriDownload IsNot Nothing Then Process.Start(uriDownload.AbsoluteUri)
                    Application.Exit()
                    End
                Else
                    ' An unknown code shows both the code and the raw reply, then the program
                    ' keeps running.
                    MsgBox("err" & vbCrLf & strVals(0))
                    MsgBox(sResp)
                End If
            Else
                LogToFile("Version up to date")
                ' An up-to-date result is only logged unless bolMessageUp2date asks for a message
                ' box.
                If bolMessageUp2date Then MsgBox("Version up2date.")
            End If
        Catch exp As WebException
            ' Any WebException, from connecting or from an error status raised by GetResponse,
            ' also closes the program after the message.
            MsgBox("Unable to connect to server." & vbCrLf & "Can't check for updates." & vbCrLf & exp.GetType.ToString, MsgBoxStyle.OkOnly, "Update")
            Application.Exit()
            End
        Catch exp As Exception
            ' Every other exception, including a reply with too few fields, shows this message and
            ' then ends the process.
            MsgBox("Sorry, something went wrong..." & vbCrLf & _
            "Please report bug at DORSATRO-Update", MsgBoxStyle.OkOnly, "Update")
            End
        End Try
    End Sub

    'Returns the download page as web address, or Nothing if it is no http/https address
    Private Function GetWebUri(ByVal strUrl As String) As Uri
        Dim uriResult As Uri = Nothing
        ' Only absolute http or https addresses pass. A relative path, a file: address or text
        ' that is not a URI gives Nothing, and callers then skip Process.Start.
        If Uri.TryCreate(strUrl, UriKind.Absolute, uriResult) AndAlso (uriResult.Scheme = Uri.UriSchemeHttp OrElse uriResult.Scheme = Uri.UriSchemeHttps) Then
            Return uriResult
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Puts strFiller in front until the length reaches intLen. FillTill("5", 3) gives "005".
    ''' A text already that long comes back unchanged, and a filler longer than one character can
    ''' overshoot intLen.
    ''' </summary>
    Function FillTill(ByVal strText As String, ByVal intLen As Integer, Optional ByVal strFiller As String = "0") As String
        ' When strText is shorter than intLen, strFiller must not be empty, or this loop never
        ' ends.
        While strText.Length < intLen
            strText = strFiller & strText
        End While
        Return strText
    End Function

    ''' <summary>
    ''' Produces decimal channels joined by commas, so red 255, green 128, blue 0 gives "255,128,0".
    ''' This is the format String2RGB parses.
    ''' </summary>
    Public Function RGB2String(ByVal colColor As Color) As String
        Return colColor.R.ToString & "," & colColor.G.ToString & "," & colColor.B.ToString
    End Function

    Public Function String2RGB(ByVal strString As String) As Color
        ' The text is split on commas for each channel, so "255,128,0" becomes an opaque colour.
        ' Fewer than three parts throws IndexOutOfRangeException, non-numeric parts throw from
        ' CInt, values outside 0 to 255 throw from FromArgb, and extra parts are ignored.
        Return Color.FromArgb(CInt(strString.Split(","c)(0)), CInt(strString.Split(","c)(1)), CInt(strString.Split(","c)(2)))
    End Function

    ''' <summary>
    ''' Wraps strString in a colour code: the fixed prefix "|c00", six hex digits, the text, then
    ''' "|r". "Sword" in 255,10,0 gives "|c00FF0A00Sword|r".
    ''' </summary>
    Public Function ColorString(ByVal strString As String, ByVal colColor As Color) As String
        ' Hex returns uppercase digits without leading zeros, so 10 gives "A". Padding below
        ' brings every channel to exactly two digits, keeping the code six digits long.
        Dim R As String = Hex(colColor.R)
        Dim G As String = Hex(colColor.G)
        Dim B As String = Hex(colColor.B)
        If R.Length = 1 Then
            R = "0" & R
        End If
        If G.Length = 1 Then
            G = "0" & G
        End If
        If B.Length = 1 Then
            B = "0" & B
        End If
        Return "|c00" & R & G & B & strString & "|r"
    End Function

    ''' <summary>
    ''' Builds up to three segments from strBefore, strString and strAfter, each wrapped in its own
    ''' colour code using colColor. An empty strBefore or strAfter adds no segment. With the
    ''' defaults, "Sword" in 255,0,0 gives "|c00FF0000Buy |r|c00FF0000Sword|r".
    ''' </summary>
    Public Function ColorBuyString(ByVal strString As String, ByVal colColor As Color, ByVal colText As Color, Optional ByVal strBefore As String = "Buy ", Optional ByVal strAfter As String = "") As String
        Dim R As String = Hex(colColor.R)
        Dim G As String = Hex(colColor.G)
        Dim B As String = Hex(colColor.B)

        Dim Rt As String = Hex(colText.R)
        Dim Gt As String = Hex(colText.G)
        Dim Bt As String = Hex(colText.B)
        If R.Length = 1 Then
            R = "0" & R
        End If
        If G.Length = 1 Then
            G = "0" & G
        End If
        If B.Length = 1 Then
            B = "0" & B
        End If
        If Rt.Length = 1 Then
            Rt = "0" & Rt
        End If
        If Gt.Length = 1 Then
            Gt = "0" & Gt
        End If
        If Bt.Length = 1 Then
            Bt = "0" & Bt
        End If
        Dim strOut As New System.Text.StringBuilder
        If strBefore.Length > 0 Then strOut.Append("|c00" & R & G & B & strBefore & "|r")
        strOut.Append("|c00" & R & G & B & strString & "|r") 'Name
        If strAfter.Length > 0 Then strOut.Append("|c00" & R & G & B & strAfter & "|r")
        Return strOut.ToString
    End Function

    ''' <summary>
    ''' Takes the description from frmMainWindow.txtSkillDescription and colours it with colColor.
    ''' It then appends either strPassiveText or one line per mana-cost level, both in the ForeColor
    ''' of ListView4 row 9.
    ''' </summary>
    Public Function ColorSillDescString(ByVal strString As String, ByVal strLevel As String, ByVal colColor As Color, ByVal colText As Color, ByVal colColorMana As Color, ByVal bolPassive As Boolean, ByVal lstManaLevels As ListView, ByVal strManaLevelsLayout As String, ByVal strPassiveText As String) As String
        Dim strOut As New System.Text.StringBuilder

        ' FillTill pads each hex channel to two digits, the same result as the manual padding in
        ' ColorString.
        Dim R As String = FillTill(Hex(colColor.R), 2, "0")
        Dim G As String = FillTill(Hex(colColor.G), 2, "0")
        Dim B As String = FillTill(Hex(colColor.B), 2, "0")

        Dim Rt As String = FillTill(Hex(colText.R), 2, "0")
        Dim Gt As String = FillTill(Hex(colText.G), 2, "0")
        Dim Bt As String = FillTill(Hex(colText.B), 2, "0")

        Dim Rm As String = FillTill(Hex(colColorMana.R), 2, "0")
        Dim Gm As String = FillTill(Hex(colColorMana.G), 2, "0")
        Dim Bm As String = FillTill(Hex(colColorMana.B), 2, "0")

        ' One colour code opens before the description and one "|r" closes after it, so a
        ' multi-line description shares a single code. Every line, the last included, ends with
        ' CRLF.
        strOut.Append("|c00" & R & G & B)
        For Each line As String In frmMainWindow.txtSkillDescription.Lines
            strOut.Append(line & vbCrLf)
        Next
        strOut.Append("|r" & vbCrLf)

        If bolPassive Then
            ' Passive skills show strPassiveText instead of mana levels. ListView4 must therefore
            ' have a row 9, or indexing it throws.
            strOut.Append(ColorString(strPassiveText, frmMainWindow.ListView4.Items(9).ForeColor))
        Else
            Dim strManaLevels As New Text.StringBuilder
            For Each lviItem As ListViewItem In lstManaLevels.Items
                ' Each row fills the layout literally. The layout "Level $level: $manacost" with a
                ' row holding "2" and "75" gives "Level 2: 75" plus CRLF. Every row needs a second
                ' subitem for its mana cost.
                strManaLevels.Append(strManaLevelsLayout.Replace("$level", lviItem.SubItems(0).Text).Replace("$manacost", lviItem.SubItems(1).Text) & vbCrLf)
            Next
            ' Each row adds at least CRLF, so a length above 1 means at least one row exists. An
            ' empty list appends nothing.
            If strManaLevels.ToString.Length > 1 Then
                strOut.Append(ColorString(strManaLevels.ToString, frmMainWindow.ListView4.Items(9).ForeColor))
            End If
        End If

        Return strOut.ToString
    End Function

    ''' <summary>
    ''' Colours the word "Learn" with colColor and the name with colText, separated by a space.
    ''' "Fireball" with 255,204,0 and 255,255,255 gives "|c00FFCC00Learn|r |c00FFFFFFFireball|r".
    ''' </summary>
    Public Function ColorLearnString(ByVal strString As String, ByVal colColor As Color, ByVal colText As Color) As String
        Dim R As String = Hex(colColor.R)
        Dim G As String = Hex(colColor.G)
        Dim B As String = Hex(colColor.B)

        Dim Rt As String = Hex(colText.R)
        Dim Gt As String = Hex(colText.G)
        Dim Bt As String = Hex(colText.B)
        If R.Length = 1 Then
            R = "0" & R
        End If
        If G.Length = 1 Then
            G = "0" & G
        End If
        If B.Length = 1 Then
            B = "0" & B
        End If
        If Rt.Length = 1 Then
            Rt = "0" & Rt
        End If
        If Gt.Length = 1 Then
            Gt = "0" & Gt
        End If
        If Bt.Length = 1 Then
            Bt = "0" & Bt
        End If
        Return ("|c00" & R & G & B & "Learn|r |c00" & Rt & Gt & Bt & strString & "|r")
    End Function

    ''' <summary>
    ''' The name gets colText and a fixed "[Level 1]" gets colColor, with a trailing space.
    ''' "Fireball" with 255,255,0 and 255,255,255 gives "|c00FFFFFFFireball|r |c00FFFF00[Level 1]|r
    ''' ".
    ''' </summary>
    Public Function ColorSkillString(ByVal strString As String, ByVal colColor As Color, ByVal colText As Color) As String
        Dim R As String = FillTill(Hex(colColor.R), 2, "0")
        Dim G As String = FillTill(Hex(colColor.G), 2, "0")
        Dim B As String = FillTill(Hex(colColor.B), 2, "0")

        Dim Rt As String = FillTill(Hex(colText.R), 2, "0")
        Dim Gt As String = FillTill(Hex(colText.G), 2, "0")
        Dim Bt As String = FillTill(Hex(colText.B), 2, "0")

        Return ("|c00" & Rt & Gt & Bt & strString & "|r |c00" & R & G & B & "[Level 1]|r ")
    End Function

    ''' <summary>
    ''' Wraps the lines of txtSkillDescription in one colour code, each line ending with CRLF, the
    ''' same way as the first part of ColorSillDescString.
    ''' </summary>
    Public Function ColorDescText(ByVal colColor As Color) As String
        Dim strDesc As String = "|c00" & FillTill(Hex(colColor.R), 2, "0") & FillTill(Hex(colColor.G), 2, "0") & FillTill(Hex(colColor.B), 2, "0")
        For Each line As String In frmMainWindow.txtSkillDescription.Lines
            strDesc &= line & vbCrLf
        Next
        strDesc &= "|r"
        Return strDesc
    End Function

    ''' <summary>
    ''' Builds an HTML span for a preview. ColorTranslator.ToHtml gives a colour name for known
    ''' colours, so "a&lt;b" in Color.Red gives &lt;span
    ''' style="color:Red;"&gt;a&amp;lt;b&lt;/span&gt;. Only angle brackets are escaped.
    ''' </summary>
    Public Function ColorStringHTML(ByVal strString As String, ByVal colColor As Color) As String
        strString = strString.Replace(">", "&gt;")
        strString = strString.Replace("<", "&lt;")
        Return "<span style=""color:" & ColorTranslator.ToHtml(colColor) & ";"">" & strString & "</span>"
    End Function

    ''' <summary>
    ''' Rebuilds six combo boxes from the captions of the matching list views; lstClass feeds both
    ''' cboxReqClass and cboxClasses. Clearing first keeps repeated calls from duplicating entries.
    ''' </summary>
    Public Sub ComboboxRefresh()
        frmMainWindow.cboxItemQuality.Items.Clear()
        frmMainWindow.cboxItemTyp.Items.Clear()
        frmMainWindow.cboxReqClass.Items.Clear()
        frmMainWindow.cBoxAddBoost.Items.Clear()
        frmMainWindow.cboxSkillTyp.Items.Clear()
        frmMainWindow.cboxClasses.Items.Clear()
        For Each lvi As ListViewItem In frmMainWindow.lstQuality.Items
            frmMainWindow.cboxItemQuality.Items.Add(lvi.Text)
        Next
        For Each lvi As ListViewItem In frmMainWindow.lstTyp.Items
            frmMainWindow.cboxItemTyp.Items.Add(lvi.Text)
        Next
        For Each lvi As ListViewItem In frmMainWindow.lstClass.Items
            frmMainWindow.cboxReqClass.Items.Add(lvi.Text)
            frmMainWindow.cboxClasses.Items.Add(lvi.Text)
        Next
        For Each lvi As ListViewItem In frmMainWindow.lstBoosts.Items
            frmMainWindow.cBoxAddBoost.Items.Add(lvi.Text)
        Next
        For Each lvi As ListViewItem In frmMainWindow.lstSkillTyps.Items
            frmMainWindow.cboxSkillTyp.Items.Add(lvi.Text)
        Next
        ' SelectedIndex 0 on an empty combo box throws ArgumentOutOfRangeException. The catch also
        ' skips the assignments after it, so an empty lstTyp leaves cboxReqClass and cboxSkillTyp
        ' unselected as well. cBoxAddBoost and cboxClasses are not preselected here.
        Try
            frmMainWindow.cboxItemQuality.SelectedIndex = 0
            frmMainWindow.cboxItemTyp.SelectedIndex = 0
            frmMainWindow.cboxReqClass.SelectedIndex = 0
            frmMainWindow.cboxSkillTyp.SelectedIndex = 0
        Catch exp As Exception
            'Yeah I know I'm lazy ;)
        End Try
    End Sub

    'Returns the size of a file in a human readable format
    Public Function GetFileSize(ByVal path As String) As String
        ' A missing file counts as 0 and yields "0 Bytes". Any exception, such as a path with
        ' invalid characters, yields "0 bytes" instead.
        Try
            Dim fInfo As New FileInfo(path) 'System.IO
            'If file not exits, return 0 bytes
            Dim FileSize As Single = IIf(fInfo.Exists = False, 0, fInfo.Length)
            'Get the size of the file in human-readable format
            Select Case FileSize
                'Bytes
                Case 0 To 1023
                    ' Sizes up to 1023 are shown unscaled, for example "512 Bytes".
                    GetFileSize = FileSize & " Bytes"
                    'Kylobytes    
                Case 1024 To 1048575
                    ' The format "###0.00" keeps two decimals, so 1536 bytes gives 1.5 and then
                    ' "1.50 KB".
                    GetFileSize = Format(FileSize / 1024, "###0.00") & " KB"
                    'Megabytes
                Case 1048576 To 1043741824
                    GetFileSize = Format(FileSize / 1048576, "###0.00") & " MB"
                    'Gigabytes
                Case Is > 1043741824
                    ' Larger values are divided by 1073741824, so 2147483648 bytes gives "2.00
                    ' GB".
                    GetFileSize = Format(FileSize / 1073741824, "###0.00") & " GB"
                Case Else
                    GetFileSize = "0 bytes"
            End Select
        Catch exp As Exception
            Return "0 bytes"
        End Try
    End Function

    ''' <summary>
    ''' Sums only the files directly inside proj under strProject, not those in subfolders, and
    ''' formats the total like GetFileSize. A missing folder gives "0 bytes"; an empty folder gives
    ''' "0 Bytes".
    ''' </summary>
    Public Function GetProjectDiskUsage(ByVal strProject As String) As String
        Dim ProjectPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\proj\" & strProject)
        Dim lngByteSize As Integer = 0
        If Directory.Exists(ProjectPath) Then
            For Each sFile As String In Directory.GetFiles(ProjectPath)
                Dim fInfo As New FileInfo(sFile)
                ' The running total is an Integer, so a sum above 2147483647 bytes raises
                ' OverflowException to the caller.
                lngByteSize += CInt(fInfo.Length)
            Next
            Select Case lngByteSize
                ' Get the size of the file in human-readable format
                Case 0 To 1023
                    Return lngByteSize & " Bytes"
                    'Kylobytes    
                Case 1024 To 1048575
                    ' The / operator is floating-point division in Visual Basic, so 1536 gives 1.5
                    ' and "1.50 KB" rather than a truncated whole number.
                    Return Format(lngByteSize / 1024, "###0.00") & " KB"
                    'Megabytes
                Case 1048576 To 1043741824
                    Return Format(lngByteSize / 1048576, "###0.00") & " MB"
                    'Gigabytes
                Case Is > 1043741824
                    Return Format(lngByteSize / 1073741824, "###0.00") & " GB"
                Case Else
                    Return "0 bytes"
            End Select
        Else
            Return "0 bytes"
        End If
    End Function

    ''' <summary>
    ''' Same total and formatting as GetProjectDiskUsage, but for the profile folder under boosts,
    ''' where SaveBoosts writes one file per item.
    ''' </summary>
    Public Function GetBoostsSize(ByVal strProfileName As String) As String
        Dim ProjectPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\boosts\" & strProfileName)
        Dim lngByteSize As Integer = 0
        If Directory.Exists(ProjectPath) Then
            For Each sFile As String In Directory.GetFiles(ProjectPath)
                Dim fInfo As New FileInfo(sFile)
                lngByteSize += CInt(fInfo.Length)
            Next
            Select Case lngByteSize
                ' Get the size of the file in human-readable format
                Case 0 To 1023
                    Return lngByteSize & " Bytes"
                    'Kylobytes    
                Case 1024 To 1048575
                    Return Format(lngByteSize / 1024, "###0.00") & " KB"
                    'Megabytes
                Case 1048576 To 1043741824
                    Return Format(lngByteSize / 1048576, "###0.00") & " MB"
                    'Gigabytes
                Case Is > 1043741824
                    Return Format(lngByteSize / 1073741824, "###0.00") & " GB"
                Case Else
                    Return "0 bytes"
            End Select
        Else
            Return "0 bytes"
        End If
    End Function

    ''' <summary>
    ''' Fills lstBoost from the boost file of one item in one profile. The list is cleared before
    ''' the file check, so an item without a boost file ends with an empty list.
    ''' </summary>
    Public Sub LoadBoosts(ByVal strItemName As String, ByVal strProfileName As String)
        ' Resume Next lets a failing statement be skipped while reading continues with the next
        ' one.
        On Error Resume Next
        frmMainWindow.lstBoost.Items.Clear()
        'Check for existing config
        If File.Exists(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\boosts\" & strProfileName & "\" & strItemName)) Then
            'Create the new reader
            Dim r As Xml.XmlReader = New Xml.XmlTextReader(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\boosts\" & strProfileName & "\" & strItemName)) With {.XmlResolver = Nothing}
            With r
                Do While .Read
                    Select Case .NodeType
                        Case Xml.XmlNodeType.Element
                            If .Name = "Boost" Then
                                ' A Boost element without attributes adds no row.
                                If .AttributeCount > 0 Then
                                    Dim newBoost As New ListViewItem
                                    Do While .MoveToNextAttribute 'Get attributes
                                        ' Int becomes the row caption and Text its second column.
                                        ' Because SubItems(0) is the caption, the appended Text
                                        ' lands at index 1 in either attribute order, the index
                                        ' SaveBoosts writes back.
                                        If .Name = "Int" Then ' Name of lviItem
                                            newBoost.Text = .Value
                                        ElseIf .Name = "Text" Then
                                            newBoost.SubItems.Add(.Value)
                                        End If
                                    Loop
                                    frmMainWindow.lstBoost.Items.Add(newBoost)
                                End If
                            End If

                    End Select
                Loop
                .Close()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Removes only that item's boost file and keeps the profile folder. A missing file is a no-op.
    ''' </summary>
    Public Sub DeleteBoosts(ByVal strItemName As String, ByVal strProfileName As String)
        Dim BoostPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\boosts\" & strProfileName)
        If File.Exists(Path.Combine(BoostPath, strItemName)) Then
            File.Delete(Path.Combine(BoostPath, strItemName))
        End If
    End Sub

    ''' <summary>
    ''' Writes lstBoost to the item's file in the profile's boost folder, replacing any earlier
    ''' file. The Boosts root and the Int and Text attribute names must match what LoadBoosts reads.
    ''' </summary>
    Public Sub SaveBoosts(ByVal strItemName As String, ByVal strProfileName As String)
        Dim BoostPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\boosts\" & strProfileName)
        ' Config path is Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        ' Create path's that dont exist
        If Not Directory.Exists(BoostPath) Then
            Directory.CreateDirectory(BoostPath)
        End If

        'Create the new writer
        Dim w As Xml.XmlTextWriter = New Xml.XmlTextWriter(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\boosts\" & strProfileName & "\" & strItemName), New UnicodeEncoding)

        ''''''''''''''''''''''''''''''''''''''''''
        'Write the root element
        With w
            .Formatting = Xml.Formatting.Indented
            .Indentation = 4
            .WriteStartDocument()

            .WriteStartElement("Boosts")

            'Boosts
            Try
                For Each lviItem As ListViewItem In frmMainWindow.lstBoost.Items
                    .WriteStartElement("Boost")
                    ' Each lstBoost row needs a second subitem. A Boost loaded without a Text
                    ' attribute has none, and saving it throws; the file is closed all the same.
                    .WriteAttributeString("Int", lviItem.SubItems(0).Text)
                    .WriteAttributeString("Text", lviItem.SubItems(1).Text)
                    .WriteEndElement()
                Next

                ' Close "Boosts" node, aka root node!
                .WriteEndElement()

                .Flush()
            Finally
                ' Finally closes the writer even when a row throws, so the file handle is released
                ' on both paths.
                .Close()
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Fills lstManacostLevels the same way LoadBoosts fills lstBoost. Level becomes the caption
    ''' and Manacost the second column, which are the two columns ColorSillDescString reads.
    ''' </summary>
    Public Sub LoadManacosts(ByVal strItemName As String, ByVal strProfileName As String)
        ' Resume Next lets a failing statement be skipped while reading continues with the next
        ' one.
        On Error Resume Next
        frmMainWindow.lstManacostLevels.Items.Clear()
        'Check for existing config
        If File.Exists(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\manacost\" & strProfileName & "\" & strItemName)) Then
            'Create the new reader
            Dim r As Xml.XmlReader = New Xml.XmlTextReader(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\manacost\" & strProfileName & "\" & strItemName)) With {.XmlResolver = Nothing}
            With r
                Do While .Read
                    Select Case .NodeType
                        Case Xml.XmlNodeType.Element
                            If .Name = "Manacost" Then
                                ' A Manacost element without attributes adds no row, and one
                                ' without a Manacost attribute gets no second column.
                                If .AttributeCount > 0 Then
                                    Dim newManacost As New ListViewItem
                                    Do While .MoveToNextAttribute 'Get attributes
                                        If .Name = "Level" Then ' Level
                                            newManacost.Text = .Value
                                        ElseIf .Name = "Manacost" Then ' Manacost
                                            newManacost.SubItems.Add(.Value)
                                        End If
                                    Loop
                                    frmMainWindow.lstManacostLevels.Items.Add(newManacost)
                                End If
                            End If
                    End Select
                Loop
                .Close()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Removes only that item's mana-cost file and keeps the profile folder. A missing file is a
    ''' no-op.
    ''' </summary>
    Public Sub DeleteManacosts(ByVal strItemName As String, ByVal strProfileName As String)
        Dim ManaCostPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\manacost\" & strProfileName)
        If File.Exists(Path.Combine(ManaCostPath, strItemName)) Then
            File.Delete(Path.Combine(ManaCostPath, strItemName))
        End If
    End Sub

    ''' <summary>
    ''' Writes lstManacostLevels to the item's file in the profile's manacost folder, replacing any
    ''' earlier file. A message box appears when the folder is created and again before every save.
    ''' </summary>
    Public Sub SaveManacosts(ByVal strItemName As String, ByVal strProfileName As String)
        Dim ManaCostPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\manacost\" & strProfileName)
        ' Config path is Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        ' Create path's that dont exist
        If Not Directory.Exists(ManaCostPath) Then
            Directory.CreateDirectory(ManaCostPath)
            MsgBox("Create dir", MsgBoxStyle.OkOnly)
        End If
        ' This length check comes after the folder is created. A one-character name such as "A" is
        ' rejected with a message and nothing is written, but the folder stays.
        If strItemName.Length < 2 Then
            MsgBox("Item name zu kur")
            Exit Sub
        End If

        'Create the new writer
        Dim strSaveAs As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\manacost\" & strProfileName & "\" & strItemName)
        MsgBox("save as " & vbCrLf & strSaveAs)
        Dim w As Xml.XmlTextWriter = New Xml.XmlTextWriter(strSaveAs, New UnicodeEncoding)

        ''''''''''''''''''''''''''''''''''''''''''
        'Write the root element
        With w
            .Formatting = Xml.Formatting.Indented
            .Indentation = 4
            .WriteStartDocument()

            .WriteStartElement("Manacosts")

            'Manacosts
            For Each lviItem As ListViewItem In frmMainWindow.lstManacostLevels.Items
                .WriteStartElement("Manacost")
                .WriteAttributeString("Level", lviItem.SubItems(0).Text)
                .WriteAttributeString("Manacost", lviItem.SubItems(1).Text)
                .WriteEndElement()
            Next

            ' Close "Manacosts" node, aka root node!
            .WriteEndElement()

            ' Flush pushes buffered output to the file before Close releases it, so LoadManacosts
            ' can read it afterwards.
            .Flush()
            .Close()
        End With
    End Sub
End Module
