''' <summary>
''' Lets the user choose the profile name the main window uses. On load the list gets "default" plus
''' the name of each folder found under the boosts and manacost folders in the user's application
''' data, and the text box starts with the main window's current profile name. OK cleans the text
''' with CleanStringForFilename and passes the result back to frmMainWindow; Cancel closes without
''' changing anything.
''' </summary>
Public Class frmProfileWizard

    Private Sub frmProfileWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strData As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\")
        ListBox1.Items.Clear()
        ListBox1.Items.Add("default")
        For Each strFolder As String In New String() {"boosts", "manacost"}
            If IO.Directory.Exists(strData & strFolder) Then
                For Each strProfile As String In IO.Directory.GetDirectories(strData & strFolder)
                    ' A name found under both folders is listed only once. The Contains check is
                    ' exact, so two names that differ only in letter case are both listed.
                    If Not ListBox1.Items.Contains(IO.Path.GetFileName(strProfile)) Then ListBox1.Items.Add(IO.Path.GetFileName(strProfile))
                Next
            End If
        Next
        TextBox1.Text = frmMainWindow.strProfileName
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex >= 0 Then TextBox1.Text = ListBox1.SelectedItem.ToString
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim strProfile As String = CleanStringForFilename(TextBox1.Text)
        ' If cleaning leaves nothing, the main window keeps its previous profile name.
        If strProfile.Length > 0 Then frmMainWindow.strProfileName = strProfile
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
