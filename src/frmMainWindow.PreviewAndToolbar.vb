Imports System
Imports System.ComponentModel
Imports System.IO
Imports System.Xml.XPath
Imports MpqLib
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO.Stream
Imports System.Management
Imports System.Security

Partial Public Class frmMainWindow
    Inherits Form

    ''' <summary>
    ''' Saves a type entry: either a new row colored with the BackColor of pbChooseColor2, or, when
    ''' the group box caption reads "Edit #n", a rename and recolor of row n. The caption is the
    ''' only edit-mode state; ListView2_MouseDoubleClick sets it and this method resets it. VB's Or
    ''' evaluates both sides, so Substring(0, 6) always runs and needs a caption of at least six
    ''' characters.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveTyp.Click
        ' Editing adds no row, so it is allowed at the limit too.
        If lstTyp.Items.Count < intSavedTypLimit Or GroupBoxConfig2Add.Text.Substring(0, 6) = "Edit #" Then
            bolSaved = False
            If GroupBoxConfig2Add.Text.Substring(0, 6) = "Edit #" Then
                Try
                    ' The index is parsed from the caption: "Edit #3" gives Substring(6, 7 - 6) =
                    ' "3", so row 3. A bad index throws into the Catch, and the caption is still
                    ' reset afterwards.
                    lstTyp.Items(CInt(GroupBoxConfig2Add.Text.Substring(6, GroupBoxConfig2Add.Text.Length - 6))).Text = txtTypName.Text
                    lstTyp.Items(CInt(GroupBoxConfig2Add.Text.Substring(6, GroupBoxConfig2Add.Text.Length - 6))).ForeColor = pbChooseColor2.BackColor
                Catch ex As Exception
                    MsgBox(myLanguage.GetText("UnhandledExceptionNotSoBad"))
                End Try
                txtTypName.Text = ""
                txtTypName.Focus()
                ' Resetting the caption leaves edit mode, so the next save adds a new row again.
                GroupBoxConfig2Add.Text = myLanguage.GetText("AddNewTyp")
            Else
                Dim tmpitem As New ListViewItem(txtTypName.Text)
                tmpitem.ForeColor = pbChooseColor2.BackColor
                txtTypName.Text = ""
                lstTyp.Items.Add(tmpitem)
                txtTypName.Focus()
                modXML.ComboboxRefresh()
            End If
            ' The combo boxes are refreshed on both paths, so renamed or added types appear in
            ' them.
            modXML.ComboboxRefresh()
            UpdateStatistics()
        Else : MsgBox(myLanguage.GetText("TypLimitError").Replace("$limit", intSavedTypLimit.ToString) & vbNewLine & myLanguage.GetText("IncreaseLimitsInfo"))
        End If

    End Sub
    Private Sub TextBox6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTypName.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Enter saves just like the button. Passing Nothing as e works because Button2_Click
            ' never reads it.
            Button2_Click(Me, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Replaces every occurrence: with "$n" replaced by "World", "Hello $n" becomes "Hello World".
    ''' An empty placeholder makes String.Replace throw.
    ''' </summary>
    Function ReplacePlaceholder(ByVal strPlaceholder As String, ByVal strReplaceWith As String, ByVal strText As String) As String
        strText = strText.Replace(strPlaceholder, strReplaceWith)
        Return strText
    End Function

    ''' <summary>
    ''' Copies the whole item form into the shared objTooltip and renders its HTML into WebBrowser1.
    ''' With bolAutoCall False it always renders; with the default True it renders only when
    ''' bolLivePreview is on. When name and description are both empty nothing runs, so the old
    ''' preview stays.
    ''' </summary>
    Sub GeneratePreview(Optional ByVal bolAutoCall As Boolean = True)
        If txtItemName.Text.Length > 0 Or txtDescription.Text.Length > 0 Then
            objTooltip._strLayout = txtItemTextLayout.Text
            objTooltip._ItemName = txtItemName.Text
            objTooltip._ItemDescription = txtDescription.Text
            ' The description TextBox itself and the lstBoost and lstBoosts controls are handed
            ' over, not copies of their text.
            objTooltip._ItemDescriptionTextbox = txtDescription
            objTooltip._ItemQuality = cboxItemQuality.Text
            objTooltip._ItemTyp = cboxItemTyp.Text
            objTooltip._ItemClass = cboxReqClass.Text
            objTooltip._ItemBoosts = lstBoost
            objTooltip._BoostsData = lstBoosts

            objTooltip._showQuality = checkBoxQuality.Checked
            objTooltip._showTyp = checkBoxShowTyp.Checked
            objTooltip._showClass = checkBoxShowClass.Checked
            ' The boost display is always switched on, independent of any checkbox.
            objTooltip._showBoosts = True

            objTooltip._lvDefaultColors = ListView4
            objTooltip._intLvl = numLevel.Value
            objTooltip._intStr = numStr.Value
            objTooltip._intAgi = numAgi.Value
            objTooltip._intInt = numInt.Value

            objTooltip._strSkillLearnBefore = TextBox4.Text
            objTooltip._strSkillLearnAfter = TextBox5.Text

            objTooltip._strReqStats = txtItemTextForReqStat.Text

            objTooltip._strLvlSn = txtLvlShortname.Text
            objTooltip._strStrSn = txtStrShortname.Text
            objTooltip._strAgiSn = txtAgiShortname.Text
            objTooltip._strIntSn = txtIntShortname.Text

            objTooltip._strLvlLn = txtLvlLongname.Text
            objTooltip._strStrLn = txtStrLongname.Text
            objTooltip._strAgiLn = txtAgiLongname.Text
            objTooltip._strIntLn = txtIntLongname.Text

            objTooltip._strLayoutReq = txtReqStat.Text


            ' These lookups run after _ItemQuality, _ItemTyp and _ItemClass are set, and match
            ' those values against lstQuality, lstTyp and lstClass.
            objTooltip.getQualityItem(objTooltip._ItemQuality, lstQuality)
            objTooltip.getTypItem(objTooltip._ItemTyp, lstTyp)
            objTooltip.getClassItem(objTooltip._ItemClass, lstClass)
            Try
                If Not bolAutoCall Then
                    ' OpenNew(True) replaces the current document before writing. Any exception
                    ' from the browser or from GeneratePreview is swallowed, leaving the preview
                    ' as it was.
                    WebBrowser1.Document.OpenNew(True)
                    WebBrowser1.Document.Write(objTooltip.GeneratePreview(True))
                Else
                    If bolLivePreview Then
                        WebBrowser1.Document.OpenNew(True)
                        WebBrowser1.Document.Write(objTooltip.GeneratePreview(True))
                    End If
                End If
            Catch ex As Exception
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Saves under the profile name "default". On failure bolSaved stays False and tsbSave stays
    ''' enabled. The cursor reset, the start of tActivateSaveButton and the statistics update run
    ''' either way.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbSave.Click
        Try
            Cursor = Cursors.WaitCursor
            SaveSettings("default")
            bolSaved = True
            tsbSave.Enabled = False
        Catch ex As Exception
            MsgBox(myLanguage.GetText("ErrorSCantSaveSettings") & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
        Cursor = Cursors.Default
        tActivateSaveButton.Enabled = True
        UpdateStatistics()
    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstQuality.MouseDoubleClick

        If e.Button = Windows.Forms.MouseButtons.Left And lstQuality.SelectedItems.Count = 1 Then
            ' Enters edit mode for lstQuality. The caption becomes "Edit #" plus the row index,
            ' e.g. "Edit #2", and the form is prefilled with the row's text and color.
            GroupBoxConfig1Add.Text = "Edit #" & lstQuality.SelectedItems(0).Index
            txtQualityName.Text = lstQuality.SelectedItems(0).Text
            pbChooseColor1.BackColor = lstQuality.SelectedItems(0).ForeColor
        End If
    End Sub

    Private Sub ListView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstTyp.KeyDown
        ' Only the first selected row is removed, and the combo boxes are not refreshed here.
        If e.KeyCode = Keys.Delete And lstTyp.SelectedItems.Count > 0 Then
            bolSaved = False
            lstTyp.SelectedItems(0).Remove()
        End If
    End Sub


    Private Sub ListView2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstTyp.MouseDoubleClick
        If e.Button = Windows.Forms.MouseButtons.Left Then


            ' The "Edit #" & index caption is what Button2_Click parses back. The index stays
            ' valid only while no rows are added or removed before the save.
            GroupBoxConfig2Add.Text = "Edit #" & lstTyp.SelectedItems(0).Index
            txtTypName.Text = lstTyp.SelectedItems(0).Text
            pbChooseColor2.BackColor = lstTyp.SelectedItems(0).ForeColor
        End If


    End Sub


    ''' <summary>
    ''' Every change in the listed controls calls GeneratePreview with its default True, so these
    ''' redraws only show when live preview is on.
    ''' </summary>
    Private Sub ChangesUpdatePreview(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged, txtItemName.TextChanged, cboxItemQuality.SelectedIndexChanged, numAgi.ValueChanged, numStr.ValueChanged, numLevel.ValueChanged, numInt.ValueChanged, cboxItemTyp.SelectedIndexChanged, checkBoxShowTyp.CheckedChanged, checkBoxQuality.CheckedChanged, checkBoxShowClass.CheckedChanged, cboxReqClass.SelectedIndexChanged

        GeneratePreview()

    End Sub

    ''' <summary>
    ''' Each click advances the clipboard one step. Item tab (index 0): name, then full preview,
    ''' then buy text, then name again, found by comparing the current clipboard text to each
    ''' candidate; unrecognized text starts over at the name. Skill tab (index 1): learn string,
    ''' then description, then skill name, then learn string. The "Config" branch does nothing.
    ''' </summary>
    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tssbCopy.ButtonClick
        If TabControl1.SelectedIndex = 0 Then

            Try
                ' Clipboard.GetText returns an empty string when the clipboard holds no text, so
                ' that case lands in the Else.
                If Clipboard.GetText = objTooltip.getString_ItemName(False) Then
                    ToolStripStatusLabel1.Text = myLanguage.GetText("AutoClipboardTextItemDescription")
                    Clipboard.SetText(objTooltip.GeneratePreview(False))

                ElseIf Clipboard.GetText = objTooltip.GeneratePreview(False) Then
                    Clipboard.SetText(objTooltip.ItemBuyText)
                    ToolStripStatusLabel1.Text = myLanguage.GetText("AutoClipboardTextItemBuyString")
                Else

                    Clipboard.SetText(objTooltip.getString_ItemName(False))
                    ToolStripStatusLabel1.Text = myLanguage.GetText("AutoClipboardTextItemName")
                End If


            Catch ex As Exception
                MsgBox(ex.Message)

                ToolStripStatusLabel1.Text = myLanguage.GetText("CopyToClipboardErrorCreateItemFirst").ToString
            End Try
        ElseIf TabControl1.SelectedIndex = 1 Then
            ' The colors come from rows 4, 5, 6 and 7 of ListView4, so these calls need at least
            ' eight rows there.
            If Clipboard.GetText = ColorLearnString(txtSkillName.Text, ListView4.Items(5).ForeColor, ListView4.Items(4).ForeColor) Then
                ToolStripStatusLabel1.Text = myLanguage.GetText("AutoClipboardTextSkillDescription")
                Clipboard.SetText(ColorSillDescString(txtSkillName.Text, txtLevelSkill.Text, ListView4.Items(5).ForeColor, ListView4.Items(4).ForeColor, ListView4.Items(7).ForeColor, chkboxSkillIsPassive.Checked, lstManacostLevels, txtManaCostString.Text, TextBox3.Text))
            ElseIf Clipboard.GetText = ColorSillDescString(txtSkillName.Text, txtLevelSkill.Text, ListView4.Items(5).ForeColor, ListView4.Items(4).ForeColor, ListView4.Items(7).ForeColor, chkboxSkillIsPassive.Checked, lstManacostLevels, txtManaCostString.Text, TextBox3.Text) Then
                ToolStripStatusLabel1.Text = myLanguage.GetText("AutoClipboardTextLearnSkillNameLevel")
                Clipboard.SetText(ColorSkillString(txtSkillName.Text, ListView4.Items(6).ForeColor, ListView4.Items(4).ForeColor))
            Else
                Clipboard.SetText(ColorLearnString(txtSkillName.Text, ListView4.Items(5).ForeColor, ListView4.Items(4).ForeColor))
                ToolStripStatusLabel1.Text = myLanguage.GetText("AutoClipboardTextLearnSkill")
            End If
        ElseIf TabControl1.SelectedTab.Text = "Config" Then


        End If

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopySkillLearnSkill.Click

        Try
            Clipboard.SetText(ColorLearnString(txtSkillName.Text, ListView4.Items(5).ForeColor, ListView4.Items(4).ForeColor))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopySkillLearnSkillDesc.Click
        Clipboard.SetText(ColorSillDescString(txtSkillName.Text, txtLevelSkill.Text, ListView4.Items(5).ForeColor, ListView4.Items(4).ForeColor, ListView4.Items(7).ForeColor, chkboxSkillIsPassive.Checked, lstManacostLevels, txtManaCostString.Text, TextBox3.Text))
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopySkillName.Click
        Clipboard.SetText(ColorSkillString(txtSkillName.Text, ListView4.Items(6).ForeColor, ListView4.Items(4).ForeColor))
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopySkillDesc.Click
        Clipboard.SetText(ColorDescText(ListView4.Items(5).ForeColor))
    End Sub

    Private Sub READMEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbREADME.Click
        MsgBox(myLanguage.GetText("CopyREADME"))
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("No need (anymore)")
    End Sub

    ''' <summary>
    ''' Appends the skill with subitems in a fixed order: name, description, type, level, and
    ''' passive as "True"/"False". lstSavedSkills_MouseDoubleClick reads them back by the same
    ''' indexes.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkillSaveSkill.Click
        If lstSavedSkills.Items.Count < intSavedSkillsLimit Then
            bolSaved = False
            Dim tmpSkillItem As New ListViewItem(txtSkillName.Text)
            tmpSkillItem.SubItems.Add(txtSkillDescription.Text)
            tmpSkillItem.SubItems.Add(cboxSkillTyp.Text)
            tmpSkillItem.SubItems.Add(txtLevelSkill.Text)
            tmpSkillItem.SubItems.Add(chkboxSkillIsPassive.Checked.ToString)

            lstSavedSkills.Items.Add(tmpSkillItem)

            Try
                ' The mana-cost key is the cleaned name with any remaining spaces turned into
                ' underscores. LoadManacosts and DeleteManacosts build it the same way, so all
                ' three must stay identical. A failure here is only shown, and the row stays
                ' added.
                SaveManacosts(CleanStringForFilename(txtSkillName.Text, "").Replace(" ", "_"), strProfileName)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            ' The skill form is cleared only after the row is stored and mana costs are saved.
            ResetAllFiels("Skill")
            UpdateStatistics()
        Else : MsgBox(myLanguage.GetText("SkillsLimitError").Replace("$limit", intSavedSkillsLimit.ToString) & vbNewLine & myLanguage.GetText("IncreaseLimitsInfo"))
        End If
    End Sub

    Private Sub ListView5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstSaveItems.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Asks for confirmation first. DeleteSelectedItem only acts when exactly one row is
            ' selected.
            If MsgBox(myLanguage.GetText("ConfirmItemDelete") & vbNewLine & vbNewLine & "Linked boosts are instantly removed, item-Data will be removed on next save.", MsgBoxStyle.YesNo, "Are you sure?") = vbYes Then
                DeleteSelectedItem()
            End If
        End If
    End Sub

    Private Sub DeleteSelectedItem()
        If lstSaveItems.SelectedItems.Count = 1 Then
            bolSaved = False
            ' Boost data is deleted before the row is removed, keyed by the cleaned, underscored
            ' item name. The item itself disappears from storage only on the next save.
            DeleteBoosts(CleanStringForFilename(lstSaveItems.SelectedItems(0).Text, "").Replace(" ", "_"), strProfileName)
            lstSaveItems.Items.Remove(lstSaveItems.SelectedItems(0))
            ' With cboxAskForSave checked, the user can save at once through the toolbar save
            ' handler.
            If cboxAskForSave.Checked Then
                If MsgBox("Save now?", MsgBoxStyle.YesNo, "Save") = vbYes Then
                    ToolStripButton2_Click(Me, Nothing)
                End If
            End If
        End If
    End Sub


    Private Sub ListView6_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSavedSkills.DoubleClick

    End Sub

    Private Sub ListView6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstSavedSkills.KeyDown
        If e.KeyCode = Keys.Delete Then
            If lstSavedSkills.SelectedItems.Count = 1 Then
                If MsgBox("Delete selected skill. Are you sure?" & vbNewLine & "Linked Manacost-levels are instantly removed," & vbNewLine & "Skill-Data will be removed on next save.", MsgBoxStyle.YesNo, "Are you sure?") = vbYes Then
                    bolSaved = False
                    ' Same key rule as in Button3_Click; the mana costs are deleted immediately.
                    DeleteManacosts(CleanStringForFilename(lstSavedSkills.SelectedItems(0).Text, "").Replace(" ", "_"), strProfileName)
                    lstSavedSkills.Items.Remove(lstSavedSkills.SelectedItems(0))
                    If cboxAskForSave.Checked Then
                        If MsgBox("Save now?", MsgBoxStyle.YesNo, "Save") = vbYes Then
                            ToolStripButton2_Click(Me, Nothing)
                        End If
                    End If

                End If
            End If
        End If
    End Sub

    Private Sub TabPage3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPageConfig.Click

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBoxItemInput.Enter

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClearDB.Click



        ' This only sets bolSkipSave and bolDeleteConfig and asks for a restart; the handler
        ' deletes nothing itself.
        If MsgBox("Do you really want to start with a new database?" & vbNewLine & "All saved colors, items and skill etc. will be deleted." & vbNewLine & "Are you sure?", MsgBoxStyle.YesNo, "Reset DB?") = vbYes Then
            bolSkipSave = True
            bolDeleteConfig = True
            MsgBox("Please restart the application")
        Else


        End If

    End Sub

    ''' <summary>
    ''' Loads a saved skill back into the form from subitems 0–4. LoadManacosts runs after
    ''' txtSkillName is set, because its key is built from that box. Passive is checked only for the
    ''' exact text "True", which Boolean.ToString wrote.
    ''' </summary>
    Private Sub lstSavedSkills_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstSavedSkills.MouseDoubleClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            txtSkillName.Text = lstSavedSkills.SelectedItems(0).SubItems(0).Text
            txtSkillDescription.Text = lstSavedSkills.SelectedItems(0).SubItems(1).Text
            cboxSkillTyp.Text = lstSavedSkills.SelectedItems(0).SubItems(2).Text
            txtLevelSkill.Text = lstSavedSkills.SelectedItems(0).SubItems(3).Text
            LoadManacosts(CleanStringForFilename(txtSkillName.Text, "").Replace(" ", "_"), strProfileName)
            If lstSavedSkills.SelectedItems(0).SubItems(4).Text = "True" Then
                chkboxSkillIsPassive.Checked = True
            Else : chkboxSkillIsPassive.Checked = False
            End If
        Else : MsgBox("Wrong button")
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        ' The menu entry shares the split button's clipboard cycling.
        ToolStripSplitButton1_ButtonClick(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Reads the boost rows of the current item from data\boosts\&lt;cleaned name&gt;.dat with
    ''' BinaryFormatter. The rows are appended to lstBoost without clearing it first. Names are
    ''' cleaned with "_" here, unlike the "" used for mana-cost keys.
    ''' </summary>
    Sub LoadBoosts2()
        Dim tmpFolder As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\data\boosts")
        Dim tmpFile As String = System.IO.Path.Combine(tmpFolder, CleanStringForFilename(txtItemName.Text, "_") & ".dat")
        If File.Exists(tmpFile) Then
            ' The StreamReader only supplies the file stream; b.Close closes it.
            Dim fs As Stream = New StreamReader(tmpFile).BaseStream
            Dim b As BinaryReader = New BinaryReader(fs)
            Dim formatter As BinaryFormatter = New BinaryFormatter
            Dim tmpSettings As New ctmpSettings(lstBoost, lstTyp, lstSaveItems)

            ' The file must hold a serialized ListViewItem array, as written by SaveBoosts2;
            ' otherwise the CType conversion throws.
            lstBoost.Items.AddRange(CType(formatter.Deserialize(b.BaseStream), ListViewItem()))
            b.Close()
        End If

    End Sub

    ''' <summary>
    ''' Writes the rows of lstBoost to the same per-item file that LoadBoosts2 reads. An existing
    ''' file is deleted first so no old bytes remain, and the folder is created when missing.
    ''' </summary>
    Sub SaveBoosts2()
        Cursor = Cursors.WaitCursor
        Dim fs As Stream
        Dim tmpFolder As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\data\boosts")
        Dim tmpFile As String = System.IO.Path.Combine(tmpFolder, CleanStringForFilename(txtItemName.Text, "_") & ".dat")

        If Not Directory.Exists(tmpFolder) Then
            Directory.CreateDirectory(tmpFolder)
        End If

        If File.Exists(tmpFile) Then
            System.IO.File.Delete(tmpFile)
        End If

        fs = New FileStream(tmpFile, FileMode.OpenOrCreate)
        If Not fs Is Nothing Then
            Dim formatter As New BinaryFormatter()
            Dim b As BinaryWriter = New BinaryWriter(fs)
            Dim tmpSettings As New ctmpSettings(lstBoost, lstTyp, lstSaveItems)

            ' Declaring the upper bound as Count - 1 gives Count slots: 4 rows give b2(3) with 4
            ' slots, and 0 rows give an empty array, which still serializes.
            Dim b2(lstBoost.Items.Count - 1) As ListViewItem

            lstBoost.Items.CopyTo(b2, 0)
            formatter.Serialize(b.BaseStream, b2)
            b.Flush()
            b.Close()

            fs.Close()
        End If
        ' The wait cursor is reset only on normal completion; an exception above leaves it set.
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Backs up only the rows of lstQuality, as a serialized ListViewItem array, to a file chosen
    ''' in a save dialog. Cancelling does nothing.
    ''' </summary>
    Sub Backup()
        Dim fs As Stream
        Dim saveFileDialog1 As New SaveFileDialog

        saveFileDialog1.Filter = "WC3 Item Designer Backup (*.mfbak)|*.mfbak*"
        saveFileDialog1.FilterIndex = 1
        saveFileDialog1.RestoreDirectory = True
        ' DefaultExt adds .mfbak when the user types a name without an extension.
        saveFileDialog1.DefaultExt = ".mfbak"

        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            fs = saveFileDialog1.OpenFile()

            If Not fs Is Nothing Then
                Dim formatter As BinaryFormatter = New BinaryFormatter
                Dim b As BinaryWriter = New BinaryWriter(fs)
                Dim tmpSettings As New ctmpSettings(lstQuality, lstTyp, lstSaveItems)

                Dim bn(lstQuality.Items.Count - 1) As ListViewItem

                lstQuality.Items.CopyTo(bn, 0)
                formatter.Serialize(b.BaseStream, bn)
                b.Flush()
                b.Close()

                fs.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads a serialized ListViewItem array from the fixed path passed to the StreamReader and
    ''' appends it to lstQuality without clearing. The Finally closes the reader even when
    ''' deserialization fails, but a missing file throws before the Try.
    ''' </summary>
    Sub RestoreFromBackup()
        Dim s As BinaryReader = New BinaryReader(New StreamReader("t:/daten.versuchs_doch").BaseStream)
        Dim formatter As BinaryFormatter = New BinaryFormatter
        Dim openFileDialog1 As New SaveFileDialog
        Dim tmpSettings As New ctmpSettings(lstQuality, lstTyp, lstSaveItems)
        Try
            lstQuality.Items.AddRange(CType(formatter.Deserialize(s.BaseStream), ListViewItem()))
        Finally
            s.Close()
        End Try
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbProfileWizard.Click
        ' Opens the wizard modally, 70 pixels right of and 50 below the main window's corner.
        frmProfileWizard.Location = New Point(Me.Location.X + 70, Me.Location.Y + 50)
        frmProfileWizard.ShowDialog()
    End Sub

    ''' <summary>
    ''' Class counterpart of Button2_Click. It uses the same "Edit #n" caption protocol on
    ''' GroupBoxConfig3Add, set by lstClass_MouseDoubleClick, and the same Substring requirement.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClass.Click

        If lstClass.Items.Count < intSavedClassLimit Or GroupBoxConfig3Add.Text.Substring(0, 6) = "Edit #" Then
            bolSaved = False
            If GroupBoxConfig3Add.Text.Substring(0, 6) = "Edit #" Then
                Try
                    lstClass.Items(CInt(GroupBoxConfig3Add.Text.Substring(6, GroupBoxConfig3Add.Text.Length - 6))).Text = txtClassName.Text
                    lstClass.Items(CInt(GroupBoxConfig3Add.Text.Substring(6, GroupBoxConfig3Add.Text.Length - 6))).ForeColor = pbChooseColor3.BackColor
                Catch ex As Exception
                    MsgBox(myLanguage.GetText("UnhandledExceptionNotSoBad"))
                End Try
                txtClassName.Text = ""
                txtClassName.Focus()
                GroupBoxConfig3Add.Text = myLanguage.GetText("AddNewClass")
            Else
                Dim tmpitem As New ListViewItem(txtClassName.Text)
                tmpitem.ForeColor = pbChooseColor3.BackColor
                txtClassName.Text = ""
                lstClass.Items.Add(tmpitem)
                txtClassName.Focus()
            End If
            modXML.ComboboxRefresh()
            UpdateStatistics()
        Else : MsgBox(myLanguage.GetText("ClassLimitError").Replace("$limit", intSavedClassLimit.ToString) & vbNewLine & myLanguage.GetText("IncreaseLimitsInfo"))
        End If
    End Sub

    Private Sub AutoSaveButtonSwitch(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSwitchAutosave.Click
        ' The button caption is the on/off state, so the check depends on the caption matching the
        ' current localized text. The interval is set only when switching on: 5 minutes gives 5 *
        ' 60 * 1000 = 300000 ms, and a later change to numAutosaveTime applies at the next
        ' switch-on.
        If btnSwitchAutosave.Text = myLanguage.GetText("AutosaveOffString") Then
            btnSwitchAutosave.Text = myLanguage.GetText("AutosaveOnString")
            tAutoSave.Interval = numAutosaveTime.Value * 60 * 1000
            tAutoSave.Enabled = True
        Else
            btnSwitchAutosave.Text = myLanguage.GetText("AutosaveOffString")
            tAutoSave.Enabled = False
        End If

    End Sub

    Private Sub lstQuality_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstQuality.SelectedIndexChanged

    End Sub

    Private Sub lstClass_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstClass.KeyDown
        ' Deletes only when exactly one row is selected.
        If e.KeyCode = Keys.Delete And lstClass.SelectedItems.Count = 1 Then
            bolSaved = False
            lstClass.SelectedItems(0).Remove()
        End If
    End Sub

    Private Sub lstClass_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstClass.MouseDoubleClick
        ' Sets the edit-mode caption that Button13_Click parses.
        If e.Button = Windows.Forms.MouseButtons.Left And lstClass.SelectedItems.Count = 1 Then
            GroupBoxConfig3Add.Text = "Edit #" & lstClass.SelectedItems(0).Index
            txtClassName.Text = lstClass.SelectedItems(0).Text
            pbChooseColor3.BackColor = lstClass.SelectedItems(0).ForeColor
        End If
    End Sub

    ''' <summary>
    ''' Resets one form tab: "Item", "Skill", or "All", which runs both. The comparison is
    ''' case-sensitive, and any other string does nothing.
    ''' </summary>
    Sub ResetAllFiels(ByVal strTab As String)
        If strTab = "Item" Then
            txtItemName.Clear()
            txtDescription.Clear()

            ' 0S is a Short literal that is widened to the Decimal Value.
            numBoostInt.Value = 0S
            lstBoost.Items.Clear()

            ' Each combo selects its first entry when it has any; otherwise its text is blanked.
            If cboxItemQuality.Items.Count > 0 Then
                cboxItemQuality.SelectedIndex = 0
            Else : cboxItemQuality.Text = ""
            End If


            If cboxItemTyp.Items.Count > 0 Then
                cboxItemTyp.SelectedIndex = 0
            Else : cboxItemTyp.Text = ""
            End If

            If cboxReqClass.Items.Count > 0 Then
                cboxReqClass.SelectedIndex = 0
            Else : cboxReqClass.Text = ""
            End If

            numLevel.Value = 0S
            numStr.Value = 0S
            numAgi.Value = 0S
            numInt.Value = 0S

            ' Redraws through the auto-call path. With name and description just cleared,
            ' GeneratePreview returns early, so the old preview stays visible.
            GeneratePreview()
        ElseIf strTab = "Skill" Then
            txtSkillName.Clear()
            txtSkillDescription.Clear()

            txtLevelSkill.Clear()
            txtManaCostSkill.Clear()

            ' -1 clears the selection instead of picking an entry.
            cboxSkillTyp.SelectedIndex = -1

            lstManacostLevels.Items.Clear()
        ElseIf strTab = "All" Then
            ResetAllFiels("Item")
            ResetAllFiels("Skill")
        End If
    End Sub

End Class
