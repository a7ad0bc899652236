Partial Public Class frmMainWindow
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Dirty flag, where True means nothing is unsaved. Quality edits, deletions and any drag
    ''' entering a reorderable list set it to False. FormClosing asks about saving only while it is
    ''' False.
    ''' </summary>
    Public bolSaved As Boolean = True
    ''' <summary>
    ''' When True, FormClosing skips the save prompt and takes the forced-exit path instead.
    ''' CheckLimits and the startup address check set it before calling Application.Exit.
    ''' </summary>
    Public bolSkipSave As Boolean = False
    ''' <summary>
    ''' Read only on the forced-exit path of FormClosing. When True, the whole program folder under
    ''' the roaming application data path is deleted recursively there.
    ''' </summary>
    Public bolDeleteConfig As Boolean = False
    Public objTooltip As New cToolTipGenerator
    Public objSkillTooltip As New cSkillToolTipGenerator
    Public w3t As New clsW3T, w3s As New clsW3S, w3a As New clsW3A, w3u As New clsW3U, w3i As New clsW3I
    Public bolDebug As Boolean = False

    ''' <summary>
    ''' Caps for the saved lists. CheckLimits compares the class, quality, skill and item list
    ''' counts against their matching caps. The quality save button refuses new entries once
    ''' lstQuality reaches intSavedQualityLimit.
    ''' </summary>
    Friend intSavedItemsLimit As Integer = 150
    Friend intSavedSkillsLimit As Integer = 90
    Friend intSavedClassLimit As Integer = 22
    Friend intSavedQualityLimit As Integer = 16
    Friend intSavedTypLimit As Integer = 13

    Friend intSavedBoosts As Integer = 85
    Friend intSavedBoostsLimit As Integer = 85
    Friend intSavedProjectsLimit As Integer = 5

    Friend intSavedUnitsLimit As Integer = 350
    Friend intSavedUpgradesLimit As Integer = 150

    Public bolOneTimeSpam1 As Boolean = False

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveQuality.Click
        ' Adding needs room below the cap, but edit mode is let through even at the cap because it
        ' replaces an entry instead of adding one. The group box title doubles as the mode flag,
        ' so it must have at least six characters for Substring(0, 6).
        If lstQuality.Items.Count < intSavedQualityLimit Or GroupBoxConfig1Add.Text.Substring(0, 6) = "Edit #" Then
            bolSaved = False
            If GroupBoxConfig1Add.Text.Substring(0, 6) = "Edit #" Then
                'Edit
                Try
                    ' In edit mode the title reads "Edit #" followed by the row index. For
                    ' example, "Edit #3" gives Substring(6, 1) = "3", so row 3 gets the new name
                    ' and colour. A non-numeric suffix or an index past the end ends up in the
                    ' Catch.
                    lstQuality.Items.Item(CInt(GroupBoxConfig1Add.Text.Substring(6, GroupBoxConfig1Add.Text.Length - 6))).Text = txtQualityName.Text
                    lstQuality.Items.Item(CInt(GroupBoxConfig1Add.Text.Substring(6, GroupBoxConfig1Add.Text.Length - 6))).ForeColor = pbChooseColor1.BackColor
                Catch ex As Exception
                    MsgBox(myLanguage.GetText("UnhandledExceptionNotSoBad"))
                End Try
                txtQualityName.Text = ""
                txtQualityName.Focus()
                ' Putting the translated add title back switches the group box to add mode for the
                ' next submit.
                GroupBoxConfig1Add.Text = myLanguage.GetText("AddNewQuality")
            Else
                Dim lstX As New ListViewItem(txtQualityName.Text)
                ' The swatch's BackColor holds the colour picked through pbChooseColor1's dialog
                ' and becomes the entry's text colour.
                lstX.ForeColor = pbChooseColor1.BackColor
                txtQualityName.Text = ""
                lstQuality.Items.Add(lstX)
                txtQualityName.Focus()
            End If
            ' Runs after both add and edit, so the combo boxes built from these lists see the
            ' change.
            modXML.ComboboxRefresh()
            UpdateStatistics()
        Else
            ' The $limit placeholder in the translated text is replaced with the current cap.
            MsgBox(myLanguage.GetText("QualityLimitError").Replace("$limit", intSavedQualityLimit.ToString) & vbNewLine & myLanguage.GetText("IncreaseLimitsInfo"))
        End If
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Splits a normal close from the forced exit set up by CheckLimits or the startup address
        ' check.
        If bolSkipSave = False Then
            If bolSaved = False Then
                Dim leave As MsgBoxResult
                ' Yes runs the toolbar action and closes, No closes at once, and Cancel keeps the
                ' form open.
                leave = MsgBox(myLanguage.GetText("UnsavedChangesDetected") & vbNewLine & myLanguage.GetText("SaveBeforeExit"), MsgBoxStyle.YesNoCancel, "Save before exit?")
                If leave = vbYes Then
                    ' The window is hidden before ToolStripButton2_Click runs as the Yes action.
                    ' DoEvents then processes pending messages before the close goes on.
                    Me.Hide()
                    ToolStripButton2_Click(Me, Nothing)
                    Application.DoEvents()
                ElseIf leave = vbNo Then
                    'Nothing
                Else
                    ' Setting Cancel aborts the close, so the form stays open with its unsaved
                    ' state.
                    e.Cancel = True
                End If
            End If
        Else
            If bolDeleteConfig = True Then
                Try
                    ' The recursive delete removes the whole folder, including settings and stored
                    ' item and skill data, not just one file.
                    IO.Directory.Delete(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\"), True)
                    MsgBox("Deleted all config files and item/skill data")
                Catch ex As Exception
                    MsgBox(myLanguage.GetText("UnhandledExceptionNotSoBad"))
                End Try
            End If
            ' This message appears on every forced exit, whether or not the folder was deleted.
            MsgBox(myLanguage.GetText("ErrorLimitsExceeded."))
        End If
    End Sub

    ''' <summary>
    ''' If any of the four lists is over its cap, the program quits instead of going on. The flags
    ''' are set before Application.Exit because Exit raises FormClosing, which reads them to skip
    ''' the save prompt and maybe delete the folder. End then stops the process.
    ''' </summary>
    Public Sub CheckLimits()
        If lstClass.Items.Count > intSavedClassLimit Or lstQuality.Items.Count > intSavedQualityLimit Or lstSavedSkills.Items.Count > intSavedSkillsLimit Or lstSaveItems.Items.Count > intSavedItemsLimit Then
            bolSkipSave = True
            bolDeleteConfig = False
            Dim leave As MsgBoxResult
            ' Only Yes arms the deletion. No and Cancel both still exit, keeping the files.
            leave = MsgBox(myLanguage.GetText("LimitsExceeded") & vbNewLine & myLanguage.GetText("AskDeleteAllConfig"), MsgBoxStyle.YesNoCancel, "Save before exit?")
            If leave = vbYes Then
                bolDeleteConfig = True
                MsgBox(myLanguage.GetText("AllConfigRemoved"))
            End If

            Application.Exit()
            End
        End If
    End Sub

    Public bolLivePreview As Boolean = True

    Public trigstr_1 As String = ""
    Public trigstr_2 As String = ""
    Public trigstr_3 As String = ""
    Public trigstr_4 As String = ""
    Public trigstr_5 As String = ""
    Public strProjectName As String = ""
    Public strVersionString As String = "'HIVE' Version"
    Public bolRendering As Boolean = False
    Public objItemHandler As New clsItemHandler
    Public strProfileName As String = "default"

    ''' <summary>
    ''' Startup order is: pick a UI language, check the update host, derive a machine ID, then load
    ''' settings, projects and lists behind a splash. It then finds the game folder, shows the main
    ''' window, and last handles first run and the BLPConv plugin. The splash text is refreshed by
    ''' hand at each step because the busy UI thread would not repaint it otherwise.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The two-letter ISO code of the current culture picks the UI language. "de" selects
        ' German, and any code not matched above falls back to English.
        Dim strLangA As String = (System.Globalization.CultureInfo.CurrentCulture.TwoLetterISOLanguageName)
        If strLangA = "ru_gibtsnet" Then
            ApplyLanguage("Russian")
        ElseIf strLangA = "de" Then
            ApplyLanguage("German")
        Else
            ApplyLanguage("English")
        End If

        Dim tmpPing As New clsPing
        ' Pings with a 5000 ms timeout. A failed reply only shows a message, and startup goes on.
        Dim tmpReply As Boolean = tmpPing.Ping("www.update-server.example", 5000, True)
        If tmpReply = True Then
        Else
            MsgBox("Error connecting to update server")
        End If
        ' Whatever the ping result, the address recorded by tmpPing must equal the expected value.
        ' Otherwise bolSkipSave is set, so FormClosing skips the save prompt, and the program
        ' exits.
        If tmpPing.IpAddress <> "203.0.113.40" Then
            MsgBox("Not valid! RALTEZA")
            bolSkipSave = True
            Application.Exit()
            End
        End If
        ' strLanguage still holds its "Clean" starting value unless ApplyLanguage replaced it.
        If strLanguage = "Clean" Then
            MsgBox("You need to download a lang file for all features to work..")
        End If

        modStuff.LogToFile("Init", "")

        hw_cpu_id = modUniqueIDs.getCPUID()
        hw_mac_adress = modUniqueIDs.getMacAddress()
        hw_mainboard_id = modUniqueIDs.getMotherboardID()
        ' The machine ID is the MD5 hash of the CPU ID, MAC address and mainboard ID joined in
        ' that order, so a change in any one gives a different ID.
        hw_machineid = modCrypt.MD5StringHash(hw_cpu_id & hw_mac_adress & hw_mainboard_id)
        modStuff.LogToFile("MID: " & hw_machineid, "")



        'Close project disabled:
        btnCloseProject.Enabled = False

        ' The main form stays hidden behind the splash until loading ends. It is shown again at
        ' full opacity near the end of this method.
        Me.Hide()
        frmSplash.Show()
        bolSaved = True
        ListView5.Dock = DockStyle.Fill

        frmSplash.lblStatus.Text = "Init Language..."
        frmSplash.lblStatus.Refresh()
        cboxLanguage.SelectedIndex = 0
        Me.Text = "WC3 Item & Skill Designer [default] - " & strVersionString
        Label11.Text = My.Application.Info.Version.ToString
        frmSplash.lblStatus.Text = "Init preview..."
        frmSplash.lblStatus.Refresh()
        WebBrowser1.Navigate("about:blank")

        frmSplash.lblStatus.Text = "Check for updates..."
        frmSplash.lblStatus.Refresh()
        modStuff.LogToFile("Check for updates", "")
        modXML.ThreadedCheckForUpdates(False)

        modStuff.LogToFile("Load settings (default)", "")
        Try
            frmSplash.lblStatus.Text = "Load settings..."
            frmSplash.lblStatus.Refresh()
            ' Only the two exception types below are caught. A missing config file is reported,
            ' and startup goes on with the controls as they are.
            modXML.LoadSettings("default")
        Catch ex As IndexOutOfRangeException
            MsgBox("Unknown error 0x000002")
        Catch exd As IO.FileNotFoundException
            MsgBox("No config file found.")
        End Try

        ' The preview browser gets an empty page whose stylesheet sets white 10px Arial text on a
        ' black background.
        WebBrowser1.DocumentText = "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd""><html xmlns=""http://www.w3.org/1999/xhtml""><head><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" /><title>wc3 item designer</title><style type=""text/css"">body,td,th {font-family: Arial, Helvetica, sans-serif;font-size: 10px;color: #FFF;}body {background-color: #000;}</style></head><body></body></html>"

        frmSplash.lblStatus.Text = "Finish preps..."
        frmSplash.lblStatus.Refresh()
        UpdateStatistics()
        frmSplash.lblStatus.Text = "Update stats..."
        frmSplash.lblStatus.Refresh()
        LinkLabel19_LinkClicked(Me, Nothing)
        frmSplash.lblStatus.Text = "Init Item Designer..."
        frmSplash.lblStatus.Refresh()
        ' The tooltip generator is rebuilt from txtItemTextLayout after LoadSettings. It therefore
        ' takes whatever layout text that box holds now, not the no-argument instance made by the
        ' field initializer.
        objTooltip = New cToolTipGenerator(txtItemTextLayout.Text)
        frmSplash.lblStatus.Text = "Load projects..."
        frmSplash.lblStatus.Refresh()
        RefreshProjectlist(Me, Nothing)
        modXML.ComboboxRefresh()

        frmSplash.lblStatus.Text = "Init cbxs..."
        frmSplash.lblStatus.Refresh()
        ResetAllFiels("All")

        frmSplash.lblStatus.Text = "Refresh..."
        frmSplash.lblStatus.Refresh()
        lstBoost.Dock = DockStyle.Fill
        ListView11.Dock = DockStyle.Fill
        ListView12.Dock = DockStyle.Fill
        ListView17.Dock = DockStyle.Fill

        frmSplash.lblStatus.Text = "Check War3 path..."
        frmSplash.lblStatus.Refresh()
        ' Detection runs only when the path box has fewer than two characters, so a longer path
        ' already in the box is kept.
        If TextBox22.Text.Length < 2 Then
            modStuff.LogToFile("War3 Path not set. Try to find it...", "")
            Dim war3reg As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Blizzard Entertainment\Warcraft III", True)
            Dim tmpStr As String = ""
            If Not war3reg Is Nothing Then
                ' InstallPathX wins, and InstallPath is the fallback when that value is absent or
                ' empty. The "" default passed to GetValue keeps an absent value from coming back
                ' as Nothing.
                tmpStr = war3reg.GetValue("InstallPathX", "").ToString
                If tmpStr.Length > 0 Then
                    TextBox22.Text = tmpStr
                Else
                    TextBox22.Text = war3reg.GetValue("InstallPath", "").ToString
                End If
                war3reg.Close()
                modStuff.LogToFile("War3 Path: " & TextBox22.Text, "")
            Else
                modStuff.LogToFile("War3 Path not found", "")
                ' Startup goes on without a path, and only a warning is shown.
                MsgBox("War3 Path not found! W3X import may have problems")
            End If
        End If

        modStuff.LogToFile("Init done", "")

        frmSplash.lblStatus.Text = "Done"
        frmSplash.lblStatus.Refresh()
        frmSplash.Hide()
        Me.Opacity = 1
        Me.Show()
        Application.DoEvents()

        ' A marker file drives first-run detection. If the file is missing, or its first byte is
        ' 0, the first-run dialog opens. In the zero case the marker is deleted and the tab at
        ' index 8 is selected first.
        If IO.File.Exists(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\core")) Then
            Dim tested() As Byte = IO.File.ReadAllBytes(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\core"))
            If tested(0) = 0 Then
                IO.File.Delete(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\core"))

                TabControl1.SelectedTab = TabControl1.TabPages.Item(8)

                modStuff.LogToFile("Show firstrun", "")

                ' ShowDialog blocks until the first-run window closes.
                frmFirstRun.ShowDialog()
                frmFirstRun.BringToFront()
            End If
        Else
            modStuff.LogToFile("Show firstrun", "")
            frmFirstRun.ShowDialog()
            frmFirstRun.BringToFront()
        End If

        ' BLPConv is expected in the plugins subfolder of the same application data folder.
        Dim pathblpconv As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\plugins\BLPconv.exe")
        If Not IO.File.Exists(pathblpconv) Then
            If MsgBox(myLanguage.GetText("MissingPlugin").Replace("$plugin", "BLPConv") & vbNewLine & myLanguage.GetText("DownloadNowQ"), MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                ' The plugins folder is created if it is absent, before the executable is
                ' downloaded into it.
                If Not IO.Directory.Exists(IO.Path.GetDirectoryName(pathblpconv)) Then IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(pathblpconv))
                Try
                    My.Computer.Network.DownloadFile("http://www.update-server.example/wc3itemskilldesigner/download/version/0.4.5.0/BLPconv.exe", pathblpconv)
                    MsgBox(myLanguage.GetText("DownloadComplete"))
                Catch ex As Exception
                    ' A failed download shows the exception message, and startup carries on.
                    MsgBox(myLanguage.GetText("Error") & ": " & vbNewLine & ex.Message)
                End Try
            Else
                MsgBox(myLanguage.GetText("NoBLPConv"))
            End If
        End If

        modXML.ComboboxRefresh()
    End Sub

    ''' <summary>
    ''' Opens a full colour dialog seeded with the swatch's current colour, limited to solid
    ''' colours. Only OK writes the choice back, so Cancel keeps the old colour.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbChooseColor1.Click
        Dim colorDialog1 As New ColorDialog()

        With colorDialog1
            .Color = pbChooseColor1.BackColor
            .FullOpen = True
            .AnyColor = True
            .SolidColorOnly = True
        End With

        If colorDialog1.ShowDialog() = DialogResult.OK Then
            pbChooseColor1.BackColor = colorDialog1.Color
        End If
    End Sub


    ''' <summary>
    ''' Enter in the quality name box submits as the save button does. Nothing is passed as the
    ''' event args because that handler never reads them.
    ''' </summary>
    Private Sub TextBox5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQualityName.KeyUp
        If e.KeyCode = Keys.Enter Then
            Button1_Click(Me, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' Moves the dragged selection to the row under the cursor by inserting a clone at the target
    ''' index and then removing the original. With A,B,C,D, dragging B (1) onto D (3) gives index 4,
    ''' and removing B leaves A,C,D,B. Dragging D (3) onto B (1) gives 1+0 = 1, and removing the old
    ''' D leaves A,D,B,C.
    ''' </summary>
    Private Sub lstQuality_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstQuality.DragDrop
        If lstQuality.SelectedItems.Count = 0 Then Exit Sub
        ' Drop coordinates arrive in screen space and are converted to client space for GetItemAt.
        ' A drop on empty space returns Nothing and ends the move.
        Dim point As Point = lstQuality.PointToClient(New Point(e.X, e.Y))
        Dim objDestination As ListViewItem = lstQuality.GetItemAt(point.X, point.Y)
        If objDestination Is Nothing Then Exit Sub
        Dim iSelectionIndex As Integer = objDestination.Index
        Dim i As Integer
        ' The selection is copied into an array first because the insert and remove calls below
        ' change the list during the loop.
        Dim objSelectedItems(lstQuality.SelectedItems.Count) As ListViewItem

        For i = 0 To lstQuality.SelectedItems.Count - 1
            objSelectedItems(i) = lstQuality.SelectedItems(i)
        Next

        For i = 0 To lstQuality.SelectedItems.Count - 1
            Dim objItem As New ListViewItem()
            objItem = objSelectedItems(i)
            Dim iDestinationIndex As Integer = iSelectionIndex

            ' Dropping an item onto itself ends the whole handler, so any later selected items in
            ' the same drag are not moved.
            If iDestinationIndex = objItem.Index Then
                'sinnbefreite aktion abfangen
                Exit Sub
            Else
                ' Moving down adds 1 because the original still sits above the target when the
                ' clone goes in. Moving up adds i so several items keep their order from the
                ' target down.
                If objItem.Index < iDestinationIndex Then
                    iDestinationIndex = iDestinationIndex + 1
                Else
                    iDestinationIndex = iSelectionIndex + i
                End If
            End If


            ' The clone is inserted while the original is still present, so the target indexes
            ' above count the original's slot.
            Dim objToInsert As ListViewItem = TryCast(objItem.Clone(), ListViewItem)
            lstQuality.Items.Insert(iDestinationIndex, objToInsert)
            lstQuality.Items.Remove(objItem)
        Next
    End Sub

    ''' <summary>
    ''' Accepts the drop as a Move only when the data carries a ListView selected-items collection,
    ''' which is what ItemDrag gives DoDragDrop. Other data keeps the default effect.
    ''' </summary>
    Private Sub lstQuality_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstQuality.DragEnter
        Dim i As Integer
        For i = 0 To e.Data.GetFormats().Length - 1
            If e.Data.GetFormats()(i).Equals("System.Windows.Forms.ListView+SelectedListViewItemCollection") Then
                e.Effect = DragDropEffects.Move
            End If
        Next
        ' The list is flagged as changed as soon as a drag enters it, before any drop happens.
        bolSaved = False
    End Sub

    ''' <summary>
    ''' Starts the drag with the current selection as the payload, which is the format DragEnter
    ''' checks for.
    ''' </summary>
    Private Sub lstQuality_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lstQuality.ItemDrag
        lstQuality.DoDragDrop(lstQuality.SelectedItems, DragDropEffects.Move)
    End Sub

    ''' <summary>
    ''' Same clone-insert-remove reordering as lstQuality_DragDrop, applied to lstTyp.
    ''' </summary>
    Private Sub lstTyp_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstTyp.DragDrop
        If lstTyp.SelectedItems.Count = 0 Then Exit Sub
        Dim point As Point = lstTyp.PointToClient(New Point(e.X, e.Y))
        Dim objDestination As ListViewItem = lstTyp.GetItemAt(point.X, point.Y)
        If objDestination Is Nothing Then Exit Sub
        Dim iSelectionIndex As Integer = objDestination.Index
        Dim i As Integer
        Dim objSelectedItems(lstTyp.SelectedItems.Count) As ListViewItem

        For i = 0 To lstTyp.SelectedItems.Count - 1
            objSelectedItems(i) = lstTyp.SelectedItems(i)
        Next

        For i = 0 To lstTyp.SelectedItems.Count - 1
            Dim objItem As ListViewItem = objSelectedItems(i)
            Dim iDestinationIndex As Integer = iSelectionIndex

            If iDestinationIndex = objItem.Index Then
                'sinnbefreite aktion abfangen
                Exit Sub
            Else
                If objItem.Index < iDestinationIndex Then
                    iDestinationIndex = iDestinationIndex + 1
                Else
                    iDestinationIndex = iSelectionIndex + i
                End If
            End If


            Dim objToInsert As ListViewItem = DirectCast(objItem.Clone(), ListViewItem)
            lstTyp.Items.Insert(iDestinationIndex, objToInsert)
            lstTyp.Items.Remove(objItem)
        Next

    End Sub

    ''' <summary>
    ''' Same format check as lstQuality_DragEnter, and it also clears bolSaved.
    ''' </summary>
    Private Sub lstTyp_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstTyp.DragEnter
        Dim i As Integer
        For i = 0 To e.Data.GetFormats().Length - 1
            If e.Data.GetFormats()(i).Equals("System.Windows.Forms.ListView+SelectedListViewItemCollection") Then
                e.Effect = DragDropEffects.Move
            End If
        Next
        bolSaved = False
    End Sub

    Private Sub lstTyp_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lstTyp.ItemDrag
        lstTyp.DoDragDrop(lstTyp.SelectedItems, DragDropEffects.Move)
    End Sub

    ''' <summary>
    ''' Same reordering as lstQuality_DragDrop, applied to lstClass.
    ''' </summary>
    Private Sub lstClass_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstClass.DragDrop
        If lstClass.SelectedItems.Count = 0 Then Exit Sub
        Dim point As Point = lstClass.PointToClient(New Point(e.X, e.Y))
        Dim objDestination As ListViewItem = lstClass.GetItemAt(point.X, point.Y)
        If objDestination Is Nothing Then Exit Sub
        Dim iSelectionIndex As Integer = objDestination.Index
        Dim i As Integer
        Dim objSelectedItems(lstClass.SelectedItems.Count) As ListViewItem

        For i = 0 To lstClass.SelectedItems.Count - 1
            objSelectedItems(i) = lstClass.SelectedItems(i)
        Next

        For i = 0 To lstClass.SelectedItems.Count - 1
            Dim objItem As ListViewItem = objSelectedItems(i)
            Dim iDestinationIndex As Integer = iSelectionIndex

            If iDestinationIndex = objItem.Index Then
                'sinnbefreite aktion abfangen
                Exit Sub
            Else
                If objItem.Index < iDestinationIndex Then
                    iDestinationIndex = iDestinationIndex + 1
                Else
                    iDestinationIndex = iSelectionIndex + i
                End If
            End If


            Dim objToInsert As ListViewItem = DirectCast(objItem.Clone(), ListViewItem)
            lstClass.Items.Insert(iDestinationIndex, objToInsert)
            lstClass.Items.Remove(objItem)
        Next
    End Sub

    ''' <summary>
    ''' Same format check as lstQuality_DragEnter, and it also clears bolSaved.
    ''' </summary>
    Private Sub lstClass_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstClass.DragEnter
        Dim i As Integer
        For i = 0 To e.Data.GetFormats().Length - 1
            If e.Data.GetFormats()(i).Equals("System.Windows.Forms.ListView+SelectedListViewItemCollection") Then
                e.Effect = DragDropEffects.Move
            End If
        Next
        bolSaved = False
    End Sub

    Private Sub lstClass_ItemDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lstClass.ItemDrag
        lstClass.DoDragDrop(lstClass.SelectedItems, DragDropEffects.Move)
    End Sub


    ''' <summary>
    ''' Same reordering as lstQuality_DragDrop, applied to lstBoosts.
    ''' </summary>
    Private Sub lstBoosts_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstBoosts.DragDrop
        If lstBoosts.SelectedItems.Count = 0 Then Exit Sub
        Dim point As Point = lstBoosts.PointToClient(New Point(e.X, e.Y))
        Dim objDestination As ListViewItem = lstBoosts.GetItemAt(point.X, point.Y)
        If objDestination Is Nothing Then Exit Sub
        Dim iSelectionIndex As Integer = objDestination.Index
        Dim i As Integer
        Dim objSelectedItems(lstBoosts.SelectedItems.Count) As ListViewItem

        For i = 0 To lstBoosts.SelectedItems.Count - 1
            objSelectedItems(i) = lstBoosts.SelectedItems(i)
        Next

        For i = 0 To lstBoosts.SelectedItems.Count - 1
            Dim objItem As ListViewItem = objSelectedItems(i)
            Dim iDestinationIndex As Integer = iSelectionIndex

            If iDestinationIndex = objItem.Index Then
                'sinnbefreite aktion abfangen
                Exit Sub
            Else
                If objItem.Index < iDestinationIndex Then
                    iDestinationIndex = iDestinationIndex + 1
                Else
                    iDestinationIndex = iSelectionIndex + i
                End If
            End If


            Dim objToInsert As ListViewItem = DirectCast(objItem.Clone(), ListViewItem)
            lstBoosts.Items.Insert(iDestinationIndex, objToInsert)
            lstBoosts.Items.Remove(objItem)
        Next
    End Sub

    ''' <summary>
    ''' Same format check as lstQuality_DragEnter, and it also clears bolSaved.
    ''' </summary>
    Private Sub lstBoosts_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstBoosts.DragEnter
        Dim i As Integer
        For i = 0 To e.Data.GetFormats().Length - 1
            If e.Data.GetFormats()(i).Equals("System.Windows.Forms.ListView+SelectedListViewItemCollection") Then
                e.Effect = DragDropEffects.Move
            End If
        Next
        bolSaved = False
    End Sub

    Private Sub lstBoosts_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lstBoosts.ItemDrag
        lstBoosts.DoDragDrop(lstBoosts.SelectedItems, DragDropEffects.Move)
    End Sub

    ''' <summary>
    ''' Same reordering as lstQuality_DragDrop, applied to lstBoost.
    ''' </summary>
    Private Sub lstBoost_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstBoost.DragDrop
        If lstBoost.SelectedItems.Count = 0 Then Exit Sub
        Dim point As Point = lstBoost.PointToClient(New Point(e.X, e.Y))
        Dim objDestination As ListViewItem = lstBoost.GetItemAt(point.X, point.Y)
        If objDestination Is Nothing Then Exit Sub
        Dim iSelectionIndex As Integer = objDestination.Index
        Dim i As Integer
        Dim objSelectedItems(lstBoost.SelectedItems.Count) As ListViewItem

        For i = 0 To lstBoost.SelectedItems.Count - 1
            objSelectedItems(i) = lstBoost.SelectedItems(i)
        Next

        For i = 0 To lstBoost.SelectedItems.Count - 1
            Dim objItem As ListViewItem = objSelectedItems(i)
            Dim iDestinationIndex As Integer = iSelectionIndex

            If iDestinationIndex = objItem.Index Then
                'sinnbefreite aktion abfangen
                Exit Sub
            Else
                If objItem.Index < iDestinationIndex Then
                    iDestinationIndex = iDestinationIndex + 1
                Else
                    iDestinationIndex = iSelectionIndex + i
                End If
            End If


            Dim objToInsert As ListViewItem = DirectCast(objItem.Clone(), ListViewItem)
            lstBoost.Items.Insert(iDestinationIndex, objToInsert)
            lstBoost.Items.Remove(objItem)
        Next
        ' The preview is rebuilt only when the loop completes. An early exit, such as a drop onto
        ' the dragged item itself, skips it.
        GeneratePreview(True)
    End Sub

    ''' <summary>
    ''' Same format check as lstQuality_DragEnter, and it also clears bolSaved.
    ''' </summary>
    Private Sub lstBoost_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstBoost.DragEnter
        Dim i As Integer
        For i = 0 To e.Data.GetFormats().Length - 1
            If e.Data.GetFormats()(i).Equals("System.Windows.Forms.ListView+SelectedListViewItemCollection") Then
                e.Effect = DragDropEffects.Move
            End If
        Next
        bolSaved = False
    End Sub

    Private Sub lstBoost_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lstBoost.ItemDrag
        lstBoost.DoDragDrop(lstBoost.SelectedItems, DragDropEffects.Move)
    End Sub

    ''' <summary>
    ''' Delete removes an entry only when exactly one row is selected, so multi-selections are
    ''' ignored.
    ''' </summary>
    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstQuality.KeyDown
        If e.KeyCode = Keys.Delete And lstQuality.SelectedItems.Count = 1 Then
            bolSaved = False
            lstQuality.SelectedItems(0).Remove()
        End If
    End Sub

    ''' <summary>
    ''' Same colour-dialog pattern as PictureBox1_Click, but for pbChooseColor2.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbChooseColor2.Click
        Dim colorDialog1 As New ColorDialog()

        With colorDialog1
            .Color = pbChooseColor2.BackColor
            .FullOpen = True
            .AnyColor = True
            .SolidColorOnly = True
        End With

        If colorDialog1.ShowDialog() = DialogResult.OK Then
            pbChooseColor2.BackColor = colorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Checked in Form1_Load: while it still equals "Clean", a message says a language file is
    ''' needed.
    ''' </summary>
    Public strLastPath As String = ""
    Public strLanguage As String = "Clean"
    ''' <summary>
    ''' Translation lookup used through GetText with message keys. Callers replace placeholders such
    ''' as $limit and $plugin in the returned text.
    ''' </summary>
    Public myLanguage As New clsT34Stuff.MultiLanguage
End Class
