' Handles the main window's events for saving items, editing the boost and general-colour lists,
' picking colours, and running the save, autosave and update-check timers. Handlers that change
' user data set the shared bolSaved flag to False. tActivateSaveButton then turns the save button
' back on, and the autosave tick writes the "default" settings and sets the flag to True again.
' Boosts and general colours are edited in two steps: a double-click writes "Edit #n" into a group
' box caption, and the matching save button parses n back out so it updates that row instead of
' adding a new one. After list changes, UpdateStatistics refreshes the "count (limit)" labels and
' the size readouts.
Imports System.IO
Imports System.Windows.Forms
Imports System.Data.Odbc
Imports System.Data.Sql
Imports System
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Threading.Thread
Imports MpqLib
Imports MpqLib.Mpq
Partial Public Class frmMainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saving an item first removes every saved-item row whose text equals the item name. Saving
    ''' under an existing name therefore replaces that row instead of adding a duplicate.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveItem.Click
        If txtItemName.Text.Length > 0 Then
            For Each lstTypItem As ListViewItem In lstSaveItems.Items
                If lstTypItem.Text = txtItemName.Text Then
                    lstSaveItems.Items.Remove(lstTypItem)
                End If
            Next
            ' Boosts are stored under the name after CleanStringForFilename, with spaces turned
            ' into underscores; if cleaning leaves "Fire Sword" unchanged, it becomes
            ' "Fire_Sword". This runs before the limit check, so boosts are written even when the
            ' row itself is then refused.
            SaveBoosts(CleanStringForFilename(txtItemName.Text, "").Replace(" ", "_"), strProfileName)
            ' The limit is checked after any same-named row was removed. Re-saving an existing
            ' item therefore still works when the list is exactly at its limit.
            If lstSaveItems.Items.Count < intSavedItemsLimit Then
                bolSaved = False
                ' The row's columns are, in order: description, quality, level, strength, agility,
                ' intelligence, required class, item type, the save time, and a final "-" column.
                Dim lviItem As New ListViewItem(txtItemName.Text)
                lviItem.SubItems.Add(txtDescription.Text)
                lviItem.SubItems.Add(cboxItemQuality.Text)
                lviItem.SubItems.Add(numLevel.Value.ToString)
                lviItem.SubItems.Add(numStr.Value.ToString)
                lviItem.SubItems.Add(numAgi.Value.ToString)
                lviItem.SubItems.Add(numInt.Value.ToString)
                lviItem.SubItems.Add(cboxReqClass.Text)
                lviItem.SubItems.Add(cboxItemTyp.Text)
                lviItem.SubItems.Add(Now.ToString)
                lviItem.SubItems.Add("-")

                lstSaveItems.Items.Add(lviItem)
                ' The item inputs are cleared only after a successful add. When the limit is hit,
                ' the form keeps what the user entered.
                ResetAllFiels("Item")
            Else

                ' The localized message carries a "$limit" marker, which is replaced with the
                ' current item limit, e.g. "$limit" becomes "50".
                MsgBox(myLanguage.GetText("TypLimitError").Replace("$limit", intSavedItemsLimit.ToString) & vbCrLf & myLanguage.GetText("IncreaseLimitsInfo"))
            End If
            ' Runs on both branches, because a matching row may have been removed even when the
            ' new one was refused.
            UpdateStatistics()

        Else
            MsgBox(myLanguage.GetText("AddItemname"))
        End If

    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelAdvLayoutHelpHowto.LinkClicked
        System.Diagnostics.Process.Start("http://forum.example/viewtopic.php?f=41&t=17125")
    End Sub

    ''' <summary>
    ''' Editing these layout boxes only marks the settings as unsaved. Unlike the stat-name boxes,
    ''' it does not redraw the preview.
    ''' </summary>
    Private Sub ConfigTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox16.TextChanged, TextBox15.TextChanged, txtItemTextLayout.TextChanged, txtSkillTextLayout.TextChanged
        bolSaved = False
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        MsgBox("I want to make some cool online features later, that will need a account. This is just a placeholder atm, maybe new stuff in next version ;)")
    End Sub

    ''' <summary>
    ''' Polls the shared flag. Once anything sets bolSaved to False, it enables the save button and
    ''' stops itself. The autosave tick restarts this timer after each save.
    ''' </summary>
    Private Sub tActivateSaveButton_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tActivateSaveButton.Tick
        If bolSaved = False Then
            tsbSave.Enabled = True
            tActivateSaveButton.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' The dialog opens on the box's current colour. Only OK writes the new colour back, so Cancel
    ''' leaves the box unchanged; the other colour boxes below follow the same pattern.
    ''' </summary>
    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbChooseColor3.Click
        Dim colChooser As New ColorDialog()
        With colChooser
            .Color = pbChooseColor3.BackColor
            .FullOpen = True ' Display Entire Dialog
            .AnyColor = True ' Display All Solid & Pure Colors
            .SolidColorOnly = True ' Display Only Solid Colors, Don’t Dither
        End With

        If colChooser.ShowDialog = DialogResult.OK Then
            pbChooseColor3.BackColor = colChooser.Color
        End If
    End Sub
    ''' <summary>
    ''' Each label reads "count (limit)"; for example, 12 saved items with a limit of 50 shows "12
    ''' (50)".
    ''' </summary>
    Private Sub UpdateStatistics()
        lblQualityCount.Text = lstQuality.Items.Count & " (" & intSavedQualityLimit & ")"
        lblTypCount.Text = lstTyp.Items.Count & " (" & intSavedTypLimit & ")"
        lblClassCount.Text = lstClass.Items.Count & " (" & intSavedClassLimit & ")"
        lblSavedItems.Text = lstSaveItems.Items.Count & " (" & intSavedItemsLimit & ")"
        lblSavedSkills.Text = lstSavedSkills.Items.Count & " (" & intSavedSkillsLimit & ")"
        lblBoostCount.Text = lstBoosts.Items.Count & " (" & intSavedBoostsLimit & ")"
        ' The boost size comes from the active profile, and the disk usage from the default data
        ' file in the user's application-data folder.
        lblBoostsDbSize.Text = GetBoostsSize(strProfileName)
        lblDiskUsageDB.Text = GetFileSize(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\data\default"))
    End Sub

    ''' <summary>
    ''' Only a left double-click loads the row into the editor; other buttons are ignored.
    ''' </summary>
    Private Sub ItemlistDoubleclick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstSaveItems.MouseDoubleClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            LoadSelectedItem()
        Else
        End If
    End Sub

    Private Sub lstSaveItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSaveItems.SelectedIndexChanged

    End Sub

    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemReset.Click
        ResetAllFiels("Item")
    End Sub

    Private Sub lstClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstClass.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Opens the default data file and reads it to the end. "OK" is shown only when that read
    ''' succeeds; any exception is reported and the handler returns early.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim strSavecontent As String
        Dim myenc As New clsEncrypt
        Dim objStreamReader As StreamReader
        Try
            ' This is the same path that UpdateStatistics measures for the disk-usage label.
            objStreamReader = File.OpenText(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\data\default"))
            Using objStreamReader
                strSavecontent = objStreamReader.ReadToEnd()
                objStreamReader.Close()
            End Using
        Catch ex As Exception
            MsgBox(myLanguage.GetText("Error") & ": " & vbNewLine & ex.Message)
            Exit Sub
        End Try
        MsgBox("OK" & vbCrLf & "<>< <>< ><> ><>")
    End Sub
    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbChooseColor4.Click

        Dim ColorChooser As New ColorDialog()
        With ColorChooser
            .Color = pbChooseColor4.BackColor
            .FullOpen = True ' Display Entire Dialog
            .AnyColor = True ' Display All Solid & Pure Colors
            .SolidColorOnly = True ' Display Only Solid Colors, Don’t Dither
        End With

        If ColorChooser.ShowDialog = DialogResult.OK Then
            pbChooseColor4.BackColor = ColorChooser.Color
        End If
    End Sub

    ''' <summary>
    ''' Acts only when exactly one row is selected. The caption becomes "Edit #" plus the row index,
    ''' e.g. "Edit #3", which btnSaveColor later parses back.
    ''' </summary>
    Private Sub ListView4_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView4.MouseDoubleClick
        If e.Button = Windows.Forms.MouseButtons.Left And ListView4.SelectedItems.Count = 1 Then

            GroupBoxConfig5Add.Text = "Edit #" & ListView4.SelectedItems.Item(0).Index
            lblDefColorName.Text = ListView4.SelectedItems.Item(0).Text
            pbChooseColor4.BackColor = ListView4.SelectedItems.Item(0).ForeColor
        End If
    End Sub
    Private Sub ListView4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView4.SelectedIndexChanged

    End Sub


    ''' <summary>
    ''' Edit mode is detected from the caption's first six characters, so the caption must be at
    ''' least six characters long. When it is not in edit mode, only the combo boxes and statistics
    ''' are refreshed.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveColor.Click
        bolSaved = False
        If GroupBoxConfig5Add.Text.Substring(0, 6) = "Edit #" Then
            Try

                ' Everything after "Edit #" is converted to the row index; "Edit #3" gives 3, and
                ' row 3 gets the chosen colour. A non-numeric or out-of-range index is caught and
                ' reported as a message.
                ListView4.Items(CInt(GroupBoxConfig5Add.Text.Substring(6, GroupBoxConfig5Add.Text.Length - 6))).ForeColor = pbChooseColor4.BackColor
            Catch ex As Exception
                MsgBox(myLanguage.GetText("UnhandledExceptionNotSoBad"))
            End Try
            ' Restoring the caption leaves edit mode, so the next save is not applied to the same
            ' row again. The colour box is reset to Transparent.
            GroupBoxConfig5Add.Text = myLanguage.GetText("EditGeneralColors")
            lblDefColorName.Text = ""
            pbChooseColor4.BackColor = System.Drawing.Color.Transparent
        End If
        ComboboxRefresh()
        UpdateStatistics()
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Application.Exit()
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveBoost.Click
        ' The limit applies only to adding; an edit is allowed even when the list is full. Or does
        ' not short-circuit, so the caption's Substring is evaluated even when the count is below
        ' the limit.
        If lstBoosts.Items.Count < intSavedBoostsLimit Or GroupBoxConfig4Add.Text.Substring(0, 6) = "Edit #" Then
            bolSaved = False
            If GroupBoxConfig4Add.Text.Substring(0, 6) = "Edit #" Then
                Try
                    ' The index is parsed again for each statement, and both the text and the
                    ' colour of that boost row are replaced.
                    lstBoosts.Items(CInt(GroupBoxConfig4Add.Text.Substring(6, GroupBoxConfig4Add.Text.Length - 6))).Text = TextBox14.Text
                    lstBoosts.Items(CInt(GroupBoxConfig4Add.Text.Substring(6, GroupBoxConfig4Add.Text.Length - 6))).ForeColor = pbChooseColor5.BackColor

                Catch ex As Exception
                    MsgBox(myLanguage.GetText("UnhandledExceptionNotSoBad"))
                End Try
                TextBox14.Text = ""
                TextBox14.Focus()
                GroupBoxConfig4Add.Text = myLanguage.GetText("AddNewBoost")
            Else
                ' A new boost keeps its colour in ForeColor. The double-click handler reads it
                ' back from there when the boost is edited.
                Dim itm As New ListViewItem(TextBox14.Text)
                itm.ForeColor = pbChooseColor5.BackColor
                TextBox14.Text = ""
                lstBoosts.Items.Add(itm)
                TextBox14.Focus()

            End If
            ComboboxRefresh()
            UpdateStatistics()
        Else
            MsgBox(myLanguage.GetText("BoostLimitError").Replace("$limit", intSavedBoostsLimit.ToString) & vbCrLf & myLanguage.GetText("IncreaseLimitsInfo"))
        End If
    End Sub

    ''' <summary>
    ''' Switches the preview area between the item preview and the current item's boost list. The
    ''' link turns red while boosts are being managed, and the preview is redrawn in both
    ''' directions.
    ''' </summary>
    Private Sub LinkLabel9_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLabelSwitchManageBoosts.LinkClicked
        If lstBoost.Visible = True Then
            GroupBoxItemPreview.Text = myLanguage.GetText("Preview")
            lstBoost.Visible = False
            linkLabelSwitchManageBoosts.LinkColor = Color.Blue
            linkLabelSwitchManageBoosts.VisitedLinkColor = Color.Blue
        Else
            GroupBoxItemPreview.Text = myLanguage.GetText("ManageBoosts")
            lstBoost.Visible = True
            linkLabelSwitchManageBoosts.LinkColor = Color.Red
            linkLabelSwitchManageBoosts.VisitedLinkColor = Color.Red
        End If
        GeneratePreview(True)

    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyCustomString.Click
        Dim mystring As String
        ' ColorString combines the text with the chosen colour, and the result goes straight to
        ' the clipboard.
        mystring = ColorString(txtCustomString.Text, pbChooseColorCustom.BackColor)
        Clipboard.SetText(mystring)
    End Sub

    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbChooseColorCustom.Click
        Dim ColorChooser As New ColorDialog()
        With ColorChooser
            .Color = pbChooseColorCustom.BackColor
            .FullOpen = True ' Display Entire Dialog
            .AnyColor = True ' Display All Solid & Pure Colors
            .SolidColorOnly = True ' Display Only Solid Colors, Don’t Dither
        End With

        If ColorChooser.ShowDialog = DialogResult.OK Then
            pbChooseColorCustom.BackColor = ColorChooser.Color
        End If
    End Sub

    ''' <summary>
    ''' After Yes, this clears only the current item's lstBoost rows, not the configured lstBoosts
    ''' list, and then redraws the preview.
    ''' </summary>
    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLabelResetBoosts.LinkClicked
        If MsgBox(myLanguage.GetText("AreYouSure"), MsgBoxStyle.YesNo, myLanguage.GetText("ResetBoosts")) = MsgBoxResult.Yes Then
            lstBoost.Items.Clear()
            GeneratePreview(True)
        End If


    End Sub

    ''' <summary>
    ''' Choosing a boost adds a row with the numBoostInt amount and the boost name, but only when
    ''' the item has a name. Any exception here is swallowed silently.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxAddBoost.SelectedIndexChanged
        Try
            If Not cBoxAddBoost.SelectedIndex < 0 Then

                If txtItemName.Text.Length < 1 Then

                Else
                    If bolOneTimeSpam1 = False Then
                        bolOneTimeSpam1 = True
                    End If
                    Dim lviBoost As New ListViewItem(numBoostInt.Value.ToString)
                    lviBoost.SubItems.Add(cBoxAddBoost.Text)
                    lstBoost.Items.Add(lviBoost)
                End If
                ' Setting the index to -1 fires this event again. The SelectedIndex < 0 guard
                ' above stops that second call from adding a row, so the same boost can be picked
                ' again next time.
                cBoxAddBoost.SelectedIndex = -1
                numBoostInt.Focus()
                numBoostInt.Select()
                ' Moves focus back to the amount box with its digits selected, so the next amount
                ' can be typed straight over them; for a value of 25, the two characters are
                ' selected.
                numBoostInt.Select(0, numBoostInt.Value.ToString.Length)
                GeneratePreview(True)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Delete removes one selected boost from the current item. Unlike the configured-boost list,
    ''' this handler does not change bolSaved.
    ''' </summary>
    Private Sub lstBoost_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstBoost.KeyDown
        If e.KeyCode = Keys.Delete Then
            If lstBoost.SelectedItems.Count = 1 Then
                lstBoost.Items.Remove(lstBoost.SelectedItems(0))
            End If
        End If

    End Sub

    Private Sub lstBoost_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstBoost.SelectedIndexChanged

    End Sub

    Private Sub lstTyp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTyp.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Delete removes the single selected configured boost and marks the settings as unsaved.
    ''' </summary>
    Private Sub lstBoosts_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstBoosts.KeyDown
        If e.KeyCode = Keys.Delete And lstBoosts.SelectedItems.Count = 1 Then
            bolSaved = False
            lstBoosts.SelectedItems(0).Remove()
        End If
    End Sub

    ''' <summary>
    ''' Expects a selected row when the double-click fires, since it reads SelectedItems(0). It
    ''' writes "Edit #n" so that btnSaveBoost updates row n instead of adding a row.
    ''' </summary>
    Private Sub lstBoosts_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstBoosts.MouseDoubleClick
        If e.Button = Windows.Forms.MouseButtons.Left Then

            GroupBoxConfig4Add.Text = "Edit #" & lstBoosts.SelectedItems(0).Index
            TextBox14.Text = lstBoosts.SelectedItems(0).Text
            pbChooseColor5.BackColor = lstBoosts.SelectedItems(0).ForeColor
        End If
    End Sub

    Private Sub lstBoosts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstBoosts.SelectedIndexChanged

    End Sub

    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbChooseColor5.Click

        Dim ColorChooser As New ColorDialog()
        With ColorChooser
            .Color = pbChooseColor5.BackColor
            .FullOpen = True ' Display Entire Dialog
            .AnyColor = True ' Display All Solid & Pure Colors
            .SolidColorOnly = True ' Display Only Solid Colors, Don’t Dither
        End With

        If ColorChooser.ShowDialog = DialogResult.OK Then
            pbChooseColor5.BackColor = ColorChooser.Color
        End If

    End Sub

    ''' <summary>
    ''' Stat-name and requirement-text edits redraw the preview at once and mark the settings as
    ''' unsaved.
    ''' </summary>
    Private Sub TextBox24_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLvlLongname.TextChanged, txtLvlShortname.TextChanged, txtStrLongname.TextChanged, txtStrShortname.TextChanged, txtAgiLongname.TextChanged, txtAgiShortname.TextChanged, txtIntLongname.TextChanged, txtIntShortname.TextChanged, txtItemTextForReqStat.TextChanged
        GeneratePreview(True)
        bolSaved = False
    End Sub

    Private Sub LinkLabel10_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelHelpTranslating.LinkClicked
        MsgBox("Im working on to make this tool multilangual.. It will take some time because i want it easy to make changes in laguage files etc, and i hope i can get some help translating this tool when the multilanguage feature is done.")
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloadLanguage.Click
        MsgBox("Coming soon")
    End Sub

    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFacebook.Click
        System.Diagnostics.Process.Start("http://www.facebook.com/wc3isd")
    End Sub

    ''' <summary>
    ''' The manual button passes True to ThreadedCheckForUpdates, while the periodic timer passes
    ''' False.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCheckForUpdates.Click
        ThreadedCheckForUpdates(True)
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbVisitWebsite.Click
        System.Diagnostics.Process.Start("http://www.itemdesigner.example/wc3itemskilldesigner/index.php?from=wc3itemdesigner")
    End Sub

    Private Sub tCheckForUpdates_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCheckForUpdates.Tick
        ThreadedCheckForUpdates(False)
        ' The interval doubles after each check, so checks become less frequent over time; 60000
        ' ms becomes 120000, then 240000.
        tCheckForUpdates.Interval = tCheckForUpdates.Interval * 2
    End Sub

    ''' <summary>
    ''' On success, the "default" settings are saved, the state is marked saved and the save button
    ''' is disabled. On failure, a critical message is shown and bolSaved keeps its previous value.
    ''' </summary>
    Private Sub tAutoSave_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tAutoSave.Tick
        Try
            Cursor = Cursors.WaitCursor

            SaveSettings("default")
            ToolStripStatusLabel1.Text = myLanguage.GetText("ConfigFileSaved")
            bolSaved = True
            tsbSave.Enabled = False
        Catch ex As Exception
            MsgBox(myLanguage.GetText("CantSaveSettings") & vbCrLf & ex.Message, MsgBoxStyle.Critical, myLanguage.GetText("Error"))

        End Try
        ' Restoring the cursor, restarting the activation timer and refreshing the statistics
        ' happen whether or not the save succeeded.
        Cursor = Cursors.Default
        ' Restarting the timer lets the save button reappear as soon as the next change sets
        ' bolSaved to False.
        tActivateSaveButton.Enabled = True
        UpdateStatistics()


    End Sub
    Private Sub TabPage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


End Class
