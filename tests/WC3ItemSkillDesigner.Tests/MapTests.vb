Imports WC3_Item_Skill_Designer.My

''' <summary>
''' Each test here shares one main window, one map folder and one project, so a test often relies on
''' the project another test created or loaded.
''' </summary>
<TestFixture>
Public Class MapTests

    Private Shared f As frmMainWindow
    Private Shared map As MapBuilder
    ''' <summary>
    ''' CreateProject and LoadProject skip their work once these flags are set; tests that leave the
    ''' project in a different state clear them so the next call builds or loads it again.
    ''' </summary>
    Private Shared created, loaded As Boolean
    Private Shared progress As frmLoadProject
    ''' <summary>
    ''' Matches the iico value of the custom item and the file GameFolder packs into the expansion
    ''' archive, which is why the item's icon can be found in the game archives.
    ''' </summary>
    Private Shared ReadOnly Icon As String = "ReplaceableTextures\CommandButtons\BTNTest.blp"
    ''' <summary>
    ''' The folder the application fills when the test map is turned into the project named TestMap.
    ''' </summary>
    Private Shared ReadOnly Project As String = Path.Combine(Harness.Data, "proj", "TestMap")

    ''' <summary>
    ''' Builds the test map, packs it as Test.w3x, and creates the TestMap project from it by
    ''' clicking the create button while Answers.FileToPick supplies the map path. Each TRIGSTR_n
    ''' refers to the n-th text given to map.Strings: 1 "Alleria's Flute", 2 "Claws of Fire", 3
    ''' "Extended: burns", 4 "Description: claws", 5 "Map Author", 6 "Buy claws".
    ''' </summary>
    Private Shared Sub CreateProject()
        If created Then Return
        f = Harness.MainWindow()
        If map Is Nothing Then map = New MapBuilder()
        ' Each original-table entry uses four NUL characters as its new id. The custom item I000
        ' (based on ratc) has a name, two text mods, gold 100, the icon path and a buy text, all
        ' of which later tests read back.
        map.Objects("war3map.w3t", False,
            {MapBuilder.Obj("afac", vbNullChar & vbNullChar & vbNullChar & vbNullChar, "unam", "TRIGSTR_1", "igol", 500)},
            {MapBuilder.Obj("ratc", "I000", "unam", "TRIGSTR_2", "utub", "TRIGSTR_3", "ides", "TRIGSTR_4", "igol", 100, "iico", Icon, "ibuy", "TRIGSTR_6")})
        map.Strings("Alleria's Flute", "Claws of Fire", "Extended: burns", "Description: claws", "Map Author", "Buy claws")
        ' Written with levels, so each ability mod carries the extra eight zero bytes that
        ' MapBuilder.Objects adds.
        map.Objects("war3map.w3a", True, {MapBuilder.Obj("AHbz", vbNullChar & vbNullChar & vbNullChar & vbNullChar, "anam", "Blizzard")}, {MapBuilder.Obj("AHbz", "A000", "anam", "Ice Storm")})
        map.Objects("war3map.w3u", False, {MapBuilder.Obj("hfoo", vbNullChar & vbNullChar & vbNullChar & vbNullChar, "unam", "Footman")}, {MapBuilder.Obj("hfoo", "h000", "unam", "Guard")})
        ' The author is given as TRIGSTR_5, so the project must resolve it through the string
        ' table to "Map Author", as LoadingAProjectShowsItsDataAndMapPreview checks.
        map.Info("Test Map", "TRIGSTR_5")
        ' In the 4x4 preview, pixel (x, y) uses palette entry (x + y) Mod 4: (0,0) is red, (1,0)
        ' is lime and (1,1) is blue.
        map.Add("war3mapMap.blp", MapBuilder.Blp(4, 4, {Color.Red, Color.Lime, Color.Blue, Color.White}, False))
        Dim w3x As String = map.Pack(Path.Combine(map.Dir, "Test.w3x"), "Test Map", "war3map.w3t", "war3map.wts", "war3map.w3a", "war3map.w3u", "war3map.w3i", "war3mapMap.blp")
        f.TabControl1.SelectedIndex = 8
        ' GameFolder must exist and have its registry paths set before the project is created.
        f.TextBox22.Text = GameFolder()
        f.TextBox6.Text = "TestMap"
        ' FileToPick is shared, so it is reset afterwards to keep later file dialogs from
        ' receiving this map.
        Answers.FileToPick = w3x
        Using a As New Answers()
            Harness.Click(f.btnCreateNewW3XProject)
            Assert.Contains("Project created." & vbCrLf & "Load it with a doubleclick in the list.", a.Texts)
        End Using
        Answers.FileToPick = Nothing
        created = True
        ' Selecting the first project row runs the application's selection handling. DoEvents lets
        ' that handling run while Answers is still there to answer any dialog with OK.
        Using New Answers(DialogResult.OK)
            f.ListView6.Items(0).Selected = True
            Application.DoEvents()
        End Using
    End Sub

    Private Shared Function LoadProject() As frmLoadProject
        CreateProject()
        If loaded Then Return progress
        ' The default form instance is taken before the double-click, so the test can read the
        ' progress window after loading has finished.
        progress = MyProject.Forms.frmLoadProject
        ' The row is found by text because other projects, such as NoMap, can also be listed.
        Dim row As Integer = f.ListView6.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "TestMap").Index
        Using a As New Answers(DialogResult.OK)
            Harness.DoubleClick(f.ListView6, row)
        End Using
        loaded = True
        Return progress
    End Function

    ''' <summary>
    ''' Selects a list item by its text in ListView5. The selection is cleared first, so that
    ''' selecting an item that was already selected still changes the selection and the details are
    ''' shown again.
    ''' </summary>
    Private Shared Sub SelectItem(ByVal name As String)
        Harness.Reveal(f.ListView5)
        Dim lvi As ListViewItem = f.ListView5.Items.Cast(Of ListViewItem).First(Function(i) i.Text = name)
        f.ListView5.SelectedItems.Clear()
        Using New Answers()
            lvi.Selected = True
            Application.DoEvents()
        End Using
    End Sub

    <Test>
    Public Sub CreatingAProjectExportsTheMapsFiles()
        CreateProject()
        For Each name As String In {"map.wc3", "war3map.w3t", "war3map.wts", "war3map.w3a", "war3map.w3u", "war3map.w3i", "war3mapMap.blp"}
            Assert.IsTrue(File.Exists(Path.Combine(Project, name)), name)
        Next
        ' "Map imported." is expected as the last log line and "war3map.w3i found." as the third
        ' from last, so exactly two lines are logged after the info file is found.
        StringAssert.EndsWith("Map imported.", CStr(f.ListBox1.Items(f.ListBox1.Items.Count - 1)))
        StringAssert.EndsWith("war3map.w3i found.", CStr(f.ListBox1.Items(f.ListBox1.Items.Count - 3)))
        Assert.IsTrue(f.ListView6.Items.Cast(Of ListViewItem).Any(Function(i) i.Text = "TestMap"))
    End Sub

    <Test>
    Public Sub MapHeaderShowsTheMapsName()
        CreateProject()
        ' Opens the packed map directly. The expected label text uses the name that Pack wrote
        ' into the 512-byte HM3W header.
        Answers.FileToPick = Path.Combine(map.Dir, "Test.w3x")
        Using New Answers()
            Harness.Click(f.Button13)
        End Using
        Answers.FileToPick = Nothing
        f.btnCreateNewW3XProject.Enabled = True
        Assert.AreEqual("Loaded map: Test Map", f.lblMapLoaded.Text)
    End Sub

    <Test>
    Public Sub SelectingAProjectDownloadsTheMissingPlugin()
        CreateProject()
        ' The plugin is deleted and the copy served from the test directory is renamed away, so
        ' the first download attempt must fail.
        Dim plugin As String = Path.Combine(Harness.Data, "plugins", "BLPconv.exe")
        File.Delete(plugin)
        Dim served As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "BLPconv.exe")
        File.Move(served, served & ".off")
        Using a As New Answers(DialogResult.OK)
            f.ListView6.SelectedItems.Clear()
            f.ListView6.Items(0).Selected = True
            Application.DoEvents()
            StringAssert.StartsWith("Error: ", a.Texts.Last(), "a failed download is reported")
        End Using
        ' Restoring the served file lets the second selection download it, and the downloaded
        ' bytes must equal the served file's bytes.
        File.Move(served & ".off", served)
        ' The failed attempt must not leave a partial plugin behind.
        Assert.IsFalse(File.Exists(plugin), "a failed download leaves no plugin")
        Using a As New Answers(DialogResult.OK)
            f.ListView6.SelectedItems.Clear()
            f.ListView6.Items(0).Selected = True
            Application.DoEvents()
            Assert.Contains("Download complete.", a.Texts)
        End Using
        CollectionAssert.AreEqual(File.ReadAllBytes(Path.Combine(TestContext.CurrentContext.TestDirectory, "BLPconv.exe")), File.ReadAllBytes(plugin))
    End Sub

    <Test>
    Public Sub LoadingAProjectShowsItsDataAndMapPreview()
        Dim progress = LoadProject()
        ' Loading must finish with the progress bar at 100 and the progress window hidden.
        Assert.AreEqual(100, progress.ProgressBar1.Value)
        Assert.IsFalse(progress.Visible)
        StringAssert.Contains("Author: Map Author", f.TextBox20.Text)
        Assert.AreEqual("Original items (1)", f.ListView5.Groups(0).Header)
        CollectionAssert.AreEquivalent({"Alleria's Flute", "Claws of Fire"}, f.ListView5.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.AreEqual("Custom Abilitys (1)", f.ListView11.Groups(1).Header)
        ' Two units (hfoo and h000) and the six strings written by map.Strings.
        Assert.AreEqual(2, f.ListView12.Items.Count)
        Assert.AreEqual(6, f.ListView17.Items.Count)
        Dim preview As Bitmap = CType(f.PictureBox9.BackgroundImage, Bitmap)
        ' These follow the (x + y) Mod 4 palette pattern of the preview built in CreateProject.
        Assert.AreEqual(Color.Red.ToArgb, preview.GetPixel(0, 0).ToArgb)
        Assert.AreEqual(Color.Lime.ToArgb, preview.GetPixel(1, 0).ToArgb)
        Assert.AreEqual(Color.Blue.ToArgb, preview.GetPixel(1, 1).ToArgb)
    End Sub

    <Test>
    Public Sub CustomItemStringsGoToTheirOwnBoxesAndBackToTheTable()
        LoadProject()
        SelectItem("Claws of Fire")
        ' The custom item's TRIGSTR_4 text lands in TextBox17 and its TRIGSTR_3 text in TextBox18.
        ' Applying writes only the edited box back, so TRIGSTR_3 keeps its value.
        Assert.AreEqual("Description: claws", f.TextBox17.Text)
        Assert.AreEqual("Extended: burns", f.TextBox18.Text)
        Assert.AreEqual(100D, f.NumericUpDown3.Value)
        f.TextBox17.Text = "New description"
        Using a As New Answers()
            Harness.Click(f.btnW3X3Apply)
            Assert.Contains("WTS updated.", a.Texts)
        End Using
        Assert.AreEqual("New description", f.w3s.GetString("TRIGSTR_4"))
        Assert.AreEqual("Extended: burns", f.w3s.GetString("TRIGSTR_3"))
    End Sub

    <Test>
    Public Sub ItemTextComesFromTheItemDesigner()
        LoadProject()
        SelectItem("Claws of Fire")
        ' On a fresh data folder the quality list can be empty; one quality is saved first so that
        ' SelectedIndex 0 is valid.
        If f.cboxItemQuality.Items.Count = 0 Then
            f.txtQualityName.Text = "Common"
            Harness.Click(f.btnSaveQuality)
        End If
        f.cboxItemQuality.SelectedIndex = 0
        f.txtItemName.Text = "Claws"
        f.txtDescription.Text = "Sharp."
        Harness.Click(f.btnW3X3GetFromItemDesigner)
        StringAssert.Contains("Claws", f.TextBox12.Text)
        StringAssert.Contains("Sharp.", f.TextBox17.Text)
        Assert.AreEqual(f.objTooltip.ItemBuyText, f.TextBox19.Text)
        StringAssert.Contains("Claws", f.TextBox19.Text)
        SelectItem("Alleria's Flute")
        Harness.Click(f.btnW3X3GetFromItemDesigner)
        ' Alleria's Flute has no ibuy mod, so no buy text may appear for it.
        Assert.AreEqual("", f.TextBox19.Text, "an item without a buy text keeps none")
        ' Clears the item designer fields so later tests do not see "Claws" and "Sharp.".
        Harness.Invoke(f, "ResetAllFiels", "Item")
    End Sub

    <Test>
    Public Sub SavedAndExportedMapHoldsTheChangedStringTable()
        LoadProject()
        SelectItem("Alleria's Flute")
        f.TextBox12.Text = "Flute of Winds"
        Using New Answers()
            Harness.Click(f.btnW3X3Apply)
            Harness.Click(f.btnSaveProject)
        End Using
        StringAssert.Contains("Flute of Winds", File.ReadAllText(Path.Combine(Project, "war3map.wts")))
        Dim exported As String = Path.Combine(map.Dir, "Exported.w3x")
        ' A file already sitting at the export path forces the overwrite question, which Answers
        ' accepts.
        File.WriteAllText(exported, "an older export")
        Harness.Click(f.Button47)
        Answers.FileToPick = exported
        Using a As New Answers()
            Harness.Click(f.btnExportMap)
            StringAssert.EndsWith("already exists. Do you want to overwrite it?", a.Texts(0))
            Assert.Contains("Map exported.", a.Texts)
        End Using
        Answers.FileToPick = Nothing
        Dim wts As String = Path.Combine(map.Dir, "exported.wts")
        ' The exported archive is opened with MpqLib to check that the saved string table was
        ' packed into it.
        Using archive As New MpqLib.Mpq.CArchive(exported)
            archive.ExportFile("war3map.wts", wts)
        End Using
        StringAssert.Contains("Flute of Winds", File.ReadAllText(wts))
    End Sub

    <Test>
    Public Sub SavingAProjectUnchangedKeepsItsStrings()
        ' Forces a fresh load, so the captured values come from the project on disk.
        loaded = False
        LoadProject()
        Dim values = f.w3s._items.Select(Function(o) o._value).ToList()
        Using New Answers()
            Harness.Click(f.btnSaveProject)
        End Using
        Dim saved As New clsW3S
        saved.LoadW3S(Path.Combine(Project, "war3map.wts"))
        CollectionAssert.AreEqual(values, saved._items.Select(Function(o) o._value))
        ' Opening the file with FileShare.None fails if any handle to it is still open, so this
        ' checks that LoadW3S released the file; the second open checks the same for LoadW3S123.
        File.Open(Path.Combine(Project, "war3map.wts"), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
        Dim older As New clsW3S
        ' The second loader must read the same _var list from the saved file as LoadW3S.
        older.LoadW3S123(Path.Combine(Project, "war3map.wts"))
        CollectionAssert.AreEqual(saved._items.Select(Function(o) o._var), older._items.Select(Function(o) o._var))
        File.Open(Path.Combine(Project, "war3map.wts"), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
        ' The second value is STRING 2 of the test map.
        Assert.AreEqual("Claws of Fire", values(1))
    End Sub

    <Test>
    Public Sub LoadingAProjectWithoutItsMapClosesTheProgressWindow()
        CreateProject()
        ' An empty project folder, with no map file in it.
        Dim broken As String = Path.Combine(Harness.Data, "proj", "NoMap")
        Directory.CreateDirectory(broken)
        Harness.Click(f.Button47)
        Using a As New Answers(DialogResult.OK)
            Harness.DoubleClick(f.ListView6, f.ListView6.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "NoMap").Index)
            Assert.Contains("The map file was not found.", a.Texts)
        End Using
        ' After the error the progress window must not stay open.
        Assert.IsFalse(MyProject.Forms.frmLoadProject.Visible)
        Directory.Delete(broken)
        Harness.Click(f.Button47)
        ' Makes the next LoadProject load TestMap again instead of trusting its cached state after
        ' this failed load.
        loaded = False
    End Sub

    ''' <summary>
    ''' Builds the fake game folder once per map folder: War3x.mpq holds a 2x2 icon with alpha, and
    ''' War3.mpq holds a one-byte file. Both registry paths point at this folder. Pack gets Nothing
    ''' as the map name, so no map header goes in front of these archives.
    ''' </summary>
    Private Shared Function GameFolder() As String
        If map Is Nothing Then map = New MapBuilder()
        Dim game As String = Path.Combine(map.Dir, "game")
        If Not Directory.Exists(game) Then
            Directory.CreateDirectory(game)
            map.Add("ReplaceableTextures/CommandButtons/BTNTest.blp", MapBuilder.Blp(2, 2, {Color.Yellow, Color.Teal}, True))
            map.Pack(Path.Combine(game, "War3x.mpq"), Nothing, "ReplaceableTextures/CommandButtons/BTNTest.blp")
            map.Add("other.txt", New Byte() {1})
            map.Pack(Path.Combine(game, "War3.mpq"), Nothing, "other.txt")
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Blizzard Entertainment\Warcraft III")
            key.SetValue("InstallPath", game)
            key.SetValue("InstallPathX", game)
            key.Close()
        End If
        Return game
    End Function

    <Test>
    Public Sub ItemIconIsFoundInTheGameArchivesAndShown()
        LoadProject()
        SelectItem("Claws of Fire")
        Assert.AreEqual(Icon, f.TextBox21.Text)
        Dim picture As Bitmap = CType(f.PictureBox4.Image, Bitmap)
        ' The icon's palette has two entries, so x = 0 gives (0 + 0) Mod 2 = Yellow and x = 1
        ' gives Teal, both with alpha 200. The tolerance of 2 allows for rounding during
        ' conversion.
        For Each p In {New With {.X = 0, .C = Color.Yellow}, New With {.X = 1, .C = Color.Teal}}
            Dim c As Color = picture.GetPixel(p.X, 0)
            Assert.AreEqual(200, c.A)
            Assert.That({c.R, c.G, c.B}, [Is].EqualTo({p.C.R, p.C.G, p.C.B}).Within(2))
        Next
    End Sub

    <Test>
    Public Sub IconTgasOfEveryKindAreRead()
        LoadProject()
        f.TextBox21.Text = "ReplaceableTextures\CommandButtons\BTNKinds.blp"
        ' The TGA is placed under the project's temp images folder at the icon's relative path,
        ' where Button42 is expected to read it.
        Dim tga As String = Path.Combine(Harness.Data, "proj", "temp", "images", "ReplaceableTextures", "CommandButtons", "BTNKinds.TGA")
        Directory.CreateDirectory(Path.GetDirectoryName(tga))
        ' Two pixels wide, two high: top row red, green; bottom row blue, white.
        Dim top() As Byte = {0, 0, 255, 0, 255, 0}, bottom() As Byte = {255, 0, 0, 255, 255, 255}
        ' Covers eight files: 24 or 32 bits, bottom-up or top-down, raw or RLE.
        For Each bits As Integer In {24, 32}
            For Each topDown As Boolean In {False, True}
                For Each rle As Boolean In {False, True}
                    Dim ms As New MemoryStream
                    ' In the standard TGA header, byte 2 is the image type (2 for uncompressed
                    ' true-colour, 10 for RLE), bytes 12 to 15 give a width and height of 2, byte
                    ' 16 is the bit depth, and bit &H20 of byte 17 marks a top-left origin.
                    ms.Write(New Byte() {0, 0, CByte(If(rle, 10, 2)), 0, 0, 0, 0, 0, 0, 0, 0, 0, 2, 0, 2, 0, CByte(bits), CByte(If(topDown, &H20, 0))}, 0, 18)
                    ' A bottom-up file stores the bottom row first.
                    For Each row() As Byte In If(topDown, {top, bottom}, {bottom, top})
                        For p As Integer = 0 To 1
                            ' A packet header of 0 is a raw packet of one pixel, so RLE files hold
                            ' one packet for each pixel.
                            If rle Then ms.WriteByte(0)
                            ' Pixels are stored as blue, green, red, so {0, 0, 255} is red.
                            ms.Write(row, p * 3, 3)
                            If bits = 32 Then ms.WriteByte(255)
                        Next
                    Next
                    File.WriteAllBytes(tga, ms.ToArray())
                    Harness.Click(f.Button42)
                    Dim picture As Bitmap = CType(f.PictureBox4.Image, Bitmap)
                    Dim what As String = bits & " bit, top-down " & topDown & ", RLE " & rle
                    Assert.AreEqual(Color.Red.ToArgb, picture.GetPixel(0, 0).ToArgb, what)
                    Assert.AreEqual(Color.Lime.ToArgb, picture.GetPixel(1, 0).ToArgb, what)
                    Assert.AreEqual(Color.Blue.ToArgb, picture.GetPixel(0, 1).ToArgb, what)
                    Assert.AreEqual(Color.White.ToArgb, picture.GetPixel(1, 1).ToArgb, what)
                Next
            Next
        Next
        File.Delete(tga)
    End Sub

    <Test>
    Public Sub GameArchivesOpenAndClose()
        LoadProject()
        GameFolder()
        ' Button40 toggles the game archives: it shows "Close" while they are open and "Load
        ' WarIII Data" once they are closed.
        Harness.Click(f.Button40)
        Assert.AreEqual("Close", f.Button40.Text)
        Assert.IsTrue(f.objWar3XData.FileExists(Icon))
        Harness.Click(f.Button40)
        Assert.AreEqual("Load WarIII Data", f.Button40.Text)
        Assert.AreEqual("Item Reset", f.btnItemReset.Text)
    End Sub

    <Test>
    Public Sub GameArchivesMissingAreReported()
        LoadProject()
        Dim game As String = GameFolder()
        Dim key As String = "HKEY_CURRENT_USER\Software\Blizzard Entertainment\Warcraft III"
        ' With an empty expansion path, only the base archive should be opened, as the message in
        ' the assertion below says.
        Microsoft.Win32.Registry.SetValue(key, "InstallPathX", "")
        ' Dropping the archive object makes Button36 open the archives again.
        f.objWar3XData = Nothing
        f.TextBox21.Text = "ReplaceableTextures\CommandButtons\BTNNone.blp"
        Using New Answers()
            Harness.Click(f.Button36)
        End Using
        Assert.AreEqual("Close", f.Button40.Text, "without the expansion the game archive alone is opened")
        Harness.Click(f.Button40)
        Assert.AreEqual("Load WarIII Data", f.Button40.Text)
        ' A base path that does not exist must make both buttons report the failure and leave the
        ' archives closed.
        Microsoft.Win32.Registry.SetValue(key, "InstallPath", Path.Combine(game, "missing"))
        For Each b As Button In {f.Button40, f.Button36}
            Using a As New Answers()
                Harness.Click(b)
                Assert.That(a.Texts, Has.Some.StartsWith("The game archives can't be loaded."))
            End Using
            Assert.AreEqual("Load WarIII Data", f.Button40.Text)
        Next
        ' Restores the registry for later tests.
        Microsoft.Win32.Registry.SetValue(key, "InstallPath", game)
        Microsoft.Win32.Registry.SetValue(key, "InstallPathX", game)
    End Sub

    <Test>
    Public Sub ConverterTurnsEachListedBlpIntoATga()
        CreateProject()
        Harness.Reveal(f.ListView18)
        Dim blps As String() = {Path.Combine(map.Dir, "one.blp"), Path.Combine(map.Dir, "two.blp")}
        ' One paletted BLP and one JPEG BLP, both plain red. JpegBlp stores the channels swapped,
        ' so a correct reader must still decode red.
        File.WriteAllBytes(blps(0), MapBuilder.Blp(2, 2, {Color.Red}, False))
        File.WriteAllBytes(blps(1), MapBuilder.JpegBlp(8, 8, Color.Red))
        For Each b As String In blps
            f.ListView18.Items.Add(b)
        Next
        Harness.Click(f.btnConverter1Convert)
        For Each b As String In blps
            Dim c As Color = New clsTGA().ConvertTga2Bmp(Path.ChangeExtension(b, "TGA")).GetPixel(1, 1)
            ' Pixel (1,1) of each converted TGA must be opaque red; the tolerance of 8 allows for
            ' JPEG loss.
            Assert.That({c.A, c.R, c.G, c.B}, [Is].EqualTo({255, 255, 0, 0}).Within(8), b)
        Next
        Harness.LinkClick(f.LinkLabelConvListClear)
        Assert.AreEqual(0, f.ListView18.Items.Count)
    End Sub

    <Test>
    Public Sub StringsAbilitiesAndUnitsShowTheirDetails()
        LoadProject()
        Using New Answers()
            Harness.Reveal(f.ListView17)
            f.ListView17.Items(1).Selected = True
            Application.DoEvents()
            ' Items(1) is the second string, so its label is "STRING 2".
            Assert.AreEqual("STRING 2", f.Label146.Text)
            Assert.AreEqual("Claws of Fire", f.TextBox10.Text)
            ' Custom abilities and units are found by their new ids, kept in Tag.
            Dim custom As ListViewItem = f.ListView11.Items.Cast(Of ListViewItem).First(Function(i) CStr(i.Tag) = "A000")
            Harness.Reveal(f.ListView11)
            custom.Selected = True
            Application.DoEvents()
            Assert.AreEqual("anam", f.lstSkillDetailsData.Items(0).Text)
            Assert.AreEqual("Ice Storm", f.lstSkillDetailsData.Items(0).SubItems(1).Text)
            Dim guard As ListViewItem = f.ListView12.Items.Cast(Of ListViewItem).First(Function(i) CStr(i.Tag) = "h000")
            Harness.Reveal(f.ListView12)
            guard.Selected = True
            Application.DoEvents()
            Assert.AreEqual("Guard", f.ListView14.Items(0).SubItems(1).Text)
        End Using
        Harness.Click(f.CopyAllToolStripMenuItem2)
        StringAssert.Contains("unam", Clipboard.GetText())
        StringAssert.Contains("Guard", Clipboard.GetText())
    End Sub

    <Test>
    Public Sub ItemSearchKeepsTheMatchingItems()
        LoadProject()
        f.TextBox31.Text = "Claws"
        Harness.Click(f.btnW3X3Search)
        Assert.AreEqual(1, f.ListView5.Items.Count)
        f.TextBox31.Text = ""
        ' With an empty search box, Button35 brings both items back.
        Harness.Click(f.Button35)
        Assert.AreEqual(2, f.ListView5.Items.Count)
    End Sub

    <Test>
    Public Sub ExportItemDataFillsTheBoxesAsTheItemListDoes()
        LoadProject()
        SelectItem("Claws of Fire")
        ' The boxes are emptied so that the export has to fill them again.
        f.TextBox17.Clear()
        f.TextBox18.Clear()
        Dim rows As Integer = f.ListView7.Items.Count
        Harness.Click(f.btnW3XExportItemData)
        Assert.AreEqual(f.w3s.GetString("TRIGSTR_4"), f.TextBox17.Text)
        Assert.AreEqual(f.w3s.GetString("TRIGSTR_3"), f.TextBox18.Text)
        Harness.Click(f.btnW3XExportItemData)
        ' A second export must replace the item's rows, not add them again.
        Assert.AreEqual(rows, f.ListView7.Items.Count, "each export lists the item's data once")
        SelectItem("Alleria's Flute")
        Harness.Click(f.btnW3XExportItemData)
        Assert.AreEqual("Alleria's Flute", f.TextBox12.Text, "only the selected item is shown")
        f.ListView5.SelectedItems.Clear()
        ' Exporting with nothing selected must simply complete.
        Harness.Click(f.btnW3XExportItemData)
    End Sub

    <Test>
    Public Sub TempDataIsMeasuredAndCleaned()
        LoadProject()
        Dim junk As String = Path.Combine(Harness.Data, "proj", "temp", "junk.bin")
        Directory.CreateDirectory(Path.GetDirectoryName(junk))
        ' A 2048-byte file makes the measured size larger than zero.
        File.WriteAllBytes(junk, New Byte(2047) {})
        Harness.LinkClick(f.LinkLabelW3X1TempDataRefresh)
        Assert.AreNotEqual("0 byte", f.Label117.Text)
        Dim big As String = Path.Combine(Harness.Data, "proj", "temp", "images", "big", "big.bin")
        Directory.CreateDirectory(Path.GetDirectoryName(big))
        Using sparse As FileStream = File.Create(big)
            ' Setting the length to 3 × 1024³ bytes makes the measured total reach the GB range.
            sparse.SetLength(3L * 1024 * 1024 * 1024)
        End Using
        Harness.LinkClick(f.LinkLabelW3X1TempDataRefresh)
        StringAssert.EndsWith(" GB", f.Label117.Text)
        ' Yes answers the confirmation for cleaning all temp data.
        Using New Answers(DialogResult.Yes)
            Harness.LinkClick(f.LinkLabelW3X1TempDataCleanAll)
        End Using
        Assert.IsFalse(File.Exists(junk))
    End Sub

    <Test>
    Public Sub ZDeletingAProjectRemovesItsFolder()
        LoadProject()
        Harness.Click(f.btnCloseProject)
        ' Closing the project empties the string table.
        Assert.AreEqual(0, f.w3s._items.Count)
        StringAssert.EndsWith("Project closed.", CStr(f.ListBox1.Items(f.ListBox1.Items.Count - 1)))
        Using a As New Answers(DialogResult.Yes)
            Harness.PressDelete(f.ListView6, f.ListView6.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "TestMap").Index)
        End Using
        Assert.IsFalse(Directory.Exists(Project))
        Assert.IsFalse(f.ListView6.Items.Cast(Of ListViewItem).Any(Function(i) i.Text = "TestMap"))
        ' The project folder is gone, so both flags are cleared and the next CreateProject builds
        ' it again.
        created = False
        loaded = False
    End Sub
End Class
