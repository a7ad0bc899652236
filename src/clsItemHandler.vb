''' <summary>
''' Groups numbered boosts by item name, using two parallel lists: the name at index i owns the
''' ListView at index i. addBoost appends rows under a name, creating its list the first time.
''' exportAllBoosts flattens everything into rows of name, number and boost. importBoosts reads that
''' same three-column layout back in.
''' </summary>
Public Class clsItemHandler
    Dim _Items As New List(Of ListView)
    Dim _ItemName As New List(Of String)

    Public Function addBoost(ByVal strItem As String, ByVal intInt As Integer, ByVal strBoost As String) As Boolean
        Dim tmpInt As Integer = _ItemName.IndexOf(strItem)
        If tmpInt >= 0 Then
            Dim tmpitem As New ListViewItem(intInt.ToString)
            tmpitem.SubItems.Add(strBoost)
            ' A repeated name adds a row to the existing list. Duplicate rows are kept, not
            ' merged.
            _Items.Item(tmpInt).Items.Add(tmpitem)
        Else
            Dim tmpListview As New ListView
            Dim tmpitem As New ListViewItem(intInt.ToString)
            tmpitem.SubItems.Add(strBoost)
            tmpListview.Items.Add(tmpitem)
            _Items.Add(tmpListview)
            _ItemName.Add(strItem)
        End If
        Return True
    End Function
    Public Function searchBoostsForItem(ByVal strName As String) As ListView
        Dim tmpListview As ListView
        Dim tmpInt As Integer = _ItemName.IndexOf(strName)
        If tmpInt >= 0 Then
            ' The stored ListView itself is returned, so changes the caller makes to it also
            ' change what this class holds.
            tmpListview = _Items.Item(tmpInt)
        Else
            tmpListview = New ListView
            tmpListview.Items.Add("Not found")
        End If
        Return tmpListview
    End Function
    Public Function exportAllBoosts() As ListView
        Dim tmpListview As New ListView
        Dim intCurrItemPosition As Integer = 0
        For Each tmpName As String In _ItemName
            For Each itemBoost As ListViewItem In _Items.Item(intCurrItemPosition).Items
                Dim itemNew As New ListViewItem(tmpName)
                itemNew.SubItems.Add(itemBoost.SubItems(0).Text)
                itemNew.SubItems.Add(itemBoost.SubItems(1).Text)
                tmpListview.Items.Add(itemNew)
            Next
            intCurrItemPosition += 1
        Next
        Return tmpListview
    End Function
    Public Function importBoosts(ByVal lstListview As ListView) As Boolean
        Try
            ' Rows added before a failing row, for example one whose second column is not an
            ' integer, stay added even though the method returns False.
            For Each item As ListViewItem In lstListview.Items
                addBoost(item.SubItems(0).Text, Integer.Parse(item.SubItems(1).Text), item.SubItems(2).Text)
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
