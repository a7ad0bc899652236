''' <summary>
''' Drives the main window's Config and Tools tabs the way a user would, through Harness clicks,
''' double-clicks, key presses and raised events, then checks the lists, captions, files and helper
''' windows that result. Each setup gets the main window from Harness.MainWindow, which returns the
''' same visible instance every time, so whatever one test leaves behind is seen by the next. For
''' that reason the tests restore captions, colours, settings files, language and timers after
''' changing them. Message boxes and file dialogs are answered inside an Answers scope, whose Texts
''' record each box's wording for the assertions.
''' </summary>
<TestFixture>
Public Class ConfigTests

    Private f As frmMainWindow

    <SetUp>
    Public Sub ShowWindow()
        f = Harness.MainWindow()
        Harness.Click(f.tsbConfig)
        ' Checks that the Config toolbar button selected the Config page before the test touches
        ' any of its controls.
        Assert.AreEqual("Config", f.TabControl1.SelectedTab.Text)
    End Sub

    <Test>
    Public Sub ClassIsAddedEditedAndDeleted()
        ' The list may sit on a tab page that is not in front, so Reveal selects every enclosing
        ' page first. The starting count is kept because loaded settings or earlier tests may
        ' already have filled the list.
        Harness.Reveal(f.lstClass)
        Dim count As Integer = f.lstClass.Items.Count
        f.txtClassName.Text = "Warrior"
        ' The colour in this picker is the one the new class row is expected to be drawn in,
        ' checked after the edit below.
        f.pbChooseColor3.BackColor = Color.FromArgb(9, 8, 7)
        Harness.Click(f.btnSaveClass)
        Assert.AreEqual(count + 1, f.lstClass.Items.Count)
        ' A saved class also appears among the required-class choices of the item designer.
        Assert.Contains("Warrior", f.cboxReqClass.Items)
        ' The new row sits at index count, so double-clicking it opens edit mode titled with that
        ' index: for example, "Edit #4" when four classes were there before.
        Harness.DoubleClick(f.lstClass, count)
        Assert.AreEqual("Edit #" & count, f.GroupBoxConfig3Add.Text)
        f.txtClassName.Text = "Knight"
        ' Saving in edit mode replaces the row in place, so the count stays at count + 1 and the
        ' group title returns to the add caption.
        Harness.Click(f.btnSaveClass)
        Assert.AreEqual("Knight", f.lstClass.Items(count).Text)
        Assert.AreEqual("Add new class", f.GroupBoxConfig3Add.Text)
        ' The colour chosen when the class was added is still on the edited row.
        Assert.AreEqual(Color.FromArgb(9, 8, 7).ToArgb, f.lstClass.Items(count).ForeColor.ToArgb)
        Assert.AreEqual(count + 1, f.lstClass.Items.Count)
        ' Delete on the selected row removes it, which brings the list back to its size before the
        ' test.
        Harness.PressDelete(f.lstClass, count)
        Assert.AreEqual(count, f.lstClass.Items.Count)
    End Sub

    <Test>
    Public Sub TypIsReorderedByDragging()
        Harness.Reveal(f.lstTyp)
        ' Emptying the list first makes the three added types land at indices 0, 1 and 2.
        f.lstTyp.Items.Clear()
        For Each t As String In {"Sword", "Bow", "Staff"}
            f.txtTypName.Text = t
            Harness.Click(f.btnSaveTyp)
        Next
        f.lstTyp.SelectedItems.Clear()
        f.lstTyp.Items(0).Selected = True
        ' DragEventArgs carries screen coordinates, so a point two pixels inside the third row's
        ' bounds is converted with PointToScreen. The drop handler must find Staff's row from that
        ' point.
        Dim target As Point = f.lstTyp.PointToScreen(New Point(f.lstTyp.Items(2).Bounds.X + 2, f.lstTyp.Items(2).Bounds.Y + 2))
        ' The drag data is the selected-items collection, with only Sword selected. Dropping Sword
        ' on Staff's row moves it there, so Sword, Bow, Staff becomes Bow, Staff, Sword.
        Harness.Raise(f.lstTyp, "OnDragDrop", New DragEventArgs(New DataObject(f.lstTyp.SelectedItems), 0, target.X, target.Y, DragDropEffects.Move, DragDropEffects.Move))
        CollectionAssert.AreEqual({"Bow", "Staff", "Sword"}, f.lstTyp.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
    End Sub

    <Test>
    Public Sub GeneralColourIsEditedAndSettingsSurviveSaving()
        Harness.Reveal(f.ListView4)
        ' Keeps the fourth colour so the test can put it back, because the main window is shared
        ' with later tests.
        Dim saved As Color = f.ListView4.Items(3).ForeColor
        Harness.DoubleClick(f.ListView4, 3)
        ' Double-clicking row 3 opens the colour edit, titled with that index.
        Assert.AreEqual("Edit #3", f.GroupBoxConfig5Add.Text)
        f.pbChooseColor4.BackColor = Color.FromArgb(1, 2, 3)
        Harness.Click(f.btnSaveColor)
        Assert.AreEqual(Color.FromArgb(1, 2, 3).ToArgb, f.ListView4.Items(3).ForeColor.ToArgb)
        f.txtIntLongname.Text = "Wisdom"
        ' Save writes both the changed colour and the changed long name into the default settings.
        Harness.Click(f.tsbSave)
        ' Both controls are set back before loading, so the two assertions below can only pass if
        ' LoadSettings read the saved values from disk.
        f.ListView4.Items(3).ForeColor = saved
        f.txtIntLongname.Text = "Intelligence"
        modXML.LoadSettings("default")
        Assert.AreEqual(Color.FromArgb(1, 2, 3).ToArgb, f.ListView4.Items(3).ForeColor.ToArgb)
        Assert.AreEqual("Wisdom", f.txtIntLongname.Text)
        ' Restores the original colour and name and saves them, leaving the default settings as
        ' they were for later tests.
        f.ListView4.Items(3).ForeColor = saved
        f.txtIntLongname.Text = "Intelligence"
        Harness.Click(f.tsbSave)
        ' A save that fails leaves the changes unsaved.
        Dim settings As String = Path.Combine(Harness.Data, "data", "default")
        ' Moving the settings file aside and creating a directory at its path makes the next save
        ' fail when it writes there.
        File.Move(settings, settings & ".bak")
        Directory.CreateDirectory(settings)
        ' These two lines put the window into the unsaved state, so the toolbar button attempts a
        ' save at all.
        f.bolSaved = False
        f.tsbSave.Enabled = True
        Using a As New Answers()
            Harness.Click(f.tsbSave)
            StringAssert.StartsWith("The settings can't be saved.", a.Texts.Single())
        End Using
        ' After the failed save the window still counts as unsaved, and the save button stays
        ' available for another try.
        Assert.IsFalse(f.bolSaved)
        Assert.IsTrue(f.tsbSave.Enabled)
        ' Puts the real settings file back so that later tests load it.
        Directory.Delete(settings)
        File.Move(settings & ".bak", settings)
    End Sub

    <Test>
    Public Sub LanguageIsAppliedFromTheListToMessagesAndCaptions()
        ' Copies the German language file from the test directory into the data folder's lang
        ' directory before it is chosen in the list.
        Harness.InstallLanguage("German")
        f.cboxLanguage.SelectedItem = "German"
        Harness.Click(f.btnApplyLanguage)
        ' GetText looks up the applied language's translation by its English key, here "Done".
        Assert.AreEqual("Fertig", f.myLanguage.GetText("Done"))
        StringAssert.Contains("Deutsche Sprachdatei", f.TextBox30.Text)
        ' Applying a language replaces control captions across tabs, group boxes, buttons and
        ' links, not only message texts.
        CollectionAssert.AreEqual({"Gegenstand", "Eingabe", "Speichern", "Boni mitladen", "Beschreibung", "Boni verwalten"},
            {f.TabPageItem.Text, f.GroupBoxItemInput.Text, f.btnSaveItem.Text, f.CheckBox1.Text, f.LabelItemDescription.Text, f.linkLabelSwitchManageBoosts.Text})
        ' The autosave button's caption follows the timer state in the applied language, both
        ' before and after each toggle.
        Assert.AreEqual("Autospeichern ist aus", f.btnSwitchAutosave.Text)
        Harness.Click(f.btnSwitchAutosave)
        Assert.IsTrue(f.tAutoSave.Enabled)
        Assert.AreEqual("Autospeichern ist an", f.btnSwitchAutosave.Text)
        Harness.Click(f.btnSwitchAutosave)
        Assert.IsFalse(f.tAutoSave.Enabled)
        ' Switching back to English restores the captions that later tests compare against.
        f.cboxLanguage.SelectedItem = "English"
        Harness.Click(f.btnApplyLanguage)
        Assert.AreEqual("Done", f.myLanguage.GetText("Done"))
        Assert.AreEqual("Item", f.TabPageItem.Text)
        Assert.AreEqual("Autosave is off", f.btnSwitchAutosave.Text)
    End Sub

    <Test>
    Public Sub GeneralSettingsTakeEffect()
        ' Each setting takes effect as soon as its control changes, with no Apply or Save click.
        f.cboxKeepOnTop.Checked = True
        Assert.IsTrue(f.TopMost)
        f.cboxKeepOnTop.Checked = False
        f.cboxLivePreview.Checked = False
        Assert.IsFalse(f.bolLivePreview)
        f.cboxLivePreview.Checked = True
        ' Marking the window as saved first shows that editing the game path text clears the flag
        ' again.
        f.bolSaved = True
        f.TextBox22.Text = "/games/wc3"
        Assert.IsFalse(f.bolSaved)
        ' The autosave time is given in minutes and becomes timer milliseconds: 2 × 60 × 1000 =
        ' 120000.
        f.numAutosaveTime.Value = 2
        Harness.Click(f.btnSwitchAutosave)
        Assert.AreEqual("Autosave is on", f.btnSwitchAutosave.Text)
        Assert.IsTrue(f.tAutoSave.Enabled)
        Assert.AreEqual(120000, f.tAutoSave.Interval)
        ' Toggling again switches the timer off, so it cannot fire during later tests.
        Harness.Click(f.btnSwitchAutosave)
        Assert.IsFalse(f.tAutoSave.Enabled)
        ' UpdateStatistics is private and is called by reflection. The quality counter shows the
        ' list's current count followed by a bracketed figure.
        Harness.Invoke(f, "UpdateStatistics")
        Assert.AreEqual(f.lstQuality.Items.Count & " (16)", f.lblQualityCount.Text)
    End Sub
End Class

<TestFixture>
Public Class ToolsTests

    Private f As frmMainWindow

    <SetUp>
    Public Sub ShowWindow()
        f = Harness.MainWindow()
        f.TabControl1.SelectedIndex = 6
    End Sub

    <Test>
    Public Sub DamageAndArmorAreCalculated()
        ' The attack cooldown is 1.5 seconds, and damage is base 10 plus two six-sided dice.
        f.mtxtCalcAttackCooldown.Text = "1.5"
        f.numCalcSidesPerDice.Value = 6
        f.numCalcDiceAmount.Value = 2
        f.numCalcBaseDmg.Value = 10
        ' The range runs from 10 + 2 × 1 = 12 to 10 + 2 × 6 = 22.
        Assert.AreEqual("12 - 22", f.lblCalcDamage.Text)
        ' DPS is the average hit over the cooldown: (12 + 22) / 2 = 17, and 17 / 1.5 ≈ 11.33.
        Assert.AreEqual("11.33", f.lblCalcDPS.Text)
        f.numCalcArmor.Value = 10
        ' The expected 37.5% equals 0.06 × 10 / (1 + 0.06 × 10) = 0.6 / 1.6.
        Assert.AreEqual("37.5%", f.lblCalcDamageReduction.Text)
    End Sub

    <Test>
    Public Sub ExtraCalculatorsShowForThreeMinutes()
        Using a As New Answers()
            ' The extra calculators are unlocked behind a notice box, and its text is the only
            ' message expected.
            Harness.Click(f.btnSwitchCalcMisc)
            StringAssert.StartsWith("This features are time limited.", a.Texts.Single())
        End Using
        Assert.IsTrue(f.GroupBoxEffectiveHPCalc.Visible)
        Assert.IsTrue(f.tLockFeatures.Enabled)
        ' The unlock lasts 180000 ms, which is three minutes.
        Assert.AreEqual(180000, f.tLockFeatures.Interval)
        f.numCalcEffHP_Armor.Value = 10
        f.numCalcEffHP_BaseHP.Value = 100
        ' The expected 160 equals 100 × (1 + 0.06 × 10), the base hit points scaled up by the
        ' armor.
        Assert.AreEqual("160", f.lblCalcEffHP_effective_hp.Text)
        Dim evasion = WC3_Item_Skill_Designer.My.MyProject.Forms.frmEvasionCalculator
        Harness.LinkClick(f.LinkLabelCalcEvasionStack)
        ' Adding a 15% evasion source twice stacks multiplicatively: 1 − 0.85 × 0.85 = 0.2775,
        ' shown as 27.75%.
        evasion.NumericUpDown1.Value = 15
        Harness.Click(evasion.btnAdd2Calc)
        Harness.Click(evasion.btnAdd2Calc)
        Assert.AreEqual("27.75%", evasion.Label4.Text)
        ' Apply copies the stacked evasion into the main window's evasion field, which
        ' recalculates the effective hit points.
        Harness.Click(evasion.btnApply)
        Assert.AreEqual(27.75, CDbl(f.txtCalcEffHP_Evasion.Text), 0.0001)
        ' Evasion divides the armored figure by the chance to be hit: 160 / (1 − 0.2775) = 160 /
        ' 0.7225 ≈ 221.45.
        Assert.AreEqual("221.45", f.lblCalcEffHP_effective_hp.Text)
        f.TextBox1.Text = "100"
        f.TextBox2.Text = "200"
        f.NumericUpDown2.Value = 3
        Assert.AreEqual("1000", f.Label101.Text)
        ' Raising the lock timer's tick directly, without waiting three minutes, hides the
        ' effective-HP calculator and disables the experience calculator again.
        Harness.Raise(f.tLockFeatures, "OnTick", EventArgs.Empty)
        Assert.IsFalse(f.GroupBoxEffectiveHPCalc.Visible)
        Assert.IsFalse(f.GroupBoxExpCalculator.Enabled)
    End Sub

    <Test>
    Public Sub RandomNamesAreGeneratedOneAClick()
        Harness.Click(f.Button4)
        Dim gen = WC3_Item_Skill_Designer.My.MyProject.Forms.frmRandomNameGen
        gen.NumericUpDown1.Value = 7
        gen.CheckBox1.Checked = True
        ' Each Generate click adds exactly one name. With length 7 and CheckBox1 ticked, every
        ' name must be seven lowercase letters.
        Harness.Click(gen.btnGenerate)
        Harness.Click(gen.btnGenerate)
        Assert.AreEqual(2, gen.ListBox1.Items.Count)
        For Each name As String In gen.ListBox1.Items
            Assert.That(name, [Does].Match("^[a-z]{7}$"))
        Next
        gen.Close()
    End Sub

    <Test>
    Public Sub ScriptEditorCompletesTheTypedKeywordListedOnce()
        Harness.LinkClick(f.LinkLabel7)
        Dim editor = WC3_Item_Skill_Designer.My.MyProject.Forms.frmScriptEditor
        Dim popup = WC3_Item_Skill_Designer.My.MyProject.Forms.frmAutoComplete
        editor.TextBox1.Text = "call endg"
        editor.TextBox1.SelectionStart = editor.TextBox1.Text.Length
        ' KeyUp with the caret at the end of "call endg" makes the popup match the word being
        ' typed, "endg", whose best keyword is endglobals.
        Harness.Raise(editor.TextBox1, "OnKeyUp", New KeyEventArgs(Keys.G))
        Assert.IsTrue(popup.Visible)
        Assert.IsTrue(popup.IsKeyWord)
        Assert.AreEqual("endglobals", popup.IsBestKeyWord)
        ' Tab accepts the best match: only the partial word is replaced, giving "call endglobals",
        ' and the popup closes.
        Harness.Raise(editor.TextBox1, "OnKeyDown", New KeyEventArgs(Keys.Tab))
        Assert.AreEqual("call endglobals", editor.TextBox1.Text)
        Assert.IsFalse(popup.Visible)
        editor.TextBox1.Text = "endl"
        editor.TextBox1.SelectionStart = 4
        Harness.Raise(editor.TextBox1, "OnKeyUp", New KeyEventArgs(Keys.L))
        Assert.IsTrue(popup.Visible)
        ' Closing the editor must hide the popup as well.
        editor.Close()
        Assert.IsFalse(popup.Visible, "the popup goes with the editor")
        ' Reopening the editor and typing "endl" again checks that the completion list holds
        ' endloop once, not once for every time the editor was opened.
        Harness.LinkClick(f.LinkLabel7)
        editor = WC3_Item_Skill_Designer.My.MyProject.Forms.frmScriptEditor
        editor.TextBox1.Text = "endl"
        editor.TextBox1.SelectionStart = 4
        Harness.Raise(editor.TextBox1, "OnKeyUp", New KeyEventArgs(Keys.L))
        CollectionAssert.AreEqual({"endloop"}, WC3_Item_Skill_Designer.My.MyProject.Forms.frmAutoComplete.ListBox1.Items)
        editor.Close()
    End Sub

    <Test>
    Public Sub TgaWindowShowsTheChosenPictureOrNoneForAnUnreadableFile()
        ' Writes a small picture file into the test AppData. The viewer's file dialog is answered
        ' with its path through Answers.FileToPick.
        Dim tga As String = Path.Combine(Harness.AppData, "one.tga")
        File.WriteAllBytes(tga, {0, 0, 2, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 1, 0, 24, 0, 10, 20, 30})
        Harness.Click(f.Button49)
        Dim viewer = WC3_Item_Skill_Designer.My.MyProject.Forms.tgatest
        Answers.FileToPick = tga
        Using New Answers()
            Harness.Click(viewer.Button1)
        End Using
        ' The loaded picture's first pixel must match a fixed colour, which proves the file was
        ' actually decoded.
        Assert.AreEqual(Color.FromArgb(30, 20, 10).ToArgb, CType(viewer.PictureBox1.Image, Bitmap).GetPixel(0, 0).ToArgb)
        ' None of these contents can be loaded. For each one the viewer must show no image and
        ' stay open.
        For Each unreadable As Byte() In New Byte()() {Text.Encoding.ASCII.GetBytes("not a picture"), New Byte() {0, 1, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 1, 0, 8, 0, 0}, New Byte() {0, 0, 2, 0, 0, 0, 0, 0, 0, 0, 0, 0, 9, 0, 9, 0, 24, 0, 1}}
            File.WriteAllBytes(tga, unreadable)
            Using New Answers()
                Harness.Click(viewer.Button1)
            End Using
            Assert.IsNull(viewer.PictureBox1.Image)
            Assert.IsTrue(viewer.Visible)
        Next
        ' Resetting FileToPick makes later file dialogs get cancelled again.
        Answers.FileToPick = Nothing
        viewer.Close()
    End Sub

    <Test>
    Public Sub DownloaderFetchesTheLanguagesAndThePlugin()
        ' Deleting the German language file and the plugin first means the checks below only pass
        ' if the downloader fetched them again.
        For Each file As String In {Path.Combine(Harness.Data, "lang", "German"), Path.Combine(Harness.Data, "plugins", "BLPconv.exe")}
            IO.File.Delete(file)
        Next
        Harness.Click(f.btnDownloadList)
        Dim downloader = WC3_Item_Skill_Designer.My.MyProject.Forms.frmDownloader
        ' DoEvents lets the downloader window process pending messages before its status label is
        ' read.
        Application.DoEvents()
        Assert.AreEqual("Finish...", downloader.Label1.Text)
        Assert.IsTrue(File.Exists(Path.Combine(Harness.Data, "lang", "German")))
        Assert.IsTrue(File.Exists(Path.Combine(Harness.Data, "plugins", "BLPconv.exe")))
        downloader.Close()
    End Sub

    <Test>
    Public Sub DownloadWithoutALengthIsSaved()
        ' A reply that is chunked carries no length.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ' Port 0 lets the system pick a free port, which is read back from LocalEndpoint when the
        ' link is built.
        listener.Start()
        Dim server As New Threading.Thread(Sub()
                                               Using client As Net.Sockets.TcpClient = listener.AcceptTcpClient()
                                                   Dim stream As Net.Sockets.NetworkStream = client.GetStream()
                                                   ' The request is read once and ignored; the same
                                                   ' reply is written whatever it asked for.
                                                   stream.Read(New Byte(4095) {}, 0, 4096)
                                                   ' The reply has a chunked Transfer-Encoding and no
                                                   ' Content-Length. Its single 5-byte chunk is
                                                   ' "hello", and a zero-size chunk ends it.
                                                   Dim reply() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Transfer-Encoding: chunked" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & "5" & vbCrLf & "hello" & vbCrLf & "0" & vbCrLf & vbCrLf)
                                                   stream.Write(reply, 0, reply.Length)
                                               End Using
                                           End Sub)
        server.Start()
        Dim target As String = Path.Combine(Harness.AppData, "chunked.txt")
        Dim downloader As New cDownloader
        downloader.addLink("http://127.0.0.1:" & CType(listener.LocalEndpoint, Net.IPEndPoint).Port & "/file", target)
        Dim status As New Label
        Using a As New Answers()
            ' DownloadAll reports through the label and progress bar it is given. No message box
            ' may appear, so a reply without a length must not be treated as an error.
            downloader.DownloadAll(status, New ProgressBar)
            CollectionAssert.IsEmpty(a.Texts)
        End Using
        ' Joining ensures the server thread has finished before the listener is stopped.
        server.Join()
        listener.Stop()
        Assert.AreEqual("Finish...", status.Text)
        Assert.AreEqual("hello", File.ReadAllText(target))
    End Sub

    <Test>
    Public Sub ToolbarShowsTheReadmeAndClearsTheClipboard()
        Using a As New Answers()
            ' The README button shows its help text in a message box, which the Answers scope
            ' closes and records.
            Harness.Click(f.tsbREADME)
            StringAssert.StartsWith("The copy button copies the item name", a.Texts.Single())
        End Using
        Clipboard.SetText("something")
        Harness.Click(f.tsbClearClipboard)
        ' After the clipboard is cleared, GetText returns an empty string.
        Assert.AreEqual("", Clipboard.GetText())
    End Sub
End Class
