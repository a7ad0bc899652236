''' <summary>
''' Runs a keyword autocomplete popup (frmAutoComplete) for the script text box. On load, the fixed
''' word list is registered as the popup's commands. After each key release, the popup moves just
''' below the caret and refreshes with the partial word left of it. Pressing Tab while the popup has
''' a keyword replaces that partial word with its best match.
''' </summary>
Public Class frmScriptEditor

    Private Sub frmScriptEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each strWord As String In "function endfunction takes returns nothing local set call if then else elseif endif loop exitwhen endloop return globals endglobals constant native array integer real boolean string handle code null true false and or not".Split(" "c)
            frmAutoComplete.AddCommand(strWord)
        Next
    End Sub

    'The popup goes with the editor; a new one gets the keywords once at the next opening
    Private Sub frmScriptEditor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmAutoComplete.Dispose()
    End Sub

    'The word left of the caret
    Private Function CurrentWord() As String
        Dim intStart As Integer = TextBox1.SelectionStart
        ' A word is made of letters, digits and underscores. For example, with the text "call
        ' my_fn" and the caret at the end, the scan stops at the space and gives "my_fn".
        While intStart > 0 AndAlso (Char.IsLetterOrDigit(TextBox1.Text(intStart - 1)) Or TextBox1.Text(intStart - 1) = "_"c)
            intStart -= 1
        End While
        Return TextBox1.Text.Substring(intStart, TextBox1.SelectionStart - intStart)
    End Function

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Tab And frmAutoComplete.IsKeyWord Then
            Dim strWord As String = CurrentWord()
            ' Selecting the partial word before assigning SelectedText makes the match replace it
            ' rather than follow it.
            TextBox1.Select(TextBox1.SelectionStart - strWord.Length, strWord.Length)
            TextBox1.SelectedText = frmAutoComplete.IsBestKeyWord
            frmAutoComplete.Hide()
            ' Suppressing the key press keeps the Tab character out of the text.
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        ' The Tab that just completed a word hid the popup, so skipping the refresh here keeps
        ' that key release from repositioning and refreshing it.
        If e.KeyCode = Keys.Tab Then Exit Sub
        ' The position comes from the character before the caret, so the popup sits under the last
        ' typed character. Math.Max keeps the index at 0 when the caret is at the very start.
        Dim ptCaret As Point = TextBox1.GetPositionFromCharIndex(Math.Max(TextBox1.SelectionStart - 1, 0))
        frmAutoComplete.Location = TextBox1.PointToScreen(New Point(ptCaret.X, ptCaret.Y + TextBox1.Font.Height + 2))
        frmAutoComplete.RefreshList(CurrentWord())
    End Sub
End Class
