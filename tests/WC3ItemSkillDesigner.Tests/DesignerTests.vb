''' <summary>
''' Fills in the item designer on the main window's first tab, then checks the tooltip preview,
''' saved item files, boost list, advanced and profile windows, and the copy button. Setup adds a
''' "Rare" quality and a "+$int Strength" boost only when the shared window lacks them, so repeated
''' setups add no duplicates, and EnterItem relies on both to build a complete item. Modal windows
''' are driven by a timer started before the click that opens them: its tick reads the window and
''' closes it, and the click returns only after that. Tests clear the boosts they added, because the
''' window outlives each test.
''' </summary>
<TestFixture>
Public Class DesignerTests

    Private f As frmMainWindow

    <SetUp>
    Public Sub ShowWindow()
        f = Harness.MainWindow()
        f.strProfileName = "default"
        If f.lstQuality.Items.Cast(Of ListViewItem).All(Function(i) i.Text <> "Rare") Then
            f.txtQualityName.Text = "Rare"
            f.pbChooseColor1.BackColor = Color.FromArgb(0, 112, 221)
            Harness.Click(f.btnSaveQuality)
        End If
        If f.lstBoosts.Items.Cast(Of ListViewItem).All(Function(i) i.Text <> "+$int Strength") Then
            f.TextBox14.Text = "+$int Strength"
            Harness.Click(f.btnSaveBoost)
        End If
        f.TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Setting numBoostInt to 5 and then choosing the boost in cBoxAddBoost adds a boost row with
    ''' that value, which the preview shows as "+5 Strength". The quality box is ticked so that the
    ''' quality name shows too.
    ''' </summary>
    Private Sub EnterItem(ByVal name As String)
        f.txtItemName.Text = name
        f.txtDescription.Text = "Burns its foes."
        f.cboxItemQuality.SelectedIndex = f.cboxItemQuality.Items.IndexOf("Rare")
        f.checkBoxQuality.Checked = True
        f.numStr.Value = 12
        f.numBoostInt.Value = 5
        f.cBoxAddBoost.SelectedIndex = f.cBoxAddBoost.Items.IndexOf("+$int Strength")
    End Sub

    <Test>
    Public Sub ItemPreviewShowsTheItemAsTheLayoutSetsIt()
        EnterItem("Fire Sword")
        ' GeneratePreview(True) returns HTML in which the $item placeholder from the layout must
        ' already be filled in.
        Dim html As String = f.objTooltip.GeneratePreview(True)
        StringAssert.Contains("Rare", html)
        StringAssert.Contains("Burns its foes.", html)
        StringAssert.Contains("Strength: 12", html)
        StringAssert.Contains("+5 Strength", html)
        StringAssert.DoesNotContain("$item", html)
        ' A CRLF in the description becomes <br />, and angle brackets are escaped as &lt; and
        ' &gt;.
        f.txtDescription.Text = "A blade." & vbCrLf & "Chills <the> foe."
        html = f.objTooltip.GeneratePreview(True)
        StringAssert.Contains("A blade.<br />Chills &lt;the&gt; foe.<br /></span>", html)
        StringAssert.Contains("Requires</span><br />", html)
        StringAssert.Contains("Strength: 12</span><br />", html)
        ' With no boosts, no strength requirement and the quality unticked, those sections
        ' disappear from the preview entirely.
        f.lstBoost.Items.Clear()
        f.numStr.Value = 0
        f.checkBoxQuality.Checked = False
        html = f.objTooltip.GeneratePreview(True)
        StringAssert.DoesNotContain("Rare", html)
        StringAssert.DoesNotContain("Requires", html)
        StringAssert.DoesNotContain("+5 Strength", html)
        Dim layout As String = f.txtItemTextLayout.Text
        ' A line added at the top of the layout appears in the preview followed by a line break.
        ' The layout is put back afterwards for later tests.
        f.txtItemTextLayout.Text = "Made by hand" & vbCrLf & layout
        Harness.Invoke(f, "GeneratePreview", True)
        StringAssert.Contains("Made by hand<br />", f.objTooltip.GeneratePreview(True))
        f.txtItemTextLayout.Text = layout
    End Sub

    <Test>
    Public Sub SavedItemKeepsItsBoostsAndLoadsThemBack()
        EnterItem("Ice Blade")
        Harness.Click(f.btnSaveItem)
        ' Saving writes the item's boosts to boosts/<profile>/<name>, with the space in "Ice
        ' Blade" turned into an underscore.
        Assert.IsTrue(File.Exists(Path.Combine(Harness.Data, "boosts", "default", "Ice_Blade")))
        ' Saving also clears the input fields.
        Assert.AreEqual("", f.txtItemName.Text)
        Dim row As Integer = f.lstSaveItems.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Ice Blade").Index
        ' Double-clicking the saved row loads the item back, boosts included.
        Harness.DoubleClick(f.lstSaveItems, row)
        Assert.AreEqual("Ice Blade", f.txtItemName.Text)
        Assert.AreEqual(12D, f.numStr.Value)
        Assert.AreEqual("Rare", f.cboxItemQuality.Text)
        Assert.AreEqual(1, f.lstBoost.Items.Count)
        Assert.AreEqual("+$int Strength", f.lstBoost.Items(0).SubItems(1).Text)
        f.lstSaveItems.SelectedItems.Clear()
        Harness.Click(f.LoadToolStripMenuItem)
        Assert.AreEqual("Ice Blade", f.txtItemName.Text, "Load with no row selected loads nothing")
        ' Delete asks for confirmation. Answering Yes removes both the row and the boost file.
        Using a As New Answers(DialogResult.Yes)
            Harness.PressDelete(f.lstSaveItems, row)
        End Using
        Assert.IsFalse(f.lstSaveItems.Items.Cast(Of ListViewItem).Any(Function(i) i.Text = "Ice Blade"))
        Assert.IsFalse(File.Exists(Path.Combine(Harness.Data, "boosts", "default", "Ice_Blade")))
    End Sub

    <Test>
    Public Sub BoostsAreResetRemovedAndManaged()
        EnterItem("Axe")
        f.numBoostInt.Value = 3
        f.cBoxAddBoost.SelectedIndex = f.cBoxAddBoost.Items.IndexOf("+$int Strength")
        ' Choosing the same boost a second time adds another row, so two boosts now exist.
        Assert.AreEqual(2, f.lstBoost.Items.Count)
        modXML.ComboboxRefresh()
        Assert.AreEqual(2, f.lstBoost.Items.Count, "refreshing the combo boxes adds no boost")
        ' The link switches the preview group into boost management, which shows lstBoost and
        ' retitles the group. A second click switches back.
        Harness.LinkClick(f.linkLabelSwitchManageBoosts)
        Assert.IsTrue(f.lstBoost.Visible)
        Assert.AreEqual("Manage boosts", f.GroupBoxItemPreview.Text)
        Harness.PressDelete(f.lstBoost, 0)
        Assert.AreEqual(1, f.lstBoost.Items.Count)
        Harness.LinkClick(f.linkLabelSwitchManageBoosts)
        Assert.IsFalse(f.lstBoost.Visible)
        ' Resetting the boosts asks first, and Yes empties the list.
        Using a As New Answers(DialogResult.Yes)
            Harness.LinkClick(f.linkLabelResetBoosts)
        End Using
        Assert.AreEqual(0, f.lstBoost.Items.Count)
        ' The item reset button clears the name and the stat fields.
        Harness.Click(f.btnItemReset)
        Assert.AreEqual("", f.txtItemName.Text)
        Assert.AreEqual(0D, f.numStr.Value)
    End Sub

    <Test>
    Public Sub AdvancedWindowShowsTheItemAsTheGameGetsIt()
        EnterItem("Bow")
        Dim adv = WC3_Item_Skill_Designer.My.MyProject.Forms.frmItemAdvanced
        ' The click below opens the advanced window and blocks until it closes. This timer fires
        ' 300 ms later, while the window is open, records three texts and closes it.
        Dim t As New Timer With {.Interval = 300}
        Dim seen() As String = Nothing
        AddHandler t.Tick, Sub()
                               t.Stop()
                               seen = {adv.txtName.Text, adv.txtTooltip.Text, adv.txtBuyText.Text}
                               Harness.Click(adv.btnClose)
                           End Sub
        t.Start()
        Harness.Click(f.btnItemAdv)
        ' The name is wrapped in the game's colour code for Rare: 0, 112, 221 in hex is 00 70 DD,
        ' placed after a 00 prefix, and |r closes the code.
        Assert.AreEqual("|c000070DDBow|r", seen(0))
        StringAssert.Contains("Burns its foes.", seen(1))
        StringAssert.Contains("|c00", seen(1))
        StringAssert.Contains("Bow", seen(2))
        StringAssert.Contains("Buy ", seen(2))
        ' Clears the boosts EnterItem added, so later tests start without them.
        f.lstBoost.Items.Clear()
    End Sub

    <Test>
    Public Sub ProfileWizardPicksWhereBoostsAreKept()
        Dim wiz = WC3_Item_Skill_Designer.My.MyProject.Forms.frmProfileWizard
        Dim t As New Timer With {.Interval = 300}
        ' The wizard's profile list is captured inside the tick, while the modal wizard is still
        ' open.
        Dim listed As New List(Of String)
        AddHandler t.Tick, Sub()
                               t.Stop()
                               listed.AddRange(wiz.ListBox1.Items.Cast(Of String))
                               wiz.TextBox1.Text = "My:Map"
                               Harness.Click(wiz.btnOK)
                           End Sub
        t.Start()
        Harness.Click(f.tsbProfileWizard)
        Assert.Contains("default", listed)
        ' The colon typed in "My:Map" is dropped from the profile name.
        Assert.AreEqual("MyMap", f.strProfileName)
        EnterItem("Staff")
        Harness.Click(f.btnSaveItem)
        ' Items saved after the switch go under the new profile's folder.
        Assert.IsTrue(File.Exists(Path.Combine(Harness.Data, "boosts", "MyMap", "Staff")))
    End Sub

    <Test>
    Public Sub CopyButtonCyclesThroughTheItemTexts()
        EnterItem("Shield")
        f.lstBoost.Items.Clear()
        ' Clearing the clipboard first keeps old text from matching by chance.
        Clipboard.Clear()
        ' Each click on the split button's main part copies the next text in turn: the item name,
        ' then the preview generated with False, then the buy text.
        Harness.Raise(f.tssbCopy, "OnButtonClick", EventArgs.Empty)
        Assert.AreEqual(f.objTooltip.getString_ItemName(False), Clipboard.GetText())
        Harness.Raise(f.tssbCopy, "OnButtonClick", EventArgs.Empty)
        Assert.AreEqual(f.objTooltip.GeneratePreview(False), Clipboard.GetText())
        Harness.Raise(f.tssbCopy, "OnButtonClick", EventArgs.Empty)
        Assert.AreEqual(f.objTooltip.ItemBuyText, Clipboard.GetText())
        ' The status bar names the text that was copied last.
        Assert.AreEqual("Buy text copied to the clipboard.", f.ToolStripStatusLabel1.Text)
    End Sub
End Class
