' Creates a project from a chosen .w3x map and hosts the form's small calculators and helper
' handlers. Project creation validates the name and the saved-project limit and shows the map's
' header in TextBox20. It then copies the map into a per-project folder under the user's
' application data, opens that copy as an MPQ archive and exports the known map files beside it
' before closing the archive. The calculators recompute on every input change and turn text into
' numbers through implicit conversion; a conversion failure is caught, so the labels keep their
' previous values. Shared form state used here includes strProjectName, strLastPath,
' intSavedProjectsLimit and myLanguage.
Imports System.IO
Imports MpqLib
Partial Public Class frmMainWindow
    Inherits System.Windows.Forms.Form


    Private Sub btnTest_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCreateNewW3XProject.Click
        Call Button32_Click(Me, Nothing, False)
        ' The test is >=, so with a limit of 5 and 5 entries already in ListView6 the new project
        ' is refused.
        If ListView6.Items.Count >= intSavedProjectsLimit Then
            MsgBox(Me.myLanguage.GetText("ProjectLimitError").Replace("$limit", intSavedProjectsLimit.ToString) & vbNewLine & Me.myLanguage.GetText("IncreaseLimitsInfo"))
            Exit Sub
        End If
        ' TextBox20 is cleared here because the header details below are appended to it with &=
        ' rather than assigned.
        TextBox20.Text = ""
        ' The minimum length of 2 is checked on the name cleaned with an empty replacement, while
        ' the folder path below cleans it with "_", so the checked string and the one that becomes
        ' the path can differ.
        If CleanStringForFilename(TextBox6.Text, "").Length < 2 Then
            MsgBox(Me.myLanguage.GetText("AddProjectNameFirst").Replace("\n", vbNewLine))
            TextBox6.Focus()
            Exit Sub
        End If
        ' Only the trimmed name exactly equal to "temp" is refused; the comparison is
        ' case-sensitive, so "Temp" passes.
        If TextBox6.Text.Trim = "temp" Then
            MsgBox(Me.myLanguage.GetText("CantUseThisName"))
            TextBox6.Clear()
            TextBox6.Focus()
            Exit Sub
        End If
        Dim openFileDialog1 As New OpenFileDialog()
        Dim strTextCache As New System.Text.StringBuilder
        Dim strMapNameCache As New System.Text.StringBuilder
        Dim strMapNumPlayersCache As New System.Text.StringBuilder
        Dim intIntToConvert(3) As Integer
        Dim intVersionCache(2) As Integer
        ' A remembered path longer than 2 characters supplies the starting folder; otherwise the
        ' dialog starts in My Documents.
        If strLastPath.Length > 2 Then
            openFileDialog1.InitialDirectory = Path.GetDirectoryName(strLastPath)
        Else
            openFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        End If
        openFileDialog1.Filter = "WC3 Map File (*.w3x)|*.w3x"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The stream from OpenFile is only used to read the header; it is closed in the
            ' Finally block whether or not parsing succeeds.
            Dim fsMap As Stream = openFileDialog1.OpenFile()
            If (fsMap IsNot Nothing) Then
                Dim strLoadFilePath As String = openFileDialog1.FileName
                ' The trailing backslash lets the war3map.* file names below be appended with
                ' plain string concatenation.
                Dim strTmpdir As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\proj\" & CleanStringForFilename(TextBox6.Text, "_") & "\")
                Dim myReader As System.IO.BinaryReader
                Try
                    myReader = New System.IO.BinaryReader(fsMap, System.Text.Encoding.Default)
                    ' The header is read in a fixed order: a 4-character identifier, an Int32
                    ' version, a NUL-terminated name, one Int32 that is skipped and an Int32 shown
                    ' as the player count.
                    Dim strFileTypeIdentifier As String = New String(myReader.ReadChars(4))
                    TextBox20.Text &= strFileTypeIdentifier & vbNewLine
                    Dim intMapfileVersion As Int32 = myReader.ReadInt32
                    TextBox20.Text &= Me.myLanguage.GetText("MapVersion") & intMapfileVersion.ToString() & vbNewLine

                    Dim chrNextMapByte As Char
                    Dim strMapName As New System.Text.StringBuilder
                    chrNextMapByte = myReader.ReadChar
                    ' The name is read one character at a time until Chr(0); if the stream ends
                    ' first, ReadChar throws and the Catch below reports it.
                    While chrNextMapByte <> Chr(0)
                        strMapName.Append(chrNextMapByte)
                        chrNextMapByte = myReader.ReadChar
                    End While
                    lblMapLoaded.Text = strMapName.ToString
                    TextBox20.Text &= Me.myLanguage.GetText("MapName") & strMapName.ToString() & vbNewLine

                    ' intRemaining is read only to advance past those four bytes so the next Int32
                    ' lands on the player count.
                    Dim intRemaining As Int32 = myReader.ReadInt32
                    TextBox20.Text &= Me.myLanguage.GetText("MapNumberOfPlayers") & myReader.ReadInt32.ToString & vbNewLine
                    ' Closing the BinaryReader also closes fsMap, so on success the Finally close
                    ' has no further effect.
                    myReader.Close()
                Catch ex As Exception
                    MsgBox(Me.myLanguage.GetText("CantReadMapfile") & vbNewLine & ex.Message)
                Finally
                    fsMap.Close()
                End Try
                ' CreateDirectory also creates any missing parent folders of the project path.
                If Not System.IO.Directory.Exists(strTmpdir) Then
                    System.IO.Directory.CreateDirectory(strTmpdir)
                End If

                LogToListbox(ListBox1, Me.myLanguage.GetText("LogOpenArchive"))
                ' DoEvents lets the log entry paint before the file copy blocks the UI thread.
                Application.DoEvents()

                ' The copy lands in the same folder as strTmpdir under the name map.wc3; overwrite
                ' is True, so re-creating a project with the same cleaned name replaces the
                ' earlier copy.
                Dim strTmpWarmapFilePath As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\proj\" & CleanStringForFilename(TextBox6.Text, "_")) & "\" & "map.wc3"
                File.Copy(strLoadFilePath, strTmpWarmapFilePath, True)
                Application.DoEvents()
                Dim mpqWar3Map As MpqLib.Mpq.CArchive
                Try
                    ' The archive is opened on the copy, not on the file the user picked. If
                    ' opening fails, the Sub exits, which skips the project-list refresh at the
                    ' end and leaves the folder and copy in place.
                    mpqWar3Map = New Mpq.CArchive(strTmpWarmapFilePath, True, Mpq.EArchiveFormat.Mpq2)
                Catch ex As Exception
                    MsgBox(Me.myLanguage.GetText("ErrorOpenArchive") & vbNewLine & ex.Message)
                    Exit Sub
                End Try
                ' The name and the title change only once the project's archive is open.
                strProjectName = CleanStringForFilename(TextBox6.Text, "_")
                Me.Text = "WC3 Item & Skill Designer [default] [" & strProjectName & "] - " & strVersionString


                ' These three paths sit in the project folder next to map.wc3 and keep their names
                ' from inside the archive.
                Dim strTmpW3TFile As String = strTmpdir & "war3map.w3t"
                Dim strTmpWTSFile As String = strTmpdir & "war3map.wts"
                Dim strTmpW3AFile As String = strTmpdir & "war3map.w3a"

                LogToListbox(ListBox1, Me.myLanguage.GetText("LogFilesInArchive") & mpqWar3Map.FileCount)

                If bolDebug Then LogToListbox(ListBox1, "extract files...")
                ' Each known file gets its own FileExists check and its own Try, so a failed
                ' export shows a message and the remaining exports still run.
                If mpqWar3Map.FileExists("war3map.w3t") Then
                    Try
                        mpqWar3Map.ExportFile("war3map.w3t", strTmpW3TFile)
                        LogToListbox(ListBox1, Me.myLanguage.GetText("W3TFound"))
                    Catch ex As Exception
                        MsgBox(Me.myLanguage.GetText("Error") & ": " & ex.Message)
                    End Try
                Else
                    LogToListbox(ListBox1, Me.myLanguage.GetText("W3TNotFound"))
                End If

                If mpqWar3Map.FileExists("war3map.wts") Then
                    Try
                        mpqWar3Map.ExportFile("war3map.wts", strTmpWTSFile)
                        LogToListbox(ListBox1, Me.myLanguage.GetText("WTSFound"))
                    Catch ex As Exception
                        MsgBox(Me.myLanguage.GetText("Error") & ": " & ex.Message)
                    End Try
                Else
                    LogToListbox(ListBox1, Me.myLanguage.GetText("WTSNotFound"))
                End If

                If mpqWar3Map.FileExists("war3map.w3a") Then
                    Try
                        mpqWar3Map.ExportFile("war3map.w3a", strTmpW3AFile)
                        LogToListbox(ListBox1, Me.myLanguage.GetText("W3AFound"))
                    Catch ex As Exception
                        MsgBox(Me.myLanguage.GetText("Error") & ": " & ex.Message)
                    End Try
                Else
                    LogToListbox(ListBox1, Me.myLanguage.GetText("W3ANotFound"))
                End If

                If mpqWar3Map.FileExists("war3map.j") Then
                    Try
                        mpqWar3Map.ExportFile("war3map.j", strTmpdir & "war3map.j")
                        LogToListbox(ListBox1, Me.myLanguage.GetText("JFound"))
                    Catch ex As Exception
                        MsgBox(Me.myLanguage.GetText("Error") & ": " & ex.Message)
                    End Try
                Else
                    LogToListbox(ListBox1, Me.myLanguage.GetText("JNotFound"))
                End If

                If mpqWar3Map.FileExists("war3map.w3i") Then
                    Try
                        mpqWar3Map.ExportFile("war3map.w3i", strTmpdir & "war3map.w3i")
                        LogToListbox(ListBox1, Me.myLanguage.GetText("W3IFound"))
                    Catch ex As Exception
                        MsgBox(Me.myLanguage.GetText("Error") & ": " & ex.Message)
                    End Try
                Else
                    LogToListbox(ListBox1, Me.myLanguage.GetText("W3INotFound"))
                End If

                If mpqWar3Map.FileExists("war3map.w3u") Then
                    Try
                        mpqWar3Map.ExportFile("war3map.w3u", strTmpdir & "war3map.w3u")
                        LogToListbox(ListBox1, Me.myLanguage.GetText("W3UFound"))
                    Catch ex As Exception
                        MsgBox(Me.myLanguage.GetText("Error") & ": " & ex.Message)
                    End Try
                Else
                    LogToListbox(ListBox1, Me.myLanguage.GetText("W3UNotFound"))
                End If


                ' No log entry is written for this file or the two image files below when they are
                ' absent, unlike the files above.
                If mpqWar3Map.FileExists("war3map.h") Then
                    Try
                        mpqWar3Map.ExportFile("war3map.h", strTmpdir & "war3map.h")
                        LogToListbox(ListBox1, Me.myLanguage.GetText("HFound"))
                    Catch ex As Exception
                        MsgBox(Me.myLanguage.GetText("Error") & ": " & ex.Message)
                    End Try
                Else

                End If

                If mpqWar3Map.FileExists("war3mapMap.blp") Then
                    Try
                        mpqWar3Map.ExportFile("war3mapMap.blp", strTmpdir & "war3mapMap.blp")
                    Catch ex As Exception
                        MsgBox(Me.myLanguage.GetText("Error") & ": " & ex.Message)
                    End Try
                Else

                End If

                If mpqWar3Map.FileExists("war3mapPreview.tga") Then
                    Try
                        mpqWar3Map.ExportFile("war3mapPreview.tga", strTmpdir & "war3mapPreview.tga")
                    Catch ex As Exception
                        MsgBox(Me.myLanguage.GetText("Error") & ": " & ex.Message)
                    End Try
                Else

                End If

                ' This is the last use of mpqWar3Map. Every export above must happen before this call.
                mpqWar3Map.Close()

                If bolDebug Then LogToListbox(ListBox1, "done")
                Me.Refresh()
                Call Button32_Click(Me, Nothing, False)
                ' This confirmation text is fixed rather than taken from myLanguage.
                MsgBox("Project created." & vbNewLine & "Load it with a doubleclick in the list.")
                LogToListbox(ListBox1, Me.myLanguage.GetText("MapImportDone"))
            Else

            End If
        End If
        ' These three steps also run when the dialog is cancelled. The project was closed at the
        ' start, and again once one is created, so strProjectName is empty here.
        Call RefreshProjectlist(Me, Nothing)
        TextBox6.Clear()
        Label135.Text = GetProjectDiskUsage(Me.strProjectName)

    End Sub

    ''' <summary>
    ''' Adds a line stamped with the 24-hour time, e.g. "[14:05:09] text", and selects it so the
    ''' list scrolls to the newest entry. The group box caption shows the running count, e.g. "Log
    ''' (12)". DoEvents makes each entry appear immediately during long operations such as the map
    ''' import.
    ''' </summary>
    Public Sub LogToListbox(ByVal lstLog As System.Windows.Forms.ListBox, ByVal strText As String)
        Dim dateDateNow As DateTime = Now
        lstLog.Items.Add("[" & dateDateNow.ToString("HH:mm:ss") & "] " & strText)
        lstLog.SelectedIndex = lstLog.Items.Count - 1
        Me.GroupBox34.Text = "Log (" & lstLog.Items.Count.ToString & ")"
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Besides the three numeric inputs, this also runs on KeyDown of the cooldown box; since that
    ''' box's TextChanged also recalculates, one keystroke can trigger two calculations.
    ''' </summary>
    Private Sub numCalcBaseDmg_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numCalcBaseDmg.ValueChanged, numCalcDiceAmount.ValueChanged, numCalcSidesPerDice.ValueChanged, mtxtCalcAttackCooldown.KeyDown
        Call CalculateDamage()
    End Sub
    ''' <summary>
    ''' The minimum adds 1 per die because each die rolls at least 1; the maximum adds dice times
    ''' sides. Example: base 10, 2 dice, 6 sides gives a minimum of 12 and a maximum of 22. With a
    ''' cooldown of 1.5 the DPS is ((12 + 22) / 2) / 1.5 = 11.33.
    ''' </summary>
    Public Sub CalculateDamage()
        '(((1 + 1d) + (1 + 3d))/2)*100/60 = 1.6666... DPS
        Try
            Dim intMinDamage As Integer = 0
            Dim intMaxDamage As Integer = 0
            Dim douDPS As Double = 0
            ' With 0 sides the dice add nothing, so the minimum and the maximum both equal the
            ' base damage.
            If numCalcSidesPerDice.Value = 0 Then
                intMinDamage = numCalcBaseDmg.Value
            Else
                intMinDamage = numCalcBaseDmg.Value + numCalcDiceAmount.Value
            End If
            intMaxDamage = numCalcBaseDmg.Value + (numCalcDiceAmount.Value * numCalcSidesPerDice.Value)

            ' VB's / always divides as Double, so 34 / 2 gives 17 and an odd sum keeps its .5. The
            ' cooldown text is converted implicitly, and non-numeric text throws into the empty
            ' Catch, leaving both labels unchanged.
            douDPS = (((intMinDamage) + (intMaxDamage)) / 2) / mtxtCalcAttackCooldown.Text

            Me.lblCalcDamage.Text = intMinDamage.ToString & " - " & intMaxDamage.ToString
            ' The damage range is already shown at this point; the DPS label is only refreshed for
            ' a positive cooldown and otherwise keeps its last value.
            If mtxtCalcAttackCooldown.Text > 0 Then
                Me.lblCalcDPS.Text = Math.Round(douDPS, 2).ToString
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub mtxtCalcAttackCooldown_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mtxtCalcAttackCooldown.TextChanged
        Call CalculateDamage()
    End Sub
    ''' <summary>
    ''' Reduction = a*m / (1 + a*m) * 100. Example: armor 5 with a multiplier of 0.06 gives 0.3 /
    ''' 1.3 = 23.077%. Multiplier text that does not convert to Double throws into the empty Catch,
    ''' and the label keeps its old value.
    ''' </summary>
    Private Sub CalcArmor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numCalcArmor.ValueChanged, mtxtCalcArmorRedMulti.TextChanged
        Try
            Dim i_armor As Integer = numCalcArmor.Value
            Dim d_warcraft_armor_mult As Double = Me.mtxtCalcArmorRedMulti.Text
            Dim d_reduction As Double = ((i_armor * d_warcraft_armor_mult) / (1 + (d_warcraft_armor_mult * i_armor))) * 100
            Me.lblCalcDamageReduction.Text = Math.Round(d_reduction, 3).ToString & "%"
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shows and enables the effective-HP and experience calculators and starts tLockFeatures,
    ''' whose Tick hides them again. The button hides itself, so they cannot be reopened from here
    ''' in the same session.
    ''' </summary>
    Private Sub btnSwitchCalcMisc_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSwitchCalcMisc.Click
        Me.GroupBoxEffectiveHPCalc.Visible = True
        Me.GroupBoxEffectiveHPCalc.Enabled = True
        Me.GroupBoxExpCalculator.Visible = True
        Me.GroupBoxExpCalculator.Enabled = True
        Me.btnSwitchCalcMisc.Visible = False
        Me.tLockFeatures.Enabled = True
        MsgBox("This features are time limited. After 3 min they turn off." & vbNewLine & "However, if you restart this tool, its works again." & vbNewLine & "If i get some feedback maybe ill remove the time limit.")
    End Sub

    ''' <summary>
    ''' Reads only the identifier, the version and the map name (through w3i.ReadString) into
    ''' lblMapLoaded. Any exception is swallowed, and every path, including a cancelled dialog, ends
    ''' by disabling the create-project button.
    ''' </summary>
    Private Sub Button13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim openFileDialog1 As New OpenFileDialog()
        Dim strTextCache As New System.Text.StringBuilder
        Dim strMapNameCache As New System.Text.StringBuilder
        Dim strMapNumPlayersCache As New System.Text.StringBuilder
        Dim intIntToConvert(3) As Integer
        Dim strTmpMapname As String = ""

        openFileDialog1.InitialDirectory = "F:\_Downloads\mpqediten64"
        openFileDialog1.Filter = "WC3 Maps (*.w3x)|*.w3x"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True

        Try
            If openFileDialog1.ShowDialog() = DialogResult.OK Then
                Dim fsMap As Stream = openFileDialog1.OpenFile()
                If (fsMap IsNot Nothing) Then
                    Dim myReader As New System.IO.BinaryReader(fsMap, System.Text.Encoding.Default)
                    strMapNameCache.Append(myReader.ReadChars(4))
                    strMapNameCache.Append(vbNewLine)
                    strMapNameCache.Append(myReader.ReadInt32)

                    strMapNameCache.Append(vbNewLine)
                    ' The name ends at its first NUL, as in the project's map header.
                    strTmpMapname = w3i.ReadString(myReader)
                    strMapNameCache.Append(strTmpMapname)
                    lblMapLoaded.Text = Me.myLanguage.GetText("LoadedMap") & strTmpMapname
                    myReader.Close()

                End If
            End If
        Catch ex As Exception

        End Try

        btnCreateNewW3XProject.Enabled = False

    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboxKeepOnTop.CheckedChanged
        ' TopMost follows the checkbox directly, so unchecking it releases the window at once.
        Me.TopMost = cboxKeepOnTop.Checked
    End Sub

    Private Sub mtxtCalcArmorRedMulti_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles mtxtCalcArmorRedMulti.MaskInputRejected

    End Sub

    Private Sub ListBox1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDoubleClick
        ' The copied text includes the "[HH:mm:ss] " prefix that LogToListbox added.
        If Me.ListBox1.SelectedItem IsNot Nothing Then Clipboard.SetText(Me.ListBox1.SelectedItem.ToString)
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbInfo.Click
        ' Process.Start with a web address hands it to the shell, which opens the default browser.
        Process.Start("http://www.mapdesigner.example/itemskilldesigner")
    End Sub

    Private Sub ToolStripStatusLabel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsstatusSWMIA.Click
        MsgBox("Software made in Austria :)")
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelGetScripts.LinkClicked
        Process.Start("http://forum.mapdesigner.example/viewforum.php?f=11")
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelConfigForum.LinkClicked
        Process.Start("http://forum.mapdesigner.example/viewforum.php?f=11")
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        frmScriptEditor.Show()
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloadList.Click
        ' The downloader is shown first and then moved so it appears just up and left of the
        ' cursor; the evasion calculator below sets its Location before Show.
        frmDownloader.Show()
        frmDownloader.Location = New Point(MousePosition.X - 110, MousePosition.Y - 80)
    End Sub

    ''' <summary>
    ''' EHP = HP * 100 / (100 - evasion) * (1 + armor * multiplier). Example: HP 1000, evasion 20,
    ''' armor 5 and a multiplier of 0.06 give 1000 * 1.25 * 1.3 = 1625, and the second label shows
    ''' 1625 / 1000 = 162.5%.
    ''' </summary>
    Private Sub CalculateEffectiveHP(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCalcEffHP_BaseHP.ValueChanged, numCalcEffHP_Armor.ValueChanged, txtCalcEffHP_Evasion.TextChanged, mtxtCalcEffHP_ArmorMulti.TextChanged
        Try
            ' Evasion above 99.999 only produces a warning; the calculation still runs with that
            ' value.
            If Me.txtCalcEffHP_Evasion.Text > 99.999 Then
                MsgBox(Me.myLanguage.GetText("EvasionTooHigh"))
            End If
            Dim i_base_hp As Integer = Me.numCalcEffHP_BaseHP.Value
            Dim i_base_armor As Integer = Me.numCalcEffHP_Armor.Value
            Dim d_effective_HP As Double
            Dim d_skill_dmg_in_percent As Double 'damage dealt to user in %
            Dim d_evasion_chance As Double = Me.txtCalcEffHP_Evasion.Text
            Dim d_warcraft_armor_mult As Double = Me.mtxtCalcEffHP_ArmorMulti.Text
            d_effective_HP = (i_base_hp * (100 / (100 - d_evasion_chance)) * (1 + (i_base_armor * d_warcraft_armor_mult)))
            Me.lblCalcEffHP_effective_hp.Text = Math.Round(d_effective_HP, 2).ToString
            d_skill_dmg_in_percent = d_effective_HP / i_base_hp
            Me.lblCalcEffHP_SkillDamageTaken.Text = Math.Round(d_skill_dmg_in_percent * 100, 2).ToString & "%"
        Catch icastEx As InvalidCastException

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub LinkLabel12_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelCalcEvasionStack.LinkClicked
        frmEvasionCalculator.Location = New Point(MousePosition.X - 110, MousePosition.Y - 80)
        frmEvasionCalculator.Show()
    End Sub

    Private Sub LinkLabel11_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelEHPCLearnMore.LinkClicked
        Process.Start("http://forum.mapdesigner.example/viewtopic.php?t=17059")
    End Sub

    Private Sub mtxtCalcEffHP_ArmorMulti_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles mtxtCalcEffHP_ArmorMulti.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Each tick hides and disables both calculator groups. The timer is not stopped, so later
    ''' ticks repeat the same state.
    ''' </summary>
    Private Sub tLockFeatures_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tLockFeatures.Tick
        Me.GroupBoxEffectiveHPCalc.Visible = False
        Me.GroupBoxEffectiveHPCalc.Enabled = False
        Me.GroupBoxExpCalculator.Visible = False
        Me.GroupBoxExpCalculator.Enabled = False
    End Sub

    ''' <summary>
    ''' Required XP = (L - 1) * (L * a + b), with a from TextBox1 and b from TextBox2. Example: L =
    ''' 3, a = 100, b = 50 gives 2 * 350 = 700, and level 1 always gives 0. If the text fails to
    ''' convert, the labels still update and show 0. A level of 0 or less leaves both labels
    ''' untouched.
    ''' </summary>
    Private Sub CalculateReqEXPforLevel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged, TextBox1.TextChanged, TextBox2.TextChanged
        Dim exp_for_lvl As Double = 0
        If NumericUpDown2.Value > 0 Then
            Try
                exp_for_lvl = (NumericUpDown2.Value - 1) * (NumericUpDown2.Value * TextBox1.Text + TextBox2.Text)
            Catch ex As Exception
                'nop
            End Try
            Me.Label98.Text = NumericUpDown2.Value.ToString
            Me.Label101.Text = exp_for_lvl.ToString
        End If
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRNGSearch.Click
        MsgBox("Coming in next release")
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LinkLabel13_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelAddManacostLevel.LinkClicked
        ' The level and mana cost are added as typed with no numeric check; both boxes are then
        ' cleared and focus returns to the level box for the next row.
        Dim livItemToAdd As New System.Windows.Forms.ListViewItem(Me.txtLevelSkill.Text)
        livItemToAdd.SubItems.Add(Me.txtManaCostSkill.Text)
        Me.lstManacostLevels.Items.Add(livItemToAdd)
        Me.txtManaCostSkill.Clear()
        Me.txtLevelSkill.Clear()
        Me.txtLevelSkill.Focus()

    End Sub

    Private Sub numBoostInt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numBoostInt.ValueChanged
        ' A value change made while the box is unfocused, e.g. by the mouse wheel or code, pulls
        ' focus into numBoostInt.
        If Not numBoostInt.Focused Then
            numBoostInt.Focus()

        End If
    End Sub

    Private Sub LinkLabel14_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelResetSkillManaLevels.LinkClicked
        Me.lstManacostLevels.Items.Clear()
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboxLivePreview.CheckedChanged
        ' bolLivePreview is form state that mirrors this checkbox.
        bolLivePreview = cboxLivePreview.Checked
    End Sub

    Private Sub RefreshPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefreshPreview.Click
        GeneratePreview(False)
    End Sub

    Private Sub lstSavedSkills_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSavedSkills.SelectedIndexChanged
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboxAskForSave.CheckedChanged

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLabelCantWrite.LinkClicked
        MsgBox(Me.myLanguage.GetText("CantWriteInfo"))
    End Sub

    Private Sub ToolStripButton4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbVisitForum.Click
        Process.Start("http://forum.mapdesigner.example/viewforum.php?f=11")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelConfigFacebookPage.LinkClicked
        Process.Start("http://www.facebook.com/ExampleSkillDesignerPage")
    End Sub

    Private Sub ToolStripSplitButton2_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tssbRefresh.ButtonClick
        ' The split button reuses the preview handler, so both controls call
        ' GeneratePreview(False).
        Call RefreshPreviewToolStripMenuItem_Click(Me, Nothing)
    End Sub
    ''' <summary>
    ''' Resets the imported-item fields to empty or 0 and clears trigstr_1 through trigstr_5.
    ''' TextBox12, TextBox13, TextBox19, TextBox21, NumericUpDown3 and LabelW3X31LumberCost are also
    ''' disabled, while TextBox9, TextBox11, TextBox17 and TextBox18 stay enabled.
    ''' </summary>
    Private Sub ClearImportedItemDataFields()
        TextBox9.Clear()
        TextBox11.Clear()
        NumericUpDown3.Value = 0
        NumericUpDown3.Enabled = False
        LabelW3X31LumberCost.Value = 0
        LabelW3X31LumberCost.Enabled = False
        TextBox12.Clear()
        TextBox12.Enabled = False
        TextBox13.Clear()
        TextBox13.Enabled = False
        TextBox19.Clear()
        TextBox19.Enabled = False
        TextBox17.Clear()
        TextBox18.Clear()
        TextBox21.Clear()
        TextBox21.Enabled = False
        PictureBox4.Image = Nothing
        PictureBox4.Refresh()
        Label125.Text = ""
        Me.trigstr_1 = ""
        Me.trigstr_2 = ""
        Me.trigstr_3 = ""
        Me.trigstr_4 = ""
        Me.trigstr_5 = ""

    End Sub
    ''' <summary>
    ''' Each summary box takes its first source when that source has any text, including whitespace,
    ''' and otherwise takes the fallback. Example: TextBox12 empty and TextBox13 "Sword" puts
    ''' "Sword" into TextBox9.
    ''' </summary>
    Private Sub UpdateItemSummary()
        If Me.TextBox12.Text.Length > 0 Then
            Me.TextBox9.Text = Me.TextBox12.Text
        Else
            Me.TextBox9.Text = TextBox13.Text
        End If
        If Me.TextBox17.Text.Length > 0 Then
            Me.TextBox11.Text = Me.TextBox17.Text
        Else
            Me.TextBox11.Text = TextBox18.Text
        End If
    End Sub


End Class
