''' <summary>
''' A borderless popup that offers completions from an in-memory word list. RefreshList filters the
''' list by the typed text, then either hides the popup or shows the matches with the first one
''' selected. The selected row becomes the best keyword, which IsBestKeyWord returns only while
''' matches are shown. ShowWithoutActivation keeps focus in the window the user is typing in.
''' </summary>
Public Class frmAutoComplete
    Private woerterbuch() As String = New String() {"VB-Paradise", "Programmieren", "Fragen", "Antworten"}
    Private _isbestkeyword As String = ""
    Private _iskeyword As Boolean
    Private _CommandsCount As Integer = 4
    Private find_key_arg As String

    Private Sub myForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.FormBorderStyle = FormBorderStyle.None
        Me.Size = New Size(200, 20) 'Grösse festlegen
        ListBox1.Dock = DockStyle.Fill
    End Sub

    Public Sub AddCommand(ByVal strCommand As String)
        ' _CommandsCount must equal the array length, so using it as the new upper bound grows the
        ' array by exactly one slot, which the next line fills.
        ReDim Preserve woerterbuch(_CommandsCount)
        woerterbuch(_CommandsCount) = strCommand
        _CommandsCount += 1
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Clearing the list raises this with no selection (-1), which keeps the last best keyword.
        If ListBox1.SelectedIndex >= 0 Then _isbestkeyword = ListBox1.Items(ListBox1.SelectedIndex).ToString
    End Sub

    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property

    'Refresh
    Public Sub RefreshList(ByVal key As String)
        Me.ListBox1.Items.Clear()
        ' Builds a Like pattern: "Fra" becomes "Fra*", which matches "Fragen"; any ?, # or [ in
        ' key also acts as a wildcard.
        Me.find_key_arg = key & "*"
        Dim treffer() As String = Array.FindAll(woerterbuch, AddressOf find_key)
        If treffer.Length > 0 Then
            ' Hides the popup when nothing was typed, or when the last match already equals the
            ' typed text (for example, key "Fragen" leaves nothing to complete).
            If key = "" Or treffer((treffer.Length - 1)) = key Then
                _iskeyword = False
                Me.Hide()
            Else
                _iskeyword = True
                Me.ListBox1.Items.AddRange(treffer)
                ' Setting the index raises SelectedIndexChanged, which records this first match as
                ' the best keyword.
                Me.ListBox1.SelectedIndex = 0
                Me.Show()
            End If
        Else
            _iskeyword = False
            Me.Hide()
        End If
    End Sub

    Public ReadOnly Property IsKeyWord() As Boolean
        Get
            Return Me._iskeyword
        End Get
    End Property

    Public ReadOnly Property IsBestKeyWord() As String
        Get
            If Me._iskeyword = True Then
                Return Me._isbestkeyword
            Else
                Return ""
            End If
        End Get
    End Property

    Private Function find_key(ByVal s As String) As Boolean
        If s Like Me.find_key_arg Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
