''' <summary>
''' Tests the skill text tools and the colour text builder by checking the |c00RRGGBB...|r strings
''' the window puts on the clipboard or in its boxes. Each test gets the main window with profile
''' "default" on tab 1. SetUp records the fore colours of ListView4's items and TearDown puts them
''' back, because tests recolour items 4, 5, 6 and 9 to get fixed colour codes. EnterSkill gives the
''' skill tests a common starting point: a skill named Fireball with mana costs 50 and 75 for levels
''' 1 and 2.
''' </summary>
<TestFixture>
Public Class SkillAndColourTests

    Private f As frmMainWindow
    Private saved() As Color

    <SetUp>
    Public Sub ShowWindow()
        f = Harness.MainWindow()
        ' The profile name chooses the manacost subfolder that the save test checks.
        f.strProfileName = "default"
        ' One colour is kept per item, in item order, so RestoreColours can put each one back by
        ' index.
        saved = f.ListView4.Items.Cast(Of ListViewItem).Select(Function(i) i.ForeColor).ToArray()
        f.TabControl1.SelectedIndex = 1
    End Sub

    <TearDown>
    Public Sub RestoreColours()
        For i As Integer = 0 To saved.Length - 1
            f.ListView4.Items(i).ForeColor = saved(i)
        Next
    End Sub

    ''' <summary>
    ''' The combo boxes are refreshed after the reset so that the skill type list is filled before
    ''' the tests pick from it.
    ''' </summary>
    Private Sub EnterSkill()
        Harness.Invoke(f, "ResetAllFiels", "Skill")
        modXML.ComboboxRefresh()
        f.txtSkillName.Text = "Fireball"
        f.txtSkillDescription.Text = "Hurls a ball of fire."
        f.txtLevelSkill.Text = "1"
        f.txtManaCostSkill.Text = "50"
        Harness.LinkClick(f.LinkLabelAddManacostLevel)
        f.txtLevelSkill.Text = "2"
        f.txtManaCostSkill.Text = "75"
        Harness.LinkClick(f.LinkLabelAddManacostLevel)
    End Sub

    <Test>
    Public Sub SavedSkillKeepsItsManaCostsAndLoadsThemBack()
        EnterSkill()
        Assert.AreEqual(2, f.lstManacostLevels.Items.Count)
        f.cboxSkillTyp.SelectedIndex = 0
        f.txtLevelSkill.Text = "3"
        Harness.Click(f.btnSkillSaveSkill)
        ' Saving writes the mana costs to manacost\default\<skill name> and clears the level list.
        Assert.IsTrue(File.Exists(Path.Combine(Harness.Data, "manacost", "default", "Fireball")))
        Assert.AreEqual(0, f.lstManacostLevels.Items.Count)
        Dim row As Integer = f.lstSavedSkills.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Fireball").Index
        Harness.DoubleClick(f.lstSavedSkills, row)
        Assert.AreEqual("Hurls a ball of fire.", f.txtSkillDescription.Text)
        Assert.AreEqual("75", f.lstManacostLevels.Items(1).SubItems(1).Text)
        Assert.Contains("Active", f.cboxSkillTyp.Items)
        f.txtSkillName.Text = "Storm Bolt"
        ' The name "Storm Bolt" is stored as the file Storm_Bolt (see the check below), so the
        ' space becomes an underscore.
        Harness.Click(f.btnSkillSaveSkill)
        f.txtSkillName.Text = "Storm Bolt"
        Dim itemCount As Integer = f.lstSaveItems.Items.Count
        ' An extra selected item in the saved item list checks that deleting a skill leaves the
        ' item list alone.
        f.lstSaveItems.Items.Add("Kept Item").Selected = True
        ' Two Yes answers are queued, but deleting the skill must show only one dialog.
        Using a As New Answers(DialogResult.Yes, DialogResult.Yes)
            Harness.PressDelete(f.lstSavedSkills, row)
            Assert.AreEqual(1, a.Texts.Count)
        End Using
        Assert.IsFalse(f.lstSavedSkills.Items.Cast(Of ListViewItem).Any(Function(i) i.Text = "Fireball"))
        Assert.IsFalse(File.Exists(Path.Combine(Harness.Data, "manacost", "default", "Fireball")))
        Assert.IsTrue(File.Exists(Path.Combine(Harness.Data, "manacost", "default", "Storm_Bolt")))
        Assert.AreEqual(itemCount + 1, f.lstSaveItems.Items.Count)
        f.lstSaveItems.Items.RemoveAt(itemCount)
        Harness.LinkClick(f.LinkLabelResetSkillManaLevels)
        Assert.AreEqual(0, f.lstManacostLevels.Items.Count)
    End Sub

    <Test>
    Public Sub LearnStringPadsOneDigitChannelsInFront()
        EnterSkill()
        ' Item 5 colours the "Learn" word and item 4 the skill name. A channel of 10 must become
        ' "0A" rather than "A", giving 0A00FF.
        f.ListView4.Items(5).ForeColor = Color.FromArgb(10, 0, 255)
        f.ListView4.Items(4).ForeColor = Color.FromArgb(255, 204, 0)
        Harness.Click(f.btnCopySkillLearnSkill)
        Assert.AreEqual("|c000A00FFLearn|r |c00FFCC00Fireball|r", Clipboard.GetText())
        ' ColorToHex pads each channel to two digits: 10, 11, 12 becomes 0A0B0C.
        Assert.AreEqual("0A0B0C", New clsT34Stuff.Color.RGB().ColorToHex(Color.FromArgb(10, 11, 12)))
    End Sub

    <Test>
    Public Sub SkillDescriptionUsesItsOwnColourAndTheManaLevels()
        EnterSkill()
        ' The description uses item 5's colour and the mana lines use item 9's colour, one "Level
        ' n: x mana" line for each level that was added.
        f.ListView4.Items(5).ForeColor = Color.FromArgb(1, 2, 3)
        f.ListView4.Items(4).ForeColor = Color.FromArgb(200, 200, 200)
        f.ListView4.Items(9).ForeColor = Color.FromArgb(0, 128, 255)
        f.chkboxSkillIsPassive.Checked = False
        Harness.Click(f.btnCopySkillLearnSkillDesc)
        Assert.AreEqual("|c00010203Hurls a ball of fire." & vbCrLf & "|r" & vbCrLf & "|c000080FFLevel 1: 50 mana" & vbCrLf & "Level 2: 75 mana" & vbCrLf & "|r", Clipboard.GetText())
        ' A passive skill ends with "Passive" in item 9's colour instead of the mana lines.
        f.chkboxSkillIsPassive.Checked = True
        Harness.Click(f.btnCopySkillLearnSkillDesc)
        StringAssert.EndsWith("|c000080FFPassive|r", Clipboard.GetText())
        f.chkboxSkillIsPassive.Checked = False
    End Sub

    <Test>
    Public Sub CopyButtonCyclesThroughTheSkillTexts()
        EnterSkill()
        f.ListView4.Items(4).ForeColor = Color.FromArgb(255, 204, 0)
        f.ListView4.Items(5).ForeColor = Color.FromArgb(9, 9, 9)
        f.ListView4.Items(6).ForeColor = Color.FromArgb(1, 2, 3)
        Clipboard.Clear()
        ' Each raise of the split button's main click copies the next text in a cycle: first the
        ' learn line, then the description, then the name with "[Level 1]" in item 6's colour.
        Harness.Raise(f.tssbCopy, "OnButtonClick", EventArgs.Empty)
        StringAssert.Contains("Learn|r", Clipboard.GetText())
        Harness.Raise(f.tssbCopy, "OnButtonClick", EventArgs.Empty)
        StringAssert.Contains("Hurls a ball of fire.", Clipboard.GetText())
        Harness.Raise(f.tssbCopy, "OnButtonClick", EventArgs.Empty)
        Assert.AreEqual("|c00FFCC00Fireball|r |c00010203[Level 1]|r ", Clipboard.GetText())
        ' The name button copies the same text as the third step of the cycle.
        Harness.Click(f.btnCopySkillName)
        Assert.AreEqual("|c00FFCC00Fireball|r |c00010203[Level 1]|r ", Clipboard.GetText())
    End Sub

    <Test>
    Public Sub AutoCastButtonCopiesTheTurnOffLineOrShowsTheHint()
        ' A skill that is not auto-cast shows a hint instead of copying.
        f.chkboxSkillIsAutocast.Checked = False
        Using a As New Answers()
            Harness.Click(f.btnCopySkillTurnOffAutoCast)
            StringAssert.StartsWith("This skill is not an auto-cast skill." & vbCrLf, a.Texts.Single())
        End Using
        f.chkboxSkillIsAutocast.Checked = True
        f.txtSkillName.Text = "Storm Bolt"
        f.ListView4.Items(4).ForeColor = Color.FromArgb(255, 204, 0)
        Harness.Click(f.btnCopySkillTurnOffAutoCast)
        ' The turn-off line is "Deactivate <name>" in item 4's colour.
        Assert.AreEqual("|c00FFCC00Deactivate Storm Bolt|r", Clipboard.GetText())
        f.chkboxSkillIsAutocast.Checked = False
    End Sub

    <Test>
    Public Sub CustomStringIsCopiedAndAddedToTheBuilder()
        f.TabControl1.SelectedIndex = 5
        Harness.Click(f.btnClearTB)
        f.txtCustomString.Text = "Dark"
        ' The custom string takes its colour from this picture box's back colour.
        f.pbChooseColorCustom.BackColor = Color.FromArgb(5, 5, 5)
        Harness.Click(f.btnCopyCustomString)
        Assert.AreEqual("|c00050505Dark|r", Clipboard.GetText())
        Harness.Click(f.btnAddCustomStringToSB)
        Assert.AreEqual("|c00050505Dark|r", f.TextBox7.Text)
        ' The builder keeps an HTML form next to the colour-code form.
        Assert.AreEqual("<span style=""color:#050505;"">Dark</span>", f.textboxTextbuilderHTML.Text)
        Harness.Click(f.btnCopyTB)
        Assert.AreEqual("|c00050505Dark|r", Clipboard.GetText())
        Harness.Click(f.btnClearTB)
        Assert.AreEqual("", f.TextBox7.Text & f.textboxTextbuilderHTML.Text)
        Harness.Click(f.btnCopyTB)
        ' Copying from an empty builder leaves the clipboard holding the previous copy.
        Assert.AreEqual("|c00050505Dark|r", Clipboard.GetText(), "an empty builder copies nothing")
    End Sub

    <Test>
    Public Sub GradientRunsFromTheFirstColourToTheSecond()
        f.TabControl1.SelectedIndex = 5
        Harness.Click(f.btnClearTB)
        f.TextBox8.Text = "abc"
        f.PictureBox1.BackColor = Color.FromArgb(1, 2, 3)
        f.PictureBox3.BackColor = Color.FromArgb(201, 202, 203)
        Harness.Click(f.btnCopyGTextGenText)
        ' Each channel steps evenly from the first colour to the second: the middle letter gets (1
        ' + 201) / 2 = 101 = &H65, (2 + 202) / 2 = 102 = &H66 and 103 = &H67, and the last letter
        ' gets C9CACB.
        Assert.AreEqual("|c00010203a|r|c00656667b|r|c00C9CACBc|r", Clipboard.GetText())
        Harness.Click(f.btnAddGTextToSB)
        Assert.AreEqual("|c00010203a|r|c00656667b|r|c00C9CACBc|r", f.TextBox7.Text)
        StringAssert.StartsWith("<span style=""color:#010203;"">a</span><span style=""color:#656667;"">b</span>", f.textboxTextbuilderHTML.Text)
        Harness.Click(f.btnClearTB)
        f.TextBox8.Text = "a"
        Harness.Click(f.btnCopyGTextGenText)
        ' A single letter gets only the first colour.
        Assert.AreEqual("|c00010203a|r", Clipboard.GetText())
        f.TextBox8.Text = ""
        Harness.Click(f.btnCopyGTextGenText)
        Harness.Click(f.btnAddGTextToSB)
        ' An empty text still yields the first colour's code around nothing.
        Assert.AreEqual("|c00010203|r", f.TextBox7.Text)
        Harness.Click(f.btnClearTB)
    End Sub
End Class
