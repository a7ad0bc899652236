''' <summary>
''' Dialog that collects evasion percentages into a cEvasionCalculator and shows the combined chance
''' after each addition. On apply, it copies the last result as a percent into the main window's
''' effective-HP evasion box, then closes.
''' </summary>
Public Class frmEvasionCalculator

    Dim objCalc As New cEvasionCalculator

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        MsgBox("Yes, it does! Just google for it." & vbCrLf & "However, its not a simple addition..(15%+15%!=30%)")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd2Calc.Click
        ' The calculator takes hit chance, so 15% evasion is stored as 85.
        objCalc.addToCalc(100 - CInt(NumericUpDown1.Value))
        ListBox1.Items.Add("Add " & NumericUpDown1.Value.ToString & "% Evasion to calc..")
        ' This runs after the add, so the list is never empty here; for example, two 15% entries
        ' show 27.75%.
        Label4.Text = Math.Round((objCalc.Calculate * 100), 2).ToString & "%"
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        objCalc.Reset(ListBox1)
        Label4.Text = "0"
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' Uses the stored _result unrounded, so the box can hold more decimals than the label.
        frmMainWindow.txtCalcEffHP_Evasion.Text = (objCalc._result * 100).ToString
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://forum.example/viewtopic.php?f=41&t=17023")
    End Sub
End Class
