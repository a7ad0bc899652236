''' <summary>
''' Button1 asks for a .tga file and shows clsTGA's bitmap conversion of it in PictureBox1.
''' Cancelling the dialog leaves the picture unchanged.
''' </summary>
Public Class tgatest

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim openFileDialog1 As New OpenFileDialog
        openFileDialog1.Filter = "TGA (*.tga)|*.tga"
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            PictureBox1.Image = New clsTGA().ConvertTga2Bmp(openFileDialog1.FileName)
        End If
    End Sub
End Class
