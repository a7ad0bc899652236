' Handles the item part of the main form: listing item objects held in w3t, showing one object's
' modifications in editable controls, and copying item icon images out of the game's MPQ archives
' into a folder under the user's application data for preview. Button35_Click fills ListView5, and
' selecting an entry there fills the detail controls and the trigstr_ fields, then calls
' Button42_Click to fetch and render the icon. GenerateItemIcon and Button40_Click share the
' form-level archive fields objWar3XData and objWar3Data, and Button40's caption records whether
' those archives are open. Button32_Click clears all item, ability and map state and replaces w3t,
' w3s, w3a and w3u with new objects. ListView6 lists the project folders, and pressing Delete
' there removes one.
Imports System.IO

Partial Public Class frmMainWindow
    Inherits System.Windows.Forms.Form

    'things we nead to save...
    'general settings

    Public Sub GenerateItemIcon(ByVal strPath As String)
        'BLPJPG TO BMP
        Dim strImageDestinationPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\proj\" & modStuff.CleanStringForFilename(TextBox6.Text, "_")) & "\temp\images\" & strPath
        ' The destination copies the archive-internal path strPath under the project's temp\images
        ' folder. The project folder name is TextBox6's text passed through CleanStringForFilename
        ' with "_". For example, strPath "a\b.blp" ends up at ...\proj\<cleaned
        ' name>\temp\images\a\b.blp.
        MsgBox(strImageDestinationPath)
        'default wc3 inst path if we need it War3.mpq = for .blp files... 

        Dim war3reg As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Blizzard Entertainment\Warcraft III", True)
        ' GetValue with a "" default followed by ToString keeps strGamePath a non-null string, so
        ' a missing InstallPathX value only skips the expansion archive.
        Dim strGamePath As String = ""
        If Not war3reg Is Nothing Then
            strGamePath = war3reg.GetValue("InstallPathX", "").ToString
            '30% extra stuff in war3.mpq...
            If strGamePath.Length > 0 Then
                Dim strX3MpqPath As String = strGamePath & "\War3x.mpq"
                MsgBox(strX3MpqPath)
                Try
                    MsgBox(strX3MpqPath)
                    ' Archives opened before are closed first, so their files are let go.
                    If objWar3XData IsNot Nothing Then objWar3XData.Close()
                    ' Any archive opened earlier is replaced here in read-only form. If the open
                    ' fails, the registry key is closed and the method returns before War3.mpq is
                    ' touched, so nothing is exported.
                    objWar3XData = New MpqLib.Mpq.CArchive(strX3MpqPath, False, MpqLib.Mpq.EArchiveFormat.[ReadOnly])
                Catch ex As Exception
                    MsgBox(myLanguage.GetText("Error") & ": " & vbNewLine & ex.Message)
                    war3reg.Close()
                    Exit Sub
                End Try
            End If
            ' Lets the form process pending messages and repaint between the two archive opens.
            Application.DoEvents()
            'now lets open the War3.mpq
            Try
                If objWar3Data IsNot Nothing Then objWar3Data.Close()
                ' War3.mpq is found through the InstallPath value, not InstallPathX. The two
                ' values can point to different folders.
                objWar3Data = New MpqLib.Mpq.CArchive(war3reg.GetValue("InstallPath", "").ToString & "\War3.mpq", False, MpqLib.Mpq.EArchiveFormat.[ReadOnly])
            Catch ex As Exception
                MsgBox(myLanguage.GetText("ErrorCantLoadWar3MPQ") & vbNewLine & ex.Message)
                war3reg.Close()
                Exit Sub
            End Try
            ' The "Close" caption is the state flag Button40_Click reads, so its next click closes
            ' these archives instead of opening them again.
            Button40.Text = "Close"
        Else
            ' Without the registry key, no archive is opened and no export is attempted.
            MsgBox(myLanguage.GetText("War3PathNotFound"))
            Exit Sub
        End If
        ' The error paths above close the key themselves before returning, so it is closed exactly
        ' once on every path that opened it.
        war3reg.Close()

        ' An icon already on disk is never exported again. War3x.mpq is checked before War3.mpq,
        ' so the expansion copy wins when both hold the path; without an expansion path only
        ' War3.mpq is searched. Export errors are swallowed, which leaves no file behind.
        If File.Exists(strImageDestinationPath) = False Then
            ' CreateDirectory builds every missing level, which the nested folders copied from the
            ' archive path need.
            If Directory.Exists(Path.GetDirectoryName(strImageDestinationPath)) = False Then
                Directory.CreateDirectory(Path.GetDirectoryName(strImageDestinationPath))
            End If
            'now lets check if file exitst in the patch...
            If objWar3XData IsNot Nothing AndAlso objWar3XData.FileExists(strPath) = True Then
                Try
                    objWar3XData.ExportFile(strPath, strImageDestinationPath)
                Catch ex As Exception

                End Try

            Else
                ' objWar3Data is set at this point, because reaching here requires the War3.mpq
                ' open above to have succeeded.
                If objWar3Data.FileExists(strPath) = True Then
                    Try

                        objWar3Data.ExportFile(strPath, strImageDestinationPath)
                    Catch ex As Exception

                    End Try
                Else
                    'the item doesnt seem to exists here...
                End If

            End If
        End If

        'convert .blp 2 bmp
        Application.DoEvents()
        Try
            ' Opening and at once closing the file only checks that the export produced it. If
            ' nothing was written, the open throws and its message is shown; otherwise PictureBox4
            ' is repainted.
            Dim my2blp As New FileStream(strImageDestinationPath, FileMode.Open)
            my2blp.Close()
            PictureBox4.Refresh()
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the item detail panel from the single selected ListView5 entry. If its group header
    ''' contains "Orig", the Tag is matched against originalObjectId in the original table;
    ''' otherwise it is matched against newObjectId in the custom table. These are the Tag values
    ''' Button35_Click stores for each group.
    ''' </summary>
    Private Sub ListView5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView5.SelectedIndexChanged
        'get selected object data...
        If ListView5.SelectedItems.Count = 1 Then
            ' The lists, fields and trigstr_ values are cleared first, so a modification the new
            ' object lacks does not leave the previous object's value showing.
            ListView7.Items.Clear()
            ListView8.Items.Clear()

            ' The tab shows zero abilities until an "iabi" modification sets the real count.
            TabPageW3X3Skills.Text = myLanguage.GetText("ItemAbilityTab").Replace("$abilitys", (0).ToString)

            ClearImportedItemDataFields()
            trigstr_1 = ""
            trigstr_2 = ""
            trigstr_3 = ""
            trigstr_4 = ""
            trigstr_5 = ""

            ' The branch depends only on the group header text set by Button35_Click. Renaming
            ' those headers without "Orig" would send original items to the custom lookup.
            If ListView5.SelectedItems(0).Group.Header.Contains("Orig") = True Then
                'this is a original wc3 object...
                For Each dataobj As clsW3tObject In w3t._OriginalDataTable.objectDefinition
                    ' The loop does not stop at the first match. If two objects share an id, both
                    ' are applied and the later one's values overwrite the earlier.
                    If dataobj.originalObjectId = ListView5.SelectedItems(0).Tag.ToString Then
                        Label129.Text = ListView5.SelectedItems(0).Tag.ToString
                        For Each moddata As clsW3tMod In dataobj.modificationStruct
                            'we found data for this object
                            If moddata.modificationId = "igol" Then
                                ' CInt needs a numeric string, and NumericUpDown.Value throws if
                                ' the number is outside the control's Minimum..Maximum range.
                                ' Either failure ends the handler with an exception.
                                NumericUpDown3.Value = CInt(moddata.modificationValue)
                                NumericUpDown3.Enabled = True
                            ElseIf moddata.modificationId = "ilum" Then
                                LabelW3X31LumberCost.Value = CInt(moddata.modificationValue)
                                LabelW3X31LumberCost.Enabled = True
                            ElseIf moddata.modificationId = "unam" Then
                                ' The text box shows the string resolved through w3s.GetString,
                                ' while trigstr_1 keeps the raw stored value. Each of the five
                                ' text fields follows this same pairing.
                                TextBox12.Text = w3s.GetString(moddata.modificationValue)
                                TextBox12.Enabled = True
                                trigstr_1 = moddata.modificationValue
                            ElseIf moddata.modificationId = "utip" Then
                                TextBox13.Text = w3s.GetString(moddata.modificationValue)
                                TextBox13.Enabled = True
                                trigstr_2 = moddata.modificationValue
                            ElseIf moddata.modificationId = "utub" Then
                                TextBox18.Text = w3s.GetString(moddata.modificationValue)
                                TextBox18.Enabled = True
                                trigstr_3 = moddata.modificationValue
                            ElseIf moddata.modificationId = "ides" Then
                                TextBox17.Text = w3s.GetString(moddata.modificationValue)
                                TextBox17.Enabled = True
                                trigstr_4 = moddata.modificationValue
                            ElseIf moddata.modificationId = "ibuy" Then
                                TextBox19.Text = w3s.GetString(moddata.modificationValue)
                                TextBox19.Enabled = True
                                trigstr_5 = moddata.modificationValue
                            ElseIf moddata.modificationId = "iico" Then
                                ' The icon path is shown as stored, not resolved. Button42_Click
                                ' later reads this box to find the image inside the archives.
                                TextBox21.Text = moddata.modificationValue
                                TextBox21.Enabled = True
                            ElseIf moddata.modificationId = "icla" Then
                                ' Label125 receives the raw value and is not made editable.
                                Label125.Text = moddata.modificationValue
                            ElseIf moddata.modificationId = "iabi" Then
                                ' The value is a comma-separated id list, and empty parts are
                                ' skipped. For example, "ab,,cd," splits into four parts, adds two
                                ' rows to ListView8, and the tab shows 2.
                                Dim intAbilitysAmount As Integer = moddata.modificationValue.Split(","c).Length
                                Dim intAbilitysAmountEnabled As Integer = 0
                                For Each abilityID As String In moddata.modificationValue.Split(","c)
                                    Dim item As ListViewItem
                                    'ignore empty Ability IDs
                                    If abilityID.Length > 0 Then
                                        item = New ListViewItem(abilityID)
                                        ListView8.Items.Add(item)
                                        intAbilitysAmountEnabled += 1
                                    Else
                                        intAbilitysAmount -= 1
                                    End If
                                Next
                                TabPageW3X3Skills.Text = myLanguage.GetText("ItemAbilityTab").Replace("$abilitys", intAbilitysAmountEnabled.ToString)
                            End If


                            ' Every modification, matched above or not, is also listed raw in
                            ' ListView7, with its id kept as the Tag.
                            Dim item2 As New ListViewItem(moddata.modificationId)
                            item2.SubItems.Add(moddata.modificationValue)
                            item2.Tag = moddata.modificationId
                            ListView7.Items.Add(item2)
                        Next
                    End If

                Next
            Else
                'this is a user created custom object create by us
                For Each dataobj As clsW3tObject In w3t._CustomDataTable.objectDefinition
                    If dataobj.newObjectId = ListView5.SelectedItems(0).Tag.ToString Then
                        ' For custom objects, the label shows the base id followed by the new id
                        ' in parentheses.
                        Label129.Text = dataobj.originalObjectId & "(" & ListView5.SelectedItems(0).Tag.ToString & ")"
                        Dim modAmount As Integer = dataobj.modificationsAmount
                        For n As Integer = 0 To modAmount - 1
                            If dataobj.modificationStruct(0).modificationId = "igol" Then
                            End If
                        Next

                        ' The control mapping mirrors the original-object branch above, so a
                        ' change to one branch usually needs the same change in the other.
                        For Each moddata As clsW3tMod In dataobj.modificationStruct
                            'we found data for this object
                            If moddata.modificationId = "igol" Then
                                NumericUpDown3.Value = CInt(moddata.modificationValue)
                                NumericUpDown3.Enabled = True
                            ElseIf moddata.modificationId = "ilum" Then
                                LabelW3X31LumberCost.Value = CInt(moddata.modificationValue)
                                LabelW3X31LumberCost.Enabled = True
                            ElseIf moddata.modificationId = "unam" Then
                                TextBox12.Text = w3s.GetString(moddata.modificationValue)
                                TextBox12.Enabled = True
                                trigstr_1 = moddata.modificationValue
                            ElseIf moddata.modificationId = "utip" Then
                                TextBox13.Text = w3s.GetString(moddata.modificationValue)
                                TextBox13.Enabled = True
                                trigstr_2 = moddata.modificationValue
                            ElseIf moddata.modificationId = "utub" Then
                                TextBox18.Text = w3s.GetString(moddata.modificationValue)
                                TextBox18.Enabled = True
                                trigstr_3 = moddata.modificationValue
                            ElseIf moddata.modificationId = "ides" Then
                                TextBox17.Text = w3s.GetString(moddata.modificationValue)
                                TextBox17.Enabled = True
                                trigstr_4 = moddata.modificationValue
                            ElseIf moddata.modificationId = "ibuy" Then
                                TextBox19.Text = w3s.GetString(moddata.modificationValue)
                                TextBox19.Enabled = True
                                trigstr_5 = moddata.modificationValue
                            ElseIf moddata.modificationId = "iico" Then
                                TextBox21.Text = moddata.modificationValue
                                TextBox21.Enabled = True
                            ElseIf moddata.modificationId = "icla" Then
                                Label125.Text = moddata.modificationValue
                            ElseIf moddata.modificationId = "iabi" Then
                                Dim intAbilitysAmount As Integer = moddata.modificationValue.Split(","c).Length
                                For Each abilityID As String In moddata.modificationValue.Split(","c)
                                    Dim item As ListViewItem

                                    ' Here an id must be longer than two characters to be listed.
                                    ' The tab count is the number of split parts minus those
                                    ' skipped. For example, "abcd,,x" gives three parts, skips ""
                                    ' and "x", and shows 1.
                                    If abilityID.Length > 2 Then
                                        item = New ListViewItem(abilityID)
                                        ListView8.Items.Add(item)
                                    Else
                                        intAbilitysAmount -= 1
                                    End If
                                Next
                                TabPageW3X3Skills.Text = myLanguage.GetText("ItemAbilityTab").Replace("$abilitys", intAbilitysAmount.ToString)
                                ' Runs after ListView8 is filled for custom objects only; the
                                ' original branch does not call it.
                                UpdateItemSkillNames()
                            End If

                            Dim item2 As New ListViewItem(moddata.modificationId)
                            item2.SubItems.Add(moddata.modificationValue)
                            item2.Tag = moddata.modificationId
                            ListView7.Items.Add(item2)
                        Next
                    End If
                Next
            End If
            'fake render is icon
            Button42_Click(Me, Nothing)
            ' The icon lookup just before this line uses the TextBox21 path that the "iico"
            ' modification may have set.
            UpdateItemSummary()
        Else
        End If
        ' Also runs when the selection is not exactly one item, so the summary refreshes when the
        ' selection is cleared. After a single selection it runs twice.
        UpdateItemSummary()
    End Sub

    ''' <summary>
    ''' bolLogIt lets code that calls this directly close a project without log lines. When the
    ''' button raises the event, the default True applies.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs, Optional ByVal bolLogIt As Boolean = True) Handles btnCloseProject.Click
        If bolLogIt = True Then
            LogToListbox(ListBox1, myLanguage.GetText("CloseProject"))
        End If

        ' The map preview is let go here; loading a project closes the one before it first.
        If PictureBox9.BackgroundImage IsNot Nothing Then PictureBox9.BackgroundImage.Dispose()
        PictureBox9.BackgroundImage = Nothing
        ' Only PictureBox9's image is disposed; PictureBox4's background is just detached.
        PictureBox4.BackgroundImage = Nothing
        Label129.Text = "-"
        Label125.Text = ""
        TabPageW3X3Skills.Text = "Abilitys"
        Label137.Text = "-"
        Label146.Text = "-"
        TextBox10.Clear()
        TextBox43.Clear()
        ListView8.Items.Clear()
        ' Disabling close, save and export ties these buttons to a loaded project until another
        ' load enables them again.
        btnCloseProject.Enabled = False
        btnSaveProject.Enabled = False
        btnExportMap.Enabled = False
        strProjectName = ""
        ' strProjectName is cleared above, so the title falls back to the default label plus
        ' strVersionString.
        Me.Text = "WC3 Item & Skill Designer [default] - " & strVersionString
        ListView5.Items.Clear()
        ListView7.Items.Clear()
        'custom w3a abilitys
        ListView11.Items.Clear()
        ListView12.Items.Clear()
        lstSkillDetailsData.Items.Clear()
        ListView14.Items.Clear()
        ListView17.Items.Clear()
        ClearImportedItemDataFields()
        lblMapLoaded.Text = "-"
        TextBox20.Text = ""
        Label135.Text = "0 byte"

        'and keep going..
        w3t = New clsW3T
        ' Creating new w3s, w3a and w3u objects, along with the new w3t on the line above, drops
        ' every reference to the closed project's item, string, ability and unit data.
        w3s = New clsW3S
        w3a = New clsW3A
        w3u = New clsW3U
        If bolLogIt = True Then
            LogToListbox(ListBox1, myLanguage.GetText("ProjectClosed"))
        End If

    End Sub

    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        ' The button caption doubles as the open/closed state. "Close" means the archives were
        ' opened, and clicking then closes them instead of reopening. Without an expansion path
        ' only War3.mpq was opened.
        If Button40.Text = "Close" Then
            ' Errors while closing are swallowed. If Close throws, the caption stays "Close", and
            ' the next click tries closing again.
            Try
                If objWar3XData IsNot Nothing Then objWar3XData.Close()
                objWar3Data.Close()
                Button40.Text = "Load WarIII Data"
            Catch ex As Exception
            End Try
            Exit Sub
        End If
        'default wc3 inst path if we need it War3.mpq = for .blp files... 
        Dim war3reg As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Blizzard Entertainment\Warcraft III", True)
        Dim strGamePath As String = ""
        If Not war3reg Is Nothing Then
            strGamePath = war3reg.GetValue("InstallPathX", "").ToString
            '30% extra stuff in war3.mpq...
            If strGamePath.Length > 0 Then
                Dim strX3MpqPath As String = strGamePath & "\War3x.mpq"
                Try
                    ' Unlike GenerateItemIcon, this handler opens the archives with True and
                    ' ReadWrite. A failure on War3x.mpq stops it before War3.mpq is opened.
                    objWar3XData = New MpqLib.Mpq.CArchive(strX3MpqPath, True, MpqLib.Mpq.EArchiveFormat.ReadWrite)
                Catch ex As Exception
                    MsgBox("Error War3x.mpq.. " & vbNewLine & ex.Message)
                    war3reg.Close()
                    Exit Sub
                End Try
            End If
            'now lets open the War3.mpq
            Try
                ' The same InstallPath value GenerateItemIcon uses. The caption only changes to
                ' "Close" once this open succeeds.
                objWar3Data = New MpqLib.Mpq.CArchive(war3reg.GetValue("InstallPath", "").ToString & "\War3.mpq", True, MpqLib.Mpq.EArchiveFormat.ReadWrite)
            Catch ex As Exception
                MsgBox(myLanguage.GetText("ErrorCantLoadWar3MPQ") & vbNewLine & ex.Message)
                war3reg.Close()
                Exit Sub
            End Try
            Button40.Text = "Close"
        Else
            MsgBox("War3 Path not found!")
            Exit Sub
        End If
        war3reg.Close()
    End Sub

    ''' <summary>
    ''' Returns the new text only when the box is enabled, otherwise its current text. Assigning the
    ''' result back therefore leaves disabled boxes unchanged, and nothing is set inside the
    ''' function itself.
    ''' </summary>
    Public Function SetTextboxTextIfEnabled(ByVal txtTextbox As TextBox, ByVal strText As String) As String
        If txtTextbox.Enabled = True Then
            Return strText
        Else
            Return txtTextbox.Text
        End If
    End Function

    ''' <summary>
    ''' Copies text built from the skill designer into the item fields the selection handler
    ''' enabled. TextBox12, TextBox13 and TextBox19 get the learn string, and TextBox17 and
    ''' TextBox18 get the description. ListView4 needs at least eight items, since entries 4, 5 and
    ''' 7 supply the colours.
    ''' </summary>
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnW3X3GetFromSkillDesigner.Click
        TextBox12.Text = SetTextboxTextIfEnabled(TextBox12, ColorLearnString(txtSkillName.Text, ListView4.Items(5).ForeColor, ListView4.Items(4).ForeColor))
        TextBox13.Text = SetTextboxTextIfEnabled(TextBox13, ColorLearnString(txtSkillName.Text, ListView4.Items(5).ForeColor, ListView4.Items(4).ForeColor))
        TextBox17.Text = SetTextboxTextIfEnabled(TextBox17, ColorSillDescString(txtSkillName.Text, txtLevelSkill.Text, ListView4.Items(5).ForeColor, ListView4.Items(4).ForeColor, ListView4.Items(7).ForeColor, chkboxSkillIsPassive.Checked, lstManacostLevels, txtManaCostString.Text, TextBox3.Text))
        TextBox18.Text = SetTextboxTextIfEnabled(TextBox18, ColorSillDescString(txtSkillName.Text, txtLevelSkill.Text, ListView4.Items(5).ForeColor, ListView4.Items(4).ForeColor, ListView4.Items(7).ForeColor, chkboxSkillIsPassive.Checked, lstManacostLevels, txtManaCostString.Text, TextBox3.Text))
        TextBox19.Text = SetTextboxTextIfEnabled(TextBox19, ColorLearnString(txtSkillName.Text, ListView4.Items(5).ForeColor, ListView4.Items(4).ForeColor))
        UpdateItemSummary()
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        'add cDataTable Summary
        ListView5.Items.Clear()
        ListView5.BeginUpdate()
        ' Both headers come from numberOfObjects. If that differs from the actual list length, the
        ' header count and the rows disagree.
        ListView5.Groups(0).Header = "Original items (" & w3t._OriginalDataTable.numberOfObjects.ToString & ")"
        ListView5.Groups(1).Header = "Custom items (" & w3t._CustomDataTable.numberOfObjects.ToString & ")"
        For Each cobject As clsW3tObject In w3t._OriginalDataTable.objectDefinition
            ' The row text defaults to "originalId;newId" and is replaced by the resolved name
            ' when an "unam" modification exists. If there are several, the last one wins.
            Dim item As New ListViewItem(cobject.originalObjectId & ";" & cobject.newObjectId)
            item.Group = ListView5.Groups(0)
            ' Original rows are keyed by originalObjectId and custom rows by newObjectId, matching
            ' the lookups in ListView5_SelectedIndexChanged.
            item.Tag = cobject.originalObjectId
            'get Name
            For Each modif As clsW3tMod In cobject.modificationStruct
                If modif.modificationId = "unam" Then
                    item.Text = w3s.GetString(modif.modificationValue)
                End If
            Next
            ListView5.Items.Add(item)
        Next
        For Each cobject As clsW3tObject In w3t._CustomDataTable.objectDefinition
            Dim item As New ListViewItem(cobject.originalObjectId & ";" & cobject.newObjectId)
            item.Group = ListView5.Groups(1)
            item.Tag = cobject.newObjectId
            'get Name
            For Each modif As clsW3tMod In cobject.modificationStruct
                If modif.modificationId = "unam" Then
                    item.Text = w3s.GetString(modif.modificationValue)
                End If
            Next
            ListView5.Items.Add(item)
        Next
        ListView5.EndUpdate()
    End Sub

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        ' Fetches the icon path currently typed in TextBox21 through the form-level archives.
        GenerateItemIcon(TextBox21.Text)
    End Sub

    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        ' Paths of four characters or fewer are ignored, so an empty or near-empty icon field does
        ' nothing.
        If TextBox21.Text.Length > 4 Then
            'default wc3 inst path if we need it War3.mpq = for .blp files... 
            Dim strImageDestinationPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\proj\temp\images\") & TextBox21.Text
            ' The image goes to the shared temp\images folder, not a project folder as in
            ' GenerateItemIcon. The map archive is looked up in the current project's folder as
            ' map.wc3.
            Dim strMapDestinationPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\proj\" & strProjectName & "\map.wc3")
            'convert .blp 2 bmp
            Dim strShortFilename As String = strImageDestinationPath.Substring(0, strImageDestinationPath.Length - 3) & "TGA"
            If File.Exists(strShortFilename) = True Then
                Dim mytga As New clsTGA
                'pic with .tga
                PictureBox4.Image = mytga.ConvertTga2Bmp(strShortFilename)
                Exit Sub
            End If

            'now check if file exists...
            If File.Exists(strImageDestinationPath) = False Then
                'check for directory
                If Directory.Exists(Path.GetDirectoryName(strImageDestinationPath)) = False Then
                    Directory.CreateDirectory(Path.GetDirectoryName(strImageDestinationPath))
                End If
            End If
            'ok folder exits
            'check war3x.mpq, war3.mpq and then the mapfile
            Try
                ' The archives are searched in this order: War3x.mpq, war3.mpq, the project's
                ' map.wc3, then War3Patch.mpq. The folder comes from TextBox22. Each later archive
                ' is opened only when the earlier one lacks the file, and the first hit is
                ' exported.
                Using objWar3XDat As New MpqLib.Mpq.CArchive(TextBox22.Text & "\War3x.mpq")
                    ' If any archive fails to open, control jumps to the Catch, so archives later
                    ' in the chain are not searched.
                    If objWar3XDat.FileExists(TextBox21.Text) Then
                        objWar3XDat.ExportFile(TextBox21.Text, strImageDestinationPath)
                    Else
                        Using objWar3Dat As New MpqLib.Mpq.CArchive(TextBox22.Text & "\war3.mpq")
                            If objWar3Dat.FileExists(TextBox21.Text) Then
                                objWar3Dat.ExportFile(TextBox21.Text, strImageDestinationPath)
                            Else
                                Using objItemDataMapDat As New MpqLib.Mpq.CArchive(strMapDestinationPath)
                                    If objItemDataMapDat.FileExists(TextBox21.Text) Then
                                        objItemDataMapDat.ExportFile(TextBox21.Text, strImageDestinationPath)
                                    Else
                                        Using objWar3PatchDat As New MpqLib.Mpq.CArchive(TextBox22.Text & "\War3Patch.mpq")
                                            If objWar3PatchDat.FileExists(TextBox21.Text) Then
                                                objWar3PatchDat.ExportFile(TextBox21.Text, strImageDestinationPath)
                                            Else
                                                'nothing found
                                                Dim strInfoData As String = myLanguage.GetText("IconNotFound")
                                                ' The message appears only when all four archives
                                                ' opened and none contained the path.
                                                MsgBox(strInfoData)
                                            End If
                                            objWar3PatchDat.Close()
                                        End Using
                                    End If
                                    objItemDataMapDat.Close()
                                End Using
                            End If
                            objWar3Dat.Close()
                        End Using
                    End If
                    objWar3XDat.Close()
                End Using
            Catch ex As Exception
                MsgBox(myLanguage.GetText("Error") & ": " & vbNewLine & ex.Message)
            End Try

            ' Pending messages are handled before Button50_Click renders the image from the
            ' exported file.
            Application.DoEvents()

            'bmp des ImageDecriptor
            Button50_Click(Me, Nothing)
        Else

        End If

    End Sub

    Private Sub TextBox22_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox22.TextChanged
        ' Any edit of the game folder marks the project as unsaved.
        bolSaved = False
    End Sub

    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
    End Sub

    Private Sub LinkLabel15_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel45.LinkClicked, LinkLabel15.LinkClicked, LinkLabel16.LinkClicked, LinkLabel17.LinkClicked, LinkLabel18.LinkClicked, LinkLabel24.LinkClicked
        ' All six link labels jump to tab index 9, which requires TabControl1 to have at least ten
        ' pages.
        TabControl1.SelectedTab = TabControl1.TabPages(9)
    End Sub

    Private Sub RefreshProjectlist(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        'first clear the liste
        ListView6.Items.Clear()

        ' Every subfolder here is treated as a project except "temp", which holds the shared image
        ' cache Button42_Click writes to.
        Dim strProjectDirectory As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\proj\")
        If Directory.Exists(strProjectDirectory) = True Then

            'get all projects..
            For Each Project As String In Directory.GetDirectories(strProjectDirectory)
                Dim pdirinf As New DirectoryInfo(Project)
                If Not pdirinf.Name = "temp" Then
                    Dim item As New ListViewItem(pdirinf.Name)
                    ListView6.Items.Add(item)
                End If
            Next
        End If
        ' A width of -1 sizes the column to its longest entry.
        ListView6.Columns(0).Width = -1
    End Sub

    ''' <summary>
    ''' Delete acts on the first selected project only after a Yes confirmation. The folder is
    ''' removed recursively, and the list is rebuilt whether or not the delete succeeded.
    ''' </summary>
    Private Sub ListView6_KeyDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView6.KeyDown
        If ListView6.SelectedItems.Count > 0 Then
            If e.KeyCode = Keys.Delete Then
                If MsgBox(myLanguage.GetText("DeleteProjectConfirm"), MsgBoxStyle.YesNo, myLanguage.GetText("AreYouSure")) = MsgBoxResult.Yes Then
                    'here we can delete a project...
                    Dim strProjectDirectory As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\proj\" & ListView6.SelectedItems(0).SubItems(0).Text & "\")
                    Try
                        Directory.Delete(strProjectDirectory, True)
                    Catch ex As Exception
                        MsgBox("Error deleting project")
                    End Try
                    RefreshProjectlist(Me, Nothing)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Updates the default frmLoadProject instance. Refresh forces a repaint, because the caller
    ''' may be keeping the UI thread busy. intPBarValue must lie within the progress bar's
    ''' Minimum..Maximum range, or setting Value throws.
    ''' </summary>
    Private Sub UpdateLoadingProgress(ByVal strText As String, ByVal intPBarValue As Integer)
        My.Forms.frmLoadProject.Label2.Text = strText
        My.Forms.frmLoadProject.ProgressBar1.Value = intPBarValue
        My.Forms.frmLoadProject.Refresh()
    End Sub
End Class
