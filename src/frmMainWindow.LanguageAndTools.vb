' Handles a group of main-window events that share form state. Language switching reads an XML
' file into the myLanguage dictionary and onto control captions, and most message boxes later read
' their text from that dictionary. Edits to the w3s string table made by btnW3X3Apply stay in
' memory until btnSaveProject writes war3map.wts into the project folder. btnExportMap then
' imports that file into the project's map archive and copies the archive out, so strings reach an
' exported map only in the order apply, save, export. Other handlers build gradient-coloured text,
' run an external image converter on dropped files and load saved items into the editor fields.
Imports System.Text

Partial Public Class frmMainWindow
    Inherits System.Windows.Forms.Form

    Private Sub ListView17_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView17.SelectedIndexChanged
        Try
            ' Shows the value, comment and name of the first table entry whose _var equals the
            ' selected row's first column, and Exit For keeps that first match when names repeat.
            ' When the selection is cleared, SelectedItems(0) throws and the empty Catch leaves
            ' the boxes as they were.
            For Each obj As clsW3SObject In w3s._items
                If obj._var = ListView17.SelectedItems(0).SubItems(0).Text Then
                    TextBox10.Text = obj._value
                    TextBox43.Text = obj._comment
                    Label146.Text = obj._var
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopySkillTurnOffAutoCast.Click
        If chkboxSkillIsAutocast.Checked = False Then
            ' Language texts hold line breaks as the literal two characters backslash and n, which
            ' are turned into real new lines here.
            MsgBox(myLanguage.GetText("ACClickedWOACInUse").Replace("\n", vbNewLine))
        Else
            ' ListView4 needs at least five items, because the fifth item's fore colour colours
            ' the copied text.
            Clipboard.SetText(ColorString("Deactivate " & txtSkillName.Text, ListView4.Items(4).ForeColor))
        End If
    End Sub
    Private Sub Button69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button69.Click
        ' Joins the results of the four helper calls, one per line, in a single message box.
        MsgBox(getMacAddress() + vbNewLine + getCPUID() + vbNewLine + getMotherboardID() + vbNewLine + GetMotherboardSerialNumber())
    End Sub

    Private Sub LinkLabel32_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel32.LinkClicked
        MsgBox(myLanguage.GetText("TellMeAbout"))
    End Sub
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        Dim d As New FolderBrowserDialog
        With d
            .RootFolder = Environment.SpecialFolder.Desktop
            ' Texts of two characters or fewer, such as an empty box or "c:", make the dialog
            ' start at the root of drive C.
            If TextBox22.Text.Length > 2 Then .SelectedPath = TextBox22.Text Else .SelectedPath = "c:\"
            .Description = myLanguage.GetText("SelectWC3Directory")
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBox22.Text = d.SelectedPath
                ' Clearing bolSaved marks the settings as changed but not yet saved; the handler
                ' at 49 does only this.
                bolSaved = False
            End If
        End With
    End Sub

    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSkillTyp.Click
        bolSaved = False
    End Sub
    Private Sub CopyAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyAllToolStripMenuItem.Click
        Clipboard.SetText(GetLV_FormatedData(ListView7, 3, ""))
    End Sub
    Private Sub CopyAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyAllToolStripMenuItem1.Click
        Clipboard.SetText(GetLV_FormatedData(lstSkillDetailsData, 3, ""))
    End Sub

    Private Sub CopyAllToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyAllToolStripMenuItem2.Click
        Clipboard.SetText(GetLV_FormatedData(ListView14, 3, ""))
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged

    End Sub
    ' <summary>
    ' <para>Menu Item Strip</para>
    ' <para>LoadToolStripMenuItem</para>
    '</summary>
    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click
        ' LoadSelectedItem reads SelectedItems(0) without a check, so it runs only when exactly
        ' one row is selected.
        If lstSaveItems.SelectedItems.Count = 1 Then LoadSelectedItem()
    End Sub

    ' <summary>
    ' <para>Loads The selected Item in the listview</para>
    ' <para>lstSaveItems</para>
    ' <para>Listview</para>
    '</summary>
    Private Sub LoadSelectedItem()
        ' Boosts are cleared first, so when CheckBox1 is unchecked the boost list stays empty
        ' after loading.
        lstBoost.Items.Clear()
        txtItemName.Text = lstSaveItems.SelectedItems(0).SubItems(0).Text
        txtDescription.Text = lstSaveItems.SelectedItems(0).SubItems(1).Text

        Dim intCounter As Integer = 0
        ' Saved columns map to fields by position: 0 name, 1 description, 2 quality, 3 to 6 the
        ' numbers, 7 class and 8 type. Combo entries are matched by text without stopping, so the
        ' last equal entry wins, and a text with no match leaves the previous selection in place.
        For Each strCom As String In cboxItemQuality.Items
            If strCom = lstSaveItems.SelectedItems(0).SubItems(2).Text Then cboxItemQuality.SelectedIndex = intCounter
            intCounter += 1
        Next

        ' CInt throws on text that is not a number, and a NumericUpDown throws
        ' ArgumentOutOfRangeException for a value outside its Minimum and Maximum; fields set
        ' before the failing one keep their new values.
        numLevel.Value = CInt(lstSaveItems.SelectedItems(0).SubItems(3).Text)
        numStr.Value = CInt(lstSaveItems.SelectedItems(0).SubItems(4).Text)
        numAgi.Value = CInt(lstSaveItems.SelectedItems(0).SubItems(5).Text)
        numInt.Value = CInt(lstSaveItems.SelectedItems(0).SubItems(6).Text)

        intCounter = 0
        For Each strCom As String In cboxReqClass.Items
            If strCom = lstSaveItems.SelectedItems(0).SubItems(7).Text Then cboxReqClass.SelectedIndex = intCounter
            intCounter += 1
        Next
        intCounter = 0
        For Each strCom As String In cboxItemTyp.Items
            If strCom = lstSaveItems.SelectedItems(0).SubItems(8).Text Then cboxItemTyp.SelectedIndex = intCounter

            intCounter += 1
        Next
        If CheckBox1.Checked = True Then

            ' After cleaning, spaces become underscores, so a cleaned name "Fire Sword" is looked
            ' up as "Fire_Sword" under the current profile.
            LoadBoosts(CleanStringForFilename(txtItemName.Text, "").Replace(" ", "_"), strProfileName)
            ' The preview is rebuilt only after the boosts are loaded, so it includes them.
            GeneratePreview(True)
        End If
    End Sub

    Private Sub LinkLabel35_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLabelHowToCopyToWE.LinkClicked
        MsgBox(myLanguage.GetText("HowToCopyToWE").Replace("\n", vbNewLine))
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbWatchHowTos.Click
        System.Diagnostics.Process.Start("http://www.youtube.com/user/ExampleDesignerChannel/videos")
    End Sub

    ' <summary>
    ' <para>Menu Item Strip</para>
    ' <para>DeleteToolStripMenuItem</para>
    '</summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        DeleteSelectedItem()
    End Sub

    Private Sub LinkLabel38_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelConfigProjectWebsite.LinkClicked
        Process.Start("http://www.designer-home.example/wc3itemskilldesigner/")
    End Sub

    Private Sub GroupBox130_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBoxHeroStats.Enter

    End Sub

    Private Sub Button79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyGTextGenText.Click
        Dim clr1 As Color = PictureBox1.BackColor
        Dim clr2 As Color = PictureBox3.BackColor
        Dim str As String = TextBox8.Text
        ' Each character gets its own run of the form |c00RRGGBB, the character, then |r. Hex
        ' gives no leading zero (Hex(10) is "A"), which is why each channel goes through FillTill
        ' with width 2. An empty text still yields one run holding no character.
        Dim strFinalText As New System.Text.StringBuilder
        'set up first color
        strFinalText.Append("|c00" & FillTill(Hex(clr1.R), 2, "0") & FillTill(Hex(clr1.G), 2, "0") & FillTill(Hex(clr1.B), 2, "0") & Mid(str, 1, 1) & "|r")
        ' Only the inner characters are interpolated. Character i+1 gets clr1 + CInt(i * (clr2 -
        ' clr1) / (Length - 1)) per channel, so the steps are even up to the last character.
        ' Example: "ABCDE" from R=0 to R=255 steps by 63.75, giving B=40, C=80 and D=BF, while A=00
        ' and E=FF are set outside the loop. Texts of two or fewer characters skip the loop.
        For i As Integer = 1 To str.Length - 2
            ' The end value is widened to Integer before subtracting because Byte minus Byte stays
            ' Byte and would overflow when the end channel is darker. The step may therefore be
            ' negative.
            Dim x As Double = CDbl(CInt(clr2.R) - clr1.R) / CDbl(str.Length - 1)
            ' CInt rounds halves to even, and since i stays below Length - 1 the channel never
            ' passes the end colour.
            Dim strHex1 As String = FillTill(Hex(clr1.R + CInt(x * i)), 2, "0")
            Dim y As Double = CDbl(CInt(clr2.G) - clr1.G) / CDbl(str.Length - 1)
            Dim strHex2 As String = FillTill(Hex(clr1.G + CInt(y * i)), 2, "0")
            Dim z As Double = CDbl(CInt(clr2.B) - clr1.B) / CDbl(str.Length - 1)
            Dim strHex3 As String = FillTill(Hex(clr1.B + CInt(z * i)), 2, "0")
            ' Mid is 1-based, so i + 1 picks the inner character with zero-based index i.
            Dim curChar As String = Mid(str, i + 1, 1)
            strFinalText.Append("|c00" & strHex1 & strHex2 & strHex3 & curChar & "|r")
        Next
        ' The last character always takes clr2 exactly, read from position Length; a single
        ' character is the first one only.
        If str.Length > 1 Then strFinalText.Append("|c00" & FillTill(Hex(clr2.R), 2, "0") & FillTill(Hex(clr2.G), 2, "0") & FillTill(Hex(clr2.B), 2, "0") & Mid(str, str.Length, 1) & "|r")

        ' The builder always holds at least one run, so SetText never gets the empty string it
        ' would reject.
        Clipboard.SetText(strFinalText.ToString())
    End Sub

    Private Sub PictureBox1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' The dialog opens on the current colour, and the chosen colour becomes the start of both
        ' gradient builders.
        Dim ColorDialog1 As New ColorDialog
        With ColorDialog1
            .Color = PictureBox1.BackColor
            .FullOpen = True
            .AnyColor = True
            .SolidColorOnly = True
        End With
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then PictureBox1.BackColor = ColorDialog1.Color


    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' Same as the start picker, but it sets the gradient's end colour.
        Dim ColorDialog1 As New ColorDialog
        With ColorDialog1
            .Color = PictureBox3.BackColor
            .FullOpen = True
            .AnyColor = True
            .SolidColorOnly = True
        End With
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then PictureBox3.BackColor = ColorDialog1.Color
    End Sub

    Private Sub Button83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConverter1Readme.Click
        MsgBox(myLanguage.GetText("HowToUseBLPConv"))
    End Sub

    Private Sub ListView18_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView18.SelectedIndexChanged
    End Sub

    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView18.DragEnter
        ' Only file drops are accepted; any other data shows the no-drop cursor.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView18.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' GetData returns Object, and here it is converted implicitly to the string array that
            ' file drops carry.
            Dim myFiles() As String = e.Data.GetData(DataFormats.FileDrop)
            For Each str As String In myFiles
                ' Dropped folders fail File.Exists and are skipped. The same file can be added
                ' more than once.
                If IO.File.Exists(str) = True Then
                    Dim itmIcon As New ListViewItem(str)
                    ListView18.Items.Add(itmIcon)
                End If
            Next
        End If
    End Sub

    Private Sub LinkLabel39_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelConvListClear.LinkClicked
        ListView18.Items.Clear()
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveProject.Click
        ' The project folder is built from strProjectName, and btnExportMap reads the same
        ' war3map.wts path.
        Dim strTempPath As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\proj\" & strProjectName & "\")
        Dim strT34ProfileArchivePath As String = strTempPath & "war3map.wts"
        ' Writes the in-memory string table, including edits from btnW3X3Apply, to the file that
        ' export imports; edits not saved here don't reach an exported map.
        w3s.SaveW3S(strT34ProfileArchivePath)
        MsgBox(myLanguage.GetText("ProjectSaved"))
    End Sub

    Private Sub LinkLabel21_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelW3X3AddMods.LinkClicked
        MsgBox(myLanguage.GetText("NotEnabledInThisRelease"))
    End Sub

    Private Sub LinkLabel27_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelW3X3HowTo.LinkClicked
        MsgBox(myLanguage.GetText("MoreInfoAtForums"))
    End Sub

    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConverter1Convert.Click
        ' Runs the plugin on each listed file, as Button50 does on one: each gets its .TGA beside it.
        Dim strBlpConv As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\plugins\BLPconv.exe")
        ' The plugin is checked once, before any file is started.
        If IO.File.Exists(strBlpConv) = False Then
            MsgBox(myLanguage.GetText("NeedToDownloadPlugin"))
            Exit Sub
        End If
        For Each itmFile As ListViewItem In ListView18.Items
            ' The path is quoted so file names with spaces arrive as one argument; CreateNoWindow
            ' takes effect only with UseShellExecute off.
            Dim process_blpConv As Process = Process.Start(New ProcessStartInfo(strBlpConv, """" + itmFile.Text + """") With {.CreateNoWindow = True, .UseShellExecute = False})
            ' Polling with DoEvents keeps the window responsive while one conversion runs, and the
            ' files are converted one after another, never at once.
            Do While Not process_blpConv.HasExited
                System.Windows.Forms.Application.DoEvents()
            Loop
        Next
    End Sub

    Private Sub TextBox51_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox51.TextChanged

    End Sub
    Private Sub UpdateItemSkillNames()
        ' Each item row whose text equals a skill's Tag is renamed to that skill's text. The inner
        ' loop doesn't stop at a match, so later skills are compared with the new name.
        For Each itm As ListViewItem In ListView8.Items
            For Each itmskill As ListViewItem In ListView11.Items
                If itmskill.Tag.ToString = itm.Text Then itm.Text = itmskill.Text
            Next
        Next
        ' A width of -1 sizes the column to its longest entry after the renames.
        ListView8.Columns(0).Width = -1
    End Sub
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemAdv.Click
        ' The advanced dialog opens offset 100 right and 50 down from the main window and blocks
        ' it until closed.
        frmItemAdvanced.Location = New Point(Me.Location.X + 100, Me.Location.Y + 50)
        frmItemAdvanced.ShowDialog()
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click

    End Sub

    Private Sub SkillNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ClearClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClearClipboard.Click
        Clipboard.Clear()
    End Sub

    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnW3X3Apply.Click
        ' A trigstr value counts as set only when it is longer than two characters. The pairing is
        ' 1 with TextBox12, 2 with TextBox13, 3 with TextBox18, 4 with TextBox17 and 5 with
        ' TextBox19, which isn't in numeric order.
        If trigstr_1.Length > 2 Then
            w3s.SetString(trigstr_1, TextBox12.Text)
            MsgBox("String 1 " & trigstr_1)
        End If
        If trigstr_2.Length > 2 Then
            w3s.SetString(trigstr_2, TextBox13.Text)
            MsgBox("String 2" & trigstr_2)
        End If
        If trigstr_3.Length > 2 Then
            w3s.SetString(trigstr_3, TextBox18.Text)
            MsgBox("String 3" & trigstr_3)
        End If
        If trigstr_4.Length > 2 Then
            w3s.SetString(trigstr_4, TextBox17.Text)
            MsgBox("String 4" & trigstr_4)
        End If
        If trigstr_5.Length > 2 Then
            w3s.SetString(trigstr_5, TextBox19.Text)
            MsgBox("String 5" & trigstr_5)
        End If

        ' This message appears even when no string was set.
        MsgBox("WTS updated.")
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportMap.Click
        Dim SaveFileDialog1 As New SaveFileDialog
        ' The suggested file name is the cleaned project name with the .w3x extension.
        SaveFileDialog1.FileName = CleanStringForFilename(strProjectName, "") & ".w3x"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK then
            ' The map folder and the suggested file name both come from the loaded project.
            Dim strMapfolder As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\proj\" & strProjectName & "\")

            Dim strT34ProfileArchivePath As String = strMapfolder & "war3map.wts"
            Dim mpqWar3Map As New MpqLib.Mpq.CArchive(strMapfolder & "map.wc3", True, MpqLib.Mpq.EArchiveFormat.ArchiveHashedAndExtended)
            ' The archive map.wc3 in the project folder is changed in place, and the exported file
            ' is a copy of it.
            ' Flush and Close come before the copy so that the copied file holds the imported
            ' strings and the archive is no longer open; a failed import still closes it.
            Try
                ' The saved file is stored under the fixed internal name war3map.wts without
                ' compression.
                mpqWar3Map.ImportFile("war3map.wts", strT34ProfileArchivePath, MpqLib.Mpq.ECompression.None)
                mpqWar3Map.Flush()
            Finally
                mpqWar3Map.Close()
            End Try
            ' The dialog has already asked before an existing file is overwritten.
            IO.File.Copy(strMapfolder & "map.wc3", SaveFileDialog1.FileName, True)
            MsgBox(myLanguage.GetText("MapExportDone"))
        End If
    End Sub

    Private Sub btnApplyLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApplyLanguage.Click
        ' Choosing the language already in use does nothing, so the file isn't read again.
        If Not strLanguage = cboxLanguage.Text Then
            ApplyLanguage(cboxLanguage.Text)
            strLanguage = cboxLanguage.Text
        End If
    End Sub
    Private Sub ApplyLanguage(ByVal strNewLang As String)
        ' The combo text is used as the file name exactly as shown, with no extension added.
        Dim strtmpFile As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\lang\" & strNewLang)
        If IO.File.Exists(strtmpFile) = False Then
            If MsgBox("Missing Language file." & vbNewLine & "Download now?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                ' The language folder is created on first use so that the download has somewhere
                ' to go.
                If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(strtmpFile)) = False Then System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strtmpFile))
                Try
                    My.Computer.Network.DownloadFile("http://www.designer-home.example/wc3itemskilldesigner/download/lang/" & strNewLang, strtmpFile)
                Catch ex As Exception
                    MsgBox("Error downloading Lang File")
                    ' The list goes back to the language in use, so the choice can be applied again.
                    cboxLanguage.Text = strLanguage
                    Exit Sub
                End Try
                MsgBox("Download complete.")
            Else
                MsgBox("Abort")
                ' Cancel moves the combo to its first entry while strLanguage keeps the active
                ' language, so a later apply still compares against it.
                cboxLanguage.SelectedIndex = 0
                Exit Sub
            End If
        End If

        Dim newLanguage As New clsT34Stuff.MultiLanguage()
        Dim MyControl As New clsT34Stuff.Controls

        '///////////////////LOAD XML
        'Make sure Dictionary is empty
        newLanguage._strIdent.Clear()

        ' strLanguage names the new language before parsing, so it stays set even if reading the
        ' file fails.
        strLanguage = strNewLang
        ' These defaults appear in the info box when the file has no General element or leaves out
        ' its attributes.
        Dim strLangAuthor As String = "Sample Author"
        Dim strLangLink As String = "http://www.designer-home.example/wc3itemskilldesigner/"
        Dim strLangMail As String = ""
        Dim strLangInfo As String = "Default Language"

        Dim rdr As New Xml.XmlTextReader(strtmpFile)
        ' With no resolver, DTDs and external entities referenced by the file are not fetched.
        rdr.XmlResolver = Nothing
        Try
            With rdr

                ' Every node is visited, but only start tags named General, Control, ColumnHeader
                ' and String are acted on. Attributes may come in any order, and a missing one
                ' leaves its value empty.
                While .Read
                    Select Case .NodeType
                        Case Xml.XmlNodeType.Element
                            If .Name = "General" Then
                                If .AttributeCount > 0 Then
                                    ' MoveToNextAttribute steps through the element's attributes,
                                    ' and the next Read continues with the node after the element.
                                    While .MoveToNextAttribute
                                        If .Name = "Author" Then : strLangAuthor = .Value
                                        ElseIf .Name = "Link" Then : strLangLink = .Value
                                        ElseIf .Name = "Email" Then : strLangMail = .Value
                                        ElseIf .Name = "Info" Then : strLangInfo = .Value
                                        End If
                                    End While
                                End If
                            ElseIf .Name = "Control" Then
                                If .AttributeCount > 0 Then
                                    Dim name As String = ""
                                    Dim text As String = ""
                                    While .MoveToNextAttribute
                                        If .Name = "Name" Then : name = .Value
                                        ElseIf .Name = "Text" Then : text = .Value
                                        End If
                                    End While
                                    ' Control and ColumnHeader elements are handled identically:
                                    ' both pass their Name and Text to SetLabelText on this form.
                                    MyControl.SetLabelText(Me, name, text)
                                End If

                            ElseIf .Name = "ColumnHeader" Then
                                If .AttributeCount > 0 Then
                                    Dim name As String = ""
                                    Dim text As String = ""
                                    While .MoveToNextAttribute
                                        If .Name = "Name" Then : name = .Value
                                        ElseIf .Name = "Text" Then : text = .Value
                                        End If
                                    End While
                                    MyControl.SetLabelText(Me, name, text)
                                End If

                            ElseIf .Name = "String" Then
                                Dim strName As String = ""
                                Dim strText As String = ""
                                If .AttributeCount > 0 Then
                                    While .MoveToNextAttribute
                                        If .Name = "Name" Then : strName = .Value
                                        ElseIf .Name = "Text" Then : strText = .Value
                                        End If
                                    End While
                                    ' Strings are merged into myLanguage, so keys absent from the
                                    ' new file keep the text of the previous language.
                                    addfuckinglang(strName, strText)
                                End If

                            End If
                    End Select
                End While
                .Close()
            End With
        Catch ex As Exception
            ' Elements read before the error stay applied, and the info box below is still
            ' updated.
            MsgBox("Fatal Error:" & vbNewLine & ex.Message)
            If Not ex.InnerException Is Nothing Then MsgBox(ex.InnerException.ToString)
        Finally
            rdr.Close()
        End Try
        ' Shows the author, info and link taken from the General element, or the defaults set
        ' above.
        TextBox30.Text = "Language File by " & strLangAuthor & vbNewLine & "Info: " & strLangInfo & vbNewLine & "Web: " & strLangLink
    End Sub

    Private Sub addfuckinglang(ByVal strIdent As String, ByVal strText As String)
        ' Adds a new key or replaces an existing one, so when a file names "X" twice the second
        ' text wins.
        If myLanguage._strIdent.ContainsKey(strIdent) Then
            myLanguage._strIdent(strIdent) = strText
        Else
            myLanguage._strIdent.Add(strIdent, strText)
        End If
    End Sub
    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MsgBox(myLanguage.GetText("AutoClipboardTextItemName"))
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim sb As New System.Text.StringBuilder


        ' Lists every key currently in myLanguage, one per line, in the dictionary's order.
        For Each str As String In myLanguage._strIdent.Keys

            sb.Append(str & vbNewLine)
        Next
        MsgBox(sb.ToString)
    End Sub



    Private Sub btnSkillResetFields_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkillResetFields.Click
        ResetAllFiels("Skill")
    End Sub


    Private Sub btnAddGTextToSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddGTextToSB.Click
        ' Uses the same gradient rules as btnCopyGTextGenText but appends the result to two boxes
        ' instead of the clipboard.
        Dim clr1 As Color = PictureBox1.BackColor
        Dim clr2 As Color = PictureBox3.BackColor
        Dim str As String = TextBox8.Text
        Dim strFinalText_WC3Color As New System.Text.StringBuilder
        Dim strFinalText_BBCodeColor As New System.Text.StringBuilder
        'set up first color
        strFinalText_WC3Color.Append("|c00" & FillTill(Hex(clr1.R), 2, "0") & FillTill(Hex(clr1.G), 2, "0") & FillTill(Hex(clr1.B), 2, "0") & Mid(str, 1, 1) & "|r")
        ' The HTML form wraps each character in a span whose CSS colour is #RRGGBB, using the same
        ' channel values as the game run.
        strFinalText_BBCodeColor.Append("<span style=""color:#" & FillTill(Hex(clr1.R), 2, "0") & FillTill(Hex(clr1.G), 2, "0") & FillTill(Hex(clr1.B), 2, "0") & ";"">" & Mid(str, 1, 1) & "</span>")
        For i As Integer = 1 To str.Length - 2
            Dim x As Double = CDbl(CInt(clr2.R) - clr1.R) / CDbl(str.Length - 1)
            Dim strHex1 As String = FillTill(Hex(clr1.R + CInt(x * i)), 2, "0")
            Dim y As Double = CDbl(CInt(clr2.G) - clr1.G) / CDbl(str.Length - 1)
            Dim strHex2 As String = FillTill(Hex(clr1.G + CInt(y * i)), 2, "0")
            Dim z As Double = CDbl(CInt(clr2.B) - clr1.B) / CDbl(str.Length - 1)
            Dim strHex3 As String = FillTill(Hex(clr1.B + CInt(z * i)), 2, "0")
            Dim curChar As String = Mid(str, i + 1, 1)
            strFinalText_BBCodeColor.Append("<span style=""color:#" & strHex1 & strHex2 & strHex3 & ";"">" & curChar & "</span>")
            strFinalText_WC3Color.Append("|c00" & strHex1 & strHex2 & strHex3 & curChar & "|r")
        Next
        If str.Length > 1 Then
            strFinalText_WC3Color.Append("|c00" & FillTill(Hex(clr2.R), 2, "0") & FillTill(Hex(clr2.G), 2, "0") & FillTill(Hex(clr2.B), 2, "0") & Mid(str, str.Length, 1) & "|r")
            strFinalText_BBCodeColor.Append("<span style=""color:#" & FillTill(Hex(clr2.R), 2, "0") & FillTill(Hex(clr2.G), 2, "0") & FillTill(Hex(clr2.B), 2, "0") & ";"">" & Mid(str, str.Length, 1) & "</span>")
        End If
        ' Appending with &= lets repeated clicks chain several gradient runs in both boxes.
        textboxTextbuilderHTML.Text &= strFinalText_BBCodeColor.ToString()
        TextBox7.Text &= strFinalText_WC3Color.ToString()
    End Sub

    Private Sub TextBox46_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox46.TextChanged
        ' The caret position is saved first, because assigning Text moves the caret to the start.
        Dim lngPos As Integer = TextBox46.SelectionStart
        ' Commas become dots, so "1,5" turns into "1.5". The assignment raises TextChanged again,
        ' but no comma is left then, so at most one nested pass runs.
        TextBox46.Text = TextBox46.Text.Replace(",", ".")
        ' The replacement keeps the text's length, so the saved caret index still points to the
        ' same place.
        TextBox46.SelectionStart = lngPos
    End Sub

End Class
