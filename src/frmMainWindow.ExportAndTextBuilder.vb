' Loads one custom item's data into the item editor, builds colored HTML text with a live browser
' preview, and handles a few small form actions and disposal. The export handler walks every
' custom object definition and keeps only the one whose new id matches the Tag of the item
' selected in ListView5. It routes each of that object's modifications by its four-letter id into
' numeric boxes, text boxes and labels. Name and tip values are resolved through w3s.GetString,
' with their raw values kept in the trigstr fields. The text builder appends to two text boxes in
' step, and each change to TextBox7 redraws the preview from the HTML box.
Imports System.Text
Imports System.ComponentModel

Partial Public Class frmMainWindow
    Inherits System.Windows.Forms.Form

#Region "Initialize Objects needed Classes, Strings. Form Load and Close Events"
    'XXX WC3 W3T Stuff
    'XXX WC3 W3S Stuff
    'XXX Trigger String
    'XXX MultiLanguage Stuff

#End Region

#Region "Exporting requested Data"
    'XXX getting requested Data out for mapfiles
    Private Sub btnW3XExportItemData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnW3XExportItemData.Click
        ListBox3.Items.Add("Export Map Data (Items)")
        Label6.Text = "Export Map Data (Item)"
        ProgressBar1.Maximum = Me.ListView5.Items.Count
        ListBox3.Items.Add("Items found: " & Me.ListView5.Items.Count)

        ' Only the custom object of the item selected in ListView5 is shown; with none selected,
        ' nothing is filled.
        For Each xCustomObject As clsW3tObject In w3t._CustomDataTable.objectDefinition
            If Me.ListView5.SelectedItems.Count = 0 OrElse xCustomObject.newObjectId <> Me.ListView5.SelectedItems.Item(0).Tag.ToString Then Continue For
            ' Both lists are cleared only once a matching object is found, so with no selection or
            ' no match the previous contents stay on screen.
            ListView7.Items.Clear()
            ListView8.Items.Clear()
            Label129.Text = xCustomObject.originalObjectId & "(" & Me.ListView5.SelectedItems.Item(0).Tag.ToString & ")"
            Dim xModificationsAmount As Integer = xCustomObject.modificationsAmount
            For xGetModGol As Integer = 0 To xModificationsAmount - 1

                If xCustomObject.modificationStruct(0).modificationId = "igol" Then
                End If
            Next

            ' The If chain takes at most one branch per modification; ids not named here reach
            ' only the ListView7 listing below.
            For Each xModStru As clsW3tMod In xCustomObject.modificationStruct
                If xModStru.modificationId = "igol" Then
                    ' CInt converts the stored string, and text that is not numeric raises an
                    ' exception; a number outside the control's Minimum and Maximum is rejected by
                    ' the NumericUpDown.
                    NumericUpDown3.Value = CInt(xModStru.modificationValue)
                    NumericUpDown3.Enabled = True
                ElseIf xModStru.modificationId = "ilum" Then
                    LabelW3X31LumberCost.Value = CInt(xModStru.modificationValue)
                    LabelW3X31LumberCost.Enabled = True
                ElseIf xModStru.modificationId = "unam" Then
                    ' The box shows the text returned by GetString, while trigstr_1 keeps the raw
                    ' modification value; the same pattern repeats for the next four ids.
                    TextBox12.Text = w3s.GetString(xModStru.modificationValue)
                    TextBox12.Enabled = True
                    trigstr_1 = xModStru.modificationValue
                ElseIf xModStru.modificationId = "utip" Then
                    TextBox13.Text = w3s.GetString(xModStru.modificationValue)
                    TextBox13.Enabled = True
                    trigstr_2 = xModStru.modificationValue
                ElseIf xModStru.modificationId = "utub" Then
                    TextBox18.Text = w3s.GetString(xModStru.modificationValue)
                    TextBox18.Enabled = True
                    trigstr_3 = xModStru.modificationValue
                ElseIf xModStru.modificationId = "ides" Then
                    TextBox17.Text = w3s.GetString(xModStru.modificationValue)
                    TextBox17.Enabled = True
                    trigstr_4 = xModStru.modificationValue
                    'XXX W3t Reading Buy Tips
                ElseIf xModStru.modificationId = "ibuy" Then
                    TextBox19.Text = w3s.GetString(xModStru.modificationValue)
                    TextBox19.Enabled = True
                    trigstr_5 = xModStru.modificationValue

                ElseIf xModStru.modificationId = "iico" Then
                    'XXX Reading Icon Path/Filename
                    TextBox21.Text = xModStru.modificationValue
                    TextBox21.Enabled = True
                ElseIf xModStru.modificationId = "icla" Then
                    'XXX Reading Item Class
                    Label125.Text = xModStru.modificationValue
                ElseIf xModStru.modificationId = "iabi" Then
                    ' CountSkillId starts as the number of comma-separated parts and loses one for
                    ' each part of two characters or fewer; for "AIlb,AIde," there are 3 parts,
                    ' the empty third is dropped, two rows are added and the count ends at 2.
                    Dim CountSkillId As Integer = xModStru.modificationValue.Split(","c).Length
                    Dim tx_split() As String = xModStru.modificationValue.Split(","c)
                    For Each xItemSkillString As String In tx_split
                        If xItemSkillString.Length > 2 Then
                            Dim tLvi As New ListViewItem(xItemSkillString)
                            ListView8.Items.Add(tLvi)
                        Else
                            CountSkillId -= 1
                        End If
                    Next
                    ' The "$abilitys" placeholder in the localized tab caption is replaced with
                    ' the counted ability ids, so the tab reads with 2 in the example above.
                    TabPageW3X3Skills.Text = myLanguage.GetText("ItemAbilityTab").Replace("$abilitys", CountSkillId.ToString)
                    ' Called after ListView8 has been refilled, so it runs against the new rows.
                    UpdateItemSkillNames()
                End If

                ' Every modification is listed here, whether or not it matched one of the ids
                ' above.
                Dim _lvi As New ListViewItem(xModStru.modificationId)
                _lvi.SubItems.Add(xModStru.modificationValue)
                _lvi.Tag = xModStru.modificationId
                ListView7.Items.Add(_lvi)
            Next

        Next

    End Sub

