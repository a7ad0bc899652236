Imports System.Text.RegularExpressions

<TestFixture>
Public Class StartTests

    <Test>
    Public Sub PingResolvesLoopbackAndNeverThrowsOnUnknownNames()
        ' The first ping must succeed and report a loopback address, IPv4 or IPv6 depending on how
        ' the host resolves localhost.
        Dim ping As New clsPing
        Assert.IsTrue(ping.Ping("localhost", 2000, True))
        Assert.That(ping.IpAddress, [Is].EqualTo("127.0.0.1").Or.EqualTo("::1"))
        ' Names under the reserved .invalid domain never resolve, so Ping must return False
        ' instead of throwing, and IpAddress must be reset to an empty string rather than keep the
        ' earlier loopback value.
        Assert.IsFalse(ping.Ping("no-such-host.invalid", 1000, True))
        Assert.AreEqual("", ping.IpAddress)
    End Sub

    <Test>
    Public Sub EncryptedTextComesBackAndOtherTextGivesNothing()
        Dim crypt As New clsEncrypt
        ' Round trip: the encrypted text must decrypt back to the same plain text.
        Assert.AreEqual("Frostmourne", crypt.decryptString(crypt.encryptString("Frostmourne")))
        ' Input that is not Base64 must yield Nothing instead of an exception.
        Assert.IsNull(crypt.decryptString("not base64"))
    End Sub

    <Test>
    Public Sub MachineIdIsTheMd5OfThisMachinesIds()
        Dim f = Harness.MainWindow()
        Dim mac As String = ""
        ' Directories are sorted so the pick is deterministic: the first interface that is not
        ' loopback and whose operstate is "up" supplies the MAC, uppercased to match the form's
        ' value.
        For Each dir As String In Directory.GetDirectories("/sys/class/net").OrderBy(Function(d) d)
            If Path.GetFileName(dir) <> "lo" AndAlso mac = "" AndAlso File.ReadAllText(Path.Combine(dir, "operstate")).Trim() = "up" Then mac = File.ReadAllText(Path.Combine(dir, "address")).Trim().ToUpperInvariant()
        Next
        Dim cpu As String = File.ReadAllText("/proc/cpuinfo")
        Dim stepping As String = Regex.Match(cpu, "stepping\s*:\s*(\d+)").Groups(1).Value
        Assert.AreEqual(mac, f.hw_mac_adress)
        Assert.That(f.hw_cpu_id, [Does].Match("^[0-9A-F]{8}$"))
        ' Masking with 15 keeps the low four bits of the hexadecimal CPU id. For example, an id
        ' ending in hex digit A gives 10, which must equal the stepping number read from
        ' /proc/cpuinfo.
        Assert.AreEqual(CInt(stepping), Convert.ToInt32(f.hw_cpu_id, 16) And 15)
        ' The machine id must be the MD5 of CPU id, MAC and mainboard id joined in exactly that
        ' order; reordering the parts changes the hash.
        Assert.AreEqual(modCrypt.MD5StringHash(f.hw_cpu_id & mac & f.hw_mainboard_id), f.hw_machineid)
    End Sub

    ''' <summary>
    ''' Overwrites the server.settings file beside the test binaries for the duration of the action
    ''' and writes the saved text back in Finally, so a failing assertion inside the action still
    ''' leaves the file as it was for later tests.
    ''' </summary>
    Private Shared Sub WithServerSettings(ByVal settings As String, ByVal action As Action)
        Dim file As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "server.settings")
        Dim saved As String = IO.File.ReadAllText(file)
        IO.File.WriteAllText(file, settings)
        Try
            action()
        Finally
            IO.File.WriteAllText(file, saved)
        End Try
    End Sub

    <Test>
    Public Sub UpdateCheckActsOnTheServersReply()
        Dim f = Harness.MainWindow()
        Using a As New Answers()
            ' With the settings file as shipped, the check must end in a single up-to-date
            ' message.
            Harness.Click(f.tsbCheckForUpdates)
            CollectionAssert.AreEqual({"Version up2date."}, a.Texts)
        End Using
        ' A newer version on the server gives two prompts. The first, answered OK, announces the
        ' version; the second, answered No, offers the download site, so no browser is launched.
        WithServerSettings("newest=0.5.0.0" & vbLf & "lowest=0.4.0.0" & vbLf & "page=http://www.designer-home.example/" & vbLf,
            Sub()
                Using a As New Answers(DialogResult.OK, DialogResult.No)
                    modXML.ThreadedCheckForUpdates(False)
                    CollectionAssert.AreEqual({"Version 0.5.0.0 is available", "Optional update available" & vbCrLf & "Launch download-website?"}, a.Texts)
                End Using
            End Sub)
        ' A version that does not parse must produce exactly two messages. The first is a short
        ' error naming NOSETTINGS, and the second starts with "NOSETTINGS;" and carries more
        ' detail.
        WithServerSettings("newest=soon" & vbLf,
            Sub()
                Using a As New Answers()
                    modXML.ThreadedCheckForUpdates(False)
                    Assert.AreEqual(2, a.Texts.Count)
                    Assert.AreEqual("err" & vbCrLf & "NOSETTINGS", a.Texts(0))
                    StringAssert.StartsWith("NOSETTINGS;", a.Texts(1))
                End Using
            End Sub)
    End Sub

    <Test>
    Public Sub BothLanguageFilesHoldEveryKeyTheSourcesRead()
        ' Climbs five directories from the test output folder to reach the application's src
        ' folder, which holds the .vb sources and the lang files.
        Dim src As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "..", "..", "src")
        Dim keys As New HashSet(Of String)
        For Each file As String In Directory.GetFiles(src, "*.vb")
            ' Collects every literal key passed to GetText; calls whose argument is not a plain
            ' string literal are not matched.
            For Each m As Match In Regex.Matches(IO.File.ReadAllText(file), "GetText\(""([^""]*)""\)")
                keys.Add(m.Groups(1).Value)
            Next
        Next
        ' Pins the number of distinct keys, so adding or removing a GetText key fails here until
        ' this count is updated.
        Assert.AreEqual(113, keys.Count)
        For Each lang As String In {"English", "German"}
            Dim names = Xml.Linq.XDocument.Load(Path.Combine(src, "lang", lang)).Descendants("String").Select(Function(x) x.Attribute("Name").Value).ToList()
            ' Each key must appear as the Name attribute of some String element in both the
            ' English and the German file; the language name labels the failure.
            CollectionAssert.IsSubsetOf(keys, names, lang)
        Next
    End Sub

    <Test>
    Public Sub LimitMessageShowsTheLimit()
        Dim f = Harness.MainWindow()
        Dim saved = f.lstQuality.Items.Cast(Of ListViewItem).ToArray()
        ' Fills the quality list up to the saved-quality limit, so the save button has to refuse.
        ' The expected text assumes the limit is 16.
        While f.lstQuality.Items.Count < f.intSavedQualityLimit
            f.lstQuality.Items.Add("q" & f.lstQuality.Items.Count)
        End While
        Using a As New Answers()
            Harness.Click(f.btnSaveQuality)
            CollectionAssert.AreEqual({"You can save at most 16 qualities." & vbCrLf & "You can increase the limits on the Config page."}, a.Texts)
        End Using
        ' Puts the original items back so later tests see the list unchanged.
        f.lstQuality.Items.Clear()
        f.lstQuality.Items.AddRange(saved)
    End Sub

    <Test>
    Public Sub MissingLanguageFileIsDownloadedAndApplied()
        Dim f = Harness.MainWindow()
        ' Deleting the German file forces ApplyLanguage down the missing-file path. The OK answer
        ' accepts the download, and the translated "Done" proves the downloaded file was loaded.
        File.Delete(Path.Combine(Harness.Data, "lang", "German"))
        Try
            Using a As New Answers(DialogResult.OK)
                Harness.Invoke(f, "ApplyLanguage", "German")
                CollectionAssert.AreEqual({"Missing Language file." & vbCrLf & "Download now?", "Download complete."}, a.Texts)
            End Using
            Assert.AreEqual("Fertig", f.myLanguage.GetText("Done"))
        Finally
            ' Switching back to English in Finally keeps later tests independent of this one's
            ' outcome.
            Harness.Invoke(f, "ApplyLanguage", "English")
        End Try
    End Sub

    <Test>
    Public Sub FirstRunWindowWritesItsMarker()
        Dim core As String = Path.Combine(Harness.Data, "core")
        File.Delete(core)
        Using a As New Answers()
            ' ShowDialog blocks this thread, so the OK click has to come from a timer tick that
            ' runs inside the modal message loop; the timer stops itself so it clicks only once.
            Dim t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub()
                                   t.Stop()
                                   Harness.Click(WC3_Item_Skill_Designer.My.MyProject.Forms.frmFirstRun.btnOK)
                               End Sub
            t.Start()
            WC3_Item_Skill_Designer.My.MyProject.Forms.frmFirstRun.ShowDialog()
        End Using
        ' After OK, the core marker file must exist and its first byte must not be zero.
        Assert.AreNotEqual(0, File.ReadAllBytes(core)(0))
    End Sub

    <Test>
    Public Sub ClosingWithUnsavedChangesAsksAndSaves()
        Dim f = Harness.MainWindow()
        Dim settings As String = Path.Combine(Harness.Data, "data", "default")
        File.Delete(settings)
        ' Marking the form unsaved is what makes closing ask. Answering Cancel must set Cancel on
        ' the event arguments, keeping the window open.
        f.bolSaved = False
        Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Using a As New Answers(DialogResult.Cancel)
            Harness.Invoke(f, "Form1_FormClosing", f, closing)
            Assert.AreEqual("There are unsaved changes." & vbCrLf & "Save before exit?", a.Texts.Single())
        End Using
        Assert.IsTrue(closing.Cancel)
        ' Answering Yes must write the deleted default settings file and mark the form saved
        ' again.
        Using New Answers(DialogResult.Yes)
            Harness.Invoke(f, "Form1_FormClosing", f, New FormClosingEventArgs(CloseReason.UserClosing, False))
        End Using
        Assert.IsTrue(File.Exists(settings))
        Assert.IsTrue(f.bolSaved)
        ' Shows the main window again after the simulated closings.
        f.Show()
    End Sub

    <Test>
    Public Sub ClearDbDeletesTheDataWhenTheProgramCloses()
        Dim f = Harness.MainWindow()
        Harness.Click(f.tsbSave)
        Assert.IsTrue(Directory.Exists(Harness.Data))
        Try
            Using a As New Answers(DialogResult.Yes)
                Harness.Click(f.tsbClearDB)
                Harness.Invoke(f, "Form1_FormClosing", f, New FormClosingEventArgs(CloseReason.UserClosing, False))
                ' Clear DB answered Yes takes effect on closing: the message must appear, and the
                ' whole data folder must be gone afterwards.
                Assert.Contains("Deleted all config files and item/skill data", a.Texts)
            End Using
            Assert.IsFalse(Directory.Exists(Harness.Data))
        Finally
            ' Resets the flags that Clear DB set and reinstalls English, because the data folder
            ' with its language files was deleted.
            f.bolSkipSave = False
            f.bolDeleteConfig = False
            Harness.InstallLanguage("English")
        End Try
    End Sub

    <Test>
    Public Sub EveryPageShowsItsControlsWithoutOverlapInEachLanguage()
        Dim f = Harness.MainWindow()
        For Each lang As String In {"German", "English"}
            Harness.InstallLanguage(lang)
            Harness.Invoke(f, "ApplyLanguage", lang)
            Assert.AreEqual(11, f.TabControl1.TabPages.Count)
            If lang = "English" Then Assert.AreEqual({"Item", "Skill", "Config"}, {f.TabControl1.TabPages(0).Text, f.TabControl1.TabPages(1).Text, f.TabControl1.TabPages(9).Text})
            ' Breadth-first walk over every control below the tab control, checking each
            ' container's direct children.
            Dim containers As New Queue(Of Control)({f.TabControl1})
            While containers.Count > 0
                Dim parent As Control = containers.Dequeue()
                ' A page gets its size once shown; one that doesn't scroll must hold all it places.
                Dim page As TabPage = TryCast(parent, TabPage)
                If page IsNot Nothing Then Harness.Reveal(page)
                ' Only undocked controls that are not tab pages count as placed; docked children
                ' fill their parent by design.
                Dim placed = parent.Controls.Cast(Of Control).Where(Function(c) c.Dock = DockStyle.None AndAlso Not TypeOf c Is TabPage).ToList()
                For Each c As Control In parent.Controls
                    containers.Enqueue(c)
                    ' Containment is not checked for children of a page that scrolls.
                    If placed.Contains(c) AndAlso (page Is Nothing OrElse Not page.AutoScroll) Then
                        Assert.IsTrue(parent.ClientRectangle.Contains(c.Bounds), c.Name & " " & c.Bounds.ToString & " lies outside " & parent.Name & " " & parent.ClientRectangle.ToString)
                    End If
                    If TypeOf c Is ButtonBase OrElse TypeOf c Is Label Then
                        ' Buttons and labels get four pixels of slack below their measured caption
                        ' width, while a group box must be eight pixels wider than its caption.
                        Assert.GreaterOrEqual(c.Width, TextRenderer.MeasureText(c.Text, c.Font).Width - 4, c.Name & " cuts its caption")
                    ElseIf TypeOf c Is GroupBox Then
                        Assert.GreaterOrEqual(c.Width, TextRenderer.MeasureText(c.Text, c.Font).Width + 8, c.Name & " cuts its caption")
                    End If
                Next
                ' Every pair of placed siblings is compared once, so any overlap within a
                ' container fails.
                For i As Integer = 0 To placed.Count - 1
                    For j As Integer = i + 1 To placed.Count - 1
                        Assert.IsFalse(placed(i).Bounds.IntersectsWith(placed(j).Bounds), placed(i).Name & " covers " & placed(j).Name)
                    Next
                Next
            End While
        Next
        ' A lower child index lies in front in the z-order, so the boost list must be drawn over
        ' the preview browser.
        Assert.Less(f.GroupBoxItemPreview.Controls.GetChildIndex(f.lstBoost), f.GroupBoxItemPreview.Controls.GetChildIndex(f.WebBrowser1), "the boost list lies behind the preview")
        Assert.AreSame(f.GroupBoxSkillManacost, f.txtLevelSkill.Parent)
        For Each row As ListViewItem In f.ListView4.Items
            ' Each row's text colour must differ from the list background, or the row would be
            ' invisible.
            Assert.AreNotEqual(f.ListView4.BackColor.ToArgb, row.ForeColor.ToArgb, row.Text & " can't be read on the list")
        Next
        f.TabControl1.SelectedIndex = 0
    End Sub

    <Test>
    Public Sub QuestAndUnitPagesRunTheirButtons()
        Dim f = Harness.MainWindow()
        f.TabControl1.SelectedIndex = 4
        Using a As New Answers()
            Harness.Click(f.Button3)
            ' The Button3 message must contain the AutosaveOffString line followed by a line
            ' break.
            StringAssert.Contains("AutosaveOffString" & vbCrLf, a.Texts.Single())
        End Using
        f.TabControl1.SelectedIndex = 2
        Harness.LinkClick(f.LinkLabel45)
        ' The link must switch to page index 9, which the layout test shows as Config in English.
        Assert.AreEqual(9, f.TabControl1.SelectedIndex)
    End Sub
End Class
