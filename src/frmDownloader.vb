''' <summary>
''' Queues a language file for each entry of the main window's language box, plus the BLPconv
''' plugin, under the user's application data folder, then downloads them all with progress shown on
''' Label1 and ProgressBar1.
''' </summary>
Public Class frmDownloader

    'Fetches the language files and the BLPconv plugin in one go
    Private Sub frmDownloader_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim strData As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "eltera\wc3itemdesigner\")
        Dim objDownloader As New cDownloader
        IO.Directory.CreateDirectory(strData & "lang")
        IO.Directory.CreateDirectory(strData & "plugins")
        For Each strLang As String In frmMainWindow.cboxLanguage.Items
            objDownloader.addLink("http://www.designer-home.example/wc3itemskilldesigner/download/lang/" & strLang, strData & "lang\" & strLang)
        Next
        objDownloader.addLink("http://www.update-server.example/wc3itemskilldesigner/download/version/0.4.5.0/BLPconv.exe", strData & "plugins\BLPconv.exe")
        ' Repaints the form so its controls show before DownloadAll runs.
        Me.Refresh()
        objDownloader.DownloadAll(Label1, ProgressBar1)
    End Sub
End Class
