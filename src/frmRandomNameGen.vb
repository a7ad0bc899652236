''' <summary>
''' Each Generate click adds one modStuff.RandomString result to the list, built from
''' NumericUpDown1's value and CheckBox1's state.
''' </summary>
Public Class frmRandomNameGen

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        ListBox1.Items.Add(modStuff.RandomString(CInt(NumericUpDown1.Value), CheckBox1.Checked))
    End Sub
End Class