#End Region

#Region "Open and Close Config Page"
    Private Sub tsbConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbConfig.Click
        ' Selects the tenth tab by index; this raises an exception if the control has fewer than
        ' ten tabs.
        Me.TabControl1.SelectedTab = TabControl1.TabPages(9)
    End Sub

#End Region

#Region "HTML Textbuilder"

    Private Sub btnAddCustomStringToSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCustomStringToSB.Click
        Dim xSB As New StringBuilder

        Dim data As Color = pbChooseColorCustom.BackColor
        ' Hex returns uppercase digits without leading zeros, so each channel goes through
        ' FillTill with width 2 and "0". The user's text is inserted into the span exactly as
        ' typed.
        xSB.Append("<span style=""color:#" & FillTill(Hex(data.R), 2, "0") & FillTill(Hex(data.G), 2, "0") & FillTill(Hex(data.B), 2, "0") & ";"">" & txtCustomString.Text & "</span>")

        ' The HTML box must be updated before TextBox7, because appending to TextBox7 fires its
        ' TextChanged handler, which reads this box to build the preview.
        textboxTextbuilderHTML.Text += xSB.ToString
        TextBox7.Text += ColorString(txtCustomString.Text, pbChooseColorCustom.BackColor)
    End Sub

    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        Dim CodeResult As String = HTML_Header

        ' Line breaks become <br /> tags, and the closing tags follow the content that comes after
        ' HTML_Header.
        WebBrowser2.DocumentText = CodeResult & textboxTextbuilderHTML.Text.Replace(vbNewLine, "<br />") & "</body></html>"
    End Sub

    Private Sub btnCopyTB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyTB.Click
        ' Clipboard.SetText throws when given an empty string, so an empty builder copies nothing.
        If TextBox7.Text.Length > 0 Then Clipboard.SetText(TextBox7.Text)
    End Sub

    Private Sub btnClearTB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearTB.Click
        ' Clearing TextBox7 afterwards fires the preview refresh, which then finds the HTML box
        ' already empty.
        textboxTextbuilderHTML.Clear()
        TextBox7.Clear()
    End Sub

    Private Sub Button4_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        My.Forms.frmRandomNameGen.Show()
    End Sub

#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose, and the Finally block still
            ' runs base disposal if that call throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
