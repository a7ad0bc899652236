''' <summary>
''' On load, fills three text boxes with the item name, tooltip preview and buy text from the main
''' window's tooltip object; the button closes the form.
''' </summary>
Public Class frmItemAdvanced

    Private Sub frmItemAdvanced_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtName.Text = frmMainWindow.objTooltip.getString_ItemName(False)
        txtTooltip.Text = frmMainWindow.objTooltip.GeneratePreview(False)
        txtBuyText.Text = frmMainWindow.objTooltip.ItemBuyText
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
