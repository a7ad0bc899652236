Partial Public Class frmMainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Double-clicking a project row loads that project. The project folder under application data,
    ''' named after the row's first column, is read file by file into the shared w3t, w3s, w3a, w3u
    ''' and w3i objects. The list views are then rebuilt from those objects while frmLoadProject
    ''' shows progress. Nothing happens unless at least one row is selected.
    ''' </summary>
    Private Sub ListView6_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ListView6.MouseDoubleClick
        If Me.ListView6.SelectedItems.Count > 0 Then
            'Open the dialog.
            frmLoadProject.Location = New Point(System.Windows.Forms.Control.MousePosition.X - 50, System.Windows.Forms.Control.MousePosition.Y - 80)
            ' The dialog is placed relative to the cursor. With the cursor at (400, 300), its
            ' top-left corner lands at (350, 220), so it opens near where the user clicked.
            frmLoadProject.Show()

            UpdateLoadingProgress(myLanguage.GetText("Init"), 5)

            ' Called with a False third argument before any state of the new project is set, and
            ' the close button is enabled right after it.
            Button32_Click(Me, Nothing, False)

            btnCloseProject.Enabled = True

            UpdateLoadingProgress(myLanguage.GetText("Preparing"), 10)

            ' The name comes from the first column of the first selected row. The same text also
            ' picks the folder below, so the title and the folder always refer to the same row.
            strProjectName = ListView6.SelectedItems(0).SubItems(0).Text

            Me.Text = "WC3 Item & Skill Designer [default] [" + strProjectName + "] - " + strVersionString

            UpdateLoadingProgress(myLanguage.GetText("GetFiles"), 15)
            Dim strErrors As New System.Text.StringBuilder
            Dim strWarnings As New System.Text.StringBuilder
            Dim strSuccess As New System.Text.StringBuilder

            Dim iVersions(3) As Integer

            Dim _decIDs(2) As Integer

            ' The path ends with a separator, so every later file name is appended by plain
            ' concatenation, e.g. strProjectFolder & "war3map.w3t".
            Dim strProjectFolder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\proj\" + ListView6.SelectedItems(0).SubItems(0).Text + "\")

            Try
                'Get map data from the wc3 file.
                'So this function shows stuff as "map path", "map name" which are not accessible in
                'general in the WTS, W3T files.
                UpdateLoadingProgress(myLanguage.GetText("ReadMapData"), 20)
                ' map.wc3 is the only file whose absence stops loading. The dialog closes and the
                ' handler returns, skipping every later step, although the window title and the
                ' close button have already been changed above.
                If Not IO.File.Exists(strProjectFolder & "map.wc3") Then
                    MsgBox(myLanguage.GetText("MapFileNotFound"))
                    frmLoadProject.Close()
                    Return
                End If
                ' Header layout as read here: 4 chars, an Int32, a zero-terminated name, another
                ' Int32, then the Int32 player count. The reads must keep this order, because each
                ' BinaryReader call advances the stream position.
                Using objStream As New IO.FileStream(strProjectFolder & "map.wc3", IO.FileMode.Open)
                    ' Encoding.Default makes ReadChars and ReadChar decode the header text with
                    ' the system ANSI code page.
                    Dim objReader As New IO.BinaryReader(objStream, System.Text.Encoding.Default)

                    Dim strMagic As String = New String(objReader.ReadChars(4))
                    Dim intUnknown As Integer = objReader.ReadInt32

                    'Read the zero terminated string:
                    Dim strMapName As New System.Text.StringBuilder
                    Dim charTester As Char = objReader.ReadChar
                    ' If no zero char occurs before the end of the file, ReadChar throws
                    ' EndOfStreamException. The Catch below reports it, and loading then continues
                    ' with the other files.
                    While charTester <> Chr(0)
                        strMapName.Append(charTester)
                        charTester = objReader.ReadChar
                    End While
                    ' lblMapLoaded gets the name alone. TextBox20 gets it appended after a
                    ' localized label and is never cleared in this handler, so repeated loads keep
                    ' adding lines to it.
                    lblMapLoaded.Text = strMapName.ToString

                    TextBox20.Text &= myLanguage.GetText("MapName") & strMapName.ToString & vbNewLine

                    Dim intUnknown2 As Integer = objReader.ReadInt32

                    Dim WC3MapFlag As New clsT34Stuff.WC3MapFlags
                    Dim bolMeleeMap As Boolean = WC3MapFlag.IsOn(clsT34Stuff.WC3MapFlags.MeleeMap)

                    ' Read after intUnknown2, so this is the fifth header field.
                    Dim intPlayerCount As Integer = objReader.ReadInt32 'Number of players in the map.
                    TextBox20.Text &= "Number of Players: " & intPlayerCount.ToString & vbNewLine


                    objReader.Close()
                End Using
            Catch ex As Exception
                ' A failure while reading the header only shows a message. Execution falls
                ' through, and the object files below are still read.
                MsgBox(myLanguage.GetText("Error") & ": " & vbNewLine & ex.Message)

            End Try

            UpdateLoadingProgress(myLanguage.GetText("InitFiles"), 30)
            ' Each of these files is optional. A missing one is skipped with no message, and its
            ' object is not read here.
            Dim strW3T As String = strProjectFolder & "war3map.w3t"
            Dim strWTS As String = strProjectFolder & "war3map.wts"
            Dim strW3A As String = strProjectFolder & "war3map.w3a"
            Dim strW3U As String = strProjectFolder & "war3map.w3u"
            Dim strW3I As String = strProjectFolder & "war3map.w3i"

            UpdateLoadingProgress(myLanguage.GetText("ReadingW3T"), 33)
            If IO.File.Exists(strW3T) Then
                ' The log line is written only when the file exists, so the log shows which files
                ' were actually found.
                LogToListbox(ListBox1, myLanguage.GetText("ReadingW3T"))
                Using objStream As IO.Stream = New IO.FileStream(strW3T, IO.FileMode.Open)
                    Dim objReader As New IO.BinaryReader(objStream, System.Text.Encoding.Default)
                    ' The leading Int32 of each object file is consumed here, so the parser
                    ' receives the reader positioned just past it. iVersions(0) is reused for
                    ' every file and ends up holding the last version read.
                    iVersions(0) = objReader.ReadInt32
                    w3t.readW3T(objReader)
                    objReader.Close()
                End Using
            End If

            UpdateLoadingProgress(myLanguage.GetText("ReadingWTS"), 35)
            If IO.File.Exists(strWTS) Then
                LogToListbox(ListBox1, myLanguage.GetText("ReadingWTS"))
                ' The string table is loaded by path before w3a, w3u and w3i. That order matters:
                ' the w3i text below and the later list building resolve names through
                ' w3s.GetString.
                w3s.LoadW3S(strWTS)
            End If

            UpdateLoadingProgress(myLanguage.GetText("ReadingW3A"), 40)
            If IO.File.Exists(strW3A) Then
                LogToListbox(ListBox1, myLanguage.GetText("ReadingW3A"))
                Using objStream As IO.Stream = New IO.FileStream(strW3A, IO.FileMode.Open)
                    Dim objReader As New IO.BinaryReader(objStream, System.Text.Encoding.Default)
                    iVersions(0) = objReader.ReadInt32
                    w3a.read(objReader)
                    objReader.Close()
                End Using
            End If

            UpdateLoadingProgress(myLanguage.GetText("ReadingW3U"), 45)
            If IO.File.Exists(strW3U) Then
                LogToListbox(ListBox1, myLanguage.GetText("ReadingW3U"))
                Using objStream As IO.Stream = New IO.FileStream(strW3U, IO.FileMode.Open)
                    Dim objReader As New IO.BinaryReader(objStream, System.Text.Encoding.Default)
                    iVersions(0) = objReader.ReadInt32

                    ' Debug-only log of the version integer just read from war3map.w3u.
                    If bolDebug Then
                        LogToListbox(ListBox1, "w3u version: " & iVersions(0))
                    End If

                    w3u.read(objReader)
                    objReader.Close()
                End Using
            End If

            UpdateLoadingProgress(myLanguage.GetText("ReadingW3I"), 45)
            If IO.File.Exists(strW3I) Then
                LogToListbox(ListBox1, myLanguage.GetText("ReadingW3I"))
                Using objStream As IO.Stream = New IO.FileStream(strW3I, IO.FileMode.Open)
                    Dim objReader As New IO.BinaryReader(objStream, System.Text.Encoding.Default)
                    ' No leading integer is read for w3i, so w3i.read gets the reader at the very
                    ' start of the file.
                    w3i.read(objReader)
                    objReader.Close()
                End Using

                ' Author, description and recommended players are all passed through
                ' w3s.GetString, which is why this block has to come after LoadW3S above.
                TextBox20.Text &= myLanguage.GetText("MapAuthor") & w3s.GetString(w3i._MapAuthor)
                TextBox20.Text &= myLanguage.GetText("MapDescription") & w3s.GetString(w3i._MapDescription) & vbNewLine
                ' _NumberOfSaves is what gets shown as the map version.
                TextBox20.Text &= myLanguage.GetText("MapVersion") & w3i._NumberOfSaves & " (Number of saves)" & vbCrLf

                TextBox20.Text &= myLanguage.GetText("MapPlayersRecommended") & w3s.GetString(w3i._PlayersRecommended) & vbCrLf
            End If

            'Get the map preview.
            UpdateLoadingProgress(myLanguage.GetText("LoadMapPreview"), 47)
            Dim strMapPreview As String = strProjectFolder & "war3mapMap.blp"
            ' The extension is swapped by cutting the last three characters, so
            ' ".../war3mapMap.blp" becomes ".../war3mapMap.TGA". This assumes the preview name
            ' ends in a three-letter extension.
            Dim strMapPreviewTGA As String = strMapPreview.Substring(0, strMapPreview.Length - 3) + "TGA"
            Dim strBlpConv As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\plugins\BLPconv.exe")
            ' This only updates the progress text. The TGA check below still runs, so a TGA left
            ' from an earlier conversion is still shown.
            If IO.File.Exists(strMapPreview) = False Then
                UpdateLoadingProgress(myLanguage.GetText("NoMapPreviewFound"), 47)

            End If
            ' An existing TGA wins, so the converter only runs when no TGA is present yet,
            ' typically on the first load of a project with a BLP preview.
            If IO.File.Exists(strMapPreviewTGA) Then
                Dim clsTGA As New clsTGA
                LogToListbox(ListBox1, myLanguage.GetText("LoadWar3Map"))
                Me.PictureBox9.BackgroundImage = clsTGA.ConvertTga2Bmp(strMapPreviewTGA)
            Else
                If IO.File.Exists(strMapPreview) Then
                    If IO.File.Exists(strBlpConv) Then

                        'Make a new Process object.
                        Dim process_blpConv As New Process
                        With process_blpConv.StartInfo
                            .FileName = strBlpConv
                            ' The path is wrapped in quotes so that a folder name with spaces
                            ' reaches the converter as a single argument.
                            .Arguments = """" + strMapPreview + """"
                            .CreateNoWindow = True
                            ' Do not use the shell.
                            .RedirectStandardInput = True
                            .RedirectStandardOutput = True
                            .RedirectStandardError = True
                            ' UseShellExecute must be False for the three redirect settings above
                            ' to be accepted by Process.Start.
                            .UseShellExecute = False
                        End With
                        ' Start the Process running.
                        process_blpConv.Start()

                        ' This is a busy wait. DoEvents keeps the window painting while the
                        ' converter runs, but it also lets other event handlers run in the middle
                        ' of this load. There is no timeout, so the loop lasts as long as the
                        ' converter process does.
                        Do While Not process_blpConv.HasExited
                            System.Windows.Forms.Application.DoEvents()
                        Loop
                        If Not Me.PictureBox9.Image Is Nothing Then Me.PictureBox9.Image.Dispose()
                        Dim clsTGA As New clsTGA
                        LogToListbox(ListBox1, myLanguage.GetText("LoadWar3Map"))
                        ' This assumes the converter wrote the TGA next to the BLP under the name
                        ' built above. Otherwise ConvertTga2Bmp receives the path of a file that
                        ' does not exist.
                        Me.PictureBox9.BackgroundImage = clsTGA.ConvertTga2Bmp(strMapPreviewTGA)
                    Else
                        ' Without the converter the user only sees a message, and loading
                        ' continues with no preview.
                        LogToListbox(ListBox1, myLanguage.GetText("BLPConvMissing"))
                        MsgBox(myLanguage.GetText("NoBLPConvCantShowMapPrev"))
                    End If

                End If

            End If

            UpdateLoadingProgress("Link data...", 50)

            ' Refresh and DoEvents let the dialog repaint its new progress text before the long
            ' list-building steps.
            frmLoadProject.Refresh()
            Application.DoEvents()
            LogToListbox(ListBox1, myLanguage.GetText("ProcessData"))

            Label135.Text = GetProjectDiskUsage(strProjectName)

            UpdateLoadingProgress(myLanguage.GetText("DisplayStringData"), 65)
            ' The four steps below rebuild the views from the objects filled above, so they must
            ' stay after the reads. They cover strings, items via Button35_Click, skills from w3a
            ' and units from w3u, with progress at 65, 75, 85 and 95.
            DisplayStringData(Me, Nothing)

            UpdateLoadingProgress(myLanguage.GetText("DisplayItemData"), 75)
            Button35_Click(Me, Nothing)

            UpdateLoadingProgress(myLanguage.GetText("DisplaySkillData"), 85)
            LoadSkillData(Me, Nothing)

            UpdateLoadingProgress(myLanguage.GetText("DisplayUnitData"), 95)
            LoadUnitData(Me, Nothing)

            UpdateLoadingProgress(myLanguage.GetText("Done"), 100)

            'Close the progress dialog. If closed, the project successfully completed loading.

            frmLoadProject.Close()

            ' Save and export become available only at the end of a full load. The early return on
            ' a missing map.wc3 leaves both buttons as they were.
            LogToListbox(ListBox1, myLanguage.GetText("DoneProjectLoaded"))

            btnSaveProject.Enabled = True

            btnExportMap.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' This runs on every selection change, so while BLPconv.exe is absent from the plugins folder
    ''' the user is asked again each time another row is selected.
    ''' </summary>
    Private Sub ListView6_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ListView6.SelectedIndexChanged
        Dim strBlpConv As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\plugins\BLPconv.exe")
        If IO.File.Exists(strBlpConv) = False Then
            Dim result As MsgBoxResult = MsgBox(myLanguage.GetText("MissingPlugin").Replace("$plugin", "BLPConv.exe") & vbNewLine & myLanguage.GetText("DownloadNowQ"), MsgBoxStyle.OkCancel)
            If result = MsgBoxResult.Ok Then
                ' The plugins folder is created before the download so that the target path has an
                ' existing parent folder.
                If Not IO.Directory.Exists(System.IO.Path.GetDirectoryName(strBlpConv)) Then
                    IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strBlpConv))
                End If
                Try
                    My.Computer.Network.DownloadFile("http://www.mapdesigner-downloads.example/wc3itemskilldesigner/download/version/0.4.5.0/BLPconv.exe", strBlpConv)
                    MsgBox(myLanguage.GetText("DownloadComplete"))
                Catch ex As Exception
                    ' Download errors are only shown. No partial state is tracked, and the next
                    ' selection change checks for the file again.
                    MsgBox(myLanguage.GetText("Error") & ": " & vbNewLine & ex.Message)
                End Try
            Else
                MsgBox(myLanguage.GetText("NoBLPConv"))
            End If
        End If
    End Sub


    Private Sub TabPage18_Click(sender As Object, e As System.EventArgs) Handles TabPageW3X.Click

    End Sub

    Private Sub Button49_Click(sender As System.Object, e As System.EventArgs) Handles Button49.Click
        tgatest.Show()
    End Sub

    ''' <summary>
    ''' Converts the image named in TextBox21 from the temp images folder with the converter. It
    ''' then shows the resulting TGA in PictureBox4 and deletes the source image.
    ''' </summary>
    Private Sub Button50_Click(sender As System.Object, e As System.EventArgs) Handles Button50.Click
        Dim strImage As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\proj\temp\images\") & TextBox21.Text
        Dim strBlpConv As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\plugins\BLPconv.exe")
        ' The image is checked before the converter, so a missing image is reported even when the
        ' plugin is also missing.
        If IO.File.Exists(strImage) = False Then
            MsgBox(myLanguage.GetText("FileNotFoundButShouldBeSaved"))
            Exit Sub
        End If
        If IO.File.Exists(strBlpConv) = False Then
            MsgBox(myLanguage.GetText("NeedToDownloadPlugin"))
        Else
            'Make a new Process object.
            Dim process_blpConv As New Process

            With process_blpConv.StartInfo
                .FileName = strBlpConv
                .Arguments = """" + strImage + """"
                .CreateNoWindow = True
                ' Do not use the shell.
                .RedirectStandardInput = True
                .RedirectStandardOutput = True
                .RedirectStandardError = True
                .UseShellExecute = False
            End With
            ' Start the Process running.
            process_blpConv.Start()

            Do While Not process_blpConv.HasExited
                System.Windows.Forms.Application.DoEvents()
            Loop
            If Not Me.PictureBox4.Image Is Nothing Then Me.PictureBox4.Image.Dispose()
            Dim clsTGA As New clsTGA
            ' Same extension swap as for the map preview: "sword.blp" in TextBox21 loads
            ' "sword.TGA" from the same folder.
            Me.PictureBox4.Image = clsTGA.ConvertTga2Bmp(strImage.Substring(0, strImage.Length - 3) + "TGA")


            ' Only the source image is deleted; the TGA stays. Clicking again with the same name
            ' therefore reports the file as not found.
            IO.File.Delete(strImage)

        End If
    End Sub

    Private Sub LinkLabel19_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelW3X1TempDataRefresh.LinkClicked
        Label117.Text = GetTempDataSize()
    End Sub

    Private Sub Button48_Click(sender As System.Object, e As System.EventArgs) Handles btnW3X3GetFromItemDesigner.Click
        ' TextBox19 always receives the return value of SetTextboxTextIfEnabled. The four boxes
        ' below are written only when enabled, so disabled ones keep their text.
        TextBox19.Text = SetTextboxTextIfEnabled(TextBox19, objTooltip.ItemBuyText)

        'Update normal item stuff.
        If TextBox12.Enabled Then TextBox12.Text = objTooltip.getString_ItemName(False)
        ' The same item name goes into TextBox12 and TextBox13, and the same non-HTML preview
        ' (GeneratePreview(False)) goes into TextBox17 and TextBox18.
        If TextBox13.Enabled Then TextBox13.Text = objTooltip.getString_ItemName(False)

        If TextBox17.Enabled Then TextBox17.Text = objTooltip.GeneratePreview(False)
        If TextBox18.Enabled Then TextBox18.Text = objTooltip.GeneratePreview(False)
        ' UpdateItemSummary runs last so that it sees the boxes already updated.
        UpdateItemSummary()
    End Sub

    Private Sub LinkLabel20_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelW3X1TempDataCleanAll.LinkClicked
        Dim strSave As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\proj\temp\")
        Try
            ' Deletes the whole temp folder recursively, converted images included. A missing
            ' folder or a locked file ends in the Catch with a generic error message.
            IO.Directory.Delete(strSave, True)
        Catch ex As Exception
            MsgBox(myLanguage.GetText("Error"))
        End Try
        ' The size label is refreshed whether or not the delete succeeded.
        LinkLabel19_LinkClicked(Me, Nothing)
    End Sub

    Private Sub GroupBox72_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBoxW3X1TempData.Enter

    End Sub

    Private Sub TextBox31_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox31.TextChanged

    End Sub

    ''' <summary>
    ''' Fills ListView11 from w3a: group 0 holds original abilities, group 1 custom ones, and each
    ''' header shows its object count. Each row's Tag holds the id that
    ''' ListView11_SelectedIndexChanged uses to find the object again: originalObjectId for
    ''' originals, newObjectId for customs.
    ''' </summary>
    Private Sub LoadSkillData(sender As System.Object, e As System.EventArgs) Handles Button52.Click
        With ListView11
            ' The list is cleared before any row is added, so it shows only the current contents
            ' of w3a.
            .Items.Clear()
            .BeginUpdate()

            .Groups(0).Header = "Original Abilitys (" & w3a._OriginalDataTable.numberOfObjects.ToString & ")"
            .Groups(1).Header = "Custom Abilitys (" & w3a._CustomDataTable.numberOfObjects.ToString & ")"
            For Each objTempObject As clsW3tObject In w3a._OriginalDataTable.objectDefinition
                ' The "originalId;newId" text is only a fallback for objects that have no "anam"
                ' modification.
                Dim _tempLvi As New ListViewItem(objTempObject.originalObjectId & ";" & objTempObject.newObjectId)
                _tempLvi.Group = .Groups(0)
                _tempLvi.Tag = objTempObject.originalObjectId
                For Each objTempMod As clsW3tMod In objTempObject.modificationStruct
                    If objTempMod.modificationId = "anam" Then
                        ' Plain assignment, so if several "anam" entries exist the last one wins.
                        _tempLvi.Text = w3s.GetString(objTempMod.modificationValue)
                    End If
                Next

                .Items.Add(_tempLvi)
            Next

            For Each objTempObject As clsW3tObject In w3a._CustomDataTable.objectDefinition
                Dim _tempLvi As New ListViewItem(objTempObject.originalObjectId & ";" & objTempObject.newObjectId)
                _tempLvi.Group = .Groups(1)
                _tempLvi.Tag = objTempObject.newObjectId
                For Each objTempMod As clsW3tMod In objTempObject.modificationStruct
                    If objTempMod.modificationId = "anam" Then
                        _tempLvi.Text = w3s.GetString(objTempMod.modificationValue)
                    End If
                    ' For customs, an "ansf" value is appended after a space. It survives only if
                    ' it comes after "anam" in modificationStruct, because a later "anam"
                    ' overwrites the text. Example: "Fire Bolt" then "(Rank 2)" gives "Fire Bolt
                    ' (Rank 2)".
                    If objTempMod.modificationId = "ansf" Then
                        _tempLvi.Text &= " " & w3s.GetString(objTempMod.modificationValue)
                    End If
                Next

                .Items.Add(_tempLvi)
            Next
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Same layout as LoadSkillData, but fed from w3u into ListView12. Rows are named by "unam",
    ''' and no suffix is appended.
    ''' </summary>
    Private Sub LoadUnitData(sender As System.Object, e As System.EventArgs) Handles Button53.Click
        With ListView12
            .Items.Clear()
            .BeginUpdate()

            .Groups(0).Header = "Original Units (" & w3u._OriginalDataTable.numberOfObjects.ToString & ")"
            .Groups(1).Header = "Custom Units (" & w3u._CustomDataTable.numberOfObjects.ToString & ")"
            For Each objTempObject As clsW3tObject In w3u._OriginalDataTable.objectDefinition
                Dim _tempLvi As New ListViewItem(objTempObject.originalObjectId & ";" & objTempObject.newObjectId)
                _tempLvi.Group = .Groups(0)
                _tempLvi.Tag = objTempObject.originalObjectId
                For Each objTempMod As clsW3tMod In objTempObject.modificationStruct
                    If objTempMod.modificationId = "unam" Then
                        _tempLvi.Text = w3s.GetString(objTempMod.modificationValue)
                    End If
                Next

                .Items.Add(_tempLvi)
            Next

            For Each objTempObject As clsW3tObject In w3u._CustomDataTable.objectDefinition
                Dim _tempLvi As New ListViewItem(objTempObject.originalObjectId & ";" & objTempObject.newObjectId)
                _tempLvi.Group = .Groups(1)
                ' ListView12_SelectedIndexChanged compares custom units against this newObjectId
                ' Tag.
                _tempLvi.Tag = objTempObject.newObjectId

                For Each objTempMod As clsW3tMod In objTempObject.modificationStruct
                    If objTempMod.modificationId = "unam" Then
                        _tempLvi.Text = w3s.GetString(objTempMod.modificationValue)
                    End If
                Next

                .Items.Add(_tempLvi)
            Next
            .EndUpdate()
        End With
    End Sub


    ''' <summary>
    ''' Shows every modification of the selected ability as id/value rows in lstSkillDetailsData.
    ''' The tab switch to index 2 happens even with no selection or several selected rows; the
    ''' details only refresh when exactly one row is selected.
    ''' </summary>
    Private Sub ListView11_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListView11.SelectedIndexChanged
        With ListView11
            With lstSkillDetailsData
                TabControl7.SelectedIndex = 2
                If ListView11.SelectedItems.Count = 1 Then
                    Label137.Text = ListView11.SelectedItems(0).Tag.ToString
                    lstSkillDetailsData.Items.Clear()
                    ' The data table is chosen by group header text. This relies on LoadSkillData
                    ' naming group 0 "Original ..." and group 1 "Custom ..."; a header without
                    ' "Orig" is treated as custom.
                    If ListView11.SelectedItems(0).Group.Header.Contains("Orig") Then
                        For Each tempObject As clsW3tObject In w3a._OriginalDataTable.objectDefinition
                            ' The loop does not stop at the first match, so if two objects share
                            ' an id, both sets of modifications are listed.
                            If tempObject.originalObjectId = ListView11.SelectedItems(0).Tag.ToString Then
                                For Each tempMod As clsW3tMod In tempObject.modificationStruct
                                    Dim _newLVI As New ListViewItem(tempMod.modificationId)
                                    ' modificationValue is shown raw, without w3s.GetString,
                                    ' unlike the row names built in LoadSkillData.
                                    _newLVI.SubItems.Add(tempMod.modificationValue)
                                    _newLVI.Tag = tempMod.modificationId
                                    lstSkillDetailsData.Items.Add(_newLVI)
                                Next
                            End If
                        Next
                    Else
                        For Each tempObject As clsW3tObject In w3a._CustomDataTable.objectDefinition
                            If tempObject.newObjectId = ListView11.SelectedItems(0).Tag.ToString Then
                                For Each tempMod As clsW3tMod In tempObject.modificationStruct
                                    Dim _newLVI As New ListViewItem(tempMod.modificationId)
                                    _newLVI.SubItems.Add(tempMod.modificationValue)
                                    _newLVI.Tag = tempMod.modificationId
                                    lstSkillDetailsData.Items.Add(_newLVI)
                                Next
                            End If
                        Next
                    End If
                End If
            End With
        End With
    End Sub

    ''' <summary>
    ''' Unit counterpart of ListView11_SelectedIndexChanged. It fills ListView14, switches
    ''' TabControl2 and sets no label.
    ''' </summary>
    Private Sub ListView12_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListView12.SelectedIndexChanged
        With ListView12
            With ListView14
                TabControl2.SelectedIndex = 2
                If ListView12.SelectedItems.Count = 1 Then
                    ListView14.Items.Clear()
                    If ListView12.SelectedItems(0).Group.Header.Contains("Orig") Then
                        For Each tempObject As clsW3tObject In w3u._OriginalDataTable.objectDefinition
                            If tempObject.originalObjectId = ListView12.SelectedItems(0).Tag.ToString Then
                                For Each tempMod As clsW3tMod In tempObject.modificationStruct
                                    Dim _newLVI As New ListViewItem(tempMod.modificationId)
                                    _newLVI.SubItems.Add(tempMod.modificationValue)
                                    _newLVI.Tag = tempMod.modificationId
                                    ListView14.Items.Add(_newLVI)
                                Next
                            End If
                        Next
                    Else
                        For Each tempObject As clsW3tObject In w3u._CustomDataTable.objectDefinition
                            If tempObject.newObjectId = ListView12.SelectedItems(0).Tag.ToString Then
                                For Each tempMod As clsW3tMod In tempObject.modificationStruct
                                    Dim _newLVI As New ListViewItem(tempMod.modificationId)
                                    _newLVI.SubItems.Add(tempMod.modificationValue)
                                    _newLVI.Tag = tempMod.modificationId
                                    ListView14.Items.Add(_newLVI)
                                Next
                            End If
                        Next
                    End If
                End If
            End With
        End With
    End Sub

    Private Sub TextBox37_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox37.KeyDown
        ' The typed character is suppressed, so the box holds only the key name: pressing A gives
        ' "A", F5 gives "F5". Each key press replaces the previous text.
        e.SuppressKeyPress = True
        Me.TextBox37.Text = e.KeyCode.ToString.ToUpper
    End Sub

    Private Sub TextBox37_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox37.TextChanged

    End Sub

    Private Sub LinkLabel22_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelSkillManaLevelsHint.LinkClicked
        MsgBox("You can write any text in the fields. No need to use numbers." & vbNewLine & "So you can use stuff like Manalevels: 1-5: 30-40 Mana; 6-10: 40-55..")
    End Sub

    Private Sub GroupBox84_Enter(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Rebuilds ListView5 with the w3t objects whose name contains the text of TextBox31. The group
    ''' headers show the totals of all objects, not the number of matches. An empty search text
    ''' matches every object, since Contains("") is True.
    ''' </summary>
    Private Sub Button57_Click(sender As System.Object, e As System.EventArgs) Handles btnW3X3Search.Click
        ListView5.Items.Clear()
        ' The list is disabled while it fills, so the user cannot interact with a half-built list.
        ListView5.Enabled = False
        ListView5.BeginUpdate()

        ListView5.Groups(0).Header = "Original items (" & w3t._OriginalDataTable.numberOfObjects.ToString & ")"
        ListView5.Groups(1).Header = "Custom items (" & w3t._CustomDataTable.numberOfObjects.ToString & ")"
        For Each objTempObject As clsW3tObject In w3t._OriginalDataTable.objectDefinition
            Dim _tempLvi As New ListViewItem(objTempObject.originalObjectId & ";" & objTempObject.newObjectId)
            _tempLvi.Group = ListView5.Groups(0)
            _tempLvi.Tag = objTempObject.originalObjectId
            For Each objTempMod As clsW3tMod In objTempObject.modificationStruct
                ' Names are looked up under "unam". Objects without that entry keep the "orig;new"
                ' text and are searched by it.
                If objTempMod.modificationId = "unam" Then
                    _tempLvi.Text = w3s.GetString(objTempMod.modificationValue)
                End If
            Next
            ' With cboxSearchCS checked, case must match exactly. Otherwise both sides are
            ' lowercased, so "sword" finds "Sword of Fire".
            If cboxSearchCS.Checked Then
                If _tempLvi.Text.Contains(TextBox31.Text) Then ListView5.Items.Add(_tempLvi)
            Else
                If _tempLvi.Text.ToLower.Contains(TextBox31.Text.ToLower) Then ListView5.Items.Add(_tempLvi)
            End If

        Next

        For Each objTempObject As clsW3tObject In w3t._CustomDataTable.objectDefinition
            Dim _tempLvi As New ListViewItem(objTempObject.originalObjectId & ";" & objTempObject.newObjectId)
            _tempLvi.Group = ListView5.Groups(1)
            _tempLvi.Tag = objTempObject.newObjectId
            For Each objTempMod As clsW3tMod In objTempObject.modificationStruct
                If objTempMod.modificationId = "unam" Then
                    _tempLvi.Text = w3s.GetString(objTempMod.modificationValue)
                End If
            Next
            If cboxSearchCS.Checked Then
                If _tempLvi.Text.Contains(TextBox31.Text) Then ListView5.Items.Add(_tempLvi)
            Else
                If _tempLvi.Text.ToLower.Contains(TextBox31.Text.ToLower) Then ListView5.Items.Add(_tempLvi)
            End If
        Next
        ListView5.EndUpdate()
        ListView5.Enabled = True
    End Sub

    Private Sub Button55_Click(sender As System.Object, e As System.EventArgs) Handles btnManagePlugins.Click
        MsgBox("Todo..")
    End Sub

    Private Sub Button59_Click(sender As System.Object, e As System.EventArgs) Handles btnExportMapAI.Click

    End Sub

    ''' <summary>
    ''' Lists every w3s entry, with _var as the row text and _comment kept in the Tag.
    ''' </summary>
    Private Sub DisplayStringData(sender As Object, e As EventArgs) Handles Button56.Click
        With ListView17
            .Items.Clear()
            .BeginUpdate()

            'Add the items.
            For Each tempObject As clsW3SObject In w3s._items

                'New listitem.
                Dim _NewString As New ListViewItem(tempObject._var)

                'And the tag:
                _NewString.Tag = tempObject._comment

                'Add it to the list.
                .Items.Add(_NewString)
            Next
            .EndUpdate()
        End With
    End Sub

End Class
