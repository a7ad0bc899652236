Public Class frmFirstRun

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    'Marks the first run as done, so the window isn't shown on the next start
    Private Sub frmFirstRun_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim strCore As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\core")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(strCore))
        IO.File.WriteAllBytes(strCore, New Byte() {1})
    End Sub
End Class
