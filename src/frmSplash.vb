''' <summary>
''' A splash form whose Load handler is empty, so loading it runs no code.
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
